Namespace Struct
''' <summary>
''' CODEテーブル構造体
''' </summary>
''' <remarks></remarks>
Public Structure CODE_TABLE
    '**********************************************************************************************
    '0x000  [レコード識別子]
    '0x002  [コード区分]
    '0x004  [コード]
    '0x007  [名称]
    '0x017  [予備]
    '**********************************************************************************************
    Public Code As String           'コード
    Public Val As String            '区分値（不要）
    Public Name1 As String          '名称1
    Public Name2 As String          '名称2
    Public Name3 As String          '名称3
    Public Name4 As String          '名称4
    Public Name5 As String          '名称5
    Public Name6 As String          '名称6

    ''' <summary>
    ''' These key names keep the field casing, unlike the race structures, and they name Val and
    ''' Name1 rather than Code.
    ''' </summary>
    Public Shared Function GetKeys() As String()
        Return New String() {"Val", "Name1"}
    End Function

End Structure
End Namespace
