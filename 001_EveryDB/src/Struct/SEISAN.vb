' Holds one record as public String fields, plus a Shared GetKeys that returns a new one-element
' array naming its key field.
Namespace Struct

''' <summary>
''' 生産者マスタ構造体
''' </summary>
Public Structure SEISAN
    Public RecordSpec As String
    Public DataKubun As String
    Public MakeDate As String
    Public BreederCode As String
    Public BreederName_Co As String
    Public BreederName As String
    Public BreederNameKana As String
    Public BreederNameEng As String
    Public Address As String
    ''' <summary>
    ''' The H_ and R_ groups have the same nine-field shape, a SetYear, two amounts and six counts,
    ''' and differ only by prefix.
    ''' </summary>
    Public H_SetYear As String
    Public H_HonSyokinTotal As String
    Public H_FukaSyokin As String
    Public H_ChakuKaisu1 As String
    Public H_ChakuKaisu2 As String
    Public H_ChakuKaisu3 As String
    Public H_ChakuKaisu4 As String
    Public H_ChakuKaisu5 As String
    Public H_ChakuKaisu6 As String
    Public R_SetYear As String
    Public R_HonSyokinTotal As String
    Public R_FukaSyokin As String
    Public R_ChakuKaisu1 As String
    Public R_ChakuKaisu2 As String
    Public R_ChakuKaisu3 As String
    Public R_ChakuKaisu4 As String
    Public R_ChakuKaisu5 As String
    Public R_ChakuKaisu6 As String

    ''' <summary>
    ''' キーのリストを返す
    ''' </summary>
    Shared Function GetKeys() As String()

        ' Returns "breederCode", which begins lowercase while the field is BreederCode.
        Dim keys(0) As String
        keys(0) = "breederCode"
        Return keys

    End Function

End Structure
End Namespace
