Imports System.Data.Common
Imports EveryDB.Sql
Imports EveryDB.Util

' The database tests share the test database, so no two tests run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test database: PostgreSQL with the schema of 001_EveryDB/src/Sql/EveryDB.sql.
''' </summary>
Public Module TestDb

    Public ReadOnly ConnectString As String =
        If(Environment.GetEnvironmentVariable("EVERYDB_TEST_CONNECTION"), "Host=localhost;Username=everydb;Password=everydb;Database=everydb")

    Public Function Setting() As EveryDBSetting
        Return New EveryDBSetting With {.DbType = 5, .ConnectString = ConnectString}
    End Function

    ''' <summary>
    ''' Writes a settings file, in the form that EveryDBSetting.Load reads, and returns its path.
    ''' </summary>
    Public Function WriteSetting(ByVal password As String, ByVal connectString As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllText(path,
            "<?xml version=""1.0""?><clsSetting><dbType>5</dbType>" &
            "<password>" & password & "</password>" &
            "<connectString>" & connectString & "</connectString></clsSetting>")
        Return path
    End Function

    ''' <summary>
    ''' Opens a connection the way the program does, and empties the given tables.
    ''' </summary>
    Public Function Open(ByVal ParamArray tables As String()) As DbConnection
        Dim conn As DbConnection = EveryDBGetConnection.create(Setting())
        conn.Open()
        For Each table In tables
            Using cmd = conn.CreateCommand()
                cmd.CommandText = "DELETE FROM " & table
                cmd.ExecuteNonQuery()
            End Using
        Next
        Return conn
    End Function

    ''' <summary>
    ''' Inserts one row with a parameterized INSERT: every field of the table's structure, the given
    ''' values and "" for the rest.
    ''' </summary>
    Public Sub Insert(ByVal conn As DbConnection, ByVal table As String, ByVal values As Dictionary(Of String, String))
        Dim fields = GetType(EveryDBSetting).Assembly.GetType("EveryDB.Struct." & table).GetFields()
        Using cmd = conn.CreateCommand()
            cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(",", fields.Select(Function(f) f.Name)) &
                ") VALUES (" & String.Join(",", fields.Select(Function(f, i) "@p" & i)) & ")"
            For i = 0 To fields.Length - 1
                Dim p = cmd.CreateParameter()
                p.ParameterName = "p" & i
                p.Value = If(values.ContainsKey(fields(i).Name), values(fields(i).Name), "")
                cmd.Parameters.Add(p)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
