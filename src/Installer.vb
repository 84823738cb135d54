''' <summary>
''' Copies the program into Program Files\FixMe! and records the installed version in
''' LastVersion.txt, which FirstScreen compares with the version label at the next start.
''' </summary>
Public Class Installer

    Private Sub ButtonInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInstall.Click
        On Error Resume Next
        Dim InstallFolder As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\FixMe!"
        My.Computer.FileSystem.CopyDirectory(My.Application.Info.DirectoryPath, InstallFolder, True)
        My.Computer.FileSystem.WriteAllText(InstallFolder & "\LastVersion.txt", Settings.LabelVersion.Text, False)
        Main.Show()
        Me.Close()
    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
