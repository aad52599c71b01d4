' Stand-in for the board's SOAP web service (the server of src/EIOBoardWebService/Service.vb).
' It serves only what the sync service calls, SQLLoadData and SQLRunCommand, over HTTP on this
' machine: it decrypts the statement with src/Encryption.vb (key: the EncryptionKey setting's
' default), turns T-SQL's "EXEC name a,b" into MariaDB's "CALL name(a,b)" and runs it through
' ODBC on its own database (stubs/board.sql).
' Usage: mono BoardWebServiceStub.exe http://127.0.0.1:PORT/ "ODBC connection string"
Imports System.Data.Odbc
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Module BoardWebServiceStub

    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNamespace As String = "EIOBoardWebService"
    Private g_strConnectionString As String

    Sub Main(ByVal args() As String)
        g_strConnectionString = args(1)
        Dim listener As New HttpListener
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("Board web service stand-in listening on " & args(0))
        Do
            Answer(listener.GetContext())
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim reply As XElement
        Dim encryption As New Encryption
        context.Response.StatusCode = 200
        Try
            Dim operation As XElement = XDocument.Load(context.Request.InputStream).Root.Element(XName.Get("Body", SoapNamespace)).Elements().First()
            Dim strName As String = operation.Name.LocalName
            If operation.Name.NamespaceName <> ServiceNamespace Or (strName <> "SQLLoadData" And strName <> "SQLRunCommand") Then
                Throw New NotSupportedException("The stand-in does not serve " & operation.Name.ToString)
            End If
            Dim strSQL As String = encryption.Decrypt(Convert.FromBase64String(operation.Element(XName.Get("bytSQLString", ServiceNamespace)).Value))
            Console.WriteLine(strName & ": " & strSQL)
            Dim result As Object
            If strName = "SQLLoadData" Then
                result = Convert.ToBase64String(encryption.Encrypt(LoadData(strSQL).GetXml()))
            Else
                result = RunCommand(strSQL)
            End If
            reply = New XElement(XName.Get(strName & "Response", ServiceNamespace), New XElement(XName.Get(strName & "Result", ServiceNamespace), result))
        Catch ex As Exception
            Console.WriteLine("Fault: " & ex.Message)
            context.Response.StatusCode = 500
            reply = New XElement(XName.Get("Fault", SoapNamespace), New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        Dim envelope As New XElement(XName.Get("Envelope", SoapNamespace), New XAttribute(XNamespace.Xmlns + "soap", SoapNamespace),
                                     New XElement(XName.Get("Body", SoapNamespace), reply))
        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer As New StreamWriter(context.Response.OutputStream, New System.Text.UTF8Encoding(False))
            writer.Write(envelope.ToString(SaveOptions.DisableFormatting))
        End Using
    End Sub

    Private Function OpenDatabase() As OdbcConnection
        Dim dbconn As New OdbcConnection(g_strConnectionString)
        dbconn.Open()
        ' The statements are T-SQL, whose string literals know no backslash escapes.
        Dim dbcmd As New OdbcCommand("SET SESSION sql_mode = CONCAT(@@sql_mode, ',NO_BACKSLASH_ESCAPES')", dbconn)
        dbcmd.ExecuteNonQuery()
        Return dbconn
    End Function

    Private Function ToMariaDB(ByVal strSQL As String) As String
        Dim exec As Match = Regex.Match(strSQL, "^\s*EXEC\s+(\w+)\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not exec.Success Then Return strSQL
        Return "CALL " & exec.Groups(1).Value & "(" & exec.Groups(2).Value & ")"
    End Function

    Private Function LoadData(ByVal strSQL As String) As DataSet
        Dim ds As New DataSet
        Using dbconn As OdbcConnection = OpenDatabase()
            Dim adapter As New OdbcDataAdapter(ToMariaDB(strSQL), dbconn)
            adapter.Fill(ds)
        End Using
        Return ds
    End Function

    Private Function RunCommand(ByVal strSQL As String) As Boolean
        Try
            Using dbconn As OdbcConnection = OpenDatabase()
                Dim dbcmd As New OdbcCommand(ToMariaDB(strSQL), dbconn)
                dbcmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Console.WriteLine("Command failed: " & ex.Message)
            Return False
        End Try
    End Function

End Module
