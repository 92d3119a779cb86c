Imports System.Data.SqlClient
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The stand-ins that stubs/start.sh brought up: the registry values, the product database and
' the Indexing Service's catalogs, set back to their start before each test.
Public Module Setup
    ''' <summary>
    ''' Read once, when the module is first used.
    ''' </summary>
    Public ReadOnly Port As String = Environment.GetEnvironmentVariable("CISEARCH_SQL_PORT")
    Public ReadOnly Database As String = Environment.GetEnvironmentVariable("CISEARCH_DB")
    Public Const Key As String = "HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch"

    ''' <summary>
    ''' Each call returns a new, unopened connection, which the caller must dispose.
    ''' </summary>
    Public Function ProductConnection() As SqlConnection
        Return New SqlConnection("Data Source=localhost," & Port & ";Initial Catalog=" & Database & ";User ID=" & Environment.GetEnvironmentVariable("CISEARCH_DB_USER") & ";Password=" & Environment.GetEnvironmentVariable("CISEARCH_DB_PASSWORD"))
    End Function

    ' A trusted connection to master, as the administrator signed in to Windows.
    Public Function AdminConnection() As SqlConnection
        Return New SqlConnection("Data Source=localhost," & Port & ";Initial Catalog=master;Trusted_Connection=yes")
    End Function

    Public Function Query(ByVal sql As String, Optional ByVal connection As SqlConnection = Nothing) As DataTable
        Dim table As New DataTable
        ' A connection passed in by the caller is disposed here as well, so it cannot be used
        ' again afterwards.
        Using con As SqlConnection = If(connection, ProductConnection())
            ' SqlDataAdapter.Fill opens and closes the connection itself, so no Open is needed
            ' here.
            Call New SqlDataAdapter(sql, con).Fill(table)
        End Using
        Return table
    End Function

    Public Sub Execute(ByVal sql As String, Optional ByVal connection As SqlConnection = Nothing)
        Using con As SqlConnection = If(connection, ProductConnection())
            con.Open()
            ' The text may hold several statements separated by semicolons, and they run as one
            ' batch.
            Call New SqlCommand(sql, con).ExecuteNonQuery()
        End Using
    End Sub

    Public Sub ResetAll()
        ' Each pair is a value name and its data, written under Key.
        Dim values As String(,) = {{"dbserver", "localhost," & Port}, {"dbname", Database}, {"dbuserid", Environment.GetEnvironmentVariable("CISEARCH_DB_USER")},
                                   {"dbpassword", Environment.GetEnvironmentVariable("CISEARCH_DB_PASSWORD")}, {"dbversion", "2005"}, {"configdone", "true"}, {"InstallLoc", Environment.GetEnvironmentVariable("CISEARCH_INSTALL")}}
        For i As Integer = 0 To values.GetLength(0) - 1
            Registry.SetValue(Key, values(i, 0), values(i, 1))
        Next
        ' Passing False means no error is raised when the key is already missing.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\IndexingServiceStandIn", False)
        ' The three tables are emptied and the Settings row with idnumber 0 gets its default
        ' values back.
        Execute("DELETE FROM catalogtable; DELETE FROM scopetable; DELETE FROM searchstartpoints; " &
                "UPDATE Settings SET corpname = 'Your Company', securityenabled = 'False', headingcolor = '-16777216', textcolor = '-16777216', hyperlinkcolor = '-16776961', secenb_initresults = 150 WHERE idnumber = 0")
    End Sub
End Module
