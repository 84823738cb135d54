Imports System.IO
Imports System.Net

''' <summary>
''' Settings window for the theme colour, the splash option and an update check. Its theme handlers
''' directly recolour the forms RegistryErrors, Processes and Attention and two panels of Main.
''' Closing it saves My.Settings and re-enables Main.
''' </summary>
Public Class Settings
    'Dim
    Dim request As HttpWebRequest
    Dim response As HttpWebResponse
    Dim reader As StreamReader
    Dim version As String

    'Panel
    Dim NewPoint As New Point
    ''' <summary>
    ''' X and Y hold the cursor's offset from the window's top-left corner. MouseDown captures it
    ''' and each MouseMove subtracts it, so the window keeps the same grip point while dragged.
    ''' </summary>
    Dim X As Integer
    Dim Y As Integer

    Private Sub PanelMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMain.MouseDown
        On Error Resume Next
        ' Example: with the form at (100, 50) and the button pressed at (130, 60), the offset is
        ' (30, 10). Moving the cursor to (230, 160) then places the form at (200, 150).
        X = MousePosition.X - Location.X

        Y = MousePosition.Y - Location.Y
    End Sub

    Private Sub PanelMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMain.MouseMove
        On Error Resume Next
        ' Only a left-button drag moves the window. Moves with no button or another button leave
        ' it where it is.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            NewPoint = MousePosition
            NewPoint.X -= X
            NewPoint.Y -= Y
            Me.Location = NewPoint
        End If
    End Sub

    Private Sub LabelSupportClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSupportClick.Click
        On Error Resume Next
        ' The string goes to the shell, which opens it with the default handler. On Error Resume
        ' Next discards any failure to launch.
        System.Diagnostics.Process.Start("www.support.example/p/support.html")
    End Sub

    Private Sub ButtonUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdates.Click
        On Error Resume Next
        ' Asked only here, so the window opens without the update server.
        request = HttpWebRequest.Create("http://updates.example/FixMe/LastVersion.txt")
        ' Under On Error Resume Next, a failed GetResponse raises nothing, so Err.Number is
        ' checked at once. Exiting there keeps the following lines from reading a response that
        ' was never set.
        response = request.GetResponse
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Update check failed!")
            Exit Sub
        End If
        reader = New StreamReader(response.GetResponseStream)
        version = reader.ReadToEnd
        reader.Close()
        ' This is a substring test, not an equality test. Server text "2.1" plus a trailing
        ' newline still contains a label of "2.1", so it counts as current and the download is
        ' skipped.
        If version.Contains(LabelVersion.Text) = False Then
            MsgBox("A new version is available, FixMe! will download it automatically on your desktop!", MsgBoxStyle.Information, "New version available!")
            ' The archive is written to the current user's desktop under a fixed file name.
            ' Because errors are suppressed, a failure only shows through Err on the next line.
            My.Computer.Network.DownloadFile _
            ("http://updates.example/FixMe/FixMe.zip", _
             My.Computer.FileSystem.SpecialDirectories.Desktop & "\FixMe!.zip")
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "Download failed!")
        Else
            MsgBox("You are running the last version of FixMe!", MsgBoxStyle.Information, "No updates available!")
        End If
    End Sub

    Private Sub ComboBoxPcSetUp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPCSetUp.SelectedIndexChanged
        On Error Resume Next
        ' The Aero and printer boxes are enabled only for "Top Performance" and disabled for
        ' "Windows Default". Any other text leaves them in their previous state.
        If ComboBoxPCSetUp.Text = "Windows Default" Then
            CheckBoxAero.Enabled = False
            CheckBoxPrinter.Enabled = False
        ElseIf ComboBoxPCSetUp.Text = "Top Performance" Then
            CheckBoxAero.Enabled = True
            CheckBoxPrinter.Enabled = True
        End If
    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click
        On Error Resume Next
        ' Saving before hiding makes the theme and splash values chosen here persist. Hiding
        ' rather than closing keeps this instance, and its field values, for the next time it is
        ' shown.
        My.Settings.Save()
        Me.Hide()
        ' Main gets its input back here, after this window is hidden.
        Main.Enabled = True
    End Sub

    Private Sub PictureBoxBlue_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBlue.MouseEnter
        On Error Resume Next
        ' Hovering the blue swatch reveals the panel of the other colours. Every colour click
        ' hides it again.
        PanelPictureTheme2.Visible = True
    End Sub

    Private Sub PictureBoxBlue_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBlue.MouseLeave
        On Error Resume Next
    End Sub

    Private Sub PictureBoxOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxOrange.Click
        On Error Resume Next
        Dim OrangeColor As New Color

        ' Each colour handler applies one RGB value to the same six surfaces and stores a theme
        ' name in My.Settings.Theme. A new colour should follow the same pattern to keep all the
        ' forms matching.
        OrangeColor = Color.FromArgb(205, 133, 82)
        Me.BackColor = OrangeColor
        RegistryErrors.BackColor = OrangeColor
        Main.PanelMainScreen.BackColor = OrangeColor
        Main.PanelAd.BackColor = OrangeColor
        Processes.BackColor = OrangeColor
        Attention.BackColor = OrangeColor

        ' Only the name string is stored, not the RGB value. It reaches disk when PictureBoxClose
        ' saves the settings.
        My.Settings.Theme = "Orange"

        'Final
        PanelPictureTheme2.Visible = False
    End Sub

    Private Sub PictureBoxGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGreen.Click
        On Error Resume Next
        Dim GreenColor As New Color

        GreenColor = Color.FromArgb(82, 205, 133)
        Me.BackColor = GreenColor
        RegistryErrors.BackColor = GreenColor
        Main.PanelMainScreen.BackColor = GreenColor
        Main.PanelAd.BackColor = GreenColor
        Processes.BackColor = GreenColor
        Attention.BackColor = GreenColor

        My.Settings.Theme = "Green"

        'Final
        PanelPictureTheme2.Visible = False
    End Sub

    Private Sub PictureBoxRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxrRed.Click
        On Error Resume Next
        Dim RedColor As New Color

        RedColor = Color.FromArgb(205, 82, 93)
        Me.BackColor = RedColor
        RegistryErrors.BackColor = RedColor
        Main.PanelMainScreen.BackColor = RedColor
        Main.PanelAd.BackColor = RedColor
        Processes.BackColor = RedColor
        Attention.BackColor = RedColor

        My.Settings.Theme = "Red"

        'Final
        PanelPictureTheme2.Visible = False
    End Sub

    Private Sub PictureBoxYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxYellow.Click
        On Error Resume Next
        Dim YellowColor As New Color

        YellowColor = Color.FromArgb(205, 195, 82)
        Me.BackColor = YellowColor
        RegistryErrors.BackColor = YellowColor
        Main.PanelMainScreen.BackColor = YellowColor
        Main.PanelAd.BackColor = YellowColor
        Processes.BackColor = YellowColor
        Attention.BackColor = YellowColor

        My.Settings.Theme = "Yellow"

        'Final
        PanelPictureTheme2.Visible = False
    End Sub

    Private Sub PictureBoxBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBlue.Click
        On Error Resume Next
        Dim BlueColor As New Color

        BlueColor = Color.FromArgb(82, 154, 205)
        Me.BackColor = BlueColor
        RegistryErrors.BackColor = BlueColor
        Main.PanelMainScreen.BackColor = BlueColor
        Main.PanelAd.BackColor = BlueColor
        Processes.BackColor = BlueColor
        Attention.BackColor = BlueColor

        My.Settings.Theme = "Blue"

        'Final
        PanelPictureTheme2.Visible = False
    End Sub

    Private Sub CheckBoxInstallPortable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxInstallPortable.CheckedChanged
        On Error Resume Next
        ' The box stores the strings "On" or "Off" in My.Settings.Splash, and Settings_Load
        ' compares against the same "On" string, so the two must stay in step.
        If CheckBoxInstallPortable.Checked = True Then
            My.Settings.Splash = "On"
        Else
            My.Settings.Splash = "Off"
        End If
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Any value other than exactly "On", including an empty one, leaves the box unchecked.
        ' Setting Checked here can fire CheckedChanged, which writes "On" or "Off" back to the
        ' setting.
        If My.Settings.Splash = "On" Then
            CheckBoxInstallPortable.Checked = True
        Else
            CheckBoxInstallPortable.Checked = False
        End If
    End Sub

    Private Sub CheckBoxPromptTemperature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPromptTemperature.CheckedChanged
        On Error Resume Next
        ' The temperature choice can be edited only while the prompt option is checked.
        If CheckBoxPromptTemperature.Checked = True Then
            ComboBoxTemperature.Enabled = True
        Else
            ComboBoxTemperature.Enabled = False
        End If
    End Sub

    Private Sub PictureBoxUSA_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxUSA.MouseEnter
        On Error Resume Next
        ' Hovering the USA flag reveals the other language flags. Clicking the Italian or German
        ' flag hides that panel again.
        PanelLanguage2.Visible = True
    End Sub

    Private Sub PictureBoxITA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxITA.Click
        On Error Resume Next
        PanelLanguage2.Visible = False
    End Sub

    Private Sub PictureBoxGER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGER.Click
        On Error Resume Next
        PanelLanguage2.Visible = False
    End Sub
End Class
