' Turns short code strings into display text using two lookup tables, each kept in its own shared
' Hashtable that is built on first use. A caller passes a code and a mode enum to Value. If the
' table is still Nothing, Load fills it. The code then selects a string array, and the enum's
' numeric value picks one element of that array. CodeJyoken stores four strings per code and
' CodeJyuryo stores two, so a valid mode must fall inside that width. Nothing ever clears the
' tables, so every later call reads the same filled instance.
Namespace Code
''' <summary>
''' Each key maps to four display strings, and the mode chooses a column. For example, key "025"
''' holds "2500万", "2500万下", "２５００万円以下" and "25000000 &amp; LESS".
''' </summary>
Public Class CodeJyoken

    ''' <summary>
    ''' Stays Nothing until the first call to Value. After that it holds the whole code table for
    ''' the rest of the process.
    ''' </summary>
    Private Shared hash As Hashtable

    ''' <summary>
    ''' コード名称の取得
    ''' </summary>
    ''' <param name="key">名称key</param>
    ''' <param name="mode">表示形式</param>
    ''' <returns>名称</returns>
    Public Shared Function Value(ByVal key As String, ByVal mode As EnumJyoken) As String

        ' Builds the table lazily, so Load runs only on a call that finds the table empty. Load
        ' replaces the field with a new Hashtable before adding entries, so the table must be
        ' filled only from this check. A second Load on a filled table would throw away the
        ' existing entries and rebuild them.
        If hash Is Nothing Then
            Load()
        End If

        ' Keys are exact strings, so "25" or "1" will not match the padded "025" or "001". An
        ' unknown key makes the indexer return Nothing, and the next line then fails with a
        ' NullReferenceException instead of returning an empty string.
        Dim arrStr() As String = hash(key)
        ' Uses the enum's underlying value as the array index, so a mode of 3 with key "025"
        ' returns "25000000 & LESS". A value below 0 or above 3 raises an
        ' IndexOutOfRangeException. The result is assigned to the function name, which Visual
        ' Basic returns on exit.
        Value = arrStr(mode)

    End Function

    ''' <summary>
    ''' コードマスタ読込
    ''' </summary>
    Private Shared Sub Load()

        ' Creates a fresh table that holds only the fixed entries below. Hashtable.Add throws
        ' ArgumentException on a repeated key, so any new code must not reuse an existing key.
        hash = New Hashtable

        ' Code "000" maps every mode to an empty string, so a caller still gets a string rather
        ' than an error.
        hash.Add("000", New String() {"", "", "", ""})
        ' Codes "001" through "099" step by one million each. Every column follows the same
        ' pattern, so code N yields N followed by six zeros and " & LESS" in the fourth column.
        hash.Add("001", New String() {"100万", "100万下", "１００万円以下", "1000000 & LESS"})
        hash.Add("002", New String() {"200万", "200万下", "２００万円以下", "2000000 & LESS"})
        hash.Add("003", New String() {"300万", "300万下", "３００万円以下", "3000000 & LESS"})
        hash.Add("004", New String() {"400万", "400万下", "４００万円以下", "4000000 & LESS"})
        hash.Add("005", New String() {"500万", "500万下", "５００万円以下", "5000000 & LESS"})
        hash.Add("006", New String() {"600万", "600万下", "６００万円以下", "6000000 & LESS"})
        hash.Add("007", New String() {"700万", "700万下", "７００万円以下", "7000000 & LESS"})
        hash.Add("008", New String() {"800万", "800万下", "８００万円以下", "8000000 & LESS"})
        hash.Add("009", New String() {"900万", "900万下", "９００万円以下", "9000000 & LESS"})
        hash.Add("010", New String() {"1000万", "1000万下", "１０００万円以下", "10000000 & LESS"})
        hash.Add("011", New String() {"1100万", "1100万下", "１１００万円以下", "11000000 & LESS"})
        hash.Add("012", New String() {"1200万", "1200万下", "１２００万円以下", "12000000 & LESS"})
        hash.Add("013", New String() {"1300万", "1300万下", "１３００万円以下", "13000000 & LESS"})
        hash.Add("014", New String() {"1400万", "1400万下", "１４００万円以下", "14000000 & LESS"})
        hash.Add("015", New String() {"1500万", "1500万下", "１５００万円以下", "15000000 & LESS"})
        hash.Add("016", New String() {"1600万", "1600万下", "１６００万円以下", "16000000 & LESS"})
        hash.Add("017", New String() {"1700万", "1700万下", "１７００万円以下", "17000000 & LESS"})
        hash.Add("018", New String() {"1800万", "1800万下", "１８００万円以下", "18000000 & LESS"})
        hash.Add("019", New String() {"1900万", "1900万下", "１９００万円以下", "19000000 & LESS"})
        hash.Add("020", New String() {"2000万", "2000万下", "２０００万円以下", "20000000 & LESS"})
        hash.Add("021", New String() {"2100万", "2100万下", "２１００万円以下", "21000000 & LESS"})
        hash.Add("022", New String() {"2200万", "2200万下", "２２００万円以下", "22000000 & LESS"})
        hash.Add("023", New String() {"2300万", "2300万下", "２３００万円以下", "23000000 & LESS"})
        hash.Add("024", New String() {"2400万", "2400万下", "２４００万円以下", "24000000 & LESS"})
        hash.Add("025", New String() {"2500万", "2500万下", "２５００万円以下", "25000000 & LESS"})
        hash.Add("026", New String() {"2600万", "2600万下", "２６００万円以下", "26000000 & LESS"})
        hash.Add("027", New String() {"2700万", "2700万下", "２７００万円以下", "27000000 & LESS"})
        hash.Add("028", New String() {"2800万", "2800万下", "２８００万円以下", "28000000 & LESS"})
        hash.Add("029", New String() {"2900万", "2900万下", "２９００万円以下", "29000000 & LESS"})
        hash.Add("030", New String() {"3000万", "3000万下", "３０００万円以下", "30000000 & LESS"})
        hash.Add("031", New String() {"3100万", "3100万下", "３１００万円以下", "31000000 & LESS"})
        hash.Add("032", New String() {"3200万", "3200万下", "３２００万円以下", "32000000 & LESS"})
        hash.Add("033", New String() {"3300万", "3300万下", "３３００万円以下", "33000000 & LESS"})
        hash.Add("034", New String() {"3400万", "3400万下", "３４００万円以下", "34000000 & LESS"})
        hash.Add("035", New String() {"3500万", "3500万下", "３５００万円以下", "35000000 & LESS"})
        hash.Add("036", New String() {"3600万", "3600万下", "３６００万円以下", "36000000 & LESS"})
        hash.Add("037", New String() {"3700万", "3700万下", "３７００万円以下", "37000000 & LESS"})
        hash.Add("038", New String() {"3800万", "3800万下", "３８００万円以下", "38000000 & LESS"})
        hash.Add("039", New String() {"3900万", "3900万下", "３９００万円以下", "39000000 & LESS"})
        hash.Add("040", New String() {"4000万", "4000万下", "４０００万円以下", "40000000 & LESS"})
        hash.Add("041", New String() {"4100万", "4100万下", "４１００万円以下", "41000000 & LESS"})
        hash.Add("042", New String() {"4200万", "4200万下", "４２００万円以下", "42000000 & LESS"})
        hash.Add("043", New String() {"4300万", "4300万下", "４３００万円以下", "43000000 & LESS"})
        hash.Add("044", New String() {"4400万", "4400万下", "４４００万円以下", "44000000 & LESS"})
        hash.Add("045", New String() {"4500万", "4500万下", "４５００万円以下", "45000000 & LESS"})
        hash.Add("046", New String() {"4600万", "4600万下", "４６００万円以下", "46000000 & LESS"})
        hash.Add("047", New String() {"4700万", "4700万下", "４７００万円以下", "47000000 & LESS"})
        hash.Add("048", New String() {"4800万", "4800万下", "４８００万円以下", "48000000 & LESS"})
        hash.Add("049", New String() {"4900万", "4900万下", "４９００万円以下", "49000000 & LESS"})
        hash.Add("050", New String() {"5000万", "5000万下", "５０００万円以下", "50000000 & LESS"})
        hash.Add("051", New String() {"5100万", "5100万下", "５１００万円以下", "51000000 & LESS"})
        hash.Add("052", New String() {"5200万", "5200万下", "５２００万円以下", "52000000 & LESS"})
        hash.Add("053", New String() {"5300万", "5300万下", "５３００万円以下", "53000000 & LESS"})
        hash.Add("054", New String() {"5400万", "5400万下", "５４００万円以下", "54000000 & LESS"})
        hash.Add("055", New String() {"5500万", "5500万下", "５５００万円以下", "55000000 & LESS"})
        hash.Add("056", New String() {"5600万", "5600万下", "５６００万円以下", "56000000 & LESS"})
        hash.Add("057", New String() {"5700万", "5700万下", "５７００万円以下", "57000000 & LESS"})
        hash.Add("058", New String() {"5800万", "5800万下", "５８００万円以下", "58000000 & LESS"})
        hash.Add("059", New String() {"5900万", "5900万下", "５９００万円以下", "59000000 & LESS"})
        hash.Add("060", New String() {"6000万", "6000万下", "６０００万円以下", "60000000 & LESS"})
        hash.Add("061", New String() {"6100万", "6100万下", "６１００万円以下", "61000000 & LESS"})
        hash.Add("062", New String() {"6200万", "6200万下", "６２００万円以下", "62000000 & LESS"})
        hash.Add("063", New String() {"6300万", "6300万下", "６３００万円以下", "63000000 & LESS"})
        hash.Add("064", New String() {"6400万", "6400万下", "６４００万円以下", "64000000 & LESS"})
        hash.Add("065", New String() {"6500万", "6500万下", "６５００万円以下", "65000000 & LESS"})
        hash.Add("066", New String() {"6600万", "6600万下", "６６００万円以下", "66000000 & LESS"})
        hash.Add("067", New String() {"6700万", "6700万下", "６７００万円以下", "67000000 & LESS"})
        hash.Add("068", New String() {"6800万", "6800万下", "６８００万円以下", "68000000 & LESS"})
        hash.Add("069", New String() {"6900万", "6900万下", "６９００万円以下", "69000000 & LESS"})
        hash.Add("070", New String() {"7000万", "7000万下", "７０００万円以下", "70000000 & LESS"})
        hash.Add("071", New String() {"7100万", "7100万下", "７１００万円以下", "71000000 & LESS"})
        hash.Add("072", New String() {"7200万", "7200万下", "７２００万円以下", "72000000 & LESS"})
        hash.Add("073", New String() {"7300万", "7300万下", "７３００万円以下", "73000000 & LESS"})
        hash.Add("074", New String() {"7400万", "7400万下", "７４００万円以下", "74000000 & LESS"})
        hash.Add("075", New String() {"7500万", "7500万下", "７５００万円以下", "75000000 & LESS"})
        hash.Add("076", New String() {"7600万", "7600万下", "７６００万円以下", "76000000 & LESS"})
        hash.Add("077", New String() {"7700万", "7700万下", "７７００万円以下", "77000000 & LESS"})
        hash.Add("078", New String() {"7800万", "7800万下", "７８００万円以下", "78000000 & LESS"})
        hash.Add("079", New String() {"7900万", "7900万下", "７９００万円以下", "79000000 & LESS"})
        hash.Add("080", New String() {"8000万", "8000万下", "８０００万円以下", "80000000 & LESS"})
        hash.Add("081", New String() {"8100万", "8100万下", "８１００万円以下", "81000000 & LESS"})
        hash.Add("082", New String() {"8200万", "8200万下", "８２００万円以下", "82000000 & LESS"})
        hash.Add("083", New String() {"8300万", "8300万下", "８３００万円以下", "83000000 & LESS"})
        hash.Add("084", New String() {"8400万", "8400万下", "８４００万円以下", "84000000 & LESS"})
        hash.Add("085", New String() {"8500万", "8500万下", "８５００万円以下", "85000000 & LESS"})
        hash.Add("086", New String() {"8600万", "8600万下", "８６００万円以下", "86000000 & LESS"})
        hash.Add("087", New String() {"8700万", "8700万下", "８７００万円以下", "87000000 & LESS"})
        hash.Add("088", New String() {"8800万", "8800万下", "８８００万円以下", "88000000 & LESS"})
        hash.Add("089", New String() {"8900万", "8900万下", "８９００万円以下", "89000000 & LESS"})
        hash.Add("090", New String() {"9000万", "9000万下", "９０００万円以下", "90000000 & LESS"})
        hash.Add("091", New String() {"9100万", "9100万下", "９１００万円以下", "91000000 & LESS"})
        hash.Add("092", New String() {"9200万", "9200万下", "９２００万円以下", "92000000 & LESS"})
        hash.Add("093", New String() {"9300万", "9300万下", "９３００万円以下", "93000000 & LESS"})
        hash.Add("094", New String() {"9400万", "9400万下", "９４００万円以下", "94000000 & LESS"})
        hash.Add("095", New String() {"9500万", "9500万下", "９５００万円以下", "95000000 & LESS"})
        hash.Add("096", New String() {"9600万", "9600万下", "９６００万円以下", "96000000 & LESS"})
        hash.Add("097", New String() {"9700万", "9700万下", "９７００万円以下", "97000000 & LESS"})
        hash.Add("098", New String() {"9800万", "9800万下", "９８００万円以下", "98000000 & LESS"})
        hash.Add("099", New String() {"9900万", "9900万下", "９９００万円以下", "99000000 & LESS"})
        ' Code "100" breaks the pattern of the earlier rows: its first two columns are the same
        ' "1億", with no "下" suffix.
        hash.Add("100", New String() {"1億", "1億", "１億円以下", "100000000 & LESS"})

        ' Codes "701" to "703" repeat one word in the first three columns and differ only in the
        ' English fourth column.
        hash.Add("701", New String() {"新馬", "新馬", "新馬", "NEWCOMER"})
        hash.Add("702", New String() {"未出走", "未出走", "未出走", "UNRACED"})
        hash.Add("703", New String() {"未勝利", "未勝利", "未勝利", "MAIDEN"})

        ' Code "999" is the only entry with a short form in the first column that differs from the
        ' second and third columns.
        hash.Add("999", New String() {"OP", "オープン", "オープン", "OPEN"})


    End Sub
End Class

''' <summary>
''' Follows the same lazy-load and index pattern as CodeJyoken, but has a separate table, a
''' single-digit key scheme and two columns per key.
''' </summary>
Public Class CodeJyuryo

    ''' <summary>
    ''' Separate from the CodeJyoken table, so filling one does not fill the other.
    ''' </summary>
    Private Shared hash As Hashtable

    ''' <summary>
    ''' コード名称の取得
    ''' </summary>
    ''' <param name="key">名称key</param>
    ''' <param name="mode">表示形式</param>
    ''' <returns>名称</returns>
    Public Shared Function Value(ByVal key As String, ByVal mode As EnumJyuryo) As String

        ' Runs Load at most once per process in the normal path, in the same way as the CodeJyoken
        ' lookup.
        If hash Is Nothing Then
            Load()
        End If

        ' Keys here are single characters "0" to "4". Any other key, including a padded "01",
        ' returns Nothing and causes the next line to throw.
        Dim arrStr() As String = hash(key)
        ' Only index 0 and index 1 exist here, so a mode whose value is 2 or more raises an
        ' IndexOutOfRangeException. For example, key "3" with value 1 returns "WEIGHT FOR AGE".
        Value = arrStr(mode)

    End Function

    ''' <summary>
    ''' コードマスタ読込
    ''' </summary>
    Private Shared Sub Load()

        ' Rebuilds the table from scratch. Adding a duplicate key in the lines below would throw
        ' ArgumentException and leave the table only partly filled.
        hash = New Hashtable

        ' Code "0" returns an empty string in both columns.
        hash.Add("0", New String() {"", ""})
        ' Each entry below pairs the Japanese text at index 0 with the English text at index 1.
        hash.Add("1", New String() {"ハンデ", "HANDICAP"})
        hash.Add("2", New String() {"別定", "SPECIAL WEIGHT"})
        hash.Add("3", New String() {"馬齢", "WEIGHT FOR AGE"})
        hash.Add("4", New String() {"定量", "SET WEIGHT"})


    End Sub
End Class
End Namespace
