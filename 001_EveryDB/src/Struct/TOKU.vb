Namespace Struct
''' <summary>
''' TOKU構造体
''' </summary>
Public Structure TOKU_RACE
    '**********************************************************************************************
    '         項目                  内容         bit数   バイト数
    '0x000  [レコード識別子]       "TK1"           24       3       (*1)
    '0x003  [データ区分]           "7"              8       1       (1:速報)
    '0x004  [データ作成年月日]     yyyymmdd        64       8
    '0x00C  [年]                  yyyy            32       4       (西暦)
    '0x010  [月日]                mmdd            32       4
    '0x014  [競馬場コード]         JJ              16       2       (01～10 01:札幌,02:函館,03:福島,04:新 潟,05:東京,06:中山,
    '                                                               07:中京,08:京都,09:阪神,10:小倉)
    '0x016  [開催回[第N回]]       K                8       1       (01～05)
    '0x017  [開催日目[N日目]]     N                8       1       (01～08)
    '0x018  [レース番号]          RR              16       2       (01～12)
    '0x01A  [曜日コード]          Y                8       1       (1:日曜 2:月曜 3:火曜 4:水曜 5:木曜
    '                                                                6:金曜 7:土曜)
    '0x01B  [特別競走番号]        TTTT            32       4       (3963:第43回宝塚記念
    '                                               スペシャルレースの場合はコード表2505を利用)
    '0x01F  [競走名本題]         HHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHHH"
    '                                             720   60 (全角30文字)
    '0x08B  [競走名副題]         FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
    '                                             720   60 (全角30文字)
    '0x0AB  [競走名カッコ内]     CCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCC"
    '                                             720   60 (全角30文字)
    '0x12B  [競走名本題欧字]      AAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAA"
    '                                             960   120 (半角120文字)
    '0x1AB  [競走名副題欧字]     BBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBBB"
    '                                             960   120 (半角120文字)
    '0x22B  [競走名カッコ内欧字]  DDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDDD"
    '                                             960   120 (半角120文字)
    '0x2AB  [競走名略称10文字]   E...E           160   20 (全角10文字)
    '0x2CB  [競走名略称6文字]    F...F            96   12 (全角6文字)
    '0x2EB  [競走名略称3文字]    G..G             48   6 (全角3文字)
    '0x2FB  [競走名区分]         C                 8   1 (1:諸条件により 2:重賞競走 3:指定番号※  4:国際※)
    '0x2FC  [重賞回次[第N回]]    NNN              24   3
    '0x2FF  [グレードコード]      A                 8   1   新設 1987/2/27
    '                                                      A 格上添え無し G1
    '                                                      B 格上添え無し G2
    '                                                      C 格上添え無し G3
    '                                                      D 格下添え無し L
    '                                                      E 格上添え有り G2 ⇒ J・G2  G3 ⇒ J・G3
    '0x300 [競走種別コード]      M                  8   1
    '                                                    0:サラブレッド系
    '                                                    1:追込馬系(アラビア等)
    '                                                    8:地方招待

    '0x301  [競走記号コード]      N                  8   1   (ハンデ重量等)
    '                                                      0:指定なし
    '                                                      1:馬齢（混合含む）
    '                                                      2:定量（軽量ならば軽量含む）
    '                                                      3:別定（別・馬齢、ハンデ等の別定競走）
    '                                                      4:ハンデキャップ
    '0x0302  [重量種別コード]     0                  8   1
    '                                                      1: 馬齢
    '                                                      2: 別定
    '                                                      3: ハンデ
    '                                                      4: 定量
    '                                                      ※但し重賞以外の併設招待の場合は
    '                                                      1: 馬齢（3歳、4歳、5歳）
    '                                                      2: 馬齢（3歳以上）
    '                                                      3: 馬齢（4歳以上）
    '                                                      4: 馬齢（5歳以上）
    '0x0303  [競走条件コード]      PPP               8   1
    '                                                      一般－一般
    '                                                      以上　→　Z
    '                                                      以下　→　△
    '                                                      未勝利　→　*
    '                                                      新馬→　■
    '0x0304 [競走条件]            PPP       60   20 (全角10文字)
    '0x31C  [距離]                              32       4
    '0x33C  [トラック]            J                  8   1   00～99
    '0x33D  [コース種類]            T                8   1   1:A    5:D     9:C
    '0x33E  [登録頭数]           KK               16       2
    '****************************************************************************************************
    Public RecordSpec As String 'レコード識別子
    ''' <summary>
    ''' Every item is held as raw text. The byte table above gives the widths, for example Hondai up
    ''' to 60 bytes, which is 30 full-width characters.
    ''' </summary>
    Public DataKubun As String 'データ区分
    Public MakeDate As String 'データ作成年月日
    Public Year As String '年  yyyy
    Public MonthDay As String '月日  mmdd
    Public JyoCD As String
    Public Kaiji As String
    Public Nichiji As String
    Public RaceNum As String
    Public YoubiCD As String
    Public TokuNum As String
    Public Hondai As String
    Public Fukudai As String
    Public Kakko As String
    Public HondaiEng As String
    Public FukudaiEng As String
    Public KakkoEng As String
    Public Ryakusyo10 As String 'E...E           160   20 (全角10文字)
    Public Ryakusyo6 As String 'F...F            96   12 (全角6文字)
    Public Ryakusyo3 As String 'G..G             48   6 (全角3文字)
    Public Kubun As String 'C                 8   1 (1:諸条件により 2:重賞競走 3:指定番号※
    Public Nkai As String 'NNN              24   3
    Public GradeCD As String 'A                 8   1   新設 1987/2/27
    Public SyubetuCD As String 'M                  8   1
    Public KigoCD As String 'N                  8   1   (ハンデ重量等)
    Public JyuryoCD As String '0                  8   1
    Public JyokenCD1 As String 'PPP               8   1
    Public JyokenCD2 As String 'PPP               8   1
    Public JyokenCD3 As String 'PPP               8   1
    Public JyokenCD4 As String 'PPP               8   1
    Public JyokenCD5 As String 'PPP               8   1
    Public Kyori As String '0x31C  [距離]                              32       4
    Public TrackCD As String 'J                  8   1   00～99
    Public CourseKubunCD As String 'T                  8   1   1:A    5:D     9:C
    Public HandiDate As String
    Public TorokuTosu As String 'KK               16       2

    ''' <summary>
    ''' The race key is year, month-day, course code, meeting number, day number and race number.
    ''' MakeDate and DataKubun are left out, so a later record for the same race gets the same key.
    ''' The names start lower-case, unlike the fields.
    ''' </summary>
    Public Shared Function GetKeys() As String()
        Return New String() {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
    End Function

End Structure

'*****************************************************************************
' TOK
'*****************************************************************************
Public Structure TOKU
    '0x00D 年
    '0x011 月日
    '0x015 場コード
    '0x017 開催回
    '0x018 開催日目
    '0x019 ﾚｰｽ番号
    '0x01B 馬番
    '0x01D 血統登録番号
    '0x027 馬名
    '0x035 馬記号コード
    '0x036 性別コード
    '0x037 調教師東西所属コード
    '0x038 調教師コード（マスタコードにはなし）
    '0x03C 調教師名略称
    '0x382 負担重量
    '0x383 休養（短期放牧）名（前走からの休養理由）
    Public MakeDate As String 'データ作成年月日
    ''' <summary>
    ''' This holds one row per entered horse and has no record identifier or data category field.
    ''' </summary>
    Public Year As String '年  yyyy
    Public MonthDay As String '月日  mmdd
    Public JyoCD As String
    Public Kaiji As String
    Public Nichiji As String
    Public RaceNum As String
    Public Num As String
    ''' <summary>
    ''' KettoNum spans ten bytes by the table offsets, 0x01D up to 0x027.
    ''' </summary>
    Public KettoNum As String
    ''' <summary>
    ''' Bamei spans fourteen bytes by the table offsets, 0x027 up to 0x035.
    ''' </summary>
    Public Bamei As String
    Public UmaKigoCD As String
    Public SexCD As String
    Public TozaiCD As String
    Public ChokyosiCode As String
    Public ChokyosiRyakusyo As String
    Public Futan As String
    Public Koryu As String

    ''' <summary>
    ''' Adds num, the horse number, to the race key so each horse in a race has its own key. Two
    ''' rows with the same race and number share a key.
    ''' </summary>
    Public Shared Function GetKeys() As String()
        Return New String() {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "num"}
    End Function

End Structure
End Namespace
