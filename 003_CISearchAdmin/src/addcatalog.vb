' Creates a new Indexing Service catalog from the name typed on the owning form, then restarts the
' service so it takes effect. The caller must set con and openedby before calling start_create.
' That method locks the form's tabs and checks the cleaned name against the catalogs listed by the
' library. It then asks the library to create the catalog, updating the form's status label and
' progress bar along the way; success sets the form's changes flag.
Imports System.Data.SqlClient

Public Class addcatalog
    Public name As String
    Public con As SqlConnection
    Public openedby As Form1
    Public Sub start_create()
        openedby.TabControl1.Enabled = False
        Dim catalogserver As New CISearchLib.CISearchadmin
        Dim ds As DataSet = catalogserver.list(con)
        Dim exists As Boolean = False
        Dim newcatalog As String = openedby.txtbx_catalog_create.Text
        ' Removes slashes, dots, brackets, dashes and underscores but keeps inner spaces, so
        ' "My-Cat (1)" becomes "MyCat 1" after trimming.
        newcatalog = newcatalog.Replace("\", "")
        newcatalog = newcatalog.Replace("/", "")
        newcatalog = newcatalog.Replace(".", "")
        newcatalog = newcatalog.Replace(")", "")
        newcatalog = newcatalog.Replace("(", "")
        newcatalog = newcatalog.Replace("<", "")
        newcatalog = newcatalog.Replace(">", "")
        newcatalog = newcatalog.Replace("-", "")
        newcatalog = newcatalog.Replace("_", "")
        newcatalog = newcatalog.Trim
        Dim item As DataRow
        Dim cont As ServiceProcess.ServiceController
        ' Only the first column of each row is compared, ignoring case, so "Docs" matches an
        ' existing "docs".
        For Each item In ds.Tables("catalogtable").Rows
            If item.Item(0).ToString.ToLower.Equals(newcatalog.ToLower) Then
                exists = True
            End If
        Next
        If exists = True Then
            MessageBox.Show("The catalog already exists, please choose another name and try again.", "Catalog already exists", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            openedby.lbl_status.Text = "Working"
            openedby.ProgressBar1.Value = 50
            ' The return value is reused as a failure flag: False means the catalog was created.
            exists = catalogserver.create_catalog(newcatalog, con)
            openedby.lbl_status.Text = "Idle"
            openedby.ProgressBar1.Value = 0
            If exists = False Then
                MessageBox.Show("Catalog created sucessfully, click ok to restart Indexing Service", "Catalog Created", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                openedby.lbl_status.Text = "Working"
                openedby.ProgressBar1.Value = 30
                cont = New ServiceProcess.ServiceController("cisvc")
                ' A paused service is stopped too, so the next check finds it Stopped and starts
                ' it.
                If cont.Status = ServiceProcess.ServiceControllerStatus.Running Or cont.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                    cont.Stop()
                    ' WaitForStatus is given no timeout, so the form stays blocked until the
                    ' service reaches that state.
                    cont.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
                End If
                openedby.ProgressBar1.Value = 60
                If cont.Status = ServiceProcess.ServiceControllerStatus.Stopped Or cont.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                    cont.Start()
                    cont.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
                End If
                openedby.lbl_status.Text = "Idle"
                openedby.ProgressBar1.Value = 0
                MessageBox.Show("Indexing Service has been restarted, you can now add locations to the new catalog.", "Catalog Created", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                openedby.TabControl1.Enabled = True
                openedby.changes = True
            Else
                MessageBox.Show("The catalog already exists, please choose another name and try again.", "Catalog already exists", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        End If
        ' Reached on both the duplicate-name and the created paths, so the tabs are unlocked
        ' either way.
        openedby.TabControl1.Enabled = True
    End Sub
End Class
