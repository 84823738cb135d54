Imports Microsoft.Win32

Public Class ScanRepairTests

    ''' <summary>Clicks ButtonMain on a Main just shown, as after a restart, and gives the message box texts.</summary>
    Private Shared Function Press(ByVal fresh As Boolean) As List(Of String)
        ' Clearing the default instance makes Forms.Main build a new Main, so a fresh press starts
        ' from a scan. Press(False) keeps the current Main and clicks whatever ButtonMain offers
        ' at that point.
        If fresh Then Forms.Main = Nothing
        Forms.Main.Show()
        Return Answering(Sub() Forms.Main.ButtonMain.PerformClick())
    End Function

    ''' <summary>
    ''' Walks one full cycle for a profile. A scan on a fresh Main turns the button to Repair and
    ''' shows one message holding the sum of both counts; for example, 3 and 5 give "Total error(s)
    ''' found: 8". The repair turns the button to Restart. A rescan on another fresh Main finds
    ''' nothing and offers Close.
    ''' </summary>
    Private Shared Sub ScanRepairScan(ByVal profile As String)
        Forms.Settings.ComboBoxPCSetUp.Text = profile
        Dim Found As List(Of String) = Press(True)
        Assert.Equal("Repair", Forms.Main.ButtonMain.Text)
        ' Val reads the leading number of the label; for example, "3 error(s) found!" gives 3.
        ' Both categories must therefore have found something, which holds because Run deleted the
        ' scanned keys.
        Assert.True(Val(Forms.Main.LabelRegisrtySettings.Text) > 0)
        Assert.True(Val(Forms.Main.LabelServices.Text) > 0)
        Assert.Equal("Total error(s) found: " & Val(Forms.Main.LabelRegisrtySettings.Text) + Val(Forms.Main.LabelServices.Text), Found.Single())
        Assert.StartsWith("Total error(s) corrected: ", Press(False).Single())
        Assert.EndsWith(" error(s) corrected!", Forms.Main.LabelRegisrtySettings.Text)
        Assert.Equal("Restart", Forms.Main.ButtonMain.Text)
        Assert.Equal({"Total error(s) found: 0"}, Press(True))
        Assert.Equal("0 error(s) found!", Forms.Main.LabelRegisrtySettings.Text)
        Assert.Equal("0 error(s) found!", Forms.Main.LabelServices.Text)
        Assert.Equal("Close", Forms.Main.ButtonMain.Text)
    End Sub

    ''' <summary>
    ''' Both profile tests read the Pagingfiles value the repair wrote under this key.
    ''' </summary>
    Private Const MemoryManagement As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"

    <Fact>
    Public Sub TopPerformanceIsFoundRepairedAndThenClean()
        Run(Sub()
                ScanRepairScan("Top Performance")
                ' Top Performance only has to leave some Pagingfiles value, while NtfsMemoryUsage
                ' must be exactly 1.
                Assert.NotNull(Registry.GetValue(MemoryManagement, "Pagingfiles", Nothing))
                Assert.Equal(1, Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage", Nothing))
            End Sub)
    End Sub

    <Fact>
    Public Sub WindowsDefaultIsFoundRepairedAndThenClean()
        Run(Sub()
                Forms.Settings.CheckBoxPrinter.Checked = False
                ScanRepairScan("Windows Default")
                ' Windows Default writes three paging files, each sized 3000 to 4000 and joined by
                ' new lines, and sets ForegroundLockTimeout to &H30D40.
                Assert.Equal("c:\pagefile1\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile2\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile3\Pagefile.sys 3000 4000", Registry.GetValue(MemoryManagement, "Pagingfiles", Nothing))
                Assert.Equal(&H30D40, Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", Nothing))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheScanLogOpensFromTheResultLabels()
        Run(Sub()
                Forms.Settings.ComboBoxPCSetUp.Text = "Windows Default"
                Press(True)
                ' Both result labels open the same log window. The log names the chosen setting
                ' and puts "It needs to be fixed" on the line after each deviating item.
                Click(Forms.Main.LabelServices)
                Assert.True(Forms.RegistryErrors.Visible)
                Dim Log As String = Forms.RegistryErrors.TextBoxInformation.Text
                Assert.StartsWith("Log of the scan, setting: 'Windows Default'", Log)
                Assert.Contains("Prefetch Parameters: " & vbNewLine & "It needs to be fixed", Log)
                Assert.Contains("Abiosdsk service: " & vbNewLine & "It needs to be fixed", Log)
                Click(Forms.RegistryErrors.PictureBoxClose)
                ' The window is closed first, so the second label has to show it again by itself.
                Click(Forms.Main.LabelRegisrtySettings)
                Assert.True(Forms.RegistryErrors.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RegistryDeviationsAloneAreRepairedAndNothingElseIsCounted()
        Run(Sub()
                Forms.Settings.ComboBoxPCSetUp.Text = "Windows Default"
                Forms.Settings.CheckBoxPrinter.Checked = False
                Press(True)
                Press(False)
                ' After a full repair every item matches, so deleting only PrefetchParameters
                ' leaves exactly one registry deviation. The next repair corrects it while the
                ' services count stays at zero.
                Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters")
                Assert.Equal({"Total error(s) found: 1"}, Press(True))
                Assert.Equal("Repair", Forms.Main.ButtonMain.Text)
                Press(False)
                Assert.Equal("1 error(s) corrected!", Forms.Main.LabelRegisrtySettings.Text)
                Assert.Equal("0 error(s) corrected!", Forms.Main.LabelServices.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AServiceOffItsTargetCountsOnce()
        Run(Sub()
                ' The first scan and repair bring everything to target, so the one Start value
                ' changed next is the only deviation left.
                Press(True)
                Press(False)
                Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aspnet_state", "Start", 2)
                Assert.Equal({"Total error(s) found: 1"}, Press(True))
                ' The changed service counts once, both in the total and in the services label.
                Assert.Equal("1 error(s) found!", Forms.Main.LabelServices.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutASetUpNothingIsScanned()
        Run(Sub()
                ' An empty set-up stops the scan with a prompt, leaves the button on Scan and
                ' keeps the settings picture enabled.
                Forms.Settings.ComboBoxPCSetUp.Text = ""
                Dim Messages As List(Of String) = Press(True)
                Assert.StartsWith("Please choose a set up for your computer", Messages.Single())
                Assert.Equal("Scan", Forms.Main.ButtonMain.Text)
                Assert.True(Forms.Main.PictureBoxSettings.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub FinalRestartYesRestartsRightAfterTheRepair()
        Run(Sub()
                Press(True)
                ' The click switches the final-restart label to YES. With that, the repair press
                ' itself restarts the machine: Logged waits for the shutdown command line, and the
                ' Main that was shown is disposed.
                Click(Forms.Main.LabelFinalRestart)
                Assert.Equal("YES (click to change)", Forms.Main.LabelFinalRestart.Text)
                Dim Shown As Main = Forms.Main
                Press(False)
                Assert.True(Logged("Shutdown /r /t 0"))
                Assert.True(Shown.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub RestartRestartsTheComputer()
        Run(Sub()
                Press(True)
                Press(False)
                Dim Shown As Main = Forms.Main
                ' After a repair the button reads Restart, and clicking it on the same Main sends
                ' the same shutdown command.
                Shown.ButtonMain.PerformClick()
                Assert.True(Logged("Shutdown /r /t 0"))
                Assert.True(Shown.IsDisposed)
            End Sub)
    End Sub
End Class
