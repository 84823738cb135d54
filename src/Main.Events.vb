' Handles the main window's events: the report and optional restart after a cleaning pass, hiding
' and minimizing the window, opening the other forms, and a timer that samples RAM, CPU load and
' CPU temperature. AfterClean reads the shared counters errori and ErroriRegistro, then zeroes
' them. It decides whether to restart from LabelFinalRestart's text, which LabelFinalRestart_Click
' toggles. Each Usage tick calls the sampling methods and skips the second CPU counter when the OS
' label reads "32 bit". Every method uses On Error Resume Next, so a failing step is skipped and
' the rest still runs.
Imports Vb = Microsoft.VisualBasic
Imports Microsoft.Win32.Registry
Imports System.Diagnostics

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub AfterClean()
        On Error Resume Next
        LabelServices.Text = errori & " error(s) corrected!"
        ' The & concatenation binds more loosely than +, so the two counters are summed first: 3
        ' and 2 show as 5.
        MsgBox("Total error(s) corrected: " & errori + ErroriRegistro & ", if set your computer will be restarted automatically.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Correction Done!")
        ' The restart choice is read from the label text, so this string must match the one
        ' toggled in LabelFinalRestart_Click exactly.
        If LabelFinalRestart.Text = "YES (click to change)" Then
            ' The /t 0 switch restarts with no delay, and Close then shuts this form.
            Vb.Shell("Shutdown /r /t 0", AppWinStyle.MinimizedFocus)
            Close()
        Else
            ButtonMain.Text = "Restart"
        End If
        ' Zeroing both counters here makes the next cleaning pass count from zero.
        ErroriRegistro = 0
        errori = 0
    End Sub

    Private Sub LabelFinalRestart_Click(sender As Object, e As EventArgs) Handles LabelFinalRestart.Click
        On Error Resume Next
        If LabelFinalRestart.Text = "YES (click to change)" Then
            LabelFinalRestart.Text = "NO (click to change)"
            Exit Sub
        End If
        LabelFinalRestart.Text = "YES (click to change)"
    End Sub

    Private Sub PictureBoxHide_Click(sender As Object, e As EventArgs) Handles PictureBoxHide.Click
        On Error Resume Next
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBoxClose_Click(sender As Object, e As EventArgs) Handles PictureBoxClose.Click
        On Error Resume Next
        ' This only hides the form; the tray icon's double-click or the Open menu item shows it
        ' again.
        Hide()
    End Sub

    Private Sub ButtonTest_Click(sender As Object, e As EventArgs) Handles ButtonTest.Click
        On Error Resume Next
        Attention.Show()
    End Sub

    Private Sub LabelRegisrtySettings_Click(sender As Object, e As EventArgs) Handles LabelRegisrtySettings.Click
        On Error Resume Next
        RegistryErrors.Show()
    End Sub

    Private Sub LabelServices_Click(sender As Object, e As EventArgs) Handles LabelServices.Click
        On Error Resume Next
        RegistryErrors.Show()
    End Sub
    Private Sub Usage_Tick(sender As Object, e As EventArgs) Handles Usage.Tick
        On Error Resume Next
        ' When the label reads "32 bit", only RAM, temperature and the first CPU counter are
        ' sampled.
        If LabelOSArchitecture.Text = "32 bit" Then
            RamUsage()
            CPUTemperature()
            CPU1Usage()
            Exit Sub
        End If
        RamUsage()
        CPUTemperature()
        CPU1Usage()
        CPU2Usage()
    End Sub
    Private Sub RamUsage()
        On Error Resume Next
        ' If NextValue falls outside the bar's range, the assignment raises and is skipped, and
        ' the label repeats the bar's previous value.
        VerProgressBarRam.Value = RAMCounter.NextValue
        LabelRamPerc.Text = VerProgressBarRam.Value & "%"
    End Sub
    Private Sub CPUTemperature()
        On Error Resume Next

        Dim MOS As New Management.ManagementObjectSearcher( _
            "root\WMI", "SELECT * FROM MSAcpi_ThermalZoneTemperature")

        Dim MOC As Management.ManagementObjectCollection = MOS.Get
        Dim Mo As Management.ManagementObject

        Dim CurrentTemp As Double

        For Each Mo In MOC
            CurrentTemp = Mo("CurrentTemperature")
            ' MSAcpi_ThermalZoneTemperature reports tenths of a kelvin, so 3132 becomes (3132 -
            ' 2732) / 10 = 40 degrees Celsius. With several zones, each overwrites the bar and the
            ' last one's value remains.
            CurrentTemp = ((CurrentTemp - 2732) / 10)
            VerProgressBarCPUTemp.Value = CurrentTemp
        Next
        MOC.Dispose()
        MOS.Dispose()

        LabelCPUTempPerc.Text = VerProgressBarCPUTemp.Value & "°"

        If Settings.CheckBoxPromptTemperature.Checked Then
            ' Mid takes the first two characters of the chosen threshold, and the comparison
            ' converts them to a number. A text starting with "75" alerts once the bar exceeds 75.
            If VerProgressBarCPUTemp.Value > Vb.Mid(Settings.ComboBoxTemperature.Text, 1, 2) Then
                Attention.Show()
            End If
        End If
    End Sub
    Private Sub CPU1Usage()
        On Error Resume Next
        VerProgressBarCPU1.Value = CPU1Counter.NextValue
        LabelCPU1Perc.Text = VerProgressBarCPU1.Value & "%"
    End Sub
    Private Sub CPU2Usage()
        On Error Resume Next
        VerProgressBarCPU2.Value = CPU2Counter.NextValue
        LabelCPU2Perc.Text = VerProgressBarCPU2.Value & "%"
    End Sub

    Private Sub IconTray_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles IconTray.MouseDoubleClick
        On Error Resume Next
        Show()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        On Error Resume Next
        ' This form is closed first, then each of the other forms in turn.
        Close()
        Settings.Close()
        FirstScreen.Close()
        Processes.Close()
        RegistryErrors.Close()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        On Error Resume Next
        Show()
    End Sub

    Private Sub LabelProcessesInMemory_Click(sender As Object, e As EventArgs) Handles LabelProcessesInMemory.Click
        On Error Resume Next
        Processes.Show()
        ' The main form stays disabled while the Processes window is open.
        Enabled = False
    End Sub
End Class
