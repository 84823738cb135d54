Imports System.Diagnostics
Imports System.Diagnostics.Process

Public Class Processes

    Private Sub ButtonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRefresh.Click

        On Error Resume Next

        ListViewProcesses.Items.Clear()
        Dim lsv As Integer
        Dim newProcess As New Process
        lsv = 0

        Dim processList() As Process = Process.GetProcesses(My.Computer.Name)
        For Each newProcess In processList

            ' An error in one column resumes at the next, so a process whose StartTime cannot be
            ' read keeps that column empty and its Id in the last one, and lsv stays on the row
            ' just added.
            On Error Resume Next

            ListViewProcesses.Items.Add(newProcess.ProcessName) 'add element in column 0
            ' Bytes to kilobytes, no decimals: 2,097,152 bytes shows as "2,048".
            ListViewProcesses.Items(lsv).SubItems.Add(FormatNumber(Math.Round(newProcess.PrivateMemorySize64 / 1024), 0)) 'add element in column 1 
            ListViewProcesses.Items(lsv).SubItems.Add(newProcess.Responding) 'add element in column 2
            ListViewProcesses.Items(lsv).SubItems.Add("") 'add element in column 3
            ListViewProcesses.Items(lsv).SubItems(3).Text = newProcess.StartTime.ToString.Trim
            ListViewProcesses.Items(lsv).SubItems.Add(newProcess.Id) 'add element in column 4
            newProcess.Dispose()


            lsv = lsv + 1
        Next

        Main.LabelProcessesInMemory.Text = ListViewProcesses.Items.Count & " processes"

    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click

        On Error Resume Next

        Me.Hide()
        Main.Enabled = True

    End Sub

End Class
