Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Cisso
Imports CIODMLib
Imports System.Data.DataRow
Imports System.IO


Public Class Query
    Private querystring As String = ""
    Private filetype As String = ""
    Private filenamecontains As String = ""
    Private sortby As String = ""
    Private maxresults As String = ""
    Private scope As String = ""
    Private modified_qualifier As String = "Any Time"
    Private modified_value As String = ""
    Private author As String = ""
    Private filesize_qualifier As String = ""
    Private filesize_value As Double = 0
    Private security_enabled As Boolean = False
    Private username As String = ""
    Private password As String = ""
    Private domain As String = ""
    Private secenabled_maxresults As Integer = 400
    Private lic_name As String = ""
    Private lic_date As String = ""
    Private lic_code As String = "0"
    Private lic_usercount As String = "0"
    Private catalog As String = "System"
    Public searchmode As Integer = 0
    Public dbconstring As String = ""
    Property prop_lic_usercount() As Object
        Get
            Return lic_usercount
        End Get
        Set(ByVal value As Object)
            lic_usercount = value
        End Set
    End Property
    Property prop_catalog() As Object
        Get
            Return catalog
        End Get
        Set(ByVal value As Object)
            catalog = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_lic_name() As Object
        Get
            Return lic_name
        End Get
        Set(ByVal value As Object)
            lic_name = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_lic_date() As Object
        Get
            Return lic_date
        End Get
        Set(ByVal value As Object)
            lic_date = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_lic_code() As Object
        Get
            Return lic_code
        End Get
        Set(ByVal value As Object)
            lic_code = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_filenamecontains() As Object
        Get
            Return filenamecontains
        End Get
        Set(ByVal value As Object)
            filenamecontains = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_domain() As Object
        Get
            Return domain
        End Get
        Set(ByVal value As Object)
            domain = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_password() As Object
        Get
            Return password
        End Get
        Set(ByVal value As Object)
            password = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_username() As Object
        Get
            Return username
        End Get
        Set(ByVal value As Object)
            username = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_security_enabled() As Object
        Get
            Return security_enabled
        End Get
        Set(ByVal value As Object)
            security_enabled = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_filesize_value() As Object
        Get
            Return filesize_value
        End Get
        Set(ByVal value As Object)
            If value = "" Then
                filesize_value = 0
                '( MB to bytes)
            Else
                filesize_value = Convert.ToDouble(value) * 1048576
            End If
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_filesize_qualifier() As Object
        Get
            Return filesize_qualifier
        End Get
        Set(ByVal value As Object)
            filesize_qualifier = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_author() As Object
        Get
            Return author
        End Get
        Set(ByVal value As Object)
            author = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_modified_value() As Object
        Get
            Return modified_value
        End Get
        Set(ByVal value As Object)
            modified_value = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_modified_qualifier() As Object
        Get
            Return modified_qualifier
        End Get
        Set(ByVal value As Object)
            modified_qualifier = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_scope() As Object
        Get
            Return scope
        End Get
        Set(ByVal value As Object)
            scope = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_maxresults() As Object
        Get
            Return maxresults
        End Get
        Set(ByVal value As Object)
            maxresults = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_sortby() As Object
        Get
            Return sortby
        End Get
        Set(ByVal value As Object)
            sortby = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_filetype() As Object
        Get
            Return filetype
        End Get
        Set(ByVal value As Object)
            filetype = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_querystring() As Object
        Get
            Return querystring
        End Get
        Set(ByVal value As Object)
            querystring = value
        End Set
    End Property
    '*******************************************************************************************************************
    Property prop_secenabled_maxresults() As Object
        Get
            Return secenabled_maxresults
        End Get
        Set(ByVal value As Object)
            secenabled_maxresults = value
        End Set
    End Property
    '*******************************************************************************************************************
    Private Function lic_check()
        Dim code As String
        Dim licsplit As String()
        Dim day As String
        Dim month As String
        Dim year As String
        Dim MyKey As Byte() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
        Dim MyIV As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}
        Dim tDes As New TripleDES(MyKey, MyIV)
        Dim generated_code As String
        Dim lic_ok As Boolean = False
        licsplit = lic_date.Split("/")
        day = licsplit(0)
        month = licsplit(1)
        year = licsplit(2)
        generated_code = month.ToString + lic_name + day + year + lic_usercount
        code = tDes.Encrypt(generated_code)
        If code.ToString.Equals(lic_code.ToString) Then
            lic_ok = True
        End If
        Return lic_ok
    End Function
    Public Function search()
        If security_enabled Then
            Return sec_enabled()
        Else
            Return sec_disabled()
        End If
    End Function
    Private Function check_access(ByVal file As String)
        Dim readstream As StreamReader
        Dim allowed As Boolean = True
        Try
            readstream = New StreamReader(file)
        Catch ex As Exception
            allowed = False
        End Try
        Try
            readstream.Close()
        Catch ex As Exception
        End Try
        Return allowed

    End Function
    Private Function optimise(ByVal querystring As String)

        Dim words As String()
        Dim word As Object
        Dim charplace As Integer
        charplace = querystring.IndexOf("""") 'double quote
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf("(") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf(")") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf(" not ") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf(" or ") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf(" and ") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf(" near ") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf("@") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf("{") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf("}") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf("*") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf(".") : End If
        If charplace.Equals(-1) Then : charplace = querystring.IndexOf("?") : End If

        If charplace.Equals(-1) Then
            words = {" a ", " b ", " c ", " d ", " e ", " f ", " g ", " h ", " i ", " j ", " k ", " l ", " m ", " n ", " o ", " p ", " q ", " r ", " s ", " t ", " u ", " v ", " w ", " x ", " y ", " z "}
            For Each word In words
                querystring = querystring.Replace(word, " ")
            Next
            words = {"!", "£", "$", "%", "^", "&", ",", "?", "'", ".", ",", "<", ">", "~", "#", "+", "=", ":", ";"}
            For Each word In words
                querystring = querystring.Replace(word, "")
            Next

            words = {" about ", " after ", " all ", " also ", " an ", " and ", " another ", " any ", " are ", " as ", " at ", " be ", " because ", " been ", " before ", " being ", " between ", " both ", " but ", " by ", " came ", " can ", " come ", " could ", " did ", " do ", " does ", " down ", " each ", " else ", " far "}


            Dim words_for As String() = {" for ", " from ", " get ", " got ", " has ", " had ", " he ", " have ", " her ", " here ", " him ", " himself ", " his ", " herself ", " how ", " if ", " in ", " into ", " is ", " it ", " its ", " just ", " like ", " make ", " many ", " me ", " might ", " more ", " most ", " much ", " must ", " my "}
            Dim words_never As String() = {" never ", " now ", " of ", " on ", " only ", " or ", " other ", " our ", " out ", " over ", " re ", " said ", " same ", " see ", " should ", " since ", " so ", " some ", " still ", " such ", " take ", " than ", " that ", " the ", " their ", " them ", " then ", " there ", " these ", " they ", " this ", " those "}
            Dim words_through As String() = {" through ", " to ", " too ", " under ", " up ", " use ", " very ", " want ", " was ", " way ", " we ", " well ", " were ", " what ", " when ", " where ", " which ", " while ", " who ", " will ", " with ", " would ", " you ", " your ", " set ", " up "}
            querystring = querystring.Trim
            querystring = " " + querystring + " "
            For Each word In words
                querystring = Replace(querystring, word, Chr(32), 1, -1, vbBinaryCompare)
            Next
            For Each word In words_for
                querystring = Replace(querystring, word, Chr(32), 1, -1, vbBinaryCompare)
            Next
            For Each word In words_never
                querystring = Replace(querystring, word, Chr(32), 1, -1, vbBinaryCompare)
            Next
            For Each word In words_through
                querystring = Replace(querystring, word, Chr(32), 1, -1, vbBinaryCompare)
            Next

            querystring = querystring.Trim
            Dim str_chr_curr As Integer = 0
            Dim total_chars As Integer = 0
            Dim number_variants As String = ""
            Dim wildcard_variant As String = ""
            Dim parsed_number As Integer = 0
            Dim gotnumber As Boolean = False
            Dim word_array() As String = querystring.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim num As Integer = 0
            querystring = ""
            Dim fixed_number As Boolean = False
            While num < word_array.Length
                Try
                    parsed_number = Integer.Parse(word_array(num).ToString)
                    gotnumber = True
                    fixed_number = True
                Catch e As Exception
                    gotnumber = False
                End Try

                If (gotnumber.Equals(True)) Then
                    number_variants = word_array(num).ToString + ";or;" + word_array(num).ToString + "*"
                    total_chars = word_array(num).ToString.Length
                    str_chr_curr = 1
                    While str_chr_curr < total_chars
                        wildcard_variant = word_array(num).ToString.Insert(str_chr_curr, "*")
                        number_variants = number_variants + ";or;" + wildcard_variant
                        str_chr_curr = str_chr_curr + 1
                    End While
                    str_chr_curr = 1
                    word_array(num) = "(" + number_variants + ")"
                    fixed_number = True
                Else
                    word_array(num) = "(" + word_array(num).ToString + ";or;" + word_array(num).ToString + "**;or;" + word_array(num).ToString + "*)"
                End If
                If word_array(num).ToString.Length > 2 Then
                    querystring += word_array(num) + " "
                End If
                num += 1
                gotnumber = False

            End While
            querystring = querystring.Trim
            querystring = querystring.Replace(" ", " and ")
            querystring = querystring.Replace(";", " ")
        End If
        Return querystring
    End Function
    Private Function sec_enabled()
        Dim lic_ok As Boolean = lic_check()
        Dim trial_expired As Boolean = False
        If lic_ok.Equals(False) Then
            trial_expired = checkexpiery()
        End If
        Dim new_results As DataSet
        Dim i As Integer
        Dim adapter As OleDbDataAdapter
        Dim icolumn As DataColumn
        Dim displaypath_column As DataColumn
        Dim access_passed As Boolean = False
        Dim orig_res As DataRow
        Dim new_res As DataRow
        Dim res As Object
        Dim qryP As New Cisso.CissoQueryClass
        Dim util As New CissoUtilClass
        Dim results As DataSet
        Dim dot_position As Integer
        Dim filext As String = ""
        adapter = New OleDbDataAdapter
        results = New DataSet

        querystring = "(@Contents " & optimise(querystring) & ")"
        If Not modified_qualifier.Equals("Any Time") Then
            If modified_qualifier.Equals("since") Then
                querystring = "(@Write >" & modified_value & ") AND " & querystring
            Else
                querystring = "(@Write >" & modified_qualifier & ") AND " & querystring
            End If
        End If
        If Not author.Equals("") Then
            querystring = "(@DocAuthor " & author & ") AND " & querystring
        End If
        If Not filesize_qualifier.Equals("") Then
            Me.querystring = "(@size " & Me.filesize_qualifier & Me.filesize_value & ") AND " & Me.querystring
        End If
        If Not filetype.Equals("") Then
            querystring = "(@filename " & filetype & ") AND " & querystring
        End If
        If Not filenamecontains.Equals("") Then
            querystring = "(@filename " & filenamecontains & ") AND " & querystring
        End If

        qryP.Query = querystring
        qryP.Columns = "Characterization,Filename,Write,Size,Rank,Path"
        qryP.Catalog = catalog
        qryP.SortBy = sortby
        qryP.MaxRecords = Me.secenabled_maxresults
        qryP.Dialect = 2
        If Not scope.Equals("") Then
            util.AddScopeToQuery(qryP, scope, "deep")

        End If

        res = qryP.CreateRecordset("nonsequential")
        adapter.Fill(results, res, "IndexServerResults")
        access_passed = False
        i = 0
        icolumn = New DataColumn("iconfile")
        icolumn.DataType = Type.GetType("System.String")
        results.Tables("IndexServerResults").Columns.Add(icolumn)
        displaypath_column = New DataColumn("displaypath")
        displaypath_column.DataType = Type.GetType("System.String")
        results.Tables("IndexServerResults").Columns.Add(displaypath_column)
        new_results = results.Copy
        new_results.Tables("IndexServerResults").Rows.Clear()
        While (new_results.Tables("IndexServerResults").Rows.Count < Me.maxresults) And (i < results.Tables("IndexServerResults").Rows.Count)
            orig_res = results.Tables("IndexServerResults").Rows.Item(i)
            access_passed = check_access(orig_res.Item(5).ToString)
            If access_passed Then
                new_res = new_results.Tables("IndexServerResults").NewRow
                new_res("Characterization") = orig_res("Characterization")
                new_res("Filename") = orig_res("Filename")
                new_res("Write") = orig_res("Write")
                new_res("Size") = orig_res("Size")
                new_res("Rank") = orig_res("Rank")
                new_res("Path") = orig_res("Path")
                new_res("iconfile") = orig_res("iconfile")
                new_results.Tables("IndexServerResults").Rows.Add(new_res)
                new_res.EndEdit()
            End If
            i = i + 1
        End While

        results.Dispose()








        For Each row As DataRow In new_results.Tables("IndexServerResults").Rows

            If trial_expired.Equals(True) Then
                row(0) = "<b>This trial copy of CISearch.Net has expired.</b> "
                row(1) = "N/A"
                row(3) = 1
                row(4) = 1
                row(5) = "N/A"
            End If
            row("displaypath") = row("Path")
            row("Path") = path_filter(row("Path"))
            dot_position = row("Filename").ToString.LastIndexOf(".")
            Dim iconforfiletype As String
            If dot_position > -1 Then

                filext = row("Filename").ToString.Remove(0, dot_position)
                iconforfiletype = filext.ToLower
                Select Case iconforfiletype
                    Case ".doc"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".docx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".docm"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".dot"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".dotx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".dotm"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".wri"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".rtf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".txt"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\txt.jpg"
                    Case ".pub"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".ps"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".wmf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".emf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".ppt"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".pptx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".pps"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".ppsx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".pot"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".potx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".ppa"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".msg"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".oft"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".pst"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".eml"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".xls"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xlsx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xlt"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xltx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".csv"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xlw"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".wk4"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wk3"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wk1"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wk2"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wpd"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wpd.jpg"
                    Case ".htm"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".html"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".mht"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".url"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".mhtml"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".xml"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".wps"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wps.jpg"
                    Case ".pdf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pdf.jpg"
                    Case ".rar"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\rar.jpg"
                    Case ".zip"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\zip.jpg"
                    Case Is >= ""
                        'stop it failing on blank ones
                        row("iconfile") = "images\filetypes\nk.jpg"

                End Select
            End If


            row.EndEdit()
        Next
        new_results.Tables("IndexServerResults").AcceptChanges()
        Return new_results


    End Function
    Private Function sec_disabled()


        Dim qryP As New Cisso.CissoQueryClass
        Dim util As New CissoUtilClass
        Dim filext As String = ""
        Dim lic_ok As Boolean = lic_check()
        Dim trial_expired As Boolean = False
        If lic_ok.Equals(False) Then
            trial_expired = checkexpiery()
        End If
        Dim dot_position As Integer
        Dim icolumn As DataColumn
        Dim displaypath_column As DataColumn
        Dim res As Object
        Dim adapter As OleDbDataAdapter
        adapter = New OleDbDataAdapter


        Dim results As DataSet
        results = New DataSet

        querystring = "(@Contents " & optimise(querystring) & ")"
        If Not modified_qualifier.Equals("Any Time") Then
            If modified_qualifier.Equals("since") Then
                querystring = "(@Write >" & modified_value & ") AND " & querystring
            Else
                querystring = "(@Write >" & modified_qualifier & ") AND " & querystring
            End If
        End If
        If Not author.Equals("") Then
            querystring = "(@DocAuthor " & author & ") AND " & querystring
        End If

        If Not filesize_qualifier.Equals("") Then
            Me.querystring = "(@size " & Me.filesize_qualifier & Me.filesize_value & ") AND " & Me.querystring
        End If
        If Not filetype.Equals("") Then
            querystring = "(@filename " & filetype & ") AND " & querystring
        End If
        If Not filenamecontains.Equals("") Then
            querystring = "(@filename " & filenamecontains & ") AND " & querystring
        End If

        qryP.Query = querystring
        qryP.Columns = "Characterization,Filename,Write,Size,Rank,Path"
        qryP.Catalog = catalog
        qryP.SortBy = sortby
        qryP.MaxRecords = maxresults
        qryP.Dialect = 2
        If Not scope.Equals("") Then
            util.AddScopeToQuery(qryP, scope, "deep")

        End If

        res = qryP.CreateRecordset("nonsequential")
        adapter.Fill(results, res, "IndexServerResults")

        'add two columns onto the dataset
        icolumn = New DataColumn("iconfile")
        icolumn.DataType = Type.GetType("System.String")
        results.Tables("IndexServerResults").Columns.Add(icolumn)
        displaypath_column = New DataColumn("displaypath")
        displaypath_column.DataType = Type.GetType("System.String")
        results.Tables("IndexServerResults").Columns.Add(displaypath_column)

        Dim counter As Integer = 0
        For Each row As DataRow In results.Tables("IndexServerResults").Rows
            counter = 1
            If trial_expired.Equals(True) Then
                row(0) = "<b>This trial copy of CISearch.Net has expired.</b> "
                row(1) = "N/A"
                row(3) = 1
                row(4) = 1
                row(5) = "N/A"
            End If
            row("displaypath") = row("Path")
            row("Path") = path_filter(row("Path"))

            dot_position = row("Filename").ToString.LastIndexOf(".")
            Dim iconforfiletype As String
            If dot_position > -1 Then

                filext = row("Filename").ToString.Remove(0, dot_position)
                iconforfiletype = filext.ToLower
                Select Case iconforfiletype
                    Case ".doc"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".docx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".docm"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".dot"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".dotx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".dotm"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".wri"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".rtf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\doc.jpg"
                    Case ".txt"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\txt.jpg"
                    Case ".pub"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".ps"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".wmf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".emf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pub.jpg"
                    Case ".ppt"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".pptx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".pps"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".ppsx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".pot"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".potx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".ppa"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ppt.jpg"
                    Case ".msg"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".oft"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".pst"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".eml"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\outlook.jpg"
                    Case ".xls"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xlsx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xlt"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xltx"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".csv"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".xlw"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\xls.jpg"
                    Case ".wk4"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wk3"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wk1"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wk2"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wk4.jpg"
                    Case ".wpd"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wpd.jpg"
                    Case ".htm"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".html"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".mht"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".url"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".mhtml"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".xml"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\ie.jpg"
                    Case ".wps"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\wps.jpg"
                    Case ".pdf"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\pdf.jpg"
                    Case ".rar"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\rar.jpg"
                    Case ".zip"
                        'set icon to the path for comersponding file type
                        row("iconfile") = "images\filetypes\zip.jpg"
                    Case Is >= ""
                        'stop it failing on blank ones
                        row("iconfile") = "images\filetypes\nk.jpg"

                End Select
            End If


            row.EndEdit()
        Next
        results.Tables("IndexServerResults").AcceptChanges()
        Return results

    End Function

    Private Function path_filter(ByVal path As String)

        Return path
    End Function

    Private Function checkexpiery()
        Dim trial_expired As Boolean = False
        Dim dbo As String = Me.dbconstring
        Dim sqlcon As New SqlConnection(dbo)
        Dim trial_expiery_adapter As New SqlDataAdapter("select * from settings", sqlcon)
        trial_expiery_adapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim sqlcom_b As New SqlCommandBuilder(trial_expiery_adapter)
        Dim trial_date As Date
        Dim results As DataSet
        results = New DataSet
        Dim sqlcmd As SqlCommand
        sqlcon.Open()
        Dim trial_row As DataRow
        trial_expiery_adapter.Fill(results, "settings")
        trial_row = results.Tables("settings").Rows(1)
        Dim MyKey As Byte() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
        Dim MyIV As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}
        Dim tDes As New TripleDES(MyKey, MyIV)
        trial_date = DateTime.Parse(tDes.Decrypt(trial_row("imagepath")))
        If trial_date.AddDays(30) < My.Computer.Clock.LocalTime Or trial_date > My.Computer.Clock.LocalTime Then
            trial_expired = True
        End If

        sqlcon.Close()

        Return trial_expired
    End Function


End Class
