' Holds one record as public String fields and adds two methods: EditSeiseki, which reads only the
' six SogoChakukaisu fields and turns them into a dash-separated summary, and a Shared GetKeys
' naming the key field. Because every field is a String that starts as Nothing, EditSeiseki works
' only after those six fields hold integer text. It reads fields without changing them, so calling
' it on a copy of the structure gives the same result.
Namespace Struct

''' <summary>
''' 競争馬マスタ用構造体
''' </summary>
''' <remarks>
''' すべての項目を文字列で定義
''' </remarks>
Public Structure UMA
    Public RecordSpec As String
    Public DataKubun As String
    Public MakeDate As String
    Public KettoNum As String
    Public DelKubun As String
    Public RegDate As String
    Public DelDate As String
    Public BirthDate As String
    Public Bamei As String
    Public BameiKana As String
    Public BameiEng As String
    Public ZaikyuFlag As String
    Public Reserved As String
    Public UmaKigoCD As String
    Public SexCD As String
    Public HinsyuCD As String
    Public KeiroCD As String
    ''' <summary>
    ''' Ketto3Info comes as fourteen numbered pairs, each HansyokuNum declared just before the Bamei
    ''' with the same index; the index is part of the field name.
    ''' </summary>
    Public Ketto3InfoHansyokuNum1 As String
    Public Ketto3InfoBamei1 As String
    Public Ketto3InfoHansyokuNum2 As String
    Public Ketto3InfoBamei2 As String
    Public Ketto3InfoHansyokuNum3 As String
    Public Ketto3InfoBamei3 As String
    Public Ketto3InfoHansyokuNum4 As String
    Public Ketto3InfoBamei4 As String
    Public Ketto3InfoHansyokuNum5 As String
    Public Ketto3InfoBamei5 As String
    Public Ketto3InfoHansyokuNum6 As String
    Public Ketto3InfoBamei6 As String
    Public Ketto3InfoHansyokuNum7 As String
    Public Ketto3InfoBamei7 As String
    Public Ketto3InfoHansyokuNum8 As String
    Public Ketto3InfoBamei8 As String
    Public Ketto3InfoHansyokuNum9 As String
    Public Ketto3InfoBamei9 As String
    Public Ketto3InfoHansyokuNum10 As String
    Public Ketto3InfoBamei10 As String
    Public Ketto3InfoHansyokuNum11 As String
    Public Ketto3InfoBamei11 As String
    Public Ketto3InfoHansyokuNum12 As String
    Public Ketto3InfoBamei12 As String
    Public Ketto3InfoHansyokuNum13 As String
    Public Ketto3InfoBamei13 As String
    Public Ketto3InfoHansyokuNum14 As String
    Public Ketto3InfoBamei14 As String
    Public TozaiCD As String
    Public ChokyosiCode As String
    Public ChokyosiRyakusyo As String
    Public Syotai As String
    Public BreederCode As String
    Public BreederName As String
    Public SanchiName As String
    Public BanusiCode As String
    Public BanusiName As String
    ''' <summary>
    ''' The six Ruikei amounts are held as text, split between Heichi and Syogai; the first is
    ''' spelled Heiti and the rest Heichi, and code must use each spelling exactly as declared.
    ''' </summary>
    Public RuikeiHonsyoHeiti As String
    Public RuikeiHonsyoSyogai As String
    Public RuikeiFukaHeichi As String
    Public RuikeiFukaSyogai As String
    Public RuikeiSyutokuHeichi As String
    Public RuikeiSyutokuSyogai As String
    ''' <summary>
    ''' These six are the only fields EditSeiseki reads; each must hold text Integer.Parse accepts,
    ''' or that method throws.
    ''' </summary>
    Public SogoChakukaisu1 As String
    Public SogoChakukaisu2 As String
    Public SogoChakukaisu3 As String
    Public SogoChakukaisu4 As String
    Public SogoChakukaisu5 As String
    Public SogoChakukaisu6 As String
    ''' <summary>
    ''' Chuo, Ba1 to Ba7, Jyotai1 to Jyotai12 and Kyori1 to Kyori6 repeat the same six-count shape,
    ''' 26 blocks and 156 fields in all.
    ''' </summary>
    Public ChuoChakukaisu1 As String
    Public ChuoChakukaisu2 As String
    Public ChuoChakukaisu3 As String
    Public ChuoChakukaisu4 As String
    Public ChuoChakukaisu5 As String
    Public ChuoChakukaisu6 As String
    Public Ba1Chakukaisu1 As String
    Public Ba1Chakukaisu2 As String
    Public Ba1Chakukaisu3 As String
    Public Ba1Chakukaisu4 As String
    Public Ba1Chakukaisu5 As String
    Public Ba1Chakukaisu6 As String
    Public Ba2Chakukaisu1 As String
    Public Ba2Chakukaisu2 As String
    Public Ba2Chakukaisu3 As String
    Public Ba2Chakukaisu4 As String
    Public Ba2Chakukaisu5 As String
    Public Ba2Chakukaisu6 As String
    Public Ba3Chakukaisu1 As String
    Public Ba3Chakukaisu2 As String
    Public Ba3Chakukaisu3 As String
    Public Ba3Chakukaisu4 As String
    Public Ba3Chakukaisu5 As String
    Public Ba3Chakukaisu6 As String
    Public Ba4Chakukaisu1 As String
    Public Ba4Chakukaisu2 As String
    Public Ba4Chakukaisu3 As String
    Public Ba4Chakukaisu4 As String
    Public Ba4Chakukaisu5 As String
    Public Ba4Chakukaisu6 As String
    Public Ba5Chakukaisu1 As String
    Public Ba5Chakukaisu2 As String
    Public Ba5Chakukaisu3 As String
    Public Ba5Chakukaisu4 As String
    Public Ba5Chakukaisu5 As String
    Public Ba5Chakukaisu6 As String
    Public Ba6Chakukaisu1 As String
    Public Ba6Chakukaisu2 As String
    Public Ba6Chakukaisu3 As String
    Public Ba6Chakukaisu4 As String
    Public Ba6Chakukaisu5 As String
    Public Ba6Chakukaisu6 As String
    Public Ba7Chakukaisu1 As String
    Public Ba7Chakukaisu2 As String
    Public Ba7Chakukaisu3 As String
    Public Ba7Chakukaisu4 As String
    Public Ba7Chakukaisu5 As String
    Public Ba7Chakukaisu6 As String
    Public Jyotai1Chakukaisu1 As String
    Public Jyotai1Chakukaisu2 As String
    Public Jyotai1Chakukaisu3 As String
    Public Jyotai1Chakukaisu4 As String
    Public Jyotai1Chakukaisu5 As String
    Public Jyotai1Chakukaisu6 As String
    Public Jyotai2Chakukaisu1 As String
    Public Jyotai2Chakukaisu2 As String
    Public Jyotai2Chakukaisu3 As String
    Public Jyotai2Chakukaisu4 As String
    Public Jyotai2Chakukaisu5 As String
    Public Jyotai2Chakukaisu6 As String
    Public Jyotai3Chakukaisu1 As String
    Public Jyotai3Chakukaisu2 As String
    Public Jyotai3Chakukaisu3 As String
    Public Jyotai3Chakukaisu4 As String
    Public Jyotai3Chakukaisu5 As String
    Public Jyotai3Chakukaisu6 As String
    Public Jyotai4Chakukaisu1 As String
    Public Jyotai4Chakukaisu2 As String
    Public Jyotai4Chakukaisu3 As String
    Public Jyotai4Chakukaisu4 As String
    Public Jyotai4Chakukaisu5 As String
    Public Jyotai4Chakukaisu6 As String
    Public Jyotai5Chakukaisu1 As String
    Public Jyotai5Chakukaisu2 As String
    Public Jyotai5Chakukaisu3 As String
    Public Jyotai5Chakukaisu4 As String
    Public Jyotai5Chakukaisu5 As String
    Public Jyotai5Chakukaisu6 As String
    Public Jyotai6Chakukaisu1 As String
    Public Jyotai6Chakukaisu2 As String
    Public Jyotai6Chakukaisu3 As String
    Public Jyotai6Chakukaisu4 As String
    Public Jyotai6Chakukaisu5 As String
    Public Jyotai6Chakukaisu6 As String
    Public Jyotai7Chakukaisu1 As String
    Public Jyotai7Chakukaisu2 As String
    Public Jyotai7Chakukaisu3 As String
    Public Jyotai7Chakukaisu4 As String
    Public Jyotai7Chakukaisu5 As String
    Public Jyotai7Chakukaisu6 As String
    Public Jyotai8Chakukaisu1 As String
    Public Jyotai8Chakukaisu2 As String
    Public Jyotai8Chakukaisu3 As String
    Public Jyotai8Chakukaisu4 As String
    Public Jyotai8Chakukaisu5 As String
    Public Jyotai8Chakukaisu6 As String
    Public Jyotai9Chakukaisu1 As String
    Public Jyotai9Chakukaisu2 As String
    Public Jyotai9Chakukaisu3 As String
    Public Jyotai9Chakukaisu4 As String
    Public Jyotai9Chakukaisu5 As String
    Public Jyotai9Chakukaisu6 As String
    Public Jyotai10Chakukaisu1 As String
    Public Jyotai10Chakukaisu2 As String
    Public Jyotai10Chakukaisu3 As String
    Public Jyotai10Chakukaisu4 As String
    Public Jyotai10Chakukaisu5 As String
    Public Jyotai10Chakukaisu6 As String
    Public Jyotai11Chakukaisu1 As String
    Public Jyotai11Chakukaisu2 As String
    Public Jyotai11Chakukaisu3 As String
    Public Jyotai11Chakukaisu4 As String
    Public Jyotai11Chakukaisu5 As String
    Public Jyotai11Chakukaisu6 As String
    Public Jyotai12Chakukaisu1 As String
    Public Jyotai12Chakukaisu2 As String
    Public Jyotai12Chakukaisu3 As String
    Public Jyotai12Chakukaisu4 As String
    Public Jyotai12Chakukaisu5 As String
    Public Jyotai12Chakukaisu6 As String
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
    ''' Kyakusitu is a four-slot set, not six like the count blocks above it.
    ''' </summary>
    Public Kyakusitu1 As String
    Public Kyakusitu2 As String
    Public Kyakusitu3 As String
    Public Kyakusitu4 As String
    ''' <summary>
    ''' RaceCount is a separate String, not derived from or checked against the count fields, and
    ''' EditSeiseki does not use it.
    ''' </summary>
    Public RaceCount As String

    ''' <summary>
    ''' 総合着回数における、各着回数の文字列を 1着-2着-3着-着外 のようにボックシング済みで返す
    ''' </summary>
    Function EditSeiseki()

        ' s starts empty and each piece is appended in order, so the result has three separator
        ' dashes between four numbers.
        Dim s As String = ""
        ' Integer.Parse uses the current culture and default integer style, allowing surrounding
        ' whitespace and a leading sign; it throws ArgumentNullException for Nothing,
        ' FormatException for empty or non-digit text and OverflowException beyond Integer range,
        ' and none is caught here, so one bad field fails the whole call.
        Dim n1 As Integer = Integer.Parse(SogoChakukaisu1)
        Dim n2 As Integer = Integer.Parse(SogoChakukaisu2)
        Dim n3 As Integer = Integer.Parse(SogoChakukaisu3)
        Dim n4 As Integer = Integer.Parse(SogoChakukaisu4)
        Dim n5 As Integer = Integer.Parse(SogoChakukaisu5)
        Dim n6 As Integer = Integer.Parse(SogoChakukaisu6)

        ' The #0 format writes at least one digit and drops leading zeros, so fields "003", "001"
        ' and "000" become 3, 1 and 0.
        s &= String.Format("{0:#0}", n1) & "-"
        s &= String.Format("{0:#0}", n2) & "-"
        s &= String.Format("{0:#0}", n3) & "-"
        ' The last three counts are summed into one figure: with "002", "001" and "004" this
        ' writes 7, so the earlier example yields "3-1-0-7".
        s &= String.Format("{0:#0}", n4 + n5 + n6)

        ' The function has no As clause, so its declared type is Object and the String built here
        ' reaches callers as Object.
        Return s

    End Function

    ''' <summary>
    ''' キーのリストを返す
    ''' </summary>
    Shared Function GetKeys() As String()

        ' Returns a new one-element array holding "kettoNum", which begins lowercase while the
        ' field is KettoNum.
        Dim keys(0) As String
        keys(0) = "kettoNum"
        Return keys

    End Function

End Structure
End Namespace
