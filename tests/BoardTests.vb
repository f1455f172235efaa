' Each job of the board through Form1 and LoginForm, against the SQL Server stand-in. The buttons' and
' timers' events are raised directly: Mono clicks no button of a hidden form, and showing Form1 would
' run its Load, whose login dialog is modal.
Public Class BoardTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random temporary folder, so the data file and the saved layout of one
    ''' test never meet another's.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly DataFile As String = Path.Combine(Folder, "data.csv")

    Public Sub New()
        ' SaveLayout.XML is written to the working folder.
        Directory.CreateDirectory(Folder)
        ' The working folder and Settings are shared by the whole process, which is why Board.vb
        ' turns off parallel tests. Settings.Reset() clears values that BtnApplySetting saved in
        ' an earlier test.
        Environment.CurrentDirectory = Folder
        Settings.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Leaves the folder before deleting it, so the folder being removed is not the process's
        ' current directory.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' The ITEM column numbers the loaded rows from "1", so comparing these strings checks both
    ''' which rows were loaded and in what order.
    ''' </summary>
    Private Shared Function Items(board As Form1) As String()
        Return board.DataTable2.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ITEM"))).ToArray()
    End Function

    <Fact>
    Public Sub LoginWithTheRightLoginClosesWithOkAndSetsTheConnectionString()
        Dim server = StartServer(DataFile)
        Using login As New LoginForm
            login.Show()
            Configuration.CFDataSource = "localhost," & server.Port
            Configuration.CFDatabase = "STOCKBOARD"
            login.TbxUser.Text = "board"
            login.TbxPassword.Text = "secret"
            ' PerformClick is used here only because the login form was shown just above.
            login.BtnOK.PerformClick()
            Assert.Equal(DialogResult.OK, login.DialogResult)
        End Using
        ' Parsing the built string with SqlConnectionStringBuilder checks each part, whatever
        ' their order or spelling in the string.
        Dim connection As New SqlClient.SqlConnectionStringBuilder(Configuration.GetSqlConnString())
        Assert.Equal("localhost," & server.Port, connection.DataSource)
        Assert.Equal("STOCKBOARD", connection.InitialCatalog)
        Assert.Equal("board", connection.UserID)
    End Sub

    <Fact>
    Public Sub BoardLoadNumbersThisMonthsRowsAndCountsShortSemiAndTheRestAsNormal()
        ' The last row is dated next month: in December, 12 Mod 12 + 1 gives 1. It is left out, so
        ' four items load. "Short" in lower case lands under Normal, giving counts of 1, 1 and 2.
        Dim server = StartServer(DataFile, Row("SHORT"), Row("SEMI"), Row("NORMAL"), Row("Short"), Row("SHORT", Now.Month Mod 12 + 1))
        Using board = NewBoard(server)
            Click(board.BtnRefresh)
            Assert.Equal({"1", "2", "3", "4"}, Items(board))
            ' 1500 is the WT field that Row writes into every line.
            Assert.Equal(1500, board.DataTable2.Rows(0)("WT"))
            Assert.Equal({"1", "1", "2"}, {board.LblShort.Text, board.LblSemi.Text, board.LblNormal.Text})
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReloadsGoesToTheFirstRowAndStartsBothTimers()
        ' Forty rows are more than one page, so MoveNextPage really moves the focus before the
        ' second refresh.
        Dim server = StartServer(DataFile, Enumerable.Repeat(Row("NORMAL"), 40).ToArray())
        Using board = NewBoard(server)
            Click(board.BtnRefresh)
            board.BandedGridView1.MoveNextPage()
            ' The server is still running when the file is rewritten, and the next load sees the
            ' new rows.
            WriteRows(DataFile, Row("SHORT"), Row("SEMI"))
            Click(board.BtnRefresh)
            Assert.Equal({"1", "2"}, Items(board))
            Assert.Equal(0, board.BandedGridView1.FocusedRowHandle)
            Assert.True(board.Timer_Refresh_Data.Enabled AndAlso board.Timer_Scroll_Page.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshTimerReloadsTheRows()
        Dim server = StartServer(DataFile, Row("SHORT"))
        Using board = NewBoard(server)
            Click(board.BtnRefresh)
            WriteRows(DataFile, Row("SHORT"), Row("SEMI"), Row("NORMAL"))
            ' Raising Tick directly reloads the rows without waiting for the timer's interval.
            Tick(board.Timer_Refresh_Data)
            Assert.Equal({"1", "2", "3"}, Items(board))
            Assert.Equal("1", board.LblNormal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PageTimerMovesAPageWrapsFromTheLastRowAndStaysWhenAutoPageIsOff()
        Dim server = StartServer(DataFile, Enumerable.Repeat(Row("NORMAL"), 40).ToArray())
        Using board = NewBoard(server)
            Dim view = board.BandedGridView1
            Click(board.BtnRefresh)
            board.ChkAutoPage.Checked = False
            Tick(board.Timer_Scroll_Page)
            Assert.Equal(0, view.FocusedRowHandle)

            board.ChkAutoPage.Checked = True
            Tick(board.Timer_Scroll_Page)
            ' How many rows a page holds depends on the grid's height. So the bound only asks for
            ' a move of at least two rows that stops short of the last row, handle 39.
            Assert.InRange(view.FocusedRowHandle, 2, 38)
            ' The loop is capped at 40 ticks so it cannot spin forever if paging stalls.
            For ticks = 1 To 40
                If view.FocusedRowHandle = 39 Then Exit For
                Tick(board.Timer_Scroll_Page)
            Next
            Assert.Equal(39, view.FocusedRowHandle)
            ' A tick on the last row wraps the focus back to the first.
            Tick(board.Timer_Scroll_Page)
            Assert.Equal(0, view.FocusedRowHandle)
        End Using
    End Sub

    <Fact>
    Public Sub ApplySettingSavesTheSettingsAndLayoutShowsShortOnlyAndSizesTheTimers()
        Dim server = StartServer(DataFile, Row("SHORT"), Row("SEMI"), Row("NORMAL"), Row("SHORT"))
        Using board = NewBoard(server)
            ' RF_TIMER is in seconds, and 30 becomes an interval of 30000 ms.
            board.TbxRF_Timer.EditValue = 30
            board.TbxPG_Loop.EditValue = 2
            board.ChkShortOnly.Checked = True
            Click(board.BtnApplySetting)

            Assert.True(Settings.SHORT_ONLY)
            Assert.Equal({30, 2}, {Settings.RF_TIMER, Settings.PG_LOOP})
            Assert.True(File.Exists("SaveLayout.XML"))
            Assert.Equal({"1", "2"}, Items(board))
            Assert.Equal({"2", "0", "0"}, {board.LblShort.Text, board.LblSemi.Text, board.LblNormal.Text})
            Assert.Equal(30000, board.Timer_Refresh_Data.Interval)
            ' Pages of rows area / 66 rows, plus two, twice over in each refresh period.
            Dim pages = 2 / (board.BandedGridView1.GetViewInfo().RowsLoadInfo.MaxRowsHeight / 66)
            ' For example, a rows area 660 high gives 660 / 66 = 10, and 2 / 10 = 0.2 pages. The
            ' interval is then 30000 / ((0.2 + 2) * 2), about 6818 ms, with one millisecond
            ' allowed for rounding.
            Assert.InRange(board.Timer_Scroll_Page.Interval, 30000 / ((pages + 2) * 2) - 1, 30000 / ((pages + 2) * 2) + 1)

            ' Neither setting spins below one, which would leave no timer interval here and at every start.
            board.TbxRF_Timer.EditValue = 1
            board.TbxPG_Loop.EditValue = 1
            ' Spinning down from 1 must leave both values at 1, so the refresh interval is 1 ×
            ' 1000 ms.
            board.TbxRF_Timer.DownButton()
            board.TbxPG_Loop.DownButton()
            Click(board.BtnApplySetting)
            Assert.Equal({1, 1}, {Settings.RF_TIMER, Settings.PG_LOOP})
            Assert.Equal(1000, board.Timer_Refresh_Data.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub NextStartRestoresTheSavedSettingsAndLayout()
        Dim server = StartServer(DataFile, Row("SHORT"))
        ' The first board saves the settings and SaveLayout.XML, and is then disposed before the
        ' second start.
        Using first = NewBoard(server)
            first.TbxRF_Timer.EditValue = 45
            first.ChkAutoPage.Checked = False
            first.BandedGridView1.Appearance.Row.Font = New Font("DejaVu Sans", 9)
            first.colWT.Width = 120
            Click(first.BtnApplySetting)
        End Using
        ' Reload reads the saved settings back from storage, as a fresh start would.
        Settings.Reload()
        Using second = NewBoard(server)
            CallHidden(second, "LoadSetting")
            ' The value is compared as 45D because EditValue comes back as a Decimal, and a boxed
            ' Integer 45 would not equal it.
            Assert.Equal(45D, second.TbxRF_Timer.EditValue)
            Assert.False(second.ChkAutoPage.Checked)
            ' The font size and the column width can only come from the SaveLayout.XML that the
            ' first board wrote in this folder.
            Assert.Equal(9.0F, second.BandedGridView1.Appearance.Row.Font.Size)
            Assert.Equal(120, second.colWT.Width)
            Assert.Equal(45000, second.Timer_Refresh_Data.Interval)
        End Using
    End Sub
End Class
