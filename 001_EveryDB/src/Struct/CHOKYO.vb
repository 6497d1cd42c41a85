Namespace Struct

''' <summary>
''' 調教師マスタ用構造体
''' </summary>
''' <remarks>
''' すべての項目を文字列で定義
''' </remarks>
Public Structure CHOKYO
    ''' <summary>
    ''' GetKeys names only "chokyosiCode", so each row is identified by ChokyosiCode alone. Unlike
    ''' KISYU there are no HatuKiJyo or HatuSyori groups. The SaikinJyusyo slots match KISYU field
    ''' for field.
    ''' </summary>
    Public RecordSpec As String
    ''' <summary>
    ''' Each field is a String, so a CHOKYO made by Dim or New holds Nothing in every field until it
    ''' is assigned, and code that reads the fields must allow for that.
    ''' </summary>
    Public DataKubun As String
    Public MakeDate As String
    ''' <summary>
    ''' GetKeys returns a literal string rather than reading field names, so renaming this field
    ''' leaves GetKeys unchanged and the two must be kept in step by hand.
    ''' </summary>
    Public ChokyosiCode As String
    Public DelKubun As String
    Public IssueDate As String
    Public DelDate As String
    ''' <summary>
    ''' The date fields are kept as text, so comparing two of them compares characters, and the
    ''' order comes out right only while both strings share one fixed-width form.
    ''' </summary>
    Public BirthDate As String
    Public ChokyosiName As String
    Public ChokyosiNameKana As String
    Public ChokyosiRyakusyo As String
    Public ChokyosiNameEng As String
    Public SexCD As String
    Public TozaiCD As String
    ''' <summary>
    ''' Syotai is the last single field. The fifteen fields from RecordSpec to here plus the 27 slot
    ''' fields make 42 fields in CHOKYO.
    ''' </summary>
    Public Syotai As String
    ''' <summary>
    ''' There are three slots of nine fields each, 27 in all. The digit right after SaikinJyusyo
    ''' picks the slot.
    ''' </summary>
    Public SaikinJyusyo1SaikinJyusyoid As String
    ''' <summary>
    ''' CHOKYO is a value type, so assigning it or passing it ByVal copies all 42 field references
    ''' at once, and a change to the copy does not reach the original.
    ''' </summary>
    Public SaikinJyusyo1Hondai As String
    Public SaikinJyusyo1Ryakusyo10 As String
    Public SaikinJyusyo1Ryakusyo6 As String
    Public SaikinJyusyo1Ryakusyo3 As String
    Public SaikinJyusyo1GradeCD As String
    Public SaikinJyusyo1SyussoTosu As String
    Public SaikinJyusyo1KettoNum As String
    Public SaikinJyusyo1Bamei As String
    ''' <summary>
    ''' The second slot repeats the first slot's field order exactly, Hondai through Bamei. A field
    ''' added to or removed from one slot must be changed in all three to keep them aligned.
    ''' </summary>
    Public SaikinJyusyo2SaikinJyusyoid As String
    Public SaikinJyusyo2Hondai As String
    Public SaikinJyusyo2Ryakusyo10 As String
    Public SaikinJyusyo2Ryakusyo6 As String
    Public SaikinJyusyo2Ryakusyo3 As String
    Public SaikinJyusyo2GradeCD As String
    Public SaikinJyusyo2SyussoTosu As String
    Public SaikinJyusyo2KettoNum As String
    Public SaikinJyusyo2Bamei As String
    ''' <summary>
    ''' The third slot is the last group in CHOKYO, and GetKeys follows it.
    ''' </summary>
    Public SaikinJyusyo3SaikinJyusyoid As String
    Public SaikinJyusyo3Hondai As String
    Public SaikinJyusyo3Ryakusyo10 As String
    Public SaikinJyusyo3Ryakusyo6 As String
    Public SaikinJyusyo3Ryakusyo3 As String
    Public SaikinJyusyo3GradeCD As String
    Public SaikinJyusyo3SyussoTosu As String
    Public SaikinJyusyo3KettoNum As String
    Public SaikinJyusyo3Bamei As String

    ''' <summary>
    ''' キーのリストを返す
    ''' </summary>
    Shared Function GetKeys() As String()

        ' This is a one-slot array, built new on each call. "chokyosiCode" differs in case from
        ' the ChokyosiCode field, and UMA and KISYU also declare a ChokyosiCode field.
        Dim keys(0) As String
        ' The key is a literal rather than a field reference, so a typing error here would not be
        ' caught when the code is compiled.
        keys(0) = "chokyosiCode"
        ' Because the array is new, a caller can change it without affecting later calls.
        Return keys

    End Function

End Structure

''' <summary>
''' 調教師マスタ成績情報用構造体
''' </summary>
Public Structure CHOKYO_SEISEKI
    ''' <summary>
    ''' This mirrors KISYU_SEISEKI field for field, with ChokyosiCode in place of KisyuCode. A row
    ''' is identified by ChokyosiCode and Num together, so one trainer can have several rows.
    ''' </summary>
    Public MakeDate As String
    ''' <summary>
    ''' ChokyosiCode comes after MakeDate here, whereas CHOKYO puts RecordSpec and DataKubun first.
    ''' The two structures do not share a field order.
    ''' </summary>
    Public ChokyosiCode As String
    ''' <summary>
    ''' Num is a String, so key values that look numeric sort as text: "10" sorts before "2" unless
    ''' every value has the same width.
    ''' </summary>
    Public Num As String
    ''' <summary>
    ''' SetYear is not part of the key that GetKeys returns, so two rows that differ only in SetYear
    ''' have the same key.
    ''' </summary>
    Public SetYear As String
    ''' <summary>
    ''' These four prize fields are text. Summing them needs an explicit conversion first, because
    ''' with two String operands + joins them, so "100" + "50" gives "10050".
    ''' </summary>
    Public HonSyokinHeichi As String
    Public HonSyokinSyogai As String
    Public FukaSyokinHeichi As String
    Public FukaSyokinSyogai As String
    ''' <summary>
    ''' Heichi and Syogai hold six counts each. Jyo1 to Jyo20 add 120 counts and Kyori1 to Kyori6
    ''' add 36, all kept as unparsed text.
    ''' </summary>
    Public HeichiChakukaisu1 As String
    ''' <summary>
    ''' The eight fields above plus 168 count fields make 176 String fields in this structure.
    ''' Assigning it copies every one of their references.
    ''' </summary>
    Public HeichiChakukaisu2 As String
    Public HeichiChakukaisu3 As String
    Public HeichiChakukaisu4 As String
    Public HeichiChakukaisu5 As String
    Public HeichiChakukaisu6 As String
    ''' <summary>
    ''' Syogai repeats the numbering of Heichi from 1 to 6, so the suffix alone does not say which
    ''' group a count belongs to.
    ''' </summary>
    Public SyogaiChakukaisu1 As String
    Public SyogaiChakukaisu2 As String
    Public SyogaiChakukaisu3 As String
    Public SyogaiChakukaisu4 As String
    Public SyogaiChakukaisu5 As String
    Public SyogaiChakukaisu6 As String
    ''' <summary>
    ''' Each Jyo group keeps the same Chakukaisu1 to Chakukaisu6 suffix order as Heichi and Syogai.
    ''' </summary>
    Public Jyo1Chakukaisu1 As String
    Public Jyo1Chakukaisu2 As String
    Public Jyo1Chakukaisu3 As String
    Public Jyo1Chakukaisu4 As String
    Public Jyo1Chakukaisu5 As String
    Public Jyo1Chakukaisu6 As String
    Public Jyo2Chakukaisu1 As String
    Public Jyo2Chakukaisu2 As String
    Public Jyo2Chakukaisu3 As String
    Public Jyo2Chakukaisu4 As String
    Public Jyo2Chakukaisu5 As String
    Public Jyo2Chakukaisu6 As String
    Public Jyo3Chakukaisu1 As String
    Public Jyo3Chakukaisu2 As String
    Public Jyo3Chakukaisu3 As String
    Public Jyo3Chakukaisu4 As String
    Public Jyo3Chakukaisu5 As String
    Public Jyo3Chakukaisu6 As String
    Public Jyo4Chakukaisu1 As String
    Public Jyo4Chakukaisu2 As String
    Public Jyo4Chakukaisu3 As String
    Public Jyo4Chakukaisu4 As String
    Public Jyo4Chakukaisu5 As String
    Public Jyo4Chakukaisu6 As String
    Public Jyo5Chakukaisu1 As String
    Public Jyo5Chakukaisu2 As String
    Public Jyo5Chakukaisu3 As String
    Public Jyo5Chakukaisu4 As String
    Public Jyo5Chakukaisu5 As String
    Public Jyo5Chakukaisu6 As String
    Public Jyo6Chakukaisu1 As String
    Public Jyo6Chakukaisu2 As String
    Public Jyo6Chakukaisu3 As String
    Public Jyo6Chakukaisu4 As String
    Public Jyo6Chakukaisu5 As String
    Public Jyo6Chakukaisu6 As String
    Public Jyo7Chakukaisu1 As String
    Public Jyo7Chakukaisu2 As String
    Public Jyo7Chakukaisu3 As String
    Public Jyo7Chakukaisu4 As String
    Public Jyo7Chakukaisu5 As String
    Public Jyo7Chakukaisu6 As String
    Public Jyo8Chakukaisu1 As String
    Public Jyo8Chakukaisu2 As String
    Public Jyo8Chakukaisu3 As String
    Public Jyo8Chakukaisu4 As String
    Public Jyo8Chakukaisu5 As String
    Public Jyo8Chakukaisu6 As String
    Public Jyo9Chakukaisu1 As String
    Public Jyo9Chakukaisu2 As String
    Public Jyo9Chakukaisu3 As String
    Public Jyo9Chakukaisu4 As String
    Public Jyo9Chakukaisu5 As String
    Public Jyo9Chakukaisu6 As String
    ''' <summary>
    ''' A test on the name prefix Jyo1 also matches Jyo10 through Jyo19, so any lookup by name
    ''' prefix must include the following Chakukaisu to pick the right group.
    ''' </summary>
    Public Jyo10Chakukaisu1 As String
    Public Jyo10Chakukaisu2 As String
    Public Jyo10Chakukaisu3 As String
    Public Jyo10Chakukaisu4 As String
    Public Jyo10Chakukaisu5 As String
    Public Jyo10Chakukaisu6 As String
    Public Jyo11Chakukaisu1 As String
    Public Jyo11Chakukaisu2 As String
    Public Jyo11Chakukaisu3 As String
    Public Jyo11Chakukaisu4 As String
    Public Jyo11Chakukaisu5 As String
    Public Jyo11Chakukaisu6 As String
    Public Jyo12Chakukaisu1 As String
    Public Jyo12Chakukaisu2 As String
    Public Jyo12Chakukaisu3 As String
    Public Jyo12Chakukaisu4 As String
    Public Jyo12Chakukaisu5 As String
    Public Jyo12Chakukaisu6 As String
    Public Jyo13Chakukaisu1 As String
    Public Jyo13Chakukaisu2 As String
    Public Jyo13Chakukaisu3 As String
    Public Jyo13Chakukaisu4 As String
    Public Jyo13Chakukaisu5 As String
    Public Jyo13Chakukaisu6 As String
    Public Jyo14Chakukaisu1 As String
    Public Jyo14Chakukaisu2 As String
    Public Jyo14Chakukaisu3 As String
    Public Jyo14Chakukaisu4 As String
    Public Jyo14Chakukaisu5 As String
    Public Jyo14Chakukaisu6 As String
    Public Jyo15Chakukaisu1 As String
    Public Jyo15Chakukaisu2 As String
    Public Jyo15Chakukaisu3 As String
    Public Jyo15Chakukaisu4 As String
    Public Jyo15Chakukaisu5 As String
    Public Jyo15Chakukaisu6 As String
    Public Jyo16Chakukaisu1 As String
    Public Jyo16Chakukaisu2 As String
    Public Jyo16Chakukaisu3 As String
    Public Jyo16Chakukaisu4 As String
    Public Jyo16Chakukaisu5 As String
    Public Jyo16Chakukaisu6 As String
    Public Jyo17Chakukaisu1 As String
    Public Jyo17Chakukaisu2 As String
    Public Jyo17Chakukaisu3 As String
    Public Jyo17Chakukaisu4 As String
    Public Jyo17Chakukaisu5 As String
    Public Jyo17Chakukaisu6 As String
    Public Jyo18Chakukaisu1 As String
    Public Jyo18Chakukaisu2 As String
    Public Jyo18Chakukaisu3 As String
    Public Jyo18Chakukaisu4 As String
    Public Jyo18Chakukaisu5 As String
    Public Jyo18Chakukaisu6 As String
    Public Jyo19Chakukaisu1 As String
    Public Jyo19Chakukaisu2 As String
    Public Jyo19Chakukaisu3 As String
    Public Jyo19Chakukaisu4 As String
    Public Jyo19Chakukaisu5 As String
    Public Jyo19Chakukaisu6 As String
    ''' <summary>
    ''' Jyo20 is the last Jyo group. The Kyori groups follow it with the same six-suffix pattern.
    ''' </summary>
    Public Jyo20Chakukaisu1 As String
    Public Jyo20Chakukaisu2 As String
    Public Jyo20Chakukaisu3 As String
    Public Jyo20Chakukaisu4 As String
    Public Jyo20Chakukaisu5 As String
    Public Jyo20Chakukaisu6 As String
    ''' <summary>
    ''' The Kyori groups are numbered from 1 again, so Kyori1Chakukaisu1 and Jyo1Chakukaisu1 differ
    ''' only in their prefix.
    ''' </summary>
    Public Kyori1Chakukaisu1 As String
    Public Kyori1Chakukaisu2 As String
    Public Kyori1Chakukaisu3 As String
    Public Kyori1Chakukaisu4 As String
    Public Kyori1Chakukaisu5 As String
    Public Kyori1Chakukaisu6 As String
    Public Kyori2Chakukaisu1 As String
    Public Kyori2Chakukaisu2 As String
    Public Kyori2Chakukaisu3 As String
    Public Kyori2Chakukaisu4 As String
    Public Kyori2Chakukaisu5 As String
    Public Kyori2Chakukaisu6 As String
    Public Kyori3Chakukaisu1 As String
    Public Kyori3Chakukaisu2 As String
    Public Kyori3Chakukaisu3 As String
    Public Kyori3Chakukaisu4 As String
    Public Kyori3Chakukaisu5 As String
    Public Kyori3Chakukaisu6 As String
    Public Kyori4Chakukaisu1 As String
    Public Kyori4Chakukaisu2 As String
    Public Kyori4Chakukaisu3 As String
    Public Kyori4Chakukaisu4 As String
    Public Kyori4Chakukaisu5 As String
    Public Kyori4Chakukaisu6 As String
    Public Kyori5Chakukaisu1 As String
    Public Kyori5Chakukaisu2 As String
    Public Kyori5Chakukaisu3 As String
    Public Kyori5Chakukaisu4 As String
    Public Kyori5Chakukaisu5 As String
    Public Kyori5Chakukaisu6 As String
    ''' <summary>
    ''' Kyori6 is the last group of counts, and GetKeys follows it.
    ''' </summary>
    Public Kyori6Chakukaisu1 As String
    Public Kyori6Chakukaisu2 As String
    Public Kyori6Chakukaisu3 As String
    Public Kyori6Chakukaisu4 As String
    Public Kyori6Chakukaisu5 As String
    Public Kyori6Chakukaisu6 As String

    ''' <summary>
    ''' キーのリストを返す
    ''' </summary>
    Shared Function GetKeys() As String()

        ' This declares two slots with upper bound 1. The order, chokyosiCode then num, matches
        ' the pattern in KISYU_SEISEKI.
        Dim keys(1) As String
        ' A caller that pairs these names with values by position depends on this order. Swapping
        ' the two entries would match each name with the other's value.
        keys(0) = "chokyosiCode"
        ' The two key names are written in lowercase camel form, while the fields start with a
        ' capital.
        keys(1) = "num"
        ' The array always holds exactly two names, one more than CHOKYO.GetKeys returns.
        Return keys

    End Function

End Structure
End Namespace
