Public Class ProjectInstaller

    ''' <summary>
    ''' Without InitializeComponent, installing registers neither the service nor its LocalSystem
    ''' account.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

End Class
