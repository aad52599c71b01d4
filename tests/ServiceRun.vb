Imports System.Data.Odbc
Imports System.IO
Imports System.Xml.Linq

''' <summary>
''' The built service under mono-service, as users run it here, in a temporary folder of its own
''' with the config of stubs/ and the settings a test gives, and the stand-ins' databases.
''' </summary>
Public Class ServiceRun
    Implements IDisposable

    Public Const BoardConnectionString As String = "Driver={MariaDB Unicode};Server=127.0.0.1;Port=3306;Database=eioboard;Uid=board;Pwd=board"
    ''' <summary>
    ''' A new GUID per instance gives each run its own folder, log and lock file, so runs open at
    ''' the same time do not clash.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ebsync-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly LogFile As String = Path.Combine(Folder, "sync.log")
    Public ReadOnly LockFile As String = Path.Combine(Folder, "service.lock")
    Public Pid As Integer

    Private Shared Function StubConfig() As XDocument
        Return XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stubs.exe.config"))
    End Function

    Public Shared Function StubSetting(name As String) As String
        Return Setting(StubConfig(), name).Value
    End Function

    Private Shared Function Setting(config As XDocument, name As String) As XElement
        ' Single throws when no setting, or more than one, has that name attribute, so a misspelt
        ' setting name stops the test.
        Return config.Descendants("setting").Single(Function(s) s.@name = name).Element("value")
    End Function

    ''' <summary>Starts the service; settings come as name, value pairs.</summary>
    Public Sub New(ParamArray settings() As String)
        Directory.CreateDirectory(Folder)
        Dim exe As String = Path.Combine(Folder, "EIOBoardCustomerSync.exe")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EIOBoardCustomerSync.exe"), exe)
        Dim config As XDocument = StubConfig()
        ' The defaults come first, so a test pair with the same name overwrites them. Passing
        ' "SyncInterval", "5" ends with 5. The pairs are read two at a time, so the settings must
        ' come in even numbers.
        Dim values As New List(Of String) From {"LogFileName", LogFile, "SyncInterval", "1"}
        values.AddRange(settings)
        For i As Integer = 0 To values.Count - 1 Step 2
            Setting(config, values(i)).Value = values(i + 1)
        Next
        config.Save(exe & ".config")
        ' mono-service returns once the daemon has started, so the PID is read from the lock file
        ' afterwards, not from this process.
        Process.Start("mono-service", "-l:" & LockFile & " -d:" & Folder & " " & exe).WaitForExit()
        ' The lock file can exist before the PID is written into it, so the wait also needs text
        ' in it.
        Xunit.Assert.True(WaitFor(Function() File.Exists(LockFile) AndAlso File.ReadAllText(LockFile).Trim() <> ""), "no lock file")
        Pid = CInt(File.ReadAllText(LockFile).Trim())
    End Sub

    ''' <summary>
    ''' The condition is checked every 200 ms until it holds or the deadline passes, 20 seconds by
    ''' default. The result is False only on timeout.
    ''' </summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Return False
            Threading.Thread.Sleep(200)
        Loop
        Return True
    End Function

    Public Function Log() As String
        Return If(File.Exists(LogFile), File.ReadAllText(LogFile), "")
    End Function

    Public Function WaitForLog(text As String) As Boolean
        Return WaitFor(Function() Log().Contains(text))
    End Function

    Public Function Running() As Boolean
        ' The process counts as running while Linux shows its /proc entry, so this check depends
        ' on procfs.
        Return Directory.Exists("/proc/" & Pid)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Running() Then Process.GetProcessById(Pid).Kill()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Runs a statement with parameters on one of the stand-ins' databases.</summary>
    Public Shared Function Query(connectionString As String, sql As String, ParamArray values() As Object) As DataTable
        Using dbconn As New OdbcConnection(connectionString)
            dbconn.Open()
            Dim dbcmd As New OdbcCommand(sql, dbconn)
            For Each value As Object In values
                ' ODBC binds parameters by position to the ? markers, so the values must come in
                ' the statement's order. The names p0, p1 and so on only keep them distinct.
                dbcmd.Parameters.AddWithValue("p" & dbcmd.Parameters.Count, value)
            Next
            Dim table As New DataTable
            ' For an INSERT or UPDATE, the reader has no columns and the table comes back empty.
            table.Load(dbcmd.ExecuteReader())
            Return table
        End Using
    End Function

    ''' <summary>A new organization on the board, so that each test sees only its own accounts.</summary>
    Public Shared Function NewOrganization(key As String) As Long
        ' Next(1, 900000000) gives 1 to 899999999, so the IDs run from 100001 to 900099999.
        Dim organizationSys As Long = 100000 + New Random(Guid.NewGuid().GetHashCode()).Next(1, 900000000)
        Query(BoardConnectionString, "INSERT INTO Organizations (OrganizationSys, OrganizationKey) VALUES (?, ?)", organizationSys, key)
        Return organizationSys
    End Function

    Public Shared Function NewClientID(prefix As String) As String
        ' D10 pads the hash to at least ten digits, so prefix "3" and hash 12345 give
        ' "30000012345".
        Return prefix & Math.Abs(Guid.NewGuid().GetHashCode()).ToString("D10")
    End Function

    Public Shared Sub AddClient(clientID As String, engagement As String, name1 As String, nameSort As String)
        Query(StubSetting("ConnectionString"), "INSERT INTO CLIENT (ClientID, Engagement, Name1, NameSort) VALUES (?, ?, ?, ?)", clientID, engagement, name1, nameSort)
    End Sub

    Public Shared Function AccountName(organizationSys As Long, accountID As String) As String
        Dim accounts As DataTable = Query(BoardConnectionString, "SELECT AccountName FROM Accounts WHERE OrganizationSys = ? AND AccountID = ?", organizationSys, accountID)
        ' The account name is returned for exactly one row and Nothing for none. For duplicates
        ' the result is "(n accounts)", which no expected name matches.
        Return If(accounts.Rows.Count = 1, CStr(accounts.Rows(0)(0)), If(accounts.Rows.Count = 0, Nothing, "(" & accounts.Rows.Count & " accounts)"))
    End Function

End Class
