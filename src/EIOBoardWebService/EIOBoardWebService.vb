Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EIOBoardWebService
    
    ''' <summary>
    ''' The XML type namespace "EIOBoardWebService" must match the one the service puts on this
    ''' type. If it changes, or the class is renamed without an explicit XmlType name, the service's
    ''' elements no longer map onto RowField.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="EIOBoardWebService")>  _
    Public Class RowField
        
        ''' <summary>
        ''' The backing fields start as Nothing and are filled only through the setters, which
        ''' XmlSerializer calls during deserialization.
        ''' </summary>
        Private keyField As String
        
        ''' <summary>
        ''' Holds the value element's text exactly as it was received. The property below returns
        ''' this reference with no trimming, parsing or conversion.
        ''' </summary>
        Private valueField As String
        
        ''' <summary>
        ''' Holds the type element's text. It is stored apart from valueField, so the two can
        ''' disagree, and nothing in this class compares them.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' XmlSerializer uses member names as element names by default, so the lowercase names key,
        ''' value and type are part of the wire format and must keep their exact spelling and case.
        ''' </summary>
        Public Property key() As String
            Get
                ' Returns the stored reference as it is. If no key element was read, this is
                ' Nothing rather than an empty string, so callers that compare keys should check
                ' for it first.
                Return Me.keyField
            End Get
            Set
                ' A plain assignment with no check. Nothing, an empty key and the same key on
                ' several RowField instances are all accepted.
                Me.keyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value always travels as a string whatever the column holds, so any parsing is left
        ''' to the caller, and Nothing is a possible value.
        ''' </summary>
        Public Property value() As String
            Get
                ' Like key, this returns Nothing when no value element was read. Callers must tell
                ' that apart from an empty string, which is a real value.
                Return Me.valueField
            End Get
            Set
                ' Inside this Set block, value names the implicit setter argument. That local
                ' argument shadows the property of the same name, so the line stores the incoming
                ' string instead of reading the property back.
                Me.valueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Type is also a plain string; nothing in this class checks it or applies it to Value.
        ''' </summary>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                ' As with value, the assignment takes whatever string arrives and does no lookup
                ' or validation against a known list of types.
                Me.typeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A handler with this signature gets the sender and a GetUserStatusCompletedEventArgs. It
    ''' should inspect e.Error and e.Cancelled before it reads e.Result, because Result throws in
    ''' either case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetUserStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the outcome of the asynchronous GetUserStatus call. Every CompletedEventArgs class
    ''' in this file follows the same pattern and differs only in the type that Result casts
    ''' results(0) to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results array by reference and does not copy it, so any later change to that
        ''' array shows through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these arguments. The exception,
        ''' cancelled and userState arguments become Error, Cancelled and UserState on the base
        ''' class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor runs first, so Error, Cancelled and UserState are set before
            ' results is stored. No part of Result reads results until RaiseExceptionIfNecessary
            ' has passed.
            MyBase.New(exception, cancelled, userState)
            ' Storing the reference is all the constructor does. Nothing here checks that results
            ' holds at least one element, so a Nothing or empty array fails only later, when
            ' Result indexes element 0.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Nothing is cached. Each read runs the check below again and repeats the cast, so two
        ''' reads cost two checks and return the same DataSet reference.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result before checking Error and Cancelled throws. This call rethrows a
                ' failed call's exception wrapped in a TargetInvocationException, or throws
                ' InvalidOperationException if the call was cancelled. So results(0) is only read
                ' for a call that completed.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the web method's return value. A value of any other type throws
                ' InvalidCastException, while Nothing passes through as Nothing, so callers must
                ' check for it.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same handler shape as GetUserStatus, but the args it receives expose their data as
    ''' RowField()() instead of a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetUserStatusArrayTableCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserStatusArrayTableCompletedEventArgs)
    
    ''' <summary>
    ''' Carries its result as an array of RowField arrays. Each field brings its own key, value and
    ''' type strings, so the caller gets type information only from that type text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserStatusArrayTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Each args instance keeps its own reference to the array passed to its constructor.
        ''' Nothing here reads any element until Result is called.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Like the GetUserStatus constructor, this stores the array without checking its
            ' length. An empty array throws IndexOutOfRangeException the first time Result passes
            ' its guard.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A jagged array: the inner arrays may differ in length, and the outer array or any inner
        ''' one may be Nothing, so check each before indexing.
        ''' </summary>
        Public ReadOnly Property Result() As RowField()()
            Get
                ' Same guard as GetUserStatus. A failed or cancelled call throws here, before the
                ' cast below runs.
                Me.RaiseExceptionIfNecessary
                ' Casting Object to RowField()() is a reference conversion. An outer array of
                ' another element type, such as Object(), throws InvalidCastException, and Nothing
                ' comes back as Nothing.
                Return CType(Me.results(0),RowField()())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the GetUsers completion. Its args return a DataSet, so the Nothing check
    ''' described for GetUserStatus applies here too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors: exception, cancelled and userState go to the
        ''' base class, and results is kept by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result on a failed call throws a TargetInvocationException. The
                ' service's own exception is in its InnerException, or can be read directly from
                ' e.Error without throwing.
                Me.RaiseExceptionIfNecessary
                ' The DataSet comes back by reference. Changes a handler makes to its tables are
                ' seen by any later reader of Result on the same args.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the GetUsersArrayTable completion. It pairs with GetUsers in the same way that
    ''' GetUserStatusArrayTable pairs with GetUserStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetUsersArrayTableCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsersArrayTableCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsersArrayTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' As elsewhere, the array is not copied. Element 0 is read only through Result, after
            ' the guard has passed.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RowField()()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same jagged shape as GetUserStatusArrayTable. The outer array, each inner array
                ' and each RowField can be Nothing, so check each level before using
                ' result(i)(j).key.
                Return CType(Me.results(0),RowField()())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the GetStatuses completion. Its args return a DataSet that has the same
    ''' Nothing and by-reference rules as GetUsers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetStatusesCompletedEventHandler(ByVal sender As Object, ByVal e As GetStatusesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStatusesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference. Because Result adds no copy, the same DataSet object reaches
            ' every reader.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike the Boolean and Integer results, a reference-type result such as this DataSet can
        ''' come back as Nothing after the guard passes.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through unchanged, so check for it before reading Tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the GetStatusesArrayTable completion. Its args expose RowField rows instead of
    ''' a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetStatusesArrayTableCompletedEventHandler(ByVal sender As Object, ByVal e As GetStatusesArrayTableCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStatusesArrayTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as the other array-table args. An empty results array surfaces only
            ' when Result reads element 0.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RowField()()
            Get
                Me.RaiseExceptionIfNecessary
                ' The jagged RowField result has the same Nothing checks as the other array-table
                ' results. Its inner arrays need not share one length.
                Return CType(Me.results(0),RowField()())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the UpdateUserStatus completion. Its Boolean result reports through a value
    ''' type, so it has no Nothing state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateUserStatusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUserStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, like every other args class here. The guard in Result decides
            ' whether element 0 is ever read.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Boolean is a value type, so this property cannot return Nothing. The caller gets True,
        ''' False or an exception from the guard or the conversion.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, CType from Object converts at run time. If results(0) is
                ' Nothing this gives False instead of throwing, so a missing value reads the same
                ' as a false reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the SQLLoadData completion. Its args return raw bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SQLLoadDataCompletedEventHandler(ByVal sender As Object, ByVal e As SQLLoadDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SQLLoadDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The constructor does no work on the bytes. Whatever array the results slot holds is
            ' what Result later hands out.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A reference cast, so callers must handle both Nothing and a zero-length array as
        ''' possible results.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The byte array comes back without a copy. A caller that changes bytes in place
                ' changes what every later read of Result on these args returns.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the SQLLoadDataTest completion. Its args return a string, not the byte array
    ''' that SQLLoadData returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SQLLoadDataTestCompletedEventHandler(ByVal sender As Object, ByVal e As SQLLoadDataTestCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SQLLoadDataTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as the other args classes, with no check on the length of results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A reference cast: a missing value comes back as Nothing, not as an empty string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Strings are immutable, so unlike the byte results, a caller cannot change what
                ' later reads of this Result return.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the SQLLoadDataCompressed completion. Its args return bytes in the same way
    ''' SQLLoadData does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SQLLoadDataCompressedCompletedEventHandler(ByVal sender As Object, ByVal e As SQLLoadDataCompressedCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SQLLoadDataCompressedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, as in the other constructors.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The bytes are returned exactly as received. Nothing in this class expands or
                ' checks them, so any decompression is up to the caller.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the SQLRunCommand completion. Its args return a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SQLRunCommandCompletedEventHandler(ByVal sender As Object, ByVal e As SQLRunCommandCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SQLRunCommandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The same storage as the other constructors. Element 0 is converted only inside
            ' Result.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As a value type, this Boolean cannot tell a False reply from a missing one, because both
        ''' read as False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The same run-time conversion as UpdateUserStatus applies, so Nothing reads as
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the UploadPicture completion. Its args return a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UploadPictureCompletedEventHandler(ByVal sender As Object, ByVal e As UploadPictureCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadPictureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy or a length check, as in the other args classes.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, this run-time conversion also accepts other convertible
                ' values. A boxed string "True" gives True, while "abc" throws
                ' InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the DeletePicture completion. Its args return a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeletePictureCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePictureCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeletePictureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as the other constructors.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed number also converts here. For example, 0 gives False, and 1 or -1 gives
                ' True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the DownloadPicture completion. Its args return the image bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DownloadPictureCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadPictureCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadPictureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, so Result hands out this same object.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Handle both Nothing and a zero-length array before decoding an image from these
                ' bytes. The cast accepts either one.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the DownloadPictureEx completion. Its args return bytes, just as
    ''' DownloadPicture's do.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DownloadPictureExCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadPictureExCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadPictureExCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, like the DownloadPicture args.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The same reference cast and the same Nothing and empty-array handling as
                ' DownloadPicture. The array comes back uncopied.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the CheckImageQuality completion. Its args return an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CheckImageQualityCompletedEventHandler(ByVal sender As Object, ByVal e As CheckImageQualityCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckImageQualityCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as the other constructors, with no check on results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Integer is a value type, so this property cannot return Nothing. Its meaning comes only
        ''' from the service's reply.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' If results(0) is Nothing, CType gives 0 instead of throwing, so a reply of 0
                ' cannot be told apart from a missing value here.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the Enroll completion. Its args return a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub EnrollCompletedEventHandler(ByVal sender As Object, ByVal e As EnrollCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EnrollCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, with no length check.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other Boolean results, a missing value gives False, not an
                ' exception.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the RemoveEnrollment completion. Its args return a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RemoveEnrollmentCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveEnrollmentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveEnrollmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as the other constructors.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The same run-time Boolean conversion as the other Boolean results. Nothing gives
                ' False, and a boxed string "False" gives False too.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the Verify completion. Its args return an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub VerifyCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerifyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference. Element 0 is read only after the guard in Result.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The conversion rounds a boxed Double to the nearest integer and sends ties to the even
        ''' one, so 2.5 gives 2 and 3.5 gives 4. A value outside Integer's range throws
        ''' OverflowException.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' As with CheckImageQuality, a missing value gives 0; only the service defines
                ' what each integer means.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the Identify completion. Its args return an Integer, just as Verify's do.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub IdentifyCompletedEventHandler(ByVal sender As Object, ByVal e As IdentifyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IdentifyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as the other constructors.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Integer conversion as Verify, so Nothing becomes 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the IsFingerPrintEnrolled completion. Its args return a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub IsFingerPrintEnrolledCompletedEventHandler(ByVal sender As Object, ByVal e As IsFingerPrintEnrolledCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsFingerPrintEnrolledCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, with no length check.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other Boolean results, False cannot be told apart from a missing
                ' value. Check e.Error and e.Cancelled first so that a failure is not read as not
                ' enrolled.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A handler for the GetUserFingerPrintImages completion. Its args return several byte arrays
    ''' at once.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetUserFingerPrintImagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserFingerPrintImagesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserFingerPrintImagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The outer array is kept by reference, and the byte arrays inside it are shared in
            ' the same way.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Also jagged: each element is its own byte array, and the whole result or any single
        ''' element may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast is to Byte()(). An outer Object() array throws InvalidCastException
                ' even if each of its elements is a byte array, and nothing checks the element
                ' count or lengths.
                Return CType(Me.results(0),Byte()())
            End Get
        End Property
    End Class
    
End Namespace
