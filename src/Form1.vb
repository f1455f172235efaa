' A login-gated dashboard that loads the current month's rows from a stored procedure into
' DataTable2, numbers them, tallies their statuses into three labels and shows them in a banded
' grid. Two timers drive the display: Timer_Refresh_Data reloads data every RF_TIMER seconds,
' while Timer_Scroll_Page pages through the grid so that it cycles about PG_LOOP times per
' refresh. User settings and the grid layout are read at load and written back on close or apply.
' The connection string must be set before RefreshData runs, and SetTimer must follow a load
' because it depends on the row count.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Linq
Imports DevExpress.XtraGrid.Views.Base

Public Class Form1

    Private FormLogin As New LoginForm

#Region "Support function"

    ''' <summary>
    ''' Writes 1-based numbers into ITEM while rows are indexed from 0, so three rows get "1", "2",
    ''' "3"; an empty table is left unchanged.
    ''' </summary>
    Private Sub AddItemNo(ByVal dt As DataTable)
        For i = 1 To dt.Rows.Count
            dt.Rows(i - 1).Item("ITEM") = i.ToString
        Next
    End Sub

    Private Sub CountShortSemiNormal()
        'Count Short
        Dim ShortCount, SemiCount, NormalCount As Integer
        ShortCount = 0
        SemiCount = 0
        NormalCount = 0
        For Each dr As DataRow In Me.DataTable2.Rows
            ' Any status other than SHORT or SEMI is counted as normal.
            If dr.Item("STATUS") = "SHORT" Then
                ShortCount += 1
            ElseIf dr.Item("STATUS") = "SEMI" Then
                SemiCount += 1
            Else
                NormalCount += 1
            End If
        Next

        Me.LblShort.Text = ShortCount
        Me.LblSemi.Text = SemiCount
        Me.LblNormal.Text = NormalCount
    End Sub

    Private Sub RefreshData()
        Try

            Dim da = New System.Data.SqlClient.SqlDataAdapter
            da.SelectCommand = Me.sqlconn.CreateCommand
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.CommandText = "[WELTERIX_WT]"
            ' Year and month come from the local clock, so the query always targets the current
            ' month.
            da.SelectCommand.Parameters.AddWithValue("@YEAR", Now.Year)
            da.SelectCommand.Parameters.AddWithValue("@MONTH", Now.Month)

            ' The SHORT_ONLY setting picks the "SHORT" or "ALL" option for the procedure.
            da.SelectCommand.Parameters.AddWithValue("@OPTION", IIf(My.Settings.SHORT_ONLY = True, "SHORT", "ALL"))

            ' Clearing first keeps Fill from adding rows to the previous load; if Fill fails, the
            ' message box shows the error and the table may stay empty.
            Me.DataTable2.Clear()
            da.Fill(Me.DataTable2)
            AddItemNo(Me.DataTable2)
            CountShortSemiNormal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetTimer()
        Dim GridInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(Me.BandedGridView1.GetViewInfo, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)

        ' Estimates the rows per screen by dividing the rows area height by a fixed 66, so
        ' TotalRows is a page count: a height of 660 fits 10 rows, and 45 rows make 4.5 pages.
        Dim RowCanDisp As Double = GridInfo.RowsLoadInfo.MaxRowsHeight / 66
        Dim TotalRows As Single = Me.BandedGridView1.RowCount / RowCanDisp

        Me.Timer_Refresh_Data.Stop()
        Me.Timer_Scroll_Page.Stop()
        Me.Timer_Refresh_Data.Interval = My.Settings.RF_TIMER * 1000
        ' With RF_TIMER 60, PG_LOOP 2 and 4.5 pages, the interval is 60000 / (6.5 * 2), about 4615
        ' ms; the +2 adds two extra ticks per loop.
        Me.Timer_Scroll_Page.Interval = CSng(Me.Timer_Refresh_Data.Interval / ((TotalRows + 2) * My.Settings.PG_LOOP))
        Me.Timer_Refresh_Data.Enabled = True
        Me.Timer_Refresh_Data.Start()
        Me.Timer_Scroll_Page.Enabled = True
        Me.Timer_Scroll_Page.Start()
        Me.BandedGridView1.MoveFirst()
    End Sub

    Private Sub LoadSetting()

        If System.IO.File.Exists("SaveLayout.XML") Then
            Me.BandedGridView1.RestoreLayoutFromXml("SaveLayout.XML")
        End If

        Me.TbxRF_Timer.EditValue = My.Settings.RF_TIMER
        Me.TbxPG_Loop.EditValue = My.Settings.PG_LOOP
        Me.BandedGridView1.Appearance.Row.Font = My.Settings.FONT
        Me.ChkAutoPage.Checked = My.Settings.AUTOPAGE
        Me.ChkShortOnly.Checked = My.Settings.SHORT_ONLY

        ' Only the interval is set here; SetTimer starts the timers after the first load.
        Me.Timer_Refresh_Data.Interval = My.Settings.RF_TIMER * 1000


    End Sub

    Private Sub SaveSetting()
        My.Settings.RF_TIMER = Me.TbxRF_Timer.EditValue
        My.Settings.PG_LOOP = Me.TbxPG_Loop.EditValue
        My.Settings.FONT = Me.BandedGridView1.Appearance.Row.Font
        My.Settings.AUTOPAGE = Me.ChkAutoPage.Checked
        My.Settings.SHORT_ONLY = Me.ChkShortOnly.Checked
        My.Settings.Save()
        Me.BandedGridView1.SaveLayoutToXml("SaveLayout.XML")
    End Sub

