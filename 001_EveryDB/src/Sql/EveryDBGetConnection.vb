' Creates an unopened provider connection chosen by EveryDBSetting.DbType and gives it
' ConnectString; callers open, use and dispose it.
Imports EveryDB.Util

Namespace Sql
''' <summary>
''' DBヘルパークラス
''' </summary>
Public Class EveryDBGetConnection

    Public Shared Function create(ByVal setting As EveryDBSetting) As System.Data.Common.DbConnection
        Dim conn As System.Data.Common.DbConnection
        ' Unmatched DbType values fall to ODBC, the same mapping as EveryDBGetAdapter.create, so
        ' the two should change together.
        Select Case setting.DbType
            Case Code.EveryDBDbType.DB_TYPE_SQL  'SQL Server
                conn = New SqlClient.SqlConnection()
            Case Code.EveryDBDbType.DB_TYPE_EXPRESS  'SQL Server(TRUST)
                conn = New SqlClient.SqlConnection()
            Case Code.EveryDBDbType.DB_TYPE_ORACLE  'Oracle
                conn = New OracleClient.OracleConnection()
            Case Code.EveryDBDbType.DB_TYPE_POSGRE  'PostgreSQL
                conn = New Npgsql.NpgsqlConnection()
            Case Else   'ODBC
                conn = New Odbc.OdbcConnection()
        End Select
        ' Set after the Select so that every branch shares one assignment.
        conn.ConnectionString = setting.ConnectString
        Return conn

    End Function

End Class
End Namespace
