' Turns a margin code into one of five display forms: half-width or full-width digits, each with
' or without the 馬身 suffix, plus an English abbreviation column for the lettered codes. The table
' is filled on the first Value call and shared by every later call.
Imports System.Collections


Namespace Code
Public Class CodeChakusa

    Private Shared hash As Hashtable

    Public Shared Function Value(ByVal key As String, ByVal mode As EnumChakusa) As String
        If hash Is Nothing Then Load()
        ' The enum value is the array index, so it must fall in 0 to 4; e.g. key "112" with index
        ' 2 gives "1 1/2馬身", with index 4 gives "１1/2".
        Return CType(hash(key), String())(mode)
    End Function

    Private Shared Sub Load()
        hash = New Hashtable
        ' The empty key gives blanks in all five columns, so a missing margin renders as nothing
        ' rather than failing.
        hash.Add("", New String() {"", "", "", "", ""})
        hash.Add("12", New String() {"1/2", "1/2", "1/2馬身", "1/2馬身", "1/2"})
        hash.Add("34", New String() {"3/4", "3/4", "3/4馬身", "3/4馬身", "3/4"})
        hash.Add("1", New String() {"1", "１", "1 馬身", "１馬身", "１"})
        hash.Add("112", New String() {"1 1/2", "１1/2", "1 1/2馬身", "１1/2馬身", "１1/2"})
        hash.Add("114", New String() {"1 1/4", "１1/4", "1 1/4馬身", "１1/4馬身", "１1/4"})
        hash.Add("134", New String() {"1 3/4", "１3/4", "1 3/4馬身", "１3/4馬身", "１3/4"})
        hash.Add("2", New String() {"2", "２", "2馬身", "２馬身", "２"})
        hash.Add("212", New String() {"2 1/2", "２1/2", "2 1/2馬身", "２1/2馬身", "２1/2"})
        hash.Add("3", New String() {"3", "３", "3馬身", "３馬身", "３"})
        hash.Add("312", New String() {"3 1/2", "３1/2", "3 1/2馬身", "３1/2馬身", "３1/2"})
        hash.Add("4", New String() {"4", "４", "4馬身", "４馬身", "４"})
        hash.Add("5", New String() {"5", "５", "5馬身", "５馬身", "５"})
        hash.Add("6", New String() {"6", "６", "6馬身", "６馬身", "６"})
        hash.Add("7", New String() {"7", "７", "7馬身", "７馬身", "７"})
        hash.Add("8", New String() {"8", "８", "8馬身", "８馬身", "８"})
        hash.Add("9", New String() {"9", "９", "9馬身", "９馬身", "９"})
        hash.Add("A", New String() {"頭", "アタマ", "アタマ", "アタマ", "HD"})
        hash.Add("D", New String() {"同着", "同着", "同着", "同着", "DH"})
        hash.Add("H", New String() {"ハナ", "ハナ", "ハナ", "ハナ", "NS"})
        hash.Add("K", New String() {"クビ", "クビ", "クビ", "クビ", "NK"})
        hash.Add("T", New String() {"大差", "大差", "大差", "大差", "DS"})
        hash.Add("Z", New String() {"10", "１０", "10馬身", "１０馬身", "１０"})
        ' Space-prefixed copies of "12" and "34" let a padded field resolve to the same text as
        ' the unpadded key.
        hash.Add(" 12", New String() {"1/2", "1/2", "1/2馬身", "1/2馬身", "1/2"})
        hash.Add(" 34", New String() {"3/4", "3/4", "3/4馬身", "3/4馬身", "3/4"})
    End Sub

End Class
End Namespace
