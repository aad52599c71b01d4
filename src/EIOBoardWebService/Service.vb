' Acts as a client-side SOAP proxy: it lets the program call a remote service's operations for
' user statuses, users, status lists, SQL text carried as bytes, pictures and fingerprint
' enrollment and matching. Each operation has two forms. The blocking form packs its arguments
' into an object array, passes it to the base protocol's Invoke and casts the first returned
' element. The asynchronous pair forwards to InvokeAsync with a per-operation SendOrPostCallback,
' and the private handler behind it raises the matching Completed event. The shadowing Url and
' UseDefaultCredentials properties share the useDefaultCredentialsSetExplicitly flag. Through that
' flag, default credentials turned on for a localhost endpoint are turned off again when the
' address moves elsewhere, unless a caller chose them directly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EIOBoardWebService
    
    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to the "ServiceSoap" binding in
    ''' the "EIOBoardWebService" XML namespace. DebuggerStepThrough makes the debugger step over
    ''' these members. DesignerCategory "code" keeps Visual Studio from opening the class in a
    ''' component designer, even though it inherits from a Component-based type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="EIOBoardWebService")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these delegate fields is tied to one remote operation. The field stays Nothing
        ''' until that operation's long Async overload runs for the first time, which binds it to
        ''' the matching private On...OperationCompleted handler. After that the same delegate is
        ''' reused for every later call, so the handler is only wired up once per operation and per
        ''' proxy instance.
        ''' </summary>
        Private GetUserStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserStatusArrayTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsersArrayTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStatusesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStatusesArrayTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateUserStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SQLLoadDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SQLLoadDataTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SQLLoadDataCompressedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SQLRunCommandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadPictureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePictureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadPictureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadPictureExOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckImageQualityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnrollOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveEnrollmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerifyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IdentifyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsFingerPrintEnrolledOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserFingerPrintImagesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the credential choice came from a caller (or from the constructor's
        ''' non-local branch) rather than being switched on automatically for a local endpoint. The
        ''' Url setter reads it and resets default credentials only while it is False. It starts
        ''' False through Boolean defaulting, and only the UseDefaultCredentials setter and the
        ''' constructor's Else branch set it to True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the proxy with its fixed endpoint and then decides whether the credential flag
        ''' counts as explicit. Callers can replace the endpoint afterwards by assigning Url. That
        ''' assignment goes through the same shadowing setter that this constructor uses.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowing Url setter, not MyBase.Url. While the
            ' setter's checks run, the explicit flag still holds its default False.
            Me.Url = "http://192.168.5.1/webservice/service.asmx"
            ' The endpoint assigned just above is not on a host spelled "localhost", so the helper
            ' returns False and the Else branch runs. The first branch matters only if that line
            ' is changed to a localhost address on a port of 1024 or higher.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' For a local endpoint, Windows default credentials are switched on automatically.
                ' This assignment goes through the shadowing property, which sets the flag to
                ' True, so the next line has to put it back to False. That marks the choice as
                ' automatic, and the Url setter may undo it later.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marking the choice as explicit means later Url changes never touch
                ' UseDefaultCredentials. The base class default stays in force until a caller sets
                ' it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can undo automatically
        ''' enabled credentials. The shadow only applies through references typed as Service. Code
        ''' holding the object as SoapHttpClientProtocol writes the base property directly and skips
        ''' this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current base address is local, defaults were
                ' enabled automatically (flag False), and the new address is not local. For
                ' example, when moving from localhost on port 8080 to a remote host, the base
                ' credentials are cleared. When moving from one localhost port to another, they
                ' are kept. The check reads MyBase.Url before it changes, so the assignment at the
                ' end of the setter has to come after it.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly rather than the shadowing property. Going
                    ' through the property would set the explicit flag to True, and a later move
                    ' back to a local address would then be treated as a caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the check above. When
                ' IsLocalFileSystemWebService is given a non-empty string that cannot be parsed as
                ' an absolute URI, it throws before this line, and the old address remains.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property, including False, counts as the caller's decision.
        ''' From then on the Url setter leaves credentials alone. As with Url, setting it through a
        ''' base-typed reference does not update the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' The flag is set after the base value, and nothing ever resets it to False. Once
                ' a caller has chosen, the automatic reset in the Url setter is disabled for the
                ' life of the instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised only by its own private handler below, after InvokeAsync
        ''' finishes that operation. The handlers are invoked through the asynchronous operation
        ''' that InvokeAsync creates, so they run on the synchronization context that was current
        ''' when the Async method was called. For example, that is the UI thread in a Windows Forms
        ''' caller. Handlers receive the call's results, error, cancellation flag and user state
        ''' bundled into an operation-specific args object.
        ''' </summary>
        Public Event GetUserStatusCompleted As GetUserStatusCompletedEventHandler
        
        Public Event GetUserStatusArrayTableCompleted As GetUserStatusArrayTableCompletedEventHandler
        
        Public Event GetUsersCompleted As GetUsersCompletedEventHandler
        
        Public Event GetUsersArrayTableCompleted As GetUsersArrayTableCompletedEventHandler
        
        Public Event GetStatusesCompleted As GetStatusesCompletedEventHandler
        
        Public Event GetStatusesArrayTableCompleted As GetStatusesArrayTableCompletedEventHandler
        
        Public Event UpdateUserStatusCompleted As UpdateUserStatusCompletedEventHandler
        
        Public Event SQLLoadDataCompleted As SQLLoadDataCompletedEventHandler
        
        Public Event SQLLoadDataTestCompleted As SQLLoadDataTestCompletedEventHandler
        
        Public Event SQLLoadDataCompressedCompleted As SQLLoadDataCompressedCompletedEventHandler
        
        Public Event SQLRunCommandCompleted As SQLRunCommandCompletedEventHandler
        
        Public Event UploadPictureCompleted As UploadPictureCompletedEventHandler
        
        Public Event DeletePictureCompleted As DeletePictureCompletedEventHandler
        
        Public Event DownloadPictureCompleted As DownloadPictureCompletedEventHandler
        
        Public Event DownloadPictureExCompleted As DownloadPictureExCompletedEventHandler
        
        Public Event CheckImageQualityCompleted As CheckImageQualityCompletedEventHandler
        
        Public Event EnrollCompleted As EnrollCompletedEventHandler
        
        Public Event RemoveEnrollmentCompleted As RemoveEnrollmentCompletedEventHandler
        
        Public Event VerifyCompleted As VerifyCompletedEventHandler
        
        Public Event IdentifyCompleted As IdentifyCompletedEventHandler
        
        Public Event IsFingerPrintEnrolledCompleted As IsFingerPrintEnrolledCompletedEventHandler
        
        Public Event GetUserFingerPrintImagesCompleted As GetUserFingerPrintImagesCompletedEventHandler
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces. With
        ''' literal, wrapped style, the arguments are sent as child elements named after the VB
        ''' parameters inside an element named after the operation. Renaming a parameter therefore
        ''' changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetUserStatus", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserStatus(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUserSys As Long) As System.Data.DataSet
            ' Invoke finds this method's SOAP metadata by the name given, serializes the array in
            ' parameter order, sends it synchronously and blocks until the reply arrives. The
            ' array order must match the signature exactly. A SOAP fault returned by the server
            ' surfaces as an exception from this call rather than as a return value.
            Dim results() As Object = Me.Invoke("GetUserStatus", New Object() {lngOrganizationSys, strOrganizationKey, lngUserSys})
            ' For a wrapped response, element 0 of the results array holds the operation's return
            ' value. The cast expects the serializer to have produced a DataSet from the response.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state. InvokeAsync uses the user
        ''' state to identify a pending call for CancelAsync. Overlapping calls on one instance
        ''' therefore need distinct state objects, so this overload suits one outstanding call at a
        ''' time.
        ''' </summary>
        Public Overloads Sub GetUserStatusAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUserSys As Long)
            Me.GetUserStatusAsync(lngOrganizationSys, strOrganizationKey, lngUserSys, Nothing)
        End Sub
        
        Public Overloads Sub GetUserStatusAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUserSys As Long, ByVal userState As Object)
            ' Binds the callback on first use only. Every later asynchronous GetUserStatus call
            ' reuses the same delegate, and the same pattern repeats for each operation below.
            If (Me.GetUserStatusOperationCompleted Is Nothing) Then
                Me.GetUserStatusOperationCompleted = AddressOf Me.OnGetUserStatusOperationCompleted
            End If
            ' Returns at once without a result. The reply, or the exception or cancellation, is
            ' delivered later through the callback with the same userState attached.
            Me.InvokeAsync("GetUserStatus", New Object() {lngOrganizationSys, strOrganizationKey, lngUserSys}, Me.GetUserStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The framework calls this with an InvokeCompletedEventArgs, boxed as Object because the
        ''' delegate type is SendOrPostCallback. The cast below depends on that.
        ''' </summary>
        Private Sub OnGetUserStatusOperationCompleted(ByVal arg As Object)
            ' GetUserStatusCompletedEvent is the hidden delegate field that VB creates for the
            ' event. When nobody has subscribed, the reply is dropped silently, and that includes
            ' any Error it carries.
            If (Not (Me.GetUserStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation-specific args object. Every other handler in the class does the same
                ' with its own args type.
                RaiseEvent GetUserStatusCompleted(Me, New GetUserStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return attributes shape the XML as a two-level array. Elements of the outer array
        ''' are named "Row". The inner items, at NestingLevel 1, are RowField elements that may not
        ''' be written as nil, so null entries are left out rather than marked as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetUserStatusArrayTable", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserStatusArrayTable(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUserSys As Long) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false, NestingLevel:=1)>  _
        <System.Xml.Serialization.XmlArrayItemAttribute("Row")> RowField()()
            ' Takes the same three arguments as GetUserStatus but asks for the tabular form
            ' instead of a DataSet.
            Dim results() As Object = Me.Invoke("GetUserStatusArrayTable", New Object() {lngOrganizationSys, strOrganizationKey, lngUserSys})
            ' The result is a jagged array: the outer index selects a row, and each row is its own
            ' array of RowField values. Rows need not have the same length.
            Return CType(results(0),RowField()())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state, with the same one-pending-call limit as the other
        ''' short overloads.
        ''' </summary>
        Public Overloads Sub GetUserStatusArrayTableAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUserSys As Long)
            Me.GetUserStatusArrayTableAsync(lngOrganizationSys, strOrganizationKey, lngUserSys, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback binding and InvokeAsync hand-off as GetUserStatusAsync, but the
        ''' completion raises GetUserStatusArrayTableCompleted.
        ''' </summary>
        Public Overloads Sub GetUserStatusArrayTableAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUserSys As Long, ByVal userState As Object)
            If (Me.GetUserStatusArrayTableOperationCompleted Is Nothing) Then
                Me.GetUserStatusArrayTableOperationCompleted = AddressOf Me.OnGetUserStatusArrayTableOperationCompleted
            End If
            Me.InvokeAsync("GetUserStatusArrayTable", New Object() {lngOrganizationSys, strOrganizationKey, lngUserSys}, Me.GetUserStatusArrayTableOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the event only if someone has subscribed, with the same silent drop of the result
        ''' when nobody listens.
        ''' </summary>
        Private Sub OnGetUserStatusArrayTableOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserStatusArrayTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserStatusArrayTableCompleted(Me, New GetUserStatusArrayTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs only the organization pair. Unlike GetUserStatus, no user id is sent, so the
        ''' request covers whatever set of users the server returns for that organization.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetUsers", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsers(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String) As System.Data.DataSet
            ' Two arguments, in signature order, serialized as the wrapped request's child
            ' elements.
            Dim results() As Object = Me.Invoke("GetUsers", New Object() {lngOrganizationSys, strOrganizationKey})
            ' The first result element is cast to DataSet, as in the other DataSet-returning
            ' calls.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Short overload that supplies Nothing as the state object.
        ''' </summary>
        Public Overloads Sub GetUsersAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String)
            Me.GetUsersAsync(lngOrganizationSys, strOrganizationKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnGetUsersOperationCompleted on first use and starts the call without blocking.
        ''' </summary>
        Public Overloads Sub GetUsersAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal userState As Object)
            If (Me.GetUsersOperationCompleted Is Nothing) Then
                Me.GetUsersOperationCompleted = AddressOf Me.OnGetUsersOperationCompleted
            End If
            Me.InvokeAsync("GetUsers", New Object() {lngOrganizationSys, strOrganizationKey}, Me.GetUsersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completed call's data in GetUsersCompletedEventArgs for subscribers, and does
        ''' nothing when there are none.
        ''' </summary>
        Private Sub OnGetUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsersCompleted(Me, New GetUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-level "Row" array shaping as GetUserStatusArrayTable. Listing the two
        ''' attributes in a different order changes nothing, because each attribute applies by its
        ''' own NestingLevel.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetUsersArrayTable", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsersArrayTable(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String) As <System.Xml.Serialization.XmlArrayItemAttribute("Row"),  _
            System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false, NestingLevel:=1)> RowField()()
            ' The same request as GetUsers, sent to the ArrayTable form of the operation.
            Dim results() As Object = Me.Invoke("GetUsersArrayTable", New Object() {lngOrganizationSys, strOrganizationKey})
            ' Cast to the jagged RowField array, one inner array per row.
            Return CType(results(0),RowField()())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state to the full overload.
        ''' </summary>
        Public Overloads Sub GetUsersArrayTableAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String)
            Me.GetUsersArrayTableAsync(lngOrganizationSys, strOrganizationKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is bound once, and InvokeAsync carries the two arguments plus
        ''' userState.
        ''' </summary>
        Public Overloads Sub GetUsersArrayTableAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal userState As Object)
            If (Me.GetUsersArrayTableOperationCompleted Is Nothing) Then
                Me.GetUsersArrayTableOperationCompleted = AddressOf Me.OnGetUsersArrayTableOperationCompleted
            End If
            Me.InvokeAsync("GetUsersArrayTable", New Object() {lngOrganizationSys, strOrganizationKey}, Me.GetUsersArrayTableOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the results to GetUsersArrayTableCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnGetUsersArrayTableOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsersArrayTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsersArrayTableCompleted(Me, New GetUsersArrayTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the status list for an organization as a DataSet, using the same organization
        ''' pair as GetUsers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetStatuses", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStatuses(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String) As System.Data.DataSet
            ' Argument order follows the signature: organization number first, then its key
            ' string.
            Dim results() As Object = Me.Invoke("GetStatuses", New Object() {lngOrganizationSys, strOrganizationKey})
            ' The first result element is taken as the DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetStatusesAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String)
            Me.GetStatusesAsync(lngOrganizationSys, strOrganizationKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy binding of the GetStatuses callback followed by a non-blocking InvokeAsync.
        ''' </summary>
        Public Overloads Sub GetStatusesAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal userState As Object)
            If (Me.GetStatusesOperationCompleted Is Nothing) Then
                Me.GetStatusesOperationCompleted = AddressOf Me.OnGetStatusesOperationCompleted
            End If
            Me.InvokeAsync("GetStatuses", New Object() {lngOrganizationSys, strOrganizationKey}, Me.GetStatusesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetStatusesCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetStatusesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStatusesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStatusesCompleted(Me, New GetStatusesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Tabular variant of GetStatuses, with the same "Row" outer items and non-nullable inner
        ''' RowField items as the other ArrayTable calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetStatusesArrayTable", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStatusesArrayTable(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String) As <System.Xml.Serialization.XmlArrayItemAttribute("Row"),  _
            System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false, NestingLevel:=1)> RowField()()
            ' Same two arguments as GetStatuses, in the same order.
            Dim results() As Object = Me.Invoke("GetStatusesArrayTable", New Object() {lngOrganizationSys, strOrganizationKey})
            ' Jagged result: each outer element is one row of RowField values.
            Return CType(results(0),RowField()())
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetStatusesArrayTableAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String)
            Me.GetStatusesArrayTableAsync(lngOrganizationSys, strOrganizationKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnGetStatusesArrayTableOperationCompleted once, then starts the call.
        ''' </summary>
        Public Overloads Sub GetStatusesArrayTableAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal userState As Object)
            If (Me.GetStatusesArrayTableOperationCompleted Is Nothing) Then
                Me.GetStatusesArrayTableOperationCompleted = AddressOf Me.OnGetStatusesArrayTableOperationCompleted
            End If
            Me.InvokeAsync("GetStatusesArrayTable", New Object() {lngOrganizationSys, strOrganizationKey}, Me.GetStatusesArrayTableOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the results to GetStatusesArrayTableCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnGetStatusesArrayTableOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStatusesArrayTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStatusesArrayTableCompleted(Me, New GetStatusesArrayTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends eight values. The returning date and time go as plain strings, and their format is
        ''' whatever the server parses; nothing here checks it. There are two user ids:
        ''' lngUpdatedByUserSys for whoever makes the change and lngUserSys for whose status
        ''' changes. Swapping them at a call site still compiles because both are Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/UpdateUserStatus", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUserStatus(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUpdatedByUserSys As Long, ByVal lngUserSys As Long, ByVal lngStatusSys As Long, ByVal strReturningDate As String, ByVal strReturningTime As String, ByVal strComment As String) As Boolean
            ' The array lists all eight arguments in exactly the signature order. Inserting or
            ' reordering a parameter means changing both this array and the one in the async
            ' overload.
            Dim results() As Object = Me.Invoke("UpdateUserStatus", New Object() {lngOrganizationSys, strOrganizationKey, lngUpdatedByUserSys, lngUserSys, lngStatusSys, strReturningDate, strReturningTime, strComment})
            ' The Boolean reply is returned as is; the meaning of False is decided by the server.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all eight values plus Nothing as user state.
        ''' </summary>
        Public Overloads Sub UpdateUserStatusAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUpdatedByUserSys As Long, ByVal lngUserSys As Long, ByVal lngStatusSys As Long, ByVal strReturningDate As String, ByVal strReturningTime As String, ByVal strComment As String)
            Me.UpdateUserStatusAsync(lngOrganizationSys, strOrganizationKey, lngUpdatedByUserSys, lngUserSys, lngStatusSys, strReturningDate, strReturningTime, strComment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same eight-element argument array as the blocking call, so both must change
        ''' together if the operation's parameters change.
        ''' </summary>
        Public Overloads Sub UpdateUserStatusAsync(ByVal lngOrganizationSys As Long, ByVal strOrganizationKey As String, ByVal lngUpdatedByUserSys As Long, ByVal lngUserSys As Long, ByVal lngStatusSys As Long, ByVal strReturningDate As String, ByVal strReturningTime As String, ByVal strComment As String, ByVal userState As Object)
            If (Me.UpdateUserStatusOperationCompleted Is Nothing) Then
                Me.UpdateUserStatusOperationCompleted = AddressOf Me.OnUpdateUserStatusOperationCompleted
            End If
            Me.InvokeAsync("UpdateUserStatus", New Object() {lngOrganizationSys, strOrganizationKey, lngUpdatedByUserSys, lngUserSys, lngStatusSys, strReturningDate, strReturningTime, strComment}, Me.UpdateUserStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateUserStatusCompleted for subscribers and drops the reply otherwise.
        ''' </summary>
        Private Sub OnUpdateUserStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUserStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateUserStatusCompleted(Me, New UpdateUserStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both the argument and the result are byte arrays sent as base64 text. This adds about a
        ''' third to their size: 300 bytes become 400 characters. The bytes are passed through
        ''' untouched, so the text encoding of the SQL inside them is agreed between the caller and
        ''' the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/SQLLoadData", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SQLLoadData(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bytSQLString() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' A single-element argument array that holds the byte array itself.
            Dim results() As Object = Me.Invoke("SQLLoadData", New Object() {bytSQLString})
            ' The first result element is the decoded byte array. How to interpret those bytes is
            ' left to the caller.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub SQLLoadDataAsync(ByVal bytSQLString() As Byte)
            Me.SQLLoadDataAsync(bytSQLString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback binding and non-blocking start for SQLLoadData.
        ''' </summary>
        Public Overloads Sub SQLLoadDataAsync(ByVal bytSQLString() As Byte, ByVal userState As Object)
            If (Me.SQLLoadDataOperationCompleted Is Nothing) Then
                Me.SQLLoadDataOperationCompleted = AddressOf Me.OnSQLLoadDataOperationCompleted
            End If
            Me.InvokeAsync("SQLLoadData", New Object() {bytSQLString}, Me.SQLLoadDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the byte-array result to SQLLoadDataCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnSQLLoadDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.SQLLoadDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SQLLoadDataCompleted(Me, New SQLLoadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The one SQL operation that takes and returns plain strings instead of base64 byte
        ''' arrays, so its text travels readable in the XML body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/SQLLoadDataTest", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SQLLoadDataTest(ByVal sqlString As String) As String
            ' The string is the only element of the argument array.
            Dim results() As Object = Me.Invoke("SQLLoadDataTest", New Object() {sqlString})
            ' Returns the response text as it arrives.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub SQLLoadDataTestAsync(ByVal sqlString As String)
            Me.SQLLoadDataTestAsync(sqlString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnSQLLoadDataTestOperationCompleted the first time, then calls InvokeAsync.
        ''' </summary>
        Public Overloads Sub SQLLoadDataTestAsync(ByVal sqlString As String, ByVal userState As Object)
            If (Me.SQLLoadDataTestOperationCompleted Is Nothing) Then
                Me.SQLLoadDataTestOperationCompleted = AddressOf Me.OnSQLLoadDataTestOperationCompleted
            End If
            Me.InvokeAsync("SQLLoadDataTest", New Object() {sqlString}, Me.SQLLoadDataTestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SQLLoadDataTestCompleted only when there are subscribers.
        ''' </summary>
        Private Sub OnSQLLoadDataTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.SQLLoadDataTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SQLLoadDataTestCompleted(Me, New SQLLoadDataTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same wire shape as SQLLoadData, base64 bytes in and out. Nothing in this proxy
        ''' compresses or decompresses; whatever packing the bytes carry is handled on each side of
        ''' the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/SQLLoadDataCompressed", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SQLLoadDataCompressed(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bytSQLString() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends the byte array unchanged as the only argument.
            Dim results() As Object = Me.Invoke("SQLLoadDataCompressed", New Object() {bytSQLString})
            ' Returns the raw bytes from the reply; any unpacking is the caller's job.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub SQLLoadDataCompressedAsync(ByVal bytSQLString() As Byte)
            Me.SQLLoadDataCompressedAsync(bytSQLString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy binding of the callback for the compressed operation, followed by InvokeAsync.
        ''' </summary>
        Public Overloads Sub SQLLoadDataCompressedAsync(ByVal bytSQLString() As Byte, ByVal userState As Object)
            If (Me.SQLLoadDataCompressedOperationCompleted Is Nothing) Then
                Me.SQLLoadDataCompressedOperationCompleted = AddressOf Me.OnSQLLoadDataCompressedOperationCompleted
            End If
            Me.InvokeAsync("SQLLoadDataCompressed", New Object() {bytSQLString}, Me.SQLLoadDataCompressedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the result to SQLLoadDataCompressedCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnSQLLoadDataCompressedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SQLLoadDataCompressedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SQLLoadDataCompressedCompleted(Me, New SQLLoadDataCompressedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends base64 bytes like SQLLoadData but gets back only a Boolean, so the caller sees
        ''' success or failure as reported by the server and no data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/SQLRunCommand", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SQLRunCommand(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bytSQLString() As Byte) As Boolean
            ' The byte array is the single argument.
            Dim results() As Object = Me.Invoke("SQLRunCommand", New Object() {bytSQLString})
            ' The first result element is cast to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Short overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub SQLRunCommandAsync(ByVal bytSQLString() As Byte)
            Me.SQLRunCommandAsync(bytSQLString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the SQLRunCommand callback on first use and starts the call.
        ''' </summary>
        Public Overloads Sub SQLRunCommandAsync(ByVal bytSQLString() As Byte, ByVal userState As Object)
            If (Me.SQLRunCommandOperationCompleted Is Nothing) Then
                Me.SQLRunCommandOperationCompleted = AddressOf Me.OnSQLRunCommandOperationCompleted
            End If
            Me.InvokeAsync("SQLRunCommand", New Object() {bytSQLString}, Me.SQLRunCommandOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SQLRunCommandCompleted when handlers exist.
        ''' </summary>
        Private Sub OnSQLRunCommandOperationCompleted(ByVal arg As Object)
            If (Not (Me.SQLRunCommandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SQLRunCommandCompleted(Me, New SQLRunCommandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The image bytes travel as base64, followed by the file name as a plain string element.
        ''' The name is sent unchanged, and the server decides how it is stored.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/UploadPicture", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadPicture(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal inputInBytes() As Byte, ByVal fileName As String) As Boolean
            ' Argument order is bytes first, then name, matching the signature.
            Dim results() As Object = Me.Invoke("UploadPicture", New Object() {inputInBytes, fileName})
            ' Returns the server's Boolean outcome.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub UploadPictureAsync(ByVal inputInBytes() As Byte, ByVal fileName As String)
            Me.UploadPictureAsync(inputInBytes, fileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback binding and asynchronous start for UploadPicture.
        ''' </summary>
        Public Overloads Sub UploadPictureAsync(ByVal inputInBytes() As Byte, ByVal fileName As String, ByVal userState As Object)
            If (Me.UploadPictureOperationCompleted Is Nothing) Then
                Me.UploadPictureOperationCompleted = AddressOf Me.OnUploadPictureOperationCompleted
            End If
            Me.InvokeAsync("UploadPicture", New Object() {inputInBytes, fileName}, Me.UploadPictureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the result to UploadPictureCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnUploadPictureOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadPictureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadPictureCompleted(Me, New UploadPictureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies the picture by file name only, the same name string that UploadPicture sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/DeletePicture", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePicture(ByVal fileName As String) As Boolean
            ' The name is the only argument.
            Dim results() As Object = Me.Invoke("DeletePicture", New Object() {fileName})
            ' The server's Boolean result is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub DeletePictureAsync(ByVal fileName As String)
            Me.DeletePictureAsync(fileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnDeletePictureOperationCompleted once, then calls InvokeAsync.
        ''' </summary>
        Public Overloads Sub DeletePictureAsync(ByVal fileName As String, ByVal userState As Object)
            If (Me.DeletePictureOperationCompleted Is Nothing) Then
                Me.DeletePictureOperationCompleted = AddressOf Me.OnDeletePictureOperationCompleted
            End If
            Me.InvokeAsync("DeletePicture", New Object() {fileName}, Me.DeletePictureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeletePictureCompleted for subscribers only.
        ''' </summary>
        Private Sub OnDeletePictureOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePictureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePictureCompleted(Me, New DeletePictureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a file name and receives the picture bytes, decoded from the base64 text of the
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/DownloadPicture", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadPicture(ByVal fileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' One-element argument array holding the name.
            Dim results() As Object = Me.Invoke("DownloadPicture", New Object() {fileName})
            ' Returns the decoded picture bytes.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub DownloadPictureAsync(ByVal fileName As String)
            Me.DownloadPictureAsync(fileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy binding of the DownloadPicture callback, then a non-blocking call.
        ''' </summary>
        Public Overloads Sub DownloadPictureAsync(ByVal fileName As String, ByVal userState As Object)
            If (Me.DownloadPictureOperationCompleted Is Nothing) Then
                Me.DownloadPictureOperationCompleted = AddressOf Me.OnDownloadPictureOperationCompleted
            End If
            Me.InvokeAsync("DownloadPicture", New Object() {fileName}, Me.DownloadPictureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DownloadPictureCompleted when handlers are attached.
        ''' </summary>
        Private Sub OnDownloadPictureOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadPictureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadPictureCompleted(Me, New DownloadPictureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like DownloadPicture but also sends a width and a height. They are forwarded unchanged,
        ''' with no range check here; zero or negative values reach the server as they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/DownloadPictureEx", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadPictureEx(ByVal fileName As String, ByVal width As Integer, ByVal height As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Argument order is name, width, height. Swapping width and height still compiles
            ' because both are Integer.
            Dim results() As Object = Me.Invoke("DownloadPictureEx", New Object() {fileName, width, height})
            ' Returns the decoded image bytes.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub DownloadPictureExAsync(ByVal fileName As String, ByVal width As Integer, ByVal height As Integer)
            Me.DownloadPictureExAsync(fileName, width, height, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnDownloadPictureExOperationCompleted on first use and starts the call.
        ''' </summary>
        Public Overloads Sub DownloadPictureExAsync(ByVal fileName As String, ByVal width As Integer, ByVal height As Integer, ByVal userState As Object)
            If (Me.DownloadPictureExOperationCompleted Is Nothing) Then
                Me.DownloadPictureExOperationCompleted = AddressOf Me.OnDownloadPictureExOperationCompleted
            End If
            Me.InvokeAsync("DownloadPictureEx", New Object() {fileName, width, height}, Me.DownloadPictureExOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the results to DownloadPictureExCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnDownloadPictureExOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadPictureExCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadPictureExCompleted(Me, New DownloadPictureExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends raw image bytes and gets an Integer score back. The scale and threshold of that
        ''' score belong to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/CheckImageQuality", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckImageQuality(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal imageBytes() As Byte) As Integer
            ' The image bytes are the only argument.
            Dim results() As Object = Me.Invoke("CheckImageQuality", New Object() {imageBytes})
            ' The first result element is cast to Integer.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub CheckImageQualityAsync(ByVal imageBytes() As Byte)
            Me.CheckImageQualityAsync(imageBytes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback binding and InvokeAsync for CheckImageQuality.
        ''' </summary>
        Public Overloads Sub CheckImageQualityAsync(ByVal imageBytes() As Byte, ByVal userState As Object)
            If (Me.CheckImageQualityOperationCompleted Is Nothing) Then
                Me.CheckImageQualityOperationCompleted = AddressOf Me.OnCheckImageQualityOperationCompleted
            End If
            Me.InvokeAsync("CheckImageQuality", New Object() {imageBytes}, Me.CheckImageQualityOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CheckImageQualityCompleted only for subscribers.
        ''' </summary>
        Private Sub OnCheckImageQualityOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckImageQualityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckImageQualityCompleted(Me, New CheckImageQualityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes user and organization ids as Integer, while the status operations take Long. A
        ''' Long id above Integer.MaxValue (2,147,483,647) cannot be passed here without an overflow
        ''' on conversion. The three images are separate base64 elements, sent in the order Image1,
        ''' Image2, Image3.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/Enroll", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Enroll(ByVal userSys As Integer, ByVal organizationSys As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Image1() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Image2() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Image3() As Byte) As Boolean
            ' The five-element array keeps the ids first and then the three images, matching the
            ' signature.
            Dim results() As Object = Me.Invoke("Enroll", New Object() {userSys, organizationSys, Image1, Image2, Image3})
            ' Returns the server's Boolean outcome of the enrollment.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all five values with Nothing as user state.
        ''' </summary>
        Public Overloads Sub EnrollAsync(ByVal userSys As Integer, ByVal organizationSys As Integer, ByVal Image1() As Byte, ByVal Image2() As Byte, ByVal Image3() As Byte)
            Me.EnrollAsync(userSys, organizationSys, Image1, Image2, Image3, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the Enroll callback once, then sends the same five-element array as the blocking
        ''' call.
        ''' </summary>
        Public Overloads Sub EnrollAsync(ByVal userSys As Integer, ByVal organizationSys As Integer, ByVal Image1() As Byte, ByVal Image2() As Byte, ByVal Image3() As Byte, ByVal userState As Object)
            If (Me.EnrollOperationCompleted Is Nothing) Then
                Me.EnrollOperationCompleted = AddressOf Me.OnEnrollOperationCompleted
            End If
            Me.InvokeAsync("Enroll", New Object() {userSys, organizationSys, Image1, Image2, Image3}, Me.EnrollOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnrollCompleted when there are handlers.
        ''' </summary>
        Private Sub OnEnrollOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnrollCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnrollCompleted(Me, New EnrollCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the Integer user and organization ids and sends no image data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/RemoveEnrollment", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveEnrollment(ByVal userSys As Integer, ByVal organizationSys As Integer) As Boolean
            ' The ids are sent in signature order: user first, then organization.
            Dim results() As Object = Me.Invoke("RemoveEnrollment", New Object() {userSys, organizationSys})
            ' The Boolean reply is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub RemoveEnrollmentAsync(ByVal userSys As Integer, ByVal organizationSys As Integer)
            Me.RemoveEnrollmentAsync(userSys, organizationSys, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy binding of the RemoveEnrollment callback and a non-blocking start.
        ''' </summary>
        Public Overloads Sub RemoveEnrollmentAsync(ByVal userSys As Integer, ByVal organizationSys As Integer, ByVal userState As Object)
            If (Me.RemoveEnrollmentOperationCompleted Is Nothing) Then
                Me.RemoveEnrollmentOperationCompleted = AddressOf Me.OnRemoveEnrollmentOperationCompleted
            End If
            Me.InvokeAsync("RemoveEnrollment", New Object() {userSys, organizationSys}, Me.RemoveEnrollmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the results to RemoveEnrollmentCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnRemoveEnrollmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveEnrollmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveEnrollmentCompleted(Me, New RemoveEnrollmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Checks one image against a single known user and returns an Integer. Whether that value
        ''' is a score or a code is defined by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/Verify", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Verify(ByVal userSys As Integer, ByVal OrganizationSys As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal imageBytes() As Byte) As Integer
            ' Sends user id, organization id and image bytes, in that order.
            Dim results() As Object = Me.Invoke("Verify", New Object() {userSys, OrganizationSys, imageBytes})
            ' The first result element is cast to Integer.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub VerifyAsync(ByVal userSys As Integer, ByVal OrganizationSys As Integer, ByVal imageBytes() As Byte)
            Me.VerifyAsync(userSys, OrganizationSys, imageBytes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnVerifyOperationCompleted on first use, then calls InvokeAsync.
        ''' </summary>
        Public Overloads Sub VerifyAsync(ByVal userSys As Integer, ByVal OrganizationSys As Integer, ByVal imageBytes() As Byte, ByVal userState As Object)
            If (Me.VerifyOperationCompleted Is Nothing) Then
                Me.VerifyOperationCompleted = AddressOf Me.OnVerifyOperationCompleted
            End If
            Me.InvokeAsync("Verify", New Object() {userSys, OrganizationSys, imageBytes}, Me.VerifyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises VerifyCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnVerifyOperationCompleted(ByVal arg As Object)
            If (Not (Me.VerifyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyCompleted(Me, New VerifyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike Verify, no user id is sent: the organization, the image and minScore go to the
        ''' server, which returns an Integer. minScore is forwarded unchanged, and how it is
        ''' compared is up to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/Identify", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Identify(ByVal OrganizationSys As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal imageBytes() As Byte, ByVal minScore As Integer) As Integer
            ' The argument order is organization, image, minScore, which differs from Verify,
            ' where the image comes last.
            Dim results() As Object = Me.Invoke("Identify", New Object() {OrganizationSys, imageBytes, minScore})
            ' Returns the Integer reply as is.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub IdentifyAsync(ByVal OrganizationSys As Integer, ByVal imageBytes() As Byte, ByVal minScore As Integer)
            Me.IdentifyAsync(OrganizationSys, imageBytes, minScore, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy binding of the Identify callback and asynchronous start.
        ''' </summary>
        Public Overloads Sub IdentifyAsync(ByVal OrganizationSys As Integer, ByVal imageBytes() As Byte, ByVal minScore As Integer, ByVal userState As Object)
            If (Me.IdentifyOperationCompleted Is Nothing) Then
                Me.IdentifyOperationCompleted = AddressOf Me.OnIdentifyOperationCompleted
            End If
            Me.InvokeAsync("Identify", New Object() {OrganizationSys, imageBytes, minScore}, Me.IdentifyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the results to IdentifyCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnIdentifyOperationCompleted(ByVal arg As Object)
            If (Not (Me.IdentifyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IdentifyCompleted(Me, New IdentifyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks about a user and organization pair, both Integer, and receives a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/IsFingerPrintEnrolled", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsFingerPrintEnrolled(ByVal userSys As Integer, ByVal OrganizationSys As Integer) As Boolean
            ' User id first, then organization id.
            Dim results() As Object = Me.Invoke("IsFingerPrintEnrolled", New Object() {userSys, OrganizationSys})
            ' The first result element is cast to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub IsFingerPrintEnrolledAsync(ByVal userSys As Integer, ByVal OrganizationSys As Integer)
            Me.IsFingerPrintEnrolledAsync(userSys, OrganizationSys, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the IsFingerPrintEnrolled callback once and starts the call.
        ''' </summary>
        Public Overloads Sub IsFingerPrintEnrolledAsync(ByVal userSys As Integer, ByVal OrganizationSys As Integer, ByVal userState As Object)
            If (Me.IsFingerPrintEnrolledOperationCompleted Is Nothing) Then
                Me.IsFingerPrintEnrolledOperationCompleted = AddressOf Me.OnIsFingerPrintEnrolledOperationCompleted
            End If
            Me.InvokeAsync("IsFingerPrintEnrolled", New Object() {userSys, OrganizationSys}, Me.IsFingerPrintEnrolledOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises IsFingerPrintEnrolledCompleted when handlers exist.
        ''' </summary>
        Private Sub OnIsFingerPrintEnrolledOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsFingerPrintEnrolledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsFingerPrintEnrolledCompleted(Me, New IsFingerPrintEnrolledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a jagged byte array: each inner array is a separate image's bytes, and the
        ''' server decides how many there are. For this return type, XmlSerializer writes byte
        ''' arrays as base64 by default even without an explicit DataType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("EIOBoardWebService/GetUserFingerPrintImages", RequestNamespace:="EIOBoardWebService", ResponseNamespace:="EIOBoardWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserFingerPrintImages(ByVal UserSys As Integer, ByVal OrganizationSys As Integer) As Byte()()
            ' User id and organization id are sent in signature order.
            Dim results() As Object = Me.Invoke("GetUserFingerPrintImages", New Object() {UserSys, OrganizationSys})
            ' Casts the first result element to the array of byte arrays.
            Return CType(results(0),Byte()())
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetUserFingerPrintImagesAsync(ByVal UserSys As Integer, ByVal OrganizationSys As Integer)
            Me.GetUserFingerPrintImagesAsync(UserSys, OrganizationSys, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback binding and non-blocking call for GetUserFingerPrintImages.
        ''' </summary>
        Public Overloads Sub GetUserFingerPrintImagesAsync(ByVal UserSys As Integer, ByVal OrganizationSys As Integer, ByVal userState As Object)
            If (Me.GetUserFingerPrintImagesOperationCompleted Is Nothing) Then
                Me.GetUserFingerPrintImagesOperationCompleted = AddressOf Me.OnGetUserFingerPrintImagesOperationCompleted
            End If
            Me.InvokeAsync("GetUserFingerPrintImages", New Object() {UserSys, OrganizationSys}, Me.GetUserFingerPrintImagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetUserFingerPrintImagesCompleted only for subscribers.
        ''' </summary>
        Private Sub OnGetUserFingerPrintImagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserFingerPrintImagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserFingerPrintImagesCompleted(Me, New GetUserFingerPrintImagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call registered under this userState. When a call is
        ''' cancelled, its Completed handler sees Cancelled set. Calls started through the short
        ''' overloads were registered with Nothing, so that is the value to pass to cancel them.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is spelled "localhost" (in any letter case) and the port
        ''' is 1024 or higher. For example, localhost on port 8080 gives True, while localhost on
        ''' the default HTTP port 80 gives False. A loopback address written as digits also gives
        ''' False, because the host is compared as text.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            ' Nothing or an empty string returns False before any parsing. That lets the Url
            ' setter run when the base address has not been set yet.
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                Return false
            End If
            ' Parsing throws for text that is not an absolute URI. That exception propagates out
            ' of the Url setter and the constructor.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
