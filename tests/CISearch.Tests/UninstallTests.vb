Imports DBuninstall

Public Class UninstallTests
    Public Sub New()
        ResetAll()
    End Sub

    <Fact>
    Public Sub YesKeepsTheDatabaseAndClosesTheWindow()
        Dim form As Form1 = Open(Of Form1)()
        Click(form, "Button1")
        Assert.True(form.IsDisposed)
        Assert.Equal(1, Query("SELECT * FROM lic").Rows.Count)
        Assert.Equal(Database, Microsoft.Win32.Registry.GetValue(Key, "dbname", ""))
    End Sub
End Class
