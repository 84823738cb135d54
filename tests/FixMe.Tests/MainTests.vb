''' <summary>
''' Drives the main window through Run, which rebuilds the default forms and resets the settings
''' before each case. The cases cover the processes view, hiding to the tray, the usage gauges and
''' the alarm button. Every form is reached through Forms, so Forms.Main stays the same instance
''' until Run or a test clears it. Click raises OnClick on labels and pictures, which have no
''' PerformClick.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub ProcessesListsTheRunningProcessesWhileMainWaits()
        Run(Sub()
                Forms.Main.Show()
                ' Opening the processes window disables Main, and only the window's close picture
                ' enables it again, as the asserts after Click check.
                Click(Forms.Main.LabelProcessesInMemory)
                Assert.True(Forms.Processes.Visible)
                Assert.False(Forms.Main.Enabled)
                ' Refresh rebuilds the list, and Main's label must then read the row count
                ' followed by " processes"; for example, 87 rows give "87 processes".
                Forms.Processes.ButtonRefresh.PerformClick()
                Dim Names As New List(Of String)
                For Each Row As ListViewItem In Forms.Processes.ListViewProcesses.Items
                    Names.Add(Row.Text)
                Next
                Assert.Contains(Diagnostics.Process.GetCurrentProcess().ProcessName, Names)
                ' Each row carries five sub-items, and its Text (the first one) is the process
                ' name collected above.
                Assert.Equal(5, Forms.Processes.ListViewProcesses.Items(0).SubItems.Count)
                Assert.Equal(Names.Count & " processes", Forms.Main.LabelProcessesInMemory.Text)
                Click(Forms.Processes.PictureBoxClose)
                Assert.False(Forms.Processes.Visible)
                Assert.True(Forms.Main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseHidesMainToTheTrayWhoseCloseEndsIt()
        Run(Sub()
                Dim Shown As Main = Forms.Main
                Shown.Show()
                ' The close picture only hides Main behind the tray icon. The tray menu's Open
                ' shows the same instance again, and its Close disposes it.
                Click(Shown.PictureBoxClose)
                Assert.False(Shown.Visible)
                Assert.True(Shown.IconTray.Visible)
                Shown.OpenToolStripMenuItem.PerformClick()
                Assert.True(Shown.Visible)
                Shown.CloseToolStripMenuItem.PerformClick()
                Assert.True(Shown.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheGaugesFollowTheUsageTimer()
        Run(Sub()
                Dim Shown As Main = Forms.Main
                Shown.Show()
                Dim Until As Date = Now.AddSeconds(5)
                ' The gauges start at "00%" and are filled later by the usage timer, so this pumps
                ' messages for up to five seconds until the temperature label changes.
                Do While Shown.LabelCPUTempPerc.Text = "00%" AndAlso Now < Until
                    Application.DoEvents()
                Loop
                Assert.Equal(Shown.VerProgressBarRam.Value & "%", Shown.LabelRamPerc.Text)
                Assert.Equal(Shown.VerProgressBarCPU1.Value & "%", Shown.LabelCPU1Perc.Text)
                Assert.Equal(Shown.VerProgressBarCPUTemp.Value & "°", Shown.LabelCPUTempPerc.Text)
                Assert.True(Diagnostics.PerformanceCounterCategory.Exists(Shown.CPU1Counter.CategoryName))
                ' At a value of 50 the bar fills its lower half with WhiteSmoke and leaves its
                ' upper half in BackColor. Sampling five pixels in, at three quarters and at one
                ' quarter of the height, therefore checks that the bar fills from the bottom.
                Shown.VerProgressBarRam.Value = 50
                Dim Drawn As New Bitmap(Shown.VerProgressBarRam.Width, Shown.VerProgressBarRam.Height)
                Shown.VerProgressBarRam.DrawToBitmap(Drawn, New Rectangle(Point.Empty, Drawn.Size))
                Assert.Equal(Color.WhiteSmoke.ToArgb(), Drawn.GetPixel(5, Drawn.Height * 3 \ 4).ToArgb())
                Assert.Equal(Shown.VerProgressBarRam.BackColor.ToArgb(), Drawn.GetPixel(5, Drawn.Height \ 4).ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub TheAlarmOpensFromItsCaller()
        Run(Sub()
                Forms.Main.Show()
                Click(Forms.Main.ButtonTest)
                Assert.True(Forms.Attention.Visible)
                Click(Forms.Attention.PictureBoxClose)
                Assert.False(Forms.Attention.Visible)
            End Sub)
    End Sub
End Class
