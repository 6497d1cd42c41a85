' Translates two-character codes into display strings: codes 01 to 61 carry racecourse names and
' codes A0 to M2 carry country names. Value is the only public entry point. On its first call the
' shared table is still unset, so it calls Load, which fills a Hashtable mapping each code to a
' six-element string array; later calls read that same table. The mode argument then picks one
' column of the array, so callers choose between the one-character, two-character,
' three-character, full Japanese, short Latin-letter and English forms of the same entry.
Imports Microsoft.VisualBasic

Namespace Code
''' <summary>
''' Every member is Shared, and hash is assigned only inside Load, so once Load has run the table is
''' reused by all callers without being rebuilt.
''' </summary>
Public Class CodeCourse

    ''' <summary>
    ''' KYIでのキー項目
    ''' </summary>
    Private Shared hash As Hashtable

    ''' <summary>
    ''' Returns the column selected by mode from the row for key, using mode directly as the array
    ''' index, so its underlying value must lie between 0 and 5. For example, key "05" with a mode
    ''' of value 3 yields 東京競馬場 and with value 5 yields TOKYO, and key "A6" with value 4 yields GB.
    ''' </summary>
    Public Shared Function Value(ByVal key As String, ByVal mode As EnumCourse) As String

        ' Because hash is set only by Load, this check is true only until the first Load has
        ' completed.
        If hash Is Nothing Then
            Load()
        End If

        ' A key absent from the table gives Nothing here, and the indexing below then fails, so
        ' key must be one of the codes added in Load. Lookups are exact string matches, so "a2"
        ' does not find "A2".
        Dim val As String() = CType(hash(key), String())

        ' Rows 00, C4, F4, F6, G4, G6 and G8 hold only empty strings, so they return "" for every
        ' mode rather than failing. Column 4 is also empty for every racecourse row.
        Return val(mode)

    End Function

    ''' <summary>
    ''' コード一覧のロード
    ''' </summary>
    Private Shared Sub Load()

        ' Creates a fresh table before any rows are added. Hashtable.Add throws on a repeated key,
        ' so each code may appear only once in the list below.
        hash = New Hashtable

        ' Each row has six columns in a fixed order: one-character abbreviation, two-character
        ' name, three-character name, full name, a short Latin-letter code and an English name.
        ' Every row must keep all six, because Value indexes them by position.
        hash.Add("00", New String() {"", "", "", "", "", ""})
        hash.Add("01", New String() {"札", "札幌", "札幌", "札幌競馬場", "", "SAPPORO"})
        hash.Add("02", New String() {"函", "函館", "函館", "函館競馬場", "", "HAKODATE"})
        hash.Add("03", New String() {"福", "福島", "福島", "福島競馬場", "", "FUKUSHIMA"})
        hash.Add("04", New String() {"新", "新潟", "新潟", "新潟競馬場", "", "NIIGATA"})
        hash.Add("05", New String() {"東", "東京", "東京", "東京競馬場", "", "TOKYO"})
        hash.Add("06", New String() {"中", "中山", "中山", "中山競馬場", "", "NAKAYAMA"})
        hash.Add("07", New String() {"名", "中京", "中京", "中京競馬場", "", "CHUKYO"})
        hash.Add("08", New String() {"京", "京都", "京都", "京都競馬場", "", "KYOTO"})
        hash.Add("09", New String() {"阪", "阪神", "阪神", "阪神競馬場", "", "HANSHIN"})
        hash.Add("10", New String() {"小", "小倉", "小倉", "小倉競馬場", "", "KOKURA"})
        hash.Add("30", New String() {"門", "門別", "門別", "門別競馬場", "", "MONBETSU"})
        hash.Add("31", New String() {"北", "北見", "北見", "北見競馬場", "", "KITAMI"})
        hash.Add("32", New String() {"岩", "岩見", "岩見沢", "岩見沢競馬場", "", "IWAMIZAWA"})
        hash.Add("33", New String() {"帯", "帯広", "帯広", "帯広競馬場", "", "OBIHIRO"})
        hash.Add("34", New String() {"旭", "旭川", "旭川", "旭川競馬場", "", "ASAHIKAWA"})
        hash.Add("35", New String() {"盛", "盛岡", "盛岡", "盛岡競馬場", "", "MORIOKA"})
        hash.Add("36", New String() {"水", "水沢", "水沢", "水沢競馬場", "", "MIZUSAWA"})
        hash.Add("37", New String() {"上", "上山", "上山", "上山競馬場", "", "KAMINOYAMA"})
        hash.Add("38", New String() {"三", "三条", "三条", "三条競馬場", "", "SANJYO"})
        hash.Add("39", New String() {"足", "足利", "足利", "足利競馬場", "", "ASHIKAGA"})
        hash.Add("40", New String() {"宇", "宇都", "宇都宮", "宇都宮競馬場", "", "UTSUNOMIYA"})
        hash.Add("41", New String() {"高", "高崎", "高崎", "高崎競馬場", "", "TAKASAKI"})
        hash.Add("42", New String() {"浦", "浦和", "浦和", "浦和競馬場", "", "URAWA"})
        hash.Add("43", New String() {"船", "船橋", "船橋", "船橋競馬場", "", "FUNABASHI"})
        hash.Add("44", New String() {"大", "大井", "大井", "大井競馬場", "", "OOI"})
        hash.Add("45", New String() {"川", "川崎", "川崎", "川崎競馬場", "", "KAWASAKI"})
        hash.Add("46", New String() {"金", "金沢", "金沢", "金沢競馬場", "", "KANAZAWA"})
        hash.Add("47", New String() {"笠", "笠松", "笠松", "笠松競馬場", "", "KASAMATSU"})
        hash.Add("48", New String() {"古", "名古", "名古屋", "名古屋競馬場", "", "NAGOYA"})
        hash.Add("49", New String() {"紀", "紀三", "紀三寺", "紀三井寺競馬場", "", "KIMIIDERA"})
        hash.Add("50", New String() {"園", "園田", "園田", "園田競馬場", "", "SONODA"})
        hash.Add("51", New String() {"姫", "姫路", "姫路", "姫路競馬場", "", "HIMEJI"})
        hash.Add("52", New String() {"益", "益田", "益田", "益田競馬場", "", "MASUDA"})
        ' The one-character column is not unique (福 is used by both 03 and 53, 高 by both 41 and
        ' 54), so it cannot be used to map a name back to a code.
        hash.Add("53", New String() {"福", "福山", "福山", "福山競馬場", "", "FUKUYAMA"})
        hash.Add("54", New String() {"高", "高知", "高知", "高知競馬場", "", "KOCHI"})
        hash.Add("55", New String() {"佐", "佐賀", "佐賀", "佐賀競馬場", "", "SAGA"})
        hash.Add("56", New String() {"荒", "荒尾", "荒尾", "荒尾競馬場", "", "ARAO"})
        hash.Add("57", New String() {"中", "中津", "中津", "中津競馬場", "", "NAKATSU"})
        ' Codes 58 to 61 reuse the names of 01, 02, 04 and 07. They add an N- prefix in columns 1
        ' and 2, and a bracketed suffix in columns 3 and 5, so they are distinguishable in every
        ' column except the first.
        hash.Add("58", New String() {"札", "N-札", "N-札幌", "札幌競馬場（地方競馬）", "", "SAPPORO(NAR)"})
        hash.Add("59", New String() {"函", "N-函", "N-函館", "函館競馬場（地方競馬）", "", "HAKODATE(NAR)"})
        hash.Add("60", New String() {"新", "N-新", "N-新潟", "新潟競馬場（地方競馬）", "", "NIIGATA(NAR)"})
        hash.Add("61", New String() {"名", "N-中", "N-中京", "中京競馬場（地方競馬）", "", "CHUKYO(NAR)"})

        ' A0 has no Latin-letter code or English name, so columns 4 and 5 return empty strings for
        ' it.
        hash.Add("A0", New String() {"外", "他外", "他外国", "その他の外国", "", ""})

        ' Country codes mostly step by two (A2, A4, and so on), with a few odd codes such as C5,
        ' C7 and F1 between them. The Latin-letter column is not unique either: C2 and H0 both
        ' hold GER, and I4 and I6 both hold CZE.
        hash.Add("A2", New String() {"日", "日本", "日本", "日本", "JPN", "Japan"})
        hash.Add("A4", New String() {"米", "アメ", "アメリ", "アメリカ", "USA", "United States of America"})
        hash.Add("A6", New String() {"英", "イギ", "イギリ", "イギリス", "GB", "Great Britain"})
        hash.Add("A8", New String() {"仏", "フラ", "フラン", "フランス", "FR", "France"})
        hash.Add("B0", New String() {"印", "イン", "インド", "インド", "IND", "India"})
        hash.Add("B2", New String() {"愛", "アイ", "アイル", "アイルランド", "IRE", "Ireland"})
        hash.Add("B4", New String() {"新", "ニュ", "ニュー", "ニュージーランド", "NZ", "New Zealand"})
        hash.Add("B6", New String() {"豪", "オー", "オース", "オーストラリア", "AUS", "Australia"})
        hash.Add("B8", New String() {"加", "カナ", "カナダ", "カナダ", "CAN", "Canada"})
        hash.Add("C0", New String() {"伊", "イタ", "イタリ", "イタリア", "ITY", "Italy"})
        hash.Add("C2", New String() {"独", "ドイ", "ドイツ", "ドイツ", "GER", "Germany"})
        hash.Add("C4", New String() {"", "", "", "", "", ""})
        hash.Add("C5", New String() {"オ", "オマ", "オマー", "オマーン", "OMN", "Oman"})
        hash.Add("C6", New String() {"イ", "イラ", "イラク", "イラク", "IRQ", "Iraq"})
        hash.Add("C7", New String() {"首", "ア首", "アラブ", "アラブ首長国連邦", "UAE", "United Arab Emirates"})
        hash.Add("C8", New String() {"叙", "シリ", "シリア", "シリア", "SYR", "Syrian"})
        hash.Add("D0", New String() {"瑞", "スウ", "スウェ", "スウェーデン", "SWE", "Sweden"})
        hash.Add("D2", New String() {"洪", "ハン", "ハンガ", "ハンガリー", "HUN", "Hungary"})
        hash.Add("D4", New String() {"葡", "ポル", "ポルト", "ポルトガル", "POR", "Portugal"})
        hash.Add("D6", New String() {"露", "ロシ", "ロシア", "ロシア", "RUS", "Russia"})
        hash.Add("D8", New String() {"宇", "ウル", "ウルグ", "ウルグアイ", "URU", "Uruguay"})
        hash.Add("E0", New String() {"秘", "ペル", "ペルー", "ペルー", "PER", "Peru"})
        hash.Add("E2", New String() {"亜", "アル", "アルゼ", "アルゼンチン", "ARG", "Argentina"})
        hash.Add("E4", New String() {"伯", "ブラ", "ブラジ", "ブラジル", "BRZ", "Brazil"})
        hash.Add("E6", New String() {"白", "ベル", "ベルギ", "ベルギー", "BEL", "Belgium"})
        hash.Add("E8", New String() {"土", "トル", "トルコ", "トルコ", "TUR", "Turkey"})
        hash.Add("F0", New String() {"韓", "韓国", "韓国", "韓国", "KOR", "Korea"})
        hash.Add("F1", New String() {"中", "中国", "中国", "中国", "CHN", "China"})
        hash.Add("F2", New String() {"智", "チリ", "チリ", "チリ", "CHI", "Chile"})
        hash.Add("F4", New String() {"", "", "", "", "", ""})
        hash.Add("F6", New String() {"", "", "", "", "", ""})
        hash.Add("F8", New String() {"巴", "パナ", "パナマ", "パナマ", "PAN", "Panama"})
        hash.Add("G0", New String() {"香", "香港", "香港", "香港", "HK", "Hong Kong"})
        hash.Add("G2", New String() {"西", "スペ", "スペイ", "スペイン", "SPA", "Spain"})
        hash.Add("G4", New String() {"", "", "", "", "", ""})
        hash.Add("G6", New String() {"", "", "", "", "", ""})
        hash.Add("G8", New String() {"", "", "", "", "", ""})
        hash.Add("H0", New String() {"独", "西独", "西独", "西ドイツ", "GER", "West Germany"})
        hash.Add("H2", New String() {"南", "南ア", "南アフ", "南アフリカ", "SAF", "South Africa"})
        hash.Add("H4", New String() {"ス", "スイ", "スイス", "スイス", "SWI", "Switzerland"})
        hash.Add("H6", New String() {"モ", "モナ", "モナコ", "モナコ", "MCO", "Monaco"})
        hash.Add("H8", New String() {"比", "フィ", "フィリ", "フィリピン", "PHI", "Philippines"})
        hash.Add("I0", New String() {"プ", "プエ", "プエル", "プエルトリコ", "PUE", "Puerto Rico"})
        hash.Add("I2", New String() {"コ", "コロ", "コロン", "コロンビア", "COL", "Colombia"})
        hash.Add("I4", New String() {"チ", "チェ", "チェコ", "チェコスロバキア", "CZE", "Czechoslovakia"})
        hash.Add("I6", New String() {"チ", "チェ", "チェコ", "チェコ", "CZE", "Czech Republic"})
        hash.Add("I8", New String() {"ス", "スロ", "スロバ", "スロバキア", "SLO", "Slovakia"})
        hash.Add("J0", New String() {"エ", "エク", "エクア", "エクアドル", "ECU", "Ecuador"})
        hash.Add("J2", New String() {"ギ", "ギリ", "ギリシ", "ギリシャ", "GR", "Greece"})
        hash.Add("J4", New String() {"馬", "マレ", "マレー", "マレーシア", "MAL", "Malaysia"})
        hash.Add("J6", New String() {"墨", "メキ", "メキシ", "メキシコ", "MEX", "Mexico"})
        hash.Add("J8", New String() {"摩", "モロ", "モロッ", "モロッコ", "MOR", "Morocco"})
        hash.Add("K0", New String() {"基", "パキ", "パキス", "パキスタン", "PAK", "Pakistan"})
        hash.Add("K2", New String() {"波", "ポー", "ポーラ", "ポーランド", "POL", "Poland"})
        hash.Add("K4", New String() {"拉", "パラ", "パラグ", "パラグアイ", "PRY", "Paraguay"})
        hash.Add("K6", New String() {"サ", "サウ", "サウジ", "サウジアラビア", "SDA", "Saudi Arabia"})
        hash.Add("K8", New String() {"キ", "キプ", "キプロ", "キプロス", "CYP", "Cyprus"})
        hash.Add("L0", New String() {"泰", "タイ", "タイ", "タイ", "THA", "Thailand"})
        hash.Add("L2", New String() {"烏", "ウク", "ウクラ", "ウクライナ", "UKR", "Ukraine"})
        hash.Add("L4", New String() {"ベ", "ベネ", "ベネゼ", "ベネズエラ", "VEN", "Venezuela"})
        hash.Add("L6", New String() {"ユ", "ユー", "ユーゴ", "ユーゴスラビア", "YUG", "Yugoslavia"})
        hash.Add("L8", New String() {"丁", "デン", "デンマ", "デンマーク", "DEN", "Denmark"})
        hash.Add("M0", New String() {"嘉", "シン", "シンガ", "シンガポール", "SIN", "Singapore"})
        ' M2 is the last row. Value checks keys against no range, so adding a row in Load is the
        ' only step needed to make a new code resolvable.
        hash.Add("M2", New String() {"澳", "マカ", "マカオ", "マカオ", "MAC", "Macau"})

    End Sub
End Class
End Namespace
