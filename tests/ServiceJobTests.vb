Imports Xunit

''' <summary>The service's jobs, through the built exe under mono-service and the stand-ins of stubs/.</summary>
Public Class ServiceJobTests

    <Fact>
    Public Sub StartAuthenticatesAndStartsTheTimer_KillStopsIt()
        Dim org As Long = ServiceRun.NewOrganization("start-key")
        Using service As New ServiceRun("OrganizationID", org, "OrganizationKey", "start-key")
            Assert.True(service.WaitForLog("Customers Syncronized"), service.Log())
            Dim log As String = service.Log()
            ' The loop below requires each line to appear and to come before the next one. A
            ' missing line fails too, because IndexOf then gives -1.
            Dim expected() As String = {"Starting program and loading settings", "Customer's database connection succeeded",
                                        "Organization " & org & " Authenticated", "Initiating timer with an Interval of 1 seconds", "Attempting to Sync Customers"}
            For i As Integer = 1 To expected.Length - 1
                Assert.True(log.IndexOf(expected(i - 1)) >= 0 AndAlso log.IndexOf(expected(i - 1)) < log.IndexOf(expected(i)), log)
            Next
            ' The plain kill command sends a termination signal, not a forced kill, so this checks
            ' that the service shuts itself down.
            Process.Start("kill", CStr(service.Pid)).WaitForExit()
            Assert.True(ServiceRun.WaitFor(Function() Not service.Running()), "still running after kill")
        End Using
    End Sub

    <Fact>
    Public Sub Sync_SendsTheSelectedClientsAsAccountsAndRenamesThem()
        Dim org As Long = ServiceRun.NewOrganization("sync-key")
        ' The four clients differ in ID prefix and names. The asserts below show which of them the
        ' configured customer query turns into accounts with the ID ClientID.Engagement.
        Dim small As String = ServiceRun.NewClientID("3"), large As String = ServiceRun.NewClientID("6")
        Dim temporary As String = ServiceRun.NewClientID("T"), hidden As String = ServiceRun.NewClientID("4")
        ServiceRun.AddClient(small, "01", " O'Brien & Sons ", "OBRIEN")
        ServiceRun.AddClient(large, "02", "Big Co", " Big Co Sorted ")
        ServiceRun.AddClient(temporary, "01", "Temporary", "Temporary")
        ServiceRun.AddClient(hidden, "01", "zz Hidden", "Hidden")
        Using service As New ServiceRun("OrganizationID", org, "OrganizationKey", "sync-key")
            ' The test waits for one account only and then reads the others, which the same pass
            ' is expected to have written.
            Assert.True(ServiceRun.WaitFor(Function() ServiceRun.AccountName(org, large & ".02") IsNot Nothing), service.Log())
            Assert.Equal("O'Brien & Sons", ServiceRun.AccountName(org, small & ".01"))
            ' The small client's account takes its trimmed Name1 while the large one's takes its
            ' trimmed NameSort, and the temporary and hidden clients get none.
            Assert.Equal("Big Co Sorted", ServiceRun.AccountName(org, large & ".02"))
            Assert.Null(ServiceRun.AccountName(org, temporary & ".01"))
            Assert.Null(ServiceRun.AccountName(org, hidden & ".01"))

            ' After a rename in the customer database, a later pass must update the same account.
            ' A duplicate would make AccountName return "(2 accounts)" and fail the next Equal.
            ServiceRun.Query(ServiceRun.StubSetting("ConnectionString"), "UPDATE CLIENT SET Name1 = ? WHERE ClientID = ?", "O'Brien Holdings", small)
            Assert.True(ServiceRun.WaitFor(Function() ServiceRun.AccountName(org, small & ".01") <> "O'Brien & Sons"), service.Log())
            Assert.Equal("O'Brien Holdings", ServiceRun.AccountName(org, small & ".01"))
        End Using
    End Sub

    <Fact>
    Public Sub Sync_LongerThanTheInterval_DoesNotOverlapTheNextOne()
        Dim org As Long = ServiceRun.NewOrganization("long-key")
        Using service As New ServiceRun("OrganizationID", org, "OrganizationKey", "long-key",
                                        "DBQuery", "SELECT CONCAT('Row ', seq), CONCAT('R', seq) FROM seq_1_to_100")
            Assert.True(service.WaitForLog("Customers Syncronized"), service.Log())
            Assert.Equal("Row 100", ServiceRun.AccountName(org, "R100"))
            Dim log As String = service.Log()
            ' This finds the second "Attempting" line after the first. It must be missing or come
            ' after the first "Syncronized" line. For example, lines at offsets 10, 50 and then 80
            ' would give 50, which is less than 80 and fails: a pass began while another was
            ' running.
            Dim secondPass As Integer = log.IndexOf("Attempting to Sync Customers", log.IndexOf("Attempting to Sync Customers") + 1)
            Assert.True(secondPass = -1 OrElse secondPass > log.IndexOf("Customers Syncronized"), log)
        End Using
    End Sub

    <Theory>
    <InlineData("OrganizationKey", "wrong-key", "Organization Authenticated Failed for OrganizationID")>
    <InlineData("ConnectionString", "Driver={MariaDB Unicode};Server=127.0.0.1;Port=1;Database=customerdb;Uid=customer;Pwd=customer", "Customer database connection failed. (")>
    <InlineData("EIOBoardCustomerSync_EIOBoardWebService_Service", "http://127.0.0.1:1/webservice/service.asmx", "Error contacting Server: ")>
    <InlineData("EncryptionKey", "GBcWFRQTEhEQDw4NDAsKCQgHBgUEAwIB", "Error contacting Server: ")>
    Public Sub StartFailure_IsLoggedAndEndsTheProgram(name As String, value As String, expected As String)
        Dim org As Long = ServiceRun.NewOrganization("right-key")
        Using service As New ServiceRun("OrganizationID", org, "OrganizationKey", "right-key", name, value)
            Assert.True(service.WaitForLog(expected), service.Log())
            Assert.True(ServiceRun.WaitFor(Function() Not service.Running()), "still running: " & service.Log())
            ' With no timer line, the program ended before it scheduled any sync.
            Assert.DoesNotContain("Initiating timer", service.Log())
        End Using
    End Sub

    <Fact>
    Public Sub Log_HonoursLogToFileAndDebugMode()
        ' Both runs use the same key and sync the same client, each into its own organization.
        Dim quietOrg As Long = ServiceRun.NewOrganization("log-key"), plainOrg As Long = ServiceRun.NewOrganization("log-key")
        Dim client As String = ServiceRun.NewClientID("3")
        ServiceRun.AddClient(client, "01", "Logged Client", "Logged Client")
        Using quiet As New ServiceRun("OrganizationID", quietOrg, "OrganizationKey", "log-key", "LogToFile", "False"),
              plain As New ServiceRun("OrganizationID", plainOrg, "OrganizationKey", "log-key", "DebugMode", "False")
            Assert.True(ServiceRun.WaitFor(Function() ServiceRun.AccountName(quietOrg, client & ".01") IsNot Nothing))
            Assert.True(ServiceRun.WaitFor(Function() ServiceRun.AccountName(plainOrg, client & ".01") IsNot Nothing), plain.Log())
            ' The quiet run turned LogToFile off, so it has written no file although its sync
            ' worked.
            Assert.False(IO.File.Exists(quiet.LogFile))
            Assert.Contains("Organization " & plainOrg & " Authenticated", plain.Log())
            ' With DebugMode off, the authentication line is still logged but the per-pass line is
            ' not.
            Assert.DoesNotContain("Attempting to Sync Customers", plain.Log())
        End Using
    End Sub

End Class

Public Class WebServiceCallTests

    <Fact>
    Public Sub DataAccess_LoadsAndRunsSQLThroughTheWebService()
        Dim org As Long = ServiceRun.NewOrganization("call-key")
        Dim da As New DataAccess
        ' In process, DataAccess logs to Main.g_strLogFileName and calls through the shared
        ' Main.EBWebService proxy, so both are pointed at test targets first.
        Main.g_strLogFileName = IO.Path.GetTempFileName()
        Main.EBWebService.Url = ServiceRun.StubSetting("EIOBoardCustomerSync_EIOBoardWebService_Service")
        Dim ds As DataSet = da.LoadSQLFromWeb("EXEC eb_AuthenticateOrganization " & org & "," & da.DBIn("call-key"))
        Assert.Equal(1L, da.DBOLong(ds.Tables(0).Rows(0).Item("OrganizationValidated")))
        Assert.True(da.ExecuteSQLFromWeb("EXEC eb_InsertUpdateAccounts NULL," & da.DBIn("Call Co") & ",1,NULL,'C1'," & org))
        Assert.Equal("Call Co", ServiceRun.AccountName(org, "C1"))
        Assert.False(da.ExecuteSQLFromWeb("EXEC eb_NoSuchProcedure 1"))

        ' Port 1 has no listener. LoadSQLFromWeb then returns an empty DataSet instead of
        ' throwing, ExecuteSQLFromWeb returns False, and both log the error.
        Main.EBWebService.Url = "http://127.0.0.1:1/webservice/service.asmx"
        Assert.Equal(0, da.LoadSQLFromWeb("EXEC eb_AuthenticateOrganization " & org & ",'call-key'").Tables.Count)
        Assert.False(da.ExecuteSQLFromWeb("EXEC eb_InsertUpdateAccounts NULL,'Call Co',1,NULL,'C1'," & org))
        Assert.Contains("Error contacting Server: ", IO.File.ReadAllText(Main.g_strLogFileName))
    End Sub

End Class
