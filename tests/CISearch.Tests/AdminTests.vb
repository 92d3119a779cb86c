Imports CISearchAdmin
Imports Microsoft.Win32

Public Class AdminTests
    Public Sub New()
        ResetAll()
    End Sub

    Private Shared Function Text(ByVal form As Form, ByVal name As String) As String
        Return Ui.Run(Function() Find(Of Control)(form, name).Text)
    End Function

    Private Shared Function Items(ByVal form As Form, ByVal name As String) As String()
        Return Ui.Run(Function() Find(Of ComboBox)(form, name).Items.Cast(Of Object).Select(Function(i) If(TypeOf i Is DataRowView, CType(i, DataRowView)(0), i).ToString()).ToArray())
    End Function

    <Fact>
    Public Sub OpenShowsLicenceOptionsCatalogsLocationsAndStartPoints()
        Call New CIODMLib.AdminIndexServer().AddCatalog("Docs", "/tmp").AddScope("\\tmp\cisearch-docs", False, "DOM\reader", "pw")
        Execute("INSERT INTO searchstartpoints VALUES ('\\tmp\cisearch-docs\a', 'Team A')")
        Dim form As Form1 = Open(Of Form1)()
        Assert.Equal({"Unregistered", "01/01/2008", "0"}, {Text(form, "txtbx_lic_name"), Text(form, "txtbx_lic_date"), Text(form, "txtbx_lic_users")})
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
        Registry.LocalMachine.OpenSubKey("Software\LansaVik\CISearch", True).DeleteValue("dbpassword")
        Dim form As Form1 = Open(Of Form1)()
        Assert.Equal({"CISearch not set up, please run dbinstall.exe"}, Messages())
        Assert.True(form.IsDisposed)
    End Sub
End Class
