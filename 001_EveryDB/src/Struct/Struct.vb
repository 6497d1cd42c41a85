' Defines the record shapes for a race's payout, vote-count and odds data, one Structure per
' table. Every field is a String, so values stay as text and are never converted to numbers. Each
' Structure has the same six race fields (Year, MonthDay, JyoCD, Kaiji, Nichiji, RaceNum) and a
' Shared GetKeys that returns the table's PRIMARY KEY column names. The race-level and *_HEAD
' structures key on those six columns alone, which gives one row per race. The detail structures
' add Umaban or Kumi as a seventh column, which gives one row per horse or per combination within
' the race.
Namespace Struct
    ''' <summary>
    ''' 払戻構造体
    ''' </summary>
    Public Structure HARAI
        ''' <summary>
        ''' HARAI holds all payouts for one race in one flat row: eleven header fields, nine flags
        ''' each of three kinds, 28 + 8 + 8 refund slots, then 39 payout slots of three fields each
        ''' (3 + 5 + 3 + 3 + 7 + 3 + 6 + 3 + 6), for 199 String fields in all. Because it is a value
        ''' type, assigning or passing a HARAI copies all 199 fields, and any field never assigned
        ''' stays Nothing.
        ''' </summary>
        Public RecordSpec As String         ' レコード種別ID
        Public DataKubun As String          ' データ区分
        ''' <summary>
        ''' No GetKeys array in this namespace includes MakeDate, RecordSpec or DataKubun. Two
        ''' records for the same race that differ only in these fields therefore produce the same
        ''' key values.
        ''' </summary>
        Public MakeDate As String           ' データ作成年月日
        ''' <summary>
        ''' Year and MonthDay are two separate key columns compared as text, so a date matches only
        ''' when both strings agree character for character, including any leading zero in MMdd.
        ''' </summary>
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        ''' <summary>
        ''' TorokuTosu and SyussoTosu are text like every other field here, so a runner count must
        ''' be parsed before it can bound a loop over the numbered slots below.
        ''' </summary>
        Public TorokuTosu As String         ' 登録頭数
        Public SyussoTosu As String         ' 出走頭数
        ''' <summary>
        ''' There are nine FuseirituFlag fields, the same number as the nine payout groups further
        ''' down (Tansyo, Fukusyo, Wakuren, Umaren, Wide, Reserved1, Umatan, Sanrenpuku, Sanrentan).
        ''' Nothing in this structure itself ties flag n to a particular group.
        ''' </summary>
        Public FuseirituFlag1 As String    ' 不成立標示１〜９
        Public FuseirituFlag2 As String
        Public FuseirituFlag3 As String
        Public FuseirituFlag4 As String
        Public FuseirituFlag5 As String
        Public FuseirituFlag6 As String
        Public FuseirituFlag7 As String
        Public FuseirituFlag8 As String
        Public FuseirituFlag9 As String
        ''' <summary>
        ''' TokubaraiFlag and HenkanFlag use the same suffixes 1 to 9 as FuseirituFlag, so one index
        ''' picks the matching flag of all three kinds.
        ''' </summary>
        Public TokubaraiFlag1 As String    ' 特払標示１〜９
        Public TokubaraiFlag2 As String
        Public TokubaraiFlag3 As String
        Public TokubaraiFlag4 As String
        Public TokubaraiFlag5 As String
        Public TokubaraiFlag6 As String
        Public TokubaraiFlag7 As String
        Public TokubaraiFlag8 As String
        Public TokubaraiFlag9 As String
        Public HenkanFlag1 As String        ' 返還標示１〜９
        Public HenkanFlag2 As String
        Public HenkanFlag3 As String
        Public HenkanFlag4 As String
        Public HenkanFlag5 As String
        Public HenkanFlag6 As String
        Public HenkanFlag7 As String
        Public HenkanFlag8 As String
        Public HenkanFlag9 As String
        ''' <summary>
        ''' The number of refund slots is fixed at 28 horse numbers and does not change with
        ''' TorokuTosu. Slots past the real runner count still exist and stay Nothing unless they
        ''' are assigned.
        ''' </summary>
        Public HenkanUma1 As String         ' 返還対象馬番１〜２８
        Public HenkanUma2 As String
        Public HenkanUma3 As String
        Public HenkanUma4 As String
        Public HenkanUma5 As String
        Public HenkanUma6 As String
        Public HenkanUma7 As String
        Public HenkanUma8 As String
        Public HenkanUma9 As String
        Public HenkanUma10 As String
        Public HenkanUma11 As String
        Public HenkanUma12 As String
        Public HenkanUma13 As String
        Public HenkanUma14 As String
        Public HenkanUma15 As String
        Public HenkanUma16 As String
        Public HenkanUma17 As String
        Public HenkanUma18 As String
        Public HenkanUma19 As String
        Public HenkanUma20 As String
        Public HenkanUma21 As String
        Public HenkanUma22 As String
        Public HenkanUma23 As String
        Public HenkanUma24 As String
        Public HenkanUma25 As String
        Public HenkanUma26 As String
        Public HenkanUma27 As String
        Public HenkanUma28 As String
        ''' <summary>
        ''' HenkanWaku and HenkanDoWaku both have eight slots, so one loop over 1 to 8 covers both.
        ''' </summary>
        Public HenkanWaku1 As String        ' 返還対象枠番１〜８
        Public HenkanWaku2 As String
        Public HenkanWaku3 As String
        Public HenkanWaku4 As String
        Public HenkanWaku5 As String
        Public HenkanWaku6 As String
        Public HenkanWaku7 As String
        Public HenkanWaku8 As String
        Public HenkanDoWaku1 As String      ' 返還対象同枠１〜８
        Public HenkanDoWaku2 As String
        Public HenkanDoWaku3 As String
        Public HenkanDoWaku4 As String
        Public HenkanDoWaku5 As String
        Public HenkanDoWaku6 As String
        Public HenkanDoWaku7 As String
        Public HenkanDoWaku8 As String
        ''' <summary>
        ''' Each payout slot is a triple of Umaban or Kumi, Pay and Ninki with the same suffix. For
        ''' example, slot 2 of Tansyo is PayTansyoUmaban2, PayTansyoPay2 and PayTansyoNinki2. The
        ''' structure has no field that counts how many slots are in use.
        ''' </summary>
        Public PayTansyoUmaban1 As String   ' 単勝払戻 馬番1〜3
        ''' <summary>
        ''' Pay is text and must be parsed before any arithmetic. Because the amount is per 100 yen,
        ''' a 1,000-yen stake on a slot whose Pay parses to 350 returns 350 × 10 = 3,500.
        ''' </summary>
        Public PayTansyoPay1 As String      ' 単勝払戻 払戻金（100円あたり）
        Public PayTansyoNinki1 As String    ' 単勝払戻 人気順
        Public PayTansyoUmaban2 As String
        Public PayTansyoPay2 As String
        Public PayTansyoNinki2 As String
        Public PayTansyoUmaban3 As String
        Public PayTansyoPay3 As String
        Public PayTansyoNinki3 As String
        ''' <summary>
        ''' Fukusyo has five slots, while Tansyo has three. Code that walks every group must use
        ''' each group's own slot count (here 5) rather than one shared count.
        ''' </summary>
        Public PayFukusyoUmaban1 As String  ' 複勝払戻 馬番1〜5
        Public PayFukusyoPay1 As String     ' 複勝払戻 払戻金（100円あたり）
        Public PayFukusyoNinki1 As String   ' 複勝払戻 人気順
        Public PayFukusyoUmaban2 As String
        Public PayFukusyoPay2 As String
        Public PayFukusyoNinki2 As String
        Public PayFukusyoUmaban3 As String
        Public PayFukusyoPay3 As String
        Public PayFukusyoNinki3 As String
        Public PayFukusyoUmaban4 As String
        Public PayFukusyoPay4 As String
        Public PayFukusyoNinki4 As String
        Public PayFukusyoUmaban5 As String
        Public PayFukusyoPay5 As String
        Public PayFukusyoNinki5 As String
        ''' <summary>
        ''' From Wakuren onward each slot holds Kumi instead of Umaban, because the combination is
        ''' stored as a single string and not as separate horse numbers.
        ''' </summary>
        Public PayWakurenKumi1 As String    ' 枠連払戻 組合せ1〜3
        Public PayWakurenPay1 As String     ' 枠連払戻 払戻金（100円あたり）
        Public PayWakurenNinki1 As String   ' 枠連払戻 人気順
        Public PayWakurenKumi2 As String
        Public PayWakurenPay2 As String
        Public PayWakurenNinki2 As String
        Public PayWakurenKumi3 As String
        Public PayWakurenPay3 As String
        Public PayWakurenNinki3 As String
        Public PayUmarenKumi1 As String    ' 馬連払戻 組合せ 1〜3
        Public PayUmarenPay1 As String     ' 馬連払戻 払戻金 (100円あたり）
        Public PayUmarenNinki1 As String   ' 馬連払戻 人気順
        Public PayUmarenKumi2 As String
        Public PayUmarenPay2 As String
        Public PayUmarenNinki2 As String
        Public PayUmarenKumi3 As String
        Public PayUmarenPay3 As String
        Public PayUmarenNinki3 As String
        ''' <summary>
        ''' Wide has seven slots, the most of any group, so its block takes 21 fields.
        ''' </summary>
        Public PayWideKumi1 As String      ' ワイド払戻 組み合わせ 1〜7
        Public PayWidePay1 As String       ' ワイド払戻 払戻金
        Public PayWideNinki1 As String     ' ワイド払戻 人気順
        Public PayWideKumi2 As String
        Public PayWidePay2 As String
        Public PayWideNinki2 As String
        Public PayWideKumi3 As String
        Public PayWidePay3 As String
        Public PayWideNinki3 As String
        Public PayWideKumi4 As String
        Public PayWidePay4 As String
        Public PayWideNinki4 As String
        Public PayWideKumi5 As String
        Public PayWidePay5 As String
        Public PayWideNinki5 As String
        Public PayWideKumi6 As String
        Public PayWidePay6 As String
        Public PayWideNinki6 As String
        Public PayWideKumi7 As String
        Public PayWidePay7 As String
        Public PayWideNinki7 As String
        ''' <summary>
        ''' Reserved1 has the same three-slot triple layout as Wakuren and Umaren. It is one of the
        ''' nine groups that match the flag fields in count.
        ''' </summary>
        Public PayReserved1Kumi1 As String  ' 予備払戻 組み合わせ1〜3
        Public PayReserved1Pay1 As String   ' 予備払戻 払戻金
        Public PayReserved1Ninki1 As String ' 予備払戻 人気順
        Public PayReserved1Kumi2 As String
        Public PayReserved1Pay2 As String
        Public PayReserved1Ninki2 As String
        Public PayReserved1Kumi3 As String
        Public PayReserved1Pay3 As String
        Public PayReserved1Ninki3 As String
        ''' <summary>
        ''' Umatan and Sanrentan each have six slots, while Sanrenpuku has three.
        ''' </summary>
        Public PayUmatanKumi1 As String    ' 馬単払戻 組み合わせ1〜6
        Public PayUmatanPay1 As String     ' 馬単払戻 払戻金
        Public PayUmatanNinki1 As String   ' 馬単払戻 人気順
        Public PayUmatanKumi2 As String
        Public PayUmatanPay2 As String
        Public PayUmatanNinki2 As String
        Public PayUmatanKumi3 As String
        Public PayUmatanPay3 As String
        Public PayUmatanNinki3 As String
        Public PayUmatanKumi4 As String
        Public PayUmatanPay4 As String
        Public PayUmatanNinki4 As String
        Public PayUmatanKumi5 As String
        Public PayUmatanPay5 As String
        Public PayUmatanNinki5 As String
        Public PayUmatanKumi6 As String
        Public PayUmatanPay6 As String
        Public PayUmatanNinki6 As String
        Public PaySanrenpukuKumi1 As String ' 3連複払戻 組み合わせ1〜3
        Public PaySanrenpukuPay1 As String  ' 3連複払戻 払戻金
        Public PaySanrenpukuNinki1 As String   ' 3連複払戻 人気順
        Public PaySanrenpukuKumi2 As String
        Public PaySanrenpukuPay2 As String
        Public PaySanrenpukuNinki2 As String
        Public PaySanrenpukuKumi3 As String
        Public PaySanrenpukuPay3 As String
        Public PaySanrenpukuNinki3 As String
        Public PaySanrentanKumi1 As String   ' 3連単払戻 組み合わせ1〜6
        Public PaySanrentanPay1 As String    ' 3連単払戻 払戻金
        Public PaySanrentanNinki1 As String  ' 3連単払戻 人気順
        Public PaySanrentanKumi2 As String
        Public PaySanrentanPay2 As String
        Public PaySanrentanNinki2 As String
        Public PaySanrentanKumi3 As String
        Public PaySanrentanPay3 As String
        Public PaySanrentanNinki3 As String
        Public PaySanrentanKumi4 As String
        Public PaySanrentanPay4 As String
        Public PaySanrentanNinki4 As String
        Public PaySanrentanKumi5 As String
        Public PaySanrentanPay5 As String
        Public PaySanrentanNinki5 As String
        Public PaySanrentanKumi6 As String
        Public PaySanrentanPay6 As String
        Public PaySanrentanNinki6 As String

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            ' A new array is built on every call, so a caller that changes the returned array does
            ' not affect later calls. The names are the first six field names with a lower-case
            ' first letter, for example Year becomes "year" and JyoCD becomes "jyoCD".
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU is the race-level vote-count record: seven HatubaiFlag fields, FukuChakuBaraiKey, the
    ''' same 28/8/8 refund slots as HARAI and fourteen HyoTotal fields, keyed by the six race
    ''' columns. The counts per horse and per combination are kept in the HYOSU_* structures that
    ''' follow, which repeat the race fields and add Umaban or Kumi.
    ''' </summary>
    Public Structure HYOSU
        Public RecordSpec As String         ' レコード種別ID
        Public DataKubun As String          ' データ区分
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public TorokuTosu As String         ' 登録頭数
        Public SyussoTosu As String         ' 出走頭数
        ''' <summary>
        ''' HyoTotal has fourteen slots, exactly twice the seven flags. In HYOSU2, by its comments,
        ''' one flag comes with two totals: one for Tansyo and one for the overall vote count.
        ''' </summary>
        Public HatubaiFlag1 As String       ' 発売フラグ 単勝〜3連単
        Public HatubaiFlag2 As String
        Public HatubaiFlag3 As String
        Public HatubaiFlag4 As String
        Public HatubaiFlag5 As String
        Public HatubaiFlag6 As String
        Public HatubaiFlag7 As String
        ''' <summary>
        ''' FukuChakuBaraiKey also appears in ODDS_TANPUKUWAKU_HEAD, and in no other structure in
        ''' this namespace.
        ''' </summary>
        Public FukuChakuBaraiKey As String  ' 複勝着払キー
        Public HenkanUma1 As String         ' 返還対象馬番１〜２８
        Public HenkanUma2 As String
        Public HenkanUma3 As String
        Public HenkanUma4 As String
        Public HenkanUma5 As String
        Public HenkanUma6 As String
        Public HenkanUma7 As String
        Public HenkanUma8 As String
        Public HenkanUma9 As String
        Public HenkanUma10 As String
        Public HenkanUma11 As String
        Public HenkanUma12 As String
        Public HenkanUma13 As String
        Public HenkanUma14 As String
        Public HenkanUma15 As String
        Public HenkanUma16 As String
        Public HenkanUma17 As String
        Public HenkanUma18 As String
        Public HenkanUma19 As String
        Public HenkanUma20 As String
        Public HenkanUma21 As String
        Public HenkanUma22 As String
        Public HenkanUma23 As String
        Public HenkanUma24 As String
        Public HenkanUma25 As String
        Public HenkanUma26 As String
        Public HenkanUma27 As String
        Public HenkanUma28 As String
        Public HenkanWaku1 As String        ' 返還対象枠番１〜８
        Public HenkanWaku2 As String
        Public HenkanWaku3 As String
        Public HenkanWaku4 As String
        Public HenkanWaku5 As String
        Public HenkanWaku6 As String
        Public HenkanWaku7 As String
        Public HenkanWaku8 As String
        Public HenkanDoWaku1 As String      ' 返還対象同枠
        Public HenkanDoWaku2 As String
        Public HenkanDoWaku3 As String
        Public HenkanDoWaku4 As String
        Public HenkanDoWaku5 As String
        Public HenkanDoWaku6 As String
        Public HenkanDoWaku7 As String
        Public HenkanDoWaku8 As String
        Public HyoTotal1 As String          ' 票数合計 
        Public HyoTotal2 As String
        Public HyoTotal3 As String
        Public HyoTotal4 As String
        Public HyoTotal5 As String
        Public HyoTotal6 As String
        Public HyoTotal7 As String
        Public HyoTotal8 As String
        Public HyoTotal9 As String
        Public HyoTotal10 As String
        Public HyoTotal11 As String
        Public HyoTotal12 As String
        Public HyoTotal13 As String
        Public HyoTotal14 As String

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            ' The six race columns are the same as in HARAI, so a HARAI row and a HYOSU row for
            ' the same race have equal key values and can be matched on all six.
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU_TANPUKU holds the detail for one horse in one race. It has no RecordSpec or DataKubun,
    ''' only MakeDate, the six race fields and the horse's Tansyo and Fukusyo vote counts with their
    ''' ranks. A race with 18 runners gives 18 rows that share the race fields and differ only in
    ''' Umaban.
    ''' </summary>
    Public Structure HYOSU_TANPUKU
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        ''' <summary>
        ''' Umaban is the seventh key column, so two rows with the same horse number in one race
        ''' have the same key.
        ''' </summary>
        Public Umaban As String       ' 馬番
        Public TanHyo As String       ' 単勝票数 投票数
        Public TanNinki As String           ' 単勝票数 人気順
        Public FukuHyo As String       ' 複勝票数 投票数
        Public FukuNinki As String      ' 複勝票数 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            ' The first six names match the race-level key arrays, so the race key is a prefix of
            ' this key and the detail rows of a race share those leading values.
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "umaban"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU_WAKU holds one Wakuren combination per row. The combination is the single string Kumi,
    ''' which is the seventh key column.
    ''' </summary>
    Public Structure HYOSU_WAKU
        Public MakeDate As String             ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        ''' <summary>
        ''' Kumi is compared as text, so one combination must always be written in the same
        ''' character form to map to one key.
        ''' </summary>
        Public Kumi As String         ' 枠連票数 印の組合せ 
        Public Hyo As String          ' 枠連票数 投票数
        Public Ninki As String           ' 枠連票数 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU_UMARENWIDE puts two bet types in one row. For a given Kumi, the Umaren count and rank
    ''' sit next to the Wide count and rank, so both share one key and one MakeDate.
    ''' </summary>
    Public Structure HYOSU_UMARENWIDE
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public Kumi As String         ' 馬連・ワイド票数 印の組合せ 
        Public UmarenHyo As String    ' 馬連票数 投票数
        Public UmarenNinki As String        ' 馬連票数 人気順
        Public WideHyo As String      ' ワイド票数 投票数
        Public WideNinki As String          ' ワイド票数 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU_UMATAN has exactly the same fields and key as HYOSU_WAKU, HYOSU_SANREN and
    ''' HYOSU_SANRENTAN. Only the type and its comments show which bet type a row belongs to.
    ''' </summary>
    Public Structure HYOSU_UMATAN
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public Kumi As String         ' 馬単票数 印の組合せ 
        Public Hyo As String          ' 馬単票数 投票数
        Public Ninki As String              ' 馬単票数 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU_SANREN holds one 3連複 combination per row, going by its comments. Its field list and
    ''' key are identical to HYOSU_SANRENTAN.
    ''' </summary>
    Public Structure HYOSU_SANREN
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public Kumi As String         ' 3連複票数 印の組合せ 
        Public Hyo As String          ' 3連複票数 投票数
        Public Ninki As String           ' 3連複票数 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU2 is a smaller race-level vote record: one HatubaiFlag, 18 refund horse slots instead
    ''' of 28, no frame slots and two HyoTotal fields. Its GetKeys is the same as HYOSU's, so a row
    ''' of each type for the same race has the same key values.
    ''' </summary>
    Public Structure HYOSU2
        Public RecordSpec As String         ' レコード種別ID
        Public DataKubun As String          ' データ区分
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public TorokuTosu As String         ' 登録頭数
        Public SyussoTosu As String         ' 出走頭数
        Public HatubaiFlag1 As String       ' 発売フラグ 単勝 
        ''' <summary>
        ''' HYOSU2 has 18 refund slots, while HYOSU and HARAI have 28. A field-by-field copy from
        ''' HYOSU has no place for HenkanUma19 to HenkanUma28.
        ''' </summary>
        Public HenkanUma1 As String         ' 返還対象馬番１〜１８
        Public HenkanUma2 As String
        Public HenkanUma3 As String
        Public HenkanUma4 As String
        Public HenkanUma5 As String
        Public HenkanUma6 As String
        Public HenkanUma7 As String
        Public HenkanUma8 As String
        Public HenkanUma9 As String
        Public HenkanUma10 As String
        Public HenkanUma11 As String
        Public HenkanUma12 As String
        Public HenkanUma13 As String
        Public HenkanUma14 As String
        Public HenkanUma15 As String
        Public HenkanUma16 As String
        Public HenkanUma17 As String
        Public HenkanUma18 As String
        Public HyoTotal1 As String          ' 票数合計 単勝
        Public HyoTotal2 As String         ' 票数合計 総票数

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' HYOSU_SANRENTAN holds one 3連単 combination's vote count and rank per row. A race gives one
    ''' row per combination, and all of them share the six race values and differ only in Kumi.
    ''' </summary>
    Public Structure HYOSU_SANRENTAN
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public Kumi As String         ' 3連単票数 印の組合せ 
        Public Hyo As String          ' 3連単票数 投票数
        Public Ninki As String           ' 3連単票数 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_TANPUKUWAKU_HEAD is the race-level header for three bet types together. It has one flag
    ''' and one vote total each for Tansyo, Fukusyo and Wakuren, which are the types whose detail
    ''' rows are ODDS_TANPUKU and ODDS_WAKU.
    ''' </summary>
    Public Structure ODDS_TANPUKUWAKU_HEAD
        Public RecordSpec As String         ' レコード種別ID
        Public DataKubun As String          ' データ区分
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        ''' <summary>
        ''' HappyoTime appears only in the *_HEAD structures and is not a key column. Two snapshots
        ''' of one race announced at different times therefore produce the same six-column key, and
        ''' a detail row's own fields cannot link it to a particular HappyoTime.
        ''' </summary>
        Public HappyoTime As String         ' データ発表時刻
        Public TorokuTosu As String         ' 登録頭数
        Public SyussoTosu As String         ' 出走頭数
        Public TansyoFlag As String         ' 単勝フラグ
        Public FukusyoFlag As String        ' 複勝フラグ
        Public WakurenFlag As String        ' 枠連フラグ
        Public FukuChakuBaraiKey As String  ' 複勝着払キー
        ''' <summary>
        ''' The three vote totals are separate text fields and are not summed anywhere in this
        ''' structure.
        ''' </summary>
        Public TotalHyosuTansyo As String   ' 単勝票数合計
        Public TotalHyosuFukusyo As String  ' 複勝票数合計
        Public TotalHyosuWakuren As String  ' 枠連票数合計

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_TANPUKU holds one horse per row. Tansyo has a single odds value, while Fukusyo has a
    ''' low/high pair that gives a range, and each bet type has its own popularity rank.
    ''' </summary>
    Public Structure ODDS_TANPUKU
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public Umaban As String             ' 馬番
        Public TanOdds As String            ' 単勝オッズ
        Public TanNinki As String           ' 単勝人気順   
        ''' <summary>
        ''' Comparing these odds as text gives the wrong order, because "10.0" sorts before "9.5" as
        ''' a string. They must be parsed to numbers before any ordering or range check.
        ''' </summary>
        Public FukuOddsLow As String        ' 複勝オッズ下限
        Public FukuOddsHigh As String       ' 複勝オッズ上限
        Public FukuNinki As String          ' 複勝人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "umaban"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_WAKU holds one Wakuren combination per row. Its flag and vote total are in
    ''' ODDS_TANPUKUWAKU_HEAD, not in this structure.
    ''' </summary>
    Public Structure ODDS_WAKU
        Public MakeDate As String           ' データ作成年月日
        Public Year As String               ' 開催年 yyyy
        Public MonthDay As String           ' 開催月日 MMdd
        Public JyoCD As String              ' 場コード
        Public Kaiji As String              ' 回次
        Public Nichiji As String            ' 日次
        Public RaceNum As String            ' レース番号
        Public Kumi As String               ' 枠連オッズ 組合せ 
        Public Odds As String               ' 枠連オッズ オッズ
        Public Ninki As String              ' 枠連オッズ 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function

    End Structure

    ''' <summary>
    ''' Umaren, Wide, Umatan, Sanren and Sanrentan each have their own header structure with one
    ''' flag and one total. All five have the same fourteen-field layout and differ only in the
    ''' names of their last two fields.
    ''' </summary>
    Public Structure ODDS_UMAREN_HEAD
        Public RecordSpec As String            ' レコード種別ID
        Public DataKubun As String             ' データ区分
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public HappyoTime As String           ' データ発表時刻
        Public TorokuTosu As String           ' 登録頭数
        Public SyussoTosu As String           ' 出走頭数
        Public UmarenFlag As String           ' 馬連フラグ
        Public TotalHyosuUmaren As String     ' 馬連票数合計

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_UMAREN stores one odds value and rank per combination, keyed by the race columns plus
    ''' Kumi.
    ''' </summary>
    Public Structure ODDS_UMAREN
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public Kumi As String                 ' 馬連オッズ 組合せ 
        Public Odds As String                 ' 馬連オッズ オッズ
        Public Ninki As String                ' 馬連オッズ 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_WIDE_HEAD follows the same fourteen-field header layout, with WideFlag and
    ''' TotalHyosuWide as the two fields specific to Wide.
    ''' </summary>
    Public Structure ODDS_WIDE_HEAD
        Public RecordSpec As String            ' レコード種別ID
        Public DataKubun As String             ' データ区分
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public HappyoTime As String           ' データ発表時刻
        Public TorokuTosu As String           ' 登録頭数
        Public SyussoTosu As String           ' 出走頭数
        Public WideFlag As String             ' ワイドフラグ
        Public TotalHyosuWide As String       ' ワイド票数合計

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_WIDE is the only Kumi-keyed odds structure with two odds fields. Like Fukusyo in
    ''' ODDS_TANPUKU, it stores a low/high range, so the text comparison problem noted there also
    ''' applies to OddsLow and OddsHigh.
    ''' </summary>
    Public Structure ODDS_WIDE
        Public MakeDate As String             ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public Kumi As String                 ' ワイドオッズ 組合せ 
        Public OddsLow As String              ' ワイドオッズ オッズ下限
        Public OddsHigh As String             ' ワイドオッズ オッズ上限
        Public Ninki As String                ' ワイドオッズ 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_UMATAN_HEAD uses the same header layout, with UmatanFlag and TotalHyosuUmatan as its
    ''' last two fields, and is keyed by race only.
    ''' </summary>
    Public Structure ODDS_UMATAN_HEAD
        Public RecordSpec As String           ' レコード種別ID
        Public DataKubun As String            ' データ区分
        Public MakeDate As String             ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public HappyoTime As String           ' データ発表時刻
        Public TorokuTosu As String           ' 登録頭数
        Public SyussoTosu As String           ' 出走頭数
        Public UmatanFlag As String           ' 馬単フラグ
        Public TotalHyosuUmatan As String     ' 馬単票数合計

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_UMATAN has the same three data fields (Kumi, Odds, Ninki) as ODDS_WAKU, ODDS_UMAREN,
    ''' ODDS_SANREN and ODDS_SANRENTAN, so the type is the only thing that marks which bet type a
    ''' row holds.
    ''' </summary>
    Public Structure ODDS_UMATAN
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public Kumi As String                 ' 馬単オッズ 組合せ 
        Public Odds As String                 ' 馬単オッズ オッズ
        Public Ninki As String                ' 馬単オッズ 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_SANREN_HEAD is the race-level header for 3連複 odds, with SanrenFlag and TotalHyosuSanren
    ''' after the shared header fields.
    ''' </summary>
    Public Structure ODDS_SANREN_HEAD
        Public RecordSpec As String            ' レコード種別ID
        Public DataKubun As String             ' データ区分
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public HappyoTime As String           ' データ発表時刻
        Public TorokuTosu As String           ' 登録頭数
        Public SyussoTosu As String           ' 出走頭数
        Public SanrenFlag As String           ' 3連複フラグ
        Public TotalHyosuSanren As String     ' 3連複票数合計

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_SANREN stores one 3連複 combination's odds and rank per row, keyed by the race columns
    ''' plus Kumi.
    ''' </summary>
    Public Structure ODDS_SANREN
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public Kumi As String                 ' 3連複オッズ 組合せ 
        Public Odds As String                 ' 3連複オッズ オッズ
        Public Ninki As String                ' 3連複オッズ 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_SANRENTAN_HEAD is the last header structure. It has the same fourteen fields as the
    ''' other four single-type headers and is keyed by race only.
    ''' </summary>
    Public Structure ODDS_SANRENTAN_HEAD
        Public RecordSpec As String                   ' レコード種別ID
        Public DataKubun As String                    ' データ区分
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public HappyoTime As String           ' データ発表時刻
        Public TorokuTosu As String           ' 登録頭数
        Public SyussoTosu As String           ' 出走頭数
        Public SanrentanFlag As String        ' 3連単フラグ
        Public TotalHyosuSanrentan As String  ' 3連単票数合計

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
            Return keys
        End Function
    End Structure

    ''' <summary>
    ''' ODDS_SANRENTAN stores one 3連単 combination per row. A race gives as many rows as it has
    ''' combinations, and they are told apart only by Kumi.
    ''' </summary>
    Public Structure ODDS_SANRENTAN
        Public MakeDate As String              ' データ作成年月日
        Public Year As String                 ' 開催年 yyyy
        Public MonthDay As String             ' 開催月日 MMdd
        Public JyoCD As String                ' 場コード
        Public Kaiji As String                ' 回次
        Public Nichiji As String              ' 日次
        Public RaceNum As String              ' レース番号
        Public Kumi As String                 ' 3連単オッズ 組合せ 
        Public Odds As String                 ' 3連単オッズ オッズ
        Public Ninki As String                ' 3連単オッズ 人気順

        '' 対応はテーブル定義のPRIMARY KEY
        Shared Function GetKeys() As String()
            ' Like every Kumi-keyed structure here, this key puts "kumi" last, after the six race
            ' columns shared by all GetKeys arrays in the namespace.
            Dim keys As String() = {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "kumi"}
            Return keys
        End Function
    End Structure

End Namespace
