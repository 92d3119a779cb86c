Imports System.Data.SqlClient
Imports DBuninstall
Imports Microsoft.Win32

''' <summary>
''' Each test creates a new database and login, points the registry at them, and drives Form1
''' through the Ui module.
''' </summary>
Public Class UninstallTests
    Private Const Db As String = "UninstallDb", Login As String = "uninstaller"

    Public Sub New()
        ResetAll()
        ' Leftovers from an earlier run are dropped first, and the SqlException raised when one is
        ' absent is ignored.
        For Each sql As String In {"DROP DATABASE [" & Db & "]", "DROP LOGIN [" & Login & "]"}
            Try
                Execute(sql, AdminConnection())
            Catch ex As SqlException
            End Try
        Next
        ' The login's password is pw, and LoginExists later relies on it.
        Execute("CREATE DATABASE [" & Db & "]; CREATE LOGIN [" & Login & "] WITH PASSWORD = N'pw'; USE [" & Db & "]; CREATE USER [" & Login & "] FOR LOGIN [" & Login & "]", AdminConnection())
        Registry.SetValue(Key, "dbname", Db)
        Registry.SetValue(Key, "dbuserid", Login)
    End Sub

    Private Shared Function DatabaseExists() As Boolean
        ' USE raises a SqlException when the database does not exist.
        Return Not Throws(Sub() Execute("USE [" & Db & "]", AdminConnection()))
    End Function

    Private Shared Function LoginExists() As Boolean
        ' With pooling off, every check really signs in, so a dropped login shows as a failure.
        Return Not Throws(Sub() Execute("SELECT 1", New SqlConnection("Data Source=localhost," & Port & ";Initial Catalog=master;User ID=" & Login & ";Password=pw;Pooling=false")))
    End Function

    ''' <summary>
    ''' Only a SqlException counts as failure; any other exception is passed on to the test.
    ''' </summary>
    Private Shared Function Throws(ByVal work As Action) As Boolean
        Try
            work()
            Return False
        Catch ex As SqlException
            Return True
        End Try
    End Function

    ' Whether a button of the window was changed from a thread other than its own.
    Private Shared changedOffItsThread As Boolean

    ' Presses "No" and waits for the worker to finish and close the window.
    Private Shared Sub PressNo(ByVal version As String)
        Registry.SetValue(Key, "dbversion", version)
        Dim form As Form1 = Open(Of Form1)()
        ' The handler records whether Button1's Enabled changed on a thread other than the form's
        ' own.
        Ui.Do(Sub() AddHandler Find(Of Button)(form, "Button1").EnabledChanged, Sub() changedOffItsThread = form.InvokeRequired)
        Click(form, "Button2")
        ' The window is closed by the worker thread, so the test polls for up to 30 seconds.
        WaitFor(Function() form.IsDisposed)
    End Sub

    <Fact>
    Public Sub YesKeepsTheDatabaseAndClosesTheWindow()
        Dim form As Form1 = Open(Of Form1)()
        Click(form, "Button1")
        ' Yes closes the window before Click returns, so no wait is needed.
        Assert.True(form.IsDisposed)
        Assert.True(DatabaseExists())
        Assert.Equal(Db, Registry.GetValue(Key, "dbname", ""))
    End Sub

    <Fact>
    Public Sub NoOn2005DropsTheLoginAndDatabaseAndResetsTheSettings()
        PressNo("2005")
        Assert.Equal({"Database and connection removed"}, Messages())
        Assert.False(changedOffItsThread)
        Assert.False(DatabaseExists())
        Assert.False(LoginExists())
        ' On 2005, four values become "not set" and configdone becomes "false".
        Assert.Equal({"not set", "not set", "not set", "not set", "false"}, {"dbserver", "dbname", "dbuserid", "dbversion", "configdone"}.Select(Function(v) CStr(Registry.GetValue(Key, v, ""))))
    End Sub

    <Fact>
    Public Sub NoOn2000DropsTheUserLoginAndDatabaseAndKeepsConfigDone()
        PressNo("2000")
        Assert.Equal({"Database and connection removed"}, Messages())
        Assert.False(DatabaseExists())
        Assert.False(LoginExists())
        ' On 2000, configdone stays "true".
        Assert.Equal({"not set", "not set", "true"}, {"dbname", "dbpassword", "configdone"}.Select(Function(v) CStr(Registry.GetValue(Key, v, ""))))
    End Sub

    <Fact>
    Public Sub NoOnAnotherVersionDropsNothing()
        ' A version other than 2000 or 2005 leaves the database, the login and the registry as
        ' they were.
        PressNo("7")
        Assert.True(DatabaseExists(), "database")
        Assert.True(LoginExists(), "login")
        Assert.Equal(Db, Registry.GetValue(Key, "dbname", ""))
    End Sub

    <Fact>
    Public Sub NoShowsTheSqlErrorWhenTheDatabaseIsGone()
        Execute("DROP DATABASE [" & Db & "]", AdminConnection())
        PressNo("2005")
        ' Exactly one message box is shown, holding the SQL Server error, and the registry is left
        ' unchanged.
        Assert.Contains("Cannot drop the database 'UninstallDb'", Messages().Single())
        Assert.Equal(Db, Registry.GetValue(Key, "dbname", ""))
    End Sub

    <Fact>
    Public Sub NoWithoutTheSettingsKeyClosesTheWindow()
        ' With the whole settings key removed, pressing No shows no box and drops nothing.
        Registry.LocalMachine.DeleteSubKeyTree("Software\LansaVik\CISearch")
        Dim form As Form1 = Open(Of Form1)()
        Click(form, "Button2")
        WaitFor(Function() form.IsDisposed)
        Assert.Empty(Messages())
        Assert.True(DatabaseExists())
    End Sub
End Class
