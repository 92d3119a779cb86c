' Stand-in for the Windows Indexing Service, which this machine lacks: the COM interop namespaces
' CIODMLib (catalog administration) and Cisso (queries), and the service "cisvc" reached through
' System.ServiceProcess.ServiceController. Catalogs, their locations and the running state are kept
' in the registry (Mono's registry on Linux), so they persist across processes. Locations are UNC
' paths; \\server\share\folder is read from the local folder //server/share/folder.
Imports Microsoft.Win32

Namespace CIODMLib

    Friend Module IndexStore
        Public Const RootKey As String = "SOFTWARE\IndexingServiceStandIn"

        Public Function Root() As RegistryKey
            Return Registry.LocalMachine.CreateSubKey(RootKey)
        End Function

        Public Function CatalogKey(ByVal name As String) As RegistryKey
            Dim key As RegistryKey = Root().OpenSubKey("Catalogs\" & name, True)
            If key Is Nothing Then Throw New ArgumentException("No catalog named " & name)
            Return key
        End Function

        ' Key names may come back in lower case, so each catalog keeps its name as a value.
        Public Function CatalogNames() As String()
            Dim catalogs As RegistryKey = Root().CreateSubKey("Catalogs")
            Return Array.ConvertAll(catalogs.GetSubKeyNames(), Function(k) CStr(catalogs.OpenSubKey(k).GetValue("Name", k)))
        End Function

        Public Property Running() As Boolean
            Get
                Return CStr(Root().GetValue("Running", "True")) = "True"
            End Get
            Set(ByVal value As Boolean)
                Root().SetValue("Running", value.ToString())
            End Set
        End Property

        Public Function LocalPath(ByVal path As String) As String
            Return path.Replace("\", "/")
        End Function

        ' The documents under a folder, or none when it is not there.
        Public Function Documents(ByVal path As String) As IO.FileInfo()
            Dim folder As New IO.DirectoryInfo(LocalPath(path))
            If Not folder.Exists Then Return New IO.FileInfo() {}
            Return folder.GetFiles("*", IO.SearchOption.AllDirectories)
        End Function
    End Module

    Public Class AdminIndexServer
        Private names As String() = {}
        Private position As Integer

        Public Function IsRunning() As Boolean
            Return Running
        End Function

        Public Sub Start()
            Running = True
        End Sub

        Public Sub [Stop]()
            Running = False
        End Sub

        Public Function FindFirstCatalog() As Boolean
            names = CatalogNames()
            position = 0
            Return names.Length > 0
        End Function

        Public Function FindNextCatalog() As Boolean
            position += 1
            Return position < names.Length
        End Function

        Public Function GetCatalog() As CatAdm
            Return New CatAdm(names(position))
        End Function

        Public Function GetCatalogByName(ByVal name As String) As CatAdm
            Dim found As String = Array.Find(CatalogNames(), Function(n) n.ToLower = name.ToLower)
            If found Is Nothing Then Throw New ArgumentException("No catalog named " & name)
            Return New CatAdm(found)
        End Function

        Public Function AddCatalog(ByVal name As String, ByVal location As String) As CatAdm
            If Array.Exists(CatalogNames(), Function(n) n.ToLower = name.ToLower) Then Throw New ArgumentException("Catalog " & name & " already exists")
            Dim key As RegistryKey = Root().CreateSubKey("Catalogs\" & name)
            key.SetValue("Name", name)
            key.SetValue("Location", location)
            Return New CatAdm(name)
        End Function

        ''' <summary>
        ''' The delete flag is ignored here and only the registry entry goes, whereas the real
        ''' RemoveCatalog also deletes the catalog's directory when the flag is True.
        ''' </summary>
        Public Sub RemoveCatalog(ByVal name As String, ByVal delete As Boolean)
            Root().DeleteSubKeyTree("Catalogs\" & GetCatalogByName(name).CatalogName)
        End Sub
    End Class

    Public Class CatAdm
        Private ReadOnly name As String
        Private paths As String() = {}
        Private position As Integer

        Friend Sub New(ByVal name As String)
            Me.name = name
        End Sub

        Public ReadOnly Property CatalogName() As String
            Get
                Return name
            End Get
        End Property

        ' Every document of the catalog's included locations.
        Friend Function Documents() As IO.FileInfo()
            Dim found As New List(Of IO.FileInfo)
            For Each path As String In ScopePaths()
                If Not GetScopeByPath(path).ExcludeScope Then found.AddRange(IndexStore.Documents(path))
            Next
            Return found.ToArray()
        End Function

        ' Megabytes.
        Public ReadOnly Property IndexSize() As Integer
            Get
                Dim total As Long = 0
                For Each document As IO.FileInfo In Documents()
                    total += document.Length
                Next
                Return CInt(total \ 1048576)
            End Get
        End Property

        Public ReadOnly Property TotalDocumentCount() As Integer
            Get
                Return Documents().Length
            End Get
        End Property

        Private Function ScopesKey() As RegistryKey
            Return CatalogKey(name).CreateSubKey("Scopes")
        End Function

        Private Function ScopePaths() As String()
            Dim keys As RegistryKey = ScopesKey()
            Return Array.ConvertAll(keys.GetSubKeyNames(), Function(k) CStr(keys.OpenSubKey(k).GetValue("Path")))
        End Function

        Public Function FindFirstScope() As Boolean
            paths = ScopePaths()
            position = 0
            Return paths.Length > 0
        End Function

        Public Function FindNextScope() As Boolean
            position += 1
            Return position < paths.Length
        End Function

        Public Function GetScope() As ScopeAdm
            Return GetScopeByPath(paths(position))
        End Function

        Public Function GetScopeByPath(ByVal path As String) As ScopeAdm
            Dim key As RegistryKey = ScopesKey().OpenSubKey(Uri.EscapeDataString(path.ToLower), True)
            If key Is Nothing Then Throw New ArgumentException("No location " & path & " in catalog " & name)
            Return New ScopeAdm(key)
        End Function

        Public Function AddScope(ByVal path As String, ByVal exclude As Boolean, ByVal logon As String, ByVal password As String) As ScopeAdm
            Dim key As RegistryKey = ScopesKey().CreateSubKey(Uri.EscapeDataString(path.ToLower))
            key.SetValue("Path", path)
            Dim scope As New ScopeAdm(key)
            scope.ExcludeScope = exclude
            scope.SetLogonInfo(logon, password)
            Return scope
        End Function

        Public Sub RemoveScope(ByVal path As String)
            GetScopeByPath(path)
            ScopesKey().DeleteSubKeyTree(Uri.EscapeDataString(path.ToLower))
        End Sub
    End Class

    Public Class ScopeAdm
        Private ReadOnly key As RegistryKey

        Friend Sub New(ByVal key As RegistryKey)
            Me.key = key
        End Sub

        Public ReadOnly Property Path() As String
            Get
                Return CStr(key.GetValue("Path"))
            End Get
        End Property

        Public ReadOnly Property Logon() As String
            Get
                Return CStr(key.GetValue("Logon", ""))
            End Get
        End Property

        Public Property ExcludeScope() As Boolean
            Get
                Return CStr(key.GetValue("Exclude", "False")) = "True"
            End Get
            Set(ByVal value As Boolean)
                key.SetValue("Exclude", value.ToString())
            End Set
        End Property

        Public Sub SetLogonInfo(ByVal logon As String, ByVal password As String)
            key.SetValue("Logon", logon)
            key.SetValue("Password", password)
        End Sub
    End Class
End Namespace

Namespace Cisso

    Public Class CissoQueryClass
        Public Property Query As String = ""
        Public Property Columns As String = ""
        Public Property Catalog As String = ""
        Public Property SortBy As String = ""
        Public Property MaxRecords As Integer
        Public Property Dialect As Integer
        Friend Scopes As New List(Of String)

        ' The catalog's documents as rows of the requested columns, up to MaxRecords (0: all). The
        ' query language belongs to the real service and is not evaluated here.
        Public Function CreateRecordset(ByVal type As String) As Object
            Dim table As New DataTable("Recordset")
            Dim names As String() = Columns.Split(","c)
            For Each column As String In names
                table.Columns.Add(column.Trim(), GetType(Object))
            Next
            For Each document As IO.FileInfo In New CIODMLib.AdminIndexServer().GetCatalogByName(Catalog).Documents()
                If MaxRecords > 0 AndAlso table.Rows.Count >= MaxRecords Then Exit For
                Dim path As String = "\" & document.FullName.Replace("/", "\")
                If Scopes.Count > 0 AndAlso Not Scopes.Exists(Function(s) path.ToLower.StartsWith(s.ToLower)) Then Continue For
                Dim row As DataRow = table.NewRow()
                For Each column As DataColumn In table.Columns
                    Select Case column.ColumnName.ToLower
                        Case "filename" : row(column) = document.Name
                        Case "path" : row(column) = path
                        Case "size" : row(column) = document.Length
                        Case "write" : row(column) = document.LastWriteTime
                        Case "rank" : row(column) = 1000
                        Case "characterization" : row(column) = ""
                    End Select
                Next
                table.Rows.Add(row)
            Next
            Return table
        End Function
    End Class

    Public Class CissoUtilClass
        Public Sub AddScopeToQuery(ByVal query As Object, ByVal scope As String, ByVal depth As String)
            ' The depth is ignored here, and a scope matches every path that starts with it, so
            ' subfolders always count, as with a deep scope. The real call can also limit a scope
            ' to its one folder.
            CType(query, CissoQueryClass).Scopes.Add(scope)
        End Sub
    End Class
End Namespace

Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    ' The Indexing Service's Windows service; the only one this stand-in knows.
    Public Class ServiceController
        Public Sub New(ByVal name As String)
            If Not name.ToLower.Equals("cisvc") Then Throw New InvalidOperationException("Service " & name & " was not found on computer '.'.")
        End Sub

        Public ReadOnly Property Status() As ServiceControllerStatus
            Get
                ' Only Running or Stopped ever comes back here, read afresh from the store each
                ' time. The real Status can also be Paused or a pending state, and it keeps its
                ' cached value until Refresh or WaitForStatus.
                Return If(CIODMLib.IndexStore.Running, ServiceControllerStatus.Running, ServiceControllerStatus.Stopped)
            End Get
        End Property

        ''' <summary>
        ''' Start and Stop take effect at once here and accept any state. The real ones return while
        ''' the service is still pending, and they throw InvalidOperationException when it already
        ''' runs or is already stopped.
        ''' </summary>
        Public Sub Start()
            CIODMLib.IndexStore.Running = True
        End Sub

        Public Sub [Stop]()
            CIODMLib.IndexStore.Running = False
        End Sub

        Public Sub WaitForStatus(ByVal desired As ServiceControllerStatus)
            Do Until Status = desired
                Threading.Thread.Sleep(100)
            Loop
        End Sub
    End Class
End Namespace
