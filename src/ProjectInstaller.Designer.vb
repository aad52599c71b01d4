<System.ComponentModel.RunInstaller(True)> Partial Class ProjectInstaller
    Inherits System.Configuration.Install.Installer

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.spiEBCustomerSync = New System.ServiceProcess.ServiceProcessInstaller()
        Me.siEBCustomerSync = New System.ServiceProcess.ServiceInstaller()
        '
        'spiEBCustomerSync
        '
        Me.spiEBCustomerSync.Account = System.ServiceProcess.ServiceAccount.LocalSystem
        Me.spiEBCustomerSync.Password = Nothing
        Me.spiEBCustomerSync.Username = Nothing
        '
        'siEBCustomerSync
        '
        Me.siEBCustomerSync.ServiceName = "EIOBoard Customer Sync"
        Me.siEBCustomerSync.StartType = System.ServiceProcess.ServiceStartMode.Automatic
        '
        'ProjectInstaller
        '
        Me.Installers.AddRange(New System.Configuration.Install.Installer() {Me.siEBCustomerSync, Me.spiEBCustomerSync})

    End Sub

    Friend WithEvents spiEBCustomerSync As System.ServiceProcess.ServiceProcessInstaller
    Friend WithEvents siEBCustomerSync As System.ServiceProcess.ServiceInstaller
End Class
