Imports System.Reflection
Imports Microsoft.VisualBasic.Devices

Public Class StartTests

    <Fact>
    Public Sub TheStartUpFormIsFirstScreen()
        Run(Sub()
                ' Reflection calls the application's non-public OnCreateMainForm and then reads
                ' its non-public MainForm, which must be the default FirstScreen instance.
                Dim Start As New FixMe__1._0._0._0.My.MyApplication()
                Start.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Start, Nothing)
                Assert.Same(Forms.FirstScreen, Start.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Start))
            End Sub)
    End Sub

    <Fact>
    Public Sub LaunchShowsMainWithTheMachineFacts()
        Run(Sub()
                Dim First As FirstScreen = Forms.FirstScreen
                First.Show()
                ' Launch disposes the first screen and shows Main, filled with the OS name, the
                ' installed RAM, the architecture and the process count.
                Click(First.PictureBoxLaunch)
                Assert.True(First.IsDisposed)
                Dim Shown As Main = Forms.Main
                Assert.True(Shown.Visible)
                Assert.Equal(New ComputerInfo().OSFullName, Shown.LabelOSDetected.Text)
                Assert.EndsWith(" GB", Shown.LabelRamInstalled.Text)
                ' The RAM label is the byte count divided by 1073741824 (2^30), shortened and
                ' followed by " GB". It must therefore be a prefix of the full quotient; for
                ' example, "15.9" against 15.93….
                Assert.StartsWith(Shown.LabelRamInstalled.Text.Replace(" GB", ""), (New ComputerInfo().TotalPhysicalMemory / 1073741824).ToString())
                Assert.Equal(If(Environment.Is64BitOperatingSystem, "64 bit", "32 bit"), Shown.LabelOSArchitecture.Text)
                ' Launch fills the processes list without showing it, and Main's label counts its
                ' rows.
                Assert.True(Forms.Processes.ListViewProcesses.Items.Count > 0)
                Assert.Equal(Forms.Processes.ListViewProcesses.Items.Count & " processes", Shown.LabelProcessesInMemory.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DontAskMeAgainGoesStraightToMainNextTime()
        Run(Sub()
                Forms.FirstScreen.Show()
                ' The ticked box must be saved, so after Reload a new FirstScreen disposes itself
                ' on Show and opens Main directly.
                Forms.FirstScreen.CheckBoxPrompt.Checked = True
                Click(Forms.FirstScreen.PictureBoxLaunch)
                Forms.Main = Nothing
                Saved.Reload()
                Dim Next_ As FirstScreen = Forms.FirstScreen
                Next_.Show()
                Assert.True(Next_.IsDisposed)
                Assert.True(Forms.Main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub UntickingDontAskMeAgainKeepsAsking()
        Run(Sub()
                Forms.FirstScreen.Show()
                Forms.FirstScreen.CheckBoxPrompt.Checked = True
                ' Ticking and then unticking the box must leave Splash at "On" after launch.
                Forms.FirstScreen.CheckBoxPrompt.Checked = False
                Click(Forms.FirstScreen.PictureBoxLaunch)
                Saved.Reload()
                Assert.Equal("On", Saved.Splash)
            End Sub)
    End Sub

    <Fact>
    Public Sub InstallCopiesTheProgramAndTheNextStartSkipsFirstScreen()
        ' Finally removes the install folder, so later starts in other tests still show
        ' FirstScreen.
        Dim Folder As String = Microsoft.VisualBasic.FileIO.SpecialDirectories.ProgramFiles & "/FixMe!"
        Try
            Run(Sub()
                    Forms.FirstScreen.Show()
                    Click(Forms.FirstScreen.PictureBoxInstall)
                    Assert.True(Forms.Installer.Visible)
                    Forms.Installer.ButtonInstall.PerformClick()
                    ' Install writes the version shown in Settings to LastVersion.txt, copies the
                    ' executable and shows Main. After that, a new FirstScreen disposes itself on
                    ' Show, as it does after Don't ask me again.
                    Assert.Equal(Forms.Settings.LabelVersion.Text, IO.File.ReadAllText(Folder & "/LastVersion.txt"))
                    Assert.True(IO.File.Exists(Folder & "/FixMe1000.exe"))
                    Assert.True(Forms.Main.Visible)
                    Forms.Main = Nothing
                    Dim Next_ As FirstScreen = Forms.FirstScreen
                    Next_.Show()
                    Assert.True(Next_.IsDisposed)
                    Assert.True(Forms.Main.Visible)
                End Sub)
        Finally
            If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        End Try
    End Sub
End Class
