' Builds a provider-specific data adapter for a select statement, choosing the provider from the
' DbType of a loaded EveryDBSetting.
Imports EveryDB.Util

Namespace Sql
''' <summary>
''' DBヘルパークラス
''' </summary>
Public Class EveryDBGetAdapter

    ''' <summary>
    ''' アダプタの作成
    ''' </summary>
    ''' <param name="sqlStr">select文</param>
    ''' <returns>アダプタオブジェクト</returns>
    Public Shared Function create(ByVal sqlStr As String, ByVal setting As EveryDBSetting) As System.Data.Common.DbDataAdapter
        ' Any DbType value not matched below, including unknown numbers, falls through to ODBC, so
        ' a bad setting yields an ODBC adapter rather than an error.
        Select Case setting.DbType
            Case Code.EveryDBDbType.DB_TYPE_SQL  'SQL Server
                ' The connection is built from ConnectString, not ConnectStringDb, and is left
                ' closed; Fill on the returned adapter opens and closes it as needed, and the
                ' caller owns disposing it.
                Dim conn = New SqlClient.SqlConnection(setting.ConnectString)
                Dim command = New SqlClient.SqlCommand(sqlStr, conn)
                Return New SqlClient.SqlDataAdapter(command)
            ' Builds exactly the same objects as the SQL Server case, so any difference between
            ' the two types must come from the connection string.
            Case Code.EveryDBDbType.DB_TYPE_EXPRESS  'SQL Server(TRUST)
                Dim conn = New SqlClient.SqlConnection(setting.ConnectString)
                Dim command = New SqlClient.SqlCommand(sqlStr, conn)
                Return New SqlClient.SqlDataAdapter(command)
            Case Code.EveryDBDbType.DB_TYPE_ORACLE  'Oracle
                Dim conn = New OracleClient.OracleConnection(setting.ConnectString)
                Dim command = New OracleClient.OracleCommand(sqlStr, conn)
                Return New OracleClient.OracleDataAdapter(command)
            Case Code.EveryDBDbType.DB_TYPE_POSGRE  'PostgreSQL
                Dim conn = New Npgsql.NpgsqlConnection(setting.ConnectString)
                Dim command = New Npgsql.NpgsqlCommand(sqlStr, conn)
                Return New Npgsql.NpgsqlDataAdapter(command)
            Case Else   'ODBC
                Dim conn = New Odbc.OdbcConnection(setting.ConnectString)
                Dim command = New Odbc.OdbcCommand(sqlStr, conn)
                Return New Odbc.OdbcDataAdapter(command)
        End Select
    End Function

End Class
End Namespace
