' Loads program settings from an XML file by deserializing clsSetting and copying its fields onto
' a new EveryDBSetting. Password and both connection strings pass through DecryptPassword, so the
' file may hold them either encrypted or plain. Any load failure surfaces as an EveryDBException,
' and the file stream is closed on every path.
Imports System.IO
Imports System.Xml.Serialization

Namespace Util
''' <summary>
''' 設定
''' </summary>
Public Class EveryDBSetting

    ''' <summary>
    ''' 復号
    ''' </summary>
    Private Shared Function DecryptPassword(ByVal input As String) As String
        Try
            ' Decrypts with EveryDBCrypt using a fixed key; the result counts as valid only when
            ' it starts with a fixed 10-character marker.
            Dim output = EveryDBCrypt.DecryptString(input, "EVERYDB")
            '文字列のチェック
            If output.StartsWith("CATTLE2000") Then
                ' Strips the 10-character marker, so a decrypted value of the marker followed by
                ' "abc" yields "abc".
                Return output.Remove(0, 10)
            Else
                ' Without the marker the input is taken to be plain text already and is returned
                ' unchanged.
                Return input
            End If
        Catch ex As Exception
            ' A decryption error is also treated as plain text, so an unencrypted value never
            ' stops loading.
            Return input
        End Try

    End Function

    ''' <summary>
    ''' 設定ファイルから設定をロードします。
    ''' </summary>
    Public Shared Function Load(ByVal xmlPath As String) As EveryDBSetting
        ' Declared outside the Try so that Finally can close it even when deserialization throws.
        Dim fs As FileStream = Nothing
        Try
            Dim serializer = New XmlSerializer(GetType(clsSetting))
            ' FileMode.Open throws if the file does not exist; the Catch below turns that into an
            ' EveryDBException.
            fs = New FileStream(xmlPath, FileMode.Open)
            Dim xmlSetting = CType(serializer.Deserialize(fs), clsSetting)
            Dim setting As New EveryDBSetting()
            setting.ListNormal = xmlSetting.listNormal
            setting.ListThisweek = xmlSetting.listThisweek
            setting.ListSetup = xmlSetting.listSetup
            setting.ListSpeed = xmlSetting.listSpeed
            setting.LOption = xmlSetting.lOption
            setting.FromTime = xmlSetting.fromTime
            setting.BetweenNormal = xmlSetting.betweenNormal

            setting.DbType = xmlSetting.dbType
            setting.Server = xmlSetting.server
            setting.Port = xmlSetting.port
            setting.Database = xmlSetting.database
            setting.DataSource = xmlSetting.dataSource
            setting.User = xmlSetting.user
            setting.Password = DecryptPassword(xmlSetting.password)
            setting.FilePath = xmlSetting.filePath
            setting.Dsn = xmlSetting.dsn
            setting.Encode = xmlSetting.encode
            ' ConnectString is the value that EveryDBGetAdapter and EveryDBGetConnection use to
            ' connect.
            setting.ConnectString = DecryptPassword(xmlSetting.connectString)
            setting.ConnectStringDb = DecryptPassword(xmlSetting.connectStringDb)
            setting.IsOriginal = xmlSetting.isOriginal
            setting.OriginalStr = xmlSetting.originalStr
            Return setting

        Catch ex As Exception
            ' Appends the underlying message so that the cause stays visible to the caller.
            Throw New EveryDBException("設定ファイルの読込に失敗しました。 " & ex.Message)
        Finally
            Try
                ' Close errors are swallowed so they cannot replace the returned setting or the
                ' EveryDBException being thrown.
                If fs IsNot Nothing Then fs.Close()
            Catch ex As Exception
            End Try
        End Try
    End Function

    Public ListNormal As Boolean()      '一般設定
    Public ListThisweek As Boolean()    '今週の設定
    Public ListSetup As Boolean()       '設定時刻
    Public ListSpeed As Boolean()       '速報抹消区分

    Public LOption As Integer         '単発
    Public FromTime As String()         '開始時刻
    Public BetweenNormal As Integer        '一般処理間隔

    ''' <summary>
    ''' Matched against Code.EveryDBDbType values by the Sql helpers; any unmatched value is treated
    ''' as ODBC.
    ''' </summary>
    Public DbType As Integer
    Public Server As String
    Public Port As String
    Public Database As String
    Public DataSource As String
    Public User As String
    Public Password As String
    Public FilePath As String
    Public Dsn As String
    Public Encode As Integer
    Public ConnectString As String      'データベース作成用
    Public ConnectStringDb As String    '対象DB用接続文字列

    Public IsOriginal As Boolean        'オリジナル設定用文字列
    Public OriginalStr As String        'オリジナル設定用文字列

    '*****************************************************
    'Xml保存用クラス
    '*****************************************************
    Public Class clsSetting
        ''' <summary>
        ''' Serialized shape of the XML file; XmlSerializer maps elements by these lower-case field
        ''' names, so renaming one breaks reading of existing files.
        ''' </summary>
        Public listNormal As Boolean()      '一般設定
        Public listThisweek As Boolean()    '今週の設定
        Public listSetup As Boolean()       '設定時刻
        Public listSpeed As Boolean()       '速報抹消区分

        Public lOption As Integer         '単発
        Public fromTime As String()         '開始時刻
        Public betweenNormal As Integer        '一般処理間隔

        Public dbType As Integer
        Public server As String
        Public port As String
        Public database As String
        Public dataSource As String
        Public user As String
        Public password As String
        Public filePath As String
        Public dsn As String
        Public encode As Integer
        Public isTrust As Boolean
        Public connectString As String      'データベース作成用
        Public connectStringDb As String    '対象DB用接続文字列

        Public isOriginal As Boolean        'オリジナル設定用文字列
        Public originalStr As String        'オリジナル設定用文字列
    End Class

End Class

End Namespace
