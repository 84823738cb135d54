''' <summary>
''' Exercises the settings window in five areas: how the set-up choice enables options, how a theme
''' recolours every form and persists through Saved, how the boxes write Splash and enable the
''' temperature limit, and the outcomes of the update check. Update checks run through Answering,
''' which collects and closes each message box the click opens. Tests that change the offered
''' version file or the default proxy put them back in Finally, so the cases after them see the
''' earlier state.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub PCSetUpEnablesTheTopPerformanceOptions()
        Run(Sub()
                Dim Window As Settings = Forms.Settings
                ' Windows Default disables the Aero and printer boxes, and Top Performance enables
                ' them both.
                Window.ComboBoxPCSetUp.SelectedItem = "Windows Default"
                Assert.False(Window.CheckBoxAero.Enabled)
                Assert.False(Window.CheckBoxPrinter.Enabled)
                Window.ComboBoxPCSetUp.SelectedItem = "Top Performance"
                Assert.True(Window.CheckBoxAero.Enabled)
                Assert.True(Window.CheckBoxPrinter.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AThemeRecoloursTheFormsAndTheNextMainKeepsIt()
        Run(Sub()
                ' Every form reached through Forms must take this colour, including forms that
                ' were never shown.
                Dim Orange As Color = Color.FromArgb(205, 133, 82)
                Forms.Main.Show()
                Click(Forms.Main.PictureBoxSettings)
                Click(Forms.Settings.PictureBoxOrange)
                Assert.Equal(Orange, Forms.Settings.BackColor)
                Assert.Equal(Orange, Forms.Main.PanelMainScreen.BackColor)
                Assert.Equal(Orange, Forms.Processes.BackColor)
                Assert.Equal(Orange, Forms.RegistryErrors.BackColor)
                Assert.Equal(Orange, Forms.Attention.BackColor)
                Click(Forms.Settings.PictureBoxClose)
                Assert.True(Forms.Main.Enabled)
                Assert.False(Forms.Settings.Visible)
                ' Reload reads the settings back from storage, which shows that the theme was
                ' saved. A new Main built afterwards must then start orange.
                Saved.Reload()
                Assert.Equal("Orange", Saved.Theme)
                Forms.Main = Nothing
                Forms.Main.Show()
                Assert.Equal(Orange, Forms.Main.PanelMainScreen.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheBoxesSetTheSplashAndTheTemperatureLimit()
        Run(Sub()
                Forms.Settings.Show()
                ' Run reset Splash to "On", so the box starts checked, and each toggle writes
                ' Splash at once.
                Assert.True(Forms.Settings.CheckBoxInstallPortable.Checked)
                Forms.Settings.CheckBoxInstallPortable.Checked = False
                Assert.Equal("Off", Saved.Splash)
                Forms.Settings.CheckBoxInstallPortable.Checked = True
                Assert.Equal("On", Saved.Splash)
                Forms.Settings.CheckBoxPromptTemperature.Checked = False
                Assert.False(Forms.Settings.ComboBoxTemperature.Enabled)
                Forms.Settings.CheckBoxPromptTemperature.Checked = True
                Assert.True(Forms.Settings.ComboBoxTemperature.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckDownloadsANewerVersionToTheDesktop()
        Dim Offered As String = IO.Path.Combine(Environment.GetEnvironmentVariable("UPDATES_FOLDER"), "FixMe", "LastVersion.txt")
        Dim Zip As String = Microsoft.VisualBasic.FileIO.SpecialDirectories.Desktop & "/FixMe!.zip"
        Try
            IO.File.WriteAllText(Offered, "1.6.0.0")
            Run(Sub()
                    Forms.Settings.Show()
                    Dim Messages As List(Of String) = Answering(Sub() Forms.Settings.ButtonUpdates.PerformClick())
                    Assert.Equal({"A new version is available, FixMe! will download it automatically on your desktop!"}, Messages)
                    Assert.True(New IO.FileInfo(Zip).Length > 0)
                End Sub)
        Finally
            IO.File.WriteAllText(Offered, "1.5.0.0")
            IO.File.Delete(Zip)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutTheUpdateServerTheSettingsOpenAndTheCheckSaysItFailed()
        Dim Proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Try
            ' Sending web requests through a proxy at port 9 on the local machine makes the update
            ' request fail. The single message must then not mention a version.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
            Run(Sub()
                    Forms.Settings.Show()
                    Dim Message As String = Answering(Sub() Forms.Settings.ButtonUpdates.PerformClick()).Single()
                    Assert.DoesNotContain("version", Message)
                End Sub)
        Finally
            ' The earlier default proxy is restored even when the steps throw.
            Net.WebRequest.DefaultWebProxy = Proxy
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckOnTheSameVersionSaysSo()
        Run(Sub()
                Forms.Settings.Show()
                Assert.Equal({"You are running the last version of FixMe!"}, Answering(Sub() Forms.Settings.ButtonUpdates.PerformClick()))
            End Sub)
    End Sub
End Class
