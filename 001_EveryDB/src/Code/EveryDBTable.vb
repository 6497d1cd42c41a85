' Defines table names as string constants whose values spell out their own identifiers, and
' exposes all of them together through GetList. Callers can name one table by its constant or walk
' the full set of 51 names from the array. Because each value equals its identifier, a name read
' from the array can be matched back to its constant by plain string comparison.
Option Strict On
Option Explicit On

Namespace Code

    Public Class EveryDBTable

        ''' <summary>
        ''' Each value repeats its constant's name exactly, so renaming a constant without its
        ''' string would make the two differ.
        ''' </summary>
        Public Const CODE_TABLE = "CODE_TABLE"
        Public Const TOKU_RACE = "TOKU_RACE"
        Public Const TOKU = "TOKU"
        Public Const RACE = "RACE"
        Public Const UMA_RACE = "UMA_RACE"
        Public Const HARAI = "HARAI"

        ''' <summary>
        ''' HYOSU is followed by its five underscore-suffixed variants; GetList keeps this grouping
        ''' and order.
        ''' </summary>
        Public Const HYOSU = "HYOSU"
        Public Const HYOSU_TANPUKU = "HYOSU_TANPUKU"
        Public Const HYOSU_WAKU = "HYOSU_WAKU"
        Public Const HYOSU_UMARENWIDE = "HYOSU_UMARENWIDE"
        Public Const HYOSU_UMATAN = "HYOSU_UMATAN"
        Public Const HYOSU_SANREN = "HYOSU_SANREN"

        ''' <summary>
        ''' HYOSU2 and HYOSU_SANRENTAN sit apart from the HYOSU block above, here and in GetList.
        ''' </summary>
        Public Const HYOSU2 = "HYOSU2"
        Public Const HYOSU_SANRENTAN = "HYOSU_SANRENTAN"

        ''' <summary>
        ''' Each _HEAD name comes before the names it pairs with: ODDS_TANPUKUWAKU_HEAD before two
        ''' of them, ODDS_TANPUKU and ODDS_WAKU, and each other head before one.
        ''' </summary>
        Public Const ODDS_TANPUKUWAKU_HEAD = "ODDS_TANPUKUWAKU_HEAD"
        Public Const ODDS_TANPUKU = "ODDS_TANPUKU"
        Public Const ODDS_WAKU = "ODDS_WAKU"
        Public Const ODDS_UMAREN_HEAD = "ODDS_UMAREN_HEAD"
        Public Const ODDS_UMAREN = "ODDS_UMAREN"
        Public Const ODDS_WIDE_HEAD = "ODDS_WIDE_HEAD"
        Public Const ODDS_WIDE = "ODDS_WIDE"
        Public Const ODDS_UMATAN_HEAD = "ODDS_UMATAN_HEAD"
        Public Const ODDS_UMATAN = "ODDS_UMATAN"
        Public Const ODDS_SANREN_HEAD = "ODDS_SANREN_HEAD"
        Public Const ODDS_SANREN = "ODDS_SANREN"

        Public Const ODDS_SANRENTAN_HEAD = "ODDS_SANRENTAN_HEAD"
        Public Const ODDS_SANRENTAN = "ODDS_SANRENTAN"

        Public Const UMA = "UMA"
        Public Const KISYU = "KISYU"
        Public Const KISYU_SEISEKI = "KISYU_SEISEKI"
        Public Const CHOKYO = "CHOKYO"

        Public Const CHOKYO_SEISEKI = "CHOKYO_SEISEKI"
        Public Const SEISAN = "SEISAN"
        Public Const BANUSI = "BANUSI"
        Public Const HANSYOKU = "HANSYOKU"
        Public Const SANKU = "SANKU"
        Public Const RECORD = "RECORD"
        Public Const HANRO = "HANRO"
        Public Const BATAIJYU = "BATAIJYU"
        Public Const TENKO_BABA = "TENKO_BABA"
        Public Const TORIKESI_JYOGAI = "TORIKESI_JYOGAI"
        Public Const KISYU_CHANGE = "KISYU_CHANGE"
        Public Const HASSOU_JIKOKU_CHANGE = "HASSOU_JIKOKU_CHANGE"
        Public Const COURSE_CHANGE = "COURSE_CHANGE"
        Public Const MINING = "MINING"
        Public Const SCHEDULE = "SCHEDULE"

        ''' <summary>
        ''' JODDS names reuse the first five ODDS suffixes, TANPUKUWAKU_HEAD through UMAREN, with a
        ''' J prefix.
        ''' </summary>
        Public Const JODDS_TANPUKUWAKU_HEAD = "JODDS_TANPUKUWAKU_HEAD"
        Public Const JODDS_TANPUKU = "JODDS_TANPUKU"
        Public Const JODDS_WAKU = "JODDS_WAKU"
        Public Const JODDS_UMAREN_HEAD = "JODDS_UMAREN_HEAD"
        Public Const JODDS_UMAREN = "JODDS_UMAREN"

        ''' <summary>
        ''' Returns every constant of this class exactly once, in declaration order, so inserting a
        ''' name mid-list shifts later indexes; a new constant appears here only if also added to
        ''' the initializer.
        ''' </summary>
        Public Shared Function GetList() As String()

            ' A fresh array is built on each call, so a caller that sorts or overwrites entries
            ' leaves later results unchanged.
            Return New String() _
            { _
                CODE_TABLE, _
                TOKU_RACE, _
                TOKU, _
                RACE, _
                UMA_RACE, _
                HARAI, _
                HYOSU, _
                HYOSU_TANPUKU, _
                HYOSU_WAKU, _
                HYOSU_UMARENWIDE, _
                HYOSU_UMATAN, _
                HYOSU_SANREN, _
                HYOSU2, _
                HYOSU_SANRENTAN, _
                ODDS_TANPUKUWAKU_HEAD, _
                ODDS_TANPUKU, _
                ODDS_WAKU, _
                ODDS_UMAREN_HEAD, _
                ODDS_UMAREN, _
                ODDS_WIDE_HEAD, _
                ODDS_WIDE, _
                ODDS_UMATAN_HEAD, _
                ODDS_UMATAN, _
                ODDS_SANREN_HEAD, _
                ODDS_SANREN, _
                ODDS_SANRENTAN_HEAD, _
                ODDS_SANRENTAN, _
                UMA, _
                KISYU, _
                KISYU_SEISEKI, _
                CHOKYO, _
                CHOKYO_SEISEKI, _
                SEISAN, _
                BANUSI, _
                HANSYOKU, _
                SANKU, _
                RECORD, _
                HANRO, _
                BATAIJYU, _
                TENKO_BABA, _
                TORIKESI_JYOGAI, _
                KISYU_CHANGE, _
                HASSOU_JIKOKU_CHANGE, _
                COURSE_CHANGE, _
                MINING, _
                SCHEDULE, _
                JODDS_TANPUKUWAKU_HEAD, _
                JODDS_TANPUKU, _
                JODDS_WAKU, _
                JODDS_UMAREN_HEAD, _
                JODDS_UMAREN _
                }

        End Function

    End Class

End Namespace
