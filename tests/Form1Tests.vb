Imports System.Drawing
Imports System.Windows.Forms
Imports EveryDB.Sql
Imports EveryDB.Util
Imports TestEveryDB04

''' <summary>
''' Job 3: the horse search of Form1, on the test database, under the X display of DISPLAY.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Controls.Find with True searches nested containers. Taking element 0 throws
    ''' IndexOutOfRangeException when no control has the name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Empties UMA, UMA_RACE and RACE, then inserts one horse and its three races. This runs before
    ''' each form test, so the tests do not depend on each other's data.
    ''' </summary>
    Private Shared Sub InsertHorse()
        Using conn = Open("UMA", "UMA_RACE", "RACE")
            Dim horse As New Dictionary(Of String, String) From {
                {"KettoNum", "2006100001"}, {"Bamei", "テストホース"}, {"SexCD", "1"}, {"KeiroCD", "01"},
                {"BirthDate", "20060415"}, {"ChokyosiRyakusyo", "調教師"}, {"BanusiName", "馬主"},
                {"BreederName", "生産者"}, {"SanchiName", "日高"},
                {"RuikeiHonsyoHeiti", "1234"}, {"RuikeiHonsyoSyogai", "0"}, {"RuikeiFukaHeichi", "56"},
                {"RuikeiFukaSyogai", "0"}, {"RuikeiSyutokuHeichi", "7890"}, {"RuikeiSyutokuSyogai", "0"}}
            ' Ketto3InfoBamei1 to 14 get "P1" to "P14". The search test expects them in the labels
            ' in order: father, mother, then the grandparents and the great-grandparents.
            For i = 1 To 14
                horse.Add("Ketto3InfoBamei" & i, "P" & i)
            Next
            Insert(conn, "UMA", horse)
            ' In date order: a result race, a race that was not run (DataKubun 9), another result race.
            InsertRace(conn, "0531", "05", "7", "01", "東京優駿", "11", "2400", "18")
            InsertRace(conn, "0614", "05", "9", "00", "未出走", "10", "1600", "10")
            InsertRace(conn, "0628", "09", "A", "02", "宝塚記念", "17", "2200", "16")
        End Using
    End Sub

    ''' <summary>
    ''' The six key fields are shared by the RACE row and the UMA_RACE row, which is what lets the
    ''' two join. Only the date, course, data kind, finish, name, track, distance and runner count
    ''' differ between the races.
    ''' </summary>
    Private Shared Sub InsertRace(ByVal conn As Common.DbConnection, ByVal monthDay As String, ByVal jyoCD As String,
                                  ByVal dataKubun As String, ByVal jyuni As String, ByVal name As String,
                                  ByVal trackCD As String, ByVal kyori As String, ByVal tosu As String)
        Dim key As New Dictionary(Of String, String) From {
            {"Year", "2009"}, {"MonthDay", monthDay}, {"JyoCD", jyoCD}, {"Kaiji", "03"}, {"Nichiji", "08"}, {"RaceNum", "11"}}
        ' The Dictionary copy constructor gives each insert its own copy of the key pairs, and the
        ' initializer adds to that copy, so key stays unchanged for the second insert.
        Insert(conn, "RACE", New Dictionary(Of String, String)(key) From {
            {"Ryakusyo10", name}, {"GradeCD", "A"}, {"TrackCD", trackCD}, {"Kyori", kyori}, {"SyussoTosu", tosu}})
        ' These values drive the grid's formatting. "2245" becomes 2:24.5, "570" becomes 57.0,
        ' "0123" becomes 12.3, "345" becomes 34.5, and the corners "05", "05", "04", "03" become
        ' 5-5-4-3.
        Insert(conn, "UMA_RACE", New Dictionary(Of String, String)(key) From {
            {"KettoNum", "2006100001"}, {"DataKubun", dataKubun}, {"Wakuban", "3"}, {"Umaban", "05"},
            {"Ninki", "01"}, {"Odds", "0123"}, {"IJyoCD", "0"}, {"KakuteiJyuni", jyuni}, {"KisyuRyakusyo", "騎手"},
            {"Futan", "570"}, {"BaTaijyu", "480"}, {"ZogenFugo", "+"}, {"ZogenSa", "004"}, {"Time", "2245"},
            {"HaronTimeL3", "345"}, {"Jyuni1c", "05"}, {"Jyuni2c", "05"}, {"Jyuni3c", "04"}, {"Jyuni4c", "03"},
            {"TimeDiff", "-003"}})
    End Sub

    ''' <summary>
    ''' Inserts the test horse and shows a Form1 with the test database's settings file and the name.
    ''' The settings allow one pooled connection, so a search that keeps its connection open
    ''' leaves none for the next.
    ''' </summary>
    Private Shared Function SearchFormFor(ByVal name As String) As Form1
        InsertHorse()
        Dim form As New Form1
        form.Show()
        ' Timeout=1 makes an open that finds the pool empty give up after one second instead of
        ' hanging the test.
        Find(Of TextBox)(form, "txtXml").Text = WriteSetting("", ConnectString & ";Maximum Pool Size=1;Timeout=1")
        Find(Of TextBox)(form, "txtInput").Text = name
        Return form
    End Function

    ''' <summary>
    ''' Clicks the button, and answers the modal dialog that it opens from a timer, which ticks
    ''' inside the dialog's message loop.
    ''' </summary>
    Private Shared Sub ClickAndAnswer(ByVal form As Form1, ByVal button As String, ByVal answer As Action(Of Form))
        ' Set only inside the tick, so the assertion after the click can tell whether a dialog
        ' ever appeared.
        Dim answered As Boolean = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Any open form other than the main one is taken as the
                                       ' dialog. Until it exists the tick returns early and the
                                       ' timer keeps running.
                                       Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                       If dialog Is Nothing Then Return
                                       ' Stopping first keeps a later tick from answering the same
                                       ' dialog again, or a dialog that follows it.
                                       timer.Stop()
                                       answered = True
                                       answer(dialog)
                                   End Sub
            timer.Start()
            ' PerformClick returns only after the modal dialog closes, so the dialog must be
            ' answered from inside its own loop.
            Find(Of Button)(form, button).PerformClick()
        End Using
        Assert.True(answered, "no dialog opened")
    End Sub

    ''' <summary>
    ''' Clicks the button and returns the text of the error box that it shows, then closes the box.
    ''' The text is read from Mono's message box form, which keeps it in msgbox_text.
    ''' </summary>
    Private Shared Function ErrorBoxOf(ByVal form As Form1, ByVal button As String) As String
        Dim message As String = Nothing
        ClickAndAnswer(form, button, Sub(box)
                                         ' An information box with another title fails here, not
                                         ' just any box.
                                         Assert.Equal("エラー", box.Text)
                                         message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                         box.Close()
                                     End Sub)
        Return message
    End Function

    ''' <summary>
    ''' The file dialog is answered by typing the settings path into its file name box and pressing
    ''' Open. That path must then appear in txtXml.
    ''' </summary>
    <Fact>
    Public Sub BrowsePutsTheChosenFileIntoThePathBox()
        Dim path = WriteSetting("", ConnectString)
        Using form As New Form1
            form.Show()
            ClickAndAnswer(form, "btnRef", Sub(dialog)
                                               ' The file name box starts with the designer's FileName.
                                               dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "OpenFileDialog1").Text = path
                                               dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                           End Sub)
            Assert.Equal(path, Find(Of TextBox)(form, "txtXml").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Both failures must show an error box instead of throwing. txtBamei staying empty shows that
    ''' no horse was displayed.
    ''' </summary>
    <Fact>
    Public Sub SearchFailuresShowAnErrorBox()
        Using form = SearchFormFor("いない馬")
            Assert.Equal("該当馬が見つかりませんでした。", ErrorBoxOf(form, "btnInput"))
            Find(Of TextBox)(form, "txtXml").Text = "/nonexistent/setting.xml"
            Assert.StartsWith("設定ファイルの読込に失敗しました。", ErrorBoxOf(form, "btnInput"))
            Assert.Equal("", Find(Of Label)(form, "txtBamei").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SearchShowsTheHorseAndItsResults()
        Using form = SearchFormFor("テストホース")
            Find(Of Button)(form, "btnInput").PerformClick()

            Assert.Equal("テストホース", Find(Of Label)(form, "txtBamei").Text)
            Assert.Equal("2006/04/15", Find(Of Label)(form, "txtBirth").Text)
            Assert.Equal("牡馬", Find(Of Label)(form, "txtSex").Text)
            Assert.Equal("栗毛", Find(Of Label)(form, "txtColor").Text)
            ' The winnings are shown with a thousands separator and the unit.
            Assert.Equal("1,234 百円", Find(Of Label)(form, "txtHiraHon").Text)
            Assert.Equal("7,890 百円", Find(Of Label)(form, "txtHiraAll").Text)
            Dim pedigree = {"txtFa", "txtMo", "txtFaFa", "txtFaMo", "txtMoFa", "txtMoMo", "txtFaFaFa", "txtFaFaMo",
                            "txtFaMoFa", "txtFaMoMo", "txtMoFaFa", "txtMoFaMo", "txtMoMoFa", "txtMoMoMo"}
            Assert.Equal(Enumerable.Range(1, 14).Select(Function(i) "P" & i), pedigree.Select(Function(n) Find(Of Label)(form, n).Text))

            Dim grid = Find(Of DataGridView)(form, "gridRace")
            Dim cells = grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))).ToArray()
            ' The 0614 race, with DataKubun 9, gives no row, so two rows remain in date order. A
            ' popularity of "01" shows as "1人 " with a trailing space.
            Assert.Equal({"2009/05/31|東京優駿(G1)|芝2400|18頭|3|5|1人 |12.3|1着|騎手|57.0|480(+4)|2:24.5|34.5|5-5-4-3|-0.3",
                          "2009/06/28|宝塚記念(G1)|芝2200|16頭|3|5|1人 |12.3|2着|騎手|57.0|480(+4)|2:24.5|34.5|5-5-4-3|-0.3"}, cells)
            ' Cell 8 holds the finish: red for the win, blue for second place.
            Assert.Equal(Color.Red, grid.Rows(0).Cells(8).Style.BackColor)
            Assert.Equal(Color.Blue, grid.Rows(1).Cells(8).Style.BackColor)

            ' The search has given its connection back.
            Using conn = EveryDBGetConnection.create(EveryDBSetting.Load(Find(Of TextBox)(form, "txtXml").Text))
                ' With a pool of one, this open succeeds only if the search returned its
                ' connection. Otherwise it fails after the one-second timeout.
                conn.Open()
            End Using
        End Using
    End Sub

End Class
