Imports CISearchAdmin
Imports Microsoft.Win32

Public Class AdminTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so ResetAll runs before every test
    ''' and no test relies on state left by another.
    ''' </summary>
    Public Sub New()
        ResetAll()
    End Sub

    Private Shared Function Text(ByVal form As Form, ByVal name As String) As String
        Return Ui.Run(Function() Find(Of Control)(form, name).Text)
    End Function

    Private Shared Function Items(ByVal form As Form, ByVal name As String) As String()
        ' Data-bound combo boxes hold DataRowView items, so the first column of each row is taken
        ' as its text; unbound items use ToString. Both kinds therefore compare as plain strings.
        Return Ui.Run(Function() Find(Of ComboBox)(form, name).Items.Cast(Of Object).Select(Function(i) If(TypeOf i Is DataRowView, CType(i, DataRowView)(0), i).ToString()).ToArray())
    End Function

    Private Shared Sub SetText(ByVal form As Form, ByVal name As String, ByVal value As String)
        Ui.Do(Sub() Find(Of Control)(form, name).Text = value)
    End Sub

    Private Shared Sub Pick(ByVal form As Form, ByVal name As String, ByVal item As String)
        Ui.Do(Sub()
                  Dim box As ComboBox = Find(Of ComboBox)(form, name)
                  ' FindStringExact ignores case and returns -1 when nothing matches, which leaves
                  ' the box with no selection rather than throwing.
                  box.SelectedIndex = box.FindStringExact(item)
              End Sub)
    End Sub

    Private Shared Function Catalogs() As String()
        Dim admin As New CIODMLib.AdminIndexServer
        Dim names As New List(Of String)
        ' FindFirstCatalog and FindNextCatalog move a cursor over the catalogs, and GetCatalog
        ' reads the current one; with no catalogs the loop never runs and an empty array is
        ' returned.
        Dim more As Boolean = admin.FindFirstCatalog()
        While more
            names.Add(admin.GetCatalog().CatalogName)
            more = admin.FindNextCatalog()
        End While
        Return names.ToArray()
    End Function

    ' A catalog with one location, and the window opened on them.
    Private Shared Function OpenWithCatalog() As Form1
        ' A VB statement cannot begin with a New expression, so Call is needed to run the chained
        ' AddCatalog and AddScope.
        Call New CIODMLib.AdminIndexServer().AddCatalog("Docs", "/tmp").AddScope("\\tmp\cisearch-docs", False, "DOM\reader", "pw")
        Return Open(Of Form1)()
    End Function

    <Fact>
    Public Sub LicenceSaveRefusesAMadeUpCode()
        Dim form As Form1 = Open(Of Form1)()
        SetText(form, "txtbx_lic_name", "Example Ltd")
        SetText(form, "txtbx_lic_code", "ABCD-1234")
        Click(form, "btn_lic_save")
        Assert.Equal({"The registration details appear to be invalid, please check and try again."}, Messages())
        ' A refused save must leave the lic row with its reset values untouched.
        Assert.Equal({"Unregistered", ""}, Query("SELECT lic_name, lic_key FROM lic").Rows(0).ItemArray)
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub OptionsSaveWritesSettingsRowZero()
        Dim form As Form1 = Open(Of Form1)()
        SetText(form, "txtbx_options_name", "Example Ltd")
        Ui.Do(Sub() Find(Of CheckBox)(form, "chkbx_options_security").Checked = True)
        SetText(form, "txtbx_options_workingset", "0")
        ' each colour button opens the colour dialog on the colour it holds, taken as it is
        Dim picker As ColorDialog = CType(form.GetType().GetProperty("ColorDialog1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form), ColorDialog)
        For Each pair As Object() In {New Object() {"Button13", Drawing.Color.Red}, New Object() {"Button14", Drawing.Color.Lime}, New Object() {"Button15", Drawing.Color.Blue}}
            picker.Color = CType(pair(1), Drawing.Color)
            Click(form, CStr(pair(0)))
        Next
        Click(form, "btn_options_save")
        Assert.Equal({"General options updated"}, Messages())
        Dim row As DataRow = Query("SELECT * FROM Settings WHERE idnumber = 0").Rows(0)
        ' The stored colours are Color.ToArgb values: Red is -65536, Lime -16711936 and Blue
        ' -16776961, so Button13, Button14 and Button15 set the heading, hyperlink and text
        ' colours. A working set entered as 0 is expected to be stored as 10.
        Assert.Equal({"Example Ltd", "True", "10", "-65536", "-16711936", "-16776961"}, {row("corpname"), row("securityenabled"), row("secenb_initresults").ToString(), row("headingcolor"), row("hyperlinkcolor"), row("textcolor")})
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub OptionsSaveRefusesAWorkingSetThatIsNoNumber()
        Dim form As Form1 = Open(Of Form1)()
        SetText(form, "txtbx_options_workingset", "many")
        Click(form, "btn_options_save")
        Assert.Equal({"Invalid value for initial security working set size."}, Messages())
        ' 150 is the value after reset, the same one the open form shows in
        ' txtbx_options_workingset.
        Assert.Equal(150, Query("SELECT secenb_initresults FROM Settings WHERE idnumber = 0").Rows(0)(0))
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub GeneralTabButtonsSwitchTabs()
        Dim form As Form1 = Open(Of Form1)()
        Dim tabs As New List(Of Integer)
        ' Button2 to Button5 are expected to select tabs 1 to 4 in that order.
        For Each button As String In {"Button2", "Button3", "Button4", "Button5"}
            Click(form, button)
            tabs.Add(Ui.Run(Function() Find(Of TabControl)(form, "TabControl1").SelectedIndex))
        Next
        Assert.Equal({1, 2, 3, 4}, tabs)
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub CreateCatalogAddsItAndReloadsTheLists()
        Dim form As Form1 = Open(Of Form1)()
        SetText(form, "txtbx_catalog_create", "Reports")
        Click(form, "btn_catalog_create")
        ' The lists reload only after the service restart, so the test waits until the new name
        ' appears instead of asserting at once.
        WaitFor(Function() Items(form, "drpbx_catalog_hide").Contains("Reports"))
        Assert.Equal({"Reports"}, Catalogs())
        Assert.True(IO.Directory.Exists(Environment.GetEnvironmentVariable("CISEARCH_INSTALL") & "/Catalog/Reports"))
        Assert.True(New CIODMLib.AdminIndexServer().IsRunning())
        Assert.Equal({"Catalog created sucessfully, click ok to restart Indexing Service", "Indexing Service has been restarted, you can now add locations to the new catalog."}, Messages())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub CreateCatalogRefusesADuplicate()
        Dim form As Form1 = OpenWithCatalog()
        ' The name differs from "Docs" only in case, so the duplicate check is expected to ignore
        ' case.
        SetText(form, "txtbx_catalog_create", "DOCS")
        Click(form, "btn_catalog_create")
        Assert.Equal({"Catalog already exists"}, Messages())
        Assert.Equal({"Docs"}, Catalogs())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub DeleteCatalogRemovesItAfterConfirmation()
        Dim form As Form1 = OpenWithCatalog()
        Pick(form, "drpbx_catalog_delete", "Docs")
        ' The answer is queued before the click, so the confirmation prompt gets Yes; its text
        ' still comes first in Messages.
        Answer("Yes")
        Click(form, "btn_catalog_delete")
        WaitFor(Function() Items(form, "drpbx_catalog_hide").Length = 0)
        Assert.Empty(Catalogs())
        Assert.Equal(0, Query("SELECT * FROM catalogtable").Rows.Count)
        Assert.Equal({"Are you sure you wish to remove this catalog?", "Catalog removed, click ok to restart Indexing Service.", "Indexing Service has been restarted."}, Messages())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub AddLocationAddsItToTheCatalog()
        Dim form As Form1 = OpenWithCatalog()
        SetText(form, "txtbx_catalog_location_add", "\\tmp\cisearch-more")
        SetText(form, "txtbx_catalog_location_add_username", "DOM\writer")
        SetText(form, "txtbx_catalog_location_add_password", "secret")
        Pick(form, "drpbx_catalog_location_add_catalog", "Docs")
        Click(form, "Button9")
        Assert.Empty(Messages())
        ' find_info returns the stored username and a flag as strings; the flag is expected to
        ' read "False" for a location added through the form.
        Dim info As String() = CType(New CISearchLib.CISearchadmin().find_info("\\tmp\cisearch-more", "Docs"), String())
        Assert.Equal({"DOM\writer", "False"}, info)
        Assert.Equal("Docs", Query("SELECT owner_catalog FROM scopetable WHERE target_location = '\\tmp\cisearch-more'").Rows(0)(0))
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub AddLocationNamesEachMissingFieldAndRefusesALocationAlreadyInACatalog()
        Dim form As Form1 = OpenWithCatalog()
        Dim fields As String() = {"txtbx_catalog_location_add", "txtbx_catalog_location_add_username", "txtbx_catalog_location_add_password"}
        Dim values As String() = {"\\tmp\cisearch-docs", "DOM\writer", "secret"}
        ' Each click comes before the next field is filled, so the clicks name the missing
        ' location, then the username, then the password. The final click has all three fields
        ' set, but the location is the one already in Docs, so it is refused and scopetable keeps
        ' its single row.
        For i As Integer = 0 To fields.Length - 1
            Click(form, "Button9")
            SetText(form, fields(i), values(i))
        Next
        Click(form, "Button9")
        Assert.Equal({"You need to select a location via the 'Browse' button first.",
                      "Please enter the username (in the format 'YourDomain\Username') that you would like to catalog this location with.",
                      "Please specify the password for teh selected username.",
                      "The location has already been added to a catalog. You can only add a location to one catalog."}, Messages())
        Assert.Equal(1, Query("SELECT * FROM scopetable").Rows.Count)
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub RemoveLocationTakesItFromTheCatalog()
        Dim form As Form1 = OpenWithCatalog()
        Pick(form, "drpbx_catalog_removescope_catalog", "Docs")
        Pick(form, "drpbx_catalog_removescope_scope", "\\tmp\cisearch-docs")
        ' moving on from the location list to the button, as a user does, renames no catalog
        Ui.Do(Sub()
                  Find(Of TabControl)(form, "TabControl1").SelectedIndex = 3
                  Find(Of ComboBox)(form, "drpbx_catalog_removescope_scope").Focus()
                  Find(Of Button)(form, "btn_catalog_location_remove").Focus()
              End Sub)
        Assert.Equal({"Docs"}, Items(form, "drpbx_catalog_delete"))
        Click(form, "btn_catalog_location_remove")
        Assert.Equal({"Location removed from catalog."}, Messages())
        Assert.Empty(Items(form, "drpbx_catalog_removescope_scope"))
        Assert.Equal(0, Query("SELECT * FROM scopetable").Rows.Count)
        ' FindFirstScope returning False means the catalog has no locations left in the index
        ' server either.
        Assert.False(New CIODMLib.AdminIndexServer().GetCatalogByName("Docs").FindFirstScope())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub HideAndUnhideMoveTheCatalogBetweenTheLists()
        Dim form As Form1 = OpenWithCatalog()
        Pick(form, "drpbx_catalog_hide", "Docs")
        Click(form, "btn_catalog_hide")
        ' Hiding stores excluded as the text "True".
        Assert.Equal({"True"}, {Query("SELECT excluded FROM catalogtable").Rows(0)(0)})
        Assert.Equal({"Docs"}, Items(form, "drpbx_catalog_unhide"))
        Assert.Empty(Items(form, "drpbx_catalog_hide"))
        Pick(form, "drpbx_catalog_unhide", "Docs")
        Click(form, "btn_catalog_unhide")
        ' The value is compared lowercased, so any casing of false passes once the catalog is
        ' un-hidden.
        Assert.Equal("false", Query("SELECT excluded FROM catalogtable").Rows(0)(0).ToString().ToLower())
        Assert.Equal({"Docs"}, Items(form, "drpbx_catalog_hide"))
        Assert.Equal({"Catalog hidden.", "Catalog un-hidden."}, Messages())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub StartPointsAreAddedRefusedWhenDuplicateAndRemoved()
        Dim form As Form1 = Open(Of Form1)()
        SetText(form, "txtbx_start_location", "\\tmp\cisearch-docs\a")
        SetText(form, "txtbx_start_location_name", "Team A")
        Click(form, "btn_start_location")
        ' The second click repeats the same location, which is the duplicate case; only the first
        ' click adds a row.
        Click(form, "btn_start_location")
        Assert.Equal("Team A", Query("SELECT locationdescription FROM searchstartpoints").Rows(0)(0))
        Pick(form, "drpbx_start", "\\tmp\cisearch-docs\a")
        Click(form, "btn_start_remove")
        Assert.Equal(0, Query("SELECT * FROM searchstartpoints").Rows.Count)
        Assert.Equal({"Search Start Point added.", "The chosen search start point already exists.", "Search Start Point removed."}, Messages())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub OpenShowsLicenceOptionsCatalogsLocationsAndStartPoints()
        Call New CIODMLib.AdminIndexServer().AddCatalog("Docs", "/tmp").AddScope("\\tmp\cisearch-docs", False, "DOM\reader", "pw")
        Execute("INSERT INTO searchstartpoints VALUES ('\\tmp\cisearch-docs\a', 'Team A')")
        Dim form As Form1 = Open(Of Form1)()
        ' These are the licence values left by the reset, shown as they stand in the lic table.
        Assert.Equal({"Unregistered", "01/01/2008", "0"}, {Text(form, "txtbx_lic_name"), Text(form, "txtbx_lic_date"), Text(form, "txtbx_lic_users")})
        ' TextBox9 shows -16776961, the ARGB value of Blue, as a number rather than a colour.
        Assert.Equal({"Your Company", "-16776961", "150"}, {Text(form, "txtbx_options_name"), Text(form, "TextBox9"), Text(form, "txtbx_options_workingset")})
        Assert.Equal({"Docs"}, Items(form, "drpbx_catalog_hide"))
        Assert.Equal({"Docs"}, Items(form, "drpbx_catalog_delete"))
        Assert.Equal({"\\tmp\cisearch-docs\a"}, Items(form, "drpbx_start"))
        Assert.Equal("DOM\reader", Query("SELECT logon_username FROM scopetable WHERE owner_catalog = 'Docs'").Rows(0)(0))
        Assert.Empty(Messages())
        Ui.Do(AddressOf form.Close)
    End Sub

    <Fact>
    Public Sub OpenWithoutADatabaseSettingSaysNotSetUp()
        ' Removing the dbpassword value makes the form see no database setting when it opens.
        Registry.LocalMachine.OpenSubKey("Software\LansaVik\CISearch", True).DeleteValue("dbpassword")
        Dim form As Form1 = Open(Of Form1)()
        Assert.Equal({"CISearch not set up, please run dbinstall.exe"}, Messages())
        ' The form is expected to dispose itself during opening after the message, so this test
        ' does not close it.
        Assert.True(form.IsDisposed)
    End Sub
End Class
