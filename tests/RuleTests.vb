' Unit tests for DataAccess's helpers that format values for SQL and read database values, for
' Encryption's round trip and DataSet reading, and for ProjectInstaller's installers. Each test
' builds these classes directly and runs without starting the service or any database.
Imports System.ServiceProcess
Imports Xunit

Public Class DataAccessRuleTests

    Private ReadOnly da As New DataAccess

    ''' <summary>
    ''' The cases pin DBIn's rules. It trims the value and wraps it in single quotes, doubling any
    ''' quote inside it. An empty string becomes NULL only when nullsOK is set, while blanks alone
    ''' give '' when it is not. The word Null becomes NULL. The wildcard flag appends % and
    ''' frontWildCard also puts one in front, so "ab" gives 'ab%' or '%ab%'.
    ''' </summary>
    <Theory>
    <InlineData("  Smith  ", False, False, False, "'Smith'")>
    <InlineData("   ", False, False, False, "''")>
    <InlineData("", True, False, False, "NULL")>
    <InlineData("Null", False, False, False, "NULL")>
    <InlineData("O'Brien's", False, False, False, "'O''Brien''s'")>
    <InlineData("ab", False, True, False, "'ab%'")>
    <InlineData("ab", False, True, True, "'%ab%'")>
    Public Sub DBIn_QuotesTrimsAndEscapes(value As String, nullsOK As Boolean, wildCard As Boolean, frontWildCard As Boolean, expected As String)
        Assert.Equal(expected, da.DBIn(value, nullsOK, wildCard, frontWildCard))
    End Sub

    ''' <summary>
    ''' DBInNum drops the thousands comma ("1,234" gives 1234) and maps True and False to 1 and 0.
    ''' It gives NULL for -999999 even without nullsOK, but turns 0 into NULL only with nullsOK. Of
    ''' "12abc" it keeps the leading digits.
    ''' </summary>
    <Theory>
    <InlineData("1,234", False, "1234")>
    <InlineData("True", False, "1")>
    <InlineData("False", False, "0")>
    <InlineData("0", True, "NULL")>
    <InlineData("-999999", False, "NULL")>
    <InlineData("12abc", False, "12")>
    Public Sub DBInNum_CleansNumbers(value As String, nullsOK As Boolean, expected As String)
        Assert.Equal(expected, da.DBInNum(value, nullsOK))
    End Sub

    ''' <summary>
    ''' Reading back from the database, DBNull becomes 0 or "". "true" counts as 1, a number
    ''' followed by text keeps the number, and strings come back trimmed.
    ''' </summary>
    <Fact>
    Public Sub DBOLongAndDBOStr_ReadDatabaseValues()
        Assert.Equal(0L, da.DBOLong(DBNull.Value))
        Assert.Equal(1L, da.DBOLong("true"))
        Assert.Equal(42L, da.DBOLong("42 units"))
        Assert.Equal(7L, da.DBOLong(7))
        Assert.Equal("", da.DBOStr(DBNull.Value))
        Assert.Equal("Big Co", da.DBOStr("  Big Co "))
    End Sub

End Class

Public Class EncryptionRuleTests

    <Fact>
    Public Sub DecryptOfEncrypt_GivesTheTextBack()
        Dim enc As New Encryption
        ' The statement has non-ASCII letters, an ampersand and quotes, so the round trip must
        ' preserve more than plain ASCII.
        Dim text As String = "EXEC eb_InsertUpdateAccounts NULL,'Müller & Söhne',1,NULL,'1200.01',1012"
        Dim bytes As Byte() = enc.Encrypt(text)
        ' The encrypted bytes fill whole 8-byte blocks, and the next check shows they differ from
        ' the plain UTF-8 bytes.
        Assert.Equal(0, bytes.Length Mod 8)
        Assert.NotEqual(System.Text.Encoding.UTF8.GetBytes(text), bytes)
        Assert.Equal(text, enc.Decrypt(bytes))
    End Sub

    <Fact>
    Public Sub Deserialize_ReadsADataSetsXml()
        Dim source As New DataSet
        source.Tables.Add("Table").Columns.Add("OrganizationValidated")
        source.Tables(0).Rows.Add("1")
        Dim ds As DataSet = New Encryption().Deserialize(source.GetXml())
        Assert.Equal("Table", ds.Tables(0).TableName)
        Assert.Equal("1", ds.Tables(0).Rows(0).Item("OrganizationValidated"))
    End Sub

End Class

Public Class ProjectInstallerTests

    <Fact>
    Public Sub Installers_InstallTheServiceUnderLocalSystemWithAutomaticStart()
        Dim installer As New ProjectInstaller
        ' Single fails the test if the installer holds no ServiceInstaller or more than one.
        Dim service As ServiceInstaller = installer.Installers.OfType(Of ServiceInstaller)().Single()
        ' The name is compared with the service class's own ServiceName, so the installer and the
        ' service must keep the same name.
        Assert.Equal(New EBCustomerSync().ServiceName, service.ServiceName)
        Assert.Equal(ServiceStartMode.Automatic, service.StartType)
        Assert.Equal(ServiceAccount.LocalSystem, installer.Installers.OfType(Of ServiceProcessInstaller)().Single().Account)
    End Sub

End Class
