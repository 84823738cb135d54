' A borderless main window's startup and upkeep. On load it paints several panels and forms in the
' color of the saved theme, rebuilds the process list, reads the first processor's identifier from
' the registry to choose an architecture label, and shows the OS name and installed RAM. A timer
' periodically forces garbage collection and trims working sets through FlashMemory. MouseDown and
' MouseMove on the top panel share the X and Y fields to drag the window. Main_Load must clear the
' list before calling ProcessesSub, because ProcessesSub indexes rows by its own counter.
Imports Microsoft.Win32.Registry
Imports System.ComponentModel
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With On Error Resume Next here and a Try inside FlashMemory, no exception can escape the
    ''' timer tick.
    ''' </summary>
    Private Sub LowUsage_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowUsage.Tick
        On Error Resume Next
        FlashMemory()
    End Sub


    ''' <summary>
    ''' Runs a full collection and waits for finalizers so finalizable objects are freed before the
    ''' working set is trimmed. Trimming happens only on NT-based Windows, and every error is
    ''' swallowed.
    ''' </summary>
    Public Sub FlashMemory()
        Try
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                ' Passing -1 for both sizes asks Windows to remove as many pages as possible from
                ' the process's working set.
                SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess.Handle, -1, -1)
                ' GetProcessesByName returns an empty array when nothing matches, so the loop then
                ' does nothing.
                Dim allProcesses As Process() = System.Diagnostics.Process.GetProcessesByName("ApplicationName")
                Dim eachProcess As Process
                For Each eachProcess In allProcesses
                    SetProcessWorkingSetSize(eachProcess.Handle, -1, -1)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PanelUpMove_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelUpMove.MouseDown
        On Error Resume Next

        ' Stores the cursor's offset from the form's top-left corner. For example, cursor
        ' (500,300) and form (400,250) give X=100 and Y=50.
        X = System.Windows.Forms.Control.MousePosition.X - Me.Location.X
        Y = System.Windows.Forms.Control.MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub PanelUpMove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelUpMove.MouseMove
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Continuing the example, a cursor at (520,310) moves the form to (420,260), which
            ' keeps the grabbed point under the cursor.
            NewPoint = System.Windows.Forms.Control.MousePosition
            NewPoint.X -= X
            NewPoint.Y -= Y
            Location = NewPoint
        End If
    End Sub

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Only these five theme names are handled. Any other value leaves the designer colors in
        ' place.
        If My.Settings.Theme = "Blue" Then
            Dim BlueColor As New Color
            BlueColor = Color.FromArgb(82, 154, 205)
            PanelMainScreen.BackColor = BlueColor
            PanelAd.BackColor = BlueColor
            RegistryErrors.BackColor = BlueColor
            Settings.BackColor = BlueColor
            Processes.BackColor = BlueColor
            Attention.BackColor = BlueColor
            My.Settings.Theme = "Blue"
        ElseIf My.Settings.Theme = "Orange" Then
            Dim OrangeColor As New Color
            OrangeColor = Color.FromArgb(205, 133, 82)
            PanelMainScreen.BackColor = OrangeColor
            PanelAd.BackColor = OrangeColor
            RegistryErrors.BackColor = OrangeColor
            Settings.BackColor = OrangeColor
            Processes.BackColor = OrangeColor
            Attention.BackColor = OrangeColor
            My.Settings.Theme = "Orange"
        ElseIf My.Settings.Theme = "Green" Then
            Dim GreenColor As New Color
            GreenColor = Color.FromArgb(82, 205, 133)
            PanelMainScreen.BackColor = GreenColor
            PanelAd.BackColor = GreenColor
            RegistryErrors.BackColor = GreenColor
            Settings.BackColor = GreenColor
            Processes.BackColor = GreenColor
            Attention.BackColor = GreenColor
            My.Settings.Theme = "Green"
        ElseIf My.Settings.Theme = "Red" Then
            Dim RedColor As New Color
            RedColor = Color.FromArgb(205, 82, 93)
            PanelMainScreen.BackColor = RedColor
            PanelAd.BackColor = RedColor
            RegistryErrors.BackColor = RedColor
            Settings.BackColor = RedColor
            Processes.BackColor = RedColor
            Attention.BackColor = RedColor
            My.Settings.Theme = "Red"
        ElseIf My.Settings.Theme = "Yellow" Then
            Dim YellowColor As New Color
            YellowColor = Color.FromArgb(205, 195, 82)
            PanelMainScreen.BackColor = YellowColor
            PanelAd.BackColor = YellowColor
            RegistryErrors.BackColor = YellowColor
            Settings.BackColor = YellowColor
            Processes.BackColor = YellowColor
            Attention.BackColor = YellowColor
            My.Settings.Theme = "Yellow"
        End If


        ' Columns are rebuilt as Name, Memory, Working, Initialized, ID. ProcessesSub adds
        ' subitems in that same order, so the two must stay aligned.
        Processes.ListViewProcesses.Items.Clear()
        Processes.ListViewProcesses.Columns.Clear()
        Processes.ListViewProcesses.Columns.Add("Name")
        Processes.ListViewProcesses.Columns.Add("Memory")
        Processes.ListViewProcesses.Columns.Add("Working")
        Processes.ListViewProcesses.Columns.Add("Initialized")
        Processes.ListViewProcesses.Columns.Add("ID")
        ProcessesSub()

        Dim CPU As String
        ' If the identifier contains "x86", the label shows 32 bit and the second CPU bar and its
        ' labels are disabled. Otherwise the label shows 64 bit.
        Dim CPUKey = LocalMachine.OpenSubKey("Hardware\Description\System\CentralProcessor\0")
        CPU = CPUKey.GetValue("Identifier").ToString
        CPUKey.Close()
        If CPU.Contains("x86") Then

            LabelOSArchitecture.Text = "32 bit"
            VerProgressBarCPU2.Enabled = False
            LabelCPU2Perc.Enabled = False
            LabelCPU2.Enabled = False
        ElseIf Not CPU.Contains("x86") Then
            LabelOSArchitecture.Text = "64 bit"

        End If
        ToolTipMain.SetToolTip(PictureBoxSettings, "Settings")
        ToolTipMain.SetToolTip(LabelSite, "Visit our site!")
        ToolTipMain.SetToolTip(LabelFinalRestart, "Click to set automatic restart in ON/OFF")
        ToolTipMain.SetToolTip(PictureBoxClose, "Close")
        ToolTipMain.SetToolTip(PictureBoxHide, "Hide")
        LabelOSDetected.Text = My.Computer.Info.OSFullName
        ' Bytes divided by 2^30 give gibibytes, and Mid keeps the first four characters. For
        ' example, 17,076,000,000 bytes gives 15.903… and so "15.9 GB", while exactly 8 GiB gives
        ' "8 GB".
        LabelRamInstalled.Text = Mid((My.Computer.Info.TotalPhysicalMemory / 1073741824), 1, 4) & " GB"

    End Sub
    Private Sub ProcessesSub()
        On Error Resume Next
        Dim p As Process
        Dim counter As Int32 = 0
        ' counter must equal the index of the item just added. That holds because Main_Load
        ' clears the list before this runs.
        For Each p In Process.GetProcesses(My.Computer.Name)
            ' Reading properties such as StartTime can throw for processes the user cannot open.
            ' Resume Next skips only the text, so that column stays empty and the Id keeps its own.
            On Error Resume Next
            Processes.ListViewProcesses.Items.Add(p.ProcessName)
            ' Bytes divided by 1024 give kilobytes, rounded to a whole number, and FormatNumber
            ' adds grouping. For example, 5,242,880 bytes shows as "5,120".
            Processes.ListViewProcesses.Items(counter).SubItems.Add(FormatNumber(System.Math.Round(p.PrivateMemorySize64 / 1024), 0))
            ' The Responding Boolean becomes the text "True" or "False" in the Working column.
            Processes.ListViewProcesses.Items(counter).SubItems.Add(p.Responding)
            Processes.ListViewProcesses.Items(counter).SubItems.Add("")
            Processes.ListViewProcesses.Items(counter).SubItems(3).Text = p.StartTime.ToString.Trim
            Processes.ListViewProcesses.Items(counter).SubItems.Add(p.Id)
            ' Releases the process object once its values have been copied into text.
            p.Dispose()

            counter += 1

        Next

        LabelProcessesInMemory.Text = Processes.ListViewProcesses.Items.Count & " processes"

    End Sub

    Private Sub LabelSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSite.Click
        On Error Resume Next
        ' Hands the address to the shell, which opens it with the default handler. Any failure is
        ' ignored.
        System.Diagnostics.Process.Start("www.tinytools-blog.example")
    End Sub
End Class
