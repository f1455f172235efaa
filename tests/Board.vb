Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The board's tests' helpers: the SQL Server stand-in serving the test's own rows, a board pointed at
' it, and the program's own events raised as a click or a timer raises them.
Module Board

    Public ReadOnly Settings As WelteRix.My.MySettings = WelteRix.My.MySettings.Default

    ' A row of this month, or of the month given.
    Public Function Row(status As String, Optional month As Integer = 0) As String
        Return Now.Year & "," & If(month = 0, Now.Month, month) & ",SPCC-SD,1.00,1219,C,5," & status & ",1.0,90,1.0,1500,1"
    End Function

    Public Sub WriteRows(dataFile As String, ParamArray rows As String())
        File.WriteAllLines(dataFile, {"YEAR,MONTH,MAT_SPEC,T,W,L,STANDARD_DAYS,STATUS,STOCK_5_DAYS,FORECAST_PERCENT,STOCK_DAYS,WT,CUTTING"}.Concat(rows))
    End Sub

    Public Function StartServer(dataFile As String, ParamArray rows As String()) As SqlServer.TdsServer
        WriteRows(dataFile, rows)
        Dim server As New SqlServer.TdsServer(dataFile, "board", "secret", 0)
        server.Start()
        Return server
    End Function

    ' A board as Form1_Load leaves it once logged in, before its first load.
    Public Function NewBoard(server As SqlServer.TdsServer) As Form1
        Dim board As New Form1
        board.sqlconn.ConnectionString = "Data Source=localhost," & server.Port & ";Initial Catalog=STOCKBOARD;User ID=board;Password=secret"
        Return board
    End Function

    ' Calls what the program keeps to itself: a button's OnClick or a timer's OnTick, which raise Click
    ' or Tick, or Form1's LoadSetting, which its start calls.
    Public Sub CallHidden(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Sub

    Public Sub Click(button As Control)
        CallHidden(button, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Tick(timer As Timer)
        CallHidden(timer, "OnTick", EventArgs.Empty)
    End Sub
End Module
