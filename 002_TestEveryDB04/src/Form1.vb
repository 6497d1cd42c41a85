' A WinForms screen that reads a connection setting from the XML file named in txtXml and looks up
' a record by the name typed into txtInput. It fills the detail text boxes from the first match,
' then lists its per-race rows in gridRace. btnInput_Click builds two parallel arrays, umaRaceList
' and raceArray, that share an index. displayUMA_RACE depends on that alignment to pair each row
' with its RACE record. btnRef_Click only supplies the XML path that the lookup reads.
Imports EveryDB
Imports EveryDB.Sql
Imports EveryDB.Code
Imports EveryDB.Struct
Imports EveryDB.Util
Imports System.Data.Common

Public Class Form1

    Private Sub btnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInput.Click

        Dim dbc As DbConnection = Nothing
        clearGridView()

        Dim umaKey As New UMA
        umaKey.Bamei = txtInput.Text

        ' Any failure inside this block ends in a message box followed by a best-effort close of
        ' the connection. That covers a bad setting file, a failed open, no match, a non-numeric
        ' field in a CInt conversion, or an empty RACE result. Errors raised by the close itself
        ' are swallowed.
        Try
            Dim setting As EveryDBSetting = EveryDBSetting.Load(txtXml.Text)
            dbc = EveryDBGetConnection.create(setting)
            dbc.Open()

            Dim dao As New EveryDBDao(dbc)

            Dim umaList As UMA() = dao.SelectUMA(umaKey, True)
            ' Only the first match is shown. An empty result is turned into an exception so it
            ' reaches the same error dialog.
            If umaList.Length = 0 Then
                Throw New EveryDBException("該当馬が見つかりませんでした。")
            End If
            Dim umaInfo As UMA = umaList(0)
            displayUMA(umaInfo)

            'uma_raceテーブル照会
            Dim umaRace As New UMA_RACE
            umaRace.KettoNum = umaInfo.KettoNum

            Dim umaRaceList As UMA_RACE() = dao.SelectUMA_RACE(umaRace, True)

            ' The upper bound is Length - 1, so zero rows gives an empty array rather than an
            ' error.
            Dim raceArray As RACE() = New RACE(umaRaceList.Length - 1) {}
            Dim i = 0
            ' Both arrays are filled in the same order, so raceArray(i) always belongs to
            ' umaRaceList(i).
            For Each ur As UMA_RACE In umaRaceList
                Dim raceKey As New RACE
                raceKey.Year = ur.Year
                raceKey.MonthDay = ur.MonthDay
                raceKey.JyoCD = ur.JyoCD
                raceKey.Kaiji = ur.Kaiji
                raceKey.RaceNum = ur.RaceNum

                'レコードが一つしか取得されないので [0] を付与している
                raceArray(i) = dao.SelectRACE(raceKey, True)(0)
                i += 1
            Next

            displayUMA_RACE(umaRaceList, raceArray)
            dbc.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Try
                If dbc IsNot Nothing Then
                    dbc.Close()
                End If
            Catch exx As Exception

            End Try
            Exit Sub
        End Try

    End Sub

    Private Sub displayUMA_RACE(ByVal umaRaces As UMA_RACE(), ByVal races As RACE())
        '通番として全レコードの出現順を記録 (races(num) が同じレコードの RACE)
        Dim num As Integer = 0
        For Each umaRace As UMA_RACE In umaRaces
            Dim rowItem(15) As String
            '競走成績1～6は値が入力されていないので、それ以外を表示対象とする
            If umaRace.DataKubun.Equals("7") Or umaRace.DataKubun.Equals("A") Or umaRace.DataKubun.Equals("B") Then
                ' Year and MonthDay are joined as text and then read as a number. For example,
                ' "2010" and "0523" become 20100523, which formats as "2010/05/23".
                rowItem(0) = String.Format("{0:0000/00/00}", CInt(umaRace.Year & umaRace.MonthDay))
                rowItem(1) = races(num).EditRaceName1()
                rowItem(2) = races(num).EditTrack()
                rowItem(3) = String.Format("{0:#0}頭", CInt(races(num).SyussoTosu))
                rowItem(4) = String.Format("{0:#0}", CInt(umaRace.Wakuban))
                rowItem(5) = String.Format("{0:#0}", CInt(umaRace.Umaban))
                rowItem(6) = String.Format("{0:#0}人 ", CInt(umaRace.Ninki))
                ' The stored value is in tenths, and VB's / gives a Double. For example, "0123"
                ' becomes 12.3. The same scaling applies to Futan and HaronTimeL3 below.
                rowItem(7) = String.Format("{0:0.0}", CInt(umaRace.Odds) / 10)
                rowItem(8) = umaRace.EditKakuteiJyuni()
                rowItem(9) = umaRace.KisyuRyakusyo
                rowItem(10) = String.Format("{0:0.0}", CInt(umaRace.Futan) / 10)
                rowItem(11) = umaRace.EditBaTaijyu()
                rowItem(12) = umaRace.EditTime()
                rowItem(13) = String.Format("{0:0.0}", CInt(umaRace.HaronTimeL3) / 10)
                rowItem(14) = umaRace.EditCornerJyuni()
                rowItem(15) = umaRace.EditTimeDiff()
                Dim row As New DataGridViewRow
                ' CreateCells gives the row one cell per grid column. The 16 values are then
                ' assigned by position.
                row.CreateCells(gridRace)
                row.SetValues(rowItem)

                ' Only the finishing-position cell is recoloured: "01" shows white on red and "02"
                ' shows white on blue.
                If umaRace.KakuteiJyuni.Equals("01") Then
                    row.Cells(8).Style.BackColor = Color.Red
                    row.Cells(8).Style.ForeColor = Color.White
                End If
                If umaRace.KakuteiJyuni.Equals("02") Then
                    row.Cells(8).Style.BackColor = Color.Blue
                    row.Cells(8).Style.ForeColor = Color.White
                End If

                gridRace.Rows.Add(row)
            End If

            num += 1
        Next

    End Sub

    Private Sub displayUMA(ByVal horse As UMA)

        txtBamei.Text = horse.Bamei
        ' As with the race date, the stored digits are formatted with slashes between year, month
        ' and day.
        txtBirth.Text = String.Format("{0:0000/00/00}", CInt(horse.BirthDate))
        txtSex.Text = CodeSex.Value(horse.SexCD, EnumSex.String)
        txtColor.Text = CodeKeiro.Value(horse.KeiroCD, EnumKeiro.String)
        txtTrainer.Text = horse.ChokyosiRyakusyo
        txtOwner.Text = horse.BanusiName
        txtBreeder.Text = horse.BreederName
        txtBorn.Text = horse.SanchiName

        '本賞金
        txtHiraHon.Text = String.Format("{0:#,##0}", CInt(horse.RuikeiHonsyoHeiti)) & " 百円"
        txtShoHon.Text = String.Format("{0:#,##0}", CInt(horse.RuikeiHonsyoSyogai)) & " 百円"

        '付加賞金
        txtHiraFuka.Text = String.Format("{0:#,##0}", CInt(horse.RuikeiFukaHeichi)) & " 百円"
        txtShoFuka.Text = String.Format("{0:#,##0}", CInt(horse.RuikeiFukaSyogai)) & " 百円"

        '収得賞金
        txtHiraAll.Text = String.Format("{0:#,##0}", CInt(horse.RuikeiSyutokuHeichi)) & " 百円"
        txtShoAll.Text = String.Format("{0:#,##0}", CInt(horse.RuikeiSyutokuSyogai)) & " 百円"

        ' Entries 1 through 14 of the three-generation pedigree are mapped to the text boxes in
        ' order. The parents come first, then the four grandparents, then the eight
        ' great-grandparents.
        txtFa.Text = horse.Ketto3InfoBamei1
        txtMo.Text = horse.Ketto3InfoBamei2
        txtFaFa.Text = horse.Ketto3InfoBamei3
        txtFaMo.Text = horse.Ketto3InfoBamei4
        txtMoFa.Text = horse.Ketto3InfoBamei5
        txtMoMo.Text = horse.Ketto3InfoBamei6
        txtFaFaFa.Text = horse.Ketto3InfoBamei7
        txtFaFaMo.Text = horse.Ketto3InfoBamei8
        txtFaMoFa.Text = horse.Ketto3InfoBamei9
        txtFaMoMo.Text = horse.Ketto3InfoBamei10
        txtMoFaFa.Text = horse.Ketto3InfoBamei11
        txtMoFaMo.Text = horse.Ketto3InfoBamei12
        txtMoMoFa.Text = horse.Ketto3InfoBamei13
        txtMoMoMo.Text = horse.Ketto3InfoBamei14

    End Sub


    Private Sub clearGridView()
        ' The data source is detached first because WinForms does not allow Rows.Clear on a
        ' data-bound grid.
        gridRace.DataSource = Nothing
        gridRace.Rows.Clear()
    End Sub

    Private Sub btnRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRef.Click
        If openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path is only stored here. It is read when btnInput is clicked.
            txtXml.Text = openFileDialog.FileName
        End If
    End Sub
End Class
