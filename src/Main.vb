Imports System.IO
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System
Imports System.Timers

Module Main

#Region "Declarations, Events, and Delegates"
    Public g_strSQL As String
    Public o As New MasterClass
    Public EBWebService As New EIOBoardWebService.Service

    'Global Variables declared from settings
    Public g_lngOrganizationSys As Long
    Public g_lngSyncInterval As Long
    Public g_strLogFileName As String
    Public g_strOrganizationKey As String
    Public g_strConnectionString As String
    Public g_strDBQuery As String
    Public g_blnAuthenticated As Boolean

    'Global Variables
    Public g_blnStopRequest As Boolean

    Public Delegate Sub UpdateFormLogText(ByVal strLogText As String)

#End Region

#Region "CUSTOM CODE BLOCKS"

    Public Sub LoadSettings()
        ' ********* PUT ANY VARIABLES THAT NEED TO BE PULLED FROM SETTINGS HERE *********
        g_lngOrganizationSys = My.Settings.OrganizationID
        g_strLogFileName = My.Settings.LogFileName
        g_strOrganizationKey = My.Settings.OrganizationKey
        g_strConnectionString = My.Settings.ConnectionString
        g_strDBQuery = My.Settings.DBQuery
        g_lngSyncInterval = My.Settings.SyncInterval

    End Sub

    Public Sub StartupApplication()

        Dim tmrSyncTimer As System.Timers.Timer
        Dim lngMilliseconds As Long

        Try
            LoadSettings()
            LogToFile(".....................................")
            LogToFile("Starting program and loading settings")
        Catch ex As Exception
            LogToFile("Trouble loading settings from app.config file.")
            EndEntireProgram()
        End Try

        'try to connect to the customer's db  
        'if you don't do this there are cases where you will connect to the EIOBoard server at several customer sites with different DSN's 
        'but the same SQL server password set up.  You won't be failing in the EIOBoard application because you validating the EIOBoard server style 
        'password.  But you won't get data back from the customer's SQL server since you don't have permission at your end on the customer's server
        'We prefer to let people know at startup that there is not in fact a connection to the customers SQL server rather than let the customer
        'assume that everything is setup correctly then come up empty when running the applicaiton
        Try
            LogToFile("Testing customer's database connection")
            Dim dbconn As New Odbc.OdbcConnection(g_strConnectionString)
            dbconn.Open()
            dbconn.Close()
            LogToFile("Customer's database connection succeeded")
        Catch ex As Exception
            LogToFile("Customer database connection failed. (" & ex.Message & ")")
            EndEntireProgram()
        End Try

        Try
            EBWebService.Url = My.Settings.EIOBoardCustomerSync_EIOBoardWebService_Service
            LogToFile("Trying first call to the EIOBoard web server " & My.Settings.EIOBoardCustomerSync_EIOBoardWebService_Service)
            If Not AuthenticateOrganization() Then
                EndEntireProgram()
            End If

        Catch ex As Exception
            LogToFile("Error attempting to Authenticate.  Check EIOBoard server connection settings. (" & ex.Message & ")")
            EndEntireProgram()
        End Try

        LogToFile("Initiating timer with an Interval of " & g_lngSyncInterval & " seconds")
        LogToFile("DB query to be run: " & g_strDBQuery)

        ' Create a timer with the configured interval.
        lngMilliseconds = g_lngSyncInterval * 1000
        tmrSyncTimer = New System.Timers.Timer(lngMilliseconds)
        ' Hook up the Elapsed event for the timer.  
        AddHandler tmrSyncTimer.Elapsed, AddressOf tmrSyncTimer_Timer
        ' Fire once; the handler starts the timer again when the sync is over, so that syncs never overlap.
        tmrSyncTimer.AutoReset = False
        tmrSyncTimer.Enabled = True

        ' If the timer is declared in a long-running method, use 
        ' KeepAlive to prevent garbage collection from occurring 
        ' before the method ends.
        GC.KeepAlive(tmrSyncTimer)


    End Sub

    Public Sub tmrSyncTimer_Timer(ByVal source As Object, ByVal e As ElapsedEventArgs)
        SyncCustomers()
        CType(source, System.Timers.Timer).Start()
    End Sub

    Public Sub SyncCustomers()

        If Not AuthenticateOrganization() Then Exit Sub

        Try
            Dim strAccountID As String
            Dim strAccountName As String

            LogToFile("Attempting to Sync Customers", True)

            Dim DBConn As New Odbc.OdbcConnection(g_strConnectionString)
            DBConn.Open()

            Dim DBCmd As New Odbc.OdbcCommand(g_strDBQuery, DBConn)
            Dim DBReader As Odbc.OdbcDataReader
            DBReader = DBCmd.ExecuteReader
            Do While DBReader.Read
                strAccountID = DBReader.GetString(0)
                strAccountName = DBReader.GetString(1)
                LogToFile("Sycronizing " & strAccountID & " (" & strAccountName & ")", True)
                UpdateAccountInfo(strAccountName, strAccountID)
            Loop

            LogToFile("Customers Syncronized", True)

            DBReader.Close()
            DBCmd.Dispose()
            DBConn.Close()
        Catch ex As Exception
            LogToFile("Customer database connection or DBQuery failed. (" & ex.Message & ")")
            EndEntireProgram()
        End Try

    End Sub

    Public Function AuthenticateOrganization() As Boolean
        Dim ds As DataSet

        'Quit running this method once it has run once and passed (so we don't repeatedly log it)
        If g_blnAuthenticated Then Return True

        LogToFile("Attempting to Authenticate Organization " & g_lngOrganizationSys)

        g_strSQL = "EXEC eb_AuthenticateOrganization " & g_lngOrganizationSys & "," & o.DataAccess.DBIn(g_strOrganizationKey)
        ds = o.DataAccess.LoadSQLFromWeb(g_strSQL)

        If ds.Tables.Count <> 0 Then
            If o.DataAccess.DBOLong(ds.Tables(0).Rows(0).Item("OrganizationValidated")) = 1 Then
                g_blnAuthenticated = True
            End If
        End If

        If Not g_blnAuthenticated Then
            LogToFile("Organization Authenticated Failed for OrganizationID " & g_lngOrganizationSys)
            Return False
        Else
            LogToFile("Organization " & g_lngOrganizationSys & " Authenticated")
            Return True
        End If

    End Function

    Public Sub LogToFile(ByVal strLogString As String, Optional ByVal blnDebugModeOnly As Boolean = False)

        If (blnDebugModeOnly And Not My.Settings.DebugMode) Or (My.Settings.LogToFile = False) Then
            Exit Sub
        End If

        If g_strLogFileName = "" Then g_strLogFileName = "C:\ebcustsync_log.txt"

        Dim fsText = New StreamWriter(g_strLogFileName, True)
        fsText.WriteLine(Format(Now(), "MM/dd/yyyy hh:mm:ss") & "   " & strLogString)
        fsText.Close()

    End Sub

    Public Sub UpdateAccountInfo(ByVal strAccountID As String, ByVal strAccountName As String)
        g_strSQL = "EXEC eb_InsertUpdateAccounts "
        g_strSQL = g_strSQL & "NULL,"
        g_strSQL = g_strSQL & o.DataAccess.DBIn(strAccountName) & ","
        g_strSQL = g_strSQL & "1,"
        g_strSQL = g_strSQL & "NULL,"
        g_strSQL = g_strSQL & o.DataAccess.DBIn(strAccountID) & ","
        g_strSQL = g_strSQL & g_lngOrganizationSys
        o.DataAccess.ExecuteSQLFromWeb(g_strSQL)
    End Sub

    Public Sub EndEntireProgram()
        End
    End Sub

#End Region

End Module
