' Maps a one-digit code to one of four ground-condition labels, two Japanese forms and two English
' wordings, loading the table on first use.
Imports System.Collections


Namespace Code
Public Class CodeBaba

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumBaba) As String
        If hash Is Nothing Then Load()
        ' An unknown key yields Nothing from the Hashtable, so indexing it throws
        ' NullReferenceException.
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        hash.Add("0", New String() {"", "", "", ""})
        hash.Add("1", New String() {"良", "良", "Firm", "Standard"})
        hash.Add("2", New String() {"稍", "稍重", "Good", "Good"})
        hash.Add("3", New String() {"重", "重", "Yielding", "Muddy"})
        hash.Add("4", New String() {"不", "不良", "Soft", "Sloppy"})
    End Sub

End Class
End Namespace
