Imports System.ServiceProcess
Imports CIODMLib
Imports System.Data.SqlClient

Public Class CISearchadmin
    Private lic_name As String = ""
    Private lic_date As String = ""
    Private lic_code As String = "0"
    Private lic_usercount As String = "0"
    Private debug As Boolean = False
    Public Property prop_lic_usercount()
        Get
            Return lic_usercount
        End Get
        Set(ByVal _prop_lic_usercount)
            lic_usercount = _prop_lic_usercount
        End Set
    End Property

    Public Property prop_lic_name()
        Get
            Return lic_name
        End Get
        Set(ByVal _prop_lic_name)
            lic_name = _prop_lic_name
        End Set
    End Property

    Public Property prop_lic_date()
        Get
            Return lic_date
        End Get
        Set(ByVal _prop_lic_date)
            lic_date = _prop_lic_date
        End Set
    End Property

    Public Property prop_lic_code()
        Get
            Return lic_code
        End Get
        Set(ByVal _prop_lic_code)
            lic_code = _prop_lic_code
        End Set
    End Property

    'this updates the catalog and scope tables to reflect the configuration
    'of the indexing service
    Public Sub update(ByVal con As SqlClient.SqlConnection)
        Try

            Dim catDBA As New SqlClient.SqlDataAdapter("select * from catalogtable", con)
            Dim scpDBA As New SqlClient.SqlDataAdapter("select * from scopetable", con)
            Dim catDBCmdBuild As New SqlClient.SqlCommandBuilder(catDBA)
            Dim scpDBCmdBuild As New SqlClient.SqlCommandBuilder(scpDBA)
            Dim catDS As New DataSet

            'handle the excluded catalog list
            Dim oldexcludedcats As New ArrayList


            catDBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
            scpDBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            catDBA.Fill(catDS, "catalogtable")
            scpDBA.Fill(catDS, "scopetable")

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            'get a list of any catalogs that may have been excluded so far
            For Each catDS_row As DataRow In catDS.Tables("catalogtable").Rows

                If catDS_row("excluded").ToString.ToLower = "true" Then
                    oldexcludedcats.Add(catDS_row("catname"))
                End If

                catDS_row.Delete()
                catDS_row.EndEdit()

            Next

            For Each catDS_row As DataRow In catDS.Tables("scopetable").Rows
                catDS_row.Delete()
                catDS_row.EndEdit()

            Next

            'set up the command builder
            Dim catDBDeleCmd As SqlCommand
            Dim scpDBDeleCmd As SqlCommand
            scpDBDeleCmd = scpDBCmdBuild.GetDeleteCommand()
            catDBDeleCmd = catDBCmdBuild.GetDeleteCommand()

            'now we can update the records
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            catDBA.Update(catDS, "catalogtable")
            scpDBA.Update(catDS, "scopetable")

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            catDS.Tables("scopetable").AcceptChanges()
            catDS.Tables("catalogtable").AcceptChanges()


            'Setup the objects to insert the records into the tables
            Dim catDBInsertCmd As SqlCommand
            Dim scpDBInsertCmd As SqlCommand

            'new objects to insert records into the tables
            Dim ciadminObj As New AdminIndexServer
            Dim cicatadmObj As CatAdm
            Dim ciscopeAdmObj As ScopeAdm
            Dim catDS_row2 As DataRow

            'add the updated values back into the catalogtable
            Dim ontry As Boolean
            Dim innerontry As Boolean
            'start index service if not running
            If ciadminObj.IsRunning() = False Then
                ciadminObj.Start()
                Do Until ciadminObj.IsRunning() = True
                    System.Threading.Thread.Sleep(500)
                Loop
            End If
            'get the first catalog
            ontry = ciadminObj.FindFirstCatalog

            'cycle through them, adding them to the recordset
            While ontry
                cicatadmObj = ciadminObj.GetCatalog()
                If cicatadmObj.CatalogName.ToString.ToLower.Equals("system") = False And cicatadmObj.CatalogName.ToString.ToLower.Equals("web") = False Then
                    catDS_row2 = catDS.Tables("catalogtable").NewRow()
                    'catalog is actually "hidden" so here we get the displayvalue rather than the actual catalog object
                    catDS_row2(0) = cicatadmObj.CatalogName
                    catDS.Tables("catalogtable").Rows.Add(catDS_row2)
                    catDS_row2(5) = "false"
                    For Each excludedcat As String In oldexcludedcats
                        If excludedcat.ToLower.Equals(cicatadmObj.CatalogName.ToLower) Then
                            catDS_row2(5) = "true"
                        End If
                    Next

                    Try
                        catDS_row2(2) = cicatadmObj.IndexSize
                    Catch ex As Exception
                        catDS_row2(2) = 0
                    End Try

                    Try
                        catDS_row2(3) = cicatadmObj.TotalDocumentCount
                    Catch ex As Exception
                        catDS_row2(3) = 0
                    End Try

                    catDS_row2.EndEdit()
                    'now we repeat the process for each search scope
                    innerontry = cicatadmObj.FindFirstScope()

                    'cycle through them, adding them to the scopetable recordset
                    While innerontry
                        catDS_row2 = catDS.Tables("scopetable").NewRow()
                        ciscopeAdmObj = cicatadmObj.GetScope()
                        catDS_row2(0) = ciscopeAdmObj.Path
                        catDS_row2(1) = ciscopeAdmObj.Logon
                        catDS_row2(2) = "not changed"
                        catDS_row2(3) = ciscopeAdmObj.ExcludeScope
                        catDS_row2(4) = cicatadmObj.CatalogName
                        'primary key
                        catDS_row2(5) = cicatadmObj.CatalogName & "-" & ciscopeAdmObj.Path
                        catDS.Tables("scopetable").Rows.Add(catDS_row2)
                        catDS_row2.EndEdit()
                        innerontry = cicatadmObj.FindNextScope

                    End While
                End If

                ontry = ciadminObj.FindNextCatalog
            End While

            'refresh the excluded catalogs
            For Each catDS_row As DataRow In catDS.Tables("catalogtable").Rows
                If oldexcludedcats.Contains(catDS_row("catname")) Then
                    catDS_row("excluded") = "True"
                    catDS_row.EndEdit()
                End If

            Next

            'setup the command builder
            scpDBInsertCmd = scpDBCmdBuild.GetInsertCommand()
            catDBInsertCmd = catDBCmdBuild.GetInsertCommand()

            'now we can update the records
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            catDBA.Update(catDS, "catalogtable")
            scpDBA.Update(catDS, "scopetable")

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            catDS.Tables("catalogtable").AcceptChanges()
            catDS.Tables("scopetable").AcceptChanges()

        Catch ex As Exception
            con.Close()
            EventLog.WriteEntry("CISearch.Net", "Error updating catalogs " & ex.Message & " " & ex.ToString & " " & ex.StackTrace)
        End Try
    End Sub
    Public Sub tidy()

    End Sub

    Public Function list(ByVal con As SqlClient.SqlConnection)
        Dim catDBA As New SqlClient.SqlDataAdapter("select * from catalogtable", con)
        Dim scpDBA As New SqlClient.SqlDataAdapter("select * from scopetable", con)
        Dim stpDBA As New SqlClient.SqlDataAdapter("select * from searchstartpoints", con)
        Dim catDS As New DataSet

        'step 2 - fill the dataset with the latest values from the admin db
        catDBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        scpDBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        Try
            catDBA.Fill(catDS, "catalogtable")
            scpDBA.Fill(catDS, "scopetable")
            stpDBA.Fill(catDS, "searchstartpoints")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        Return catDS
    End Function

    Public Function edit_scope(ByVal path As String, ByVal username As String, ByVal password As String, ByVal exclude As Boolean, ByVal catalog As String, ByVal con As SqlClient.SqlConnection)
        Dim ciadminObj As AdminIndexServer
        Dim cicatadmObj As CatAdm

        Dim set_ok As Boolean
        set_ok = True
        'Must return a boolean to determine if a password must be entered/changed


        ciadminObj = New AdminIndexServer
        If debug = False Then
            Try
                ciadminObj.FindFirstCatalog()
                'get the cat - first you should make sure that the cat is still there (this is temp the cicat admin object will be used)
                cicatadmObj = ciadminObj.GetCatalogByName(catalog)
                cicatadmObj.FindFirstScope()
                'hopefully we have a path here
                Dim ciscpadm As ScopeAdm = cicatadmObj.GetScopeByPath(path)
                ciscpadm.SetLogonInfo(username, password)
                ciscpadm.ExcludeScope = exclude
            Catch ex As Exception
                set_ok = False
            End Try

        Else
            ciadminObj.FindFirstCatalog()
            'get the cat - first you should make sure that the cat is still there (this is temp the cicat admin object will be used)
            cicatadmObj = ciadminObj.GetCatalogByName(catalog)
            cicatadmObj.FindFirstScope()
            'hopefully we have a path here
            Dim ciscpadm As ScopeAdm = cicatadmObj.GetScopeByPath(path)
            ciscpadm.SetLogonInfo(username, password)
            ciscpadm.ExcludeScope = exclude

        End If


        update(con)
        Return set_ok
    End Function

    'adds a new search scope to the catalog
    Public Function add_scope(ByVal catalog As String, ByVal path As String, ByVal username As String, ByVal password As String, ByVal exclude As Boolean, ByVal con As SqlClient.SqlConnection)
        Dim ciadminObj As AdminIndexServer
        Dim cicatadmObj As CatAdm

        ciadminObj = New AdminIndexServer
        Dim dbscopedetails As DataSet
        Dim scopeexists As Boolean = False
        dbscopedetails = list(con)

        For Each scope As DataRow In dbscopedetails.Tables("scopetable").Rows
            If scope.Item(5).ToString.ToLower.Equals(catalog.ToLower & "-" & path.ToLower) Then
                scopeexists = True
            End If
        Next

        If scopeexists = False Then
            ciadminObj.FindFirstCatalog()
            'get the cat - first you should make sure that the cat is still there (this is temp the cicat admin object will be used)
            cicatadmObj = ciadminObj.GetCatalogByName(catalog)
            cicatadmObj.FindFirstScope()
            cicatadmObj.AddScope(path, exclude, username, password)
            update(con)
        End If
        Return scopeexists

    End Function

    'removes the search scope with path from the catalog catalog
    Public Sub remove_scope(ByVal path As String, ByVal catalog As String, ByVal con As SqlClient.SqlConnection)
        Dim ciadminObj As AdminIndexServer
        Dim cicatadmObj As CatAdm

        ciadminObj = New AdminIndexServer
        ciadminObj.FindFirstCatalog()
        'get the cat - first you should make sure that the cat is still there (this is temp the cicat admin object will be used)
        cicatadmObj = ciadminObj.GetCatalogByName(catalog)
        cicatadmObj.FindFirstScope()
        cicatadmObj.RemoveScope(path)
        update(con)
    End Sub

    'deletes the catalog with name from the configuration
    Public Sub delete_catalog(ByVal name As String, ByVal con As SqlClient.SqlConnection)
        Dim ciadminObj As AdminIndexServer

        ciadminObj = New AdminIndexServer
        ciadminObj.FindFirstCatalog()
        If ciadminObj.IsRunning.Equals(True) Then
            ciadminObj.Stop()
        End If
        Do While ciadminObj.IsRunning.Equals(True)
            System.Threading.Thread.Sleep(500)
        Loop
        ciadminObj.RemoveCatalog(name, True)
        System.Threading.Thread.Sleep(500)
        If ciadminObj.IsRunning.Equals(False) Then
            ciadminObj.Start()
        End If
        Do While ciadminObj.IsRunning.Equals(False)
            System.Threading.Thread.Sleep(500)
        Loop
        Try
            Dim ciservicectl As New ServiceController("cisvc")
            If ciservicectl.Status = ServiceProcess.ServiceControllerStatus.Running Then
                ciservicectl.Stop()
                ciservicectl.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
            End If
            If ciservicectl.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                ciservicectl.Start()
                ciservicectl.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
            End If
        Catch ex As Exception

        End Try
        update(con)
    End Sub

    Public Function create_catalog(ByVal name As String, ByVal con As SqlClient.SqlConnection)
        Dim cat_exists As Boolean
        cat_exists = False
        Dim path As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\LansaVik\CISearch", "InstallLoc", "C:\Program Files\CISearch.Net") & "\Catalog\" & name
        Try
            Dim ciadminObj As New AdminIndexServer
            Dim catalogdetails As DataSet
            catalogdetails = list(con)
            For Each catDS_row As DataRow In catalogdetails.Tables("catalogtable").Rows
                If catDS_row.Item(0).ToString.ToLower.Equals(name.ToLower) Then
                    cat_exists = True
                End If
            Next
            If cat_exists = False Then

                'this thread gets the first catalog in the list. From there it is like a locked list of catalogs. 
                ciadminObj.FindFirstCatalog()

                If Not System.IO.Directory.Exists(path) Then
                    My.Computer.FileSystem.CreateDirectory(path)

                End If
                If ciadminObj.IsRunning.Equals(True) Then
                    ciadminObj.Stop()
                End If
                Do While ciadminObj.IsRunning.Equals(True)
                    System.Threading.Thread.Sleep(500)
                Loop

                ciadminObj.AddCatalog(name, path)
                System.Threading.Thread.Sleep(500)
                If ciadminObj.IsRunning.Equals(False) Then
                    ciadminObj.Start()
                End If
                Do While ciadminObj.IsRunning.Equals(False)
                    System.Threading.Thread.Sleep(500)
                Loop
                Try
                    Dim ciservicectl As New ServiceController("cisvc")
                    If ciservicectl.Status = ServiceProcess.ServiceControllerStatus.Running Then
                        ciservicectl.Stop()
                        ciservicectl.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
                    End If
                    If ciservicectl.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                        ciservicectl.Start()
                        ciservicectl.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
                    End If
                Catch ex As Exception

                End Try
                update(con)
            End If

        Catch ex As Exception
            EventLog.WriteEntry("CISearch.Net", "Error creating catalog " & ex.Message & " " & ex.ToString & " " & ex.StackTrace & name & " " & path)
        End Try
        Return cat_exists
    End Function

    'retrieves the logon name and exclude status of the scope at path in the catalog catalog
    Public Function find_info(ByVal path As String, ByVal catalog As String)
        Dim ciadminObj As New AdminIndexServer
        Dim cicatadmObj As CatAdm
        Dim info(1) As String
        ciadminObj.FindFirstCatalog()
        'get the cat - first you should make sure that the cat is still there (this is temp the cicat admin object will be used)
        cicatadmObj = ciadminObj.GetCatalogByName(catalog)
        Dim ciscpadm As ScopeAdm = cicatadmObj.GetScopeByPath(path)
        info(0) = ciscpadm.Logon
        info(1) = ciscpadm.ExcludeScope
        Return info
    End Function

    'finds the search start points that lie within the scopes of the catalog
    Public Function check_avail_scopes(ByVal catalog As String, ByVal con As SqlClient.SqlConnection)
        Dim foundParents As New DataTable
        foundParents.TableName = "scopetable"

        Dim path As New DataColumn("path", GetType(System.String))
        Dim desc As New DataColumn("desc", GetType(System.String))

        foundParents.Columns.Add(path)
        foundParents.Columns.Add(desc)
        Dim parentKeys(1) As DataColumn
        parentKeys(0) = foundParents.Columns("path")
        foundParents.PrimaryKey = parentKeys

        Dim catDS As DataSet
        catDS = list(con)

        Dim removeRows As New ArrayList
        For Each scpRow As DataRow In catDS.Tables("scopetable").Rows
            If scpRow.Item("owner_catalog").ToString.ToLower.Equals(catalog.ToString.ToLower) = False Then
                removeRows.Add(scpRow)
            End If
        Next

        For Each removeRow As DataRow In removeRows
            removeRow.Delete()
            removeRow.EndEdit()
        Next
        catDS.Tables("scopetable").AcceptChanges()
        removeRows.Clear()
        Dim foundParentRow As DataRow
        For Each scpRow As DataRow In catDS.Tables("scopetable").Rows
            For Each stpRow As DataRow In catDS.Tables("searchstartpoints").Rows
                If stpRow.Item("locationpath").ToString.ToLower.IndexOf(scpRow.Item("target_location").ToString.ToLower) > -1 Then
                    If foundParents.Rows.Find(stpRow.Item(0)) Is Nothing Then
                        foundParentRow = foundParents.NewRow()
                        foundParentRow.Item("path") = stpRow.Item("locationpath").ToString
                        foundParentRow.Item("desc") = stpRow.Item("locationdescription").ToString
                        foundParents.Rows.Add(foundParentRow)
                        foundParentRow.EndEdit()
                    End If
                End If
            Next
        Next
        foundParents.AcceptChanges()
        Return foundParents
    End Function

    Public Function lic_check()
        Dim lic_bad As Boolean = False
        'key material placeholder
        Dim lic_key As Byte() = New Byte(23) {}
        Dim lic_init_vector As Byte() = New Byte(7) {}

        Dim crypt As New TripleDES(lic_key, lic_init_vector)
        lic_bad = False
        Dim encryptval As String
        Dim datearr As String() = lic_date.Split("/")
        Dim datemonth As String = datearr(0)
        Dim dateyear As String = datearr(1)
        Dim dateday As String = datearr(2)

        Dim plainstr As String = dateyear.ToString & lic_name & datemonth & dateday & lic_usercount
        encryptval = crypt.Encrypt(plainstr)
        If encryptval.ToString.Equals(lic_code.ToString) = True Then
            lic_bad = True
        End If
        Return lic_bad

    End Function

    Public Sub excludecatalog(ByVal catalog As String, ByVal con As SqlClient.SqlConnection)
        Dim catDBA As New SqlClient.SqlDataAdapter("select * from catalogtable", con)

        'step 2 - fill the dataset with the latest values from the admin db
        catDBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim catDBCmdBuild As New SqlClient.SqlCommandBuilder(catDBA)
        Dim catDS As New DataSet
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        catDBA.Fill(catDS, "catalogtable")
        If con.State = ConnectionState.Open Then
            con.Close()
        End If

        'check that the primary key exits in the database. If it doesn't, then an exclude hasn't been attempted before.
        Dim excluded As Boolean = False
        If catDS.Tables("catalogtable").Rows.Find(catalog) Is Nothing = False Then
            Dim catDS_row As DataRow = catDS.Tables("catalogtable").Rows.Find(catalog)
            catDS_row("excluded") = "True"
            catDS_row.EndEdit()
            excluded = True
        End If

        If excluded = True Then

            'setup the command builder
            Dim catDBUpdateCmd As SqlCommand
            catDBUpdateCmd = catDBCmdBuild.GetUpdateCommand()

            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            catDBA.Update(catDS, "catalogtable")

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            catDS.Tables("catalogtable").AcceptChanges()
        End If
        update(con)
    End Sub

    Public Sub unexcludecatalog(ByVal catalog As String, ByVal con As SqlClient.SqlConnection)
        Dim catDBA As New SqlClient.SqlDataAdapter("select * from catalogtable", con)

        'step 2 - fill the dataset with the latest values from the admin db
        catDBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim catDBCmdBuild As New SqlClient.SqlCommandBuilder(catDBA)
        Dim catDS As New DataSet
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        catDBA.Fill(catDS, "catalogtable")
        If con.State = ConnectionState.Open Then
            con.Close()
        End If

        'check that the primary key exits in the database. If it doesn't, then an exclude hasn't been attempted before.
        If catDS.Tables("catalogtable").Rows.Find(catalog) Is Nothing = False Then
            Dim catDS_row = catDS.Tables("catalogtable").Rows.Find(catalog)
            catDS_row("excluded") = "False"
            catDS_row.EndEdit()

            'setup the command builder
            Dim catDBUpdateCmd As SqlCommand
            catDBUpdateCmd = catDBCmdBuild.GetUpdateCommand()

            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            catDBA.Update(catDS, "catalogtable")

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            catDS.Tables("catalogtable").AcceptChanges()
        End If
        update(con)
    End Sub

    Public Function DecryptConfString(ByVal confstring As String)
        'key material placeholder
        Dim lic_key As Byte() = New Byte(23) {}
        Dim lic_init_vector As Byte() = New Byte(7) {}

        Dim crypt As New TripleDES(lic_key, lic_init_vector)
        confstring = crypt.Decrypt(confstring)
        Return confstring
    End Function
End Class
