''' <summary>
''' Removes a named catalog through CISearchLib.CISearchadmin over the given connection, then
''' restarts the Windows service "cisvc", disabling the owning form's tabs and showing progress on
''' its label and bar meanwhile. Set name, con and openedby before calling startdelete.
''' </summary>
Public Class deletecatalog


    Public name As String
    Public con As System.Data.SqlClient.SqlConnection
    Public openedby As Form1


    Public Sub startdelete()


        openedby.TabControl1.Enabled = False
        openedby.lbl_status.Text = "Working"
        openedby.ProgressBar1.Value = 50
        Dim catalogserver As New CISearchLib.CISearchadmin
        catalogserver.delete_catalog(name, con)
        openedby.lbl_status.Text = "Idle"
        openedby.ProgressBar1.Value = 0

        MessageBox.Show("Catalog removed, click ok to restart Indexing Service.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        openedby.lbl_status.Text = "Working"

        openedby.ProgressBar1.Value = 30
        Dim newcisvc As New System.ServiceProcess.ServiceController("cisvc")
        ' A paused service is also stopped first; WaitForStatus has no timeout here, so this
        ' blocks until the service stops.
        If newcisvc.Status = System.ServiceProcess.ServiceControllerStatus.Running Or newcisvc.Status = System.ServiceProcess.ServiceControllerStatus.Paused Then
            newcisvc.Stop()
            newcisvc.WaitForStatus(System.ServiceProcess.ServiceControllerStatus.Stopped)

        End If
        openedby.ProgressBar1.Value = 60
        ' This also covers a service that was already stopped at the outset, so the start runs
        ' either way.
        If newcisvc.Status = System.ServiceProcess.ServiceControllerStatus.Stopped Or newcisvc.Status = System.ServiceProcess.ServiceControllerStatus.Paused Then
            newcisvc.Start()
            newcisvc.WaitForStatus(System.ServiceProcess.ServiceControllerStatus.Running)

        End If
        openedby.lbl_status.Text = "Idle"
        openedby.ProgressBar1.Value = 0

        MessageBox.Show("Indexing Service has been restarted.", "Catalog Deleted", MessageBoxButtons.OK, MessageBoxIcon.Information)

        openedby.TabControl1.Enabled = True
        ' Set only after the deletion and the restart have both completed.
        openedby.changes = True
    End Sub

End Class
