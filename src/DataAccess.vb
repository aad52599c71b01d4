Imports System.Data

Public Class DataAccess


#Region "DataAccess Methods"

    Public Function LoadSQLFromWeb(ByVal strSQL As String) As DataSet

        Dim ds As New DataSet
        Dim strXML As String
        Dim objEncryption As New Encryption

        Try

            strXML = objEncryption.Decrypt(Main.EBWebService.SQLLoadData(objEncryption.Encrypt(strSQL)))
            ds = objEncryption.Deserialize(strXML)

        Catch ex As Exception
            LogToFile("Error contacting Server: " & ex.Message)
        End Try
        Return ds
    End Function

    Public Function ExecuteSQLFromWeb(ByVal strSQL As String) As Boolean

        Dim objEncryption As New Encryption

        Try

            Return Main.EBWebService.SQLRunCommand(objEncryption.Encrypt(strSQL))

        Catch ex As Exception
            LogToFile("Error contacting Server: " & ex.Message)
            Return False
        End Try

    End Function

    Public Function DBIn(ByVal strValue As String, Optional ByVal NullsOK As Boolean = False, _
                                             Optional ByVal blnWildCard As Boolean = False, Optional ByVal blnFrontWildCard As Boolean = False, Optional ByVal blnDontTrim As Boolean = False) As String

        'strip out leading and trailing spaces
        If Not blnDontTrim Then strValue = Trim(strValue)

        If strValue = "" Then
            'not null fields are handled by trimming the value, not by replacing with a space.
            If NullsOK Then
                Return "NULL"
            Else
                Return "''"
            End If
        ElseIf LCase(strValue) = "null" Then
            Return "NULL"
        Else
            'replace any apostrophes from the value to prevent SQL injection attacks
            strValue = Replace(strValue, "'", "''")

            'wrap the value in single quotes
            'put wildcards at the start and end if they are desired
            If blnFrontWildCard Then
                strValue = "%" & strValue
            End If

            If blnWildCard Then
                strValue = strValue & "%"
            End If

            strValue = "'" & strValue & "'"

            Return strValue

        End If


    End Function


    Public Function DBInNum(ByVal numValue As String, Optional ByVal NullsOK As Boolean = False) As String
        'replace commas and other common filler characters

        If numValue = "True" Then
            numValue = 1
        ElseIf numValue = "False" Then
            numValue = 0
        End If

        numValue = Replace(numValue, ",", "")
        numValue = Val(numValue)

        If numValue = "-999999" Or numValue = "" Or (numValue = "0" And NullsOK) Then
            Return "NULL"
        Else
            Return numValue
        End If

    End Function

    Public Function DBOLong(ByVal vntValue As Object) As Long

        'check for null value input
        If IsDBNull(vntValue) Then
            Return 0
        ElseIf vntValue.ToString = "true" Then
            Return 1
        Else
            'ensure the value is numeric by stripping out the non-numeric characters
            Return Val(vntValue)
        End If

    End Function

    Public Function DBOStr(ByVal vntValue As Object) As String
        'clean up the text for viewing
        If IsDBNull(vntValue) Then
            Return ""
        Else
            Return Trim(vntValue)
        End If

    End Function

#End Region

End Class
