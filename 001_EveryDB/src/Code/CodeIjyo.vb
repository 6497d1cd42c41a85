' Converts an abnormal-result code into a Japanese abbreviation, the full Japanese term, an
' English abbreviation or the English phrase, from a table filled on the first Value call.
Imports System.Collections


Namespace Code
Public Class CodeIjyo

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumIjyo) As String
        If hash Is Nothing Then Load()
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        ' Code "0" gives four empty strings, so entries with no abnormality display blank instead
        ' of throwing.
        hash.Add("0", New String() {"", "", "", ""})
        hash.Add("1", New String() {"取消", "出走取消", "S", "SCRATCHED"})
        hash.Add("2", New String() {"発除", "発走除外", "ES", "EXCLUDED BY STARTERS"})
        hash.Add("3", New String() {"競除", "競走除外", "ER", "EXCLUDED BY STEWARDS"})
        hash.Add("4", New String() {"中止", "競走中止", "FF", "FALL TO FINISH"})
        hash.Add("5", New String() {"失格", "失格", "DQ", "DISQUALIFIED"})
        hash.Add("6", New String() {"再騎", "落馬再騎乗", "RM", "REMOUNT AFTER A CROPPER"})
        hash.Add("7", New String() {"降着", "降着", "DQ&P", "DISQUALIFIED AND PLACED"})
    End Sub

End Class
End Namespace
