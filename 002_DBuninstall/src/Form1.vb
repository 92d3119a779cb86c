' Removes an application's SQL Server database and login, then resets its stored connection
' settings. Clicking Button2 starts dbuninstall.beginuninstall on a new thread, holding a
' reference back to the form. That method reads the server, database, user and version from a
' local-machine registry key and connects to master. It runs drop commands chosen by the version
' value and overwrites the registry values with "not set". Progress steps, button disabling and
' closing all go through the form's Invoke.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Threading

Partial Public Class Form1

    Public pbarstatus As String = ""
    Public pbarpos As Integer = 0
    Public pbarclose As Boolean = False

    ''' <summary>
    ''' beginuninstall disables this button as its first work, so it only closes the window before
    ''' an uninstall starts.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The worker thread below hands its progress bar, button and Close calls to this form's
        ' thread through Invoke.
        Form.CheckForIllegalCrossThreadCalls = False
        Dim uninstaller As New dbuninstall
        ' openedby must be set before the thread starts, because beginuninstall uses it on its
        ' first line.
        uninstaller.openedby = Me
        Dim oThread As New Thread(New ThreadStart( _
        AddressOf uninstaller.beginuninstall))
        oThread.Start()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class

Public Class dbuninstall
    Public openedby As Form1
    ''' <summary>
    ''' Each successful 2000 or 2005 path calls PerformStep six times: once at the start, once after
    ''' connecting and four times in the branch.
    ''' </summary>
    Public Sub beginuninstall()
        Try
            openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
            openedby.Invoke(New MethodInvoker(Sub() openedby.Button1.Enabled = False))
            openedby.Invoke(New MethodInvoker(Sub() openedby.Button2.Enabled = False))
            Dim databaseServer As String = ""
            Dim databaseName As String = ""
            Dim databaseUserID As String = ""
            Dim databasePassword As String = ""
            Dim databaseVersion As String = ""
            ' This flag is False only when the registry read failed; the form is then already
            ' closing, so no connection is tried.
            Dim conntime As Boolean = True
            Try
                ' GetValue returns "not set" for any missing value. If the key itself is absent,
                ' OpenSubKey returns Nothing, and the next line throws into the Catch below, which
                ' closes the form without a message.
                Dim readkey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\CISearch", True)
                databaseServer = readkey.GetValue("dbserver", "not set")
                databaseName = readkey.GetValue("dbname", "not set")
                databaseUserID = readkey.GetValue("dbuserid", "not set")
                databasePassword = readkey.GetValue("dbpassword", "not set")
                databaseVersion = readkey.GetValue("dbversion", "not set")
                readkey.Close()
            Catch ex As Exception
                conntime = False
                openedby.Invoke(New MethodInvoker(AddressOf openedby.Close))
            End Try
            If conntime Then
                ' This connects to master with the running user's Windows credentials; the stored
                ' user ID and password are not used to connect.
                Dim connection As New SqlConnection("Data Source=" & databaseServer & ";Initial Catalog=master;Trusted_Connection=yes")
                connection.Open()
                openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                Dim command As SqlCommand
                ' Any other version value, including "not set", drops nothing, leaves the
                ' registry unchanged and closes the window.
                If databaseVersion = "2000" Then
                    ' Bracketed names double any "]" so the value stays one identifier, e.g. a]b
                    ' becomes [a]]b]. Single-quoted names double "'" in the same way.
                    command = New SqlCommand("USE [" & databaseName.Replace("]", "]]") & "]", connection)
                    command.ExecuteNonQuery()
                    command = New SqlCommand("EXEC sp_dropuser [" & databaseUserID.Replace("]", "]]") & "]", connection)
                    command.ExecuteNonQuery()
                    ' This switches back to master before the login and database are removed, so
                    ' this connection no longer has the target database as its current one.
                    command = New SqlCommand("USE [master]", connection)
                    command.ExecuteNonQuery()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    command = New SqlCommand("EXEC sp_droplogin [" & databaseUserID.Replace("]", "]]") & "]", connection)
                    command.ExecuteNonQuery()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    command = New SqlCommand("EXEC sp_dbremove '" & databaseName.Replace("'", "''") & "'", connection)
                    command.ExecuteNonQuery()
                    connection.Close()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    ' This writes the same "not set" default that the read uses for missing
                    ' values, so a later run finds that version and takes the Else branch.
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbserver", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbname", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbuserid", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbpassword", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbversion", "not set")
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    MessageBox.Show("Database and connection removed", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.Close))
                ElseIf databaseVersion = "2005" Then
                    ' This branch removes the server login directly; no database user is dropped
                    ' first.
                    command = New SqlCommand("DROP LOGIN [" & databaseUserID.Replace("]", "]]") & "]", connection)
                    command.ExecuteNonQuery()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    ' This clears the backup and restore history kept in msdb for this database
                    ' name before the database is dropped.
                    command = New SqlCommand("EXEC msdb.dbo.sp_delete_database_backuphistory @database_name = N'" & databaseName.Replace("'", "''") & "'", connection)
                    command.ExecuteNonQuery()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    command = New SqlCommand("DROP DATABASE [" & databaseName.Replace("]", "]]") & "]", connection)
                    command.ExecuteNonQuery()
                    connection.Close()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbserver", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbname", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbuserid", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbpassword", "not set")
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbversion", "not set")
                    ' Unlike the 2000 branch, this one also sets configdone to "false".
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "configdone", "false")
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.ProgressBar1.PerformStep))
                    MessageBox.Show("Database and connection removed", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.Close))
                Else
                    ' The connection was opened only to be closed here, with no drops and no
                    ' registry change.
                    connection.Close()
                    openedby.Invoke(New MethodInvoker(AddressOf openedby.Close))
                End If
            End If
        Catch f As Exception
            ' A failure while connecting or in any drop command lands here, before the registry
            ' reset. The settings then keep their old values, and a later run uses them again.
            MessageBox.Show(f.Message)
            openedby.Invoke(New MethodInvoker(AddressOf openedby.Close))
        End Try
    End Sub
End Class
