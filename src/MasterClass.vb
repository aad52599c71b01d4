''' <summary>
''' Each instance builds its own DataAccess and Encryption objects when constructed.
''' </summary>
Public Class MasterClass
    Public DataAccess As New DataAccess
    Public Encryption As New Encryption
End Class
