' Converts coded race fields (weekday, grade, race category and race symbol) into display strings.
' Each class keeps its own shared Hashtable that maps a code string to a fixed array of name
' variants. The first Value call fills the table through Load, and later calls reuse it. Value
' picks one variant by using the enum argument's numeric value as the array index, so each enum's
' values must line up with the column order of its table.
Namespace Code

    '曜日の更新コードコード
    '2005.01.09
    Public Class CodeWeekday
        ''' <summary>
        ''' Code-to-names table. It is Nothing until the first Value call runs Load, and then every
        ''' caller shares it for the life of the process.
        ''' </summary>
        Private Shared hash As Hashtable

        ''' <summary>
        ''' Returns one of five forms for a weekday code: index 0 is one character, 1 short, 2 full
        ''' Japanese, 3 English abbreviation and 4 the English word. For example, key "1" with a
        ''' mode whose value is 2 returns "土曜日".
        ''' </summary>
        Public Shared Function Value(ByVal key As String, ByVal mode As EnumWeekday) As String
            If hash Is Nothing Then Load()

            ' Hashtable string keys match by exact, case-sensitive equality. A code not in the
            ' table yields Nothing, and the indexing on the next line then throws
            ' NullReferenceException, so callers must pass only listed codes.
            Dim arrStr() As String = hash(key)

            ' The enum is converted to its integer value to index the array; a value outside 0 to
            ' 4 throws IndexOutOfRangeException.
            Value = arrStr(mode)
        End Function

        ''' <summary>
        ''' Hashtable.Add throws on a repeated key, so each code may appear only once here.
        ''' </summary>
        Private Shared Sub Load()
            hash = New Hashtable
            ' Code "0" maps to empty strings in every form, so an unset weekday prints as blank
            ' rather than failing.
            hash.Add("0", New String() {"", "", "", "", ""})
            ' The numbering starts at Saturday, then Sunday and holiday, and only afterwards
            ' Monday through Friday as codes 4 to 8.
            hash.Add("1", New String() {"土", "土曜", "土曜日", "SAT", "SATURDAY"})
            hash.Add("2", New String() {"日", "日曜", "日曜日", "SUN", "SUNDAY"})
            hash.Add("3", New String() {"祝", "祝日", "祝日", "HOL", "NATIONAL HOLIDAY"})
            hash.Add("4", New String() {"月", "月曜", "月曜日", "MON", "MONDAY"})
            hash.Add("5", New String() {"火", "火曜", "火曜日", "TUE", "TUESDAY"})
            hash.Add("6", New String() {"水", "水曜", "水曜日", "WED", "WEDNESDAY"})
            hash.Add("7", New String() {"木", "木曜", "木曜日", "THU", "THURSDAY"})
            hash.Add("8", New String() {"金", "金曜", "金曜日", "FRI", "FRIDAY"}) '祝日は名称じゃないけど優先度あげて表示
        End Sub

    End Class

    'Grade(重賞種別(1桁)の名称
    Public Class CodeGrade
        ''' <summary>
        ''' Lazily filled table keyed by a one-character grade code, or by the empty string.
        ''' </summary>
        Private Shared hash As Hashtable

        ''' <summary>
        ''' Three columns: 0 is the Arabic-numeral grade, 1 the Roman-numeral grade and 2 a
        ''' descriptive name. For example, key "C" with mode value 1 gives "GIII". Unknown keys and
        ''' out-of-range modes fail the same way as in CodeWeekday.Value.
        ''' </summary>
        Public Shared Function Value(ByVal key As String, ByVal mode As EnumGrade) As String
            If hash Is Nothing Then Load()

            Dim arrStr() As String = hash(key)

            Value = arrStr(mode)
        End Function

        Private Shared Sub Load()
            hash = New Hashtable
            ' The empty key covers a blank grade field and returns empty text in every column.
            hash.Add("", New String() {"", "", ""})
            hash.Add("A", New String() {"G1", "GI", "G1（平地競走）"})
            hash.Add("B", New String() {"G2", "GII", "G2（平地競走）"})
            hash.Add("C", New String() {"G3", "GIII", "G3（平地競走）"})
            ' "D" shows just "G" in both short forms, and "E" shows "特別" in both.
            hash.Add("D", New String() {"G", "G", "グレードのない重賞"})
            hash.Add("E", New String() {"特別", "特別", "重賞以外の特別競走"})
            hash.Add("F", New String() {"J･G1", "J･GI", "J･G1（障害競走）"})
            hash.Add("G", New String() {"J･G2", "J･GII", "J･G2（障害競走）"})
            hash.Add("H", New String() {"J･G3", "J･GIII", "J･G3（障害競走）"})
        End Sub
    End Class

    '種別コードを名称に変換
    Public Class CodeSyubetu
        ''' <summary>
        ''' Lazily filled table keyed by a two-digit category code.
        ''' </summary>
        Private Shared hash As Hashtable

        ''' <summary>
        ''' Five columns ordered from the shortest abbreviation to the English description. For
        ''' example, key "13" with mode value 0 gives "サラ３上", and with mode value 4 gives
        ''' "THREE-YEAR-OLDS &amp; UP".
        ''' </summary>
        Public Shared Function Value(ByVal key As String, ByVal mode As EnumSyubetu) As String
            If hash Is Nothing Then Load()

            Dim arrStr() As String = hash(key)

            Value = arrStr(mode)
        End Function

        Private Shared Sub Load()
            hash = New Hashtable
            ' In these two-digit codes, a first digit of 1 covers thoroughbred flat and
            ' steeplechase categories and 2 covers Arab categories. Codes between the listed ones,
            ' such as "15" or "20", have no entry and make Value throw.
            hash.Add("00", New String() {"", "", "", "", ""})
            hash.Add("11", New String() {"サラ２才", "サラ系２歳", "サラ系２歳", "サラブレッド系2歳", "TWO-YEAR-OLDS"})
            hash.Add("12", New String() {"サラ３才", "サラ系３歳", "サラ系３歳", "サラブレッド系3歳", "THREE-YEAR-OLDS"})
            hash.Add("13", New String() {"サラ３上", "サラ系３歳上", "サラ系３歳以上", "サラブレッド系3歳以上", "THREE-YEAR-OLDS & UP"})
            hash.Add("14", New String() {"サラ４上", "サラ系４歳上", "サラ系４歳以上", "サラブレッド系4歳以上", "FOUR-YEAR-OLDS & UP"})
            hash.Add("18", New String() {"障害３上", "障害３歳上", "サラ障害３歳以上", "サラブレッド系障害3歳以上", "THREE-YEAR-OLDS & UP STEEPLE-CHASE"})
            hash.Add("19", New String() {"障害４上", "障害４歳上", "サラ障害４歳以上", "サラブレッド系障害4歳以上", "FOUR-YEAR-OLDS & UP STEEPLE-CHASE"})
            hash.Add("21", New String() {"アラ２才", "アラ系２歳", "アラブ系２歳", "アラブ系2歳", "TWO-YEAR-OLDS ANGLO-ARABS"})
            hash.Add("22", New String() {"アラ３才", "アラ系３歳", "アラブ系３歳", "アラブ系3歳", "THREE-YEAR-OLDS ANGLO-ARABS"})
            hash.Add("23", New String() {"アラ３上", "アラ系３歳上", "アラブ系３歳以上", "アラブ系3歳以上", "THREE-YEAR-OLDS & UP ANGLO-ARABS"})
            hash.Add("24", New String() {"アラ４上", "アラ系４歳上", "アラブ系４歳以上", "アラブ系4歳以上", "FOUR-YEAR-OLDS & UP ANGLO-ARABS"})
        End Sub
    End Class

    '記号コードを名称に変換
    Public Class CodeKigo
        ''' <summary>
        ''' Same lazy table as in the other classes, keyed by the three-character symbol code.
        ''' </summary>
        Private Shared hash As Hashtable

        ''' <summary>
        ''' Two columns: 0 is the Japanese label and 1 the English abbreviation. Several codes have
        ''' an empty English label, so mode 1 can return "" for a valid code.
        ''' </summary>
        Public Shared Function Value(ByVal key As String, ByVal mode As EnumKigo) As String
            If hash Is Nothing Then Load()

            Dim arrStr() As String = hash(key)

            Value = arrStr(mode)
        End Function

        Private Shared Sub Load()
            hash = New Hashtable
            ' Keys are three characters. In the listed entries the leading character selects a
            ' base condition and the last two digits add sex and designation marks: a trailing
            ' "01" adds (指定)/DSN, "03" adds [指定]/DES and "04" adds (特指)/SD, while "2x" adds 牝,
            ' "3x" 牡・ｾﾝ and "4x" 牡・牝. Only combinations listed here resolve; any other, such as
            ' "A42", makes Value throw.
            hash.Add("000", New String() {"", ""})
            hash.Add("001", New String() {"(指定)", "DSN"})
            hash.Add("002", New String() {"若手騎手", ""})
            hash.Add("003", New String() {"[指定]", "DES"})
            hash.Add("004", New String() {"(特指)", "SD"})
            hash.Add("020", New String() {"牝", "F&M"})
            hash.Add("021", New String() {"牝 (指定)", "F&M DSN"})
            hash.Add("023", New String() {"牝 [指定]", "F&M DES"})
            hash.Add("024", New String() {"牝 (特指)", "F&M SD"})
            hash.Add("030", New String() {"牡・ｾﾝ", "C･G"})
            hash.Add("031", New String() {"牡・ｾﾝ (指定)", "C･G DSN"})
            hash.Add("033", New String() {"牡・ｾﾝ [指定]", "C･G DES"})
            hash.Add("034", New String() {"牡・ｾﾝ (特指)", "C･G SD"})
            hash.Add("040", New String() {"牡・牝", "C･F"})
            hash.Add("041", New String() {"牡・牝 (指定)", "C･F DSN"})
            hash.Add("043", New String() {"牡・牝 [指定]", "C･F DES"})
            hash.Add("044", New String() {"牡・牝 (特指)", "C･F SD"})
            hash.Add("A00", New String() {"(混合)", "MIX"})
            hash.Add("A01", New String() {"(混合)(指定)", "MIX DSN"})
            ' The English label here is "MIX" alone, matching "002", whose English label is empty.
            hash.Add("A02", New String() {"(混合) 若手騎手", "MIX"})
            hash.Add("A03", New String() {"(混合)[指定]", "MIX DES"})
            hash.Add("A04", New String() {"(混合)(特指)", "MIX SD"})
            hash.Add("A10", New String() {"(混合) 牡", "MIX C"})
            hash.Add("A11", New String() {"(混合) 牡 (指定)", "MIX C DSN"})
            hash.Add("A13", New String() {"(混合) 牡 [指定]", "MIX C DES"})
            hash.Add("A14", New String() {"(混合) 牡 (特指)", "MIX C SD"})
            hash.Add("A20", New String() {"(混合) 牝", "MIX F&M"})
            hash.Add("A21", New String() {"(混合) 牝 (指定)", "MIX F&M DSN"})
            hash.Add("A23", New String() {"(混合) 牝 [指定]", "MIX F&M DES"})
            hash.Add("A24", New String() {"(混合) 牝 (特指)", "MIX F&M SD"})
            hash.Add("A30", New String() {"(混合) 牡・ｾﾝ", "MIX C･G"})
            hash.Add("A31", New String() {"(混合) 牡・ｾﾝ (指定)", "MIX C･G DSN"})
            hash.Add("A33", New String() {"(混合) 牡・ｾﾝ [指定]", "MIX C･G DES"})
            hash.Add("A34", New String() {"(混合) 牡・ｾﾝ (特指)", "MIX C･G SD"})
            hash.Add("A40", New String() {"(混合) 牡・牝", "MIX C･F"})
            hash.Add("A41", New String() {"(混合) 牡・牝 (指定)", "MIX C･F DSN"})
            hash.Add("B00", New String() {"(父)", "(D)"})
            hash.Add("B01", New String() {"(父)(指定)", "(D) DSN"})
            hash.Add("B03", New String() {"(父)[指定]", "(D) DES"})
            hash.Add("B04", New String() {"(父)(特指)", "(D) SD"})
            hash.Add("C00", New String() {"(市)", "(A)"})
            hash.Add("C01", New String() {"(市)(指定)", "(A) DSN"})
            hash.Add("C03", New String() {"(市)[指定]", "(A) DES"})
            hash.Add("C04", New String() {"(市)(特指)", "(A) SD"})
            hash.Add("D00", New String() {"(抽)", "(S)"})
            hash.Add("D01", New String() {"(抽)(指定)", "(S) DSN"})
            hash.Add("D03", New String() {"(抽)[指定]", "(S) DES"})
            hash.Add("E00", New String() {"[抽]", ""})
            hash.Add("E01", New String() {"[抽](指定)", "DSN"})
            hash.Add("E03", New String() {"[抽][指定]", "DES"})
            hash.Add("F00", New String() {"(市)(抽)", "(A)(S)"})
            hash.Add("F01", New String() {"(市)(抽)(指定)", "(A)(S) DSN"})
            hash.Add("F03", New String() {"(市)(抽)[指定]", "(A)(S) DES"})
            hash.Add("F04", New String() {"(市)(抽)(特指)", "(A)(S) SD"})
            hash.Add("G00", New String() {"(抽) 関西配布馬", ""})
            hash.Add("G01", New String() {"(抽) 関西配布馬 (指定)", "DSN"})
            hash.Add("G03", New String() {"(抽) 関西配布馬 [指定]", "DES"})
            hash.Add("H00", New String() {"(抽) 関東配布馬", ""})
            hash.Add("H01", New String() {"(抽) 関東配布馬 (指定)", "DSN"})
            hash.Add("I00", New String() {"[抽] 関西配布馬", ""})
            hash.Add("I01", New String() {"[抽] 関西配布馬 (指定)", "DSN"})
            hash.Add("I03", New String() {"[抽] 関西配布馬 [指定]", "DES"})
            hash.Add("J00", New String() {"[抽] 関東配布馬", ""})
            hash.Add("J01", New String() {"[抽] 関東配布馬 (指定)", "DSN"})
            hash.Add("K00", New String() {"(市)(抽) 関西配布馬", ""})
            hash.Add("K01", New String() {"(市)(抽) 関西配布馬 (指定)", "DSN"})
            hash.Add("K03", New String() {"(市)(抽) 関西配布馬 [指定]", "DES"})
            hash.Add("L00", New String() {"(市)(抽) 関東配布馬", ""})
            hash.Add("L01", New String() {"(市)(抽) 関東配布馬 (指定)", "DSN"})
            hash.Add("L03", New String() {"(市)(抽) 関東配布馬 [指定]", "DES"})
            hash.Add("M00", New String() {"九州産馬", ""})
            hash.Add("M01", New String() {"九州産馬 (指定)", "DSN"})
            hash.Add("M03", New String() {"九州産馬 [指定]", "DES"})
            hash.Add("M04", New String() {"九州産馬 (特指)", "SD"})
            hash.Add("N00", New String() {"(国際)", "INT"})
            hash.Add("N01", New String() {"(国際)(指定)", "INT DSN"})
            hash.Add("N03", New String() {"(国際)[指定]", "INT DES"})
            hash.Add("N04", New String() {"(国際)(特指)", "INT SD"})
            hash.Add("N20", New String() {"(国際) 牝", "INT F&M"})
            hash.Add("N21", New String() {"(国際) 牝 (指定)", "INT F&M DSN"})
            hash.Add("N23", New String() {"(国際) 牝 [指定]", "INT F&M DES"})
            hash.Add("N24", New String() {"(国際) 牝 (特指)", "INT F&M SD"})
            hash.Add("N30", New String() {"(国際) 牡・ｾﾝ", "INT C･G"})
            hash.Add("N31", New String() {"(国際) 牡・ｾﾝ (指定)", "INT C･G DSN"})
            hash.Add("N40", New String() {"(国際) 牡・牝", "INT C･F"})
            hash.Add("N41", New String() {"(国際) 牡・牝 (指定)", "INT C･F DSN"})
        End Sub

    End Class

End Namespace
