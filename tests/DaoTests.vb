Imports System.Data.Common
Imports EveryDB.Code
Imports EveryDB.Sql
Imports EveryDB.Struct
Imports EveryDB.Util

''' <summary>
''' Jobs 5, 6 and 7 on the test database.
''' </summary>
Public Class DaoTests

    ''' <summary>
    ''' For each name from EveryDBTable.GetList, the structure of the same name in EveryDB.Struct is
    ''' found by reflection. One row holding a distinct value in every field is inserted. The
    ''' matching SelectXxx method is then called with an empty structure as the example, so exactly
    ''' that row must come back with each field in its place.
    ''' </summary>
    <Fact>
    Public Sub EveryTableReadsBackEveryField()
        For Each table In EveryDBTable.GetList()
            Dim type = GetType(EveryDBDao).Assembly.GetType("EveryDB.Struct." & table)
            ' Each value is the table name followed by the field's index, for example "UMA0" for
            ' the first field of UMA. Because every field gets a different value, a column read
            ' into the wrong field fails the comparison.
            Dim values = type.GetFields().Select(Function(f, i) New With {f.Name, .Value = table & i}).
                ToDictionary(Function(v) v.Name, Function(v) v.Value)
            Using conn = Open(table)
                Insert(conn, table, values)
                ' The method is picked by name and by its exact parameter types, the structure and
                ' a Boolean, so the overload with start and count is not chosen. The result is
                ' handled as a plain Array because its element type differs per table.
                Dim rows = CType(GetType(EveryDBDao).GetMethod("Select" & table, {type, GetType(Boolean)}).
                    Invoke(New EveryDBDao(conn), {Activator.CreateInstance(type), True}), Array)
                Assert.Equal(1, rows.Length)
                For Each field In type.GetFields()
                    ' CODE_TABLE's Code and Name6 are not read by SelectCODE_TABLE.
                    Dim expected = If(table = "CODE_TABLE" AndAlso {"Code", "Name6"}.Contains(field.Name), Nothing, values(field.Name))
                    ' Object.Equals also handles the Nothing expected for CODE_TABLE's unread
                    ' fields. The message names the table and field that failed.
                    Assert.True(Object.Equals(expected, field.GetValue(rows.GetValue(0))), table & "." & field.Name)
                Next
            End Using
        Next
    End Sub

    ''' <summary>
    ''' The horses go in out of key order (0001, 0003, 0002), so the ordering tests can tell sorting
    ''' apart from insertion order. "O'Neil" puts a single quote into a filtered value, and the
    ''' birth dates rise with the number.
    ''' </summary>
    Private Shared Function OpenThreeHorses() As DbConnection
        Dim conn = Open("UMA")
        Insert(conn, "UMA", New Dictionary(Of String, String) From {{"KettoNum", "0001"}, {"Bamei", "A"}, {"BirthDate", "20050401"}})
        Insert(conn, "UMA", New Dictionary(Of String, String) From {{"KettoNum", "0003"}, {"Bamei", "O'Neil"}, {"BirthDate", "20070401"}})
        Insert(conn, "UMA", New Dictionary(Of String, String) From {{"KettoNum", "0002"}, {"Bamei", "B"}, {"BirthDate", "20060401"}})
        Return conn
    End Function

    ''' <summary>
    ''' Gives the keys in result order, for example "0001,0002,0003".
    ''' </summary>
    Private Shared Function KettoNums(ByVal horses As UMA()) As String
        Return String.Join(",", horses.Select(Function(h) h.KettoNum))
    End Function

    ''' <summary>
    ''' True sorts the rows ascending and False descending. A plain value in the example filters by
    ''' equality. A value of the form "{&gt;=:20060101}" becomes a comparison, so only the horses
    ''' born in 2006 and 2007 are left.
    ''' </summary>
    <Fact>
    Public Sub CreateSqlFiltersAndOrdersByTheExample()
        Using conn = OpenThreeHorses()
            Dim dao As New EveryDBDao(conn)
            Assert.Equal("0001,0002,0003", KettoNums(dao.SelectUMA(New UMA, True)))
            Assert.Equal("0003,0002,0001", KettoNums(dao.SelectUMA(New UMA, False)))
            Assert.Equal("0002", KettoNums(dao.SelectUMA(New UMA With {.Bamei = "B"}, True)))
            Assert.Equal("0003", KettoNums(dao.SelectUMA(New UMA With {.Bamei = "O'Neil"}, True)))
            Assert.Equal("0002,0003", KettoNums(dao.SelectUMA(New UMA With {.BirthDate = "{>=:20060101}"}, True)))
        End Using
    End Sub

    ''' <summary>
    ''' The start and count are applied to the ordered rows: start 1 with count 2 skips 0001 and
    ''' returns 0002 and 0003. A count of 0 is expected to give Nothing rather than an empty array.
    ''' </summary>
    <Fact>
    Public Sub SelectReturnsTheSliceFromStartAndCount()
        Using conn = OpenThreeHorses()
            Dim dao As New EveryDBDao(conn)
            Assert.Equal("0002,0003", KettoNums(dao.SelectUMA(New UMA, 1, 2, True)))
            Assert.Null(dao.SelectUMA(New UMA, 0, 0, True))
        End Using
    End Sub

    ''' <summary>
    ''' The statement runs through an adapter built from Setting(). A malformed statement must come
    ''' back as EveryDBException carrying the fixed message prefix, not as the provider's own
    ''' exception.
    ''' </summary>
    <Fact>
    Public Sub ExceuteByAdapterFillsADataTable()
        Using conn = OpenThreeHorses()
            Dim dao As New EveryDBDao(conn)
            Dim table = dao.ExceuteByAdapter("SELECT KettoNum FROM UMA ORDER BY KettoNum", Setting())
            Assert.Equal({"0001", "0002", "0003"}, table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            Dim ex = Assert.Throws(Of EveryDBException)(Function() dao.ExceuteByAdapter("SELEC broken", Setting()))
            Assert.StartsWith("EveryDBのSQL実行でエラーが発生しました。", ex.Message)
        End Using
    End Sub

    ''' <summary>
    ''' Types 1 and 2 both map to SqlClient, and types 3 and 6 both map to ODBC. The connection, and
    ''' the connection of the adapter's select command, must each keep the given string unchanged.
    ''' None of these connections is opened, so those servers need not exist.
    ''' </summary>
    <Fact>
    Public Sub EachDbTypeGetsItsProvider()
        Dim cases = New Dictionary(Of Integer, String()) From {
            {1, {"SqlConnection", "SqlDataAdapter", "Server=localhost;Database=everydb"}},
            {2, {"SqlConnection", "SqlDataAdapter", "Server=localhost;Database=everydb"}},
            {3, {"OdbcConnection", "OdbcDataAdapter", "Dsn=everydb"}},
            {4, {"OracleConnection", "OracleDataAdapter", "Data Source=everydb"}},
            {5, {"NpgsqlConnection", "NpgsqlDataAdapter", "Host=localhost;Database=everydb"}},
            {6, {"OdbcConnection", "OdbcDataAdapter", "Dsn=everydb"}}}
        For Each c In cases
            Dim setting As New EveryDBSetting With {.DbType = c.Key, .ConnectString = c.Value(2)}
            Dim conn = EveryDBGetConnection.create(setting)
            Dim adapter = EveryDBGetAdapter.create("SELECT 1", setting)
            Assert.Equal(c.Value(0), conn.GetType().Name)
            Assert.Equal(c.Value(1), adapter.GetType().Name)
            Assert.Equal(c.Value(2), conn.ConnectionString)
            Assert.Equal(c.Value(2), adapter.SelectCommand.Connection.ConnectionString)
        Next
    End Sub

End Class
