Imports System.Data.SqlClient
Imports CISearchLib
Imports CIODMLib

''' <summary>
''' Tests the CISearchadmin library against the test database and a folder under /tmp, then reads
''' the resulting rows back with the shared Query and Row helpers. xUnit builds a new instance for
''' each test, so the constructor runs before every test. It resets the registry, tables and
''' catalogs, then writes two files, so any catalog over the folder counts 2 documents. The admin
''' object and the unopened connection con are shared by the calls within one test. Search drives a
''' Query object until its search throws and returns the query string it rewrote.
''' </summary>
Public Class LibraryTests
    ''' <summary>
    ''' Folder is where the test writes its files; Location is the scope path the library stores,
    ''' written with backslashes.
    ''' </summary>
    Private Const Folder As String = "/tmp/cisearch-lib", Location As String = "\\tmp\cisearch-lib"
    Private ReadOnly admin As New CISearchLib.CISearchadmin
    Private ReadOnly con As SqlConnection = ProductConnection()

    Public Sub New()
        ResetAll()
        ' Two files are written here, which is why the tests below expect numberofdocs to be 2.
        IO.Directory.CreateDirectory(Folder)
        IO.File.WriteAllText(Folder & "/a.txt", "annual report")
        IO.File.WriteAllText(Folder & "/b.doc", "board minutes")
    End Sub

    Private Shared Function Row(ByVal sql As String) As DataRow
        ' Takes the first row only, and fails if the query returns no rows.
        Return Query(sql).Rows(0)
    End Function

    ' A catalog with one location, in the Indexing Service and in the database.
    Private Sub CatalogWithLocation()
        admin.create_catalog("Lib", con)
        admin.add_scope("Lib", Location, "DOM\reader", "pw", False, con)
    End Sub

    <Fact>
    Public Sub UpdateCopiesCatalogsAndLocationsAndKeepsHiddenFlags()
        ' The catalog and its scope are created in the Indexing Service only, so update has to
        ' copy them into the database.
        Call New AdminIndexServer().AddCatalog("Lib", Folder).AddScope(Location, False, "DOM\reader", "pw")
        ' Lib is already in the table and marked hidden, while Gone exists only in the table.
        Execute("INSERT INTO catalogtable (catname, excluded) VALUES ('Lib', 'True'); INSERT INTO catalogtable (catname, excluded) VALUES ('Gone', 'False')")
        admin.update(con)
        ' After update only Lib remains, its hidden flag True is kept, and its count is 2 from the
        ' two files.
        Assert.Equal({"Lib|True|2"}, Query("SELECT catname, excluded, numberofdocs FROM catalogtable").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        ' The scopeid is the catalog name, a dash and the location, here "Lib-\\tmp\cisearch-lib".
        Assert.Equal({Location & "|DOM\reader|False|Lib|Lib-" & Location}, Query("SELECT target_location, logon_username, exclude_path, owner_catalog, scopeid FROM scopetable").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    <Fact>
    Public Sub ListReturnsTheThreeTablesWithTheirKeys()
        CatalogWithLocation()
        Dim tables As DataSet = CType(admin.list(con), DataSet)
        ' Rows.Find throws unless the table has a primary key, so this checks that list set the
        ' keys; "LIB" matches "Lib" because the lookup ignores case.
        Assert.NotNull(tables.Tables("catalogtable").Rows.Find("LIB"))
        Assert.NotNull(tables.Tables("scopetable").Rows.Find(Location))
        Assert.Equal(0, tables.Tables("searchstartpoints").Rows.Count)
    End Sub

    <Fact>
    Public Sub CreateCatalogMakesItsFolderAndRefusesADuplicate()
        ' A new catalog returns False.
        Assert.False(CBool(admin.create_catalog("Lib", con)))
        ' A name that differs only in case is refused with True, and no second row is added, as
        ' the count below shows.
        Assert.True(CBool(admin.create_catalog("LIB", con)))
        ' The folder keeps the spelling of the first call.
        Assert.True(IO.Directory.Exists(Environment.GetEnvironmentVariable("CISEARCH_INSTALL") & "/Catalog/Lib"))
        Assert.Equal("Lib", New AdminIndexServer().GetCatalogByName("lib").CatalogName)
        Assert.Equal(1, Query("SELECT * FROM catalogtable").Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteCatalogRemovesItAndLeavesTheServiceRunning()
        CatalogWithLocation()
        admin.delete_catalog("Lib", con)
        ' False means no catalog is left in the Indexing Service.
        Assert.False(New AdminIndexServer().FindFirstCatalog())
        Assert.Equal(0, Query("SELECT * FROM catalogtable").Rows.Count)
        Assert.Equal(0, Query("SELECT * FROM scopetable").Rows.Count)
        ' Deleting must not leave the "cisvc" service stopped.
        Assert.Equal(ServiceProcess.ServiceControllerStatus.Running, New ServiceProcess.ServiceController("cisvc").Status)
    End Sub

    <Fact>
    Public Sub AddScopeAddsALocationOnceAndCountsItsDocuments()
        CatalogWithLocation()
        ' The same catalog and location in other case returns True and changes nothing, so the
        ' first logon stays.
        Assert.True(CBool(admin.add_scope("lib", Location.ToUpper, "DOM\other", "pw", False, con)))
        Assert.Equal("DOM\reader", Row("SELECT logon_username FROM scopetable").Item(0))
        Assert.Equal(2, Row("SELECT numberofdocs FROM catalogtable").Item(0))
    End Sub

    <Fact>
    Public Sub RemoveScopeTakesTheLocationAway()
        CatalogWithLocation()
        admin.remove_scope(Location, "Lib", con)
        Assert.Equal(0, Query("SELECT * FROM scopetable").Rows.Count)
        ' Removing the only location brings the document count back to 0.
        Assert.Equal(0, Row("SELECT numberofdocs FROM catalogtable").Item(0))
    End Sub

    <Fact>
    Public Sub EditScopeChangesLogonAndExcludeAndFindInfoReadsThem()
        CatalogWithLocation()
        ' Unlike create_catalog, edit_scope returns True on success and False for an unknown
        ' location, as the last assertion shows.
        Assert.True(CBool(admin.edit_scope(Location, "DOM\editor", "pw2", True, "Lib", con)))
        Assert.Equal({"DOM\editor", "True"}, CType(admin.find_info(Location, "Lib"), String()))
        Assert.Equal({"DOM\editor", "True"}, Row("SELECT logon_username, exclude_path FROM scopetable").ItemArray)
        Assert.False(CBool(admin.edit_scope("\\tmp\elsewhere", "DOM\editor", "pw2", True, "Lib", con)))
    End Sub

    <Fact>
    Public Sub CheckAvailScopesListsTheStartPointsInsideTheCatalog()
        CatalogWithLocation()
        ' One start point lies under the catalog's location and one lies outside it.
        Execute("INSERT INTO searchstartpoints VALUES ('\\tmp\cisearch-lib\reports', 'Reports'); INSERT INTO searchstartpoints VALUES ('\\tmp\elsewhere', 'Elsewhere')")
        Dim found As DataTable = CType(admin.check_avail_scopes("LIB", con), DataTable)
        ' Only the start point under the location is listed, with its path and its name.
        Assert.Equal({"\\tmp\cisearch-lib\reports|Reports"}, found.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    <Fact>
    Public Sub ExcludeAndUnexcludeCatalogSetTheHiddenFlag()
        CatalogWithLocation()
        admin.excludecatalog("Lib", con)
        Assert.Equal("True", Row("SELECT excluded FROM catalogtable").Item(0))
        admin.unexcludecatalog("Lib", con)
        ' The value is lower-cased before comparing, so both "False" and "false" pass.
        Assert.Equal("false", Row("SELECT excluded FROM catalogtable").Item(0).ToString().ToLower())
    End Sub

    <Fact>
    Public Sub LicenceCheckRefusesMadeUpDetailsAndConfigDecryptionReadsTheEncryptedText()
        ' This date is written in a different order from the one the search helper sets.
        admin.prop_lic_date = "06/2008/15"
        admin.prop_lic_name = "Example Ltd"
        admin.prop_lic_code = "ABCD-1234"
        admin.prop_lic_usercount = "5"
        Assert.False(admin.lic_check())
        ' The text is encrypted with the TripleDES type, so decrypting must give the plain text
        ' back.
        Dim secret As String = New TripleDES(New Byte(23) {}, New Byte(7) {}).Encrypt("Data Source=db;Initial Catalog=CISDB1")
        Assert.Equal("Data Source=db;Initial Catalog=CISDB1", admin.DecryptConfString(secret))
    End Sub

    ' The search runs up to OleDbDataAdapter.Fill, which Mono lacks; the query it built is kept.
    Private Function Search(ByVal text As String, Optional ByVal setup As Action(Of Query) = Nothing) As String
        ' Each search builds its own connection string from a new connection.
        Dim q As New Query With {.dbconstring = ProductConnection().ConnectionString}
        q.prop_lic_date = "15/06/2008"
        q.prop_catalog = "Lib"
        q.prop_maxresults = "10"
        q.prop_querystring = text
        If setup IsNot Nothing Then setup(q)
        ' The search is expected to throw NotImplementedException, and the rewritten query is then
        ' read from prop_querystring.
        Assert.Throws(Of NotImplementedException)(Sub() q.search())
        Return CStr(q.prop_querystring)
    End Function

    <Fact>
    Public Sub SearchOptimisesWordsNumbersAndLeavesOperatorsAlone()
        CatalogWithLocation()
        ' "the", "of", "for" and "a" and the comma are dropped. Each word w becomes (w or w** or
        ' w*), and 2008 also gets a star after each of its first three digits: 2*008, 20*08,
        ' 200*8.
        Assert.Equal("(@Contents (annual or annual** or annual*) and (report or report** or report*) and (2008 or 2008* or 2*008 or 20*08 or 200*8) and (board or board** or board*))",
                     Search("the annual report of 2008, for a board"))
        ' "&" is read as "and" and is not kept.
        Assert.Equal("(@Contents (annual or annual** or annual*) and (report or report** or report*))", Search("annual & report"))
        ' A quoted phrase and an explicit "and" pass through as written.
        Assert.Equal("(@Contents ""annual report"" and board)", Search("""annual report"" and board"))
    End Sub

    <Fact>
    Public Sub SearchAddsTheModifiedAuthorSizeTypeAndNameFilters()
        CatalogWithLocation()
        ' Filters come before @Contents in the order name, type, size, author, date. A size of "2"
        ' with ">" becomes >2097152, that is 2 × 1048576, and "since" becomes ">" on @Write.
        Assert.Equal("(@filename minutes) AND (@filename *.doc) AND (@size >2097152) AND (@DocAuthor Smith) AND (@Write >2008/01/01) AND (@Contents (report or report** or report*))", Search("report", Sub(q)
                                               q.prop_modified_qualifier = "since"
                                               q.prop_modified_value = "2008/01/01"
                                               q.prop_author = "Smith"
                                               q.prop_filesize_qualifier = ">"
                                               q.prop_filesize_value = "2"
                                               q.prop_filetype = "*.doc"
                                               q.prop_filenamecontains = "minutes"
                                           End Sub))
        ' A qualifier such as "-1d" with no value is put after ">" as it stands.
        Assert.Equal("(@Write >-1d) AND (@Contents (report or report** or report*))", Search("report", Sub(q) q.prop_modified_qualifier = "-1d"))
    End Sub
End Class
