' Looks up a breed code and returns either its abbreviated or its full Japanese name, building the
' two-column table lazily on first access.
Imports System.Collections


Namespace Code
Public Class CodeHinsyu

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumHinsyu) As String
        If hash Is Nothing Then Load()
        ' Only indices 0 and 1 exist here; key "5" with index 1 returns "アングロアラブ", with index 0
        ' "アア".
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        hash.Add("0", New String() {"", ""})
        hash.Add("1", New String() {"サラ", "サラブレッド"})
        hash.Add("2", New String() {"サラ系", "サラブレッド系種"})
        hash.Add("3", New String() {"準サラ", "準サラブレッド"})
        hash.Add("4", New String() {"軽半", "軽半血種"})
        hash.Add("5", New String() {"アア", "アングロアラブ"})
        hash.Add("6", New String() {"アラ系", "アラブ系種"})
        hash.Add("7", New String() {"アラブ", "アラブ"})
        hash.Add("8", New String() {"中半", "中半血種"})
    End Sub

End Class
End Namespace
