''' <summary>
''' Alarm shown by Main when the CPU temperature is above the limit chosen in Settings.
''' </summary>
Public Class Attention

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click
        On Error Resume Next
        Me.Hide()
    End Sub
End Class
