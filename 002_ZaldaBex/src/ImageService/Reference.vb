' A SOAP client for an RPC-style image service, with one operation, "transaccion", that sends
' three strings and returns one string. The synchronous call goes through Invoke. The asynchronous
' overloads go through InvokeAsync, and completion raises transaccionCompleted with a
' transaccionCompletedEventArgs whose Result rethrows any failure. The shadowed Url and
' UseDefaultCredentials properties share a flag recording whether credentials were chosen
' automatically. This lets default credentials, switched on for a localhost endpoint, be dropped
' when the URL moves to a non-local host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ImageService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceImageBinding", [Namespace]:="urn:WebServiceImage")>  _
    Partial Public Class WebServiceImage
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous call and reused for every later one.
        ''' </summary>
        Private transaccionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's automatic credential choice for a localhost endpoint
        ''' stands; setting UseDefaultCredentials makes it true for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter; the base Url is still empty here, so the
            ' setter never clears credentials on this first assignment.
            Me.Url = My.MySettings.Default.ZaldaBex_ImageService_WebServiceImage
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because that property setter marks the choice as
                ' explicit; resetting it records the choice as automatic.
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
                ' Credentials are cleared only when moving from a localhost URL to a non-local one
                ' while the choice is still automatic; a caller's own setting is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any caller assignment, even to the same value, stops the Url setter from
                ' changing credentials later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event transaccionCompleted As transaccionCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:WebServiceImageAction", RequestNamespace:="urn:WebServiceImage", ResponseNamespace:="urn:WebServiceImage")>  _
        Public Function transaccion(ByVal idtransaccion As String, ByVal password As String, ByVal imagen As String) As <System.Xml.Serialization.SoapElementAttribute("transaccionResponse")> String
            ' Arguments are sent in this order as the RPC parameters; the first element of the
            ' response holds the returned string.
            Dim results() As Object = Me.Invoke("transaccion", New Object() {idtransaccion, password, imagen})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub transaccionAsync(ByVal idtransaccion As String, ByVal password As String, ByVal imagen As String)
            Me.transaccionAsync(idtransaccion, password, imagen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub transaccionAsync(ByVal idtransaccion As String, ByVal password As String, ByVal imagen As String, ByVal userState As Object)
            If (Me.transaccionOperationCompleted Is Nothing) Then
                Me.transaccionOperationCompleted = AddressOf Me.OntransaccionOperationCompleted
            End If
            ' userState travels to the completion event and is also the key that CancelAsync uses.
            Me.InvokeAsync("transaccion", New Object() {idtransaccion, password, imagen}, Me.transaccionOperationCompleted, userState)
        End Sub
        
        Private Sub OntransaccionOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completion result and any error are discarded.
            If (Not (Me.transaccionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent transaccionCompleted(Me, New transaccionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty input counts as non-local rather than reaching the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes this constructor throw, so the Url setter and
            ' the constructor would throw as well.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class transaccionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed and is read only by Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so results is indexed only after a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub transaccionCompletedEventHandler(ByVal sender As Object, ByVal e As transaccionCompletedEventArgs)
    
End Namespace
