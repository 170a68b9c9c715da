' SOAP client proxy for a remote web service that offers three operations: one registers an
' application and returns an Integer, one returns a DataSet for a reference number, and one
' updates a status. Each operation has a blocking method built on Invoke and two async overloads
' built on InvokeAsync. When an async call finishes, a private callback wraps the framework's
' InvokeCompletedEventArgs in a typed event-args class and raises the matching Completed event.
' The service URL comes from application settings. Url and UseDefaultCredentials are shadowed so
' that default credentials, which are switched on automatically for a localhost service, are
' dropped when the URL moves to another host, unless the caller set them.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VMR_Service
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback delegates are created on the first async call of each operation and
        ''' then reused.
        ''' </summary>
        Private RegisterNewApplicationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getinfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local URL; the
        ''' Url setter checks it before turning them off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from settings; for a localhost endpoint on port 1024 or above it
        ''' turns on default credentials and marks that choice as automatic.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.CoreSAS.My.MySettings.Default.CoreSAS_VMR_Service_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed setter on the line above has just set the flag to True, so this
                ' reset must come after it to record the choice as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Drops default credentials only when the old URL is local, they were turned on
                ' automatically, and the new URL is not local; for example, moving from a
                ' localhost URL on port 8080 to another host turns them off, but not if the caller
                ' had set them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag is not marked explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the check, because the check must read the old URL from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property counts as explicit, which stops the Url setter from
        ''' changing the credentials later.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event RegisterNewApplicationCompleted As RegisterNewApplicationCompletedEventHandler
        
        Public Event getinfoCompleted As getinfoCompletedEventHandler
        
        Public Event UpdateStatusCompleted As UpdateStatusCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterNewApplication", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterNewApplication(ByVal ClientID As Integer, ByVal AppNo As String, ByVal PageCount As Integer, ByVal DateReceived As Date, ByVal VMRBarcode As String) As Integer
            ' Arguments are passed in the order of the SOAP message parts; results(0) holds the
            ' return value, cast here to Integer.
            Dim results() As Object = Me.Invoke("RegisterNewApplication", New Object() {ClientID, AppNo, PageCount, DateReceived, VMRBarcode})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub RegisterNewApplicationAsync(ByVal ClientID As Integer, ByVal AppNo As String, ByVal PageCount As Integer, ByVal DateReceived As Date, ByVal VMRBarcode As String)
            Me.RegisterNewApplicationAsync(ClientID, AppNo, PageCount, DateReceived, VMRBarcode, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back in the completion event and identifies the call to CancelAsync,
        ''' which lets several calls run at once.
        ''' </summary>
        Public Overloads Sub RegisterNewApplicationAsync(ByVal ClientID As Integer, ByVal AppNo As String, ByVal PageCount As Integer, ByVal DateReceived As Date, ByVal VMRBarcode As String, ByVal userState As Object)
            If (Me.RegisterNewApplicationOperationCompleted Is Nothing) Then
                Me.RegisterNewApplicationOperationCompleted = AddressOf Me.OnRegisterNewApplicationOperationCompleted
            End If
            Me.InvokeAsync("RegisterNewApplication", New Object() {ClientID, AppNo, PageCount, DateReceived, VMRBarcode}, Me.RegisterNewApplicationOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterNewApplicationOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is Nothing when no handler is attached, and then no
            ' event args are built.
            If (Not (Me.RegisterNewApplicationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterNewApplicationCompleted(Me, New RegisterNewApplicationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getinfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getinfo(ByVal refNo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getinfo", New Object() {refNo})
            ' The response is deserialized and cast to DataSet; a result that is not a DataSet
            ' makes the cast throw.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getinfoAsync(ByVal refNo As String)
            Me.getinfoAsync(refNo, Nothing)
        End Sub
        
        Public Overloads Sub getinfoAsync(ByVal refNo As String, ByVal userState As Object)
            If (Me.getinfoOperationCompleted Is Nothing) Then
                Me.getinfoOperationCompleted = AddressOf Me.OngetinfoOperationCompleted
            End If
            Me.InvokeAsync("getinfo", New Object() {refNo}, Me.getinfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetinfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getinfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getinfoCompleted(Me, New getinfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStatus(ByVal applicationID As Integer, ByVal userID As Integer, ByVal status As Integer) As Object
            Dim results() As Object = Me.Invoke("UpdateStatus", New Object() {applicationID, userID, status})
            ' The return value is passed through as an untyped Object, with no cast.
            Return results(0)
        End Function
        
        Public Overloads Sub UpdateStatusAsync(ByVal applicationID As Integer, ByVal userID As Integer, ByVal status As Integer)
            Me.UpdateStatusAsync(applicationID, userID, status, Nothing)
        End Sub
        
        Public Overloads Sub UpdateStatusAsync(ByVal applicationID As Integer, ByVal userID As Integer, ByVal status As Integer, ByVal userState As Object)
            If (Me.UpdateStatusOperationCompleted Is Nothing) Then
                Me.UpdateStatusOperationCompleted = AddressOf Me.OnUpdateStatusOperationCompleted
            End If
            Me.InvokeAsync("UpdateStatus", New Object() {applicationID, userID, status}, Me.UpdateStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateStatusCompleted(Me, New UpdateStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call started with the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is "localhost" in any letter case and the port is 1024
        ''' or above; for example port 8080 gives True and port 80 gives False, and a null or empty
        ''' URL gives False before any parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an async registration call: the response array, any error, the
    ''' cancelled flag and the caller's userState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterNewApplicationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws before any result is read if the call failed or was cancelled: a
                ' TargetInvocationException wrapping the error, or an InvalidOperationException
                ' when cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getinfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response array from InvokeAsync; element 0 is the DataSet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response array; element 0 is the untyped status-update result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Object
            Get
                Me.RaiseExceptionIfNecessary
                Return Me.results(0)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Signature that handlers of RegisterNewApplicationCompleted must match; the sender is the
    ''' Service1 instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub RegisterNewApplicationCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterNewApplicationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub UpdateStatusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub getinfoCompletedEventHandler(ByVal sender As Object, ByVal e As getinfoCompletedEventArgs)
    
End Namespace
