' Windows Forms admin screen that reads database settings from the registry and builds one SQL
' Server connection string. It gives that string to every table adapter before loading the
' licence, settings, catalog, scope and start-point tables into the typed dataset. Licence,
' options and start-point edits are written straight back through their table adapters, using
' Update followed by AcceptChanges. Catalog and scope edits instead go through the shared admin
' library object, or through worker objects started on their own threads that receive the shared
' connection and a reference to this form. refresh_display re-reads the lists and rebuilds the
' dropdowns. It runs at load, after each admin-object change, and from the timer whenever the
' public changes flag is set.
Imports System.Data.SqlClient
Imports CISearchLib

Public Class Form1
    ''' <summary>
    ''' Starts with an empty connection string and is only usable after Form1_Load fills it in; the
    ''' same instance is handed to the admin object and to the catalog worker objects.
    ''' </summary>
    Dim con As New SqlConnection("")
    ''' <summary>
    ''' One admin object is shared by refresh_display and by the scope and hide/unhide handlers,
    ''' with the connection passed on every call.
    ''' </summary>
    Dim adminobj As New CISearchLib.CISearchadmin
    ''' <summary>
    ''' Public so that any object holding this form, such as the workers that receive it as
    ''' openedby, can request a refresh; Timer1_Tick polls and clears it.
    ''' </summary>
    Public changes As Boolean = False
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        Dim dbserver As String
        Dim dbname As String
        Dim dbuserid As String
        Dim dbpassword As String
        ' GetValue returns the third argument when the value name is missing under the key, which
        ' is how each missing setting becomes the sentinel text tested below.
        dbserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbserver", "not set").ToString()
        dbname = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbname", "not set").ToString()
        dbpassword = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbpassword", "not set").ToString()
        dbuserid = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\CISearch", "dbuserid", "not set").ToString()

        ' Any one missing setting aborts the load; Exit Sub matters because Close does not stop
        ' this method, and without it the adapters would be filled with an unusable connection
        ' string.
        If (dbserver.Equals("not set") Or dbname.Equals("not set") Or dbpassword.Equals("not set") Or dbuserid.Equals("not set")) Then
            MessageBox.Show("CISearch not set up, please run dbinstall.exe", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        Else
            ' SQL Server authentication with the stored user and password; the values are joined
            ' as they are, so a value containing a semicolon would change the meaning of the
            ' string.
            con.ConnectionString = "Data Source=" + dbserver + ";Initial Catalog=" + dbname + ";Integrated Security=False;Persist Security Info=True;User ID=" + dbuserid + ";Password=" + dbpassword

        End If


        'set adaptor connection strings
        Me.LicTableAdapter.Connection.ConnectionString = con.ConnectionString.ToString()
        ' Every adapter must get the string before the Fill calls below run, so these assignments
        ' have to stay ahead of get_lic_details, get_options and refresh_display.
        Me.CatalogtableTableAdapter.Connection.ConnectionString = con.ConnectionString.ToString()
        Me.ScopetableTableAdapter.Connection.ConnectionString = con.ConnectionString.ToString()
        Me.SearchstartpointsTableAdapter.Connection.ConnectionString = con.ConnectionString.ToString()
        Me.SettingsTableAdapter.Connection.ConnectionString = con.ConnectionString.ToString()
        'get licence details
        get_lic_details()
        get_options()
        refresh_display()


    End Sub

#Region "Populate: Licence and General options get"
    ''' <summary>
    ''' The licence table is read by column position: 0 name, 1 date, 2 code, 3 users, matching the
    ''' order written back in btn_lic_save_Click. Setting the boxes here also raises their
    ''' TextChanged handlers, so the save button can be enabled right after load.
    ''' </summary>
    Private Sub get_lic_details()
        LicTableAdapter.Fill(CisdB1DataSet.lic)
        ' Rows(0) throws if the licence table is empty; only the first row is ever shown or saved.
        Dim licrow As System.Data.DataRow = CisdB1DataSet.lic.Rows(0)
        Me.txtbx_lic_date.Text = licrow(1).ToString()
        Me.txtbx_lic_name.Text = licrow(0).ToString()
        Me.txtbx_lic_code.Text = licrow(2).ToString()
        Me.txtbx_lic_users.Text = licrow(3).ToString()
    End Sub

    ''' <summary>
    ''' Loads the single settings row and shows each stored colour both as its text and as the box's
    ''' own fore colour.
    ''' </summary>
    Private Sub get_options()
        SettingsTableAdapter.Fill(Me.CisdB1DataSet.Settings)
        Dim converter As ColorConverter
        ' Find looks the row up by primary key value 0, so the table needs a primary key and a row
        ' with that key, otherwise row is Nothing and the next line throws.
        Dim row As System.Data.DataRow = Me.CisdB1DataSet.Settings.Rows.Find(0)
        txtbx_options_name.Text = row("corpname").ToString()
        ' Boolean.Parse accepts only the text True or False in any case, so a null or other stored
        ' value throws here.
        chkbx_options_security.Checked = Boolean.Parse(row("securityenabled").ToString())
        converter = New ColorConverter
        Me.TextBox8.Text = row("headingcolor").ToString
        ' ColorConverter turns a plain integer string into a colour through its ARGB value, which
        ' is the form the colour buttons store; for example, -16777216 becomes opaque black.
        Me.TextBox8.ForeColor = converter.ConvertFrom(row("headingcolor").ToString)
        Me.TextBox9.Text = row("hyperlinkcolor").ToString
        Me.TextBox9.ForeColor = converter.ConvertFrom(row("hyperlinkcolor").ToString)
        Me.TextBox10.Text = row("textcolor").ToString
        Me.TextBox10.ForeColor = converter.ConvertFrom(row("textcolor").ToString)
        txtbx_options_workingset.Text = row("secenb_initresults").ToString
    End Sub
#End Region

#Region "Populate dropsowns and data tables"
    ''' <summary>
    ''' Lists every catalog name and disables the box when there are none, so the remove-scope path
    ''' cannot start without a catalog.
    ''' </summary>
    Private Sub populate_catalog_remove_scope_catalog_dropdown()
        drpbx_catalog_removescope_catalog.Items.Clear()
        Dim row As DataRow
        For Each row In CisdB1DataSet.catalogtable.Rows
            drpbx_catalog_removescope_catalog.Items.Add(row("catname"))
        Next
        ' Zero catalogs disables the box; any catalog re-enables it, since a previous refresh may
        ' have disabled it.
        If drpbx_catalog_removescope_catalog.Items.Count.Equals(0) Then
            drpbx_catalog_removescope_catalog.Enabled = False
        Else
            drpbx_catalog_removescope_catalog.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the scope box with the target locations whose owner_catalog text exactly matches the
    ''' selected catalog, with case counting.
    ''' </summary>
    Private Sub populate_catalog_remove_scope_scope_dropdown()
        ' With no catalog selected the scope list is cleared but not disabled.
        If drpbx_catalog_removescope_catalog.SelectedItem Is Nothing Then
            drpbx_catalog_removescope_scope.Items.Clear()
        Else
            drpbx_catalog_removescope_scope.Items.Clear()
            Dim row As DataRow
            For Each row In CisdB1DataSet.scopetable.Rows
                If row("owner_catalog").ToString.Equals(drpbx_catalog_removescope_catalog.SelectedItem.ToString()) Then
                    drpbx_catalog_removescope_scope.Items.Add(row("target_location"))
                End If
            Next
            If drpbx_catalog_removescope_scope.Items.Count.Equals(0) Then
                drpbx_catalog_removescope_scope.Enabled = False
            Else
                drpbx_catalog_removescope_scope.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the hide box with catalogs that are not yet excluded. Excluded values are compared as
    ''' lower-case text, so a null value, which gives an empty string, lands in neither this box nor
    ''' the unhide box.
    ''' </summary>
    Private Sub populate_catalog_hidden()
        drpbx_catalog_hide.Items.Clear()
        Dim row As DataRow
        For Each row In CisdB1DataSet.catalogtable.Rows
            If row("excluded").ToString.ToLower.Equals("false") Then
                drpbx_catalog_hide.Items.Add(row("catname"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The mirror of populate_catalog_hidden: only catalogs whose excluded text is true can be
    ''' un-hidden.
    ''' </summary>
    Private Sub populate_catalog_unhidden()
        drpbx_catalog_unhide.Items.Clear()
        Dim row As DataRow
        For Each row In CisdB1DataSet.catalogtable.Rows
            If row("excluded").ToString.ToLower.Equals("true") Then
                drpbx_catalog_unhide.Items.Add(row("catname"))
            End If
        Next
    End Sub

#End Region

#Region "Handle changes to general tab"
    ''' <summary>
    ''' Any edit to one of the four licence boxes enables saving; nothing here disables the button
    ''' again.
    ''' </summary>
    Private Sub txtbx_lic_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbx_lic_name.TextChanged
        Me.btn_lic_save.Enabled = True
    End Sub

    Private Sub txtbx_lic_date_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbx_lic_date.TextChanged
        Me.btn_lic_save.Enabled = True
    End Sub

    Private Sub txtbx_lic_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbx_lic_code.TextChanged
        Me.btn_lic_save.Enabled = True
    End Sub

    Private Sub txtbx_lic_users_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbx_lic_users.TextChanged
        Me.btn_lic_save.Enabled = True
    End Sub

    ''' <summary>
    ''' Buttons 2 to 5 jump to tabs by index, 1 to 4, so reordering the tab pages changes where each
    ''' button lands.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(2)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.TabControl1.SelectTab(3)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.TabControl1.SelectTab(4)
    End Sub

#End Region

#Region "Handle changes to Licence tab"
    ''' <summary>
    ''' The typed-in licence details are written only when the library check accepts them; otherwise
    ''' nothing in the dataset changes.
    ''' </summary>
    Private Sub btn_lic_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_lic_save.Click
        ' A separate admin object is used here, so the licence properties set below never touch
        ' the shared adminobj.
        Dim liccheck As New CISearchLib.CISearchadmin
        Dim licbol As Boolean
        liccheck.prop_lic_code = Me.txtbx_lic_code.Text
        liccheck.prop_lic_date = Me.txtbx_lic_date.Text
        liccheck.prop_lic_name = Me.txtbx_lic_name.Text
        liccheck.prop_lic_usercount = Me.txtbx_lic_users.Text
        ' The check result is parsed from its text form, so it must print as True or False, or
        ' Boolean.Parse throws.
        licbol = Boolean.Parse(liccheck.lic_check().ToString())
        If licbol Then
            Dim row As DataRow
            row = Me.CisdB1DataSet.lic.Rows(0)

            ' Column order must match get_lic_details, or name, date, code and user count would be
            ' saved into each other's columns.
            row(0) = Me.txtbx_lic_name.Text
            row(1) = Me.txtbx_lic_date.Text
            row(2) = Me.txtbx_lic_code.Text
            row(3) = Me.txtbx_lic_users.Text
            row.EndEdit()
            ' Update sends the modified first row to the database and AcceptChanges then marks it
            ' unchanged, so a later Update does not send it again.
            LicTableAdapter.Update(Me.CisdB1DataSet.lic)
            Me.CisdB1DataSet.lic.AcceptChanges()
            MessageBox.Show("Details confirmed and saved, thank you for purchasing CISearch.Net!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("The registration details appear to be invalid, please check and try again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

#Region "Handle changes to Options tab"

    ''' <summary>
    ''' Saves every option together, but only when the working-set size parses as an integer;
    ''' otherwise nothing is written and an error is shown.
    ''' </summary>
    Private Sub btn_options_save_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_options_save.Click
        Dim maxresult As Integer = 150
        Dim numcheck As Boolean = True

        ' Only the exact text 0 is replaced, by 10, which is also shown back in the box; text such
        ' as 00 or -5 still parses and is stored as it is.
        If txtbx_options_workingset.Text.Equals("0") Then
            txtbx_options_workingset.Text = "10"
        End If

        ' The default of 150 is never saved, because a failed parse clears numcheck and skips the
        ' write.
        Try
            maxresult = Integer.Parse(txtbx_options_workingset.Text)
        Catch ex As Exception
            numcheck = False
        End Try

        If numcheck.Equals(True) Then
            Dim opts As DataRow
            opts = Me.CisdB1DataSet.Settings.Rows(0)
            opts("corpname") = txtbx_options_name.Text
            ' The colours are saved as the text currently in the boxes, which is the ARGB integer
            ' after a colour button was used, or the loaded value otherwise.
            opts("securityenabled") = chkbx_options_security.Checked
            opts("headingcolor") = TextBox8.Text
            opts("textcolor") = TextBox10.Text
            opts("hyperlinkcolor") = TextBox9.Text
            opts("secenb_initresults") = maxresult
            opts.EndEdit()
            SettingsTableAdapter.Update(Me.CisdB1DataSet.Settings)
            Me.CisdB1DataSet.Settings.AcceptChanges()
            MessageBox.Show("General options updated", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Invalid value for initial security working set size.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

#Region "Handle changes to Catalog Tab"
    ''' <summary>
    ''' Empty text does nothing, with no message. The duplicate test compares case-insensitively
    ''' against the first column of the grid rows; for example, Docs matches an existing docs.
    ''' </summary>
    Private Sub btn_catalog_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_catalog_create.Click
        If Not txtbx_catalog_create.Text.Equals("") Then
            Dim i As Integer
            Dim match As Boolean = False
            ' The grid's new-entry row has a Nothing cell value, which is why each value is
            ' checked before ToString.
            For i = 0 To Me.DataGridView1.Rows.Count - 1
                If Not Me.DataGridView1.Rows(i).Cells(0).Value Is Nothing Then
                    If Me.DataGridView1.Rows(i).Cells(0).Value.ToString.ToLower.Equals(txtbx_catalog_create.Text.ToLower) Then
                        match = True
                    End If
                End If
            Next
            If match.Equals(False) Then
                ' The name passed on is trimmed, while the duplicate test above used the untrimmed
                ' text.
                Dim addct As New addcatalog
                addct.con = con
                addct.openedby = Me
                addct.name = txtbx_catalog_create.Text.Trim
                ' start_create runs on its own thread, so this handler returns at once and does
                ' not refresh the lists itself.
                Dim thread1 As New System.Threading.Thread(AddressOf addct.start_create)
                thread1.Start()
            Else
                System.Windows.Forms.MessageBox.Show("Catalog already exists", "The name entered is alreay used by an existing catalog", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both selection events rebuild the scope list; because it is cleared first, running twice
    ''' leaves the same result.
    ''' </summary>
    Private Sub drpbx_catalog_removescope_catalog_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drpbx_catalog_removescope_catalog.SelectedValueChanged
        populate_catalog_remove_scope_scope_dropdown()
    End Sub

    Private Sub drpbx_catalog_removescope_catalog_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drpbx_catalog_removescope_catalog.SelectedIndexChanged
        populate_catalog_remove_scope_scope_dropdown()
    End Sub

    ''' <summary>
    ''' The delete runs on a worker thread only after a Yes answer, and this handler does not
    ''' refresh the lists itself.
    ''' </summary>
    Private Sub btn_catalog_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_catalog_delete.Click
        If Not drpbx_catalog_delete.SelectedValue Is Nothing Then
            If System.Windows.Forms.MessageBox.Show("Are you sure you wish to remove this catalog?", "Confirmation Required", System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim catobj As New deletecatalog
                ' The worker receives the box's SelectedValue, not its display text.
                catobj.name = drpbx_catalog_delete.SelectedValue
                catobj.con = con
                catobj.openedby = Me
                Dim thread1 As New System.Threading.Thread(AddressOf catobj.startdelete)
                thread1.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared UNC rule with Button19_Click: the path must start with two backslashes, so
    ''' \\srv\share is accepted and C:\data, where IndexOf gives -1, is rejected.
    ''' </summary>
    Private Sub btn_catalog_location_add_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_catalog_location_add_browse.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not FolderBrowserDialog1.SelectedPath Is Nothing Then
                If FolderBrowserDialog1.SelectedPath.ToString.IndexOf("\\").Equals(0) Then
                    txtbx_catalog_location_add.Text = FolderBrowserDialog1.SelectedPath.ToString
                Else
                    MessageBox.Show("Only UNC paths (e.g. \\YourServer\Share\Folder)can be added, please check and try again.", "Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a location to a catalog after four checks, each run only while valid is still True, so
    ''' at most one message appears per click.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Checks in order: location, username, password, then the selected catalog.
        Dim valid As Boolean = True
        If txtbx_catalog_location_add.Text.Equals("") Then
            valid = False
            MessageBox.Show("You need to select a location via the 'Browse' button first.", "Invalid Target Location", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If txtbx_catalog_location_add_username.Text.Equals("") And valid.Equals(True) Then
            valid = False
            MessageBox.Show("Please enter the username (in the format 'YourDomain\Username') that you would like to catalog this location with.", "Invalid Username", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If txtbx_catalog_location_add_password.Text.Equals("") And valid.Equals(True) Then
            valid = False
            MessageBox.Show("Please specify the password for teh selected username.", "Invalid password", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If drpbx_catalog_location_add_catalog.SelectedValue Is Nothing And valid.Equals(True) Then
            valid = False
            MessageBox.Show("Please select the catalog you would like to add this location to first.", "No Catalog Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If valid Then
            Dim found As Boolean = False
            Dim row As DataRow
            ' The duplicate test covers all catalogs and ignores case, and it uses the scope rows
            ' loaded at the last refresh, not a fresh read.
            For Each row In CisdB1DataSet.scopetable.Rows
                If row("target_location").ToString.ToLower.Equals(txtbx_catalog_location_add.Text.ToString.ToLower) Then
                    found = True
                End If
            Next

            If found Then
                MessageBox.Show("The location has already been added to a catalog. You can only add a location to one catalog.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' found is reused to hold the library result: False leads to a refresh as success,
                ' and True shows the error.
                found = adminobj.add_scope(drpbx_catalog_location_add_catalog.SelectedValue, txtbx_catalog_location_add.Text, txtbx_catalog_location_add_username.Text, txtbx_catalog_location_add_password.Text, False, con)
                ' Only a successful add refreshes the lists, so the new location appears in the
                ' remove-scope box after this call.
                If found = False Then
                    refresh_display()

                Else
                    MessageBox.Show("An error was encountered adding the location, please wait a few minutes and try again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Both a catalog and one of its scopes must be selected; the library call takes the scope
    ''' first and the catalog second, and success is reported without checking a result.
    ''' </summary>
    Private Sub btn_catalog_location_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_catalog_location_remove.Click
        If Not drpbx_catalog_removescope_catalog.SelectedItem Is Nothing And Not drpbx_catalog_removescope_scope.SelectedItem Is Nothing Then
            adminobj.remove_scope(drpbx_catalog_removescope_scope.SelectedItem, drpbx_catalog_removescope_catalog.SelectedItem, con)
            MessageBox.Show("Location removed from catalog.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            refresh_display()

        End If
    End Sub

    ''' <summary>
    ''' After a hide, refresh_display moves the catalog from the hide box to the unhide box, because
    ''' both are rebuilt from the excluded column.
    ''' </summary>
    Private Sub btn_catalog_hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_catalog_hide.Click
        If Not drpbx_catalog_hide.SelectedItem Is Nothing Then
            adminobj.excludecatalog(drpbx_catalog_hide.SelectedItem, con)
            MessageBox.Show("Catalog hidden.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            refresh_display()
            ' Runs after the refresh, so it acts on the rebuilt box and clears any text left
            ' selected in its edit area.
            drpbx_catalog_hide.SelectedText = ""
        End If
    End Sub

    Private Sub btn_catalog_unhide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_catalog_unhide.Click
        If Not drpbx_catalog_unhide.SelectedItem Is Nothing Then
            adminobj.unexcludecatalog(drpbx_catalog_unhide.SelectedItem, con)
            MessageBox.Show("Catalog un-hidden.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            refresh_display()
            drpbx_catalog_unhide.SelectedText = ""
        End If
    End Sub
#End Region

#Region "Handle changes to Search Start Point Tab"
    ''' <summary>
    ''' Same browse and UNC check as the catalog location browse, writing into the start-point box
    ''' instead.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not FolderBrowserDialog1.SelectedPath Is Nothing Then
                If FolderBrowserDialog1.SelectedPath.ToString.IndexOf("\\").Equals(0) Then
                    txtbx_start_location.Text = FolderBrowserDialog1.SelectedPath.ToString
                Else
                    MessageBox.Show("Only UNC paths (e.g. \\YourServer\Share\Folder) can be added, please check and try again.", "Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both the path and the description must be non-empty; otherwise the click does nothing.
    ''' </summary>
    Private Sub btn_start_location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start_location.Click
        If Not txtbx_start_location.Text.Equals("") And Not txtbx_start_location_name.Text.Equals("") Then
            ' Find works on the table's primary key, so the path is the key and two start points
            ' cannot share it; the match is made against the rows loaded in memory.
            If CisdB1DataSet.searchstartpoints.Rows.Find(txtbx_start_location.Text) Is Nothing Then
                Dim row As DataRow = CisdB1DataSet.searchstartpoints.NewRow()

                row!locationpath = txtbx_start_location.Text
                row!locationdescription = txtbx_start_location_name.Text
                CisdB1DataSet.searchstartpoints.Rows.Add(row)
                row.EndEdit()
                ' The row is added to the table before Update, so it goes to the database as an
                ' insert; AcceptChanges then marks it unchanged.
                SearchstartpointsTableAdapter.Update(Me.CisdB1DataSet.searchstartpoints)
                Me.CisdB1DataSet.searchstartpoints.AcceptChanges()
                MessageBox.Show("Search Start Point added.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("The chosen search start point already exists.", "Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The row is looked up in memory by the selected value, and nothing happens when it is no
    ''' longer there.
    ''' </summary>
    Private Sub btn_start_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start_remove.Click
        If Not drpbx_start.SelectedValue Is Nothing Then
            If Not CisdB1DataSet.searchstartpoints.Rows.Find(drpbx_start.SelectedValue) Is Nothing Then
                Dim row As DataRow = CisdB1DataSet.searchstartpoints.Rows.Find(drpbx_start.SelectedValue)
                ' Delete only marks the row; Update then sends the delete to the database, and
                ' AcceptChanges removes it from the table.
                row.Delete()
                row.EndEdit()
                SearchstartpointsTableAdapter.Update(Me.CisdB1DataSet.searchstartpoints)
                Me.CisdB1DataSet.searchstartpoints.AcceptChanges()
                MessageBox.Show("Search Start Point removed.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
    End Sub
#End Region

#Region "Set option colors"
    ''' <summary>
    ''' The colour is stored in the box as its ARGB integer text, the form get_options turns back
    ''' into a colour; for example, pure red is saved as -65536.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The integer from ToArgb is put into Text through implicit conversion to a string.
            Me.TextBox8.Text = ColorDialog1.Color.ToArgb()
            Me.TextBox8.ForeColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.TextBox9.Text = ColorDialog1.Color.ToArgb()
            Me.TextBox9.ForeColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.TextBox10.Text = ColorDialog1.Color.ToArgb()
            Me.TextBox10.ForeColor = ColorDialog1.Color
        End If
    End Sub
#End Region

#Region "Update Lists"
    ''' <summary>
    ''' adminobj.update runs before the three tables are refilled, so the Fill calls read the data
    ''' as left by that call.
    ''' </summary>
    Public Sub refresh_display()
        adminobj.update(con)
        CatalogtableTableAdapter.Fill(Me.CisdB1DataSet.catalogtable)
        ScopetableTableAdapter.Fill(Me.CisdB1DataSet.scopetable)
        SearchstartpointsTableAdapter.Fill(Me.CisdB1DataSet.searchstartpoints)
        ' The catalog box is rebuilt first and left with no selection, so the scope rebuild that
        ' follows leaves the scope box empty until a catalog is picked.
        populate_catalog_remove_scope_catalog_dropdown()
        populate_catalog_remove_scope_scope_dropdown()
        populate_catalog_hidden()
        populate_catalog_unhidden()

    End Sub

#End Region

    ''' <summary>
    ''' Runs on the UI thread, so any refresh requested through the changes flag, for example by a
    ''' worker thread, happens here rather than on the requesting thread.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If changes Then
            ' The flag is cleared before the refresh, so a request made while refresh_display runs
            ' is kept for the next tick instead of being lost.
            changes = False
            refresh_display()
        End If
    End Sub


End Class
