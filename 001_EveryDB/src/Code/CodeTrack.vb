' Decodes a two-digit course code into six views: surface character, direction, a short combined
' label, a long padded description, an English surface name and a one-letter class of T, D, S or
' J. The table is loaded on the first Value call and held in a shared Hashtable for later calls.
' Each row has six entries, so the enum index must be 0 to 5.
Imports System.Collections


Namespace Code
Public Class CodeTrack

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumTrack) As String
        If hash Is Nothing Then Load()
        ' For example key "17" with index 2 gives "芝・右外" and with index 5 gives "T"; a key between
        ' "29" and "51" is not in the table and throws.
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        ' Keys 00 to 28 carry the flat prefix 平地 in the long form, with turf up to 21 and dirt or
        ' sand after.
        hash.Add("00", New String() {"芝", "直", "芝・直", "平地　芝 　　 直線", "Turf Str.", "T"})
        hash.Add("10", New String() {"芝", "左", "芝・左", "平地　芝 　　 左回り", "Turf", "T"})
        hash.Add("11", New String() {"芝", "左", "芝・左外", "平地　芝  　　左回り  外回り", "Turf", "T"})
        hash.Add("12", New String() {"芝", "左", "芝・左内→外", "平地　芝  　　左回り  内－外回り", "Turf", "T"})
        hash.Add("13", New String() {"芝", "左", "芝・左外→内", "平地　芝  　　左回り  外－内回り", "Turf", "T"})
        hash.Add("14", New String() {"芝", "左", "芝・左内２周", "平地　芝  　　左回り  内２周", "Turf", "T"})
        hash.Add("15", New String() {"芝", "左", "芝・左外２周", "平地　芝  　　左回り  外２周", "Turf", "T"})
        hash.Add("16", New String() {"芝", "右", "芝・右", "平地　芝  　　右回り", "Turf", "T"})
        hash.Add("17", New String() {"芝", "右", "芝・右外", "平地　芝  　　右回り  外回り", "Turf", "T"})
        hash.Add("18", New String() {"芝", "右", "芝・右内→外", "平地　芝  　　右回り  内－外回り", "Turf", "T"})
        hash.Add("19", New String() {"芝", "右", "芝・右外→内", "平地　芝  　　右回り  外－内回り", "Turf", "T"})
        hash.Add("20", New String() {"芝", "右", "芝・右内２周", "平地　芝  　　右回り  内２周", "Turf", "T"})
        hash.Add("21", New String() {"芝", "右", "芝・右外２周", "平地　芝  　　右回り  外２周", "Turf", "T"})
        hash.Add("22", New String() {"ダ", "左", "ダート・左", "平地　ダート  左回り", "Dirt", "D"})
        hash.Add("23", New String() {"ダ", "右", "ダート・右", "平地　ダート  右回り", "Dirt", "D"})
        hash.Add("24", New String() {"ダ", "左", "ダート・左内", "平地　ダート　左回り　内回り", "Dirt", "D"})
        hash.Add("25", New String() {"ダ", "右", "ダート・右外", "平地　ダート　右回り　外回り", "Dirt", "D"})
        hash.Add("26", New String() {"サ", "左", "サンド・左", "平地　サンド　左回り", "Sand", "S"})
        hash.Add("27", New String() {"サ", "右", "サンド・右", "平地　サンド　右回り", "Sand", "S"})
        hash.Add("28", New String() {"ダ", "直", "ダート・直", "平地　ダート  直線", "Dirt Str.", "D"})
        ' From 29 on every row is a jump course: first column 障 and class J, with direction often
        ' given as －.
        hash.Add("29", New String() {"障", "襷", "芝・襷", "障害　芝  襷", "Turf", "J"})
        hash.Add("51", New String() {"障", "－", "芝→ダート", "障害　芝　ダート", "Turf→Dirt", "J"})
        hash.Add("52", New String() {"障", "左", "芝・左", "障害　芝・左", "Turf", "J"})
        hash.Add("53", New String() {"障", "－", "芝", "障害　芝", "Turf", "J"})
        hash.Add("54", New String() {"障", "－", "芝・外", "障害　芝  外回り", "Turf", "J"})
        hash.Add("55", New String() {"障", "－", "芝・外→内", "障害　芝  外－内回り", "Turf", "J"})
        hash.Add("56", New String() {"障", "－", "芝・内→外", "障害　芝  内－外回り", "Turf", "J"})
        hash.Add("57", New String() {"障", "－", "芝・内２周", "障害　芝  内２周", "Turf", "J"})
        hash.Add("58", New String() {"障", "－", "芝・外２周", "障害　芝  外２周", "Turf", "J"})
        ' Code 59 returns blanks in all six columns.
        hash.Add("59", New String() {"", "", "", "", "", ""})
    End Sub

End Class
End Namespace
