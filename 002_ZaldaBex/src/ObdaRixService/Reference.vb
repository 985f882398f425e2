' Calls a remote SOAP service through a client proxy built on SoapHttpClientProtocol. It exposes
' six operations: login, recargaUSSD, rechargeUSSD, queryUSSD, saveFingerPrint and guardarHuella.
' Each is a blocking method plus two event-based asynchronous overloads. A blocking call packs its
' arguments in order into an object array, passes it to Invoke and casts the first returned
' element to the declared type. An asynchronous call creates its operation's SendOrPostCallback on
' first use and passes it to InvokeAsync; when the reply arrives, that callback wraps the
' InvokeCompletedEventArgs in an operation-specific args class and raises the matching Completed
' event. The DTO classes are property bags that XmlSerializer maps to and from unqualified XML
' elements. Url and UseDefaultCredentials share a flag, so default credentials switched on for a
' local endpoint are switched off when the proxy moves elsewhere, unless a caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ObdaRixService
    
    ''' <summary>
    ''' Proxy for the binding named ObdaRixPortBinding. Each name string given to Invoke or
    ''' InvokeAsync must equal the name of the method that carries the SoapDocumentMethod attribute,
    ''' because the base class finds that method's SOAP metadata by its name. Renaming a method
    ''' without changing the string breaks the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ObdaRixPortBinding", [Namespace]:="http://ws.obdarix.com/")>  _
    Public Class ObdaRixService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds one completion callback per operation. Each is created on the first asynchronous
        ''' call of its operation and reused afterwards, so every call of that operation passes
        ''' InvokeAsync the same delegate instance.
        ''' </summary>
        Private loginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private recargaUSSDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private rechargeUSSDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private queryUSSDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private saveFingerPrintOperationCompleted As System.Threading.SendOrPostCallback
        
        Private guardarHuellaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once a caller assigns UseDefaultCredentials, or when the constructor finds
        ''' a non-local URL. While it is False, the Url setter may switch default credentials off by
        ''' itself when the address moves from local to non-local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url setter, not the base property. While the base URL
            ' is still Nothing or empty, the local-endpoint test in that setter returns False, so
            ' this only stores the configured address.
            Me.Url = Global.ZaldaBex.My.MySettings.Default.ZaldaBex_ObdaRixService_ObdaRixService
            ' A configured address whose host is localhost and whose port is 1024 or above counts
            ' as local. The proxy then sends the current user's default credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because the shadowed UseDefaultCredentials
                ' setter sets the flag to True. Resetting it here records that credentials were
                ' switched on automatically, so a later move to a non-local Url can switch them
                ' off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local configured address, the flag is set as if a caller had chosen.
                ' This stops the Url setter from ever clearing default credentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the address can undo credentials the constructor
        ''' switched on for a local endpoint.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address is local, no caller set
                ' credentials, and the new address is not local. Example: built with localhost on
                ' port 8080 (credentials on, flag False), then set to a remote host on port 443;
                ' the test passes and credentials go off before the new address is stored.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property rather than the shadowed one, so the flag stays
                    ' False and does not pretend a caller chose this value.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller, even of the current value,
        ''' marks the choice as explicit and protects it from the Url setter.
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
        
        '''<remarks/>
        Public Event loginCompleted As loginCompletedEventHandler
        
        '''<remarks/>
        Public Event recargaUSSDCompleted As recargaUSSDCompletedEventHandler
        
        '''<remarks/>
        Public Event rechargeUSSDCompleted As rechargeUSSDCompletedEventHandler
        
        '''<remarks/>
        Public Event queryUSSDCompleted As queryUSSDCompletedEventHandler
        
        '''<remarks/>
        Public Event saveFingerPrintCompleted As saveFingerPrintCompletedEventHandler
        
        '''<remarks/>
        Public Event guardarHuellaCompleted As guardarHuellaCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.obdarix.com/", ResponseNamespace:="http://ws.obdarix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function login(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal clave As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal serialHD As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> loginDTO
            ' Invoke writes the array elements in order as children of the wrapped request
            ' element, so their order must match this method's parameters. A SOAP fault or
            ' transport failure comes out of Invoke as an exception rather than a result. The
            ' returned array holds the return element at index 0.
            Dim results() As Object = Me.Invoke("login", New Object() {usuario, clave, serialHD})
            Return CType(results(0),loginDTO)
        End Function
        
        '''<remarks/>
        Public Overloads Sub loginAsync(ByVal usuario As String, ByVal clave As String, ByVal serialHD As String)
            ' Passes Nothing as userState, so calls started through this overload cannot be told
            ' apart by userState in the completed event.
            Me.loginAsync(usuario, clave, serialHD, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub loginAsync(ByVal usuario As String, ByVal clave As String, ByVal serialHD As String, ByVal userState As Object)
            ' Creates the login completion callback only on first use; every later call reuses the
            ' stored delegate.
            If (Me.loginOperationCompleted Is Nothing) Then
                Me.loginOperationCompleted = AddressOf Me.OnloginOperationCompleted
            End If
            ' Returns at once; InvokeAsync sends the request in the background. It later calls the
            ' callback through the synchronization context captured when the call started, so with
            ' a UI thread the handler runs on that thread.
            Me.InvokeAsync("login", New Object() {usuario, clave, serialHD}, Me.loginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs for every finished login call, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnloginOperationCompleted(ByVal arg As Object)
            ' loginCompletedEvent is the hidden backing field Visual Basic creates for the
            ' loginCompleted event. With no handler attached, the reply is dropped and no args
            ' object is built.
            If (Not (Me.loginCompletedEvent) Is Nothing) Then
                ' This callback is passed to InvokeAsync only in loginAsync, which supplies
                ' InvokeCompletedEventArgs, so the cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results, Error, Cancelled and UserState unchanged. Reading Result on
                ' the new args rethrows the error or reports the cancellation instead of returning
                ' a value.
                RaiseEvent loginCompleted(Me, New loginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.obdarix.com/", ResponseNamespace:="http://ws.obdarix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function recargaUSSD(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal operador As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal numero As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal valor As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal clave As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal min As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal idTransaccion As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Sends the six values as six separate child elements in this order, with valor as an
            ' integer element. The reply is read back as a single string.
            Dim results() As Object = Me.Invoke("recargaUSSD", New Object() {operador, numero, valor, clave, min, idTransaccion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub recargaUSSDAsync(ByVal operador As String, ByVal numero As String, ByVal valor As Integer, ByVal clave As String, ByVal min As String, ByVal idTransaccion As String)
            ' Passes Nothing as userState, the same as the short login overload.
            Me.recargaUSSDAsync(operador, numero, valor, clave, min, idTransaccion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub recargaUSSDAsync(ByVal operador As String, ByVal numero As String, ByVal valor As Integer, ByVal clave As String, ByVal min As String, ByVal idTransaccion As String, ByVal userState As Object)
            ' Creates the recargaUSSD callback once and keeps it in its own field, separate from
            ' the other operations.
            If (Me.recargaUSSDOperationCompleted Is Nothing) Then
                Me.recargaUSSDOperationCompleted = AddressOf Me.OnrecargaUSSDOperationCompleted
            End If
            ' The argument order here must match the blocking recargaUSSD call, because both are
            ' serialized against the same method metadata.
            Me.InvokeAsync("recargaUSSD", New Object() {operador, numero, valor, clave, min, idTransaccion}, Me.recargaUSSDOperationCompleted, userState)
        End Sub
        
        Private Sub OnrecargaUSSDOperationCompleted(ByVal arg As Object)
            ' Skips building args when no handler is attached to recargaUSSDCompleted.
            If (Not (Me.recargaUSSDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args class keeps the whole results array; its Result property later casts
                ' index 0 to String.
                RaiseEvent recargaUSSDCompleted(Me, New recargaUSSDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.obdarix.com/", ResponseNamespace:="http://ws.obdarix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function rechargeUSSD(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal request As requestRechargeDTO) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseRechargeDTO
            ' Unlike recargaUSSD, the recharge data travels as one requestRechargeDTO element
            ' named request, so all its fields are sent together.
            Dim results() As Object = Me.Invoke("rechargeUSSD", New Object() {request})
            ' Casts the return element to responseRechargeDTO; the service reports its outcome in
            ' the fields of that object, not through a separate return value.
            Return CType(results(0),responseRechargeDTO)
        End Function
        
        '''<remarks/>
        Public Overloads Sub rechargeUSSDAsync(ByVal request As requestRechargeDTO)
            ' Passes Nothing as userState.
            Me.rechargeUSSDAsync(request, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub rechargeUSSDAsync(ByVal request As requestRechargeDTO, ByVal userState As Object)
            ' Creates the rechargeUSSD callback once and reuses it.
            If (Me.rechargeUSSDOperationCompleted Is Nothing) Then
                Me.rechargeUSSDOperationCompleted = AddressOf Me.OnrechargeUSSDOperationCompleted
            End If
            ' Wraps the single DTO in a one-element array, matching the one parameter of the
            ' blocking method.
            Me.InvokeAsync("rechargeUSSD", New Object() {request}, Me.rechargeUSSDOperationCompleted, userState)
        End Sub
        
        Private Sub OnrechargeUSSDOperationCompleted(ByVal arg As Object)
            ' Nothing is built or raised when rechargeUSSDCompleted has no handler.
            If (Not (Me.rechargeUSSDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Result on these args returns a responseRechargeDTO only after checking for an
                ' error or a cancellation.
                RaiseEvent rechargeUSSDCompleted(Me, New rechargeUSSDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.obdarix.com/", ResponseNamespace:="http://ws.obdarix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queryUSSD(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal request As requestRechargeDTO) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseRechargeDTO
            ' Takes the same request type as rechargeUSSD and returns the same response type; only
            ' the operation name sent differs.
            Dim results() As Object = Me.Invoke("queryUSSD", New Object() {request})
            Return CType(results(0),responseRechargeDTO)
        End Function
        
        '''<remarks/>
        Public Overloads Sub queryUSSDAsync(ByVal request As requestRechargeDTO)
            ' Passes Nothing as userState.
            Me.queryUSSDAsync(request, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub queryUSSDAsync(ByVal request As requestRechargeDTO, ByVal userState As Object)
            ' Creates the queryUSSD callback once and reuses it.
            If (Me.queryUSSDOperationCompleted Is Nothing) Then
                Me.queryUSSDOperationCompleted = AddressOf Me.OnqueryUSSDOperationCompleted
            End If
            ' Sends one DTO element, as the blocking queryUSSD does.
            Me.InvokeAsync("queryUSSD", New Object() {request}, Me.queryUSSDOperationCompleted, userState)
        End Sub
        
        Private Sub OnqueryUSSDOperationCompleted(ByVal arg As Object)
            ' Skips the event when queryUSSDCompleted has no handler.
            If (Not (Me.queryUSSDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args carry the same response type as rechargeUSSD but are a separate class,
                ' so handlers of the two events are not interchangeable.
                RaiseEvent queryUSSDCompleted(Me, New queryUSSDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.obdarix.com/", ResponseNamespace:="http://ws.obdarix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function saveFingerPrint(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal cedula As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal finger() As Byte) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Boolean
            ' finger is written as base64Binary text. Because the element is nullable, a Nothing
            ' array is sent as an element marked xsi:nil instead of being left out.
            Dim results() As Object = Me.Invoke("saveFingerPrint", New Object() {cedula, finger})
            ' Unboxes the service's Boolean return from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub saveFingerPrintAsync(ByVal cedula As String, ByVal finger() As Byte)
            ' Passes Nothing as userState.
            Me.saveFingerPrintAsync(cedula, finger, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub saveFingerPrintAsync(ByVal cedula As String, ByVal finger() As Byte, ByVal userState As Object)
            ' Creates the saveFingerPrint callback once and reuses it.
            If (Me.saveFingerPrintOperationCompleted Is Nothing) Then
                Me.saveFingerPrintOperationCompleted = AddressOf Me.OnsaveFingerPrintOperationCompleted
            End If
            ' Sends cedula before finger, the order of the blocking method's parameters.
            Me.InvokeAsync("saveFingerPrint", New Object() {cedula, finger}, Me.saveFingerPrintOperationCompleted, userState)
        End Sub
        
        Private Sub OnsaveFingerPrintOperationCompleted(ByVal arg As Object)
            ' Skips the event when saveFingerPrintCompleted has no handler.
            If (Not (Me.saveFingerPrintCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome is read through Result, which throws first if the call
                ' failed or was cancelled.
                RaiseEvent saveFingerPrintCompleted(Me, New saveFingerPrintCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.obdarix.com/", ResponseNamespace:="http://ws.obdarix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function guardarHuella(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal transaccion As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal cedula As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal finger() As Byte) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Boolean
            ' The same upload as saveFingerPrint with a leading transaccion string. The array
            ' order transaccion, cedula, finger must match the parameters.
            Dim results() As Object = Me.Invoke("guardarHuella", New Object() {transaccion, cedula, finger})
            ' Unboxes the Boolean returned by the service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub guardarHuellaAsync(ByVal transaccion As String, ByVal cedula As String, ByVal finger() As Byte)
            ' Passes Nothing as userState.
            Me.guardarHuellaAsync(transaccion, cedula, finger, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub guardarHuellaAsync(ByVal transaccion As String, ByVal cedula As String, ByVal finger() As Byte, ByVal userState As Object)
            ' Creates the guardarHuella callback once and reuses it.
            If (Me.guardarHuellaOperationCompleted Is Nothing) Then
                Me.guardarHuellaOperationCompleted = AddressOf Me.OnguardarHuellaOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking guardarHuella.
            Me.InvokeAsync("guardarHuella", New Object() {transaccion, cedula, finger}, Me.guardarHuellaOperationCompleted, userState)
        End Sub
        
        Private Sub OnguardarHuellaOperationCompleted(ByVal arg As Object)
            ' Skips the event when guardarHuellaCompleted has no handler.
            If (Not (Me.guardarHuellaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion data unchanged to guardarHuellaCompletedEventArgs.
                RaiseEvent guardarHuellaCompleted(Me, New guardarHuellaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Passes the request to the base class, which cancels the pending call started with
            ' this userState. That call's completion event then reports Cancelled, and its Result
            ' throws instead of returning.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local endpoint: the host must equal localhost,
        ''' ignoring case, and the port must be 1024 or more.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the shared empty string instance return False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing text that is not an absolute URI throws UriFormatException, which escapes
            ' from the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: host LocalHost on port 8080 gives True. localhost with no port over http
            ' gives False, since the port defaults to 80. A numeric loopback address gives False,
            ' because only the host text is compared.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.obdarix.com/")>  _
    Public Class loginDTO
        
        ''' <summary>
        ''' Backing fields for the login reply. XmlSerializer fills them through the public
        ''' properties, so a field whose element is absent keeps its default: Nothing for strings,
        ''' False for estado, 0 for port.
        ''' </summary>
        Private claveField As String
        
        Private comercioField As String
        
        Private estadoField As Boolean
        
        Private hostField As String
        
        Private idUsuarioField As String
        
        Private messageField As String
        
        Private nombreField As String
        
        Private portField As Integer
        
        Private puntodeventaField As String
        
        Private serialHDField As String
        
        Private terminalField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property clave() As String
            Get
                Return Me.claveField
            End Get
            Set
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property comercio() As String
            Get
                Return Me.comercioField
            End Get
            Set
                Me.comercioField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property estado() As Boolean
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property host() As String
            Get
                Return Me.hostField
            End Get
            Set
                Me.hostField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property idUsuario() As String
            Get
                Return Me.idUsuarioField
            End Get
            Set
                Me.idUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property port() As Integer
            Get
                ' port is an Integer, so the reply element must hold a whole number within 32
                ' bits; otherwise reading the whole reply fails.
                Return Me.portField
            End Get
            Set
                Me.portField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property puntodeventa() As String
            Get
                Return Me.puntodeventaField
            End Get
            Set
                Me.puntodeventaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property serialHD() As String
            Get
                Return Me.serialHDField
            End Get
            Set
                Me.serialHDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property terminal() As String
            Get
                Return Me.terminalField
            End Get
            Set
                Me.terminalField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.obdarix.com/")>  _
    Public Class responseRechargeDTO
        
        ''' <summary>
        ''' Fields of the reply shared by rechargeUSSD and queryUSSD. saldo is a 64-bit Long, so
        ''' values beyond the Integer range still deserialize.
        ''' </summary>
        Private errorField As String
        
        Private idTransaccionField As String
        
        Private responseCodeField As String
        
        Private saldoField As Long
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [error]() As String
            Get
                ' The property is written [error] because Error is a Visual Basic keyword. The
                ' brackets do not change the XML element name, which stays error.
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property idTransaccion() As String
            Get
                Return Me.idTransaccionField
            End Get
            Set
                Me.idTransaccionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property responseCode() As String
            Get
                Return Me.responseCodeField
            End Get
            Set
                Me.responseCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property saldo() As Long
            Get
                Return Me.saldoField
            End Get
            Set
                Me.saldoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.obdarix.com/")>  _
    Public Class requestRechargeDTO
        
        ''' <summary>
        ''' Request fields shared by rechargeUSSD and queryUSSD. valor, clave, min, numero and
        ''' operador match recargaUSSD's parameters by name; this class has a trace field and no
        ''' idTransaccion.
        ''' </summary>
        Private claveField As String
        
        Private minField As String
        
        Private numeroField As String
        
        Private operadorField As String
        
        Private traceField As String
        
        ''' <summary>
        ''' valor is an Integer value type, so a request that never sets it still sends 0 rather
        ''' than leaving the element out.
        ''' </summary>
        Private valorField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property clave() As String
            Get
                Return Me.claveField
            End Get
            Set
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property min() As String
            Get
                Return Me.minField
            End Get
            Set
                Me.minField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property numero() As String
            Get
                Return Me.numeroField
            End Get
            Set
                Me.numeroField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property operador() As String
            Get
                Return Me.operadorField
            End Get
            Set
                Me.operadorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property trace() As String
            Get
                Return Me.traceField
            End Get
            Set
                Me.traceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property valor() As Integer
            Get
                Return Me.valorField
            End Get
            Set
                Me.valorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class loginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the whole Results array from InvokeCompletedEventArgs, of which only index 0 is
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly builds these args; here that is the
        ''' proxy's completion callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As loginDTO
            Get
                ' Throws a TargetInvocationException wrapping the call's error, or an
                ' InvalidOperationException if the call was cancelled. The cast below therefore
                ' runs only after a successful reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),loginDTO)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class recargaUSSDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results array as received, as every completed-args class here does.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Checks for an error or a cancellation before casting, so a failed recargaUSSD
                ' call never yields a string.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class rechargeUSSDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a rechargeUSSD call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As responseRechargeDTO
            Get
                ' The same check runs on every read of Result, so a handler may read it more than
                ' once and gets the same outcome each time.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),responseRechargeDTO)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queryUSSDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a queryUSSD call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As responseRechargeDTO
            Get
                ' Throws for a failed or cancelled query before returning the response object.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),responseRechargeDTO)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class saveFingerPrintCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a saveFingerPrint call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Boolean unboxes the service's answer. It is reached only when the call
                ' neither failed nor was cancelled.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class guardarHuellaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a guardarHuella call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Guards the unboxing below, so an error or a cancellation surfaces as an
                ' exception rather than as a False result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub loginCompletedEventHandler(ByVal sender As Object, ByVal e As loginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub queryUSSDCompletedEventHandler(ByVal sender As Object, ByVal e As queryUSSDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub guardarHuellaCompletedEventHandler(ByVal sender As Object, ByVal e As guardarHuellaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub recargaUSSDCompletedEventHandler(ByVal sender As Object, ByVal e As recargaUSSDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub rechargeUSSDCompletedEventHandler(ByVal sender As Object, ByVal e As rechargeUSSDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub saveFingerPrintCompletedEventHandler(ByVal sender As Object, ByVal e As saveFingerPrintCompletedEventArgs)
    
End Namespace
