Imports EveryDB.Util

''' <summary>
''' Job 4: loading the settings file.
''' </summary>
Public Class SettingTests

    ''' <summary>
    ''' Load is expected to recognise the encrypted value and give only "secret". The DbType of 5
    ''' comes from the fixed XML that WriteSetting writes.
    ''' </summary>
    <Fact>
    Public Sub LoadDecryptsTheMarkedPassword()
        ' AES cipher text of "CATTLE2000secret" under the key "EVERYDB".
        Dim setting = EveryDBSetting.Load(WriteSetting("NzvqE8sRBovV8J/OiTChHmSXPuD81S5tW8zuIzOye/s=", "Host=localhost"))
        Assert.Equal("secret", setting.Password)
        Assert.Equal(5, setting.DbType)
    End Sub

    <Fact>
    Public Sub LoadKeepsPlainValues()
        ' A value not in the encrypted form is kept exactly as written.
        Dim setting = EveryDBSetting.Load(WriteSetting("plain", "Host=localhost;Database=everydb"))
        Assert.Equal("plain", setting.Password)
        Assert.Equal("Host=localhost;Database=everydb", setting.ConnectString)
    End Sub

    <Fact>
    Public Sub LoadOfAMissingFileRaisesEveryDBException()
        ' A missing file must come back as EveryDBException with the fixed prefix, not as an IO
        ' exception.
        Dim ex = Assert.Throws(Of EveryDBException)(Function() EveryDBSetting.Load("/nonexistent/setting.xml"))
        Assert.StartsWith("設定ファイルの読込に失敗しました。", ex.Message)
    End Sub

End Class
