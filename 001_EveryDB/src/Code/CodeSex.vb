' Returns a short or long Japanese sex label, or one of two single-letter English forms, for codes
' 0 to 3, from a table built on first lookup.
Imports System.Collections


Namespace Code
Public Class CodeSex

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumSex) As String
        If hash Is Nothing Then Load()
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        hash.Add("0", New String() {"", "", "", ""})
        hash.Add("1", New String() {"牡", "牡馬", "C", "H"})
        hash.Add("2", New String() {"牝", "牝馬", "F", "M"})
        hash.Add("3", New String() {"セ", "セン馬", "G", "G"})
    End Sub

End Class
End Namespace
