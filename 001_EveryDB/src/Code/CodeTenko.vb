' Translates a weather code into its Japanese character or English word, the table being created
' once on the first call and reused afterwards.
Imports System.Collections


Namespace Code
Public Class CodeTenko

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumTenko) As String
        If hash Is Nothing Then Load()
        ' Only two columns exist, so an index above 1 throws IndexOutOfRangeException.
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        hash.Add("0", New String() {"", ""})
        hash.Add("1", New String() {"晴", "Fine"})
        hash.Add("2", New String() {"曇", "Cloudy"})
        hash.Add("3", New String() {"雨", "Rainy"})
        hash.Add("4", New String() {"小雨", "Drizzle"})
        hash.Add("5", New String() {"雪", "Snow"})
        hash.Add("6", New String() {"小雪", "Light Snow"})
    End Sub

End Class
End Namespace