#End Region

#Region "Form Handle"

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fixes the thread culture to en-US so number and date formatting do not depend on the
        ' machine.
        System.Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

        '**Select Current theme*******
        Dim DefaultLook As New DevExpress.LookAndFeel.DefaultLookAndFeel
        DefaultLook.LookAndFeel.SkinName = "Black"


        ' The form stays hidden until login succeeds, and a cancelled login ends the application.
        Me.Hide()
        If Me.FormLogin.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Show()
            Me.sqlconn.ConnectionString = Configuration.GetSqlConnString()
            LoadSetting()
            RefreshData()
            SetTimer()
        Else
            End
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        SaveSetting()
        End
    End Sub
#End Region

#Region "CONTROL EVENT HANDLE"

    Private Sub Timer_Scroll_Page_Tick(sender As Object, e As EventArgs) Handles Timer_Scroll_Page.Tick

        If Me.ChkAutoPage.Checked = True Then
            ' At the last row the grid wraps to the top; otherwise it advances one page.
            If Me.BandedGridView1.FocusedRowHandle = Me.BandedGridView1.RowCount - 1 Then
                Me.BandedGridView1.MoveFirst()
            Else
                Me.BandedGridView1.MoveNextPage()
            End If
        End If

    End Sub

    Private Sub Timer_Refresh_Data_Tick(sender As Object, e As EventArgs) Handles Timer_Refresh_Data.Tick
        RefreshData()
        Me.BandedGridView1.MoveFirst()
        ' Restarting the scroll timer realigns page ticks with the freshly loaded data.
        Me.Timer_Scroll_Page.Stop()
        Me.Timer_Scroll_Page.Start()
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        RefreshData()
        Me.BandedGridView1.MoveFirst()
        ' Restarting both timers delays the next automatic refresh by a full interval after a
        ' manual one.
        Me.Timer_Refresh_Data.Stop()
        Me.Timer_Refresh_Data.Start()
        Me.Timer_Scroll_Page.Stop()
        Me.Timer_Scroll_Page.Start()
    End Sub

    Private Sub BtnFont_Click(sender As Object, e As EventArgs) Handles BtnFont.Click
        Me.FontDialog1.Font = Me.BandedGridView1.Appearance.Row.Font
        If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BandedGridView1.Appearance.Row.Font = Me.FontDialog1.Font
        End If

    End Sub

    Private Sub BtnApplySetting_Click(sender As Object, e As EventArgs) Handles BtnApplySetting.Click
        ' Saving first lets RefreshData and SetTimer read the new settings values.
        SaveSetting()
        RefreshData()
        SetTimer()
    End Sub

    Private Sub BtnSetting_Click(sender As Object, e As EventArgs) Handles BtnSetting.Click
        If Me.PnlConfig.Visible = True Then
            Me.PnlConfig.Visible = False
        Else
            Me.PnlConfig.Visible = True
        End If
    End Sub
#End Region


End Class
