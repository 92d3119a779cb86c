<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim tab_catalog As System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lbl_status = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.btn_catalog_unhide = New System.Windows.Forms.Button
        Me.btn_catalog_hide = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.drpbx_catalog_unhide = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.drpbx_catalog_hide = New System.Windows.Forms.ComboBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.drpbx_catalog_removescope_scope = New System.Windows.Forms.ComboBox
        Me.CatalogtableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CisdB1DataSet = New CISearchAdmin.CISDB1DataSet
        Me.btn_catalog_location_remove = New System.Windows.Forms.Button
        Me.drpbx_catalog_removescope_catalog = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.drpbx_catalog_location_add_catalog = New System.Windows.Forms.ComboBox
        Me.CatalogtableBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtbx_catalog_location_add = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.btn_catalog_location_add_browse = New System.Windows.Forms.Button
        Me.txtbx_catalog_location_add_password = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtbx_catalog_location_add_username = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btn_catalog_delete = New System.Windows.Forms.Button
        Me.drpbx_catalog_delete = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.btn_catalog_create = New System.Windows.Forms.Button
        Me.txtbx_catalog_create = New System.Windows.Forms.TextBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.TargetlocationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LogonusernameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LogonpasswordDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OwnercatalogDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExcludepathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScopeidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScopetableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.CatnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CatlocationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CatsizeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumberofdocsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CatstatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExcludedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_general = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.tab_licence = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_lic_save = New System.Windows.Forms.Button
        Me.txtbx_lic_users = New System.Windows.Forms.TextBox
        Me.txtbx_lic_code = New System.Windows.Forms.TextBox
        Me.txtbx_lic_date = New System.Windows.Forms.TextBox
        Me.txtbx_lic_name = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tab_options = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.chkbx_options_security = New System.Windows.Forms.CheckBox
        Me.btn_options_save = New System.Windows.Forms.Button
        Me.txtbx_options_workingset = New System.Windows.Forms.TextBox
        Me.txtbx_options_name = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.tab_startpoint = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.btn_start_remove = New System.Windows.Forms.Button
        Me.drpbx_start = New System.Windows.Forms.ComboBox
        Me.SearchstartpointsBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.btn_start_location = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtbx_start_location_name = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.txtbx_start_location = New System.Windows.Forms.TextBox
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.LocationpathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocationdescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SearchstartpointsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LicTableAdapter = New CISearchAdmin.CISDB1DataSetTableAdapters.licTableAdapter
        Me.CatalogtableTableAdapter = New CISearchAdmin.CISDB1DataSetTableAdapters.catalogtableTableAdapter
        Me.ScopetableTableAdapter = New CISearchAdmin.CISDB1DataSetTableAdapters.scopetableTableAdapter
        Me.SearchstartpointsTableAdapter = New CISearchAdmin.CISDB1DataSetTableAdapters.searchstartpointsTableAdapter
        Me.SettingsTableAdapter = New CISearchAdmin.CISDB1DataSetTableAdapters.SettingsTableAdapter
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        tab_catalog = New System.Windows.Forms.TabPage
        tab_catalog.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.CatalogtableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CisdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.CatalogtableBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScopetableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tab_general.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tab_licence.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tab_options.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tab_startpoint.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.SearchstartpointsBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchstartpointsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab_catalog
        '
        tab_catalog.Controls.Add(Me.GroupBox7)
        tab_catalog.Location = New System.Drawing.Point(4, 22)
        tab_catalog.Name = "tab_catalog"
        tab_catalog.Size = New System.Drawing.Size(847, 405)
        tab_catalog.TabIndex = 6
        tab_catalog.Text = "Catalog Admin"
        tab_catalog.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lbl_status)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.ProgressBar1)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.GroupBox12)
        Me.GroupBox7.Controls.Add(Me.GroupBox11)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.DataGridView2)
        Me.GroupBox7.Controls.Add(Me.DataGridView1)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(819, 377)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Catalog Administration"
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_status.Location = New System.Drawing.Point(203, 354)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(24, 13)
        Me.lbl_status.TabIndex = 11
        Me.lbl_status.Text = "Idle"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(150, 354)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Status:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 348)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(138, 23)
        Me.ProgressBar1.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 186)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Locations"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Catalogs"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.btn_catalog_unhide)
        Me.GroupBox12.Controls.Add(Me.btn_catalog_hide)
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Controls.Add(Me.drpbx_catalog_unhide)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.Controls.Add(Me.drpbx_catalog_hide)
        Me.GroupBox12.Location = New System.Drawing.Point(337, 311)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(476, 49)
        Me.GroupBox12.TabIndex = 6
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Hide/UnHide a Catalog"
        '
        'btn_catalog_unhide
        '
        Me.btn_catalog_unhide.Location = New System.Drawing.Point(437, 17)
        Me.btn_catalog_unhide.Name = "btn_catalog_unhide"
        Me.btn_catalog_unhide.Size = New System.Drawing.Size(33, 23)
        Me.btn_catalog_unhide.TabIndex = 21
        Me.btn_catalog_unhide.Text = "Go"
        Me.btn_catalog_unhide.UseVisualStyleBackColor = True
        '
        'btn_catalog_hide
        '
        Me.btn_catalog_hide.Location = New System.Drawing.Point(192, 17)
        Me.btn_catalog_hide.Name = "btn_catalog_hide"
        Me.btn_catalog_hide.Size = New System.Drawing.Size(33, 23)
        Me.btn_catalog_hide.TabIndex = 20
        Me.btn_catalog_hide.Text = "Go"
        Me.btn_catalog_hide.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(231, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 13)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "Un-Hide"
        '
        'drpbx_catalog_unhide
        '
        Me.drpbx_catalog_unhide.FormattingEnabled = True
        Me.drpbx_catalog_unhide.Location = New System.Drawing.Point(288, 19)
        Me.drpbx_catalog_unhide.Name = "drpbx_catalog_unhide"
        Me.drpbx_catalog_unhide.Size = New System.Drawing.Size(143, 21)
        Me.drpbx_catalog_unhide.TabIndex = 18
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(33, 13)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Hide"
        '
        'drpbx_catalog_hide
        '
        Me.drpbx_catalog_hide.FormattingEnabled = True
        Me.drpbx_catalog_hide.Location = New System.Drawing.Point(43, 19)
        Me.drpbx_catalog_hide.Name = "drpbx_catalog_hide"
        Me.drpbx_catalog_hide.Size = New System.Drawing.Size(143, 21)
        Me.drpbx_catalog_hide.TabIndex = 15
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label27)
        Me.GroupBox11.Controls.Add(Me.drpbx_catalog_removescope_scope)
        Me.GroupBox11.Controls.Add(Me.btn_catalog_location_remove)
        Me.GroupBox11.Controls.Add(Me.drpbx_catalog_removescope_catalog)
        Me.GroupBox11.Controls.Add(Me.Label24)
        Me.GroupBox11.Location = New System.Drawing.Point(337, 256)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(476, 49)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Remove a Location From a Catalog"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(193, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 13)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Location"
        '
        'drpbx_catalog_removescope_scope
        '
        Me.drpbx_catalog_removescope_scope.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CatalogtableBindingSource, "catname", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.drpbx_catalog_removescope_scope.FormattingEnabled = True
        Me.drpbx_catalog_removescope_scope.Location = New System.Drawing.Point(255, 20)
        Me.drpbx_catalog_removescope_scope.Name = "drpbx_catalog_removescope_scope"
        Me.drpbx_catalog_removescope_scope.Size = New System.Drawing.Size(134, 21)
        Me.drpbx_catalog_removescope_scope.TabIndex = 16
        '
        'CatalogtableBindingSource
        '
        Me.CatalogtableBindingSource.DataMember = "catalogtable"
        Me.CatalogtableBindingSource.DataSource = Me.CisdB1DataSet
        '
        'CisdB1DataSet
        '
        Me.CisdB1DataSet.DataSetName = "CISDB1DataSet"
        Me.CisdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btn_catalog_location_remove
        '
        Me.btn_catalog_location_remove.Location = New System.Drawing.Point(395, 18)
        Me.btn_catalog_location_remove.Name = "btn_catalog_location_remove"
        Me.btn_catalog_location_remove.Size = New System.Drawing.Size(75, 23)
        Me.btn_catalog_location_remove.TabIndex = 15
        Me.btn_catalog_location_remove.Text = "Remove"
        Me.btn_catalog_location_remove.UseVisualStyleBackColor = True
        '
        'drpbx_catalog_removescope_catalog
        '
        Me.drpbx_catalog_removescope_catalog.FormattingEnabled = True
        Me.drpbx_catalog_removescope_catalog.Location = New System.Drawing.Point(61, 20)
        Me.drpbx_catalog_removescope_catalog.Name = "drpbx_catalog_removescope_catalog"
        Me.drpbx_catalog_removescope_catalog.Size = New System.Drawing.Size(126, 21)
        Me.drpbx_catalog_removescope_catalog.TabIndex = 14
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Catalog"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button9)
        Me.GroupBox10.Controls.Add(Me.drpbx_catalog_location_add_catalog)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.txtbx_catalog_location_add)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.btn_catalog_location_add_browse)
        Me.GroupBox10.Controls.Add(Me.txtbx_catalog_location_add_password)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.txtbx_catalog_location_add_username)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Location = New System.Drawing.Point(336, 129)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(477, 121)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Add a Location to a Catalog"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(344, 84)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(127, 23)
        Me.Button9.TabIndex = 20
        Me.Button9.Text = "Add Location"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'drpbx_catalog_location_add_catalog
        '
        Me.drpbx_catalog_location_add_catalog.DataSource = Me.CatalogtableBindingSource1
        Me.drpbx_catalog_location_add_catalog.DisplayMember = "catname"
        Me.drpbx_catalog_location_add_catalog.FormattingEnabled = True
        Me.drpbx_catalog_location_add_catalog.Location = New System.Drawing.Point(75, 86)
        Me.drpbx_catalog_location_add_catalog.Name = "drpbx_catalog_location_add_catalog"
        Me.drpbx_catalog_location_add_catalog.Size = New System.Drawing.Size(263, 21)
        Me.drpbx_catalog_location_add_catalog.TabIndex = 19
        Me.drpbx_catalog_location_add_catalog.ValueMember = "catname"
        '
        'CatalogtableBindingSource1
        '
        Me.CatalogtableBindingSource1.DataMember = "catalogtable"
        Me.CatalogtableBindingSource1.DataSource = Me.CisdB1DataSet
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 89)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Add to"
        '
        'txtbx_catalog_location_add
        '
        Me.txtbx_catalog_location_add.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtbx_catalog_location_add.Location = New System.Drawing.Point(75, 25)
        Me.txtbx_catalog_location_add.Name = "txtbx_catalog_location_add"
        Me.txtbx_catalog_location_add.ReadOnly = True
        Me.txtbx_catalog_location_add.Size = New System.Drawing.Size(315, 20)
        Me.txtbx_catalog_location_add.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 13)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "UNC Path"
        '
        'btn_catalog_location_add_browse
        '
        Me.btn_catalog_location_add_browse.Location = New System.Drawing.Point(396, 25)
        Me.btn_catalog_location_add_browse.Name = "btn_catalog_location_add_browse"
        Me.btn_catalog_location_add_browse.Size = New System.Drawing.Size(75, 23)
        Me.btn_catalog_location_add_browse.TabIndex = 15
        Me.btn_catalog_location_add_browse.Text = "Browse"
        Me.btn_catalog_location_add_browse.UseVisualStyleBackColor = True
        '
        'txtbx_catalog_location_add_password
        '
        Me.txtbx_catalog_location_add_password.Location = New System.Drawing.Point(320, 57)
        Me.txtbx_catalog_location_add_password.Name = "txtbx_catalog_location_add_password"
        Me.txtbx_catalog_location_add_password.Size = New System.Drawing.Size(151, 20)
        Me.txtbx_catalog_location_add_password.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(253, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Password"
        '
        'txtbx_catalog_location_add_username
        '
        Me.txtbx_catalog_location_add_username.Location = New System.Drawing.Point(75, 57)
        Me.txtbx_catalog_location_add_username.Name = "txtbx_catalog_location_add_username"
        Me.txtbx_catalog_location_add_username.Size = New System.Drawing.Size(172, 20)
        Me.txtbx_catalog_location_add_username.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Username"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btn_catalog_delete)
        Me.GroupBox9.Controls.Add(Me.drpbx_catalog_delete)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Location = New System.Drawing.Point(336, 74)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(477, 49)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Delete a Catalog"
        '
        'btn_catalog_delete
        '
        Me.btn_catalog_delete.Location = New System.Drawing.Point(368, 18)
        Me.btn_catalog_delete.Name = "btn_catalog_delete"
        Me.btn_catalog_delete.Size = New System.Drawing.Size(103, 23)
        Me.btn_catalog_delete.TabIndex = 12
        Me.btn_catalog_delete.Text = "Delete Catalog"
        Me.btn_catalog_delete.UseVisualStyleBackColor = True
        '
        'drpbx_catalog_delete
        '
        Me.drpbx_catalog_delete.DataSource = Me.CatalogtableBindingSource
        Me.drpbx_catalog_delete.DisplayMember = "catname"
        Me.drpbx_catalog_delete.FormattingEnabled = True
        Me.drpbx_catalog_delete.Location = New System.Drawing.Point(51, 20)
        Me.drpbx_catalog_delete.Name = "drpbx_catalog_delete"
        Me.drpbx_catalog_delete.Size = New System.Drawing.Size(310, 21)
        Me.drpbx_catalog_delete.TabIndex = 11
        Me.drpbx_catalog_delete.ValueMember = "catname"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Pick"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.btn_catalog_create)
        Me.GroupBox8.Controls.Add(Me.txtbx_catalog_create)
        Me.GroupBox8.Location = New System.Drawing.Point(337, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(476, 49)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Create a Catalog"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 13)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Name"
        '
        'btn_catalog_create
        '
        Me.btn_catalog_create.Location = New System.Drawing.Point(366, 17)
        Me.btn_catalog_create.Name = "btn_catalog_create"
        Me.btn_catalog_create.Size = New System.Drawing.Size(104, 23)
        Me.btn_catalog_create.TabIndex = 1
        Me.btn_catalog_create.Text = "Create Catalog"
        Me.btn_catalog_create.UseVisualStyleBackColor = True
        '
        'txtbx_catalog_create
        '
        Me.txtbx_catalog_create.AcceptsReturn = True
        Me.txtbx_catalog_create.Location = New System.Drawing.Point(50, 19)
        Me.txtbx_catalog_create.Name = "txtbx_catalog_create"
        Me.txtbx_catalog_create.Size = New System.Drawing.Size(310, 20)
        Me.txtbx_catalog_create.TabIndex = 0
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TargetlocationDataGridViewTextBoxColumn, Me.LogonusernameDataGridViewTextBoxColumn, Me.LogonpasswordDataGridViewTextBoxColumn, Me.OwnercatalogDataGridViewTextBoxColumn, Me.ExcludepathDataGridViewTextBoxColumn, Me.ScopeidDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.ScopetableBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(6, 202)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(324, 139)
        Me.DataGridView2.TabIndex = 1
        '
        'TargetlocationDataGridViewTextBoxColumn
        '
        Me.TargetlocationDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TargetlocationDataGridViewTextBoxColumn.DataPropertyName = "target_location"
        Me.TargetlocationDataGridViewTextBoxColumn.HeaderText = "Path"
        Me.TargetlocationDataGridViewTextBoxColumn.Name = "TargetlocationDataGridViewTextBoxColumn"
        Me.TargetlocationDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LogonusernameDataGridViewTextBoxColumn
        '
        Me.LogonusernameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LogonusernameDataGridViewTextBoxColumn.DataPropertyName = "logon_username"
        Me.LogonusernameDataGridViewTextBoxColumn.HeaderText = "IndexAs"
        Me.LogonusernameDataGridViewTextBoxColumn.Name = "LogonusernameDataGridViewTextBoxColumn"
        Me.LogonusernameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LogonpasswordDataGridViewTextBoxColumn
        '
        Me.LogonpasswordDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LogonpasswordDataGridViewTextBoxColumn.DataPropertyName = "logon_password"
        Me.LogonpasswordDataGridViewTextBoxColumn.HeaderText = "logon_password"
        Me.LogonpasswordDataGridViewTextBoxColumn.Name = "LogonpasswordDataGridViewTextBoxColumn"
        Me.LogonpasswordDataGridViewTextBoxColumn.ReadOnly = True
        Me.LogonpasswordDataGridViewTextBoxColumn.Visible = False
        '
        'OwnercatalogDataGridViewTextBoxColumn
        '
        Me.OwnercatalogDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OwnercatalogDataGridViewTextBoxColumn.DataPropertyName = "owner_catalog"
        Me.OwnercatalogDataGridViewTextBoxColumn.HeaderText = "Catalog"
        Me.OwnercatalogDataGridViewTextBoxColumn.Name = "OwnercatalogDataGridViewTextBoxColumn"
        Me.OwnercatalogDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ExcludepathDataGridViewTextBoxColumn
        '
        Me.ExcludepathDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ExcludepathDataGridViewTextBoxColumn.DataPropertyName = "exclude_path"
        Me.ExcludepathDataGridViewTextBoxColumn.HeaderText = "Exclude"
        Me.ExcludepathDataGridViewTextBoxColumn.Name = "ExcludepathDataGridViewTextBoxColumn"
        Me.ExcludepathDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ScopeidDataGridViewTextBoxColumn
        '
        Me.ScopeidDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ScopeidDataGridViewTextBoxColumn.DataPropertyName = "scopeid"
        Me.ScopeidDataGridViewTextBoxColumn.HeaderText = "scopeid"
        Me.ScopeidDataGridViewTextBoxColumn.Name = "ScopeidDataGridViewTextBoxColumn"
        Me.ScopeidDataGridViewTextBoxColumn.ReadOnly = True
        Me.ScopeidDataGridViewTextBoxColumn.Visible = False
        '
        'ScopetableBindingSource
        '
        Me.ScopetableBindingSource.DataMember = "scopetable"
        Me.ScopetableBindingSource.DataSource = Me.CisdB1DataSet
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CatnameDataGridViewTextBoxColumn, Me.CatlocationDataGridViewTextBoxColumn, Me.CatsizeDataGridViewTextBoxColumn, Me.NumberofdocsDataGridViewTextBoxColumn, Me.CatstatusDataGridViewTextBoxColumn, Me.ExcludedDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.CatalogtableBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(6, 38)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(324, 139)
        Me.DataGridView1.TabIndex = 0
        '
        'CatnameDataGridViewTextBoxColumn
        '
        Me.CatnameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CatnameDataGridViewTextBoxColumn.DataPropertyName = "catname"
        Me.CatnameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.CatnameDataGridViewTextBoxColumn.Name = "CatnameDataGridViewTextBoxColumn"
        Me.CatnameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CatlocationDataGridViewTextBoxColumn
        '
        Me.CatlocationDataGridViewTextBoxColumn.DataPropertyName = "catlocation"
        Me.CatlocationDataGridViewTextBoxColumn.HeaderText = "catlocation"
        Me.CatlocationDataGridViewTextBoxColumn.Name = "CatlocationDataGridViewTextBoxColumn"
        Me.CatlocationDataGridViewTextBoxColumn.ReadOnly = True
        Me.CatlocationDataGridViewTextBoxColumn.Visible = False
        '
        'CatsizeDataGridViewTextBoxColumn
        '
        Me.CatsizeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CatsizeDataGridViewTextBoxColumn.DataPropertyName = "catsize"
        Me.CatsizeDataGridViewTextBoxColumn.HeaderText = "Size(MB)"
        Me.CatsizeDataGridViewTextBoxColumn.Name = "CatsizeDataGridViewTextBoxColumn"
        Me.CatsizeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NumberofdocsDataGridViewTextBoxColumn
        '
        Me.NumberofdocsDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NumberofdocsDataGridViewTextBoxColumn.DataPropertyName = "numberofdocs"
        Me.NumberofdocsDataGridViewTextBoxColumn.HeaderText = "FileCount"
        Me.NumberofdocsDataGridViewTextBoxColumn.Name = "NumberofdocsDataGridViewTextBoxColumn"
        Me.NumberofdocsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CatstatusDataGridViewTextBoxColumn
        '
        Me.CatstatusDataGridViewTextBoxColumn.DataPropertyName = "catstatus"
        Me.CatstatusDataGridViewTextBoxColumn.HeaderText = "catstatus"
        Me.CatstatusDataGridViewTextBoxColumn.Name = "CatstatusDataGridViewTextBoxColumn"
        Me.CatstatusDataGridViewTextBoxColumn.ReadOnly = True
        Me.CatstatusDataGridViewTextBoxColumn.Visible = False
        '
        'ExcludedDataGridViewTextBoxColumn
        '
        Me.ExcludedDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ExcludedDataGridViewTextBoxColumn.DataPropertyName = "excluded"
        Me.ExcludedDataGridViewTextBoxColumn.HeaderText = "Hidden"
        Me.ExcludedDataGridViewTextBoxColumn.Name = "ExcludedDataGridViewTextBoxColumn"
        Me.ExcludedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tab_general)
        Me.TabControl1.Controls.Add(Me.tab_licence)
        Me.TabControl1.Controls.Add(Me.tab_options)
        Me.TabControl1.Controls.Add(tab_catalog)
        Me.TabControl1.Controls.Add(Me.tab_startpoint)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(855, 431)
        Me.TabControl1.TabIndex = 0
        '
        'tab_general
        '
        Me.tab_general.Controls.Add(Me.GroupBox5)
        Me.tab_general.Controls.Add(Me.GroupBox4)
        Me.tab_general.Controls.Add(Me.GroupBox3)
        Me.tab_general.Controls.Add(Me.GroupBox2)
        Me.tab_general.Location = New System.Drawing.Point(4, 22)
        Me.tab_general.Name = "tab_general"
        Me.tab_general.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_general.Size = New System.Drawing.Size(847, 405)
        Me.tab_general.TabIndex = 0
        Me.tab_general.Text = "General"
        Me.tab_general.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(51, 263)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(648, 45)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Start Point Administration"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(547, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Assign friendly names to locations on your network, which your users can then choo" & _
            "se to restrict thier search's too. "
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(6, 16)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(56, 23)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Go"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(51, 189)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(648, 45)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Catalog Administration"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(68, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Create, hide and delete catalogs."
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(56, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Go"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(51, 115)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(648, 45)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "General Options"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(68, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(384, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Edit basic and advanced options that control how CISearch looks and behaves."
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Go"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(51, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(648, 45)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Licence Details"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Enter or review your licence details to fully activate CISearch.net"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Go"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tab_licence
        '
        Me.tab_licence.Controls.Add(Me.GroupBox1)
        Me.tab_licence.Controls.Add(Me.Label5)
        Me.tab_licence.Location = New System.Drawing.Point(4, 22)
        Me.tab_licence.Name = "tab_licence"
        Me.tab_licence.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_licence.Size = New System.Drawing.Size(847, 405)
        Me.tab_licence.TabIndex = 1
        Me.tab_licence.Text = "Licence Details"
        Me.tab_licence.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_lic_save)
        Me.GroupBox1.Controls.Add(Me.txtbx_lic_users)
        Me.GroupBox1.Controls.Add(Me.txtbx_lic_code)
        Me.GroupBox1.Controls.Add(Me.txtbx_lic_date)
        Me.GroupBox1.Controls.Add(Me.txtbx_lic_name)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(819, 377)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Licence Details"
        '
        'btn_lic_save
        '
        Me.btn_lic_save.Enabled = False
        Me.btn_lic_save.Location = New System.Drawing.Point(647, 318)
        Me.btn_lic_save.Name = "btn_lic_save"
        Me.btn_lic_save.Size = New System.Drawing.Size(123, 23)
        Me.btn_lic_save.TabIndex = 8
        Me.btn_lic_save.Text = "Save Changes"
        Me.btn_lic_save.UseVisualStyleBackColor = True
        '
        'txtbx_lic_users
        '
        Me.txtbx_lic_users.Location = New System.Drawing.Point(199, 122)
        Me.txtbx_lic_users.Name = "txtbx_lic_users"
        Me.txtbx_lic_users.Size = New System.Drawing.Size(273, 20)
        Me.txtbx_lic_users.TabIndex = 7
        '
        'txtbx_lic_code
        '
        Me.txtbx_lic_code.Location = New System.Drawing.Point(199, 94)
        Me.txtbx_lic_code.Name = "txtbx_lic_code"
        Me.txtbx_lic_code.Size = New System.Drawing.Size(273, 20)
        Me.txtbx_lic_code.TabIndex = 6
        '
        'txtbx_lic_date
        '
        Me.txtbx_lic_date.Location = New System.Drawing.Point(199, 66)
        Me.txtbx_lic_date.Name = "txtbx_lic_date"
        Me.txtbx_lic_date.Size = New System.Drawing.Size(273, 20)
        Me.txtbx_lic_date.TabIndex = 5
        '
        'txtbx_lic_name
        '
        Me.txtbx_lic_name.Location = New System.Drawing.Point(199, 38)
        Me.txtbx_lic_name.Name = "txtbx_lic_name"
        Me.txtbx_lic_name.Size = New System.Drawing.Size(273, 20)
        Me.txtbx_lic_name.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "User Count"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Authorisation Code"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Date Generated"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Company\Organisation Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(730, 333)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Label5"
        '
        'tab_options
        '
        Me.tab_options.Controls.Add(Me.GroupBox6)
        Me.tab_options.Location = New System.Drawing.Point(4, 22)
        Me.tab_options.Name = "tab_options"
        Me.tab_options.Size = New System.Drawing.Size(847, 405)
        Me.tab_options.TabIndex = 2
        Me.tab_options.Text = "General Options"
        Me.tab_options.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button15)
        Me.GroupBox6.Controls.Add(Me.Button14)
        Me.GroupBox6.Controls.Add(Me.Button13)
        Me.GroupBox6.Controls.Add(Me.TextBox10)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.TextBox9)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.TextBox8)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.chkbx_options_security)
        Me.GroupBox6.Controls.Add(Me.btn_options_save)
        Me.GroupBox6.Controls.Add(Me.txtbx_options_workingset)
        Me.GroupBox6.Controls.Add(Me.txtbx_options_name)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(819, 377)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "General Options"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(395, 232)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(39, 23)
        Me.Button15.TabIndex = 66
        Me.Button15.Text = "Set"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(395, 176)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(39, 23)
        Me.Button14.TabIndex = 65
        Me.Button14.Text = "Set"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(395, 128)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(39, 23)
        Me.Button13.TabIndex = 63
        Me.Button13.Text = "Set"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.Location = New System.Drawing.Point(199, 234)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(194, 20)
        Me.TextBox10.TabIndex = 67
        Me.TextBox10.Text = "-16777216"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(22, 237)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 13)
        Me.Label28.TabIndex = 70
        Me.Label28.Text = "Other Text Color"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox9.ForeColor = System.Drawing.Color.Blue
        Me.TextBox9.Location = New System.Drawing.Point(199, 178)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(194, 20)
        Me.TextBox9.TabIndex = 64
        Me.TextBox9.Text = "-16776961"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(22, 181)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(93, 13)
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "Hyperlink Color"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox8.Location = New System.Drawing.Point(199, 130)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(194, 20)
        Me.TextBox8.TabIndex = 62
        Me.TextBox8.Text = "-16777216"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(22, 133)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(87, 13)
        Me.Label31.TabIndex = 68
        Me.Label31.Text = "Heading Color"
        '
        'chkbx_options_security
        '
        Me.chkbx_options_security.AutoSize = True
        Me.chkbx_options_security.Location = New System.Drawing.Point(199, 67)
        Me.chkbx_options_security.Name = "chkbx_options_security"
        Me.chkbx_options_security.Size = New System.Drawing.Size(65, 17)
        Me.chkbx_options_security.TabIndex = 9
        Me.chkbx_options_security.Text = "Enable"
        Me.chkbx_options_security.UseVisualStyleBackColor = True
        '
        'btn_options_save
        '
        Me.btn_options_save.Location = New System.Drawing.Point(647, 318)
        Me.btn_options_save.Name = "btn_options_save"
        Me.btn_options_save.Size = New System.Drawing.Size(123, 23)
        Me.btn_options_save.TabIndex = 8
        Me.btn_options_save.Text = "Save Changes"
        Me.btn_options_save.UseVisualStyleBackColor = True
        '
        'txtbx_options_workingset
        '
        Me.txtbx_options_workingset.Location = New System.Drawing.Point(199, 90)
        Me.txtbx_options_workingset.Name = "txtbx_options_workingset"
        Me.txtbx_options_workingset.Size = New System.Drawing.Size(246, 20)
        Me.txtbx_options_workingset.TabIndex = 6
        '
        'txtbx_options_name
        '
        Me.txtbx_options_name.Location = New System.Drawing.Point(199, 38)
        Me.txtbx_options_name.Name = "txtbx_options_name"
        Me.txtbx_options_name.Size = New System.Drawing.Size(246, 20)
        Me.txtbx_options_name.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Initial Working Set Size"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Result Security Checking"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(171, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Company\Organisation Name"
        '
        'tab_startpoint
        '
        Me.tab_startpoint.Controls.Add(Me.GroupBox13)
        Me.tab_startpoint.Location = New System.Drawing.Point(4, 22)
        Me.tab_startpoint.Name = "tab_startpoint"
        Me.tab_startpoint.Size = New System.Drawing.Size(847, 405)
        Me.tab_startpoint.TabIndex = 7
        Me.tab_startpoint.Text = "Start Point Admin"
        Me.tab_startpoint.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox17)
        Me.GroupBox13.Controls.Add(Me.GroupBox18)
        Me.GroupBox13.Controls.Add(Me.DataGridView4)
        Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(14, 14)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(819, 377)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Search Start Point Administration"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.btn_start_remove)
        Me.GroupBox17.Controls.Add(Me.drpbx_start)
        Me.GroupBox17.Controls.Add(Me.Label36)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 79)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(807, 64)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Delete Search Start Point"
        '
        'btn_start_remove
        '
        Me.btn_start_remove.Location = New System.Drawing.Point(435, 24)
        Me.btn_start_remove.Name = "btn_start_remove"
        Me.btn_start_remove.Size = New System.Drawing.Size(103, 23)
        Me.btn_start_remove.TabIndex = 12
        Me.btn_start_remove.Text = "Delete"
        Me.btn_start_remove.UseVisualStyleBackColor = True
        '
        'drpbx_start
        '
        Me.drpbx_start.DataSource = Me.SearchstartpointsBindingSource1
        Me.drpbx_start.DisplayMember = "locationpath"
        Me.drpbx_start.FormattingEnabled = True
        Me.drpbx_start.Location = New System.Drawing.Point(86, 26)
        Me.drpbx_start.Name = "drpbx_start"
        Me.drpbx_start.Size = New System.Drawing.Size(343, 21)
        Me.drpbx_start.TabIndex = 11
        Me.drpbx_start.ValueMember = "locationpath"
        '
        'SearchstartpointsBindingSource1
        '
        Me.SearchstartpointsBindingSource1.DataMember = "searchstartpoints"
        Me.SearchstartpointsBindingSource1.DataSource = Me.CisdB1DataSet
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 29)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Please Pick"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.btn_start_location)
        Me.GroupBox18.Controls.Add(Me.Label29)
        Me.GroupBox18.Controls.Add(Me.txtbx_start_location_name)
        Me.GroupBox18.Controls.Add(Me.Label37)
        Me.GroupBox18.Controls.Add(Me.Button19)
        Me.GroupBox18.Controls.Add(Me.txtbx_start_location)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(807, 54)
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Add Search Start Point"
        '
        'btn_start_location
        '
        Me.btn_start_location.Location = New System.Drawing.Point(697, 20)
        Me.btn_start_location.Name = "btn_start_location"
        Me.btn_start_location.Size = New System.Drawing.Size(104, 23)
        Me.btn_start_location.TabIndex = 12
        Me.btn_start_location.Text = "Add"
        Me.btn_start_location.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(432, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Tag = ""
        Me.Label29.Text = "Friendly Name"
        '
        'txtbx_start_location_name
        '
        Me.txtbx_start_location_name.Location = New System.Drawing.Point(525, 22)
        Me.txtbx_start_location_name.Name = "txtbx_start_location_name"
        Me.txtbx_start_location_name.Size = New System.Drawing.Size(166, 20)
        Me.txtbx_start_location_name.TabIndex = 10
        Me.txtbx_start_location_name.Tag = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "UNC Path"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(322, 20)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(104, 23)
        Me.Button19.TabIndex = 1
        Me.Button19.Text = "Browse"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'txtbx_start_location
        '
        Me.txtbx_start_location.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtbx_start_location.Location = New System.Drawing.Point(86, 22)
        Me.txtbx_start_location.Name = "txtbx_start_location"
        Me.txtbx_start_location.ReadOnly = True
        Me.txtbx_start_location.Size = New System.Drawing.Size(230, 20)
        Me.txtbx_start_location.TabIndex = 0
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AutoGenerateColumns = False
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LocationpathDataGridViewTextBoxColumn, Me.LocationdescriptionDataGridViewTextBoxColumn})
        Me.DataGridView4.DataSource = Me.SearchstartpointsBindingSource
        Me.DataGridView4.Location = New System.Drawing.Point(6, 149)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowHeadersVisible = False
        Me.DataGridView4.Size = New System.Drawing.Size(806, 222)
        Me.DataGridView4.TabIndex = 0
        '
        'LocationpathDataGridViewTextBoxColumn
        '
        Me.LocationpathDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LocationpathDataGridViewTextBoxColumn.DataPropertyName = "locationpath"
        Me.LocationpathDataGridViewTextBoxColumn.HeaderText = "Path"
        Me.LocationpathDataGridViewTextBoxColumn.Name = "LocationpathDataGridViewTextBoxColumn"
        Me.LocationpathDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LocationdescriptionDataGridViewTextBoxColumn
        '
        Me.LocationdescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LocationdescriptionDataGridViewTextBoxColumn.DataPropertyName = "locationdescription"
        Me.LocationdescriptionDataGridViewTextBoxColumn.HeaderText = "Friendly Name"
        Me.LocationdescriptionDataGridViewTextBoxColumn.Name = "LocationdescriptionDataGridViewTextBoxColumn"
        Me.LocationdescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SearchstartpointsBindingSource
        '
        Me.SearchstartpointsBindingSource.DataMember = "searchstartpoints"
        Me.SearchstartpointsBindingSource.DataSource = Me.CisdB1DataSet
        '
        'LicTableAdapter
        '
        Me.LicTableAdapter.ClearBeforeFill = True
        '
        'CatalogtableTableAdapter
        '
        Me.CatalogtableTableAdapter.ClearBeforeFill = True
        '
        'ScopetableTableAdapter
        '
        Me.ScopetableTableAdapter.ClearBeforeFill = True
        '
        'SearchstartpointsTableAdapter
        '
        Me.SearchstartpointsTableAdapter.ClearBeforeFill = True
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AllowFullOpen = False
        Me.ColorDialog1.SolidColorOnly = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(855, 431)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(863, 458)
        Me.MinimumSize = New System.Drawing.Size(863, 458)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CISearch Administration"
        tab_catalog.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.CatalogtableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CisdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.CatalogtableBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScopetableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tab_general.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tab_licence.ResumeLayout(False)
        Me.tab_licence.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tab_options.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tab_startpoint.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.SearchstartpointsBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchstartpointsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_general As System.Windows.Forms.TabPage
    Friend WithEvents tab_licence As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tab_options As System.Windows.Forms.TabPage
    Friend WithEvents tab_startpoint As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtbx_lic_users As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_lic_code As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_lic_date As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_lic_name As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_lic_save As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbx_options_security As System.Windows.Forms.CheckBox
    Friend WithEvents btn_options_save As System.Windows.Forms.Button
    Friend WithEvents txtbx_options_workingset As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_options_name As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtbx_catalog_location_add_password As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtbx_catalog_location_add_username As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btn_catalog_delete As System.Windows.Forms.Button
    Friend WithEvents drpbx_catalog_delete As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btn_catalog_create As System.Windows.Forms.Button
    Friend WithEvents txtbx_catalog_create As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_catalog_location_add As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btn_catalog_location_add_browse As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents drpbx_catalog_location_add_catalog As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents drpbx_catalog_removescope_scope As System.Windows.Forms.ComboBox
    Friend WithEvents btn_catalog_location_remove As System.Windows.Forms.Button
    Friend WithEvents drpbx_catalog_removescope_catalog As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents drpbx_catalog_unhide As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents drpbx_catalog_hide As System.Windows.Forms.ComboBox
    Friend WithEvents btn_catalog_unhide As System.Windows.Forms.Button
    Friend WithEvents btn_catalog_hide As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_start_remove As System.Windows.Forms.Button
    Friend WithEvents drpbx_start As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents txtbx_start_location As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtbx_start_location_name As System.Windows.Forms.TextBox
    Friend WithEvents btn_start_location As System.Windows.Forms.Button
    Friend WithEvents CisdB1DataSet As CISearchAdmin.CISDB1DataSet
    Friend WithEvents LicTableAdapter As CISearchAdmin.CISDB1DataSetTableAdapters.licTableAdapter
    Friend WithEvents CatalogtableTableAdapter As CISearchAdmin.CISDB1DataSetTableAdapters.catalogtableTableAdapter
    Friend WithEvents ScopetableTableAdapter As CISearchAdmin.CISDB1DataSetTableAdapters.scopetableTableAdapter
    Friend WithEvents SearchstartpointsTableAdapter As CISearchAdmin.CISDB1DataSetTableAdapters.searchstartpointsTableAdapter
    Friend WithEvents SettingsTableAdapter As CISearchAdmin.CISDB1DataSetTableAdapters.SettingsTableAdapter
    Friend WithEvents CatalogtableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ScopetableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LocationpathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationdescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SearchstartpointsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CatnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CatlocationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CatsizeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberofdocsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CatstatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExcludedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetlocationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogonusernameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogonpasswordDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnercatalogDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExcludepathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScopeidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CatalogtableBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SearchstartpointsBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
