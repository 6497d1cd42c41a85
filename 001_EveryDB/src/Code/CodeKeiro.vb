' Maps a two-digit coat-colour code to a short or full Japanese name, an English abbreviation or
' the English word, loading the table when Value is first called.
Imports System.Collections


Namespace Code
Public Class CodeKeiro

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumKeiro) As String
        If hash Is Nothing Then Load()
        ' Keys are zero-padded, so "1" misses and throws; "03" with index 2 returns "b.".
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        hash.Add("00", New String() {"", "", "", ""})
        hash.Add("01", New String() {"栗", "栗毛", "ch.", "chestnut"})
        hash.Add("02", New String() {"栃栗", "栃栗毛", "d.ch.", "dark chestnut"})
        hash.Add("03", New String() {"鹿", "鹿毛", "b.", "bay"})
        hash.Add("04", New String() {"黒鹿", "黒鹿毛", "d.b.", "dark bay"})
        hash.Add("05", New String() {"青鹿", "青鹿毛", "br.", "brown"})
        hash.Add("06", New String() {"青", "青毛", "bl.", "black"})
        hash.Add("07", New String() {"芦", "芦毛", "g.", "grey"})
        ' Codes 08 to 10 have no English columns and return empty strings there.
        hash.Add("08", New String() {"栗粕", "栗粕毛", "", ""})
        hash.Add("09", New String() {"鹿粕", "鹿粕毛", "", ""})
        hash.Add("10", New String() {"青粕", "青粕毛", "", ""})
        hash.Add("11", New String() {"白", "白毛", "w.", "white"})
    End Sub
End Class
End Namespace
