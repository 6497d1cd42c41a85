' Defines two value types that hold records as flat sets of public String fields, with no parsing,
' validation or conversion of their own, so every field stays Nothing until something assigns it.
' Each type pairs its fields with a Shared GetKeys that builds and returns the names of its key
' fields: one name for KISYU and two for KISYU_SEISEKI. Both types carry KisyuCode and MakeDate
' fields, and both key lists start with "kisyuCode".
Namespace Struct

''' <summary>
''' 騎手マスタ用構造体
''' </summary>
''' <remarks>
''' すべての項目を文字列で定義
''' </remarks>
Public Structure KISYU
    ''' <summary>
    ''' Every field is a String, including ones whose names suggest dates, codes or counts, so any
    ''' numeric or date handling happens outside this structure; as a Structure, assigning a KISYU
    ''' to another variable copies all of these field references at once.
    ''' </summary>
    Public RecordSpec As String
    Public DataKubun As String
    Public MakeDate As String
    Public KisyuCode As String
    Public DelKubun As String
    Public IssueDate As String
    Public DelDate As String
    Public BirthDate As String
    Public KisyuName As String
    Public reserved As String
    Public KisyuNameKana As String
    Public KisyuRyakusyo As String
    Public KisyuNameEng As String
    Public SexCD As String
    Public SikakuCD As String
    Public MinaraiCD As String
    Public TozaiCD As String
    Public Syotai As String
    Public ChokyosiCode As String
    Public ChokyosiRyakusyo As String
    ''' <summary>
    ''' The HatuKiJyo fields come as two numbered groups of six with identical suffixes; the group
    ''' number is part of each field name, so code that fills or reads them must name each group
    ''' explicitly, and a third group would need six new declarations rather than a bigger array.
    ''' </summary>
    Public HatuKiJyo1Hatukijyoid As String
    Public HatuKiJyo1SyussoTosu As String
    Public HatuKiJyo1KettoNum As String
    Public HatuKiJyo1Bamei As String
    Public HatuKiJyo1KakuteiJyuni As String
    Public HatuKiJyo1IJyoCD As String
    Public HatuKiJyo2Hatukijyoid As String
    Public HatuKiJyo2SyussoTosu As String
    Public HatuKiJyo2KettoNum As String
    Public HatuKiJyo2Bamei As String
    Public HatuKiJyo2KakuteiJyuni As String
    Public HatuKiJyo2IJyoCD As String
    ''' <summary>
    ''' HatuSyori follows the same pattern with two groups of four, sharing the SyussoTosu, KettoNum
    ''' and Bamei suffixes of the HatuKiJyo groups but not KakuteiJyuni or IJyoCD.
    ''' </summary>
    Public HatuSyori1Hatusyoriid As String
    Public HatuSyori1SyussoTosu As String
    Public HatuSyori1KettoNum As String
    Public HatuSyori1Bamei As String
    Public HatuSyori2Hatusyoriid As String
    Public HatuSyori2SyussoTosu As String
    Public HatuSyori2KettoNum As String
    Public HatuSyori2Bamei As String
    ''' <summary>
    ''' Three SaikinJyusyo groups of nine fields follow, in the same order in every group, with
    ''' Ryakusyo10, Ryakusyo6 and Ryakusyo3 kept as separate strings.
    ''' </summary>
    Public SaikinJyusyo1SaikinJyusyoid As String
    Public SaikinJyusyo1Hondai As String
    Public SaikinJyusyo1Ryakusyo10 As String
    Public SaikinJyusyo1Ryakusyo6 As String
    Public SaikinJyusyo1Ryakusyo3 As String
    Public SaikinJyusyo1GradeCD As String
    Public SaikinJyusyo1SyussoTosu As String
    Public SaikinJyusyo1KettoNum As String
    Public SaikinJyusyo1Bamei As String
    Public SaikinJyusyo2SaikinJyusyoid As String
    Public SaikinJyusyo2Hondai As String
    Public SaikinJyusyo2Ryakusyo10 As String
    Public SaikinJyusyo2Ryakusyo6 As String
    Public SaikinJyusyo2Ryakusyo3 As String
    Public SaikinJyusyo2GradeCD As String
    Public SaikinJyusyo2SyussoTosu As String
    Public SaikinJyusyo2KettoNum As String
    Public SaikinJyusyo2Bamei As String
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

        ' Dim keys(0) sets upper bound 0, so the array holds exactly one element; a fresh array is
        ' built on every call, so a caller that changes the result does not affect later calls.
        Dim keys(0) As String
        ' The key name begins lowercase while the field is KisyuCode, so it equals the field name
        ' only under a case-insensitive comparison.
        keys(0) = "kisyuCode"
        Return keys

    End Function

End Structure

''' <summary>
''' 騎手マスタ成績情報用構造体
''' </summary>
Public Structure KISYU_SEISEKI
    ''' <summary>
    ''' Unlike KISYU, this type has no RecordSpec or DataKubun; it starts with MakeDate and
    ''' KisyuCode, then Num and SetYear, then blocks of counts.
    ''' </summary>
    Public MakeDate As String
    Public KisyuCode As String
    ''' <summary>
    ''' Num is the second name GetKeys returns, so two rows with the same KisyuCode are told apart
    ''' by this value.
    ''' </summary>
    Public Num As String
    Public SetYear As String
    Public HonSyokinHeichi As String
    Public HonSyokinSyogai As String
    Public FukaSyokinHeichi As String
    Public FukaSyokinSyogai As String
    ''' <summary>
    ''' HeichiChakukaisu and SyogaiChakukaisu are six-slot count sets, with the slot number in the
    ''' name; the same six suffixes recur in every block below.
    ''' </summary>
    Public HeichiChakukaisu1 As String
    Public HeichiChakukaisu2 As String
    Public HeichiChakukaisu3 As String
    Public HeichiChakukaisu4 As String
    Public HeichiChakukaisu5 As String
    Public HeichiChakukaisu6 As String
    Public SyogaiChakukaisu1 As String
    Public SyogaiChakukaisu2 As String
    Public SyogaiChakukaisu3 As String
    Public SyogaiChakukaisu4 As String
    Public SyogaiChakukaisu5 As String
    Public SyogaiChakukaisu6 As String
    ''' <summary>
    ''' Jyo1 through Jyo20 repeat the six-count pattern twenty times, 120 fields in all; adding or
    ''' removing a block means editing six declarations and every place that names them.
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
    Public Jyo20Chakukaisu1 As String
    Public Jyo20Chakukaisu2 As String
    Public Jyo20Chakukaisu3 As String
    Public Jyo20Chakukaisu4 As String
    Public Jyo20Chakukaisu5 As String
    Public Jyo20Chakukaisu6 As String
    ''' <summary>
    ''' Kyori1 through Kyori6 add six more blocks using the same suffix numbering as the Jyo blocks.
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

        ' Dim keys(1) sets upper bound 1, so this array has two elements, filled in order: index 0
        ' holds "kisyuCode" and index 1 holds "num".
        Dim keys(1) As String
        keys(0) = "kisyuCode"
        ' As with the first key, "num" is lowercase while the field is Num, so it matches the
        ' field name only if case is ignored.
        keys(1) = "num"
        Return keys

    End Function

End Structure
End Namespace
