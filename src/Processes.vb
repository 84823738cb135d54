Imports System.Diagnostics
Imports System.Diagnostics.Process

Public Class Processes

    Private Sub ButtonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRefresh.Click

        On Error Resume Next

        ListViewProcesses.Items.Clear()
        Dim row As Integer
        Dim runningProcess As Process
        row = 0

        Dim processList() As Process = Process.GetProcesses(My.Computer.Name)
        For Each runningProcess In processList

            ' An error in one column resumes at the next, so a process whose StartTime cannot be
            ' read keeps that column empty and its Id in the last one, and row stays on the one
            ' just added.
            On Error Resume Next

            ListViewProcesses.Items.Add(runningProcess.ProcessName) 'add element in column 0
            ' Bytes to kilobytes, no decimals: 2,097,152 bytes shows as "2,048".
            ListViewProcesses.Items(row).SubItems.Add(FormatNumber(Math.Round(runningProcess.PrivateMemorySize64 / 1024), 0)) 'add element in column 1 
            ListViewProcesses.Items(row).SubItems.Add(runningProcess.Responding) 'add element in column 2
            ListViewProcesses.Items(row).SubItems.Add("") 'add element in column 3
            ListViewProcesses.Items(row).SubItems(3).Text = runningProcess.StartTime.ToString.Trim
            ListViewProcesses.Items(row).SubItems.Add(runningProcess.Id) 'add element in column 4
            runningProcess.Dispose()


            row = row + 1
        Next

        Main.LabelProcessesInMemory.Text = ListViewProcesses.Items.Count & " processes"

    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click

        On Error Resume Next

        Me.Hide()
        Main.Enabled = True

    End Sub

End Class
