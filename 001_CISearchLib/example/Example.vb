Imports System.Data.SqlClient
Imports CISearchLib

' Uses CISearchLib against the database and the Indexing Service named in the registry, as
' CISearchAdmin does: a catalog with one location, its details, the start points inside it, hiding
' it, a search, and the catalog's removal.
Module Example
    Sub Main()
        Dim key As String = "HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch"
        ' Each part comes from a value under one registry key. A value that is absent reads as the
        ' text "not set", so the fault only shows when the connection is opened, not here.
        Dim constring As String = "Data Source=" & My.Computer.Registry.GetValue(key, "dbserver", "not set").ToString() & ";Initial Catalog=" & My.Computer.Registry.GetValue(key, "dbname", "not set").ToString() &
            ";Integrated Security=False;Persist Security Info=True;User ID=" & My.Computer.Registry.GetValue(key, "dbuserid", "not set").ToString() & ";Password=" & My.Computer.Registry.GetValue(key, "dbpassword", "not set").ToString()
        Dim con As New SqlConnection(constring)
        Dim admin As New CISearchadmin
        Dim location As String = "\\tmp\cisearch-example"
        ' The location is a UNC path. Turning its backslashes into slashes gives the local folder
        ' that IndexStore.LocalPath also derives from it, here //tmp/cisearch-example, so the
        ' document written next lies inside the catalog's location.
        My.Computer.FileSystem.CreateDirectory(location.Replace("\", "/"))
        My.Computer.FileSystem.WriteAllText(location.Replace("\", "/") & "/minutes.txt", "Minutes of the annual meeting", False)

        Console.WriteLine("create_catalog Example, already there: " & admin.create_catalog("Example", con).ToString())
        Console.WriteLine("add_scope " & location & ", already there: " & admin.add_scope("Example", location, "DOMAIN\reader", "secret", False, con).ToString())
        Console.WriteLine("edit_scope, done: " & admin.edit_scope(location, "DOMAIN\editor", "secret2", True, "Example", con).ToString())
        Dim info As String() = CType(admin.find_info(location, "Example"), String())
        Console.WriteLine("find_info: logon " & info(0) & ", excluded " & info(1))
        Dim tables As DataSet = CType(admin.list(con), DataSet)
        For Each row As DataRow In tables.Tables("catalogtable").Rows
            Console.WriteLine("list catalogtable: " & String.Join(" | ", row.ItemArray))
        Next
        For Each row As DataRow In tables.Tables("scopetable").Rows
            Console.WriteLine("list scopetable: " & String.Join(" | ", row.ItemArray))
        Next
        ' ExecuteNonQuery needs an open connection, so con is opened for this one command and
        ' closed again before it goes back to the admin calls.
        con.Open()
        ' Deleting the path first keeps reruns to one row for it. The INSERT names no columns, so
        ' it relies on searchstartpoints having the path and the description as its only columns,
        ' in that order.
        Dim add As New SqlCommand("DELETE FROM searchstartpoints WHERE locationpath = @path; INSERT INTO searchstartpoints VALUES (@path, @desc)", con)
        ' The start point is a folder inside the location, here \\tmp\cisearch-example\minutes.
        add.Parameters.AddWithValue("@path", location & "\minutes")
        add.Parameters.AddWithValue("@desc", "Minutes")
        add.ExecuteNonQuery()
        con.Close()
        For Each row As DataRow In CType(admin.check_avail_scopes("Example", con), DataTable).Rows
            Console.WriteLine("check_avail_scopes: " & row("path").ToString() & " (" & row("desc").ToString() & ")")
        Next
        admin.excludecatalog("Example", con)
        ' Rows.Find needs catalogtable to have a primary key. It returns Nothing when no row has
        ' the key "Example", and then reading "excluded" throws.
        Console.WriteLine("excludecatalog: excluded " & CType(admin.list(con), DataSet).Tables("catalogtable").Rows.Find("Example")("excluded").ToString())
        admin.unexcludecatalog("Example", con)
        Console.WriteLine("unexcludecatalog: excluded " & CType(admin.list(con), DataSet).Tables("catalogtable").Rows.Find("Example")("excluded").ToString())

        Dim lic As New DataTable
        ' Fill opens and closes con itself. Only the first licence row is used, so an empty lic
        ' table makes Rows(0) throw.
        Call New SqlDataAdapter("SELECT lic_name, dategenerated, lic_key, usercount FROM lic", con).Fill(lic)
        Dim search As New Query
        search.dbconstring = constring
        search.prop_lic_name = lic.Rows(0)("lic_name").ToString()
        search.prop_lic_date = lic.Rows(0)("dategenerated").ToString()
        search.prop_lic_code = lic.Rows(0)("lic_key").ToString()
        search.prop_lic_usercount = lic.Rows(0)("usercount").ToString()
        search.prop_catalog = "Example"
        search.prop_maxresults = "50"
        search.prop_querystring = "minutes of the annual meeting"
        Try
            Dim results As DataSet = CType(search.search(), DataSet)
            For Each row As DataRow In results.Tables("IndexServerResults").Rows
                Console.WriteLine("search: " & row("Filename").ToString() & " " & row("Path").ToString())
            Next
        Catch ex As NotImplementedException
            Console.WriteLine("search: query " & search.prop_querystring.ToString())
            Console.WriteLine("search: stopped at OleDbDataAdapter.Fill (" & ex.Message & "); reading the results belongs to Windows")
        End Try

        admin.delete_catalog("Example", con)
        Console.WriteLine("delete_catalog: catalogs left " & CType(admin.list(con), DataSet).Tables("catalogtable").Rows.Count)
    End Sub
End Module
