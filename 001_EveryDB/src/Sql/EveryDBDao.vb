Imports System.Data.Common
Imports EveryDB.Util
Imports EveryDB.Struct

Namespace Sql
''' <summary>
''' EveryDBDao reads rows from one table per record type into typed arrays over a caller-supplied
''' connection. Each paged Select method gets its SQL from CreateSql. CreateSql builds the text by
''' reflection over the parameter object's runtime type and its public fields. The method then
''' copies each row in the requested window into a new record by column ordinal. The two-argument
''' overloads forward with start 0 and cnt Integer.MaxValue. ExceuteByAdapter runs arbitrary SQL
''' through an adapter built from a setting object and never touches the stored connection.
''' </summary>
Public Class EveryDBDao

    ''' <summary>
    ''' Connection shared by every Select method through CreateCommand. Nothing in this class opens,
    ''' closes or disposes it, so the caller owns its lifetime. The caller must open it before any
    ''' Select call, because ExecuteReader needs an open connection.
    ''' </summary>
    Dim lcon As DbConnection

    Public Sub New(ByVal con As DbConnection)
        ' Only the reference is kept and it is not checked. A Nothing connection surfaces later,
        ' as an exception at the first CreateCommand in a Select method.
        lcon = con
    End Sub

    ''' <summary>
    ''' CODE_TABLEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectCODE_TABLE(ByVal param As CODE_TABLE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As CODE_TABLE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As CODE_TABLE
        ' Starting at -1 means the first successful Read makes it 0. count is therefore the
        ' zero-based position of the current row in the ordered result, which is what start is
        ' compared against.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' CreateSql yields "SELECT * FROM CODE_TABLE", plus one condition for each non-empty
            ' public field of param. It then adds ORDER BY over the keys from CODE_TABLE.GetKeys,
            ' all in the direction set by isAsc. The paging window below is applied to this order,
            ' so the same start and cnt give different rows when isAsc flips.
            cmd.CommandText = CreateSql(param, isAsc)
            ' If CreateSql or ExecuteReader throws, reader is still Nothing. The Finally guard
            ' then skips Close, and the exception reaches the caller unwrapped, because this
            ' method has no Catch.
            reader = cmd.ExecuteReader
            talist = New ArrayList
            ' The loop reads every row of the result, even after the window is filled. Rows
            ' outside the window only advance count and are never mapped.
            While reader.Read
                count += 1
                ' A row is kept when its position lies in [start, start + cnt). For example, start
                ' 10 and cnt 5 keep positions 10 to 14, the 11th to 15th rows. A negative start
                ' such as -2 with cnt 5 keeps positions 0 to 2.
                If (count >= start) And (count < start + cnt) Then
                    record = New CODE_TABLE
                    ' Columns are taken by ordinal because the query is SELECT *, so ordinal n is
                    ' the nth column of the table definition. CODE_TABLE fills ordinals 0 to 5;
                    ' reordering the table's columns would silently put values in the wrong
                    ' fields. Every column is read with GetString, so each is expected to hold
                    ' text.
                    record.Val = reader.GetString(0)
                    record.Name1 = reader.GetString(1)
                    record.Name2 = reader.GetString(2)
                    record.Name3 = reader.GetString(3)
                    record.Name4 = reader.GetString(4)
                    record.Name5 = reader.GetString(5)
                    ' A new instance is created for every kept row, so no two array elements share
                    ' one record.
                    talist.Add(record)
                End If
            End While
            ' A cnt of 0 or less gives Nothing instead of an array, although the query has already
            ' run. A positive cnt with no matching rows gives a zero-length array, so callers must
            ' handle both Nothing and empty.
            If cnt > 0 Then
                ' ToArray with the element type builds a real CODE_TABLE() array from the untyped
                ' ArrayList, which makes the DirectCast to the return type valid.
                SelectCODE_TABLE = DirectCast(talist.ToArray(GetType(CODE_TABLE)), CODE_TABLE())
            Else
                SelectCODE_TABLE = Nothing
            End If
        Finally
            ' Runs whether the loop finishes or throws, so a reader that was opened is always
            ' closed before control leaves the method.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' TOKU_RACEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectTOKU_RACE(ByVal param As TOKU_RACE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As TOKU_RACE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As TOKU_RACE
        ' -1 so that the first row read becomes position 0, matching a zero-based start.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' The table read is TOKU_RACE, taken from param's type name. Every non-empty field of
            ' param narrows the result, and rows are sorted by TOKU_RACE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            ' Failures in CreateSql or here propagate directly to the caller; reader stays
            ' Nothing, so the Finally block does nothing.
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window test on the zero-based position. For example, start 20 and cnt 10 keep
                ' positions 20 to 29; start 0 and cnt 1 keeps only the first row of the sorted
                ' result.
                If (count >= start) And (count < start + cnt) Then
                    record = New TOKU_RACE
                    ' TOKU_RACE is filled from 36 ordinals, 0 (RecordSpec) to 35 (TorokuTosu). The
                    ' SELECT * column order of the table must match these indexes exactly.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.YoubiCD = reader.GetString(9)
                    record.TokuNum = reader.GetString(10)
                    record.Hondai = reader.GetString(11)
                    record.Fukudai = reader.GetString(12)
                    record.Kakko = reader.GetString(13)
                    record.HondaiEng = reader.GetString(14)
                    record.FukudaiEng = reader.GetString(15)
                    record.KakkoEng = reader.GetString(16)
                    record.Ryakusyo10 = reader.GetString(17)
                    record.Ryakusyo6 = reader.GetString(18)
                    record.Ryakusyo3 = reader.GetString(19)
                    record.Kubun = reader.GetString(20)
                    record.Nkai = reader.GetString(21)
                    record.GradeCD = reader.GetString(22)
                    record.SyubetuCD = reader.GetString(23)
                    record.KigoCD = reader.GetString(24)
                    record.JyuryoCD = reader.GetString(25)
                    ' JyokenCD1 to JyokenCD5 take the consecutive ordinals 26 to 30. A column
                    ' added inside this block in the table would shift Kyori, TrackCD and every
                    ' later field by one.
                    record.JyokenCD1 = reader.GetString(26)
                    record.JyokenCD2 = reader.GetString(27)
                    record.JyokenCD3 = reader.GetString(28)
                    record.JyokenCD4 = reader.GetString(29)
                    record.JyokenCD5 = reader.GetString(30)
                    record.Kyori = reader.GetString(31)
                    record.TrackCD = reader.GetString(32)
                    record.CourseKubunCD = reader.GetString(33)
                    record.HandiDate = reader.GetString(34)
                    record.TorokuTosu = reader.GetString(35)
                    ' Only rows inside the window reach the list, so the array length is at most
                    ' cnt.
                    talist.Add(record)
                End If
            End While
            ' Returns Nothing for cnt of 0 or less; otherwise returns an array, which is empty
            ' when no row falls in the window.
            If cnt > 0 Then
                SelectTOKU_RACE = DirectCast(talist.ToArray(GetType(TOKU_RACE)), TOKU_RACE())
            Else
                SelectTOKU_RACE = Nothing
            End If
        Finally
            ' The reader is closed on every path where it was opened.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' TOKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectTOKU(ByVal param As TOKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As TOKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As TOKU
        ' Position counter; -1 makes the first Read land on 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Builds "SELECT * FROM TOKU ..." from the non-empty fields of param and orders it by
            ' TOKU.GetKeys, ascending or descending as isAsc says.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            ' Reading continues to the end of the result even when the window closed early.
            ' Skipped rows cost a Read each but are not mapped.
            While reader.Read
                count += 1
                ' Example: with 100 matching rows, start 95 and cnt 10 keep positions 95 to 99, so
                ' only 5 records come back.
                If (count >= start) And (count < start + cnt) Then
                    record = New TOKU
                    ' TOKU uses 17 ordinals, 0 (MakeDate) to 16 (Koryu). Unlike TOKU_RACE, there
                    ' is no RecordSpec or DataKubun column in front, so MakeDate is ordinal 0
                    ' here.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Num = reader.GetString(7)
                    record.KettoNum = reader.GetString(8)
                    record.Bamei = reader.GetString(9)
                    record.UmaKigoCD = reader.GetString(10)
                    record.SexCD = reader.GetString(11)
                    record.TozaiCD = reader.GetString(12)
                    record.ChokyosiCode = reader.GetString(13)
                    record.ChokyosiRyakusyo = reader.GetString(14)
                    record.Futan = reader.GetString(15)
                    record.Koryu = reader.GetString(16)
                    ' Each kept row becomes its own TOKU instance in the list.
                    talist.Add(record)
                End If
            End While
            ' A cnt of 0 or less makes the method return Nothing, even though the query ran and
            ' the whole result was read.
            If cnt > 0 Then
                SelectTOKU = DirectCast(talist.ToArray(GetType(TOKU)), TOKU())
            Else
                SelectTOKU = Nothing
            End If
        Finally
            ' Ensures the reader is closed when GetString or Read throws partway through the loop.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' RACEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectRACE(ByVal param As RACE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As RACE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As RACE
        ' Starts at -1 so the first row read is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Text produced for RACE: SELECT * FROM RACE, a WHERE built from each non-empty public
            ' field of param, and ORDER BY the RACE.GetKeys columns in the isAsc direction.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            ' Each Read moves to the next sorted row; every row is visited so that count reaches
            ' its true position.
            While reader.Read
                count += 1
                ' Keeps positions start through start + cnt - 1. For example, start 0 and cnt 50
                ' keep the first 50 sorted races.
                If (count >= start) And (count < start + cnt) Then
                    record = New RACE
                    ' RACE is the widest mapping after UMA and HARAI: 110 ordinals, 0 (RecordSpec)
                    ' to 109 (RecordUpKubun), all read as strings by position.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.YoubiCD = reader.GetString(9)
                    record.TokuNum = reader.GetString(10)
                    record.Hondai = reader.GetString(11)
                    record.Fukudai = reader.GetString(12)
                    record.Kakko = reader.GetString(13)
                    record.HondaiEng = reader.GetString(14)
                    record.FukudaiEng = reader.GetString(15)
                    record.KakkoEng = reader.GetString(16)
                    record.Ryakusyo10 = reader.GetString(17)
                    record.Ryakusyo6 = reader.GetString(18)
                    record.Ryakusyo3 = reader.GetString(19)
                    record.Kubun = reader.GetString(20)
                    record.Nkai = reader.GetString(21)
                    record.GradeCD = reader.GetString(22)
                    record.GradeCDBefore = reader.GetString(23)
                    record.SyubetuCD = reader.GetString(24)
                    record.KigoCD = reader.GetString(25)
                    record.JyuryoCD = reader.GetString(26)
                    record.JyokenCD1 = reader.GetString(27)
                    record.JyokenCD2 = reader.GetString(28)
                    record.JyokenCD3 = reader.GetString(29)
                    record.JyokenCD4 = reader.GetString(30)
                    record.JyokenCD5 = reader.GetString(31)
                    record.JyokenName = reader.GetString(32)
                    record.Kyori = reader.GetString(33)
                    record.KyoriBefore = reader.GetString(34)
                    record.TrackCD = reader.GetString(35)
                    record.TrackCDBefore = reader.GetString(36)
                    record.CourseKubunCD = reader.GetString(37)
                    record.CourseKubunCDBefore = reader.GetString(38)
                    ' The prize columns sit in fixed runs: Honsyokin1 to 7 at ordinals 39 to 45,
                    ' HonsyokinBefore1 to 5 at 46 to 50, Fukasyokin1 to 5 at 51 to 55, and
                    ' FukasyokinBefore1 to 3 at 56 to 58.
                    record.Honsyokin1 = reader.GetString(39)
                    record.Honsyokin2 = reader.GetString(40)
                    record.Honsyokin3 = reader.GetString(41)
                    record.Honsyokin4 = reader.GetString(42)
                    record.Honsyokin5 = reader.GetString(43)
                    record.Honsyokin6 = reader.GetString(44)
                    record.Honsyokin7 = reader.GetString(45)
                    record.HonsyokinBefore1 = reader.GetString(46)
                    record.HonsyokinBefore2 = reader.GetString(47)
                    record.HonsyokinBefore3 = reader.GetString(48)
                    record.HonsyokinBefore4 = reader.GetString(49)
                    record.HonsyokinBefore5 = reader.GetString(50)
                    record.Fukasyokin1 = reader.GetString(51)
                    record.Fukasyokin2 = reader.GetString(52)
                    record.Fukasyokin3 = reader.GetString(53)
                    record.Fukasyokin4 = reader.GetString(54)
                    record.Fukasyokin5 = reader.GetString(55)
                    record.FukasyokinBefore1 = reader.GetString(56)
                    record.FukasyokinBefore2 = reader.GetString(57)
                    record.FukasyokinBefore3 = reader.GetString(58)
                    record.HassoTime = reader.GetString(59)
                    record.HassoTimeBefore = reader.GetString(60)
                    record.TorokuTosu = reader.GetString(61)
                    record.SyussoTosu = reader.GetString(62)
                    record.NyusenTosu = reader.GetString(63)
                    record.TenkoCD = reader.GetString(64)
                    record.SibaBabaCD = reader.GetString(65)
                    record.DirtBabaCD = reader.GetString(66)
                    ' LapTime n is at ordinal 66 + n, so LapTime1 is 67 and LapTime25 is 91.
                    record.LapTime1 = reader.GetString(67)
                    record.LapTime2 = reader.GetString(68)
                    record.LapTime3 = reader.GetString(69)
                    record.LapTime4 = reader.GetString(70)
                    record.LapTime5 = reader.GetString(71)
                    record.LapTime6 = reader.GetString(72)
                    record.LapTime7 = reader.GetString(73)
                    record.LapTime8 = reader.GetString(74)
                    record.LapTime9 = reader.GetString(75)
                    record.LapTime10 = reader.GetString(76)
                    record.LapTime11 = reader.GetString(77)
                    record.LapTime12 = reader.GetString(78)
                    record.LapTime13 = reader.GetString(79)
                    record.LapTime14 = reader.GetString(80)
                    record.LapTime15 = reader.GetString(81)
                    record.LapTime16 = reader.GetString(82)
                    record.LapTime17 = reader.GetString(83)
                    record.LapTime18 = reader.GetString(84)
                    record.LapTime19 = reader.GetString(85)
                    record.LapTime20 = reader.GetString(86)
                    record.LapTime21 = reader.GetString(87)
                    record.LapTime22 = reader.GetString(88)
                    record.LapTime23 = reader.GetString(89)
                    record.LapTime24 = reader.GetString(90)
                    record.LapTime25 = reader.GetString(91)
                    record.SyogaiMileTime = reader.GetString(92)
                    record.HaronTimeS3 = reader.GetString(93)
                    record.HaronTimeS4 = reader.GetString(94)
                    record.HaronTimeL3 = reader.GetString(95)
                    record.HaronTimeL4 = reader.GetString(96)
                    ' Corner data comes in triples (Corner, Syukaisu, Jyuni) starting at ordinal
                    ' 97. Corner n is therefore at 97 + 3(n - 1), which gives 106 for Corner4.
                    record.Corner1 = reader.GetString(97)
                    record.Syukaisu1 = reader.GetString(98)
                    record.Jyuni1 = reader.GetString(99)
                    record.Corner2 = reader.GetString(100)
                    record.Syukaisu2 = reader.GetString(101)
                    record.Jyuni2 = reader.GetString(102)
                    record.Corner3 = reader.GetString(103)
                    record.Syukaisu3 = reader.GetString(104)
                    record.Jyuni3 = reader.GetString(105)
                    record.Corner4 = reader.GetString(106)
                    record.Syukaisu4 = reader.GetString(107)
                    record.Jyuni4 = reader.GetString(108)
                    record.RecordUpKubun = reader.GetString(109)
                    ' The list keeps sorted order, so the returned array follows the ORDER BY
                    ' built by CreateSql.
                    talist.Add(record)
                End If
            End While
            ' Returns Nothing when cnt is 0 or less, and an array, possibly empty, otherwise.
            If cnt > 0 Then
                SelectRACE = DirectCast(talist.ToArray(GetType(RACE)), RACE())
            Else
                SelectRACE = Nothing
            End If
        Finally
            ' Closes the reader on both normal and exceptional exit.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' UMA_RACEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectUMA_RACE(ByVal param As UMA_RACE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As UMA_RACE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As UMA_RACE
        ' -1 so the first row is position 0 for the window test.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries UMA_RACE, filtered by each non-empty field of param and ordered by
            ' UMA_RACE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            ' All result rows are read, regardless of how large start is.
            While reader.Read
                count += 1
                ' Example: start 5 and cnt 3 keep the 6th, 7th and 8th rows of the sorted result.
                If (count >= start) And (count < start + cnt) Then
                    record = New UMA_RACE
                    ' UMA_RACE is filled from 73 ordinals, 0 (RecordSpec) to 72 (KyakusituKubun).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.Wakuban = reader.GetString(9)
                    record.Umaban = reader.GetString(10)
                    record.KettoNum = reader.GetString(11)
                    record.Bamei = reader.GetString(12)
                    record.UmaKigoCD = reader.GetString(13)
                    record.SexCD = reader.GetString(14)
                    record.HinsyuCD = reader.GetString(15)
                    record.KeiroCD = reader.GetString(16)
                    record.Barei = reader.GetString(17)
                    record.TozaiCD = reader.GetString(18)
                    record.ChokyosiCode = reader.GetString(19)
                    record.ChokyosiRyakusyo = reader.GetString(20)
                    record.BanusiCode = reader.GetString(21)
                    record.BanusiName = reader.GetString(22)
                    record.Fukusyoku = reader.GetString(23)
                    ' The reserved columns (ordinals 24, 28, 55 and 56) are read like any other.
                    ' Removing one of these assignments would not by itself shift the others, but
                    ' removing the column from the table would.
                    record.reserved1 = reader.GetString(24)
                    record.Futan = reader.GetString(25)
                    record.FutanBefore = reader.GetString(26)
                    record.Blinker = reader.GetString(27)
                    record.reserved2 = reader.GetString(28)
                    record.KisyuCode = reader.GetString(29)
                    record.KisyuCodeBefore = reader.GetString(30)
                    record.KisyuRyakusyo = reader.GetString(31)
                    record.KisyuRyakusyoBefore = reader.GetString(32)
                    record.MinaraiCD = reader.GetString(33)
                    record.MinaraiCDBefore = reader.GetString(34)
                    record.BaTaijyu = reader.GetString(35)
                    record.ZogenFugo = reader.GetString(36)
                    record.ZogenSa = reader.GetString(37)
                    record.IJyoCD = reader.GetString(38)
                    record.NyusenJyuni = reader.GetString(39)
                    record.KakuteiJyuni = reader.GetString(40)
                    record.DochakuKubun = reader.GetString(41)
                    record.DochakuTosu = reader.GetString(42)
                    record.Time = reader.GetString(43)
                    record.ChakusaCD = reader.GetString(44)
                    record.ChakusaCDP = reader.GetString(45)
                    record.ChakusaCDPP = reader.GetString(46)
                    ' Jyuni1c to Jyuni4c take ordinals 47 to 50, right after the three ChakusaCD
                    ' columns at 44 to 46.
                    record.Jyuni1c = reader.GetString(47)
                    record.Jyuni2c = reader.GetString(48)
                    record.Jyuni3c = reader.GetString(49)
                    record.Jyuni4c = reader.GetString(50)
                    record.Odds = reader.GetString(51)
                    record.Ninki = reader.GetString(52)
                    record.Honsyokin = reader.GetString(53)
                    record.Fukasyokin = reader.GetString(54)
                    record.reserved3 = reader.GetString(55)
                    record.reserved4 = reader.GetString(56)
                    record.HaronTimeL4 = reader.GetString(57)
                    record.HaronTimeL3 = reader.GetString(58)
                    ' KettoNum and Bamei alternate from ordinal 59: KettoNum n at 59 + 2(n - 1)
                    ' and Bamei n just after it, so KettoNum3 is 63 and Bamei3 is 64.
                    record.KettoNum1 = reader.GetString(59)
                    record.Bamei1 = reader.GetString(60)
                    record.KettoNum2 = reader.GetString(61)
                    record.Bamei2 = reader.GetString(62)
                    record.KettoNum3 = reader.GetString(63)
                    record.Bamei3 = reader.GetString(64)
                    record.TimeDiff = reader.GetString(65)
                    record.RecordUpKubun = reader.GetString(66)
                    record.DMKubun = reader.GetString(67)
                    record.DMTime = reader.GetString(68)
                    record.DMGosaP = reader.GetString(69)
                    record.DMGosaM = reader.GetString(70)
                    record.DMJyuni = reader.GetString(71)
                    record.KyakusituKubun = reader.GetString(72)
                    ' Adds only rows inside the window.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less; otherwise an UMA_RACE array of at most cnt elements.
            If cnt > 0 Then
                SelectUMA_RACE = DirectCast(talist.ToArray(GetType(UMA_RACE)), UMA_RACE())
            Else
                SelectUMA_RACE = Nothing
            End If
        Finally
            ' Reader closed whatever happened in the loop.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HARAIテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHARAI(ByVal param As HARAI, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HARAI()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HARAI
        ' Row position counter; -1 makes the first row 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HARAI, with one condition per non-empty field of param, sorted by
            ' HARAI.GetKeys in the isAsc direction.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            ' Every row is read through to the end; only the window decides what is mapped.
            While reader.Read
                count += 1
                ' Example: start 3 and cnt 2 keep positions 3 and 4, the 4th and 5th rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New HARAI
                    ' HARAI is the widest mapping here, with 199 ordinals from 0 (RecordSpec) to
                    ' 198 (PaySanrentanNinki6). Each one must line up with the table's column
                    ' order.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.TorokuTosu = reader.GetString(9)
                    record.SyussoTosu = reader.GetString(10)
                    ' Three flag runs of nine follow TorokuTosu and SyussoTosu: FuseirituFlag at
                    ' 11 to 19, TokubaraiFlag at 20 to 28 and HenkanFlag at 29 to 37.
                    record.FuseirituFlag1 = reader.GetString(11)
                    record.FuseirituFlag2 = reader.GetString(12)
                    record.FuseirituFlag3 = reader.GetString(13)
                    record.FuseirituFlag4 = reader.GetString(14)
                    record.FuseirituFlag5 = reader.GetString(15)
                    record.FuseirituFlag6 = reader.GetString(16)
                    record.FuseirituFlag7 = reader.GetString(17)
                    record.FuseirituFlag8 = reader.GetString(18)
                    record.FuseirituFlag9 = reader.GetString(19)
                    record.TokubaraiFlag1 = reader.GetString(20)
                    record.TokubaraiFlag2 = reader.GetString(21)
                    record.TokubaraiFlag3 = reader.GetString(22)
                    record.TokubaraiFlag4 = reader.GetString(23)
                    record.TokubaraiFlag5 = reader.GetString(24)
                    record.TokubaraiFlag6 = reader.GetString(25)
                    record.TokubaraiFlag7 = reader.GetString(26)
                    record.TokubaraiFlag8 = reader.GetString(27)
                    record.TokubaraiFlag9 = reader.GetString(28)
                    record.HenkanFlag1 = reader.GetString(29)
                    record.HenkanFlag2 = reader.GetString(30)
                    record.HenkanFlag3 = reader.GetString(31)
                    record.HenkanFlag4 = reader.GetString(32)
                    record.HenkanFlag5 = reader.GetString(33)
                    record.HenkanFlag6 = reader.GetString(34)
                    record.HenkanFlag7 = reader.GetString(35)
                    record.HenkanFlag8 = reader.GetString(36)
                    record.HenkanFlag9 = reader.GetString(37)
                    ' HenkanUma n is at ordinal 37 + n, covering 38 to 65. HenkanWaku1 to 8 follow
                    ' at 66 to 73 and HenkanDoWaku1 to 8 at 74 to 81.
                    record.HenkanUma1 = reader.GetString(38)
                    record.HenkanUma2 = reader.GetString(39)
                    record.HenkanUma3 = reader.GetString(40)
                    record.HenkanUma4 = reader.GetString(41)
                    record.HenkanUma5 = reader.GetString(42)
                    record.HenkanUma6 = reader.GetString(43)
                    record.HenkanUma7 = reader.GetString(44)
                    record.HenkanUma8 = reader.GetString(45)
                    record.HenkanUma9 = reader.GetString(46)
                    record.HenkanUma10 = reader.GetString(47)
                    record.HenkanUma11 = reader.GetString(48)
                    record.HenkanUma12 = reader.GetString(49)
                    record.HenkanUma13 = reader.GetString(50)
                    record.HenkanUma14 = reader.GetString(51)
                    record.HenkanUma15 = reader.GetString(52)
                    record.HenkanUma16 = reader.GetString(53)
                    record.HenkanUma17 = reader.GetString(54)
                    record.HenkanUma18 = reader.GetString(55)
                    record.HenkanUma19 = reader.GetString(56)
                    record.HenkanUma20 = reader.GetString(57)
                    record.HenkanUma21 = reader.GetString(58)
                    record.HenkanUma22 = reader.GetString(59)
                    record.HenkanUma23 = reader.GetString(60)
                    record.HenkanUma24 = reader.GetString(61)
                    record.HenkanUma25 = reader.GetString(62)
                    record.HenkanUma26 = reader.GetString(63)
                    record.HenkanUma27 = reader.GetString(64)
                    record.HenkanUma28 = reader.GetString(65)
                    record.HenkanWaku1 = reader.GetString(66)
                    record.HenkanWaku2 = reader.GetString(67)
                    record.HenkanWaku3 = reader.GetString(68)
                    record.HenkanWaku4 = reader.GetString(69)
                    record.HenkanWaku5 = reader.GetString(70)
                    record.HenkanWaku6 = reader.GetString(71)
                    record.HenkanWaku7 = reader.GetString(72)
                    record.HenkanWaku8 = reader.GetString(73)
                    record.HenkanDoWaku1 = reader.GetString(74)
                    record.HenkanDoWaku2 = reader.GetString(75)
                    record.HenkanDoWaku3 = reader.GetString(76)
                    record.HenkanDoWaku4 = reader.GetString(77)
                    record.HenkanDoWaku5 = reader.GetString(78)
                    record.HenkanDoWaku6 = reader.GetString(79)
                    record.HenkanDoWaku7 = reader.GetString(80)
                    record.HenkanDoWaku8 = reader.GetString(81)
                    ' From here on, payouts come in triples (horse number or combination, pay,
                    ' popularity). PayTansyo n starts at 82 + 3(n - 1), so PayTansyoUmaban3 is 88.
                    record.PayTansyoUmaban1 = reader.GetString(82)
                    record.PayTansyoPay1 = reader.GetString(83)
                    record.PayTansyoNinki1 = reader.GetString(84)
                    record.PayTansyoUmaban2 = reader.GetString(85)
                    record.PayTansyoPay2 = reader.GetString(86)
                    record.PayTansyoNinki2 = reader.GetString(87)
                    record.PayTansyoUmaban3 = reader.GetString(88)
                    record.PayTansyoPay3 = reader.GetString(89)
                    record.PayTansyoNinki3 = reader.GetString(90)
                    record.PayFukusyoUmaban1 = reader.GetString(91)
                    record.PayFukusyoPay1 = reader.GetString(92)
                    record.PayFukusyoNinki1 = reader.GetString(93)
                    record.PayFukusyoUmaban2 = reader.GetString(94)
                    record.PayFukusyoPay2 = reader.GetString(95)
                    record.PayFukusyoNinki2 = reader.GetString(96)
                    record.PayFukusyoUmaban3 = reader.GetString(97)
                    record.PayFukusyoPay3 = reader.GetString(98)
                    record.PayFukusyoNinki3 = reader.GetString(99)
                    record.PayFukusyoUmaban4 = reader.GetString(100)
                    record.PayFukusyoPay4 = reader.GetString(101)
                    record.PayFukusyoNinki4 = reader.GetString(102)
                    record.PayFukusyoUmaban5 = reader.GetString(103)
                    record.PayFukusyoPay5 = reader.GetString(104)
                    record.PayFukusyoNinki5 = reader.GetString(105)
                    record.PayWakurenKumi1 = reader.GetString(106)
                    record.PayWakurenPay1 = reader.GetString(107)
                    record.PayWakurenNinki1 = reader.GetString(108)
                    record.PayWakurenKumi2 = reader.GetString(109)
                    record.PayWakurenPay2 = reader.GetString(110)
                    record.PayWakurenNinki2 = reader.GetString(111)
                    record.PayWakurenKumi3 = reader.GetString(112)
                    record.PayWakurenPay3 = reader.GetString(113)
                    record.PayWakurenNinki3 = reader.GetString(114)
                    record.PayUmarenKumi1 = reader.GetString(115)
                    record.PayUmarenPay1 = reader.GetString(116)
                    record.PayUmarenNinki1 = reader.GetString(117)
                    record.PayUmarenKumi2 = reader.GetString(118)
                    record.PayUmarenPay2 = reader.GetString(119)
                    record.PayUmarenNinki2 = reader.GetString(120)
                    record.PayUmarenKumi3 = reader.GetString(121)
                    record.PayUmarenPay3 = reader.GetString(122)
                    record.PayUmarenNinki3 = reader.GetString(123)
                    record.PayWideKumi1 = reader.GetString(124)
                    record.PayWidePay1 = reader.GetString(125)
                    record.PayWideNinki1 = reader.GetString(126)
                    record.PayWideKumi2 = reader.GetString(127)
                    record.PayWidePay2 = reader.GetString(128)
                    record.PayWideNinki2 = reader.GetString(129)
                    record.PayWideKumi3 = reader.GetString(130)
                    record.PayWidePay3 = reader.GetString(131)
                    record.PayWideNinki3 = reader.GetString(132)
                    record.PayWideKumi4 = reader.GetString(133)
                    record.PayWidePay4 = reader.GetString(134)
                    record.PayWideNinki4 = reader.GetString(135)
                    record.PayWideKumi5 = reader.GetString(136)
                    record.PayWidePay5 = reader.GetString(137)
                    record.PayWideNinki5 = reader.GetString(138)
                    record.PayWideKumi6 = reader.GetString(139)
                    record.PayWidePay6 = reader.GetString(140)
                    record.PayWideNinki6 = reader.GetString(141)
                    record.PayWideKumi7 = reader.GetString(142)
                    record.PayWidePay7 = reader.GetString(143)
                    record.PayWideNinki7 = reader.GetString(144)
                    record.PayReserved1Kumi1 = reader.GetString(145)
                    record.PayReserved1Pay1 = reader.GetString(146)
                    record.PayReserved1Ninki1 = reader.GetString(147)
                    record.PayReserved1Kumi2 = reader.GetString(148)
                    record.PayReserved1Pay2 = reader.GetString(149)
                    record.PayReserved1Ninki2 = reader.GetString(150)
                    record.PayReserved1Kumi3 = reader.GetString(151)
                    record.PayReserved1Pay3 = reader.GetString(152)
                    record.PayReserved1Ninki3 = reader.GetString(153)
                    ' PayUmatan triples start at 154; triple n begins at 154 + 3(n - 1), so
                    ' PayUmatanKumi6 is 169.
                    record.PayUmatanKumi1 = reader.GetString(154)
                    record.PayUmatanPay1 = reader.GetString(155)
                    record.PayUmatanNinki1 = reader.GetString(156)
                    record.PayUmatanKumi2 = reader.GetString(157)
                    record.PayUmatanPay2 = reader.GetString(158)
                    record.PayUmatanNinki2 = reader.GetString(159)
                    record.PayUmatanKumi3 = reader.GetString(160)
                    record.PayUmatanPay3 = reader.GetString(161)
                    record.PayUmatanNinki3 = reader.GetString(162)
                    record.PayUmatanKumi4 = reader.GetString(163)
                    record.PayUmatanPay4 = reader.GetString(164)
                    record.PayUmatanNinki4 = reader.GetString(165)
                    record.PayUmatanKumi5 = reader.GetString(166)
                    record.PayUmatanPay5 = reader.GetString(167)
                    record.PayUmatanNinki5 = reader.GetString(168)
                    record.PayUmatanKumi6 = reader.GetString(169)
                    record.PayUmatanPay6 = reader.GetString(170)
                    record.PayUmatanNinki6 = reader.GetString(171)
                    record.PaySanrenpukuKumi1 = reader.GetString(172)
                    record.PaySanrenpukuPay1 = reader.GetString(173)
                    record.PaySanrenpukuNinki1 = reader.GetString(174)
                    record.PaySanrenpukuKumi2 = reader.GetString(175)
                    record.PaySanrenpukuPay2 = reader.GetString(176)
                    record.PaySanrenpukuNinki2 = reader.GetString(177)
                    record.PaySanrenpukuKumi3 = reader.GetString(178)
                    record.PaySanrenpukuPay3 = reader.GetString(179)
                    record.PaySanrenpukuNinki3 = reader.GetString(180)
                    ' PaySanrentan triples begin at 181. The sixth one, 196 to 198, holds the last
                    ' columns mapped.
                    record.PaySanrentanKumi1 = reader.GetString(181)
                    record.PaySanrentanPay1 = reader.GetString(182)
                    record.PaySanrentanNinki1 = reader.GetString(183)
                    record.PaySanrentanKumi2 = reader.GetString(184)
                    record.PaySanrentanPay2 = reader.GetString(185)
                    record.PaySanrentanNinki2 = reader.GetString(186)
                    record.PaySanrentanKumi3 = reader.GetString(187)
                    record.PaySanrentanPay3 = reader.GetString(188)
                    record.PaySanrentanNinki3 = reader.GetString(189)
                    record.PaySanrentanKumi4 = reader.GetString(190)
                    record.PaySanrentanPay4 = reader.GetString(191)
                    record.PaySanrentanNinki4 = reader.GetString(192)
                    record.PaySanrentanKumi5 = reader.GetString(193)
                    record.PaySanrentanPay5 = reader.GetString(194)
                    record.PaySanrentanNinki5 = reader.GetString(195)
                    record.PaySanrentanKumi6 = reader.GetString(196)
                    record.PaySanrentanPay6 = reader.GetString(197)
                    record.PaySanrentanNinki6 = reader.GetString(198)
                    ' Only windowed rows are added.
                    talist.Add(record)
                End If
            End While
            ' Returns Nothing for cnt of 0 or less.
            If cnt > 0 Then
                SelectHARAI = DirectCast(talist.ToArray(GetType(HARAI)), HARAI())
            Else
                SelectHARAI = Nothing
            End If
        Finally
            ' Always closes the reader that was opened.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU(ByVal param As HYOSU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HYOSU using param's non-empty fields as conditions and HYOSU.GetKeys as the
            ' sort columns.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            ' Reads every row; the window limits mapping, not reading.
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 1 keep only the first row in sort order, for example
                ' the first or last key value, depending on isAsc.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU
                    ' HYOSU uses 77 ordinals, 0 (RecordSpec) to 76 (HyoTotal14).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.TorokuTosu = reader.GetString(9)
                    record.SyussoTosu = reader.GetString(10)
                    ' HatubaiFlag1 to 7 occupy ordinals 11 to 17, and FukuChakuBaraiKey is 18.
                    record.HatubaiFlag1 = reader.GetString(11)
                    record.HatubaiFlag2 = reader.GetString(12)
                    record.HatubaiFlag3 = reader.GetString(13)
                    record.HatubaiFlag4 = reader.GetString(14)
                    record.HatubaiFlag5 = reader.GetString(15)
                    record.HatubaiFlag6 = reader.GetString(16)
                    record.HatubaiFlag7 = reader.GetString(17)
                    record.FukuChakuBaraiKey = reader.GetString(18)
                    ' HenkanUma n is at ordinal 18 + n, covering 19 to 46. HenkanWaku1 to 8 follow
                    ' at 47 to 54 and HenkanDoWaku1 to 8 at 55 to 62.
                    record.HenkanUma1 = reader.GetString(19)
                    record.HenkanUma2 = reader.GetString(20)
                    record.HenkanUma3 = reader.GetString(21)
                    record.HenkanUma4 = reader.GetString(22)
                    record.HenkanUma5 = reader.GetString(23)
                    record.HenkanUma6 = reader.GetString(24)
                    record.HenkanUma7 = reader.GetString(25)
                    record.HenkanUma8 = reader.GetString(26)
                    record.HenkanUma9 = reader.GetString(27)
                    record.HenkanUma10 = reader.GetString(28)
                    record.HenkanUma11 = reader.GetString(29)
                    record.HenkanUma12 = reader.GetString(30)
                    record.HenkanUma13 = reader.GetString(31)
                    record.HenkanUma14 = reader.GetString(32)
                    record.HenkanUma15 = reader.GetString(33)
                    record.HenkanUma16 = reader.GetString(34)
                    record.HenkanUma17 = reader.GetString(35)
                    record.HenkanUma18 = reader.GetString(36)
                    record.HenkanUma19 = reader.GetString(37)
                    record.HenkanUma20 = reader.GetString(38)
                    record.HenkanUma21 = reader.GetString(39)
                    record.HenkanUma22 = reader.GetString(40)
                    record.HenkanUma23 = reader.GetString(41)
                    record.HenkanUma24 = reader.GetString(42)
                    record.HenkanUma25 = reader.GetString(43)
                    record.HenkanUma26 = reader.GetString(44)
                    record.HenkanUma27 = reader.GetString(45)
                    record.HenkanUma28 = reader.GetString(46)
                    record.HenkanWaku1 = reader.GetString(47)
                    record.HenkanWaku2 = reader.GetString(48)
                    record.HenkanWaku3 = reader.GetString(49)
                    record.HenkanWaku4 = reader.GetString(50)
                    record.HenkanWaku5 = reader.GetString(51)
                    record.HenkanWaku6 = reader.GetString(52)
                    record.HenkanWaku7 = reader.GetString(53)
                    record.HenkanWaku8 = reader.GetString(54)
                    record.HenkanDoWaku1 = reader.GetString(55)
                    record.HenkanDoWaku2 = reader.GetString(56)
                    record.HenkanDoWaku3 = reader.GetString(57)
                    record.HenkanDoWaku4 = reader.GetString(58)
                    record.HenkanDoWaku5 = reader.GetString(59)
                    record.HenkanDoWaku6 = reader.GetString(60)
                    record.HenkanDoWaku7 = reader.GetString(61)
                    record.HenkanDoWaku8 = reader.GetString(62)
                    ' HyoTotal n is at ordinal 62 + n, from 63 to 76.
                    record.HyoTotal1 = reader.GetString(63)
                    record.HyoTotal2 = reader.GetString(64)
                    record.HyoTotal3 = reader.GetString(65)
                    record.HyoTotal4 = reader.GetString(66)
                    record.HyoTotal5 = reader.GetString(67)
                    record.HyoTotal6 = reader.GetString(68)
                    record.HyoTotal7 = reader.GetString(69)
                    record.HyoTotal8 = reader.GetString(70)
                    record.HyoTotal9 = reader.GetString(71)
                    record.HyoTotal10 = reader.GetString(72)
                    record.HyoTotal11 = reader.GetString(73)
                    record.HyoTotal12 = reader.GetString(74)
                    record.HyoTotal13 = reader.GetString(75)
                    record.HyoTotal14 = reader.GetString(76)
                    ' Only rows inside the window are kept.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less, an array otherwise.
            If cnt > 0 Then
                SelectHYOSU = DirectCast(talist.ToArray(GetType(HYOSU)), HYOSU())
            Else
                SelectHYOSU = Nothing
            End If
        Finally
            ' The reader is closed on every exit path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU_TANPUKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU_TANPUKU(ByVal param As HYOSU_TANPUKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU_TANPUKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU_TANPUKU
        ' Position counter, starting so that the first row is 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table HYOSU_TANPUKU, filtered by param's non-empty fields and ordered by
            ' HYOSU_TANPUKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start to start + cnt - 1; for example, start 8 and cnt 8 keep
                ' positions 8 to 15.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU_TANPUKU
                    ' Twelve ordinals, 0 (MakeDate) to 11 (FukuNinki). The race identity columns
                    ' come first (0 to 6), then Umaban at 7 and the vote and popularity pairs at 8
                    ' to 11.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Umaban = reader.GetString(7)
                    record.TanHyo = reader.GetString(8)
                    record.TanNinki = reader.GetString(9)
                    record.FukuHyo = reader.GetString(10)
                    record.FukuNinki = reader.GetString(11)
                    ' One new record per kept row.
                    talist.Add(record)
                End If
            End While
            ' Returns Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHYOSU_TANPUKU = DirectCast(talist.ToArray(GetType(HYOSU_TANPUKU)), HYOSU_TANPUKU())
            Else
                SelectHYOSU_TANPUKU = Nothing
            End If
        Finally
            ' Closes the reader on success or failure.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU_WAKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU_WAKU(ByVal param As HYOSU_WAKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU_WAKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU_WAKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HYOSU_WAKU with conditions from param's non-empty fields and sorts by
            ' HYOSU_WAKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on the zero-based row position; start 0 with cnt 36 keeps at most the
                ' first 36 rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU_WAKU
                    ' Ten ordinals: race identity at 0 to 6, then Kumi at 7, Hyo at 8 and Ninki at
                    ' 9. The same layout is used by HYOSU_UMATAN, HYOSU_SANREN and HYOSU_SANRENTAN
                    ' below.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Hyo = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the windowed row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHYOSU_WAKU = DirectCast(talist.ToArray(GetType(HYOSU_WAKU)), HYOSU_WAKU())
            Else
                SelectHYOSU_WAKU = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU_UMARENWIDEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU_UMARENWIDE(ByVal param As HYOSU_UMARENWIDE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU_UMARENWIDE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU_UMARENWIDE
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table HYOSU_UMARENWIDE; the conditions come from param, the sort from
            ' HYOSU_UMARENWIDE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 10 and cnt 10 keep positions 10 to 19.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU_UMARENWIDE
                    ' Twelve ordinals. Kumi at 7 is followed by two vote and popularity pairs,
                    ' UmarenHyo and UmarenNinki at 8 and 9, then WideHyo and WideNinki at 10 and
                    ' 11.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.UmarenHyo = reader.GetString(8)
                    record.UmarenNinki = reader.GetString(9)
                    record.WideHyo = reader.GetString(10)
                    record.WideNinki = reader.GetString(11)
                    ' Each windowed row gets its own record.
                    talist.Add(record)
                End If
            End While
            ' Returns Nothing for cnt of 0 or less, otherwise an array.
            If cnt > 0 Then
                SelectHYOSU_UMARENWIDE = DirectCast(talist.ToArray(GetType(HYOSU_UMARENWIDE)), HYOSU_UMARENWIDE())
            Else
                SelectHYOSU_UMARENWIDE = Nothing
            End If
        Finally
            ' Ensures the reader is closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU_UMATANテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU_UMATAN(ByVal param As HYOSU_UMATAN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU_UMATAN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU_UMATAN
        ' -1 so the first row becomes position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HYOSU_UMATAN, filtered by param and ordered by HYOSU_UMATAN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps rows whose position is in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU_UMATAN
                    ' Same ten-ordinal layout as HYOSU_WAKU: identity at 0 to 6, Kumi at 7, Hyo at
                    ' 8 and Ninki at 9.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Hyo = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Only windowed rows are added.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHYOSU_UMATAN = DirectCast(talist.ToArray(GetType(HYOSU_UMATAN)), HYOSU_UMATAN())
            Else
                SelectHYOSU_UMATAN = Nothing
            End If
        Finally
            ' Reader closed on all paths.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU_SANRENテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU_SANREN(ByVal param As HYOSU_SANREN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU_SANREN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU_SANREN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table HYOSU_SANREN; conditions from param's non-empty fields, sort from
            ' HYOSU_SANREN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 100 and cnt 20 keep positions 100 to 119, if the result has that
                ' many rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU_SANREN
                    ' Ten ordinals, 0 (MakeDate) to 9 (Ninki), with the combination at 7.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Hyo = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHYOSU_SANREN = DirectCast(talist.ToArray(GetType(HYOSU_SANREN)), HYOSU_SANREN())
            Else
                SelectHYOSU_SANREN = Nothing
            End If
        Finally
            ' Closes the reader.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU2テーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU2(ByVal param As HYOSU2, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU2()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU2
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HYOSU2 with param's non-empty fields as conditions and HYOSU2.GetKeys as the
            ' order.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on the row position; start 0 and cnt 2 keep the first two rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU2
                    ' HYOSU2 is filled from 32 ordinals, 0 (RecordSpec) to 31 (HyoTotal2). It
                    ' follows the HYOSU header layout up to SyussoTosu at 10.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.TorokuTosu = reader.GetString(9)
                    record.SyussoTosu = reader.GetString(10)
                    ' Unlike HYOSU, there is a single HatubaiFlag at 11 and no FukuChakuBaraiKey.
                    ' HenkanUma therefore starts at 12, one place earlier than the flag run in
                    ' HYOSU would suggest.
                    record.HatubaiFlag1 = reader.GetString(11)
                    ' HenkanUma n is at ordinal 11 + n, for 12 to 29, covering 18 horses rather
                    ' than the 28 in HYOSU.
                    record.HenkanUma1 = reader.GetString(12)
                    record.HenkanUma2 = reader.GetString(13)
                    record.HenkanUma3 = reader.GetString(14)
                    record.HenkanUma4 = reader.GetString(15)
                    record.HenkanUma5 = reader.GetString(16)
                    record.HenkanUma6 = reader.GetString(17)
                    record.HenkanUma7 = reader.GetString(18)
                    record.HenkanUma8 = reader.GetString(19)
                    record.HenkanUma9 = reader.GetString(20)
                    record.HenkanUma10 = reader.GetString(21)
                    record.HenkanUma11 = reader.GetString(22)
                    record.HenkanUma12 = reader.GetString(23)
                    record.HenkanUma13 = reader.GetString(24)
                    record.HenkanUma14 = reader.GetString(25)
                    record.HenkanUma15 = reader.GetString(26)
                    record.HenkanUma16 = reader.GetString(27)
                    record.HenkanUma17 = reader.GetString(28)
                    record.HenkanUma18 = reader.GetString(29)
                    ' The two totals take the last ordinals, 30 and 31.
                    record.HyoTotal1 = reader.GetString(30)
                    record.HyoTotal2 = reader.GetString(31)
                    ' Each windowed row becomes a new HYOSU2.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHYOSU2 = DirectCast(talist.ToArray(GetType(HYOSU2)), HYOSU2())
            Else
                SelectHYOSU2 = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HYOSU_SANRENTANテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHYOSU_SANRENTAN(ByVal param As HYOSU_SANRENTAN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HYOSU_SANRENTAN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HYOSU_SANRENTAN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table HYOSU_SANRENTAN, filtered by param and sorted by HYOSU_SANRENTAN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start through start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New HYOSU_SANRENTAN
                    ' Ten ordinals in the shared vote layout: race identity at 0 to 6, then Kumi,
                    ' Hyo and Ninki at 7 to 9.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Hyo = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the windowed row.
                    talist.Add(record)
                End If
            End While
            ' Returns Nothing for cnt of 0 or less.
            If cnt > 0 Then
                SelectHYOSU_SANRENTAN = DirectCast(talist.ToArray(GetType(HYOSU_SANRENTAN)), HYOSU_SANRENTAN())
            Else
                SelectHYOSU_SANRENTAN = Nothing
            End If
        Finally
            ' Closes the reader on every exit.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_TANPUKUWAKU_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_TANPUKUWAKU_HEAD(ByVal param As ODDS_TANPUKUWAKU_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_TANPUKUWAKU_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_TANPUKUWAKU_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_TANPUKUWAKU_HEAD, with conditions from param's non-empty fields and the
            ' sort from ODDS_TANPUKUWAKU_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 1 and cnt 1 keep only the second row in sort order.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_TANPUKUWAKU_HEAD
                    ' Nineteen ordinals, 0 (RecordSpec) to 18 (TotalHyosuWakuren). HappyoTime at 9
                    ' comes before the horse counts at 10 and 11.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    ' Three sale flags at 12 to 14, FukuChakuBaraiKey at 15, and the three vote
                    ' totals at 16 to 18, in the same order as the flags.
                    record.TansyoFlag = reader.GetString(12)
                    record.FukusyoFlag = reader.GetString(13)
                    record.WakurenFlag = reader.GetString(14)
                    record.FukuChakuBaraiKey = reader.GetString(15)
                    record.TotalHyosuTansyo = reader.GetString(16)
                    record.TotalHyosuFukusyo = reader.GetString(17)
                    record.TotalHyosuWakuren = reader.GetString(18)
                    ' Only windowed rows are added.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_TANPUKUWAKU_HEAD = DirectCast(talist.ToArray(GetType(ODDS_TANPUKUWAKU_HEAD)), ODDS_TANPUKUWAKU_HEAD())
            Else
                SelectODDS_TANPUKUWAKU_HEAD = Nothing
            End If
        Finally
            ' Reader closed whether or not an error occurred.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_TANPUKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_TANPUKU(ByVal param As ODDS_TANPUKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_TANPUKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_TANPUKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table ODDS_TANPUKU; conditions from param, order from ODDS_TANPUKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt); start 0 and cnt 18 keep up to 18 rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_TANPUKU
                    ' Thirteen ordinals, 0 (MakeDate) to 12 (FukuNinki), with no HappyoTime
                    ' column. Compare SelectJODDS_TANPUKU, where HappyoTime at 7 pushes Umaban to
                    ' 8.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Umaban = reader.GetString(7)
                    record.TanOdds = reader.GetString(8)
                    record.TanNinki = reader.GetString(9)
                    ' FukuOddsLow and FukuOddsHigh are a pair at ordinals 10 and 11, read in that
                    ' order.
                    record.FukuOddsLow = reader.GetString(10)
                    record.FukuOddsHigh = reader.GetString(11)
                    record.FukuNinki = reader.GetString(12)
                    ' Each windowed row is added as a new record.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_TANPUKU = DirectCast(talist.ToArray(GetType(ODDS_TANPUKU)), ODDS_TANPUKU())
            Else
                SelectODDS_TANPUKU = Nothing
            End If
        Finally
            ' Closes the reader on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_WAKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_WAKU(ByVal param As ODDS_WAKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_WAKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_WAKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_WAKU, filtered by param and ordered by ODDS_WAKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on row position, for example start 0 and cnt 36.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_WAKU
                    ' Ten ordinals: identity at 0 to 6, Kumi at 7, Odds at 8, Ninki at 9.
                    ' JODDS_WAKU has one extra column before Kumi.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Odds = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_WAKU = DirectCast(talist.ToArray(GetType(ODDS_WAKU)), ODDS_WAKU())
            Else
                SelectODDS_WAKU = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_UMAREN_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_UMAREN_HEAD(ByVal param As ODDS_UMAREN_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_UMAREN_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_UMAREN_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table ODDS_UMAREN_HEAD; conditions come from param's non-empty fields, order from
            ' ODDS_UMAREN_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps rows at positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_UMAREN_HEAD
                    ' Fourteen ordinals, 0 to 13. The header layout ends with a single flag at 12
                    ' and a single total at 13; ODDS_WIDE_HEAD, ODDS_UMATAN_HEAD, ODDS_SANREN_HEAD
                    ' and ODDS_SANRENTAN_HEAD below share this shape.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.UmarenFlag = reader.GetString(12)
                    record.TotalHyosuUmaren = reader.GetString(13)
                    ' Only windowed rows are added.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_UMAREN_HEAD = DirectCast(talist.ToArray(GetType(ODDS_UMAREN_HEAD)), ODDS_UMAREN_HEAD())
            Else
                SelectODDS_UMAREN_HEAD = Nothing
            End If
        Finally
            ' Closes the reader.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_UMARENテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_UMAREN(ByVal param As ODDS_UMAREN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_UMAREN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_UMAREN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_UMAREN with conditions from param and the sort from
            ' ODDS_UMAREN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 50 and cnt 50 keep positions 50 to 99.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_UMAREN
                    ' Ten ordinals, with Kumi, Odds and Ninki at 7 to 9. The JODDS_UMAREN mapping
                    ' puts the same three one ordinal later.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Odds = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the windowed row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_UMAREN = DirectCast(talist.ToArray(GetType(ODDS_UMAREN)), ODDS_UMAREN())
            Else
                SelectODDS_UMAREN = Nothing
            End If
        Finally
            ' Reader closed on every exit.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_WIDE_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_WIDE_HEAD(ByVal param As ODDS_WIDE_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_WIDE_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_WIDE_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table ODDS_WIDE_HEAD, filtered by param and sorted by ODDS_WIDE_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on zero-based position.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_WIDE_HEAD
                    ' Fourteen ordinals in the shared header layout, ending with WideFlag at 12
                    ' and TotalHyosuWide at 13.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.WideFlag = reader.GetString(12)
                    record.TotalHyosuWide = reader.GetString(13)
                    ' Only windowed rows go into the list.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_WIDE_HEAD = DirectCast(talist.ToArray(GetType(ODDS_WIDE_HEAD)), ODDS_WIDE_HEAD())
            Else
                SelectODDS_WIDE_HEAD = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_WIDEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_WIDE(ByVal param As ODDS_WIDE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_WIDE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_WIDE
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_WIDE; conditions from param, order from ODDS_WIDE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_WIDE
                    ' Eleven ordinals, one more than ODDS_UMAREN, because the odds are a range:
                    ' OddsLow at 8 and OddsHigh at 9 are followed by Ninki at 10.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.OddsLow = reader.GetString(8)
                    record.OddsHigh = reader.GetString(9)
                    record.Ninki = reader.GetString(10)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_WIDE = DirectCast(talist.ToArray(GetType(ODDS_WIDE)), ODDS_WIDE())
            Else
                SelectODDS_WIDE = Nothing
            End If
        Finally
            ' Closes the reader.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_UMATAN_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_UMATAN_HEAD(ByVal param As ODDS_UMATAN_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_UMATAN_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_UMATAN_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table ODDS_UMATAN_HEAD, with conditions from param and the order from
            ' ODDS_UMATAN_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 1 keep only the first header row in the chosen order.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_UMATAN_HEAD
                    ' Fourteen ordinals in the header layout; UmatanFlag is at 12 and
                    ' TotalHyosuUmatan at 13.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.UmatanFlag = reader.GetString(12)
                    record.TotalHyosuUmatan = reader.GetString(13)
                    ' Only windowed rows are added.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_UMATAN_HEAD = DirectCast(talist.ToArray(GetType(ODDS_UMATAN_HEAD)), ODDS_UMATAN_HEAD())
            Else
                SelectODDS_UMATAN_HEAD = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_UMATANテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_UMATAN(ByVal param As ODDS_UMATAN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_UMATAN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_UMATAN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_UMATAN, filtered by param and ordered by ODDS_UMATAN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps rows at positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_UMATAN
                    ' Ten ordinals: identity at 0 to 6, then Kumi, Odds and Ninki at 7 to 9.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Odds = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_UMATAN = DirectCast(talist.ToArray(GetType(ODDS_UMATAN)), ODDS_UMATAN())
            Else
                SelectODDS_UMATAN = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_SANREN_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_SANREN_HEAD(ByVal param As ODDS_SANREN_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_SANREN_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_SANREN_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table ODDS_SANREN_HEAD; conditions from param, order from ODDS_SANREN_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on zero-based position.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_SANREN_HEAD
                    ' Fourteen ordinals in the header layout, with SanrenFlag at 12 and
                    ' TotalHyosuSanren at 13.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.SanrenFlag = reader.GetString(12)
                    record.TotalHyosuSanren = reader.GetString(13)
                    ' Only windowed rows are kept.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_SANREN_HEAD = DirectCast(talist.ToArray(GetType(ODDS_SANREN_HEAD)), ODDS_SANREN_HEAD())
            Else
                SelectODDS_SANREN_HEAD = Nothing
            End If
        Finally
            ' Closes the reader.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_SANRENテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_SANREN(ByVal param As ODDS_SANREN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_SANREN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_SANREN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_SANREN with param's non-empty fields as conditions and
            ' ODDS_SANREN.GetKeys as the sort.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 200 and cnt 100 keep positions 200 to 299.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_SANREN
                    ' Ten ordinals, with the combination at 7 followed by Odds and Ninki.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Odds = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_SANREN = DirectCast(talist.ToArray(GetType(ODDS_SANREN)), ODDS_SANREN())
            Else
                SelectODDS_SANREN = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_SANRENTAN_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_SANRENTAN_HEAD(ByVal param As ODDS_SANRENTAN_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_SANRENTAN_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_SANRENTAN_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table ODDS_SANRENTAN_HEAD, filtered by param and ordered by
            ' ODDS_SANRENTAN_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_SANRENTAN_HEAD
                    ' Fourteen ordinals in the header layout, ending with SanrentanFlag at 12 and
                    ' TotalHyosuSanrentan at 13.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.SanrentanFlag = reader.GetString(12)
                    record.TotalHyosuSanrentan = reader.GetString(13)
                    ' Only windowed rows are added.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_SANRENTAN_HEAD = DirectCast(talist.ToArray(GetType(ODDS_SANRENTAN_HEAD)), ODDS_SANRENTAN_HEAD())
            Else
                SelectODDS_SANRENTAN_HEAD = Nothing
            End If
        Finally
            ' Closes the reader.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' ODDS_SANRENTANテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectODDS_SANRENTAN(ByVal param As ODDS_SANRENTAN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As ODDS_SANRENTAN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As ODDS_SANRENTAN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries ODDS_SANRENTAN, with conditions from param and the sort from
            ' ODDS_SANRENTAN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on the row position; very large tables are still read row by row to the
                ' end.
                If (count >= start) And (count < start + cnt) Then
                    record = New ODDS_SANRENTAN
                    ' Ten ordinals: identity at 0 to 6, then Kumi, Odds and Ninki at 7 to 9.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.Kumi = reader.GetString(7)
                    record.Odds = reader.GetString(8)
                    record.Ninki = reader.GetString(9)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectODDS_SANRENTAN = DirectCast(talist.ToArray(GetType(ODDS_SANRENTAN)), ODDS_SANRENTAN())
            Else
                SelectODDS_SANRENTAN = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' UMAテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectUMA(ByVal param As UMA, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As UMA()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As UMA
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table UMA; conditions from param's non-empty fields, order from UMA.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 10 keep the first ten rows in the chosen order.
                If (count >= start) And (count < start + cnt) Then
                    record = New UMA
                    ' UMA is the widest mapping in this class, with 227 ordinals from 0
                    ' (RecordSpec) to 226 (RaceCount).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.KettoNum = reader.GetString(3)
                    record.DelKubun = reader.GetString(4)
                    record.RegDate = reader.GetString(5)
                    record.DelDate = reader.GetString(6)
                    record.BirthDate = reader.GetString(7)
                    record.Bamei = reader.GetString(8)
                    record.BameiKana = reader.GetString(9)
                    record.BameiEng = reader.GetString(10)
                    record.ZaikyuFlag = reader.GetString(11)
                    record.Reserved = reader.GetString(12)
                    record.UmaKigoCD = reader.GetString(13)
                    record.SexCD = reader.GetString(14)
                    record.HinsyuCD = reader.GetString(15)
                    record.KeiroCD = reader.GetString(16)
                    ' Ketto3Info comes in pairs from ordinal 17: HansyokuNum n is at 17 + 2(n - 1)
                    ' and Bamei n right after it, so pair 14 is at 43 and 44.
                    record.Ketto3InfoHansyokuNum1 = reader.GetString(17)
                    record.Ketto3InfoBamei1 = reader.GetString(18)
                    record.Ketto3InfoHansyokuNum2 = reader.GetString(19)
                    record.Ketto3InfoBamei2 = reader.GetString(20)
                    record.Ketto3InfoHansyokuNum3 = reader.GetString(21)
                    record.Ketto3InfoBamei3 = reader.GetString(22)
                    record.Ketto3InfoHansyokuNum4 = reader.GetString(23)
                    record.Ketto3InfoBamei4 = reader.GetString(24)
                    record.Ketto3InfoHansyokuNum5 = reader.GetString(25)
                    record.Ketto3InfoBamei5 = reader.GetString(26)
                    record.Ketto3InfoHansyokuNum6 = reader.GetString(27)
                    record.Ketto3InfoBamei6 = reader.GetString(28)
                    record.Ketto3InfoHansyokuNum7 = reader.GetString(29)
                    record.Ketto3InfoBamei7 = reader.GetString(30)
                    record.Ketto3InfoHansyokuNum8 = reader.GetString(31)
                    record.Ketto3InfoBamei8 = reader.GetString(32)
                    record.Ketto3InfoHansyokuNum9 = reader.GetString(33)
                    record.Ketto3InfoBamei9 = reader.GetString(34)
                    record.Ketto3InfoHansyokuNum10 = reader.GetString(35)
                    record.Ketto3InfoBamei10 = reader.GetString(36)
                    record.Ketto3InfoHansyokuNum11 = reader.GetString(37)
                    record.Ketto3InfoBamei11 = reader.GetString(38)
                    record.Ketto3InfoHansyokuNum12 = reader.GetString(39)
                    record.Ketto3InfoBamei12 = reader.GetString(40)
                    record.Ketto3InfoHansyokuNum13 = reader.GetString(41)
                    record.Ketto3InfoBamei13 = reader.GetString(42)
                    record.Ketto3InfoHansyokuNum14 = reader.GetString(43)
                    record.Ketto3InfoBamei14 = reader.GetString(44)
                    record.TozaiCD = reader.GetString(45)
                    record.ChokyosiCode = reader.GetString(46)
                    record.ChokyosiRyakusyo = reader.GetString(47)
                    record.Syotai = reader.GetString(48)
                    record.BreederCode = reader.GetString(49)
                    record.BreederName = reader.GetString(50)
                    record.SanchiName = reader.GetString(51)
                    record.BanusiCode = reader.GetString(52)
                    record.BanusiName = reader.GetString(53)
                    record.RuikeiHonsyoHeiti = reader.GetString(54)
                    record.RuikeiHonsyoSyogai = reader.GetString(55)
                    record.RuikeiFukaHeichi = reader.GetString(56)
                    record.RuikeiFukaSyogai = reader.GetString(57)
                    record.RuikeiSyutokuHeichi = reader.GetString(58)
                    record.RuikeiSyutokuSyogai = reader.GetString(59)
                    ' From ordinal 60, results come in blocks of six counts each. The blocks run
                    ' Sogo (60), Chuo (66), Ba1 to Ba7 (72 to 108), Jyotai1 to Jyotai12 (114 to
                    ' 180) and Kyori1 to Kyori6 (186 to 216).
                    record.SogoChakukaisu1 = reader.GetString(60)
                    record.SogoChakukaisu2 = reader.GetString(61)
                    record.SogoChakukaisu3 = reader.GetString(62)
                    record.SogoChakukaisu4 = reader.GetString(63)
                    record.SogoChakukaisu5 = reader.GetString(64)
                    record.SogoChakukaisu6 = reader.GetString(65)
                    record.ChuoChakukaisu1 = reader.GetString(66)
                    record.ChuoChakukaisu2 = reader.GetString(67)
                    record.ChuoChakukaisu3 = reader.GetString(68)
                    record.ChuoChakukaisu4 = reader.GetString(69)
                    record.ChuoChakukaisu5 = reader.GetString(70)
                    record.ChuoChakukaisu6 = reader.GetString(71)
                    record.Ba1Chakukaisu1 = reader.GetString(72)
                    record.Ba1Chakukaisu2 = reader.GetString(73)
                    record.Ba1Chakukaisu3 = reader.GetString(74)
                    record.Ba1Chakukaisu4 = reader.GetString(75)
                    record.Ba1Chakukaisu5 = reader.GetString(76)
                    record.Ba1Chakukaisu6 = reader.GetString(77)
                    record.Ba2Chakukaisu1 = reader.GetString(78)
                    record.Ba2Chakukaisu2 = reader.GetString(79)
                    record.Ba2Chakukaisu3 = reader.GetString(80)
                    record.Ba2Chakukaisu4 = reader.GetString(81)
                    record.Ba2Chakukaisu5 = reader.GetString(82)
                    record.Ba2Chakukaisu6 = reader.GetString(83)
                    record.Ba3Chakukaisu1 = reader.GetString(84)
                    record.Ba3Chakukaisu2 = reader.GetString(85)
                    record.Ba3Chakukaisu3 = reader.GetString(86)
                    record.Ba3Chakukaisu4 = reader.GetString(87)
                    record.Ba3Chakukaisu5 = reader.GetString(88)
                    record.Ba3Chakukaisu6 = reader.GetString(89)
                    record.Ba4Chakukaisu1 = reader.GetString(90)
                    record.Ba4Chakukaisu2 = reader.GetString(91)
                    record.Ba4Chakukaisu3 = reader.GetString(92)
                    record.Ba4Chakukaisu4 = reader.GetString(93)
                    record.Ba4Chakukaisu5 = reader.GetString(94)
                    record.Ba4Chakukaisu6 = reader.GetString(95)
                    record.Ba5Chakukaisu1 = reader.GetString(96)
                    record.Ba5Chakukaisu2 = reader.GetString(97)
                    record.Ba5Chakukaisu3 = reader.GetString(98)
                    record.Ba5Chakukaisu4 = reader.GetString(99)
                    record.Ba5Chakukaisu5 = reader.GetString(100)
                    record.Ba5Chakukaisu6 = reader.GetString(101)
                    record.Ba6Chakukaisu1 = reader.GetString(102)
                    record.Ba6Chakukaisu2 = reader.GetString(103)
                    record.Ba6Chakukaisu3 = reader.GetString(104)
                    record.Ba6Chakukaisu4 = reader.GetString(105)
                    record.Ba6Chakukaisu5 = reader.GetString(106)
                    record.Ba6Chakukaisu6 = reader.GetString(107)
                    record.Ba7Chakukaisu1 = reader.GetString(108)
                    record.Ba7Chakukaisu2 = reader.GetString(109)
                    record.Ba7Chakukaisu3 = reader.GetString(110)
                    record.Ba7Chakukaisu4 = reader.GetString(111)
                    record.Ba7Chakukaisu5 = reader.GetString(112)
                    record.Ba7Chakukaisu6 = reader.GetString(113)
                    ' Jyotai n starts at ordinal 114 + 6(n - 1), so Jyotai12Chakukaisu1 is 180.
                    record.Jyotai1Chakukaisu1 = reader.GetString(114)
                    record.Jyotai1Chakukaisu2 = reader.GetString(115)
                    record.Jyotai1Chakukaisu3 = reader.GetString(116)
                    record.Jyotai1Chakukaisu4 = reader.GetString(117)
                    record.Jyotai1Chakukaisu5 = reader.GetString(118)
                    record.Jyotai1Chakukaisu6 = reader.GetString(119)
                    record.Jyotai2Chakukaisu1 = reader.GetString(120)
                    record.Jyotai2Chakukaisu2 = reader.GetString(121)
                    record.Jyotai2Chakukaisu3 = reader.GetString(122)
                    record.Jyotai2Chakukaisu4 = reader.GetString(123)
                    record.Jyotai2Chakukaisu5 = reader.GetString(124)
                    record.Jyotai2Chakukaisu6 = reader.GetString(125)
                    record.Jyotai3Chakukaisu1 = reader.GetString(126)
                    record.Jyotai3Chakukaisu2 = reader.GetString(127)
                    record.Jyotai3Chakukaisu3 = reader.GetString(128)
                    record.Jyotai3Chakukaisu4 = reader.GetString(129)
                    record.Jyotai3Chakukaisu5 = reader.GetString(130)
                    record.Jyotai3Chakukaisu6 = reader.GetString(131)
                    record.Jyotai4Chakukaisu1 = reader.GetString(132)
                    record.Jyotai4Chakukaisu2 = reader.GetString(133)
                    record.Jyotai4Chakukaisu3 = reader.GetString(134)
                    record.Jyotai4Chakukaisu4 = reader.GetString(135)
                    record.Jyotai4Chakukaisu5 = reader.GetString(136)
                    record.Jyotai4Chakukaisu6 = reader.GetString(137)
                    record.Jyotai5Chakukaisu1 = reader.GetString(138)
                    record.Jyotai5Chakukaisu2 = reader.GetString(139)
                    record.Jyotai5Chakukaisu3 = reader.GetString(140)
                    record.Jyotai5Chakukaisu4 = reader.GetString(141)
                    record.Jyotai5Chakukaisu5 = reader.GetString(142)
                    record.Jyotai5Chakukaisu6 = reader.GetString(143)
                    record.Jyotai6Chakukaisu1 = reader.GetString(144)
                    record.Jyotai6Chakukaisu2 = reader.GetString(145)
                    record.Jyotai6Chakukaisu3 = reader.GetString(146)
                    record.Jyotai6Chakukaisu4 = reader.GetString(147)
                    record.Jyotai6Chakukaisu5 = reader.GetString(148)
                    record.Jyotai6Chakukaisu6 = reader.GetString(149)
                    record.Jyotai7Chakukaisu1 = reader.GetString(150)
                    record.Jyotai7Chakukaisu2 = reader.GetString(151)
                    record.Jyotai7Chakukaisu3 = reader.GetString(152)
                    record.Jyotai7Chakukaisu4 = reader.GetString(153)
                    record.Jyotai7Chakukaisu5 = reader.GetString(154)
                    record.Jyotai7Chakukaisu6 = reader.GetString(155)
                    record.Jyotai8Chakukaisu1 = reader.GetString(156)
                    record.Jyotai8Chakukaisu2 = reader.GetString(157)
                    record.Jyotai8Chakukaisu3 = reader.GetString(158)
                    record.Jyotai8Chakukaisu4 = reader.GetString(159)
                    record.Jyotai8Chakukaisu5 = reader.GetString(160)
                    record.Jyotai8Chakukaisu6 = reader.GetString(161)
                    record.Jyotai9Chakukaisu1 = reader.GetString(162)
                    record.Jyotai9Chakukaisu2 = reader.GetString(163)
                    record.Jyotai9Chakukaisu3 = reader.GetString(164)
                    record.Jyotai9Chakukaisu4 = reader.GetString(165)
                    record.Jyotai9Chakukaisu5 = reader.GetString(166)
                    record.Jyotai9Chakukaisu6 = reader.GetString(167)
                    record.Jyotai10Chakukaisu1 = reader.GetString(168)
                    record.Jyotai10Chakukaisu2 = reader.GetString(169)
                    record.Jyotai10Chakukaisu3 = reader.GetString(170)
                    record.Jyotai10Chakukaisu4 = reader.GetString(171)
                    record.Jyotai10Chakukaisu5 = reader.GetString(172)
                    record.Jyotai10Chakukaisu6 = reader.GetString(173)
                    record.Jyotai11Chakukaisu1 = reader.GetString(174)
                    record.Jyotai11Chakukaisu2 = reader.GetString(175)
                    record.Jyotai11Chakukaisu3 = reader.GetString(176)
                    record.Jyotai11Chakukaisu4 = reader.GetString(177)
                    record.Jyotai11Chakukaisu5 = reader.GetString(178)
                    record.Jyotai11Chakukaisu6 = reader.GetString(179)
                    record.Jyotai12Chakukaisu1 = reader.GetString(180)
                    record.Jyotai12Chakukaisu2 = reader.GetString(181)
                    record.Jyotai12Chakukaisu3 = reader.GetString(182)
                    record.Jyotai12Chakukaisu4 = reader.GetString(183)
                    record.Jyotai12Chakukaisu5 = reader.GetString(184)
                    record.Jyotai12Chakukaisu6 = reader.GetString(185)
                    ' Kyori n starts at 186 + 6(n - 1); Kyori6Chakukaisu6 at 221 is the last
                    ' count.
                    record.Kyori1Chakukaisu1 = reader.GetString(186)
                    record.Kyori1Chakukaisu2 = reader.GetString(187)
                    record.Kyori1Chakukaisu3 = reader.GetString(188)
                    record.Kyori1Chakukaisu4 = reader.GetString(189)
                    record.Kyori1Chakukaisu5 = reader.GetString(190)
                    record.Kyori1Chakukaisu6 = reader.GetString(191)
                    record.Kyori2Chakukaisu1 = reader.GetString(192)
                    record.Kyori2Chakukaisu2 = reader.GetString(193)
                    record.Kyori2Chakukaisu3 = reader.GetString(194)
                    record.Kyori2Chakukaisu4 = reader.GetString(195)
                    record.Kyori2Chakukaisu5 = reader.GetString(196)
                    record.Kyori2Chakukaisu6 = reader.GetString(197)
                    record.Kyori3Chakukaisu1 = reader.GetString(198)
                    record.Kyori3Chakukaisu2 = reader.GetString(199)
                    record.Kyori3Chakukaisu3 = reader.GetString(200)
                    record.Kyori3Chakukaisu4 = reader.GetString(201)
                    record.Kyori3Chakukaisu5 = reader.GetString(202)
                    record.Kyori3Chakukaisu6 = reader.GetString(203)
                    record.Kyori4Chakukaisu1 = reader.GetString(204)
                    record.Kyori4Chakukaisu2 = reader.GetString(205)
                    record.Kyori4Chakukaisu3 = reader.GetString(206)
                    record.Kyori4Chakukaisu4 = reader.GetString(207)
                    record.Kyori4Chakukaisu5 = reader.GetString(208)
                    record.Kyori4Chakukaisu6 = reader.GetString(209)
                    record.Kyori5Chakukaisu1 = reader.GetString(210)
                    record.Kyori5Chakukaisu2 = reader.GetString(211)
                    record.Kyori5Chakukaisu3 = reader.GetString(212)
                    record.Kyori5Chakukaisu4 = reader.GetString(213)
                    record.Kyori5Chakukaisu5 = reader.GetString(214)
                    record.Kyori5Chakukaisu6 = reader.GetString(215)
                    record.Kyori6Chakukaisu1 = reader.GetString(216)
                    record.Kyori6Chakukaisu2 = reader.GetString(217)
                    record.Kyori6Chakukaisu3 = reader.GetString(218)
                    record.Kyori6Chakukaisu4 = reader.GetString(219)
                    record.Kyori6Chakukaisu5 = reader.GetString(220)
                    record.Kyori6Chakukaisu6 = reader.GetString(221)
                    ' Kyakusitu1 to 4 occupy 222 to 225, and RaceCount is at 226.
                    record.Kyakusitu1 = reader.GetString(222)
                    record.Kyakusitu2 = reader.GetString(223)
                    record.Kyakusitu3 = reader.GetString(224)
                    record.Kyakusitu4 = reader.GetString(225)
                    record.RaceCount = reader.GetString(226)
                    ' Adds the windowed row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectUMA = DirectCast(talist.ToArray(GetType(UMA)), UMA())
            Else
                SelectUMA = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' KISYUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectKISYU(ByVal param As KISYU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As KISYU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As KISYU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries KISYU with param's non-empty fields as conditions and KISYU.GetKeys as the
            ' order.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New KISYU
                    ' Sixty-seven ordinals, 0 (RecordSpec) to 66 (SaikinJyusyo3Bamei).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.KisyuCode = reader.GetString(3)
                    record.DelKubun = reader.GetString(4)
                    record.IssueDate = reader.GetString(5)
                    record.DelDate = reader.GetString(6)
                    record.BirthDate = reader.GetString(7)
                    record.KisyuName = reader.GetString(8)
                    ' The reserved column at ordinal 9 sits between KisyuName and KisyuNameKana
                    ' and must be kept in the mapping.
                    record.reserved = reader.GetString(9)
                    record.KisyuNameKana = reader.GetString(10)
                    record.KisyuRyakusyo = reader.GetString(11)
                    record.KisyuNameEng = reader.GetString(12)
                    record.SexCD = reader.GetString(13)
                    record.SikakuCD = reader.GetString(14)
                    record.MinaraiCD = reader.GetString(15)
                    record.TozaiCD = reader.GetString(16)
                    record.Syotai = reader.GetString(17)
                    record.ChokyosiCode = reader.GetString(18)
                    record.ChokyosiRyakusyo = reader.GetString(19)
                    ' HatuKiJyo blocks are six columns wide, starting at 20 and 26. HatuSyori
                    ' blocks are four wide, starting at 32 and 36.
                    record.HatuKiJyo1Hatukijyoid = reader.GetString(20)
                    record.HatuKiJyo1SyussoTosu = reader.GetString(21)
                    record.HatuKiJyo1KettoNum = reader.GetString(22)
                    record.HatuKiJyo1Bamei = reader.GetString(23)
                    record.HatuKiJyo1KakuteiJyuni = reader.GetString(24)
                    record.HatuKiJyo1IJyoCD = reader.GetString(25)
                    record.HatuKiJyo2Hatukijyoid = reader.GetString(26)
                    record.HatuKiJyo2SyussoTosu = reader.GetString(27)
                    record.HatuKiJyo2KettoNum = reader.GetString(28)
                    record.HatuKiJyo2Bamei = reader.GetString(29)
                    record.HatuKiJyo2KakuteiJyuni = reader.GetString(30)
                    record.HatuKiJyo2IJyoCD = reader.GetString(31)
                    record.HatuSyori1Hatusyoriid = reader.GetString(32)
                    record.HatuSyori1SyussoTosu = reader.GetString(33)
                    record.HatuSyori1KettoNum = reader.GetString(34)
                    record.HatuSyori1Bamei = reader.GetString(35)
                    record.HatuSyori2Hatusyoriid = reader.GetString(36)
                    record.HatuSyori2SyussoTosu = reader.GetString(37)
                    record.HatuSyori2KettoNum = reader.GetString(38)
                    record.HatuSyori2Bamei = reader.GetString(39)
                    ' SaikinJyusyo blocks are nine columns wide, starting at 40, 49 and 58; block
                    ' n begins at 40 + 9(n - 1).
                    record.SaikinJyusyo1SaikinJyusyoid = reader.GetString(40)
                    record.SaikinJyusyo1Hondai = reader.GetString(41)
                    record.SaikinJyusyo1Ryakusyo10 = reader.GetString(42)
                    record.SaikinJyusyo1Ryakusyo6 = reader.GetString(43)
                    record.SaikinJyusyo1Ryakusyo3 = reader.GetString(44)
                    record.SaikinJyusyo1GradeCD = reader.GetString(45)
                    record.SaikinJyusyo1SyussoTosu = reader.GetString(46)
                    record.SaikinJyusyo1KettoNum = reader.GetString(47)
                    record.SaikinJyusyo1Bamei = reader.GetString(48)
                    record.SaikinJyusyo2SaikinJyusyoid = reader.GetString(49)
                    record.SaikinJyusyo2Hondai = reader.GetString(50)
                    record.SaikinJyusyo2Ryakusyo10 = reader.GetString(51)
                    record.SaikinJyusyo2Ryakusyo6 = reader.GetString(52)
                    record.SaikinJyusyo2Ryakusyo3 = reader.GetString(53)
                    record.SaikinJyusyo2GradeCD = reader.GetString(54)
                    record.SaikinJyusyo2SyussoTosu = reader.GetString(55)
                    record.SaikinJyusyo2KettoNum = reader.GetString(56)
                    record.SaikinJyusyo2Bamei = reader.GetString(57)
                    record.SaikinJyusyo3SaikinJyusyoid = reader.GetString(58)
                    record.SaikinJyusyo3Hondai = reader.GetString(59)
                    record.SaikinJyusyo3Ryakusyo10 = reader.GetString(60)
                    record.SaikinJyusyo3Ryakusyo6 = reader.GetString(61)
                    record.SaikinJyusyo3Ryakusyo3 = reader.GetString(62)
                    record.SaikinJyusyo3GradeCD = reader.GetString(63)
                    record.SaikinJyusyo3SyussoTosu = reader.GetString(64)
                    record.SaikinJyusyo3KettoNum = reader.GetString(65)
                    record.SaikinJyusyo3Bamei = reader.GetString(66)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectKISYU = DirectCast(talist.ToArray(GetType(KISYU)), KISYU())
            Else
                SelectKISYU = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' KISYU_SEISEKIテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectKISYU_SEISEKI(ByVal param As KISYU_SEISEKI, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As KISYU_SEISEKI()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As KISYU_SEISEKI
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table KISYU_SEISEKI, filtered by param and sorted by KISYU_SEISEKI.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 3 keep the first three rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New KISYU_SEISEKI
                    ' 176 ordinals, 0 (MakeDate) to 175 (Kyori6Chakukaisu6). CHOKYO_SEISEKI uses
                    ' the same positions, with ChokyosiCode at 1 in place of KisyuCode.
                    record.MakeDate = reader.GetString(0)
                    record.KisyuCode = reader.GetString(1)
                    record.Num = reader.GetString(2)
                    record.SetYear = reader.GetString(3)
                    record.HonSyokinHeichi = reader.GetString(4)
                    record.HonSyokinSyogai = reader.GetString(5)
                    record.FukaSyokinHeichi = reader.GetString(6)
                    record.FukaSyokinSyogai = reader.GetString(7)
                    ' Heichi counts are at 8 to 13 and Syogai counts at 14 to 19, six per block.
                    record.HeichiChakukaisu1 = reader.GetString(8)
                    record.HeichiChakukaisu2 = reader.GetString(9)
                    record.HeichiChakukaisu3 = reader.GetString(10)
                    record.HeichiChakukaisu4 = reader.GetString(11)
                    record.HeichiChakukaisu5 = reader.GetString(12)
                    record.HeichiChakukaisu6 = reader.GetString(13)
                    record.SyogaiChakukaisu1 = reader.GetString(14)
                    record.SyogaiChakukaisu2 = reader.GetString(15)
                    record.SyogaiChakukaisu3 = reader.GetString(16)
                    record.SyogaiChakukaisu4 = reader.GetString(17)
                    record.SyogaiChakukaisu5 = reader.GetString(18)
                    record.SyogaiChakukaisu6 = reader.GetString(19)
                    ' Jyo n starts at ordinal 20 + 6(n - 1), so the Jyo20 block begins at 134 and
                    ' ends at 139.
                    record.Jyo1Chakukaisu1 = reader.GetString(20)
                    record.Jyo1Chakukaisu2 = reader.GetString(21)
                    record.Jyo1Chakukaisu3 = reader.GetString(22)
                    record.Jyo1Chakukaisu4 = reader.GetString(23)
                    record.Jyo1Chakukaisu5 = reader.GetString(24)
                    record.Jyo1Chakukaisu6 = reader.GetString(25)
                    record.Jyo2Chakukaisu1 = reader.GetString(26)
                    record.Jyo2Chakukaisu2 = reader.GetString(27)
                    record.Jyo2Chakukaisu3 = reader.GetString(28)
                    record.Jyo2Chakukaisu4 = reader.GetString(29)
                    record.Jyo2Chakukaisu5 = reader.GetString(30)
                    record.Jyo2Chakukaisu6 = reader.GetString(31)
                    record.Jyo3Chakukaisu1 = reader.GetString(32)
                    record.Jyo3Chakukaisu2 = reader.GetString(33)
                    record.Jyo3Chakukaisu3 = reader.GetString(34)
                    record.Jyo3Chakukaisu4 = reader.GetString(35)
                    record.Jyo3Chakukaisu5 = reader.GetString(36)
                    record.Jyo3Chakukaisu6 = reader.GetString(37)
                    record.Jyo4Chakukaisu1 = reader.GetString(38)
                    record.Jyo4Chakukaisu2 = reader.GetString(39)
                    record.Jyo4Chakukaisu3 = reader.GetString(40)
                    record.Jyo4Chakukaisu4 = reader.GetString(41)
                    record.Jyo4Chakukaisu5 = reader.GetString(42)
                    record.Jyo4Chakukaisu6 = reader.GetString(43)
                    record.Jyo5Chakukaisu1 = reader.GetString(44)
                    record.Jyo5Chakukaisu2 = reader.GetString(45)
                    record.Jyo5Chakukaisu3 = reader.GetString(46)
                    record.Jyo5Chakukaisu4 = reader.GetString(47)
                    record.Jyo5Chakukaisu5 = reader.GetString(48)
                    record.Jyo5Chakukaisu6 = reader.GetString(49)
                    record.Jyo6Chakukaisu1 = reader.GetString(50)
                    record.Jyo6Chakukaisu2 = reader.GetString(51)
                    record.Jyo6Chakukaisu3 = reader.GetString(52)
                    record.Jyo6Chakukaisu4 = reader.GetString(53)
                    record.Jyo6Chakukaisu5 = reader.GetString(54)
                    record.Jyo6Chakukaisu6 = reader.GetString(55)
                    record.Jyo7Chakukaisu1 = reader.GetString(56)
                    record.Jyo7Chakukaisu2 = reader.GetString(57)
                    record.Jyo7Chakukaisu3 = reader.GetString(58)
                    record.Jyo7Chakukaisu4 = reader.GetString(59)
                    record.Jyo7Chakukaisu5 = reader.GetString(60)
                    record.Jyo7Chakukaisu6 = reader.GetString(61)
                    record.Jyo8Chakukaisu1 = reader.GetString(62)
                    record.Jyo8Chakukaisu2 = reader.GetString(63)
                    record.Jyo8Chakukaisu3 = reader.GetString(64)
                    record.Jyo8Chakukaisu4 = reader.GetString(65)
                    record.Jyo8Chakukaisu5 = reader.GetString(66)
                    record.Jyo8Chakukaisu6 = reader.GetString(67)
                    record.Jyo9Chakukaisu1 = reader.GetString(68)
                    record.Jyo9Chakukaisu2 = reader.GetString(69)
                    record.Jyo9Chakukaisu3 = reader.GetString(70)
                    record.Jyo9Chakukaisu4 = reader.GetString(71)
                    record.Jyo9Chakukaisu5 = reader.GetString(72)
                    record.Jyo9Chakukaisu6 = reader.GetString(73)
                    record.Jyo10Chakukaisu1 = reader.GetString(74)
                    record.Jyo10Chakukaisu2 = reader.GetString(75)
                    record.Jyo10Chakukaisu3 = reader.GetString(76)
                    record.Jyo10Chakukaisu4 = reader.GetString(77)
                    record.Jyo10Chakukaisu5 = reader.GetString(78)
                    record.Jyo10Chakukaisu6 = reader.GetString(79)
                    record.Jyo11Chakukaisu1 = reader.GetString(80)
                    record.Jyo11Chakukaisu2 = reader.GetString(81)
                    record.Jyo11Chakukaisu3 = reader.GetString(82)
                    record.Jyo11Chakukaisu4 = reader.GetString(83)
                    record.Jyo11Chakukaisu5 = reader.GetString(84)
                    record.Jyo11Chakukaisu6 = reader.GetString(85)
                    record.Jyo12Chakukaisu1 = reader.GetString(86)
                    record.Jyo12Chakukaisu2 = reader.GetString(87)
                    record.Jyo12Chakukaisu3 = reader.GetString(88)
                    record.Jyo12Chakukaisu4 = reader.GetString(89)
                    record.Jyo12Chakukaisu5 = reader.GetString(90)
                    record.Jyo12Chakukaisu6 = reader.GetString(91)
                    record.Jyo13Chakukaisu1 = reader.GetString(92)
                    record.Jyo13Chakukaisu2 = reader.GetString(93)
                    record.Jyo13Chakukaisu3 = reader.GetString(94)
                    record.Jyo13Chakukaisu4 = reader.GetString(95)
                    record.Jyo13Chakukaisu5 = reader.GetString(96)
                    record.Jyo13Chakukaisu6 = reader.GetString(97)
                    record.Jyo14Chakukaisu1 = reader.GetString(98)
                    record.Jyo14Chakukaisu2 = reader.GetString(99)
                    record.Jyo14Chakukaisu3 = reader.GetString(100)
                    record.Jyo14Chakukaisu4 = reader.GetString(101)
                    record.Jyo14Chakukaisu5 = reader.GetString(102)
                    record.Jyo14Chakukaisu6 = reader.GetString(103)
                    record.Jyo15Chakukaisu1 = reader.GetString(104)
                    record.Jyo15Chakukaisu2 = reader.GetString(105)
                    record.Jyo15Chakukaisu3 = reader.GetString(106)
                    record.Jyo15Chakukaisu4 = reader.GetString(107)
                    record.Jyo15Chakukaisu5 = reader.GetString(108)
                    record.Jyo15Chakukaisu6 = reader.GetString(109)
                    record.Jyo16Chakukaisu1 = reader.GetString(110)
                    record.Jyo16Chakukaisu2 = reader.GetString(111)
                    record.Jyo16Chakukaisu3 = reader.GetString(112)
                    record.Jyo16Chakukaisu4 = reader.GetString(113)
                    record.Jyo16Chakukaisu5 = reader.GetString(114)
                    record.Jyo16Chakukaisu6 = reader.GetString(115)
                    record.Jyo17Chakukaisu1 = reader.GetString(116)
                    record.Jyo17Chakukaisu2 = reader.GetString(117)
                    record.Jyo17Chakukaisu3 = reader.GetString(118)
                    record.Jyo17Chakukaisu4 = reader.GetString(119)
                    record.Jyo17Chakukaisu5 = reader.GetString(120)
                    record.Jyo17Chakukaisu6 = reader.GetString(121)
                    record.Jyo18Chakukaisu1 = reader.GetString(122)
                    record.Jyo18Chakukaisu2 = reader.GetString(123)
                    record.Jyo18Chakukaisu3 = reader.GetString(124)
                    record.Jyo18Chakukaisu4 = reader.GetString(125)
                    record.Jyo18Chakukaisu5 = reader.GetString(126)
                    record.Jyo18Chakukaisu6 = reader.GetString(127)
                    record.Jyo19Chakukaisu1 = reader.GetString(128)
                    record.Jyo19Chakukaisu2 = reader.GetString(129)
                    record.Jyo19Chakukaisu3 = reader.GetString(130)
                    record.Jyo19Chakukaisu4 = reader.GetString(131)
                    record.Jyo19Chakukaisu5 = reader.GetString(132)
                    record.Jyo19Chakukaisu6 = reader.GetString(133)
                    record.Jyo20Chakukaisu1 = reader.GetString(134)
                    record.Jyo20Chakukaisu2 = reader.GetString(135)
                    record.Jyo20Chakukaisu3 = reader.GetString(136)
                    record.Jyo20Chakukaisu4 = reader.GetString(137)
                    record.Jyo20Chakukaisu5 = reader.GetString(138)
                    record.Jyo20Chakukaisu6 = reader.GetString(139)
                    ' Kyori n starts at 140 + 6(n - 1), so Kyori6 occupies 170 to 175.
                    record.Kyori1Chakukaisu1 = reader.GetString(140)
                    record.Kyori1Chakukaisu2 = reader.GetString(141)
                    record.Kyori1Chakukaisu3 = reader.GetString(142)
                    record.Kyori1Chakukaisu4 = reader.GetString(143)
                    record.Kyori1Chakukaisu5 = reader.GetString(144)
                    record.Kyori1Chakukaisu6 = reader.GetString(145)
                    record.Kyori2Chakukaisu1 = reader.GetString(146)
                    record.Kyori2Chakukaisu2 = reader.GetString(147)
                    record.Kyori2Chakukaisu3 = reader.GetString(148)
                    record.Kyori2Chakukaisu4 = reader.GetString(149)
                    record.Kyori2Chakukaisu5 = reader.GetString(150)
                    record.Kyori2Chakukaisu6 = reader.GetString(151)
                    record.Kyori3Chakukaisu1 = reader.GetString(152)
                    record.Kyori3Chakukaisu2 = reader.GetString(153)
                    record.Kyori3Chakukaisu3 = reader.GetString(154)
                    record.Kyori3Chakukaisu4 = reader.GetString(155)
                    record.Kyori3Chakukaisu5 = reader.GetString(156)
                    record.Kyori3Chakukaisu6 = reader.GetString(157)
                    record.Kyori4Chakukaisu1 = reader.GetString(158)
                    record.Kyori4Chakukaisu2 = reader.GetString(159)
                    record.Kyori4Chakukaisu3 = reader.GetString(160)
                    record.Kyori4Chakukaisu4 = reader.GetString(161)
                    record.Kyori4Chakukaisu5 = reader.GetString(162)
                    record.Kyori4Chakukaisu6 = reader.GetString(163)
                    record.Kyori5Chakukaisu1 = reader.GetString(164)
                    record.Kyori5Chakukaisu2 = reader.GetString(165)
                    record.Kyori5Chakukaisu3 = reader.GetString(166)
                    record.Kyori5Chakukaisu4 = reader.GetString(167)
                    record.Kyori5Chakukaisu5 = reader.GetString(168)
                    record.Kyori5Chakukaisu6 = reader.GetString(169)
                    record.Kyori6Chakukaisu1 = reader.GetString(170)
                    record.Kyori6Chakukaisu2 = reader.GetString(171)
                    record.Kyori6Chakukaisu3 = reader.GetString(172)
                    record.Kyori6Chakukaisu4 = reader.GetString(173)
                    record.Kyori6Chakukaisu5 = reader.GetString(174)
                    record.Kyori6Chakukaisu6 = reader.GetString(175)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectKISYU_SEISEKI = DirectCast(talist.ToArray(GetType(KISYU_SEISEKI)), KISYU_SEISEKI())
            Else
                SelectKISYU_SEISEKI = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' CHOKYOテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectCHOKYO(ByVal param As CHOKYO, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As CHOKYO()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As CHOKYO
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries CHOKYO with conditions from param and the order from CHOKYO.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    record = New CHOKYO
                    ' Forty-two ordinals, 0 (RecordSpec) to 41 (SaikinJyusyo3Bamei). Unlike KISYU,
                    ' there are no HatuKiJyo or HatuSyori blocks.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.ChokyosiCode = reader.GetString(3)
                    record.DelKubun = reader.GetString(4)
                    record.IssueDate = reader.GetString(5)
                    record.DelDate = reader.GetString(6)
                    record.BirthDate = reader.GetString(7)
                    record.ChokyosiName = reader.GetString(8)
                    record.ChokyosiNameKana = reader.GetString(9)
                    record.ChokyosiRyakusyo = reader.GetString(10)
                    record.ChokyosiNameEng = reader.GetString(11)
                    record.SexCD = reader.GetString(12)
                    record.TozaiCD = reader.GetString(13)
                    record.Syotai = reader.GetString(14)
                    ' SaikinJyusyo blocks of nine begin at 15, 24 and 33; block n starts at 15 +
                    ' 9(n - 1).
                    record.SaikinJyusyo1SaikinJyusyoid = reader.GetString(15)
                    record.SaikinJyusyo1Hondai = reader.GetString(16)
                    record.SaikinJyusyo1Ryakusyo10 = reader.GetString(17)
                    record.SaikinJyusyo1Ryakusyo6 = reader.GetString(18)
                    record.SaikinJyusyo1Ryakusyo3 = reader.GetString(19)
                    record.SaikinJyusyo1GradeCD = reader.GetString(20)
                    record.SaikinJyusyo1SyussoTosu = reader.GetString(21)
                    record.SaikinJyusyo1KettoNum = reader.GetString(22)
                    record.SaikinJyusyo1Bamei = reader.GetString(23)
                    record.SaikinJyusyo2SaikinJyusyoid = reader.GetString(24)
                    record.SaikinJyusyo2Hondai = reader.GetString(25)
                    record.SaikinJyusyo2Ryakusyo10 = reader.GetString(26)
                    record.SaikinJyusyo2Ryakusyo6 = reader.GetString(27)
                    record.SaikinJyusyo2Ryakusyo3 = reader.GetString(28)
                    record.SaikinJyusyo2GradeCD = reader.GetString(29)
                    record.SaikinJyusyo2SyussoTosu = reader.GetString(30)
                    record.SaikinJyusyo2KettoNum = reader.GetString(31)
                    record.SaikinJyusyo2Bamei = reader.GetString(32)
                    record.SaikinJyusyo3SaikinJyusyoid = reader.GetString(33)
                    record.SaikinJyusyo3Hondai = reader.GetString(34)
                    record.SaikinJyusyo3Ryakusyo10 = reader.GetString(35)
                    record.SaikinJyusyo3Ryakusyo6 = reader.GetString(36)
                    record.SaikinJyusyo3Ryakusyo3 = reader.GetString(37)
                    record.SaikinJyusyo3GradeCD = reader.GetString(38)
                    record.SaikinJyusyo3SyussoTosu = reader.GetString(39)
                    record.SaikinJyusyo3KettoNum = reader.GetString(40)
                    record.SaikinJyusyo3Bamei = reader.GetString(41)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectCHOKYO = DirectCast(talist.ToArray(GetType(CHOKYO)), CHOKYO())
            Else
                SelectCHOKYO = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' CHOKYO_SEISEKIテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectCHOKYO_SEISEKI(ByVal param As CHOKYO_SEISEKI, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As CHOKYO_SEISEKI()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As CHOKYO_SEISEKI
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table CHOKYO_SEISEKI; conditions from param's non-empty fields, order from
            ' CHOKYO_SEISEKI.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on zero-based row position.
                If (count >= start) And (count < start + cnt) Then
                    record = New CHOKYO_SEISEKI
                    ' Same 176-ordinal layout as KISYU_SEISEKI, so a layout change in one table
                    ' usually has to be mirrored in both mappings.
                    record.MakeDate = reader.GetString(0)
                    record.ChokyosiCode = reader.GetString(1)
                    record.Num = reader.GetString(2)
                    record.SetYear = reader.GetString(3)
                    record.HonSyokinHeichi = reader.GetString(4)
                    record.HonSyokinSyogai = reader.GetString(5)
                    record.FukaSyokinHeichi = reader.GetString(6)
                    record.FukaSyokinSyogai = reader.GetString(7)
                    record.HeichiChakukaisu1 = reader.GetString(8)
                    record.HeichiChakukaisu2 = reader.GetString(9)
                    record.HeichiChakukaisu3 = reader.GetString(10)
                    record.HeichiChakukaisu4 = reader.GetString(11)
                    record.HeichiChakukaisu5 = reader.GetString(12)
                    record.HeichiChakukaisu6 = reader.GetString(13)
                    record.SyogaiChakukaisu1 = reader.GetString(14)
                    record.SyogaiChakukaisu2 = reader.GetString(15)
                    record.SyogaiChakukaisu3 = reader.GetString(16)
                    record.SyogaiChakukaisu4 = reader.GetString(17)
                    record.SyogaiChakukaisu5 = reader.GetString(18)
                    record.SyogaiChakukaisu6 = reader.GetString(19)
                    ' Jyo n begins at 20 + 6(n - 1); for example, Jyo10 is at 74 to 79.
                    record.Jyo1Chakukaisu1 = reader.GetString(20)
                    record.Jyo1Chakukaisu2 = reader.GetString(21)
                    record.Jyo1Chakukaisu3 = reader.GetString(22)
                    record.Jyo1Chakukaisu4 = reader.GetString(23)
                    record.Jyo1Chakukaisu5 = reader.GetString(24)
                    record.Jyo1Chakukaisu6 = reader.GetString(25)
                    record.Jyo2Chakukaisu1 = reader.GetString(26)
                    record.Jyo2Chakukaisu2 = reader.GetString(27)
                    record.Jyo2Chakukaisu3 = reader.GetString(28)
                    record.Jyo2Chakukaisu4 = reader.GetString(29)
                    record.Jyo2Chakukaisu5 = reader.GetString(30)
                    record.Jyo2Chakukaisu6 = reader.GetString(31)
                    record.Jyo3Chakukaisu1 = reader.GetString(32)
                    record.Jyo3Chakukaisu2 = reader.GetString(33)
                    record.Jyo3Chakukaisu3 = reader.GetString(34)
                    record.Jyo3Chakukaisu4 = reader.GetString(35)
                    record.Jyo3Chakukaisu5 = reader.GetString(36)
                    record.Jyo3Chakukaisu6 = reader.GetString(37)
                    record.Jyo4Chakukaisu1 = reader.GetString(38)
                    record.Jyo4Chakukaisu2 = reader.GetString(39)
                    record.Jyo4Chakukaisu3 = reader.GetString(40)
                    record.Jyo4Chakukaisu4 = reader.GetString(41)
                    record.Jyo4Chakukaisu5 = reader.GetString(42)
                    record.Jyo4Chakukaisu6 = reader.GetString(43)
                    record.Jyo5Chakukaisu1 = reader.GetString(44)
                    record.Jyo5Chakukaisu2 = reader.GetString(45)
                    record.Jyo5Chakukaisu3 = reader.GetString(46)
                    record.Jyo5Chakukaisu4 = reader.GetString(47)
                    record.Jyo5Chakukaisu5 = reader.GetString(48)
                    record.Jyo5Chakukaisu6 = reader.GetString(49)
                    record.Jyo6Chakukaisu1 = reader.GetString(50)
                    record.Jyo6Chakukaisu2 = reader.GetString(51)
                    record.Jyo6Chakukaisu3 = reader.GetString(52)
                    record.Jyo6Chakukaisu4 = reader.GetString(53)
                    record.Jyo6Chakukaisu5 = reader.GetString(54)
                    record.Jyo6Chakukaisu6 = reader.GetString(55)
                    record.Jyo7Chakukaisu1 = reader.GetString(56)
                    record.Jyo7Chakukaisu2 = reader.GetString(57)
                    record.Jyo7Chakukaisu3 = reader.GetString(58)
                    record.Jyo7Chakukaisu4 = reader.GetString(59)
                    record.Jyo7Chakukaisu5 = reader.GetString(60)
                    record.Jyo7Chakukaisu6 = reader.GetString(61)
                    record.Jyo8Chakukaisu1 = reader.GetString(62)
                    record.Jyo8Chakukaisu2 = reader.GetString(63)
                    record.Jyo8Chakukaisu3 = reader.GetString(64)
                    record.Jyo8Chakukaisu4 = reader.GetString(65)
                    record.Jyo8Chakukaisu5 = reader.GetString(66)
                    record.Jyo8Chakukaisu6 = reader.GetString(67)
                    record.Jyo9Chakukaisu1 = reader.GetString(68)
                    record.Jyo9Chakukaisu2 = reader.GetString(69)
                    record.Jyo9Chakukaisu3 = reader.GetString(70)
                    record.Jyo9Chakukaisu4 = reader.GetString(71)
                    record.Jyo9Chakukaisu5 = reader.GetString(72)
                    record.Jyo9Chakukaisu6 = reader.GetString(73)
                    record.Jyo10Chakukaisu1 = reader.GetString(74)
                    record.Jyo10Chakukaisu2 = reader.GetString(75)
                    record.Jyo10Chakukaisu3 = reader.GetString(76)
                    record.Jyo10Chakukaisu4 = reader.GetString(77)
                    record.Jyo10Chakukaisu5 = reader.GetString(78)
                    record.Jyo10Chakukaisu6 = reader.GetString(79)
                    record.Jyo11Chakukaisu1 = reader.GetString(80)
                    record.Jyo11Chakukaisu2 = reader.GetString(81)
                    record.Jyo11Chakukaisu3 = reader.GetString(82)
                    record.Jyo11Chakukaisu4 = reader.GetString(83)
                    record.Jyo11Chakukaisu5 = reader.GetString(84)
                    record.Jyo11Chakukaisu6 = reader.GetString(85)
                    record.Jyo12Chakukaisu1 = reader.GetString(86)
                    record.Jyo12Chakukaisu2 = reader.GetString(87)
                    record.Jyo12Chakukaisu3 = reader.GetString(88)
                    record.Jyo12Chakukaisu4 = reader.GetString(89)
                    record.Jyo12Chakukaisu5 = reader.GetString(90)
                    record.Jyo12Chakukaisu6 = reader.GetString(91)
                    record.Jyo13Chakukaisu1 = reader.GetString(92)
                    record.Jyo13Chakukaisu2 = reader.GetString(93)
                    record.Jyo13Chakukaisu3 = reader.GetString(94)
                    record.Jyo13Chakukaisu4 = reader.GetString(95)
                    record.Jyo13Chakukaisu5 = reader.GetString(96)
                    record.Jyo13Chakukaisu6 = reader.GetString(97)
                    record.Jyo14Chakukaisu1 = reader.GetString(98)
                    record.Jyo14Chakukaisu2 = reader.GetString(99)
                    record.Jyo14Chakukaisu3 = reader.GetString(100)
                    record.Jyo14Chakukaisu4 = reader.GetString(101)
                    record.Jyo14Chakukaisu5 = reader.GetString(102)
                    record.Jyo14Chakukaisu6 = reader.GetString(103)
                    record.Jyo15Chakukaisu1 = reader.GetString(104)
                    record.Jyo15Chakukaisu2 = reader.GetString(105)
                    record.Jyo15Chakukaisu3 = reader.GetString(106)
                    record.Jyo15Chakukaisu4 = reader.GetString(107)
                    record.Jyo15Chakukaisu5 = reader.GetString(108)
                    record.Jyo15Chakukaisu6 = reader.GetString(109)
                    record.Jyo16Chakukaisu1 = reader.GetString(110)
                    record.Jyo16Chakukaisu2 = reader.GetString(111)
                    record.Jyo16Chakukaisu3 = reader.GetString(112)
                    record.Jyo16Chakukaisu4 = reader.GetString(113)
                    record.Jyo16Chakukaisu5 = reader.GetString(114)
                    record.Jyo16Chakukaisu6 = reader.GetString(115)
                    record.Jyo17Chakukaisu1 = reader.GetString(116)
                    record.Jyo17Chakukaisu2 = reader.GetString(117)
                    record.Jyo17Chakukaisu3 = reader.GetString(118)
                    record.Jyo17Chakukaisu4 = reader.GetString(119)
                    record.Jyo17Chakukaisu5 = reader.GetString(120)
                    record.Jyo17Chakukaisu6 = reader.GetString(121)
                    record.Jyo18Chakukaisu1 = reader.GetString(122)
                    record.Jyo18Chakukaisu2 = reader.GetString(123)
                    record.Jyo18Chakukaisu3 = reader.GetString(124)
                    record.Jyo18Chakukaisu4 = reader.GetString(125)
                    record.Jyo18Chakukaisu5 = reader.GetString(126)
                    record.Jyo18Chakukaisu6 = reader.GetString(127)
                    record.Jyo19Chakukaisu1 = reader.GetString(128)
                    record.Jyo19Chakukaisu2 = reader.GetString(129)
                    record.Jyo19Chakukaisu3 = reader.GetString(130)
                    record.Jyo19Chakukaisu4 = reader.GetString(131)
                    record.Jyo19Chakukaisu5 = reader.GetString(132)
                    record.Jyo19Chakukaisu6 = reader.GetString(133)
                    record.Jyo20Chakukaisu1 = reader.GetString(134)
                    record.Jyo20Chakukaisu2 = reader.GetString(135)
                    record.Jyo20Chakukaisu3 = reader.GetString(136)
                    record.Jyo20Chakukaisu4 = reader.GetString(137)
                    record.Jyo20Chakukaisu5 = reader.GetString(138)
                    record.Jyo20Chakukaisu6 = reader.GetString(139)
                    ' Kyori blocks start at 140, six ordinals each, and end at 175.
                    record.Kyori1Chakukaisu1 = reader.GetString(140)
                    record.Kyori1Chakukaisu2 = reader.GetString(141)
                    record.Kyori1Chakukaisu3 = reader.GetString(142)
                    record.Kyori1Chakukaisu4 = reader.GetString(143)
                    record.Kyori1Chakukaisu5 = reader.GetString(144)
                    record.Kyori1Chakukaisu6 = reader.GetString(145)
                    record.Kyori2Chakukaisu1 = reader.GetString(146)
                    record.Kyori2Chakukaisu2 = reader.GetString(147)
                    record.Kyori2Chakukaisu3 = reader.GetString(148)
                    record.Kyori2Chakukaisu4 = reader.GetString(149)
                    record.Kyori2Chakukaisu5 = reader.GetString(150)
                    record.Kyori2Chakukaisu6 = reader.GetString(151)
                    record.Kyori3Chakukaisu1 = reader.GetString(152)
                    record.Kyori3Chakukaisu2 = reader.GetString(153)
                    record.Kyori3Chakukaisu3 = reader.GetString(154)
                    record.Kyori3Chakukaisu4 = reader.GetString(155)
                    record.Kyori3Chakukaisu5 = reader.GetString(156)
                    record.Kyori3Chakukaisu6 = reader.GetString(157)
                    record.Kyori4Chakukaisu1 = reader.GetString(158)
                    record.Kyori4Chakukaisu2 = reader.GetString(159)
                    record.Kyori4Chakukaisu3 = reader.GetString(160)
                    record.Kyori4Chakukaisu4 = reader.GetString(161)
                    record.Kyori4Chakukaisu5 = reader.GetString(162)
                    record.Kyori4Chakukaisu6 = reader.GetString(163)
                    record.Kyori5Chakukaisu1 = reader.GetString(164)
                    record.Kyori5Chakukaisu2 = reader.GetString(165)
                    record.Kyori5Chakukaisu3 = reader.GetString(166)
                    record.Kyori5Chakukaisu4 = reader.GetString(167)
                    record.Kyori5Chakukaisu5 = reader.GetString(168)
                    record.Kyori5Chakukaisu6 = reader.GetString(169)
                    record.Kyori6Chakukaisu1 = reader.GetString(170)
                    record.Kyori6Chakukaisu2 = reader.GetString(171)
                    record.Kyori6Chakukaisu3 = reader.GetString(172)
                    record.Kyori6Chakukaisu4 = reader.GetString(173)
                    record.Kyori6Chakukaisu5 = reader.GetString(174)
                    record.Kyori6Chakukaisu6 = reader.GetString(175)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectCHOKYO_SEISEKI = DirectCast(talist.ToArray(GetType(CHOKYO_SEISEKI)), CHOKYO_SEISEKI())
            Else
                SelectCHOKYO_SEISEKI = Nothing
            End If
        Finally
            ' Reader closed on every exit.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' SEISANテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectSEISAN(ByVal param As SEISAN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As SEISAN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As SEISAN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries SEISAN, filtered by param and sorted by SEISAN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 25 and cnt 25 keep positions 25 to 49.
                If (count >= start) And (count < start + cnt) Then
                    record = New SEISAN
                    ' Twenty-seven ordinals, 0 to 26. Address at 8 ends the identity part; two
                    ' nine-column blocks follow.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.BreederCode = reader.GetString(3)
                    record.BreederName_Co = reader.GetString(4)
                    record.BreederName = reader.GetString(5)
                    record.BreederNameKana = reader.GetString(6)
                    record.BreederNameEng = reader.GetString(7)
                    record.Address = reader.GetString(8)
                    ' The H_ block runs from 9 to 17 and the R_ block from 18 to 26. Each holds a
                    ' year, two prize totals and six counts, in the same order.
                    record.H_SetYear = reader.GetString(9)
                    record.H_HonSyokinTotal = reader.GetString(10)
                    record.H_FukaSyokin = reader.GetString(11)
                    record.H_ChakuKaisu1 = reader.GetString(12)
                    record.H_ChakuKaisu2 = reader.GetString(13)
                    record.H_ChakuKaisu3 = reader.GetString(14)
                    record.H_ChakuKaisu4 = reader.GetString(15)
                    record.H_ChakuKaisu5 = reader.GetString(16)
                    record.H_ChakuKaisu6 = reader.GetString(17)
                    record.R_SetYear = reader.GetString(18)
                    record.R_HonSyokinTotal = reader.GetString(19)
                    record.R_FukaSyokin = reader.GetString(20)
                    record.R_ChakuKaisu1 = reader.GetString(21)
                    record.R_ChakuKaisu2 = reader.GetString(22)
                    record.R_ChakuKaisu3 = reader.GetString(23)
                    record.R_ChakuKaisu4 = reader.GetString(24)
                    record.R_ChakuKaisu5 = reader.GetString(25)
                    record.R_ChakuKaisu6 = reader.GetString(26)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectSEISAN = DirectCast(talist.ToArray(GetType(SEISAN)), SEISAN())
            Else
                SelectSEISAN = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' BANUSIテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectBANUSI(ByVal param As BANUSI, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As BANUSI()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As BANUSI
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table BANUSI; conditions from param, order from BANUSI.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New BANUSI
                    ' Twenty-seven ordinals, with the same shape as SEISAN. Fukusyoku at 8 takes
                    ' the place of Address, and the H_ and R_ blocks sit at 9 to 17 and 18 to 26.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.BanusiCode = reader.GetString(3)
                    record.BanusiName_Co = reader.GetString(4)
                    record.BanusiName = reader.GetString(5)
                    record.BanusiNameKana = reader.GetString(6)
                    record.BanusiNameEng = reader.GetString(7)
                    record.Fukusyoku = reader.GetString(8)
                    record.H_SetYear = reader.GetString(9)
                    record.H_HonSyokinTotal = reader.GetString(10)
                    record.H_FukaSyokin = reader.GetString(11)
                    record.H_ChakuKaisu1 = reader.GetString(12)
                    record.H_ChakuKaisu2 = reader.GetString(13)
                    record.H_ChakuKaisu3 = reader.GetString(14)
                    record.H_ChakuKaisu4 = reader.GetString(15)
                    record.H_ChakuKaisu5 = reader.GetString(16)
                    record.H_ChakuKaisu6 = reader.GetString(17)
                    record.R_SetYear = reader.GetString(18)
                    record.R_HonSyokinTotal = reader.GetString(19)
                    record.R_FukaSyokin = reader.GetString(20)
                    record.R_ChakuKaisu1 = reader.GetString(21)
                    record.R_ChakuKaisu2 = reader.GetString(22)
                    record.R_ChakuKaisu3 = reader.GetString(23)
                    record.R_ChakuKaisu4 = reader.GetString(24)
                    record.R_ChakuKaisu5 = reader.GetString(25)
                    record.R_ChakuKaisu6 = reader.GetString(26)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectBANUSI = DirectCast(talist.ToArray(GetType(BANUSI)), BANUSI())
            Else
                SelectBANUSI = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HANSYOKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHANSYOKU(ByVal param As HANSYOKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HANSYOKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HANSYOKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HANSYOKU with param's non-empty fields as conditions and HANSYOKU.GetKeys as
            ' the order.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on row position.
                If (count >= start) And (count < start + cnt) Then
                    record = New HANSYOKU
                    ' Nineteen ordinals, 0 (RecordSpec) to 18 (HansyokuMNum). The reserved column
                    ' at 4 is read so that KettoNum stays at 5.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.HansyokuNum = reader.GetString(3)
                    record.reserved = reader.GetString(4)
                    record.KettoNum = reader.GetString(5)
                    record.DelKubun = reader.GetString(6)
                    record.Bamei = reader.GetString(7)
                    record.BameiKana = reader.GetString(8)
                    record.BameiEng = reader.GetString(9)
                    record.BirthYear = reader.GetString(10)
                    record.SexCD = reader.GetString(11)
                    record.HinsyuCD = reader.GetString(12)
                    record.KeiroCD = reader.GetString(13)
                    record.HansyokuMochiKubun = reader.GetString(14)
                    record.ImportYear = reader.GetString(15)
                    record.SanchiName = reader.GetString(16)
                    record.HansyokuFNum = reader.GetString(17)
                    record.HansyokuMNum = reader.GetString(18)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHANSYOKU = DirectCast(talist.ToArray(GetType(HANSYOKU)), HANSYOKU())
            Else
                SelectHANSYOKU = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' SANKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectSANKU(ByVal param As SANKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As SANKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As SANKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table SANKU, filtered by param and ordered by SANKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 100 keep the first 100 rows.
                If (count >= start) And (count < start + cnt) Then
                    record = New SANKU
                    ' Twenty-six ordinals, 0 (RecordSpec) to 25 (MMMNum).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.KettoNum = reader.GetString(3)
                    record.BirthDate = reader.GetString(4)
                    record.SexCD = reader.GetString(5)
                    record.HinsyuCD = reader.GetString(6)
                    record.KeiroCD = reader.GetString(7)
                    record.SankuMochiKubun = reader.GetString(8)
                    record.ImportYear = reader.GetString(9)
                    record.BreederCode = reader.GetString(10)
                    record.SanchiName = reader.GetString(11)
                    ' The fourteen pedigree numbers run from 12 to 25 in generation order: two at
                    ' 12 and 13, four at 14 to 17, and eight at 18 to 25.
                    record.FNum = reader.GetString(12)
                    record.MNum = reader.GetString(13)
                    record.FFNum = reader.GetString(14)
                    record.FMNum = reader.GetString(15)
                    record.MFNum = reader.GetString(16)
                    record.MMNum = reader.GetString(17)
                    record.FFFNum = reader.GetString(18)
                    record.FFMNum = reader.GetString(19)
                    record.FMFNum = reader.GetString(20)
                    record.FMMNum = reader.GetString(21)
                    record.MFFNum = reader.GetString(22)
                    record.MFMNum = reader.GetString(23)
                    record.MMFNum = reader.GetString(24)
                    record.MMMNum = reader.GetString(25)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectSANKU = DirectCast(talist.ToArray(GetType(SANKU)), SANKU())
            Else
                SelectSANKU = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' RECORDテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectRECORD(ByVal param As RECORD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As RECORD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        ' This method names its record variable rec instead of record; the mapping otherwise
        ' follows the same pattern.
        Dim rec As RECORD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries RECORD with conditions from param and the sort from RECORD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    rec = New RECORD
                    ' Forty-eight ordinals, 0 (RecordSpec) to 47 (RecUmaKisyuName3). RecInfoKubun
                    ' at 3 shifts the race identity one place later than in RACE.
                    rec.RecordSpec = reader.GetString(0)
                    rec.DataKubun = reader.GetString(1)
                    rec.MakeDate = reader.GetString(2)
                    rec.RecInfoKubun = reader.GetString(3)
                    rec.Year = reader.GetString(4)
                    rec.MonthDay = reader.GetString(5)
                    rec.JyoCD = reader.GetString(6)
                    rec.Kaiji = reader.GetString(7)
                    rec.Nichiji = reader.GetString(8)
                    rec.RaceNum = reader.GetString(9)
                    rec.TokuNum = reader.GetString(10)
                    rec.Hondai = reader.GetString(11)
                    rec.GradeCD = reader.GetString(12)
                    rec.SyubetuCD = reader.GetString(13)
                    rec.Kyori = reader.GetString(14)
                    rec.TrackCD = reader.GetString(15)
                    rec.RecKubun = reader.GetString(16)
                    rec.RecTime = reader.GetString(17)
                    rec.TenkoCD = reader.GetString(18)
                    rec.SibaBabaCD = reader.GetString(19)
                    rec.DirtBabaCD = reader.GetString(20)
                    ' RecUma blocks are nine columns wide, starting at 21, 30 and 39; block n
                    ' begins at 21 + 9(n - 1).
                    rec.RecUmaKettoNum1 = reader.GetString(21)
                    rec.RecUmaBamei1 = reader.GetString(22)
                    rec.RecUmaUmaKigoCD1 = reader.GetString(23)
                    rec.RecUmaSexCD1 = reader.GetString(24)
                    rec.RecUmaChokyosiCode1 = reader.GetString(25)
                    rec.RecUmaChokyosiName1 = reader.GetString(26)
                    rec.RecUmaFutan1 = reader.GetString(27)
                    rec.RecUmaKisyuCode1 = reader.GetString(28)
                    rec.RecUmaKisyuName1 = reader.GetString(29)
                    rec.RecUmaKettoNum2 = reader.GetString(30)
                    rec.RecUmaBamei2 = reader.GetString(31)
                    rec.RecUmaUmaKigoCD2 = reader.GetString(32)
                    rec.RecUmaSexCD2 = reader.GetString(33)
                    rec.RecUmaChokyosiCode2 = reader.GetString(34)
                    rec.RecUmaChokyosiName2 = reader.GetString(35)
                    rec.RecUmaFutan2 = reader.GetString(36)
                    rec.RecUmaKisyuCode2 = reader.GetString(37)
                    rec.RecUmaKisyuName2 = reader.GetString(38)
                    rec.RecUmaKettoNum3 = reader.GetString(39)
                    rec.RecUmaBamei3 = reader.GetString(40)
                    rec.RecUmaUmaKigoCD3 = reader.GetString(41)
                    rec.RecUmaSexCD3 = reader.GetString(42)
                    rec.RecUmaChokyosiCode3 = reader.GetString(43)
                    rec.RecUmaChokyosiName3 = reader.GetString(44)
                    rec.RecUmaFutan3 = reader.GetString(45)
                    rec.RecUmaKisyuCode3 = reader.GetString(46)
                    rec.RecUmaKisyuName3 = reader.GetString(47)
                    ' Adds the row.
                    talist.Add(rec)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectRECORD = DirectCast(talist.ToArray(GetType(RECORD)), RECORD())
            Else
                SelectRECORD = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HANROテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHANRO(ByVal param As HANRO, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HANRO()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HANRO
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table HANRO; conditions from param, order from HANRO.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on zero-based position.
                If (count >= start) And (count < start + cnt) Then
                    record = New HANRO
                    ' Fourteen ordinals, 0 (RecordSpec) to 13 (LapTime1).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.TresenKubun = reader.GetString(3)
                    record.ChokyoDate = reader.GetString(4)
                    record.ChokyoTime = reader.GetString(5)
                    record.KettoNum = reader.GetString(6)
                    ' The timing columns run from the longest distance down: HaronTime4 and
                    ' LapTime4 at 7 and 8, then the 3 pair, then the 2 pair, with LapTime1 alone
                    ' at 13. The field names do not follow the ordinals in ascending order.
                    record.HaronTime4 = reader.GetString(7)
                    record.LapTime4 = reader.GetString(8)
                    record.HaronTime3 = reader.GetString(9)
                    record.LapTime3 = reader.GetString(10)
                    record.HaronTime2 = reader.GetString(11)
                    record.LapTime2 = reader.GetString(12)
                    record.LapTime1 = reader.GetString(13)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHANRO = DirectCast(talist.ToArray(GetType(HANRO)), HANRO())
            Else
                SelectHANRO = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' BATAIJYUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectBATAIJYU(ByVal param As BATAIJYU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As BATAIJYU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As BATAIJYU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries BATAIJYU, filtered by param and sorted by BATAIJYU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New BATAIJYU
                    ' One hundred ordinals, 0 (RecordSpec) to 99 (ZogenSa18).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    ' Eighteen blocks of five (Umaban, Bamei, BaTaijyu, ZogenFugo, ZogenSa) begin
                    ' at 10. Block n starts at 10 + 5(n - 1), so Umaban18 is 95.
                    record.Umaban1 = reader.GetString(10)
                    record.Bamei1 = reader.GetString(11)
                    record.BaTaijyu1 = reader.GetString(12)
                    record.ZogenFugo1 = reader.GetString(13)
                    record.ZogenSa1 = reader.GetString(14)
                    record.Umaban2 = reader.GetString(15)
                    record.Bamei2 = reader.GetString(16)
                    record.BaTaijyu2 = reader.GetString(17)
                    record.ZogenFugo2 = reader.GetString(18)
                    record.ZogenSa2 = reader.GetString(19)
                    record.Umaban3 = reader.GetString(20)
                    record.Bamei3 = reader.GetString(21)
                    record.BaTaijyu3 = reader.GetString(22)
                    record.ZogenFugo3 = reader.GetString(23)
                    record.ZogenSa3 = reader.GetString(24)
                    record.Umaban4 = reader.GetString(25)
                    record.Bamei4 = reader.GetString(26)
                    record.BaTaijyu4 = reader.GetString(27)
                    record.ZogenFugo4 = reader.GetString(28)
                    record.ZogenSa4 = reader.GetString(29)
                    record.Umaban5 = reader.GetString(30)
                    record.Bamei5 = reader.GetString(31)
                    record.BaTaijyu5 = reader.GetString(32)
                    record.ZogenFugo5 = reader.GetString(33)
                    record.ZogenSa5 = reader.GetString(34)
                    record.Umaban6 = reader.GetString(35)
                    record.Bamei6 = reader.GetString(36)
                    record.BaTaijyu6 = reader.GetString(37)
                    record.ZogenFugo6 = reader.GetString(38)
                    record.ZogenSa6 = reader.GetString(39)
                    record.Umaban7 = reader.GetString(40)
                    record.Bamei7 = reader.GetString(41)
                    record.BaTaijyu7 = reader.GetString(42)
                    record.ZogenFugo7 = reader.GetString(43)
                    record.ZogenSa7 = reader.GetString(44)
                    record.Umaban8 = reader.GetString(45)
                    record.Bamei8 = reader.GetString(46)
                    record.BaTaijyu8 = reader.GetString(47)
                    record.ZogenFugo8 = reader.GetString(48)
                    record.ZogenSa8 = reader.GetString(49)
                    record.Umaban9 = reader.GetString(50)
                    record.Bamei9 = reader.GetString(51)
                    record.BaTaijyu9 = reader.GetString(52)
                    record.ZogenFugo9 = reader.GetString(53)
                    record.ZogenSa9 = reader.GetString(54)
                    record.Umaban10 = reader.GetString(55)
                    record.Bamei10 = reader.GetString(56)
                    record.BaTaijyu10 = reader.GetString(57)
                    record.ZogenFugo10 = reader.GetString(58)
                    record.ZogenSa10 = reader.GetString(59)
                    record.Umaban11 = reader.GetString(60)
                    record.Bamei11 = reader.GetString(61)
                    record.BaTaijyu11 = reader.GetString(62)
                    record.ZogenFugo11 = reader.GetString(63)
                    record.ZogenSa11 = reader.GetString(64)
                    record.Umaban12 = reader.GetString(65)
                    record.Bamei12 = reader.GetString(66)
                    record.BaTaijyu12 = reader.GetString(67)
                    record.ZogenFugo12 = reader.GetString(68)
                    record.ZogenSa12 = reader.GetString(69)
                    record.Umaban13 = reader.GetString(70)
                    record.Bamei13 = reader.GetString(71)
                    record.BaTaijyu13 = reader.GetString(72)
                    record.ZogenFugo13 = reader.GetString(73)
                    record.ZogenSa13 = reader.GetString(74)
                    record.Umaban14 = reader.GetString(75)
                    record.Bamei14 = reader.GetString(76)
                    record.BaTaijyu14 = reader.GetString(77)
                    record.ZogenFugo14 = reader.GetString(78)
                    record.ZogenSa14 = reader.GetString(79)
                    record.Umaban15 = reader.GetString(80)
                    record.Bamei15 = reader.GetString(81)
                    record.BaTaijyu15 = reader.GetString(82)
                    record.ZogenFugo15 = reader.GetString(83)
                    record.ZogenSa15 = reader.GetString(84)
                    record.Umaban16 = reader.GetString(85)
                    record.Bamei16 = reader.GetString(86)
                    record.BaTaijyu16 = reader.GetString(87)
                    record.ZogenFugo16 = reader.GetString(88)
                    record.ZogenSa16 = reader.GetString(89)
                    record.Umaban17 = reader.GetString(90)
                    record.Bamei17 = reader.GetString(91)
                    record.BaTaijyu17 = reader.GetString(92)
                    record.ZogenFugo17 = reader.GetString(93)
                    record.ZogenSa17 = reader.GetString(94)
                    record.Umaban18 = reader.GetString(95)
                    record.Bamei18 = reader.GetString(96)
                    record.BaTaijyu18 = reader.GetString(97)
                    record.ZogenFugo18 = reader.GetString(98)
                    record.ZogenSa18 = reader.GetString(99)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectBATAIJYU = DirectCast(talist.ToArray(GetType(BATAIJYU)), BATAIJYU())
            Else
                SelectBATAIJYU = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' TENKO_BABAテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectTENKO_BABA(ByVal param As TENKO_BABA, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As TENKO_BABA()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As TENKO_BABA
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table TENKO_BABA; conditions from param, order from TENKO_BABA.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 4 and cnt 4 keep positions 4 to 7.
                If (count >= start) And (count < start + cnt) Then
                    record = New TENKO_BABA
                    ' Sixteen ordinals, 0 to 15. There is no RaceNum column, so HappyoTime is at 8
                    ' instead of 9.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.HappyoTime = reader.GetString(8)
                    record.HenkoID = reader.GetString(9)
                    ' Three Ato codes at 10 to 12 are followed by three Mae codes at 13 to 15, in
                    ' the same order.
                    record.AtoTenkoCD = reader.GetString(10)
                    record.AtoSibaBabaCD = reader.GetString(11)
                    record.AtoDirtBabaCD = reader.GetString(12)
                    record.MaeTenkoCD = reader.GetString(13)
                    record.MaeSibaBabaCD = reader.GetString(14)
                    record.MaeDirtBabaCD = reader.GetString(15)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectTENKO_BABA = DirectCast(talist.ToArray(GetType(TENKO_BABA)), TENKO_BABA())
            Else
                SelectTENKO_BABA = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' TORIKESI_JYOGAIテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectTORIKESI_JYOGAI(ByVal param As TORIKESI_JYOGAI, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As TORIKESI_JYOGAI()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As TORIKESI_JYOGAI
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries TORIKESI_JYOGAI with param's non-empty fields as conditions and
            ' TORIKESI_JYOGAI.GetKeys as the order.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on row position.
                If (count >= start) And (count < start + cnt) Then
                    record = New TORIKESI_JYOGAI
                    ' Thirteen ordinals, 0 (RecordSpec) to 12 (JiyuKubun). Umaban and Bamei are at
                    ' 10 and 11, after HappyoTime at 9.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.Umaban = reader.GetString(10)
                    record.Bamei = reader.GetString(11)
                    record.JiyuKubun = reader.GetString(12)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectTORIKESI_JYOGAI = DirectCast(talist.ToArray(GetType(TORIKESI_JYOGAI)), TORIKESI_JYOGAI())
            Else
                SelectTORIKESI_JYOGAI = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' KISYU_CHANGEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectKISYU_CHANGE(ByVal param As KISYU_CHANGE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As KISYU_CHANGE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As KISYU_CHANGE
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table KISYU_CHANGE, filtered by param and ordered by KISYU_CHANGE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    record = New KISYU_CHANGE
                    ' Twenty ordinals, 0 (RecordSpec) to 19 (MaeMinaraiCD).
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.Umaban = reader.GetString(10)
                    record.Bamei = reader.GetString(11)
                    ' The Ato group (Futan, KisyuCode, KisyuName, MinaraiCD) is at 12 to 15, and
                    ' the Mae group in the same order at 16 to 19.
                    record.AtoFutan = reader.GetString(12)
                    record.AtoKisyuCode = reader.GetString(13)
                    record.AtoKisyuName = reader.GetString(14)
                    record.AtoMinaraiCD = reader.GetString(15)
                    record.MaeFutan = reader.GetString(16)
                    record.MaeKisyuCode = reader.GetString(17)
                    record.MaeKisyuName = reader.GetString(18)
                    record.MaeMinaraiCD = reader.GetString(19)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectKISYU_CHANGE = DirectCast(talist.ToArray(GetType(KISYU_CHANGE)), KISYU_CHANGE())
            Else
                SelectKISYU_CHANGE = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' HASSOU_JIKOKU_CHANGEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectHASSOU_JIKOKU_CHANGE(ByVal param As HASSOU_JIKOKU_CHANGE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As HASSOU_JIKOKU_CHANGE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As HASSOU_JIKOKU_CHANGE
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries HASSOU_JIKOKU_CHANGE with conditions from param and the sort from
            ' HASSOU_JIKOKU_CHANGE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 5 keep the first five changes in sort order.
                If (count >= start) And (count < start + cnt) Then
                    record = New HASSOU_JIKOKU_CHANGE
                    ' Fourteen ordinals. AtoJi and AtoFun at 10 and 11 come before MaeJi and
                    ' MaeFun at 12 and 13.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.AtoJi = reader.GetString(10)
                    record.AtoFun = reader.GetString(11)
                    record.MaeJi = reader.GetString(12)
                    record.MaeFun = reader.GetString(13)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectHASSOU_JIKOKU_CHANGE = DirectCast(talist.ToArray(GetType(HASSOU_JIKOKU_CHANGE)), HASSOU_JIKOKU_CHANGE())
            Else
                SelectHASSOU_JIKOKU_CHANGE = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' COURSE_CHANGEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectCOURSE_CHANGE(ByVal param As COURSE_CHANGE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As COURSE_CHANGE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As COURSE_CHANGE
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table COURSE_CHANGE; conditions from param, order from COURSE_CHANGE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on zero-based position.
                If (count >= start) And (count < start + cnt) Then
                    record = New COURSE_CHANGE
                    ' Fifteen ordinals, 0 (RecordSpec) to 14 (JiyuCD). Ato distance and track are
                    ' at 10 and 11, and Mae distance and track at 12 and 13.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.AtoKyori = reader.GetString(10)
                    record.AtoTruckCD = reader.GetString(11)
                    record.MaeKyori = reader.GetString(12)
                    record.MaeTruckCD = reader.GetString(13)
                    record.JiyuCD = reader.GetString(14)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectCOURSE_CHANGE = DirectCast(talist.ToArray(GetType(COURSE_CHANGE)), COURSE_CHANGE())
            Else
                SelectCOURSE_CHANGE = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' MININGテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectMINING(ByVal param As MINING, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As MINING()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As MINING
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries MINING, filtered by param and sorted by MINING.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New MINING
                    ' Eighty-two ordinals, 0 (RecordSpec) to 81 (DMGosaM18). MakeHM at 9 precedes
                    ' the horse blocks.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.MakeHM = reader.GetString(9)
                    ' Eighteen blocks of four (Umaban, DMTime, DMGosaP, DMGosaM) begin at 10.
                    ' Block n starts at 10 + 4(n - 1), so Umaban18 is 78 and its DMGosaM is 81.
                    record.Umaban1 = reader.GetString(10)
                    record.DMTime1 = reader.GetString(11)
                    record.DMGosaP1 = reader.GetString(12)
                    record.DMGosaM1 = reader.GetString(13)
                    record.Umaban2 = reader.GetString(14)
                    record.DMTime2 = reader.GetString(15)
                    record.DMGosaP2 = reader.GetString(16)
                    record.DMGosaM2 = reader.GetString(17)
                    record.Umaban3 = reader.GetString(18)
                    record.DMTime3 = reader.GetString(19)
                    record.DMGosaP3 = reader.GetString(20)
                    record.DMGosaM3 = reader.GetString(21)
                    record.Umaban4 = reader.GetString(22)
                    record.DMTime4 = reader.GetString(23)
                    record.DMGosaP4 = reader.GetString(24)
                    record.DMGosaM4 = reader.GetString(25)
                    record.Umaban5 = reader.GetString(26)
                    record.DMTime5 = reader.GetString(27)
                    record.DMGosaP5 = reader.GetString(28)
                    record.DMGosaM5 = reader.GetString(29)
                    record.Umaban6 = reader.GetString(30)
                    record.DMTime6 = reader.GetString(31)
                    record.DMGosaP6 = reader.GetString(32)
                    record.DMGosaM6 = reader.GetString(33)
                    record.Umaban7 = reader.GetString(34)
                    record.DMTime7 = reader.GetString(35)
                    record.DMGosaP7 = reader.GetString(36)
                    record.DMGosaM7 = reader.GetString(37)
                    record.Umaban8 = reader.GetString(38)
                    record.DMTime8 = reader.GetString(39)
                    record.DMGosaP8 = reader.GetString(40)
                    record.DMGosaM8 = reader.GetString(41)
                    record.Umaban9 = reader.GetString(42)
                    record.DMTime9 = reader.GetString(43)
                    record.DMGosaP9 = reader.GetString(44)
                    record.DMGosaM9 = reader.GetString(45)
                    record.Umaban10 = reader.GetString(46)
                    record.DMTime10 = reader.GetString(47)
                    record.DMGosaP10 = reader.GetString(48)
                    record.DMGosaM10 = reader.GetString(49)
                    record.Umaban11 = reader.GetString(50)
                    record.DMTime11 = reader.GetString(51)
                    record.DMGosaP11 = reader.GetString(52)
                    record.DMGosaM11 = reader.GetString(53)
                    record.Umaban12 = reader.GetString(54)
                    record.DMTime12 = reader.GetString(55)
                    record.DMGosaP12 = reader.GetString(56)
                    record.DMGosaM12 = reader.GetString(57)
                    record.Umaban13 = reader.GetString(58)
                    record.DMTime13 = reader.GetString(59)
                    record.DMGosaP13 = reader.GetString(60)
                    record.DMGosaM13 = reader.GetString(61)
                    record.Umaban14 = reader.GetString(62)
                    record.DMTime14 = reader.GetString(63)
                    record.DMGosaP14 = reader.GetString(64)
                    record.DMGosaM14 = reader.GetString(65)
                    record.Umaban15 = reader.GetString(66)
                    record.DMTime15 = reader.GetString(67)
                    record.DMGosaP15 = reader.GetString(68)
                    record.DMGosaM15 = reader.GetString(69)
                    record.Umaban16 = reader.GetString(70)
                    record.DMTime16 = reader.GetString(71)
                    record.DMGosaP16 = reader.GetString(72)
                    record.DMGosaM16 = reader.GetString(73)
                    record.Umaban17 = reader.GetString(74)
                    record.DMTime17 = reader.GetString(75)
                    record.DMGosaP17 = reader.GetString(76)
                    record.DMGosaM17 = reader.GetString(77)
                    record.Umaban18 = reader.GetString(78)
                    record.DMTime18 = reader.GetString(79)
                    record.DMGosaP18 = reader.GetString(80)
                    record.DMGosaM18 = reader.GetString(81)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectMINING = DirectCast(talist.ToArray(GetType(MINING)), MINING())
            Else
                SelectMINING = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' SCHEDULEテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectSCHEDULE(ByVal param As SCHEDULE, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As SCHEDULE()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As SCHEDULE
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table SCHEDULE; conditions from param's non-empty fields, order from
            ' SCHEDULE.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 0 and cnt 2 keep the first two days in the chosen order.
                If (count >= start) And (count < start + cnt) Then
                    record = New SCHEDULE
                    ' Forty-five ordinals, 0 to 44. There is no RaceNum column, so YoubiCD is at
                    ' 8.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.YoubiCD = reader.GetString(8)
                    ' Jyusyo blocks are twelve columns wide, starting at 9, 21 and 33; block n
                    ' begins at 9 + 12(n - 1) and ends with its TrackCD.
                    record.Jyusyo1TokuNum = reader.GetString(9)
                    record.Jyusyo1Hondai = reader.GetString(10)
                    record.Jyusyo1Ryakusyo10 = reader.GetString(11)
                    record.Jyusyo1Ryakusyo6 = reader.GetString(12)
                    record.Jyusyo1Ryakusyo3 = reader.GetString(13)
                    record.Jyusyo1Nkai = reader.GetString(14)
                    record.Jyusyo1GradeCD = reader.GetString(15)
                    record.Jyusyo1SyubetuCD = reader.GetString(16)
                    record.Jyusyo1KigoCD = reader.GetString(17)
                    record.Jyusyo1JyuryoCD = reader.GetString(18)
                    record.Jyusyo1Kyori = reader.GetString(19)
                    record.Jyusyo1TrackCD = reader.GetString(20)
                    record.Jyusyo2TokuNum = reader.GetString(21)
                    record.Jyusyo2Hondai = reader.GetString(22)
                    record.Jyusyo2Ryakusyo10 = reader.GetString(23)
                    record.Jyusyo2Ryakusyo6 = reader.GetString(24)
                    record.Jyusyo2Ryakusyo3 = reader.GetString(25)
                    record.Jyusyo2Nkai = reader.GetString(26)
                    record.Jyusyo2GradeCD = reader.GetString(27)
                    record.Jyusyo2SyubetuCD = reader.GetString(28)
                    record.Jyusyo2KigoCD = reader.GetString(29)
                    record.Jyusyo2JyuryoCD = reader.GetString(30)
                    record.Jyusyo2Kyori = reader.GetString(31)
                    record.Jyusyo2TrackCD = reader.GetString(32)
                    record.Jyusyo3TokuNum = reader.GetString(33)
                    record.Jyusyo3Hondai = reader.GetString(34)
                    record.Jyusyo3Ryakusyo10 = reader.GetString(35)
                    record.Jyusyo3Ryakusyo6 = reader.GetString(36)
                    record.Jyusyo3Ryakusyo3 = reader.GetString(37)
                    record.Jyusyo3Nkai = reader.GetString(38)
                    record.Jyusyo3GradeCD = reader.GetString(39)
                    record.Jyusyo3SyubetuCD = reader.GetString(40)
                    record.Jyusyo3KigoCD = reader.GetString(41)
                    record.Jyusyo3JyuryoCD = reader.GetString(42)
                    record.Jyusyo3Kyori = reader.GetString(43)
                    record.Jyusyo3TrackCD = reader.GetString(44)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectSCHEDULE = DirectCast(talist.ToArray(GetType(SCHEDULE)), SCHEDULE())
            Else
                SelectSCHEDULE = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' JODDS_TANPUKUWAKU_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectJODDS_TANPUKUWAKU_HEAD(ByVal param As JODDS_TANPUKUWAKU_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As JODDS_TANPUKUWAKU_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As JODDS_TANPUKUWAKU_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries JODDS_TANPUKUWAKU_HEAD with conditions from param and the sort from
            ' JODDS_TANPUKUWAKU_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions in [start, start + cnt).
                If (count >= start) And (count < start + cnt) Then
                    record = New JODDS_TANPUKUWAKU_HEAD
                    ' Nineteen ordinals in the same order as ODDS_TANPUKUWAKU_HEAD, so the two
                    ' mappings match column for column.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.TansyoFlag = reader.GetString(12)
                    record.FukusyoFlag = reader.GetString(13)
                    record.WakurenFlag = reader.GetString(14)
                    record.FukuChakuBaraiKey = reader.GetString(15)
                    record.TotalHyosuTansyo = reader.GetString(16)
                    record.TotalHyosuFukusyo = reader.GetString(17)
                    record.TotalHyosuWakuren = reader.GetString(18)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectJODDS_TANPUKUWAKU_HEAD = DirectCast(talist.ToArray(GetType(JODDS_TANPUKUWAKU_HEAD)), JODDS_TANPUKUWAKU_HEAD())
            Else
                SelectJODDS_TANPUKUWAKU_HEAD = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' JODDS_TANPUKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectJODDS_TANPUKU(ByVal param As JODDS_TANPUKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As JODDS_TANPUKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As JODDS_TANPUKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table JODDS_TANPUKU, filtered by param and ordered by JODDS_TANPUKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on row position.
                If (count >= start) And (count < start + cnt) Then
                    record = New JODDS_TANPUKU
                    ' Fourteen ordinals, one more than ODDS_TANPUKU.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    ' HappyoTime at 7 is the extra column; Umaban moves to 8, and the odds and
                    ' popularity fields to 9 through 13.
                    record.HappyoTime = reader.GetString(7)
                    record.Umaban = reader.GetString(8)
                    record.TanOdds = reader.GetString(9)
                    record.TanNinki = reader.GetString(10)
                    record.FukuOddsLow = reader.GetString(11)
                    record.FukuOddsHigh = reader.GetString(12)
                    record.FukuNinki = reader.GetString(13)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectJODDS_TANPUKU = DirectCast(talist.ToArray(GetType(JODDS_TANPUKU)), JODDS_TANPUKU())
            Else
                SelectJODDS_TANPUKU = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' JODDS_WAKUテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectJODDS_WAKU(ByVal param As JODDS_WAKU, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As JODDS_WAKU()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As JODDS_WAKU
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries JODDS_WAKU, with conditions from param and the order from
            ' JODDS_WAKU.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Example: start 36 and cnt 36 keep positions 36 to 71.
                If (count >= start) And (count < start + cnt) Then
                    record = New JODDS_WAKU
                    ' Eleven ordinals, compared with ten in ODDS_WAKU.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    ' HappyoTime takes ordinal 7, so Kumi, Odds and Ninki are at 8 to 10 instead
                    ' of 7 to 9.
                    record.HappyoTime = reader.GetString(7)
                    record.Kumi = reader.GetString(8)
                    record.Odds = reader.GetString(9)
                    record.Ninki = reader.GetString(10)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectJODDS_WAKU = DirectCast(talist.ToArray(GetType(JODDS_WAKU)), JODDS_WAKU())
            Else
                SelectJODDS_WAKU = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' JODDS_UMAREN_HEADテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectJODDS_UMAREN_HEAD(ByVal param As JODDS_UMAREN_HEAD, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As JODDS_UMAREN_HEAD()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As JODDS_UMAREN_HEAD
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Table JODDS_UMAREN_HEAD; conditions from param, sort from JODDS_UMAREN_HEAD.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Keeps positions start to start + cnt - 1.
                If (count >= start) And (count < start + cnt) Then
                    record = New JODDS_UMAREN_HEAD
                    ' Fourteen ordinals, identical in order to ODDS_UMAREN_HEAD: HappyoTime is
                    ' already at 9 in the header layout, so the J variant adds no column here.
                    record.RecordSpec = reader.GetString(0)
                    record.DataKubun = reader.GetString(1)
                    record.MakeDate = reader.GetString(2)
                    record.Year = reader.GetString(3)
                    record.MonthDay = reader.GetString(4)
                    record.JyoCD = reader.GetString(5)
                    record.Kaiji = reader.GetString(6)
                    record.Nichiji = reader.GetString(7)
                    record.RaceNum = reader.GetString(8)
                    record.HappyoTime = reader.GetString(9)
                    record.TorokuTosu = reader.GetString(10)
                    record.SyussoTosu = reader.GetString(11)
                    record.UmarenFlag = reader.GetString(12)
                    record.TotalHyosuUmaren = reader.GetString(13)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectJODDS_UMAREN_HEAD = DirectCast(talist.ToArray(GetType(JODDS_UMAREN_HEAD)), JODDS_UMAREN_HEAD())
            Else
                SelectJODDS_UMAREN_HEAD = Nothing
            End If
        Finally
            ' Reader closed on every path.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' JODDS_UMARENテーブルにアクセスして、データを読み込む。
    ''' </summary>
    ''' <param name="param">テーブルの入力パラメータ</param>
    ''' <param name="start">検索開始行</param>
    ''' <param name="cnt">取得行数</param>
    ''' <param name="isAsc">ソート順 True:昇順 False:降順</param>
    ''' <returns>テーブルの出力パラメータ配列</returns>
    ''' <remarks></remarks>
    Public Function SelectJODDS_UMAREN(ByVal param As JODDS_UMAREN, ByVal start As Integer, ByVal cnt As Integer, ByVal isAsc As Boolean) As JODDS_UMAREN()
        Dim cmd As DbCommand
        Dim reader As DbDataReader = Nothing
        Dim talist As ArrayList
        Dim record As JODDS_UMAREN
        ' -1 so the first row is position 0.
        Dim count As Integer = -1
        Try
            cmd = lcon.CreateCommand
            ' Queries JODDS_UMAREN, filtered by param and sorted by JODDS_UMAREN.GetKeys.
            cmd.CommandText = CreateSql(param, isAsc)
            reader = cmd.ExecuteReader
            talist = New ArrayList
            While reader.Read
                count += 1
                ' Window on zero-based position.
                If (count >= start) And (count < start + cnt) Then
                    record = New JODDS_UMAREN
                    ' Eleven ordinals. As in JODDS_WAKU, HappyoTime at 7 pushes Kumi, Odds and
                    ' Ninki to 8 through 10.
                    record.MakeDate = reader.GetString(0)
                    record.Year = reader.GetString(1)
                    record.MonthDay = reader.GetString(2)
                    record.JyoCD = reader.GetString(3)
                    record.Kaiji = reader.GetString(4)
                    record.Nichiji = reader.GetString(5)
                    record.RaceNum = reader.GetString(6)
                    record.HappyoTime = reader.GetString(7)
                    record.Kumi = reader.GetString(8)
                    record.Odds = reader.GetString(9)
                    record.Ninki = reader.GetString(10)
                    ' Adds the row.
                    talist.Add(record)
                End If
            End While
            ' Nothing when cnt is 0 or less.
            If cnt > 0 Then
                SelectJODDS_UMAREN = DirectCast(talist.ToArray(GetType(JODDS_UMAREN)), JODDS_UMAREN())
            Else
                SelectJODDS_UMAREN = Nothing
            End If
        Finally
            ' Reader closed.
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Unpaged form: start 0 with cnt Integer.MaxValue keeps every row at positions 0 to
    ''' Integer.MaxValue - 1. Because cnt is positive, the result is always an array, possibly
    ''' empty, and never Nothing unless an exception propagates.
    ''' </summary>
    Public Function SelectCODE_TABLE(ByVal param As CODE_TABLE, ByVal isAsc As Boolean) As CODE_TABLE()
        SelectCODE_TABLE = SelectCODE_TABLE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all matching TOKU_RACE rows by delegating to the paged overload with start 0 and cnt
    ''' Integer.MaxValue; start + cnt then equals Integer.MaxValue exactly.
    ''' </summary>
    Public Function SelectTOKU_RACE(ByVal param As TOKU_RACE, ByVal isAsc As Boolean) As TOKU_RACE()
        SelectTOKU_RACE = SelectTOKU_RACE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result TOKU read: forwards start 0 and cnt Integer.MaxValue, so the window never
    ''' excludes a row and an array is returned even when nothing matches.
    ''' </summary>
    Public Function SelectTOKU(ByVal param As TOKU, ByVal isAsc As Boolean) As TOKU()
        SelectTOKU = SelectTOKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Forwards to the paged SelectRACE with a window covering every row; the sort order still
    ''' comes from isAsc and RACE.GetKeys.
    ''' </summary>
    Public Function SelectRACE(ByVal param As RACE, ByVal isAsc As Boolean) As RACE()
        SelectRACE = SelectRACE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching UMA_RACE rows via the paged overload, start 0 and cnt Integer.MaxValue; never
    ''' Nothing on success.
    ''' </summary>
    Public Function SelectUMA_RACE(ByVal param As UMA_RACE, ByVal isAsc As Boolean) As UMA_RACE()
        SelectUMA_RACE = SelectUMA_RACE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Delegates with start 0 and cnt Integer.MaxValue; every matching HARAI row is mapped, each
    ''' with all 199 columns.
    ''' </summary>
    Public Function SelectHARAI(ByVal param As HARAI, ByVal isAsc As Boolean) As HARAI()
        SelectHARAI = SelectHARAI(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns every matching HYOSU row by calling the paged method with the full window.
    ''' </summary>
    Public Function SelectHYOSU(ByVal param As HYOSU, ByVal isAsc As Boolean) As HYOSU()
        SelectHYOSU = SelectHYOSU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for HYOSU_TANPUKU; the result is an array, empty when no row matches.
    ''' </summary>
    Public Function SelectHYOSU_TANPUKU(ByVal param As HYOSU_TANPUKU, ByVal isAsc As Boolean) As HYOSU_TANPUKU()
        SelectHYOSU_TANPUKU = SelectHYOSU_TANPUKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Forwards with start 0 and cnt Integer.MaxValue to fetch every matching HYOSU_WAKU row.
    ''' </summary>
    Public Function SelectHYOSU_WAKU(ByVal param As HYOSU_WAKU, ByVal isAsc As Boolean) As HYOSU_WAKU()
        SelectHYOSU_WAKU = SelectHYOSU_WAKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result read of HYOSU_UMARENWIDE through the paged overload.
    ''' </summary>
    Public Function SelectHYOSU_UMARENWIDE(ByVal param As HYOSU_UMARENWIDE, ByVal isAsc As Boolean) As HYOSU_UMARENWIDE()
        SelectHYOSU_UMARENWIDE = SelectHYOSU_UMARENWIDE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching HYOSU_UMATAN rows, start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectHYOSU_UMATAN(ByVal param As HYOSU_UMATAN, ByVal isAsc As Boolean) As HYOSU_UMATAN()
        SelectHYOSU_UMATAN = SelectHYOSU_UMATAN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for HYOSU_SANREN.
    ''' </summary>
    Public Function SelectHYOSU_SANREN(ByVal param As HYOSU_SANREN, ByVal isAsc As Boolean) As HYOSU_SANREN()
        SelectHYOSU_SANREN = SelectHYOSU_SANREN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching HYOSU2 row via the paged method with start 0.
    ''' </summary>
    Public Function SelectHYOSU2(ByVal param As HYOSU2, ByVal isAsc As Boolean) As HYOSU2()
        SelectHYOSU2 = SelectHYOSU2(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Delegates with cnt Integer.MaxValue, so no HYOSU_SANRENTAN row is cut off by paging.
    ''' </summary>
    Public Function SelectHYOSU_SANRENTAN(ByVal param As HYOSU_SANRENTAN, ByVal isAsc As Boolean) As HYOSU_SANRENTAN()
        SelectHYOSU_SANRENTAN = SelectHYOSU_SANRENTAN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all ODDS_TANPUKUWAKU_HEAD rows matching param, in the isAsc order.
    ''' </summary>
    Public Function SelectODDS_TANPUKUWAKU_HEAD(ByVal param As ODDS_TANPUKUWAKU_HEAD, ByVal isAsc As Boolean) As ODDS_TANPUKUWAKU_HEAD()
        SelectODDS_TANPUKUWAKU_HEAD = SelectODDS_TANPUKUWAKU_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for ODDS_TANPUKU.
    ''' </summary>
    Public Function SelectODDS_TANPUKU(ByVal param As ODDS_TANPUKU, ByVal isAsc As Boolean) As ODDS_TANPUKU()
        SelectODDS_TANPUKU = SelectODDS_TANPUKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Forwards to the paged ODDS_WAKU reader with start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectODDS_WAKU(ByVal param As ODDS_WAKU, ByVal isAsc As Boolean) As ODDS_WAKU()
        SelectODDS_WAKU = SelectODDS_WAKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All ODDS_UMAREN_HEAD rows that match param.
    ''' </summary>
    Public Function SelectODDS_UMAREN_HEAD(ByVal param As ODDS_UMAREN_HEAD, ByVal isAsc As Boolean) As ODDS_UMAREN_HEAD()
        SelectODDS_UMAREN_HEAD = SelectODDS_UMAREN_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result ODDS_UMAREN read through the paged overload.
    ''' </summary>
    Public Function SelectODDS_UMAREN(ByVal param As ODDS_UMAREN, ByVal isAsc As Boolean) As ODDS_UMAREN()
        SelectODDS_UMAREN = SelectODDS_UMAREN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for ODDS_WIDE_HEAD.
    ''' </summary>
    Public Function SelectODDS_WIDE_HEAD(ByVal param As ODDS_WIDE_HEAD, ByVal isAsc As Boolean) As ODDS_WIDE_HEAD()
        SelectODDS_WIDE_HEAD = SelectODDS_WIDE_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching ODDS_WIDE row, start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectODDS_WIDE(ByVal param As ODDS_WIDE, ByVal isAsc As Boolean) As ODDS_WIDE()
        SelectODDS_WIDE = SelectODDS_WIDE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all ODDS_UMATAN_HEAD matches by forwarding with the full window.
    ''' </summary>
    Public Function SelectODDS_UMATAN_HEAD(ByVal param As ODDS_UMATAN_HEAD, ByVal isAsc As Boolean) As ODDS_UMATAN_HEAD()
        SelectODDS_UMATAN_HEAD = SelectODDS_UMATAN_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for ODDS_UMATAN.
    ''' </summary>
    Public Function SelectODDS_UMATAN(ByVal param As ODDS_UMATAN, ByVal isAsc As Boolean) As ODDS_UMATAN()
        SelectODDS_UMATAN = SelectODDS_UMATAN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching ODDS_SANREN_HEAD rows via the paged reader.
    ''' </summary>
    Public Function SelectODDS_SANREN_HEAD(ByVal param As ODDS_SANREN_HEAD, ByVal isAsc As Boolean) As ODDS_SANREN_HEAD()
        SelectODDS_SANREN_HEAD = SelectODDS_SANREN_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result ODDS_SANREN read; an array is returned even for no matches.
    ''' </summary>
    Public Function SelectODDS_SANREN(ByVal param As ODDS_SANREN, ByVal isAsc As Boolean) As ODDS_SANREN()
        SelectODDS_SANREN = SelectODDS_SANREN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for ODDS_SANRENTAN_HEAD.
    ''' </summary>
    Public Function SelectODDS_SANRENTAN_HEAD(ByVal param As ODDS_SANRENTAN_HEAD, ByVal isAsc As Boolean) As ODDS_SANRENTAN_HEAD()
        SelectODDS_SANRENTAN_HEAD = SelectODDS_SANRENTAN_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching ODDS_SANRENTAN row, start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectODDS_SANRENTAN(ByVal param As ODDS_SANRENTAN, ByVal isAsc As Boolean) As ODDS_SANRENTAN()
        SelectODDS_SANRENTAN = SelectODDS_SANRENTAN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all matching UMA rows through the paged overload.
    ''' </summary>
    Public Function SelectUMA(ByVal param As UMA, ByVal isAsc As Boolean) As UMA()
        SelectUMA = SelectUMA(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for KISYU.
    ''' </summary>
    Public Function SelectKISYU(ByVal param As KISYU, ByVal isAsc As Boolean) As KISYU()
        SelectKISYU = SelectKISYU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching KISYU_SEISEKI rows with start 0.
    ''' </summary>
    Public Function SelectKISYU_SEISEKI(ByVal param As KISYU_SEISEKI, ByVal isAsc As Boolean) As KISYU_SEISEKI()
        SelectKISYU_SEISEKI = SelectKISYU_SEISEKI(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result CHOKYO read via the paged method.
    ''' </summary>
    Public Function SelectCHOKYO(ByVal param As CHOKYO, ByVal isAsc As Boolean) As CHOKYO()
        SelectCHOKYO = SelectCHOKYO(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for CHOKYO_SEISEKI.
    ''' </summary>
    Public Function SelectCHOKYO_SEISEKI(ByVal param As CHOKYO_SEISEKI, ByVal isAsc As Boolean) As CHOKYO_SEISEKI()
        SelectCHOKYO_SEISEKI = SelectCHOKYO_SEISEKI(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching SEISAN row, start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectSEISAN(ByVal param As SEISAN, ByVal isAsc As Boolean) As SEISAN()
        SelectSEISAN = SelectSEISAN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all BANUSI matches by forwarding with the full window.
    ''' </summary>
    Public Function SelectBANUSI(ByVal param As BANUSI, ByVal isAsc As Boolean) As BANUSI()
        SelectBANUSI = SelectBANUSI(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for HANSYOKU.
    ''' </summary>
    Public Function SelectHANSYOKU(ByVal param As HANSYOKU, ByVal isAsc As Boolean) As HANSYOKU()
        SelectHANSYOKU = SelectHANSYOKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching SANKU rows via the paged reader.
    ''' </summary>
    Public Function SelectSANKU(ByVal param As SANKU, ByVal isAsc As Boolean) As SANKU()
        SelectSANKU = SelectSANKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result RECORD read through the paged overload.
    ''' </summary>
    Public Function SelectRECORD(ByVal param As RECORD, ByVal isAsc As Boolean) As RECORD()
        SelectRECORD = SelectRECORD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for HANRO.
    ''' </summary>
    Public Function SelectHANRO(ByVal param As HANRO, ByVal isAsc As Boolean) As HANRO()
        SelectHANRO = SelectHANRO(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching BATAIJYU row, start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectBATAIJYU(ByVal param As BATAIJYU, ByVal isAsc As Boolean) As BATAIJYU()
        SelectBATAIJYU = SelectBATAIJYU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all TENKO_BABA matches in isAsc order.
    ''' </summary>
    Public Function SelectTENKO_BABA(ByVal param As TENKO_BABA, ByVal isAsc As Boolean) As TENKO_BABA()
        SelectTENKO_BABA = SelectTENKO_BABA(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for TORIKESI_JYOGAI.
    ''' </summary>
    Public Function SelectTORIKESI_JYOGAI(ByVal param As TORIKESI_JYOGAI, ByVal isAsc As Boolean) As TORIKESI_JYOGAI()
        SelectTORIKESI_JYOGAI = SelectTORIKESI_JYOGAI(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching KISYU_CHANGE rows via the paged method.
    ''' </summary>
    Public Function SelectKISYU_CHANGE(ByVal param As KISYU_CHANGE, ByVal isAsc As Boolean) As KISYU_CHANGE()
        SelectKISYU_CHANGE = SelectKISYU_CHANGE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result HASSOU_JIKOKU_CHANGE read.
    ''' </summary>
    Public Function SelectHASSOU_JIKOKU_CHANGE(ByVal param As HASSOU_JIKOKU_CHANGE, ByVal isAsc As Boolean) As HASSOU_JIKOKU_CHANGE()
        SelectHASSOU_JIKOKU_CHANGE = SelectHASSOU_JIKOKU_CHANGE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for COURSE_CHANGE.
    ''' </summary>
    Public Function SelectCOURSE_CHANGE(ByVal param As COURSE_CHANGE, ByVal isAsc As Boolean) As COURSE_CHANGE()
        SelectCOURSE_CHANGE = SelectCOURSE_CHANGE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching MINING row, start 0 and cnt Integer.MaxValue.
    ''' </summary>
    Public Function SelectMINING(ByVal param As MINING, ByVal isAsc As Boolean) As MINING()
        SelectMINING = SelectMINING(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Returns all SCHEDULE matches through the paged overload.
    ''' </summary>
    Public Function SelectSCHEDULE(ByVal param As SCHEDULE, ByVal isAsc As Boolean) As SCHEDULE()
        SelectSCHEDULE = SelectSCHEDULE(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window call for JODDS_TANPUKUWAKU_HEAD.
    ''' </summary>
    Public Function SelectJODDS_TANPUKUWAKU_HEAD(ByVal param As JODDS_TANPUKUWAKU_HEAD, ByVal isAsc As Boolean) As JODDS_TANPUKUWAKU_HEAD()
        SelectJODDS_TANPUKUWAKU_HEAD = SelectJODDS_TANPUKUWAKU_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' All matching JODDS_TANPUKU rows.
    ''' </summary>
    Public Function SelectJODDS_TANPUKU(ByVal param As JODDS_TANPUKU, ByVal isAsc As Boolean) As JODDS_TANPUKU()
        SelectJODDS_TANPUKU = SelectJODDS_TANPUKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Whole-result JODDS_WAKU read via the paged reader.
    ''' </summary>
    Public Function SelectJODDS_WAKU(ByVal param As JODDS_WAKU, ByVal isAsc As Boolean) As JODDS_WAKU()
        SelectJODDS_WAKU = SelectJODDS_WAKU(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Full-window delegation for JODDS_UMAREN_HEAD.
    ''' </summary>
    Public Function SelectJODDS_UMAREN_HEAD(ByVal param As JODDS_UMAREN_HEAD, ByVal isAsc As Boolean) As JODDS_UMAREN_HEAD()
        SelectJODDS_UMAREN_HEAD = SelectJODDS_UMAREN_HEAD(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Every matching JODDS_UMAREN row, start 0 and cnt Integer.MaxValue; never Nothing on success.
    ''' </summary>
    Public Function SelectJODDS_UMAREN(ByVal param As JODDS_UMAREN, ByVal isAsc As Boolean) As JODDS_UMAREN()
        SelectJODDS_UMAREN = SelectJODDS_UMAREN(param, 0, Integer.MaxValue, isAsc)
    End Function

    ''' <summary>
    ''' Builds the SELECT for every paged reader above. The runtime type of info names the table,
    ''' and each non-empty public field becomes a WHERE condition on the column of the same name.
    ''' ORDER BY lists the type's GetKeys columns, all in one direction. Record types and their
    ''' fields must therefore match table and column names exactly.
    ''' </summary>
    Private Function CreateSql(ByVal info As Object, ByVal isAsc As Boolean) As String
        ' The type name alone, without namespace, is used as the table name, so a record type
        ' named RACE queries a table named RACE.
        Dim ltype As Type = info.GetType
        ' GetFields returns the public fields only; properties and non-public fields never produce
        ' conditions.
        Dim lfieldinfos As Reflection.FieldInfo() = ltype.GetFields
        Dim lsql As String = ""
        ' Default direction; it is always overwritten below from isAsc.
        Dim ordrstr As String = " Asc"
        Dim sb As Text.StringBuilder
        Dim lkeys As String()
        Dim lkey As String
        Dim ltmp As String

        sb = New Text.StringBuilder
        ' SELECT * is what makes the ordinal mappings in the Select methods depend on the table's
        ' physical column order.
        sb.Append("SELECT * FROM ")
        sb.Append(ltype.Name)
        ' WHERE is appended first and removed later if no field adds a condition.
        sb.Append(" WHERE ")
        For j = 0 To lfieldinfos.Length - 1
            ' CStr turns each field value into text. An empty or Nothing value is treated as "no
            ' condition on this column", so this builder cannot express a search for an empty
            ' string.
            ltmp = CStr(lfieldinfos(j).GetValue(info))
            If String.IsNullOrEmpty(ltmp) Then Continue For '空白時の処理
            ' Single quotes are doubled so the value fits inside the quoted literal built below.
            ' This runs before brace parsing, so operator values get the same treatment: x'y
            ' becomes x''y.
            ltmp = ltmp.Replace("'", "''")
            ' A value containing a brace uses the operator syntax {op:value} instead of a plain
            ' equality. Text outside the braces, such as and or or, passes through unchanged
            ' between the generated comparisons.
            If ltmp.Contains("{") Then
                ' A value that already starts with ( and ends with ) is left as it is; any other
                ' braced value gets wrapped, so the whole expression joins the others as one
                ' parenthesised unit.
                If Not (ltmp.StartsWith("(") And ltmp.EndsWith(")")) Then
                    ltmp = "( " & ltmp & " )" 'それ以外で括弧が無い場合を付加する
                End If
                ' Each {op:value} becomes (FieldName op 'value'). For field Year, "{>=:2010} or
                ' {=:2005}" is first wrapped as "( {>=:2010} or {=:2005} )" and then becomes "(
                ' (Year >= '2010')  or  (Year = '2005')  )". The lazy first group stops at the
                ' first colon, so "{=:12:30}" gives op "=" and value "12:30".
                ltmp = System.Text.RegularExpressions.Regex.Replace(ltmp, "\{(.*?):(.*?)\}", " (" & lfieldinfos(j).Name & " $1 '$2') ")
                sb.Append(ltmp)
                ' Each condition is followed by " and ", so all fields combine conjunctively; the
                ' final separator is trimmed after the loop.
                sb.Append(" and ")
            Else
                ' Plain values produce an equality on the field's name. For example, JyoCD holding
                ' "05" adds "JyoCD = '05' and ".
                sb.Append(lfieldinfos(j).Name)
                sb.Append(" = '")
                sb.Append(ltmp)
                sb.Append("'")
                sb.Append(" and ")
            End If
        Next
        lsql = sb.ToString
        ' Drops the five characters of the last " and ". For example, "SELECT * FROM RACE WHERE
        ' Year = '2010' and " becomes "SELECT * FROM RACE WHERE Year = '2010'".
        If lsql.EndsWith(" and ") Then
            lsql = lsql.Remove(lsql.Length - 5, 5)
        End If
        If lsql.EndsWith(" WHERE ") Then '<条件指定が1つも無い場合のsql>
            ' Removes the seven characters of " WHERE ", leaving, for example, "SELECT * FROM
            ' RACE", which selects every row.
            lsql = lsql.Remove(lsql.Length - 7, 7)
        End If

        ' ORDER BY is always added, so the position-based windows in the Select methods refer to a
        ' defined row order.
        lsql = lsql & " Order by "

        ' isAsc True gives Asc and False gives Desc; the same word is applied to every key column.
        If isAsc Then
            ordrstr = " Asc"
        Else
            ordrstr = " Desc"
        End If
        ' GetKeys is found by name on the record type and invoked with Nothing as the target, so
        ' it must be a public Shared method without parameters that returns String(). If a type
        ' lacks it, lmi is Nothing and the Invoke call throws.
        Dim lmi As Reflection.MethodInfo = ltype.GetMethod("GetKeys")
        lkeys = DirectCast(lmi.Invoke(Nothing, Nothing), String())
        ' Each key becomes "key direction,". If GetKeys returned Year and MonthDay with isAsc
        ' False, this would append "Year Desc,MonthDay Desc,".
        For Each lkey In lkeys
            lsql = lsql & lkey & ordrstr & ","
        Next
        ' Removes the final comma, giving for that example "... Order by Year Desc,MonthDay Desc".
        If lsql.EndsWith(",") Then
            lsql = lsql.Remove(lsql.Length - 1, 1)
        End If
        Return lsql
    End Function

    ''' <summary>
    ''' Runs any SQL text through the adapter that EveryDBGetAdapter.create builds from setting and
    ''' returns the first result table. It does not use lcon, so it works apart from the connection
    ''' given to the constructor.
    ''' </summary>
    Public Function ExceuteByAdapter(ByVal sql As String, ByVal setting As EveryDBSetting) As DataTable
        Dim dataAdapter As DbDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        Try
            ' The adapter and its connection come entirely from setting; this method never opens
            ' or closes anything itself.
            dataAdapter = EveryDBGetAdapter.create(sql, setting)
            ' The name "everydb" only labels the DataSet; the result table keeps the adapter's
            ' default name.
            ds = New DataSet("everydb")
            ' Fill adds the first result set to ds as a table named "Table" by default, and the
            ' next line looks it up by that name.
            dataAdapter.Fill(ds)
            ' If the SQL returns no result set, no table named "Table" exists, and the lookup
            ' yields Nothing, which is then returned.
            dt = ds.Tables("Table")
        Catch ex As Exception
            Dim msg As String = "EveryDBのSQL実行でエラーが発生しました。"
            ' Any failure, from building the adapter or from Fill, is rethrown as EveryDBException
            ' with a fixed prefix followed by the original message. Only the message text is
            ' carried over, not the original exception object.
            Throw New EveryDBException(msg & ex.Message)
        End Try
        ' Returns the filled table, or Nothing when the query produced none.
        Return dt
    End Function

End Class
End Namespace
