''' <summary>
''' Shows the log that the last Windows Default scan wrote into TextBoxInformation.
''' </summary>
Public Class RegistryErrors

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click
        On Error Resume Next
        Me.Hide()
    End Sub
End Class
