Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub PictureBoxSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSettings.Click
        On Error Resume Next
        Me.Enabled = False
        Settings.Show()
    End Sub
    Private Sub ButtonMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMain.Click
        On Error Resume Next
        ' The button caption doubles as the workflow state, so these exact strings must match the
        ' captions set elsewhere, or the click does nothing.
        If ButtonMain.Text = "Scan" Then
            If Settings.ComboBoxPCSetUp.Text = "" Then
                MsgBox("Please choose a set up for your computer" & vbNewLine & "   Press the " & Chr(34) & "Windows" & Chr(34) & " key", MsgBoxStyle.Critical)
            Else
                ' Locks the settings icon so the chosen profile cannot be changed between scan and
                ' repair.
                PictureBoxSettings.Enabled = False
                If Settings.ComboBoxPCSetUp.Text = "Top Performance" Then
                    ScanTopPerformance()
                ElseIf Settings.ComboBoxPCSetUp.Text = "Windows Default" Then
                    ScanDefault()
                End If
            End If
        ElseIf ButtonMain.Text = "Repair" Then
            If Settings.ComboBoxPCSetUp.Text = "Top Performance" Then
                CleanTopPerformance()
            ElseIf Settings.ComboBoxPCSetUp.Text = "Windows Default" Then
                CleanDefault()
            End If
        ElseIf ButtonMain.Text = "Restart" Then
            ' Restarts with zero delay. With On Error Resume Next, the form still closes if the
            ' shutdown command fails.
            Shell("Shutdown /r /t 0", AppWinStyle.MinimizedFocus)
            Me.Close()
        ElseIf ButtonMain.Text = "Close" Then
            Me.Close()
        End If
    End Sub
End Class
