Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub AfterScan()
        On Error Resume Next
        ' Both counts pick the button, so registry errors alone still give "Repair".
        If errori + ErroriRegistro = 0 Then
            LabelServices.Text = errori + ErroriRegistro & " error(s) found!"
            MsgBox("Total error(s) found: " & errori, MsgBoxStyle.Information, "Correction Done!")
            ButtonMain.Text = "Close"
        Else
            LabelServices.Text = errori & " error(s) found!"
            ' + binds tighter than &, so 2 and 3 show "Total error(s) found: 5".
            MsgBox("Total error(s) found: " & errori + ErroriRegistro, MsgBoxStyle.Information, "Correction Done!")
            ButtonMain.Text = "Repair"
        End If
        ' Cleared so the next scan counts from zero.
        ErroriRegistro = 0
        errori = 0
    End Sub
End Class
