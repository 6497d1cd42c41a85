' Defines one value-type record per table, each a flat set of public String fields plus a shared
' GetKeys that lists the fields forming that table's primary key. Nothing here parses, converts or
' validates: a field never assigned stays Nothing, and numbers such as distances or weights are
' kept as text and compare as text. Repeating groups, such as up to 18 horses per race, are
' spelled out as numbered fields rather than arrays, so code that walks them must address each
' suffix by name. Key names match field names only when compared without regard to letter case.
Namespace Struct

    ''' <summary>馬主マスタ＜テーブル名：BANUSI_M＞</summary>
    Public Structure BANUSI
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>馬主コード</summary>
        Public BanusiCode As String
        ''' <summary>馬主名(法人格有)</summary>
        Public BanusiName_Co As String
        ''' <summary>馬主名</summary>
        Public BanusiName As String
        ''' <summary>馬主名半角カナ</summary>
        Public BanusiNameKana As String
        ''' <summary>馬主名 英字</summary>
        Public BanusiNameEng As String
        ''' <summary>服色標示</summary>
        Public Fukusyoku As String
        ''' <summary>本賞金集計年</summary>
        Public H_SetYear As String
        ''' <summary>本賞金合計</summary>
        Public H_HonSyokinTotal As String
        ''' <summary>付加賞金合計</summary>
        Public H_FukaSyokin As String
        ''' <summary>着回数（１着～５着）</summary>
        Public H_ChakuKaisu1 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public H_ChakuKaisu2 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public H_ChakuKaisu3 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public H_ChakuKaisu4 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public H_ChakuKaisu5 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public H_ChakuKaisu6 As String
        ''' <summary>本賞金集計年</summary>
        Public R_SetYear As String
        ''' <summary>本賞金合計</summary>
        Public R_HonSyokinTotal As String
        ''' <summary>付加賞金合計</summary>
        Public R_FukaSyokin As String
        ''' <summary>着回数（１着～５着）</summary>
        Public R_ChakuKaisu1 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public R_ChakuKaisu2 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public R_ChakuKaisu3 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public R_ChakuKaisu4 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public R_ChakuKaisu5 As String
        ''' <summary>着回数（１着～５着）</summary>
        Public R_ChakuKaisu6 As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' The key is the owner code alone, so MakeDate and DataKubun are not part of identity:
            ' a newer record for the same BanusiCode yields the same key as an older one. A fresh
            ' array is built on every call, so a caller that edits the returned array does not
            ' change what the next call returns. The H_ and R_ groups have identical layouts of a
            ' SetYear, two totals and six ChakuKaisu fields each, 2 × 9 = 18 fields, but nothing
            ' ties them together, so filling one group says nothing about the other.
            Return New String() { _
            "banusiCode"}
        End Function
    End Structure
    ''' <summary>繁殖馬マスタ＜テーブル名：HANSYOKU_M＞</summary>
    Public Structure HANSYOKU
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>繁殖登録番号</summary>
        Public HansyokuNum As String
        ''' <summary>予備</summary>
        Public reserved As String
        ''' <summary>血統登録番号</summary>
        Public KettoNum As String
        ''' <summary>抹消区分</summary>
        Public DelKubun As String
        ''' <summary>馬名</summary>
        Public Bamei As String
        ''' <summary>馬名半角カナ</summary>
        Public BameiKana As String
        ''' <summary>馬名欧字</summary>
        Public BameiEng As String
        ''' <summary>生産者年</summary>
        Public BirthYear As String
        ''' <summary>性別コード</summary>
        Public SexCD As String
        ''' <summary>品種コード</summary>
        Public HinsyuCD As String
        ''' <summary>毛色コード</summary>
        Public KeiroCD As String
        ''' <summary>繁殖馬持込区分</summary>
        Public HansyokuMochiKubun As String
        ''' <summary>輸入年</summary>
        Public ImportYear As String
        ''' <summary>産地名</summary>
        Public SanchiName As String
        ''' <summary>父繁殖登録番号</summary>
        Public HansyokuFNum As String
        ''' <summary>母繁殖登録番号</summary>
        Public HansyokuMNum As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Identity rests on HansyokuNum alone. KettoNum is an ordinary field here, so two rows
            ' sharing a KettoNum but with different HansyokuNum are separate keys, and nothing in
            ' this structure prevents that. According to their summaries, HansyokuFNum and
            ' HansyokuMNum hold values of the same kind as HansyokuNum, so stepping one generation
            ' back is a lookup against this same key. A parent number that was never assigned
            ' stays Nothing, which a lookup must handle before comparing.
            Return New String() { _
            "hansyokuNum"}
        End Function
    End Structure
    ''' <summary>産駒マスタ＜テーブル名：SANKU_M＞</summary>
    Public Structure SANKU
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>血統登録番号</summary>
        Public KettoNum As String
        ''' <summary>生年月日</summary>
        Public BirthDate As String
        ''' <summary>性別コード</summary>
        Public SexCD As String
        ''' <summary>品種コード</summary>
        Public HinsyuCD As String
        ''' <summary>毛色コード</summary>
        Public KeiroCD As String
        ''' <summary>産駒持込区分</summary>
        Public SankuMochiKubun As String
        ''' <summary>輸入年</summary>
        Public ImportYear As String
        ''' <summary>生産者コード</summary>
        Public BreederCode As String
        ''' <summary>産地名</summary>
        Public SanchiName As String
        ''' <summary>父繁殖登録番号</summary>
        Public FNum As String
        ''' <summary>母繁殖登録番号</summary>
        Public MNum As String
        ''' <summary>父父繁殖登録番号</summary>
        Public FFNum As String
        ''' <summary>父母繁殖登録番号</summary>
        Public FMNum As String
        ''' <summary>母父繁殖登録番号</summary>
        Public MFNum As String
        ''' <summary>母母繁殖登録番号</summary>
        Public MMNum As String
        ''' <summary>父父父繁殖登録番号</summary>
        Public FFFNum As String
        ''' <summary>父父母繁殖登録番号</summary>
        Public FFMNum As String
        ''' <summary>父母父繁殖登録番号</summary>
        Public FMFNum As String
        ''' <summary>父母母繁殖登録番号</summary>
        Public FMMNum As String
        ''' <summary>母父父繁殖登録番号</summary>
        Public MFFNum As String
        ''' <summary>母父母繁殖登録番号</summary>
        Public MFMNum As String
        ''' <summary>母母父繁殖登録番号</summary>
        Public MMFNum As String
        ''' <summary>母母母繁殖登録番号</summary>
        Public MMMNum As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Keyed by KettoNum only. The fourteen ancestor fields from FNum to MMMNum follow a
            ' fixed naming rule: each letter is one generation step, F for the 父 side and M for
            ' the 母 side in the summaries, read left to right from this horse, so MFNum is the
            ' dam's sire and FMMNum the sire's dam's dam. Two, four and eight fields cover three
            ' generations, 2 + 4 + 8 = 14. Each ancestor value is a 繁殖登録番号, so resolving it goes
            ' through the HANSYOKU key rather than this one.
            Return New String() { _
            "kettoNum"}
        End Function
    End Structure
    ''' <summary>レース詳細＜テーブル名：RACE/＞</summary>
    Public Structure RECORD
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>レース詳細存在区分</summary>
        Public RecInfoKubun As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>特別競走番号</summary>
        Public TokuNum As String
        ''' <summary>競走名本題</summary>
        Public Hondai As String
        ''' <summary>グレードコード</summary>
        Public GradeCD As String
        ''' <summary>競走種別コード</summary>
        Public SyubetuCD As String
        ''' <summary>距離</summary>
        Public Kyori As String
        ''' <summary>トラックコード</summary>
        Public TrackCD As String
        ''' <summary>データ区分</summary>
        Public RecKubun As String
        ''' <summary>レコードタイム</summary>
        Public RecTime As String
        ''' <summary>天候コード</summary>
        Public TenkoCD As String
        ''' <summary>芝馬場状態コード</summary>
        Public SibaBabaCD As String
        ''' <summary>ダート馬場状態コード</summary>
        Public DirtBabaCD As String
        ''' <summary>馬血統登録番号</summary>
        Public RecUmaKettoNum1 As String
        ''' <summary>馬名</summary>
        Public RecUmaBamei1 As String
        ''' <summary>馬記号コード</summary>
        Public RecUmaUmaKigoCD1 As String
        ''' <summary>性別コード</summary>
        Public RecUmaSexCD1 As String
        ''' <summary>調教師コード</summary>
        Public RecUmaChokyosiCode1 As String
        ''' <summary>調教師名</summary>
        Public RecUmaChokyosiName1 As String
        ''' <summary>負担重量</summary>
        Public RecUmaFutan1 As String
        ''' <summary>騎手コード</summary>
        Public RecUmaKisyuCode1 As String
        ''' <summary>騎手名</summary>
        Public RecUmaKisyuName1 As String
        ''' <summary>馬血統登録番号</summary>
        Public RecUmaKettoNum2 As String
        ''' <summary>馬名</summary>
        Public RecUmaBamei2 As String
        ''' <summary>馬記号コード</summary>
        Public RecUmaUmaKigoCD2 As String
        ''' <summary>性別コード</summary>
        Public RecUmaSexCD2 As String
        ''' <summary>調教師コード</summary>
        Public RecUmaChokyosiCode2 As String
        ''' <summary>調教師名</summary>
        Public RecUmaChokyosiName2 As String
        ''' <summary>負担重量</summary>
        Public RecUmaFutan2 As String
        ''' <summary>騎手コード</summary>
        Public RecUmaKisyuCode2 As String
        ''' <summary>騎手名</summary>
        Public RecUmaKisyuName2 As String
        ''' <summary>馬血統登録番号</summary>
        Public RecUmaKettoNum3 As String
        ''' <summary>馬名</summary>
        Public RecUmaBamei3 As String
        ''' <summary>馬記号コード</summary>
        Public RecUmaUmaKigoCD3 As String
        ''' <summary>性別コード</summary>
        Public RecUmaSexCD3 As String
        ''' <summary>調教師コード</summary>
        Public RecUmaChokyosiCode3 As String
        ''' <summary>調教師名</summary>
        Public RecUmaChokyosiName3 As String
        ''' <summary>負担重量</summary>
        Public RecUmaFutan3 As String
        ''' <summary>騎手コード</summary>
        Public RecUmaKisyuCode3 As String
        ''' <summary>騎手名</summary>
        Public RecUmaKisyuName3 As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Eleven of the 48 fields form the key. Besides the race position from Year through
            ' RaceNum it includes TokuNum, SyubetuCD, Kyori and TrackCD, so two rows for the same
            ' race slot that differ only in distance or track are distinct keys, while rows
            ' differing only in RecTime, GradeCD, weather or the listed horses collide. The record
            ' is 21 race-level fields followed by three horse groups of nine fields each, 21 + 3 ×
            ' 9 = 48, and the groups share one layout so code handling one slot can be repeated
            ' for the others.
            Return New String() { _
               "recInfoKubun", "year", "monthDay", "jyoCD", "kaiji", "nichiji", _
               "raceNum", "tokuNum", "syubetuCD", "kyori", "TrackCD"}
        End Function
    End Structure
    ''' <summary>坂路調教＜テーブル名：HANRO/＞</summary>
    Public Structure HANRO
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>トレセン区分</summary>
        Public TresenKubun As String
        ''' <summary>調教年月日</summary>
        Public ChokyoDate As String
        ''' <summary>調教時刻</summary>
        Public ChokyoTime As String
        ''' <summary>血統登録番号</summary>
        Public KettoNum As String
        ''' <summary>4ハロンタイム</summary>
        Public HaronTime4 As String
        ''' <summary>ラップタイム</summary>
        Public LapTime4 As String
        ''' <summary>3ハロンタイム</summary>
        Public HaronTime3 As String
        ''' <summary>ラップタイム</summary>
        Public LapTime3 As String
        ''' <summary>2ハロンタイム</summary>
        Public HaronTime2 As String
        ''' <summary>ラップタイム</summary>
        Public LapTime2 As String
        ''' <summary>ラップタイム</summary>
        Public LapTime1 As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' A training run is identified by TresenKubun, ChokyoDate, ChokyoTime and KettoNum
            ' together, so the same horse can appear several times on one date as long as
            ' ChokyoTime differs, and two horses at the same moment are separate rows. The
            ' HaronTime and LapTime values are independent Strings with no computed relation:
            ' nothing here checks that one figure agrees with the others, so any such check has to
            ' happen where the structure is filled or read.
            Return New String() { _
            "tresenKubun", "chokyoDate", "chokyoTime", "kettoNum"}
        End Function
    End Structure
    ''' <summary>馬体重＜テーブル名：BATAIJYU/＞</summary>
    Public Structure BATAIJYU
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>馬番</summary>
        Public Umaban1 As String
        ''' <summary>馬名</summary>
        Public Bamei1 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu1 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo1 As String
        ''' <summary>増減差</summary>
        Public ZogenSa1 As String
        ''' <summary>馬番</summary>
        Public Umaban2 As String
        ''' <summary>馬名</summary>
        Public Bamei2 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu2 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo2 As String
        ''' <summary>増減差</summary>
        Public ZogenSa2 As String
        ''' <summary>馬番</summary>
        Public Umaban3 As String
        ''' <summary>馬名</summary>
        Public Bamei3 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu3 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo3 As String
        ''' <summary>増減差</summary>
        Public ZogenSa3 As String
        ''' <summary>馬番</summary>
        Public Umaban4 As String
        ''' <summary>馬名</summary>
        Public Bamei4 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu4 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo4 As String
        ''' <summary>増減差</summary>
        Public ZogenSa4 As String
        ''' <summary>馬番</summary>
        Public Umaban5 As String
        ''' <summary>馬名</summary>
        Public Bamei5 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu5 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo5 As String
        ''' <summary>増減差</summary>
        Public ZogenSa5 As String
        ''' <summary>馬番</summary>
        Public Umaban6 As String
        ''' <summary>馬名</summary>
        Public Bamei6 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu6 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo6 As String
        ''' <summary>増減差</summary>
        Public ZogenSa6 As String
        ''' <summary>馬番</summary>
        Public Umaban7 As String
        ''' <summary>馬名</summary>
        Public Bamei7 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu7 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo7 As String
        ''' <summary>増減差</summary>
        Public ZogenSa7 As String
        ''' <summary>馬番</summary>
        Public Umaban8 As String
        ''' <summary>馬名</summary>
        Public Bamei8 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu8 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo8 As String
        ''' <summary>増減差</summary>
        Public ZogenSa8 As String
        ''' <summary>馬番</summary>
        Public Umaban9 As String
        ''' <summary>馬名</summary>
        Public Bamei9 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu9 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo9 As String
        ''' <summary>増減差</summary>
        Public ZogenSa9 As String
        ''' <summary>馬番</summary>
        Public Umaban10 As String
        ''' <summary>馬名</summary>
        Public Bamei10 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu10 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo10 As String
        ''' <summary>増減差</summary>
        Public ZogenSa10 As String
        ''' <summary>馬番</summary>
        Public Umaban11 As String
        ''' <summary>馬名</summary>
        Public Bamei11 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu11 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo11 As String
        ''' <summary>増減差</summary>
        Public ZogenSa11 As String
        ''' <summary>馬番</summary>
        Public Umaban12 As String
        ''' <summary>馬名</summary>
        Public Bamei12 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu12 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo12 As String
        ''' <summary>増減差</summary>
        Public ZogenSa12 As String
        ''' <summary>馬番</summary>
        Public Umaban13 As String
        ''' <summary>馬名</summary>
        Public Bamei13 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu13 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo13 As String
        ''' <summary>増減差</summary>
        Public ZogenSa13 As String
        ''' <summary>馬番</summary>
        Public Umaban14 As String
        ''' <summary>馬名</summary>
        Public Bamei14 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu14 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo14 As String
        ''' <summary>増減差</summary>
        Public ZogenSa14 As String
        ''' <summary>馬番</summary>
        Public Umaban15 As String
        ''' <summary>馬名</summary>
        Public Bamei15 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu15 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo15 As String
        ''' <summary>増減差</summary>
        Public ZogenSa15 As String
        ''' <summary>馬番</summary>
        Public Umaban16 As String
        ''' <summary>馬名</summary>
        Public Bamei16 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu16 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo16 As String
        ''' <summary>増減差</summary>
        Public ZogenSa16 As String
        ''' <summary>馬番</summary>
        Public Umaban17 As String
        ''' <summary>馬名</summary>
        Public Bamei17 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu17 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo17 As String
        ''' <summary>増減差</summary>
        Public ZogenSa17 As String
        ''' <summary>馬番</summary>
        Public Umaban18 As String
        ''' <summary>馬名</summary>
        Public Bamei18 As String
        ''' <summary>馬体重</summary>
        Public BaTaijyu18 As String
        ''' <summary>増減符号</summary>
        Public ZogenFugo18 As String
        ''' <summary>増減差</summary>
        Public ZogenSa18 As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' The key stops at RaceNum and leaves HappyoTime out, so two announcements for the
            ' same race produce the same key; where the key is enforced as unique, only one of
            ' them can be kept per race. The record has 10 race-level fields followed by 18 groups
            ' of Umaban, Bamei, BaTaijyu, ZogenFugo and ZogenSa, 10 + 18 × 5 = 100 fields. The
            ' change is split into a sign field and a magnitude field, so a signed value has to be
            ' built from ZogenFugo and ZogenSa together; reading ZogenSa alone loses the
            ' direction.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
        End Function
    End Structure
    ''' <summary>天候馬場状態＜テーブル名：TENKO_BABA/＞</summary>
    Public Structure TENKO_BABA
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>変更識別</summary>
        Public HenkoID As String
        ''' <summary>変更後天候コード</summary>
        Public AtoTenkoCD As String
        ''' <summary>変更後芝馬場状態コード</summary>
        Public AtoSibaBabaCD As String
        ''' <summary>変更後ダート馬場状態コード</summary>
        Public AtoDirtBabaCD As String
        ''' <summary>変更前天候コード</summary>
        Public MaeTenkoCD As String
        ''' <summary>変更前芝馬場状態コード</summary>
        Public MaeSibaBabaCD As String
        ''' <summary>変更前ダート馬場状態コード</summary>
        Public MaeDirtBabaCD As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' There is no RaceNum field, so these rows describe a meeting day rather than a single
            ' race, and the key ends with HappyoTime and HenkoID. Because HenkoID is part of
            ' identity, two changes published at the same HappyoTime stay distinct when their
            ' HenkoID differs. Each row carries both the Ato and the Mae codes for weather, turf
            ' and dirt, so the state before and after one change can be read from a single row
            ' without finding the previous announcement.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "happyoTime", "henkoID"}
        End Function
    End Structure
    ''' <summary>競走馬取消・除外情報＜テーブル名：TORIKESI_JYOGAI/＞</summary>
    Public Structure TORIKESI_JYOGAI
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>馬番</summary>
        Public Umaban As String
        ''' <summary>馬名</summary>
        Public Bamei As String
        ''' <summary>事由区分</summary>
        Public JiyuKubun As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' The key pins a single horse in a single race through Umaban but omits HappyoTime, so
            ' a later notice for the same horse yields the same key as the first. Contrast
            ' KISYU_CHANGE, whose key adds happyoTime and so keeps each notice apart. Umaban is a
            ' String: comparing or sorting it as text puts "10" before "9" unless the values share
            ' a fixed width, so convert or pad before ordering horses by number.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "umaban"}
        End Function
    End Structure
    ''' <summary>騎手変更＜テーブル名：KISYU_CHANGE/＞</summary>
    Public Structure KISYU_CHANGE
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>馬番</summary>
        Public Umaban As String
        ''' <summary>馬名</summary>
        Public Bamei As String
        ''' <summary>後騎手斤量</summary>
        Public AtoFutan As String
        ''' <summary>後騎手コード</summary>
        Public AtoKisyuCode As String
        ''' <summary>後騎手名</summary>
        Public AtoKisyuName As String
        ''' <summary>後騎手見習い コード</summary>
        Public AtoMinaraiCD As String
        ''' <summary>前騎手斤量</summary>
        Public MaeFutan As String
        ''' <summary>前騎手コード</summary>
        Public MaeKisyuCode As String
        ''' <summary>前騎手名</summary>
        Public MaeKisyuName As String
        ''' <summary>前騎手見習い コード</summary>
        Public MaeMinaraiCD As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Eight names form the key: the race position, happyoTime and umaban, so successive
            ' changes for one horse in one race remain separate rows distinguished by their
            ' announcement time. Each row stores the replaced and the replacing values side by
            ' side, Futan, KisyuCode, KisyuName and MinaraiCD each in a Mae and an Ato form, so
            ' both sides of one change are available without reading another row. HappyoTime is
            ' text, so ordering changes by it only works if every value has the same width.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime", "umaban"}
        End Function
    End Structure
    ''' <summary>発走時刻変更＜テーブル名：HASSOU_JIKOKU_CHANGE/＞</summary>
    Public Structure HASSOU_JIKOKU_CHANGE
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>変更後発走時刻 時</summary>
        Public AtoJi As String
        ''' <summary>変更後発走時刻 分</summary>
        Public AtoFun As String
        ''' <summary>変更前発走時刻 時</summary>
        Public MaeJi As String
        ''' <summary>変更前発走時刻 分</summary>
        Public MaeFun As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Keyed by race position plus happyoTime, the same seven names that COURSE_CHANGE
            ' returns, so rows from the two tables for one race and one announcement share key
            ' values and can be matched column for column. The start time is split into hour and
            ' minute Strings on both the Ato and Mae sides; to compare two times, combine Ji and
            ' Fun first, for example AtoJi "15" with AtoFun "05" gives 15:05, rather than
            ' comparing either part alone.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime"}
        End Function
    End Structure
    ''' <summary>コース変更＜テーブル名：COURSE_CHANGE/＞</summary>
    Public Structure COURSE_CHANGE
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>変更後距離</summary>
        Public AtoKyori As String
        ''' <summary>変更後トラックコード</summary>
        Public AtoTruckCD As String
        ''' <summary>変更前距離</summary>
        Public MaeKyori As String
        ''' <summary>変更前トラックコード</summary>
        Public MaeTruckCD As String
        ''' <summary>変更事由コード</summary>
        Public JiyuCD As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Returns the same seven key names as HASSOU_JIKOKU_CHANGE, so JiyuCD and the before
            ' and after distance and track values do not affect identity: two rows for one race
            ' and one announcement time collide even if they describe different changes. Kyori
            ' values are Strings, so distances compare as text; "1000" sorts before "999", and the
            ' same distance written with different widths would not compare equal, so parse before
            ' any arithmetic or ordering.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime"}
        End Function
    End Structure
    ''' <summary>マイニング対戦型データマイニング予想＜テーブル名：MINING/＞</summary>
    Public Structure MINING
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>データマイニング予想 作成時分</summary>
        Public MakeHM As String
        ''' <summary>馬番</summary>
        Public Umaban1 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime1 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP1 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM1 As String
        ''' <summary>馬番</summary>
        Public Umaban2 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime2 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP2 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM2 As String
        ''' <summary>馬番</summary>
        Public Umaban3 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime3 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP3 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM3 As String
        ''' <summary>馬番</summary>
        Public Umaban4 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime4 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP4 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM4 As String
        ''' <summary>馬番</summary>
        Public Umaban5 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime5 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP5 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM5 As String
        ''' <summary>馬番</summary>
        Public Umaban6 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime6 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP6 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM6 As String
        ''' <summary>馬番</summary>
        Public Umaban7 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime7 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP7 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM7 As String
        ''' <summary>馬番</summary>
        Public Umaban8 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime8 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP8 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM8 As String
        ''' <summary>馬番</summary>
        Public Umaban9 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime9 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP9 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM9 As String
        ''' <summary>馬番</summary>
        Public Umaban10 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime10 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP10 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM10 As String
        ''' <summary>馬番</summary>
        Public Umaban11 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime11 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP11 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM11 As String
        ''' <summary>馬番</summary>
        Public Umaban12 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime12 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP12 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM12 As String
        ''' <summary>馬番</summary>
        Public Umaban13 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime13 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP13 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM13 As String
        ''' <summary>馬番</summary>
        Public Umaban14 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime14 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP14 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM14 As String
        ''' <summary>馬番</summary>
        Public Umaban15 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime15 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP15 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM15 As String
        ''' <summary>馬番</summary>
        Public Umaban16 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime16 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP16 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM16 As String
        ''' <summary>馬番</summary>
        Public Umaban17 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime17 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP17 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM17 As String
        ''' <summary>馬番</summary>
        Public Umaban18 As String
        ''' <summary>データマイニング予想タイム</summary>
        Public DMTime18 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｐ</summary>
        Public DMGosaP18 As String
        ''' <summary>データマイニング予想 誤差(信頼度) Ｍ</summary>
        Public DMGosaM18 As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Keyed by race position only; MakeHM lies outside the key, so a prediction made later
            ' for the same race has the same key as the earlier one. Each of the 18 slots holds
            ' Umaban, DMTime, DMGosaP and DMGosaM, 10 + 18 × 4 = 82 fields in all. The slot suffix
            ' and the horse number are separate: slot 3 holds whatever number was placed in
            ' Umaban3, so find a horse by its Umaban value, not by the suffix.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
        End Function
    End Structure
    '''<summary>番組スケジュールは NoImpも、WOSで導入しても意味がないため、クラスの用意はしてある</summary>
    Public Structure SCHEDULE
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>曜日コード</summary>
        Public YoubiCD As String
        ''' <summary>１重賞 特別競走番号</summary>
        Public Jyusyo1TokuNum As String
        ''' <summary>１重賞 競走名本題</summary>
        Public Jyusyo1Hondai As String
        ''' <summary>１重賞 競走名略称１０文字</summary>
        Public Jyusyo1Ryakusyo10 As String
        ''' <summary>１重賞 競走名略称６文字</summary>
        Public Jyusyo1Ryakusyo6 As String
        ''' <summary>１重賞 競走名略称３文字</summary>
        Public Jyusyo1Ryakusyo3 As String
        ''' <summary>１重賞 重賞回次[第N回]</summary>
        Public Jyusyo1Nkai As String
        ''' <summary>１重賞 グレードコード</summary>
        Public Jyusyo1GradeCD As String
        ''' <summary>１重賞 競走種別コード</summary>
        Public Jyusyo1SyubetuCD As String
        ''' <summary>１重賞 競走記号コード</summary>
        Public Jyusyo1KigoCD As String
        ''' <summary>１重賞 重量種別コード</summary>
        Public Jyusyo1JyuryoCD As String
        ''' <summary>１重賞 距離</summary>
        Public Jyusyo1Kyori As String
        ''' <summary>１重賞 トラックコード</summary>
        Public Jyusyo1TrackCD As String
        ''' <summary>２重賞 特別競走番号</summary>
        Public Jyusyo2TokuNum As String
        ''' <summary>２重賞 競走名本題</summary>
        Public Jyusyo2Hondai As String
        ''' <summary>２重賞 競走名略称１０文字</summary>
        Public Jyusyo2Ryakusyo10 As String
        ''' <summary>２重賞 競走名略称６文字</summary>
        Public Jyusyo2Ryakusyo6 As String
        ''' <summary>２重賞 競走名略称３文字</summary>
        Public Jyusyo2Ryakusyo3 As String
        ''' <summary>２重賞 重賞回次[第N回]</summary>
        Public Jyusyo2Nkai As String
        ''' <summary>２重賞 グレードコード</summary>
        Public Jyusyo2GradeCD As String
        ''' <summary>２重賞 競走種別コード</summary>
        Public Jyusyo2SyubetuCD As String
        ''' <summary>２重賞 競走記号コード</summary>
        Public Jyusyo2KigoCD As String
        ''' <summary>２重賞 重量種別コード</summary>
        Public Jyusyo2JyuryoCD As String
        ''' <summary>２重賞 距離</summary>
        Public Jyusyo2Kyori As String
        ''' <summary>２重賞 トラックコード</summary>
        Public Jyusyo2TrackCD As String
        ''' <summary>３重賞 特別競走番号</summary>
        Public Jyusyo3TokuNum As String
        ''' <summary>３重賞 競走名本題</summary>
        Public Jyusyo3Hondai As String
        ''' <summary>３重賞 競走名略称１０文字</summary>
        Public Jyusyo3Ryakusyo10 As String
        ''' <summary>３重賞 競走名略称６文字</summary>
        Public Jyusyo3Ryakusyo6 As String
        ''' <summary>３重賞 競走名略称３文字</summary>
        Public Jyusyo3Ryakusyo3 As String
        ''' <summary>３重賞 重賞回次[第N回]</summary>
        Public Jyusyo3Nkai As String
        ''' <summary>３重賞 グレードコード</summary>
        Public Jyusyo3GradeCD As String
        ''' <summary>３重賞 競走種別コード</summary>
        Public Jyusyo3SyubetuCD As String
        ''' <summary>３重賞 競走記号コード</summary>
        Public Jyusyo3KigoCD As String
        ''' <summary>３重賞 重量種別コード</summary>
        Public Jyusyo3JyuryoCD As String
        ''' <summary>３重賞 距離</summary>
        Public Jyusyo3Kyori As String
        ''' <summary>３重賞 トラックコード</summary>
        Public Jyusyo3TrackCD As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' A schedule row has no race number, so its key has five names and one row stands for
            ' a whole meeting day. The Jyusyo1, Jyusyo2 and Jyusyo3 groups hold twelve fields
            ' each, 9 + 3 × 12 = 45 fields, and any group the filling code does not assign stays
            ' Nothing. Because the groups are separate fields rather than an array, a fourth would
            ' need twelve new declarations and every reader of the groups extended.
            Return New String() { _
             "year", "monthDay", "jyoCD", "kaiji", "nichiji"}
        End Function
    End Structure
    ''' <summary>オッズ(単複枠)レコード BOD＜テーブル名：JODDS_TANPUKU_WAKU＞</summary>
    Public Structure JODDS_TANPUKUWAKU_HEAD
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分 オッズを最後に確定した時刻</summary>
        Public HappyoTime As String
        ''' <summary>登録頭数</summary>
        Public TorokuTosu As String
        ''' <summary>出走頭数</summary>
        Public SyussoTosu As String
        ''' <summary>発売フラグ 単勝</summary>
        Public TansyoFlag As String
        ''' <summary>発売フラグ 複勝</summary>
        Public FukusyoFlag As String
        ''' <summary>発売フラグ 枠連</summary>
        Public WakurenFlag As String
        ''' <summary>複勝着払キー</summary>
        Public FukuChakuBaraiKey As String
        ''' <summary>的中票数合計 単勝</summary>
        Public TotalHyosuTansyo As String
        ''' <summary>的中票数合計 複勝</summary>
        Public TotalHyosuFukusyo As String
        ''' <summary>的中票数合計 枠連</summary>
        Public TotalHyosuWakuren As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' These seven key names are the prefix of the keys of JODDS_TANPUKU, which adds
            ' umaban, and of JODDS_WAKU, which adds kumi. A head row therefore joins to its detail
            ' rows by matching the first seven key values, and having HappyoTime in the key lets
            ' several snapshots of one race coexist. TotalHyosuTansyo, TotalHyosuFukusyo and
            ' TotalHyosuWakuren are Strings, so summing or comparing them needs a numeric
            ' conversion first.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime"}
        End Function
    End Structure
    ''' <summary>オッズ(単複)オッズ  BODR＜テーブル名：JODDS_TANPUKU＞</summary>
    Public Structure JODDS_TANPUKU
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>馬番</summary>
        Public Umaban As String
        ''' <summary>単勝オッズ 万の位～10の位+1の位～10分の1の位</summary>
        Public TanOdds As String
        ''' <summary>単勝人気順の値</summary>
        Public TanNinki As String
        ''' <summary>複勝オッズ（下限）他</summary>
        Public FukuOddsLow As String
        ''' <summary>複勝オッズ（上限）他</summary>
        Public FukuOddsHigh As String
        ''' <summary>複勝人気順の値</summary>
        Public FukuNinki As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Detail rows carry no RecordSpec or DataKubun; only the head structure has them, so a
            ' detail row is tied to its head solely through the seven key values they share, with
            ' umaban added here. That makes one row per horse per snapshot, so the same Umaban
            ' appears once for each HappyoTime. Win and place odds share the row, with FukuOddsLow
            ' and FukuOddsHigh giving the two ends of a range, so code that needs a single place
            ' figure must choose between them.
            Return New String() { _
              "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime", "umaban"}
        End Function
    End Structure
    ''' <summary>オッズ(枠連)オッズ＜テーブル名：JODDS_WAKU＞</summary>
    Public Structure JODDS_WAKU
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>組番</summary>
        Public Kumi As String
        ''' <summary>オッズ</summary>
        Public Odds As String
        ''' <summary>人気順</summary>
        Public Ninki As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' One row per combination per snapshot: the head's seven names plus kumi. Kumi is a
            ' String, so a combination is identified by its exact text, and the same pair written
            ' in two different forms would produce two keys. Odds and Ninki are kept as text as
            ' well, so ranking by Ninki needs a numeric conversion, because text order puts "10"
            ' before "2".
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime", "kumi"}
        End Function
    End Structure
    ''' <summary>オッズ(馬連)レコード Hシリーズ＜FILE:JODDS_UMAREN_HEAD ＞</summary>
    Public Structure JODDS_UMAREN_HEAD
        '　FILE名 JODDS_UMAREN
        ''' <summary>レコード種別ID</summary>
        Public RecordSpec As String
        ''' <summary>データ区分</summary>
        Public DataKubun As String
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>登録頭数</summary>
        Public TorokuTosu As String
        ''' <summary>出走頭数</summary>
        Public SyussoTosu As String
        ''' <summary>発売フラグ 馬連</summary>
        Public UmarenFlag As String
        ''' <summary>的中票数合計</summary>
        Public TotalHyosuUmaren As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Uses the same seven key names as JODDS_TANPUKUWAKU_HEAD but belongs to its own
            ' table, so the two heads for one race and one HappyoTime share key values while
            ' holding different bet-type fields; UmarenFlag and TotalHyosuUmaren are what
            ' distinguish this head. JODDS_UMAREN rows attach to it by matching these seven
            ' values.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime"}
        End Function
    End Structure
    ''' <summary>オッズ(馬連)オッズ＜テーブル名：JODDS_UMAREN＞</summary>
    Public Structure JODDS_UMAREN
        ''' <summary>データ作成年月日</summary>
        Public MakeDate As String
        ''' <summary>開催年</summary>
        Public Year As String
        ''' <summary>開催月日</summary>
        Public MonthDay As String
        ''' <summary>競馬場コード</summary>
        Public JyoCD As String
        ''' <summary>開催回[第N回]</summary>
        Public Kaiji As String
        ''' <summary>開催日目[N日目]</summary>
        Public Nichiji As String
        ''' <summary>レース番号</summary>
        Public RaceNum As String
        ''' <summary>発表月日時分</summary>
        Public HappyoTime As String
        ''' <summary>組番</summary>
        Public Kumi As String
        ''' <summary>オッズ</summary>
        Public Odds As String
        ''' <summary>人気順</summary>
        Public Ninki As String
        ''' <summary>キー項目名配列の取得(プロパティ未使用)</summary>
        ''' <returns>主キーを構成するフィールド名の配列</returns>
        Public Shared Function GetKeys() As String()
            ' Mirrors JODDS_WAKU field for field, so the two differ only by the table they belong
            ' to; a row's shape alone cannot tell which it came from, and rows have to be kept
            ' with the head they were read with. The key is eight names: the head's seven plus
            ' kumi. As with every structure here, GetKeys builds a new array on each call, so a
            ' caller can alter the list without changing later results.
            Return New String() { _
            "year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "happyoTime", "kumi"}
        End Function
    End Structure
End Namespace
