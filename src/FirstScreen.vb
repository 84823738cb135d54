''' <summary>
''' Shows a start screen that lets the user pick a color theme, then launch the main window or open
''' the installer, and closes itself at once when it is not needed. On load it paints itself and the
''' other forms with the color named in My.Settings.Theme. It then hands over to Main if the
''' installed version file matches the version label or the Splash setting is Off. Each color click
''' paints the same forms plus two panels on Main and stores the theme name, while the launch and
''' install clicks save settings before opening the next form. Every handler starts with On Error
''' Resume Next, so a failing step is skipped and the rest still run.
''' </summary>
Public Class FirstScreen

    Private Sub FirstScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next
        ' The theme string must match one of the names the color click handlers write, and any
        ' other value leaves the designer colors in place.
        If My.Settings.Theme = "Blue" Then
            Dim Color As New Color()
            ' Each branch builds its color from red, green and blue parts; Blue is 82, 154, 205,
            ' the same triple PictureBoxBlue_Click uses, so a saved theme looks the same on the
            ' next load.
            Color = Color.FromArgb(82, 154, 205)
            Me.BackColor = Color
            ' Referring to the other forms through their default instances creates them if needed,
            ' so they already carry the color when shown later.
            RegistryErrors.BackColor = Color
            Settings.BackColor = Color
            Processes.BackColor = Color
            Attention.BackColor = Color
            Installer.BackColor = Color
            My.Settings.Theme = "Blue"
        ElseIf My.Settings.Theme = "Orange" Then
            Dim Color As New Color()
            Color = Color.FromArgb(205, 133, 82)
            Me.BackColor = Color
            RegistryErrors.BackColor = Color
            Settings.BackColor = Color
            Processes.BackColor = Color
            Attention.BackColor = Color
            Installer.BackColor = Color
            My.Settings.Theme = "Orange"
        ElseIf My.Settings.Theme = "Green" Then
            Dim Color As New Color()
            Color = Color.FromArgb(82, 205, 133)
            Me.BackColor = Color
            RegistryErrors.BackColor = Color
            Settings.BackColor = Color
            Processes.BackColor = Color
            Attention.BackColor = Color
            Installer.BackColor = Color
            My.Settings.Theme = "Green"
        ElseIf My.Settings.Theme = "Red" Then
            Dim Color As New Color()
            Color = Color.FromArgb(205, 82, 93)
            Me.BackColor = Color
            RegistryErrors.BackColor = Color
            Settings.BackColor = Color
            Processes.BackColor = Color
            Attention.BackColor = Color
            Installer.BackColor = Color
            My.Settings.Theme = "Red"
        ElseIf My.Settings.Theme = "Yellow" Then
            Dim Color As New Color()
            Color = Color.FromArgb(205, 195, 82)
            Me.BackColor = Color
            RegistryErrors.BackColor = Color
            Settings.BackColor = Color
            Processes.BackColor = Color
            Attention.BackColor = Color
            Installer.BackColor = Color
            My.Settings.Theme = "Yellow"
        End If
        ' The file text must equal the version label exactly, so an extra newline or space in the
        ' file keeps the screen showing. So does a file that cannot be read: Installed stays False.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\FixMe!\LastVersion.txt") Then
            Dim Installed As Boolean = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\FixMe!\LastVersion.txt") = Settings.LabelVersion.Text
            If Installed Then
                Main.Show()
                Me.Close()
            End If
        End If
        ' Splash holds what CheckBoxPrompt wrote and a launch or install click saved in an earlier
        ' session; Off skips the screen the same way a matching version does.
        If My.Settings.Splash = "Off" Then
            Main.Show()
            Me.Close()
        End If
    End Sub

    Private Sub PictureBoxLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLaunch.Click

        On Error Resume Next
        ' Saving here persists both the Splash choice and any theme picked on this screen, since
        ' neither the checkbox nor the color handlers save on their own.
        My.Settings.Save()
        Main.Show()
        Me.Close()
    End Sub

    Private Sub CheckBoxPrompt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPrompt.CheckedChanged

        On Error Resume Next
        ' Unchecking sets Splash back, so the screen keeps showing.
        If CheckBoxPrompt.Checked = True Then
            ' Checked means the user wants no prompt, so the next load goes straight to Main once
            ' settings are saved.
            My.Settings.Splash = "Off"
        Else
            My.Settings.Splash = "On"
        End If

    End Sub

    Private Sub PictureBoxInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxInstall.Click


        On Error Resume Next
        My.Settings.Save()
        ' Installer already carries the theme color set by load or by a color click, so it opens
        ' in the current theme.
        Installer.Show()
        Me.Close()
    End Sub

    Private Sub PictureBoxBlue_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBlue.MouseEnter

        On Error Resume Next
        ' Hovering the Blue swatch opens the PanelTheme2 picker, and only a color click hides it
        ' again; MouseLeave leaves it open.
        PanelTheme2.Visible = True

    End Sub

    Private Sub PictureBoxBlue_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBlue.MouseLeave

        On Error Resume Next
    End Sub

    Private Sub PictureBoxOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxOrange.Click

        On Error Resume Next
        Dim Color As New Color
        Color = Color.FromArgb(205, 133, 82)
        Me.BackColor = Color
        ' Unlike the load path, the clicks also color Main's PanelMainScreen and PanelAd, so Main
        ' matches when it is shown.
        Main.PanelMainScreen.BackColor = Color
        Main.PanelAd.BackColor = Color
        RegistryErrors.BackColor = Color
        Processes.BackColor = Color
        Attention.BackColor = Color
        Installer.BackColor = Color
        ' The name is kept in memory only until a launch or install click calls My.Settings.Save.
        My.Settings.Theme = "Orange"
        ' Hiding PanelTheme2 closes the picker the Blue hover opened.
        PanelTheme2.Visible = False

    End Sub

    Private Sub PictureBoxGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGreen.Click

        On Error Resume Next
        Dim Color As New Color
        ' Same steps as Orange, with the Green triple 82, 205, 133 used by the load branch.
        Color = Color.FromArgb(82, 205, 133)
        Me.BackColor = Color
        Main.PanelMainScreen.BackColor = Color
        Main.PanelAd.BackColor = Color
        RegistryErrors.BackColor = Color
        Processes.BackColor = Color
        Attention.BackColor = Color
        Installer.BackColor = Color
        My.Settings.Theme = "Green"
        PanelTheme2.Visible = False

    End Sub

    Private Sub PictureBoxRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxRed.Click

        On Error Resume Next
        Dim Color As New Color
        ' Same steps as Orange, with the Red triple 205, 82, 93.
        Color = Color.FromArgb(205, 82, 93)
        Me.BackColor = Color
        Main.PanelMainScreen.BackColor = Color
        Main.PanelAd.BackColor = Color
        RegistryErrors.BackColor = Color
        Processes.BackColor = Color
        Attention.BackColor = Color
        Installer.BackColor = Color
        My.Settings.Theme = "Red"
        PanelTheme2.Visible = False

    End Sub

    Private Sub PictureBoxYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxYellow.Click

        On Error Resume Next
        Dim Color As New Color
        ' Same steps as Orange, with the Yellow triple 205, 195, 82.
        Color = Color.FromArgb(205, 195, 82)
        Me.BackColor = Color
        Main.PanelMainScreen.BackColor = Color
        Main.PanelAd.BackColor = Color
        RegistryErrors.BackColor = Color
        Processes.BackColor = Color
        Attention.BackColor = Color
        Installer.BackColor = Color
        My.Settings.Theme = "Yellow"
        PanelTheme2.Visible = False

    End Sub

    Private Sub PictureBoxBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBlue.Click

        On Error Resume Next
        Dim Color As New Color
        ' Clicking Blue repaints even though Blue may already be the theme, and it also closes the
        ' picker its own hover opened.
        Color = Color.FromArgb(82, 154, 205)
        Me.BackColor = Color
        Main.PanelMainScreen.BackColor = Color
        Main.PanelAd.BackColor = Color
        RegistryErrors.BackColor = Color
        Processes.BackColor = Color
        Attention.BackColor = Color
        Installer.BackColor = Color
        My.Settings.Theme = "Blue"
        PanelTheme2.Visible = False

    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click

        On Error Resume Next
        ' Unlike the launch and install clicks, this calls neither My.Settings.Save nor Main.Show.
        Me.Close()
    End Sub
End Class
