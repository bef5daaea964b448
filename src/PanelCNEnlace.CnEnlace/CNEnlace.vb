Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The binding name and namespace must match the service description. The SOAP action and the
''' request and response namespaces on every method below use this same namespace.
''' DebuggerStepThrough makes stepping into any member of this class skip its body, and
''' DesignerCategory("code") makes the designer open the file as code rather than as a
''' component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="CNEnlaceSoap", [Namespace]:="http://tempuri.org/")>  _
Public Class CNEnlace
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' One callback per operation, left as Nothing until that operation's first asynchronous
    ''' call.
    ''' </summary>
    Private TestOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Filled by GetTotalWsAsync the first time it runs. From then on, every asynchronous
    ''' GetTotalWs request on this client passes the same delegate to InvokeAsync.
    ''' </summary>
    Private GetTotalWsOperationCompleted As System.Threading.SendOrPostCallback

    Private PutTotalWsOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaReferenciaOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaCuentaOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaCuentaTituloOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaDatosCuentaOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaExtractoOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaAcumuladosOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaCarpetasOperationCompleted As System.Threading.SendOrPostCallback

    Private ComprobarNSerieUsuariosOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaEmpresasOperationCompleted As System.Threading.SendOrPostCallback

    Private BorrarAsientoOperationCompleted As System.Threading.SendOrPostCallback

    Private AdjuntarPDFAsientoOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaTiposIvaOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaCentrosCostoOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaCanalesOperationCompleted As System.Threading.SendOrPostCallback

    Private ConsultaDiariosOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoGlobalConsultarOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' ArchivoGlobalEditar2 and ArchivoGlobalEditar keep separate callback fields. Their
    ''' completions therefore reach separate events, and a handler on one never receives results of
    ''' the other.
    ''' </summary>
    Private ArchivoGlobalEditar2OperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoGlobalEditarOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoGlobalNuevoRegistroOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoGlobalAnularRegistroOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoConsultarOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoEditar2OperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoEditarOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoNuevoRegistroOperationCompleted As System.Threading.SendOrPostCallback

    Private ArchivoAnularRegistroOperationCompleted As System.Threading.SendOrPostCallback

    Private LoginUsuariosWebOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Backs IDAsync. It stays Nothing on a client that only ever calls ID in its blocking form.
    ''' </summary>
    Private IDOperationCompleted As System.Threading.SendOrPostCallback

    Private CNWebServiceOperationCompleted As System.Threading.SendOrPostCallback

    Private GrabarContaSecOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' GrabarContaSec3 and GrabarContaSec2 have identical parameter lists but separate callback
    ''' fields, which keeps their asynchronous results apart.
    ''' </summary>
    Private GrabarContaSec3OperationCompleted As System.Threading.SendOrPostCallback

    Private GrabarContaSec2OperationCompleted As System.Threading.SendOrPostCallback

    Private ProgresoContaSecOperationCompleted As System.Threading.SendOrPostCallback

    Private GrabarPlanSecOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SetIPAsync, filled on its first call in the same way as the fields above.
    ''' </summary>
    Private SetIPOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' True once the caller has assigned UseDefaultCredentials, or when construction started
    ''' with a non-local address. While it is False, the Url setter may clear default
    ''' credentials.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean

    ''' <summary>
    ''' After this constructor, the flag and UseDefaultCredentials depend only on the configured
    ''' address. With a localhost address on port 8080, UseDefaultCredentials ends up True and the
    ''' flag False. With any other host, UseDefaultCredentials keeps the base value and the flag
    ''' ends up True.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs first, so MyBase.Url and MyBase.UseDefaultCredentials are
        ' ready when the shadowing Url setter reads and writes them on the next line.
        MyBase.New
        ' Assigned through Me.Url, so the shadowing setter runs. It has to come before the
        ' credential decision so that the decision sees the configured address. A malformed
        ' relative address in the setting makes the Uri constructor throw here, and
        ' construction fails.
        Me.Url = My.MySettings.Default.PanelCNEnlace_net_conta_www_CNEnlace
        ' The address is read back through the shadowing getter, which returns MyBase.Url, so the
        ' test sees exactly the value the setter just stored.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Goes through the shadowing property, which sets
            ' useDefaultCredentialsSetExplicitly to True. The next line must come after this
            ' one to put the flag back to False and record that the choice came from the
            ' address.
            Me.UseDefaultCredentials = true
            ' False means default credentials were switched on only because the address is
            ' local. That lets a later move to a non-local Url switch them off again.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a non-local address the flag is set as though the caller had chosen. From
            ' then on, Url changes never alter UseDefaultCredentials by themselves.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub

    ''' <summary>
    ''' Shadows rather than overrides. Code that holds this object through a
    ''' SoapHttpClientProtocol or other base type reference reaches the base property and skips
    ''' the credential handling below.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Reads the base address directly; the shadow only adds behaviour on assignment.
            Return MyBase.Url
        End Get
        Set
            ' Credentials are cleared only when all three tests pass: the old address is local,
            ' the caller never chose credentials, and the new address is not local. Example: a
            ' client built with localhost on port 8080 and then given a remote host gives True,
            ' True, True, and default credentials are switched off. Setting Url back to localhost
            ' later does not switch them on again, because this setter only ever clears them. The
            ' new value is parsed only when the first two tests pass; otherwise it is stored
            ' without being checked here.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes to MyBase directly so useDefaultCredentialsSetExplicitly stays False.
                ' Going through Me would mark the change as the caller's own choice and stop
                ' any later automatic switching.
                MyBase.UseDefaultCredentials = false
            End If
            ' Assigned after the test because the test needs the old address, which is still
            ' in MyBase.Url until this line.
            MyBase.Url = value
        End Set
    End Property

    ''' <summary>
    ''' Shadowing property. Any assignment, even of the value already in place, counts as an
    ''' explicit choice, and after it Url changes no longer touch credentials. Assignments made
    ''' through a base type reference bypass this flag.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' Reads the base value. An assignment made through a base-type reference shows up here
            ' even though it left the flag untouched.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' With True, the base protocol sends the process's default network credentials with
            ' each request; with False, it stops doing so.
            MyBase.UseDefaultCredentials = value
            ' Set after the base assignment; the constructor depends on this, because it
            ' resets the flag straight after calling this setter.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property

    ''' <summary>
    ''' Completion events for the asynchronous forms. A handler must be attached before the call
    ''' finishes, or that result is dropped.
    ''' </summary>
    Public Event TestCompleted As TestCompletedEventHandler

    ''' <summary>
    ''' Raised by OnGetTotalWsOperationCompleted. Every attached handler receives the same arguments
    ''' object, with this client as sender.
    ''' </summary>
    Public Event GetTotalWsCompleted As GetTotalWsCompletedEventHandler

    Public Event PutTotalWsCompleted As PutTotalWsCompletedEventHandler

    Public Event ConsultaReferenciaCompleted As ConsultaReferenciaCompletedEventHandler

    Public Event ConsultaCuentaCompleted As ConsultaCuentaCompletedEventHandler

    Public Event ConsultaCuentaTituloCompleted As ConsultaCuentaTituloCompletedEventHandler

    Public Event ConsultaDatosCuentaCompleted As ConsultaDatosCuentaCompletedEventHandler

    Public Event ConsultaExtractoCompleted As ConsultaExtractoCompletedEventHandler

    Public Event ConsultaAcumuladosCompleted As ConsultaAcumuladosCompletedEventHandler

    Public Event ConsultaCarpetasCompleted As ConsultaCarpetasCompletedEventHandler

    Public Event ComprobarNSerieUsuariosCompleted As ComprobarNSerieUsuariosCompletedEventHandler

    Public Event ConsultaEmpresasCompleted As ConsultaEmpresasCompletedEventHandler

    Public Event BorrarAsientoCompleted As BorrarAsientoCompletedEventHandler

    Public Event AdjuntarPDFAsientoCompleted As AdjuntarPDFAsientoCompletedEventHandler

    Public Event ConsultaTiposIvaCompleted As ConsultaTiposIvaCompletedEventHandler

    Public Event ConsultaCentrosCostoCompleted As ConsultaCentrosCostoCompletedEventHandler

    Public Event ConsultaCanalesCompleted As ConsultaCanalesCompletedEventHandler

    Public Event ConsultaDiariosCompleted As ConsultaDiariosCompletedEventHandler

    Public Event ArchivoGlobalConsultarCompleted As ArchivoGlobalConsultarCompletedEventHandler

    Public Event ArchivoGlobalEditar2Completed As ArchivoGlobalEditar2CompletedEventHandler

    Public Event ArchivoGlobalEditarCompleted As ArchivoGlobalEditarCompletedEventHandler

    Public Event ArchivoGlobalNuevoRegistroCompleted As ArchivoGlobalNuevoRegistroCompletedEventHandler

    Public Event ArchivoGlobalAnularRegistroCompleted As ArchivoGlobalAnularRegistroCompletedEventHandler

    Public Event ArchivoConsultarCompleted As ArchivoConsultarCompletedEventHandler

    Public Event ArchivoEditar2Completed As ArchivoEditar2CompletedEventHandler

    Public Event ArchivoEditarCompleted As ArchivoEditarCompletedEventHandler

    Public Event ArchivoNuevoRegistroCompleted As ArchivoNuevoRegistroCompletedEventHandler

    Public Event ArchivoAnularRegistroCompleted As ArchivoAnularRegistroCompletedEventHandler

    Public Event LoginUsuariosWebCompleted As LoginUsuariosWebCompletedEventHandler

    ''' <summary>
    ''' IDCompleted pairs with IDAsync. Attaching a handler has no effect on blocking ID calls,
    ''' which return their result directly.
    ''' </summary>
    Public Event IDCompleted As IDCompletedEventHandler

    Public Event CNWebServiceCompleted As CNWebServiceCompletedEventHandler

    Public Event GrabarContaSecCompleted As GrabarContaSecCompletedEventHandler

    Public Event GrabarContaSec3Completed As GrabarContaSec3CompletedEventHandler

    Public Event GrabarContaSec2Completed As GrabarContaSec2CompletedEventHandler

    Public Event ProgresoContaSecCompleted As ProgresoContaSecCompletedEventHandler

    Public Event GrabarPlanSecCompleted As GrabarPlanSecCompletedEventHandler

    ''' <summary>
    ''' SetIPCompleted is raised only for calls started through SetIPAsync, never for the blocking
    ''' SetIP.
    ''' </summary>
    Public Event SetIPCompleted As SetIPCompletedEventHandler

    ''' <summary>
    ''' Blocking round trip of one string. In the wrapped literal style, the body holds one element
    ''' named after the operation, with a Value child inside it. The calling thread waits until the
    ''' reply is parsed or Invoke throws.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Test", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Test(ByVal Value As String) As String
        ' Invoke finds the SOAP description by the method name it is given, so this string
        ' must stay equal to the name of this function. In the wrapped literal style, the
        ' parameter names become the XML element names of the request, so renaming Value
        ' changes the message the service receives.
        Dim results() As Object = Me.Invoke("Test", New Object() {Value})
        ' Every operation in this class returns a single string taken from the first result
        ' slot. A SOAP fault or a transport failure comes out of Invoke as an exception, and
        ' then nothing is returned.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Returns at once. The answer arrives only through TestCompleted, and it is lost if no
    ''' handler is attached when the call finishes.
    ''' </summary>
    Public Overloads Sub TestAsync(ByVal Value As String)
        ' Forwards Nothing as userState. Every completion of a call made this way then reports
        ' Nothing in UserState, so such calls cannot be told apart by it.
        Me.TestAsync(Value, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form. userState is handed back unchanged in the completion arguments, and
    ''' it is also the key CancelAsync uses to find this call.
    ''' </summary>
    Public Overloads Sub TestAsync(ByVal Value As String, ByVal userState As Object)
        ' The callback delegate is built on the first asynchronous call and reused by every
        ' later call to this operation.
        If (Me.TestOperationCompleted Is Nothing) Then
            ' The delegate is bound to this instance, which is why completions name this client as
            ' sender. A client used only synchronously never creates it.
            Me.TestOperationCompleted = AddressOf Me.OnTestOperationCompleted
        End If
        ' The request is built from the description of the blocking Test method. The array
        ' must therefore list the values in that method's parameter order.
        Me.InvokeAsync("Test", New Object() {Value}, Me.TestOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Callback the base class runs when a TestAsync call ends, whether it succeeded, failed or was
    ''' cancelled; arg carries that outcome.
    ''' </summary>
    Private Sub OnTestOperationCompleted(ByVal arg As Object)
        ' TestCompletedEvent is the backing field Visual Basic creates for the event. With no
        ' handler attached, the outcome is discarded, including any error, and no event
        ' arguments are built.
        If (Not (Me.TestCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes an InvokeCompletedEventArgs to this callback, so the cast does
            ' not fail. It gives access to the result array, the error and the cancellation flag.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed on unchanged. In the
            ' event-based pattern the event is raised on the synchronization context captured
            ' when the call started, such as the UI thread of a forms application.
            RaiseEvent TestCompleted(Me, New TestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Five strings, blocking. The client keeps no login state of its own, so credentials travel as
    ''' arguments on every call that needs them. The thread waits until the reply is parsed or
    ''' Invoke throws, for example on a timeout or a SOAP fault.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTotalWs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTotalWs(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaClave As String) As String
        ' Five strings sent in the order Usuario, Password, Carpeta, Empresa, LaClave. Because
        ' every argument is a string, swapping two still compiles, but each value then travels
        ' under the other element's name.
        Dim results() As Object = Me.Invoke("GetTotalWs", New Object() {Usuario, Password, Carpeta, Empresa, LaClave})
        ' When the first result slot holds Nothing, CType gives Nothing. Callers should not assume
        ' a non-empty string comes back.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Convenience overload that forwards to the full one with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetTotalWsAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaClave As String)
        ' The five strings pass through in the same order, with Nothing added as the sixth
        ' argument.
        Me.GetTotalWsAsync(Usuario, Password, Carpeta, Empresa, LaClave, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form. It returns as soon as the request is started and reports only
    ''' through GetTotalWsCompleted.
    ''' </summary>
    Public Overloads Sub GetTotalWsAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaClave As String, ByVal userState As Object)
        ' Checked on every call; only the first asynchronous GetTotalWs call on this instance
        ' finds the field empty.
        If (Me.GetTotalWsOperationCompleted Is Nothing) Then
            ' Created once and kept, so later calls on this instance pass the same delegate.
            Me.GetTotalWsOperationCompleted = AddressOf Me.OnGetTotalWsOperationCompleted
        End If
        ' The array is serialized against the description of the blocking GetTotalWs, so its order
        ' must match that method's parameters exactly.
        Me.InvokeAsync("GetTotalWs", New Object() {Usuario, Password, Carpeta, Empresa, LaClave}, Me.GetTotalWsOperationCompleted, userState)
    End Sub

    Private Sub OnGetTotalWsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetTotalWsCompletedEvent) Is Nothing) Then
            ' The arguments object comes from the base class; only the four values passed below
            ' are taken from it.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState reach the handler unchanged. The handler
            ' should check Error and Cancelled before reading the result.
            RaiseEvent GetTotalWsCompleted(Me, New GetTotalWsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same five-slot layout as GetTotalWs, except that the fifth element is named Parametros
    ''' instead of LaClave, so the service sees a different element there.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PutTotalWs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PutTotalWs(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Parametros As String) As String
        ' Parametros is sent as one string in whatever format the service expects. XML
        ' serialization escapes characters such as < and &, so the text arrives exactly as
        ' given.
        Dim results() As Object = Me.Invoke("PutTotalWs", New Object() {Usuario, Password, Carpeta, Empresa, Parametros})
        ' The reply text is returned without parsing. Any status the service encodes in it has to
        ' be read by the caller.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Shortcut form. A caller that wants to cancel this call later needs the overload that takes
    ''' userState.
    ''' </summary>
    Public Overloads Sub PutTotalWsAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Parametros As String)
        ' Forwards Nothing as userState, like the other shortcut overloads.
        Me.PutTotalWsAsync(Usuario, Password, Carpeta, Empresa, Parametros, Nothing)
    End Sub

    ''' <summary>
    ''' Full form. userState comes back in the completion arguments and lets CancelAsync target this
    ''' call.
    ''' </summary>
    Public Overloads Sub PutTotalWsAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Parametros As String, ByVal userState As Object)
        If (Me.PutTotalWsOperationCompleted Is Nothing) Then
            ' Cached after the first PutTotalWsAsync call and reused by later ones.
            Me.PutTotalWsOperationCompleted = AddressOf Me.OnPutTotalWsOperationCompleted
        End If
        ' Parametros goes last, mirroring the blocking method, so the request matches what
        ' PutTotalWs would send.
        Me.InvokeAsync("PutTotalWs", New Object() {Usuario, Password, Carpeta, Empresa, Parametros}, Me.PutTotalWsOperationCompleted, userState)
    End Sub

    Private Sub OnPutTotalWsOperationCompleted(ByVal arg As Object)
        ' Checks the event's backing field, so handlers must be attached before the reply arrives.
        If (Not (Me.PutTotalWsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All handlers attached to PutTotalWsCompleted receive the same arguments object, with
            ' this client as sender.
            RaiseEvent PutTotalWsCompleted(Me, New PutTotalWsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Five strings. LaReferencia is sent as text exactly as given; no trimming, padding or case
    ''' change happens in this client.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaReferencia(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaReferencia As String) As String
        ' LaReferencia goes in the fifth position, after the credentials, folder and company,
        ' which every per-company operation here places in the same order.
        Dim results() As Object = Me.Invoke("ConsultaReferencia", New Object() {Usuario, Password, Carpeta, Empresa, LaReferencia})
        ' Returns the service's text as is. No content of the reply is checked or turned into an
        ' exception here.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaReferenciaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaReferencia As String)
        ' Shortcut with Nothing as userState.
        Me.ConsultaReferenciaAsync(Usuario, Password, Carpeta, Empresa, LaReferencia, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form. It returns before the service answers.
    ''' </summary>
    Public Overloads Sub ConsultaReferenciaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaReferencia As String, ByVal userState As Object)
        If (Me.ConsultaReferenciaOperationCompleted Is Nothing) Then
            ' The field stays Nothing until the first ConsultaReferenciaAsync call creates the
            ' delegate.
            Me.ConsultaReferenciaOperationCompleted = AddressOf Me.OnConsultaReferenciaOperationCompleted
        End If
        ' Same order as the blocking method. Inserting a value would shift every later element
        ' name by one place.
        Me.InvokeAsync("ConsultaReferencia", New Object() {Usuario, Password, Carpeta, Empresa, LaReferencia}, Me.ConsultaReferenciaOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaReferenciaOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaReferenciaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the base completion data in ConsultaReferenciaCompletedEventArgs and raises it
            ' once for all attached handlers.
            RaiseEvent ConsultaReferenciaCompleted(Me, New ConsultaReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Six strings: the four context values, then Cuenta and Nif, each serialized as its own
    ''' element named after the parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaCuenta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaCuenta(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Nif As String) As String
        ' Cuenta and Nif are both sent every time. ConsultaCuentaTitulo has the same shape
        ' with Titulo last, so the two can be confused without a compile error.
        Dim results() As Object = Me.Invoke("ConsultaCuenta", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta, Nif})
        ' The caller receives the service's text unchanged. Its layout is set by the service, not
        ' by this client.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaCuentaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Nif As String)
        ' Forwards with Nothing as userState.
        Me.ConsultaCuentaAsync(Usuario, Password, Carpeta, Empresa, Cuenta, Nif, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form of ConsultaCuenta. Its result arrives only through
    ''' ConsultaCuentaCompleted.
    ''' </summary>
    Public Overloads Sub ConsultaCuentaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Nif As String, ByVal userState As Object)
        If (Me.ConsultaCuentaOperationCompleted Is Nothing) Then
            ' Stored so that repeated ConsultaCuentaAsync calls share one delegate.
            Me.ConsultaCuentaOperationCompleted = AddressOf Me.OnConsultaCuentaOperationCompleted
        End If
        ' Cuenta fifth and Nif sixth, matching the blocking ConsultaCuenta signature.
        Me.InvokeAsync("ConsultaCuenta", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta, Nif}, Me.ConsultaCuentaOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaCuentaOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaCuentaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The sender is this client, so a handler shared by several instances can tell which
            ' one finished.
            RaiseEvent ConsultaCuentaCompleted(Me, New ConsultaCuentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Has its own SOAP action, separate from ConsultaCuenta, so the service routes it to a
    ''' different operation even though only the last parameter name differs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaCuentaTitulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaCuentaTitulo(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Titulo As String) As String
        ' Titulo takes the sixth position, where ConsultaCuenta sends Nif.
        Dim results() As Object = Me.Invoke("ConsultaCuentaTitulo", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta, Titulo})
        ' Returns the first result slot cast to String, in the same way as ConsultaCuenta.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaCuentaTituloAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Titulo As String)
        ' Shortcut with Nothing as userState.
        Me.ConsultaCuentaTituloAsync(Usuario, Password, Carpeta, Empresa, Cuenta, Titulo, Nothing)
    End Sub

    Public Overloads Sub ConsultaCuentaTituloAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Titulo As String, ByVal userState As Object)
        If (Me.ConsultaCuentaTituloOperationCompleted Is Nothing) Then
            ' A separate field from the ConsultaCuenta callback, so the two lookups raise separate
            ' events.
            Me.ConsultaCuentaTituloOperationCompleted = AddressOf Me.OnConsultaCuentaTituloOperationCompleted
        End If
        ' Titulo has to stay sixth, because the serializer names it after the blocking method's
        ' sixth parameter.
        Me.InvokeAsync("ConsultaCuentaTitulo", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta, Titulo}, Me.ConsultaCuentaTituloOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaCuentaTituloOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaCuentaTituloCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ConsultaCuentaTituloCompleted only; handlers on ConsultaCuentaCompleted never
            ' see this result.
            RaiseEvent ConsultaCuentaTituloCompleted(Me, New ConsultaCuentaTituloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Five strings, with Nif as the only value after folder and company.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaDatosCuenta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaDatosCuenta(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Nif As String) As String
        ' Only Nif identifies the account here; no account code is sent.
        Dim results() As Object = Me.Invoke("ConsultaDatosCuenta", New Object() {Usuario, Password, Carpeta, Empresa, Nif})
        ' Whatever the service sends back for that Nif is returned. An unknown Nif is not detected
        ' in this client.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaDatosCuentaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Nif As String)
        ' Forwards to the full overload with Nothing as userState.
        Me.ConsultaDatosCuentaAsync(Usuario, Password, Carpeta, Empresa, Nif, Nothing)
    End Sub

    Public Overloads Sub ConsultaDatosCuentaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Nif As String, ByVal userState As Object)
        If (Me.ConsultaDatosCuentaOperationCompleted Is Nothing) Then
            ' First-use creation of this operation's callback.
            Me.ConsultaDatosCuentaOperationCompleted = AddressOf Me.OnConsultaDatosCuentaOperationCompleted
        End If
        ' Nif fifth, as in the blocking method.
        Me.InvokeAsync("ConsultaDatosCuenta", New Object() {Usuario, Password, Carpeta, Empresa, Nif}, Me.ConsultaDatosCuentaOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaDatosCuentaOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaDatosCuentaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Any exception the request raised is placed in Error here instead of being thrown, so
            ' the handler has to look for it.
            RaiseEvent ConsultaDatosCuentaCompleted(Me, New ConsultaDatosCuentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Seven strings: context, Cuenta, then the two dates. Swapping FechaInicial and FechaFinal
    ''' still compiles, and each date is then sent under the other's element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaExtracto", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaExtracto(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal FechaInicial As String, ByVal FechaFinal As String) As String
        ' FechaInicial and FechaFinal are strings, so no date formatting or culture conversion
        ' happens in this client. The caller must produce the text the service expects.
        Dim results() As Object = Me.Invoke("ConsultaExtracto", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta, FechaInicial, FechaFinal})
        ' The whole reply is one string, so all of it is in memory before the caller sees any
        ' part.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaExtractoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal FechaInicial As String, ByVal FechaFinal As String)
        ' Forwards Nothing as userState.
        Me.ConsultaExtractoAsync(Usuario, Password, Carpeta, Empresa, Cuenta, FechaInicial, FechaFinal, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form. Giving each call its own userState lets the handler match each
    ''' extract to the request that asked for it.
    ''' </summary>
    Public Overloads Sub ConsultaExtractoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal FechaInicial As String, ByVal FechaFinal As String, ByVal userState As Object)
        If (Me.ConsultaExtractoOperationCompleted Is Nothing) Then
            ' Delegate built once per client instance.
            Me.ConsultaExtractoOperationCompleted = AddressOf Me.OnConsultaExtractoOperationCompleted
        End If
        ' The dates go out as the same strings the caller passed in.
        Me.InvokeAsync("ConsultaExtracto", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta, FechaInicial, FechaFinal}, Me.ConsultaExtractoOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaExtractoOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaExtractoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Cancelled tells the handler whether CancelAsync stopped this call before it
            ' finished.
            RaiseEvent ConsultaExtractoCompleted(Me, New ConsultaExtractoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Five strings, with Cuenta fifth. Same shape as ConsultaDatosCuenta, but with a different
    ''' fifth element name and SOAP action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaAcumulados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaAcumulados(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String) As String
        ' Cuenta is the only selector after the credentials, folder and company.
        Dim results() As Object = Me.Invoke("ConsultaAcumulados", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta})
        ' Returns the service text unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaAcumuladosAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String)
        ' Nothing becomes the userState.
        Me.ConsultaAcumuladosAsync(Usuario, Password, Carpeta, Empresa, Cuenta, Nothing)
    End Sub

    Public Overloads Sub ConsultaAcumuladosAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal userState As Object)
        If (Me.ConsultaAcumuladosOperationCompleted Is Nothing) Then
            ' Cached delegate for ConsultaAcumuladosAsync.
            Me.ConsultaAcumuladosOperationCompleted = AddressOf Me.OnConsultaAcumuladosOperationCompleted
        End If
        ' Cuenta last, matching the blocking signature.
        Me.InvokeAsync("ConsultaAcumulados", New Object() {Usuario, Password, Carpeta, Empresa, Cuenta}, Me.ConsultaAcumuladosOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaAcumuladosOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaAcumuladosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds ConsultaAcumuladosCompletedEventArgs from the four values the base class
            ' reports.
            RaiseEvent ConsultaAcumuladosCompleted(Me, New ConsultaAcumuladosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Two-string request holding only Usuario and Password, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaCarpetas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaCarpetas(ByVal Usuario As String, ByVal Password As String) As String
        ' Only the credentials are sent; this call needs no folder or company, which makes it
        ' usable before either is chosen.
        Dim results() As Object = Me.Invoke("ConsultaCarpetas", New Object() {Usuario, Password})
        ' The reply is a single string for the caller to parse.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaCarpetasAsync(ByVal Usuario As String, ByVal Password As String)
        ' Forwards Nothing as userState.
        Me.ConsultaCarpetasAsync(Usuario, Password, Nothing)
    End Sub

    ''' <summary>
    ''' Full form: the two credentials plus the userState that CancelAsync can use.
    ''' </summary>
    Public Overloads Sub ConsultaCarpetasAsync(ByVal Usuario As String, ByVal Password As String, ByVal userState As Object)
        If (Me.ConsultaCarpetasOperationCompleted Is Nothing) Then
            ' Created on the first asynchronous call.
            Me.ConsultaCarpetasOperationCompleted = AddressOf Me.OnConsultaCarpetasOperationCompleted
        End If
        ' Just the two credential strings, in the blocking method's order.
        Me.InvokeAsync("ConsultaCarpetas", New Object() {Usuario, Password}, Me.ConsultaCarpetasOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaCarpetasOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaCarpetasCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ConsultaCarpetasCompleted with this client as sender.
            RaiseEvent ConsultaCarpetasCompleted(Me, New ConsultaCarpetasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Three strings. Nserie is sent as text, so leading zeros or letters in it pass through
    ''' unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ComprobarNSerieUsuarios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ComprobarNSerieUsuarios(ByVal Usuario As String, ByVal Password As String, ByVal Nserie As String) As String
        ' Nserie is sent as a string in the third position, after the credentials.
        Dim results() As Object = Me.Invoke("ComprobarNSerieUsuarios", New Object() {Usuario, Password, Nserie})
        ' The result of the check is whatever text the service returns; nothing here turns it into
        ' a Boolean.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ComprobarNSerieUsuariosAsync(ByVal Usuario As String, ByVal Password As String, ByVal Nserie As String)
        ' Forwards with Nothing as userState.
        Me.ComprobarNSerieUsuariosAsync(Usuario, Password, Nserie, Nothing)
    End Sub

    Public Overloads Sub ComprobarNSerieUsuariosAsync(ByVal Usuario As String, ByVal Password As String, ByVal Nserie As String, ByVal userState As Object)
        If (Me.ComprobarNSerieUsuariosOperationCompleted Is Nothing) Then
            ' Kept for later ComprobarNSerieUsuariosAsync calls.
            Me.ComprobarNSerieUsuariosOperationCompleted = AddressOf Me.OnComprobarNSerieUsuariosOperationCompleted
        End If
        ' Credentials first, then Nserie.
        Me.InvokeAsync("ComprobarNSerieUsuarios", New Object() {Usuario, Password, Nserie}, Me.ComprobarNSerieUsuariosOperationCompleted, userState)
    End Sub

    Private Sub OnComprobarNSerieUsuariosOperationCompleted(ByVal arg As Object)
        If (Not (Me.ComprobarNSerieUsuariosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only this event carries the result; the asynchronous method itself returns nothing.
            RaiseEvent ComprobarNSerieUsuariosCompleted(Me, New ComprobarNSerieUsuariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Three strings: the credentials plus Carpeta. Unlike the per-company operations, it takes no
    ''' Empresa.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaEmpresas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaEmpresas(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String) As String
        ' Carpeta but no Empresa is sent; it comes third, after the credentials.
        Dim results() As Object = Me.Invoke("ConsultaEmpresas", New Object() {Usuario, Password, Carpeta})
        ' Returns the reply as text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaEmpresasAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String)
        ' Forwards Nothing as userState.
        Me.ConsultaEmpresasAsync(Usuario, Password, Carpeta, Nothing)
    End Sub

    Public Overloads Sub ConsultaEmpresasAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal userState As Object)
        If (Me.ConsultaEmpresasOperationCompleted Is Nothing) Then
            ' One-time delegate creation on first use.
            Me.ConsultaEmpresasOperationCompleted = AddressOf Me.OnConsultaEmpresasOperationCompleted
        End If
        ' Carpeta third, matching the blocking method.
        Me.InvokeAsync("ConsultaEmpresas", New Object() {Usuario, Password, Carpeta}, Me.ConsultaEmpresasOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaEmpresasOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaEmpresasCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results, Error, Cancelled and UserState into
            ' ConsultaEmpresasCompletedEventArgs.
            RaiseEvent ConsultaEmpresasCompleted(Me, New ConsultaEmpresasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Six strings: the four context values, then Elasiento and LaFecha. The client asks for no
    ''' confirmation, so each call goes straight to the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorrarAsiento", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function BorrarAsiento(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Elasiento As String, ByVal LaFecha As String) As String
        ' Elasiento and LaFecha are both strings. Their format is not checked here and is
        ' passed on as given.
        Dim results() As Object = Me.Invoke("BorrarAsiento", New Object() {Usuario, Password, Carpeta, Empresa, Elasiento, LaFecha})
        ' Whether the service acted has to be read from the returned text, or from an exception
        ' thrown by Invoke.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub BorrarAsientoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Elasiento As String, ByVal LaFecha As String)
        ' Forwards with Nothing as userState.
        Me.BorrarAsientoAsync(Usuario, Password, Carpeta, Empresa, Elasiento, LaFecha, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form. To cancel it, keep the userState passed here and give the same
    ''' object to CancelAsync.
    ''' </summary>
    Public Overloads Sub BorrarAsientoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Elasiento As String, ByVal LaFecha As String, ByVal userState As Object)
        If (Me.BorrarAsientoOperationCompleted Is Nothing) Then
            ' One delegate per client for BorrarAsiento completions.
            Me.BorrarAsientoOperationCompleted = AddressOf Me.OnBorrarAsientoOperationCompleted
        End If
        ' Elasiento fifth and LaFecha sixth. Swapping them compiles, because both are strings.
        Me.InvokeAsync("BorrarAsiento", New Object() {Usuario, Password, Carpeta, Empresa, Elasiento, LaFecha}, Me.BorrarAsientoOperationCompleted, userState)
    End Sub

    Private Sub OnBorrarAsientoOperationCompleted(ByVal arg As Object)
        If (Not (Me.BorrarAsientoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised with BorrarAsientoCompletedEventArgs built from the base completion data.
            RaiseEvent BorrarAsientoCompleted(Me, New BorrarAsientoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The byte array travels as base64 text inside the XML. Every 3 bytes become 4 characters,
    ''' so a 1,500,000-byte archive is sent as 2,000,000 characters, and the whole array is held
    ''' in memory while the request is serialized.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AdjuntarPDFAsiento", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AdjuntarPDFAsiento(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaCuenta As String, ByVal ElAsiento As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ZIPImagenesPDF() As Byte) As String
        ' The seventh slot carries the byte array. A value in any other slot would be
        ' serialized under the wrong element and type.
        Dim results() As Object = Me.Invoke("AdjuntarPDFAsiento", New Object() {Usuario, Password, Carpeta, Empresa, LaCuenta, ElAsiento, ZIPImagenesPDF})
        ' Returns the first result slot as a string, in the same way as the text-only operations.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' The asynchronous forms have no XmlElement attribute of their own, because serialization
    ''' reads it from the blocking method. The bytes therefore still go as base64.
    ''' </summary>
    Public Overloads Sub AdjuntarPDFAsientoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaCuenta As String, ByVal ElAsiento As String, ByVal ZIPImagenesPDF() As Byte)
        ' Forwards all seven values, including the byte array, with Nothing as userState.
        Me.AdjuntarPDFAsientoAsync(Usuario, Password, Carpeta, Empresa, LaCuenta, ElAsiento, ZIPImagenesPDF, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form. The base class serializes the byte array using the base64
    ''' description of the blocking method.
    ''' </summary>
    Public Overloads Sub AdjuntarPDFAsientoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaCuenta As String, ByVal ElAsiento As String, ByVal ZIPImagenesPDF() As Byte, ByVal userState As Object)
        If (Me.AdjuntarPDFAsientoOperationCompleted Is Nothing) Then
            ' Cached callback for AdjuntarPDFAsiento.
            Me.AdjuntarPDFAsientoOperationCompleted = AddressOf Me.OnAdjuntarPDFAsientoOperationCompleted
        End If
        ' ZIPImagenesPDF goes seventh, after LaCuenta and ElAsiento.
        Me.InvokeAsync("AdjuntarPDFAsiento", New Object() {Usuario, Password, Carpeta, Empresa, LaCuenta, ElAsiento, ZIPImagenesPDF}, Me.AdjuntarPDFAsientoOperationCompleted, userState)
    End Sub

    Private Sub OnAdjuntarPDFAsientoOperationCompleted(ByVal arg As Object)
        If (Not (Me.AdjuntarPDFAsientoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises AdjuntarPDFAsientoCompleted with this client as sender once the upload has
            ' been answered or has failed.
            RaiseEvent AdjuntarPDFAsientoCompleted(Me, New AdjuntarPDFAsientoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Four strings. No selector is sent beyond the folder and company.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaTiposIva", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaTiposIva(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        ' Four-string shape shared with ConsultaCentrosCosto, ConsultaCanales and
        ' ConsultaDiarios; only the operation name separates them.
        Dim results() As Object = Me.Invoke("ConsultaTiposIva", New Object() {Usuario, Password, Carpeta, Empresa})
        ' The reply string is returned as received.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaTiposIvaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String)
        ' Forwards Nothing as userState.
        Me.ConsultaTiposIvaAsync(Usuario, Password, Carpeta, Empresa, Nothing)
    End Sub

    Public Overloads Sub ConsultaTiposIvaAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal userState As Object)
        If (Me.ConsultaTiposIvaOperationCompleted Is Nothing) Then
            ' Created on first use and reused.
            Me.ConsultaTiposIvaOperationCompleted = AddressOf Me.OnConsultaTiposIvaOperationCompleted
        End If
        ' The four context strings, in the blocking method's order.
        Me.InvokeAsync("ConsultaTiposIva", New Object() {Usuario, Password, Carpeta, Empresa}, Me.ConsultaTiposIvaOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaTiposIvaOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaTiposIvaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds ConsultaTiposIvaCompletedEventArgs and raises the event for every attached
            ' handler.
            RaiseEvent ConsultaTiposIvaCompleted(Me, New ConsultaTiposIvaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaCentrosCosto", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaCentrosCosto(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        ' Same four arguments as ConsultaTiposIva; the operation name string must match this
        ' function's name.
        Dim results() As Object = Me.Invoke("ConsultaCentrosCosto", New Object() {Usuario, Password, Carpeta, Empresa})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaCentrosCostoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String)
        ' Shortcut with Nothing as userState.
        Me.ConsultaCentrosCostoAsync(Usuario, Password, Carpeta, Empresa, Nothing)
    End Sub

    Public Overloads Sub ConsultaCentrosCostoAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal userState As Object)
        If (Me.ConsultaCentrosCostoOperationCompleted Is Nothing) Then
            ' Cached for later ConsultaCentrosCostoAsync calls.
            Me.ConsultaCentrosCostoOperationCompleted = AddressOf Me.OnConsultaCentrosCostoOperationCompleted
        End If
        ' Same four values and order as the blocking call.
        Me.InvokeAsync("ConsultaCentrosCosto", New Object() {Usuario, Password, Carpeta, Empresa}, Me.ConsultaCentrosCostoOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaCentrosCostoOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaCentrosCostoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ConsultaCentrosCostoCompleted. Handlers on ConsultaTiposIvaCompleted do not
            ' see it, even though the arguments match.
            RaiseEvent ConsultaCentrosCostoCompleted(Me, New ConsultaCentrosCostoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaCanales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaCanales(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        ' Same four arguments as ConsultaTiposIva, sent under the ConsultaCanales action.
        Dim results() As Object = Me.Invoke("ConsultaCanales", New Object() {Usuario, Password, Carpeta, Empresa})
        ' Returns the service text unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaCanalesAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String)
        ' Forwards Nothing as userState.
        Me.ConsultaCanalesAsync(Usuario, Password, Carpeta, Empresa, Nothing)
    End Sub

    Public Overloads Sub ConsultaCanalesAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal userState As Object)
        If (Me.ConsultaCanalesOperationCompleted Is Nothing) Then
            ' Delegate built once per instance.
            Me.ConsultaCanalesOperationCompleted = AddressOf Me.OnConsultaCanalesOperationCompleted
        End If
        ' Four context strings, in the same order as the blocking call.
        Me.InvokeAsync("ConsultaCanales", New Object() {Usuario, Password, Carpeta, Empresa}, Me.ConsultaCanalesOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaCanalesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaCanalesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Each attached handler receives ConsultaCanalesCompletedEventArgs, with this client
            ' as sender.
            RaiseEvent ConsultaCanalesCompleted(Me, New ConsultaCanalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaDiarios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultaDiarios(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        ' Same four arguments as ConsultaTiposIva, sent under the ConsultaDiarios action.
        Dim results() As Object = Me.Invoke("ConsultaDiarios", New Object() {Usuario, Password, Carpeta, Empresa})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ConsultaDiariosAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String)
        ' Shortcut with Nothing as userState.
        Me.ConsultaDiariosAsync(Usuario, Password, Carpeta, Empresa, Nothing)
    End Sub

    Public Overloads Sub ConsultaDiariosAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal userState As Object)
        If (Me.ConsultaDiariosOperationCompleted Is Nothing) Then
            ' First-use creation of the callback.
            Me.ConsultaDiariosOperationCompleted = AddressOf Me.OnConsultaDiariosOperationCompleted
        End If
        ' Four context strings, in the blocking order.
        Me.InvokeAsync("ConsultaDiarios", New Object() {Usuario, Password, Carpeta, Empresa}, Me.ConsultaDiariosOperationCompleted, userState)
    End Sub

    Private Sub OnConsultaDiariosOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultaDiariosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the base completion data in ConsultaDiariosCompletedEventArgs.
            RaiseEvent ConsultaDiariosCompleted(Me, New ConsultaDiariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Five strings: credentials, Archivo, Filter and Sort. Filter and Sort are not checked or
    ''' reformatted by this client.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoGlobalConsultar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoGlobalConsultar(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String) As String
        ' Unlike ArchivoConsultar, no Carpeta or Empresa is sent. Archivo comes straight after
        ' the credentials, and Filter and Sort go as given.
        Dim results() As Object = Me.Invoke("ArchivoGlobalConsultar", New Object() {Usuario, Password, Archivo, Filter, Sort})
        ' The whole query result is returned as one string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoGlobalConsultarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String)
        ' Forwards Nothing as userState.
        Me.ArchivoGlobalConsultarAsync(Usuario, Password, Archivo, Filter, Sort, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form of the global query. It returns at once, and the result reaches
    ''' ArchivoGlobalConsultarCompleted.
    ''' </summary>
    Public Overloads Sub ArchivoGlobalConsultarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String, ByVal userState As Object)
        If (Me.ArchivoGlobalConsultarOperationCompleted Is Nothing) Then
            ' Cached delegate for ArchivoGlobalConsultarAsync.
            Me.ArchivoGlobalConsultarOperationCompleted = AddressOf Me.OnArchivoGlobalConsultarOperationCompleted
        End If
        ' Archivo third, straight after the credentials, as in the blocking method.
        Me.InvokeAsync("ArchivoGlobalConsultar", New Object() {Usuario, Password, Archivo, Filter, Sort}, Me.ArchivoGlobalConsultarOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoGlobalConsultarOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoGlobalConsultarCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoGlobalConsultarCompleted with the base completion data.
            RaiseEvent ArchivoGlobalConsultarCompleted(Me, New ArchivoGlobalConsultarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Seven arguments, two of them Integer. An Integer is written as its decimal text, so KField 3
    ''' and Offset 0 appear as the text 3 and 0 in their elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoGlobalEditar2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoGlobalEditar2(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Offset As Integer, ByVal Value As String) As String
        ' KField and Offset are Integer and are serialized as xs:int, which covers the full
        ' Integer range. Value stays a string, so any number inside it is text formatted by
        ' the caller.
        Dim results() As Object = Me.Invoke("ArchivoGlobalEditar2", New Object() {Usuario, Password, Archivo, Filter, KField, Offset, Value})
        ' Returns the service's reply text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoGlobalEditar2Async(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Offset As Integer, ByVal Value As String)
        ' Forwards Nothing as userState.
        Me.ArchivoGlobalEditar2Async(Usuario, Password, Archivo, Filter, KField, Offset, Value, Nothing)
    End Sub

    ''' <summary>
    ''' Full form. The two Integer arguments are passed through to the request array unchanged.
    ''' </summary>
    Public Overloads Sub ArchivoGlobalEditar2Async(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Offset As Integer, ByVal Value As String, ByVal userState As Object)
        If (Me.ArchivoGlobalEditar2OperationCompleted Is Nothing) Then
            ' Separate from the ArchivoGlobalEditar callback, so each operation keeps its own
            ' event.
            Me.ArchivoGlobalEditar2OperationCompleted = AddressOf Me.OnArchivoGlobalEditar2OperationCompleted
        End If
        ' KField and Offset stay Integers in this array, because the serializer uses the blocking
        ' method's Integer types for the fifth and sixth slots.
        Me.InvokeAsync("ArchivoGlobalEditar2", New Object() {Usuario, Password, Archivo, Filter, KField, Offset, Value}, Me.ArchivoGlobalEditar2OperationCompleted, userState)
    End Sub

    Private Sub OnArchivoGlobalEditar2OperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoGlobalEditar2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoGlobalEditar2Completed only.
            RaiseEvent ArchivoGlobalEditar2Completed(Me, New ArchivoGlobalEditar2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Six arguments: credentials, Archivo, Filter, KField as an Integer, then Value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoGlobalEditar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoGlobalEditar(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Value As String) As String
        ' Same as ArchivoGlobalEditar2 without Offset. Value therefore sits in the sixth slot,
        ' not the seventh.
        Dim results() As Object = Me.Invoke("ArchivoGlobalEditar", New Object() {Usuario, Password, Archivo, Filter, KField, Value})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoGlobalEditarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Value As String)
        ' Shortcut with Nothing as userState.
        Me.ArchivoGlobalEditarAsync(Usuario, Password, Archivo, Filter, KField, Value, Nothing)
    End Sub

    Public Overloads Sub ArchivoGlobalEditarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Value As String, ByVal userState As Object)
        If (Me.ArchivoGlobalEditarOperationCompleted Is Nothing) Then
            ' Created on the first ArchivoGlobalEditarAsync call.
            Me.ArchivoGlobalEditarOperationCompleted = AddressOf Me.OnArchivoGlobalEditarOperationCompleted
        End If
        ' KField fifth and Value sixth, matching the blocking signature, which has no Offset.
        Me.InvokeAsync("ArchivoGlobalEditar", New Object() {Usuario, Password, Archivo, Filter, KField, Value}, Me.ArchivoGlobalEditarOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoGlobalEditarOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoGlobalEditarCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoGlobalEditarCompleted; handlers on the Editar2 event do not see it.
            RaiseEvent ArchivoGlobalEditarCompleted(Me, New ArchivoGlobalEditarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Four strings: credentials, Archivo and Values, with no folder or company.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoGlobalNuevoRegistro", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoGlobalNuevoRegistro(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Values As String) As String
        ' All field values of the new record travel together in the single Values string.
        Dim results() As Object = Me.Invoke("ArchivoGlobalNuevoRegistro", New Object() {Usuario, Password, Archivo, Values})
        ' Returns the reply text unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoGlobalNuevoRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Values As String)
        ' Forwards Nothing as userState.
        Me.ArchivoGlobalNuevoRegistroAsync(Usuario, Password, Archivo, Values, Nothing)
    End Sub

    Public Overloads Sub ArchivoGlobalNuevoRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Values As String, ByVal userState As Object)
        If (Me.ArchivoGlobalNuevoRegistroOperationCompleted Is Nothing) Then
            ' Cached for later calls.
            Me.ArchivoGlobalNuevoRegistroOperationCompleted = AddressOf Me.OnArchivoGlobalNuevoRegistroOperationCompleted
        End If
        ' Values last, after Archivo, as in the blocking method.
        Me.InvokeAsync("ArchivoGlobalNuevoRegistro", New Object() {Usuario, Password, Archivo, Values}, Me.ArchivoGlobalNuevoRegistroOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoGlobalNuevoRegistroOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoGlobalNuevoRegistroCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds ArchivoGlobalNuevoRegistroCompletedEventArgs and raises it.
            RaiseEvent ArchivoGlobalNuevoRegistroCompleted(Me, New ArchivoGlobalNuevoRegistroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Four strings: credentials, Archivo and Filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoGlobalAnularRegistro", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoGlobalAnularRegistro(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String) As String
        ' Filter is sent as given. Which records are voided is decided by the service from
        ' that text.
        Dim results() As Object = Me.Invoke("ArchivoGlobalAnularRegistro", New Object() {Usuario, Password, Archivo, Filter})
        ' Returns the reply text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoGlobalAnularRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String)
        ' Forwards Nothing as userState.
        Me.ArchivoGlobalAnularRegistroAsync(Usuario, Password, Archivo, Filter, Nothing)
    End Sub

    Public Overloads Sub ArchivoGlobalAnularRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Archivo As String, ByVal Filter As String, ByVal userState As Object)
        If (Me.ArchivoGlobalAnularRegistroOperationCompleted Is Nothing) Then
            ' First-use delegate creation.
            Me.ArchivoGlobalAnularRegistroOperationCompleted = AddressOf Me.OnArchivoGlobalAnularRegistroOperationCompleted
        End If
        ' Filter last, matching the blocking method.
        Me.InvokeAsync("ArchivoGlobalAnularRegistro", New Object() {Usuario, Password, Archivo, Filter}, Me.ArchivoGlobalAnularRegistroOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoGlobalAnularRegistroOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoGlobalAnularRegistroCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoGlobalAnularRegistroCompleted with this client as sender.
            RaiseEvent ArchivoGlobalAnularRegistroCompleted(Me, New ArchivoGlobalAnularRegistroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Per-company counterpart of ArchivoGlobalConsultar. Filter and Sort are passed through as
    ''' given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoConsultar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoConsultar(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String) As String
        ' Seven strings. Carpeta and Empresa sit between the credentials and Archivo, unlike
        ' ArchivoGlobalConsultar.
        Dim results() As Object = Me.Invoke("ArchivoConsultar", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter, Sort})
        ' The query result comes back as one string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoConsultarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String)
        ' Forwards Nothing as userState.
        Me.ArchivoConsultarAsync(Usuario, Password, Carpeta, Empresa, Archivo, Filter, Sort, Nothing)
    End Sub

    Public Overloads Sub ArchivoConsultarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String, ByVal userState As Object)
        If (Me.ArchivoConsultarOperationCompleted Is Nothing) Then
            ' Cached delegate.
            Me.ArchivoConsultarOperationCompleted = AddressOf Me.OnArchivoConsultarOperationCompleted
        End If
        ' Seven strings in the blocking order, with Archivo fifth, after Carpeta and Empresa.
        Me.InvokeAsync("ArchivoConsultar", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter, Sort}, Me.ArchivoConsultarOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoConsultarOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoConsultarCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoConsultarCompleted; the global variant has its own event.
            RaiseEvent ArchivoConsultarCompleted(Me, New ArchivoConsultarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Per-company form of ArchivoGlobalEditar2. Carpeta and Empresa come after the credentials,
    ''' which moves KField and Offset two places later.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoEditar2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoEditar2(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Offset As Integer, ByVal Value As String) As String
        ' Nine arguments. The two Integer values must stay in the seventh and eighth slots to
        ' match KField and Offset.
        Dim results() As Object = Me.Invoke("ArchivoEditar2", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter, KField, Offset, Value})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoEditar2Async(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Offset As Integer, ByVal Value As String)
        ' Forwards Nothing as userState.
        Me.ArchivoEditar2Async(Usuario, Password, Carpeta, Empresa, Archivo, Filter, KField, Offset, Value, Nothing)
    End Sub

    Public Overloads Sub ArchivoEditar2Async(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Offset As Integer, ByVal Value As String, ByVal userState As Object)
        If (Me.ArchivoEditar2OperationCompleted Is Nothing) Then
            ' Kept for later ArchivoEditar2Async calls.
            Me.ArchivoEditar2OperationCompleted = AddressOf Me.OnArchivoEditar2OperationCompleted
        End If
        ' Nine values in the blocking order, with the Integers seventh and eighth.
        Me.InvokeAsync("ArchivoEditar2", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter, KField, Offset, Value}, Me.ArchivoEditar2OperationCompleted, userState)
    End Sub

    Private Sub OnArchivoEditar2OperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoEditar2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoEditar2Completed only.
            RaiseEvent ArchivoEditar2Completed(Me, New ArchivoEditar2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Per-company form of ArchivoGlobalEditar: eight arguments, with no Offset.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoEditar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoEditar(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Value As String) As String
        ' Eight arguments. KField is the only Integer, in the seventh slot, and Value follows
        ' it.
        Dim results() As Object = Me.Invoke("ArchivoEditar", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter, KField, Value})
        ' Returns the reply text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoEditarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Value As String)
        ' Shortcut with Nothing as userState.
        Me.ArchivoEditarAsync(Usuario, Password, Carpeta, Empresa, Archivo, Filter, KField, Value, Nothing)
    End Sub

    Public Overloads Sub ArchivoEditarAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal KField As Integer, ByVal Value As String, ByVal userState As Object)
        If (Me.ArchivoEditarOperationCompleted Is Nothing) Then
            ' First-use creation.
            Me.ArchivoEditarOperationCompleted = AddressOf Me.OnArchivoEditarOperationCompleted
        End If
        ' Eight values, with Value last, after KField.
        Me.InvokeAsync("ArchivoEditar", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter, KField, Value}, Me.ArchivoEditarOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoEditarOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoEditarCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoEditarCompleted; ArchivoEditar2 results go to a different event.
            RaiseEvent ArchivoEditarCompleted(Me, New ArchivoEditarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Per-company form of ArchivoGlobalNuevoRegistro, with six strings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoNuevoRegistro", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoNuevoRegistro(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Values As String) As String
        ' Values carries the whole new record as one string, after the folder, company and
        ' Archivo.
        Dim results() As Object = Me.Invoke("ArchivoNuevoRegistro", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Values})
        ' Returns the reply text unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoNuevoRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Values As String)
        ' Forwards Nothing as userState.
        Me.ArchivoNuevoRegistroAsync(Usuario, Password, Carpeta, Empresa, Archivo, Values, Nothing)
    End Sub

    Public Overloads Sub ArchivoNuevoRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Values As String, ByVal userState As Object)
        If (Me.ArchivoNuevoRegistroOperationCompleted Is Nothing) Then
            ' Cached for this operation.
            Me.ArchivoNuevoRegistroOperationCompleted = AddressOf Me.OnArchivoNuevoRegistroOperationCompleted
        End If
        ' Values sixth, after Archivo.
        Me.InvokeAsync("ArchivoNuevoRegistro", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Values}, Me.ArchivoNuevoRegistroOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoNuevoRegistroOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoNuevoRegistroCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds ArchivoNuevoRegistroCompletedEventArgs from the base completion data.
            RaiseEvent ArchivoNuevoRegistroCompleted(Me, New ArchivoNuevoRegistroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Per-company form of ArchivoGlobalAnularRegistro, with six strings.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivoAnularRegistro", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ArchivoAnularRegistro(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String) As String
        ' Filter, in the sixth slot, decides on the service side which records are voided.
        Dim results() As Object = Me.Invoke("ArchivoAnularRegistro", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ArchivoAnularRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String)
        ' Forwards Nothing as userState.
        Me.ArchivoAnularRegistroAsync(Usuario, Password, Carpeta, Empresa, Archivo, Filter, Nothing)
    End Sub

    Public Overloads Sub ArchivoAnularRegistroAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal userState As Object)
        If (Me.ArchivoAnularRegistroOperationCompleted Is Nothing) Then
            ' First-use delegate creation.
            Me.ArchivoAnularRegistroOperationCompleted = AddressOf Me.OnArchivoAnularRegistroOperationCompleted
        End If
        ' Filter last, matching the blocking method.
        Me.InvokeAsync("ArchivoAnularRegistro", New Object() {Usuario, Password, Carpeta, Empresa, Archivo, Filter}, Me.ArchivoAnularRegistroOperationCompleted, userState)
    End Sub

    Private Sub OnArchivoAnularRegistroOperationCompleted(ByVal arg As Object)
        If (Not (Me.ArchivoAnularRegistroCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ArchivoAnularRegistroCompleted with this client as sender.
            RaiseEvent ArchivoAnularRegistroCompleted(Me, New ArchivoAnularRegistroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Two strings, sent under the element names User and PW. Renaming either parameter would
    ''' change those names.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoginUsuariosWeb", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoginUsuariosWeb(ByVal User As String, ByVal PW As String) As String
        ' The parameters are named User and PW, so the request elements differ from the
        ' Usuario and Password used by the other operations.
        Dim results() As Object = Me.Invoke("LoginUsuariosWeb", New Object() {User, PW})
        ' The login outcome is returned as text. Nothing from it is kept on this client, so later
        ' calls still pass their own credentials.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub LoginUsuariosWebAsync(ByVal User As String, ByVal PW As String)
        ' Forwards Nothing as userState.
        Me.LoginUsuariosWebAsync(User, PW, Nothing)
    End Sub

    ''' <summary>
    ''' Full asynchronous form of the login. The reply text reaches LoginUsuariosWebCompleted.
    ''' </summary>
    Public Overloads Sub LoginUsuariosWebAsync(ByVal User As String, ByVal PW As String, ByVal userState As Object)
        If (Me.LoginUsuariosWebOperationCompleted Is Nothing) Then
            ' Cached for LoginUsuariosWebAsync.
            Me.LoginUsuariosWebOperationCompleted = AddressOf Me.OnLoginUsuariosWebOperationCompleted
        End If
        ' User, then PW, as in the blocking method.
        Me.InvokeAsync("LoginUsuariosWeb", New Object() {User, PW}, Me.LoginUsuariosWebOperationCompleted, userState)
    End Sub

    Private Sub OnLoginUsuariosWebOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoginUsuariosWebCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises LoginUsuariosWebCompleted with the base completion data.
            RaiseEvent LoginUsuariosWebCompleted(Me, New LoginUsuariosWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Two strings. Its SOAP action is separate from LoginUsuariosWeb's, although the parameters
    ''' are identical.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ID(ByVal User As String, ByVal PW As String) As String
        ' Sends User and PW in the same order and under the same element names as
        ' LoginUsuariosWeb.
        Dim results() As Object = Me.Invoke("ID", New Object() {User, PW})
        ' Returns the reply text. As with LoginUsuariosWeb, nothing is stored on the client.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub IDAsync(ByVal User As String, ByVal PW As String)
        ' Forwards Nothing as userState.
        Me.IDAsync(User, PW, Nothing)
    End Sub

    Public Overloads Sub IDAsync(ByVal User As String, ByVal PW As String, ByVal userState As Object)
        If (Me.IDOperationCompleted Is Nothing) Then
            ' First-use creation.
            Me.IDOperationCompleted = AddressOf Me.OnIDOperationCompleted
        End If
        ' User, then PW.
        Me.InvokeAsync("ID", New Object() {User, PW}, Me.IDOperationCompleted, userState)
    End Sub

    Private Sub OnIDOperationCompleted(ByVal arg As Object)
        If (Not (Me.IDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises IDCompleted; LoginUsuariosWebCompleted handlers do not receive it.
            RaiseEvent IDCompleted(Me, New IDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' URL here is a value carried inside the message; the request itself still goes to the Url
    ''' property. Visual Basic names ignore case, so inside this function URL refers to the
    ''' parameter, not to Me.Url.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CNWebService", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CNWebService(ByVal XmlStr As String, ByVal URL As String) As String
        ' XmlStr is sent as element text, so its angle brackets and ampersands are escaped rather
        ' than becoming part of the SOAP body structure.
        Dim results() As Object = Me.Invoke("CNWebService", New Object() {XmlStr, URL})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub CNWebServiceAsync(ByVal XmlStr As String, ByVal URL As String)
        ' Forwards Nothing as userState.
        Me.CNWebServiceAsync(XmlStr, URL, Nothing)
    End Sub

    Public Overloads Sub CNWebServiceAsync(ByVal XmlStr As String, ByVal URL As String, ByVal userState As Object)
        If (Me.CNWebServiceOperationCompleted Is Nothing) Then
            ' Cached for CNWebServiceAsync.
            Me.CNWebServiceOperationCompleted = AddressOf Me.OnCNWebServiceOperationCompleted
        End If
        ' XmlStr, then URL. The request itself still goes to Me.Url.
        Me.InvokeAsync("CNWebService", New Object() {XmlStr, URL}, Me.CNWebServiceOperationCompleted, userState)
    End Sub

    Private Sub OnCNWebServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.CNWebServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CNWebServiceCompleted with this client as sender.
            RaiseEvent CNWebServiceCompleted(Me, New CNWebServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Six strings: the context values, TextoContaSec, then RenumerarAsiento.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GrabarContaSec", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GrabarContaSec(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String) As String
        ' RenumerarAsiento is a string, not a Boolean. Its accepted values are decided by the
        ' service.
        Dim results() As Object = Me.Invoke("GrabarContaSec", New Object() {Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento})
        ' Returns the reply text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GrabarContaSecAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String)
        ' Forwards Nothing as userState.
        Me.GrabarContaSecAsync(Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, Nothing)
    End Sub

    Public Overloads Sub GrabarContaSecAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, ByVal userState As Object)
        If (Me.GrabarContaSecOperationCompleted Is Nothing) Then
            ' Cached for GrabarContaSecAsync.
            Me.GrabarContaSecOperationCompleted = AddressOf Me.OnGrabarContaSecOperationCompleted
        End If
        ' TextoContaSec fifth and RenumerarAsiento sixth, as in the blocking method.
        Me.InvokeAsync("GrabarContaSec", New Object() {Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento}, Me.GrabarContaSecOperationCompleted, userState)
    End Sub

    Private Sub OnGrabarContaSecOperationCompleted(ByVal arg As Object)
        If (Not (Me.GrabarContaSecCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GrabarContaSecCompleted; the 2 and 3 variants report through their own
            ' events.
            RaiseEvent GrabarContaSecCompleted(Me, New GrabarContaSecCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same parameters and encoding as GrabarContaSec2, but a different SOAP action and
    ''' operation name. Calling the wrong one compiles without complaint, because the signatures
    ''' are identical.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GrabarContaSec3", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GrabarContaSec3(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ZIPImagenesPDF() As Byte) As String
        ' Seven values: six strings, then the archive as base64. For example, a 3-byte array
        ' becomes 4 characters and 30 bytes become 40.
        Dim results() As Object = Me.Invoke("GrabarContaSec3", New Object() {Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, ZIPImagenesPDF})
        ' Returns the reply text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GrabarContaSec3Async(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, ByVal ZIPImagenesPDF() As Byte)
        ' Forwards Nothing as userState.
        Me.GrabarContaSec3Async(Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, ZIPImagenesPDF, Nothing)
    End Sub

    ''' <summary>
    ''' Full form. The byte array is encoded using the blocking method's base64 description,
    ''' although this signature has no attribute of its own.
    ''' </summary>
    Public Overloads Sub GrabarContaSec3Async(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, ByVal ZIPImagenesPDF() As Byte, ByVal userState As Object)
        If (Me.GrabarContaSec3OperationCompleted Is Nothing) Then
            ' Separate from the GrabarContaSec2 callback.
            Me.GrabarContaSec3OperationCompleted = AddressOf Me.OnGrabarContaSec3OperationCompleted
        End If
        ' The byte array goes seventh, matching the blocking method's base64 parameter.
        Me.InvokeAsync("GrabarContaSec3", New Object() {Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, ZIPImagenesPDF}, Me.GrabarContaSec3OperationCompleted, userState)
    End Sub

    Private Sub OnGrabarContaSec3OperationCompleted(ByVal arg As Object)
        If (Not (Me.GrabarContaSec3CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GrabarContaSec3Completed only.
            RaiseEvent GrabarContaSec3Completed(Me, New GrabarContaSec3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The archive is sent base64-encoded in the same way as in AdjuntarPDFAsiento.
    ''' TextoContaSec and RenumerarAsiento go as plain strings in positions five and six.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GrabarContaSec2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GrabarContaSec2(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ZIPImagenesPDF() As Byte) As String
        ' Same seven values as GrabarContaSec3, sent under the GrabarContaSec2 action.
        Dim results() As Object = Me.Invoke("GrabarContaSec2", New Object() {Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, ZIPImagenesPDF})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GrabarContaSec2Async(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, ByVal ZIPImagenesPDF() As Byte)
        ' Forwards Nothing as userState.
        Me.GrabarContaSec2Async(Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, ZIPImagenesPDF, Nothing)
    End Sub

    Public Overloads Sub GrabarContaSec2Async(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoContaSec As String, ByVal RenumerarAsiento As String, ByVal ZIPImagenesPDF() As Byte, ByVal userState As Object)
        If (Me.GrabarContaSec2OperationCompleted Is Nothing) Then
            ' Cached for this operation.
            Me.GrabarContaSec2OperationCompleted = AddressOf Me.OnGrabarContaSec2OperationCompleted
        End If
        ' Byte array seventh. The asynchronous form takes its encoding from the blocking method.
        Me.InvokeAsync("GrabarContaSec2", New Object() {Usuario, Password, Carpeta, Empresa, TextoContaSec, RenumerarAsiento, ZIPImagenesPDF}, Me.GrabarContaSec2OperationCompleted, userState)
    End Sub

    Private Sub OnGrabarContaSec2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GrabarContaSec2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GrabarContaSec2Completed only.
            RaiseEvent GrabarContaSec2Completed(Me, New GrabarContaSec2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Two strings, in the order Usuario, Password.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ProgresoContaSec", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ProgresoContaSec(ByVal Usuario As String, ByVal Password As String) As String
        ' Only the credentials are sent; no folder, company or operation identifier goes with
        ' the request.
        Dim results() As Object = Me.Invoke("ProgresoContaSec", New Object() {Usuario, Password})
        ' Returns the reply text. Each call is a separate request, and the client keeps nothing
        ' between calls.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub ProgresoContaSecAsync(ByVal Usuario As String, ByVal Password As String)
        ' Forwards Nothing as userState.
        Me.ProgresoContaSecAsync(Usuario, Password, Nothing)
    End Sub

    Public Overloads Sub ProgresoContaSecAsync(ByVal Usuario As String, ByVal Password As String, ByVal userState As Object)
        If (Me.ProgresoContaSecOperationCompleted Is Nothing) Then
            ' Cached for ProgresoContaSecAsync.
            Me.ProgresoContaSecOperationCompleted = AddressOf Me.OnProgresoContaSecOperationCompleted
        End If
        ' Credentials only.
        Me.InvokeAsync("ProgresoContaSec", New Object() {Usuario, Password}, Me.ProgresoContaSecOperationCompleted, userState)
    End Sub

    Private Sub OnProgresoContaSecOperationCompleted(ByVal arg As Object)
        If (Not (Me.ProgresoContaSecCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises ProgresoContaSecCompleted with the base completion data.
            RaiseEvent ProgresoContaSecCompleted(Me, New ProgresoContaSecCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Six strings: the context values, TextoPlanSec, then SobreEscribir.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GrabarPlanSec", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GrabarPlanSec(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoPlanSec As String, ByVal SobreEscribir As String) As String
        ' SobreEscribir is a string, not a Boolean, and is sent as given in the sixth slot.
        Dim results() As Object = Me.Invoke("GrabarPlanSec", New Object() {Usuario, Password, Carpeta, Empresa, TextoPlanSec, SobreEscribir})
        ' Returns the reply text.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GrabarPlanSecAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoPlanSec As String, ByVal SobreEscribir As String)
        ' Forwards Nothing as userState.
        Me.GrabarPlanSecAsync(Usuario, Password, Carpeta, Empresa, TextoPlanSec, SobreEscribir, Nothing)
    End Sub

    Public Overloads Sub GrabarPlanSecAsync(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal TextoPlanSec As String, ByVal SobreEscribir As String, ByVal userState As Object)
        If (Me.GrabarPlanSecOperationCompleted Is Nothing) Then
            ' First-use creation.
            Me.GrabarPlanSecOperationCompleted = AddressOf Me.OnGrabarPlanSecOperationCompleted
        End If
        ' TextoPlanSec fifth and SobreEscribir sixth.
        Me.InvokeAsync("GrabarPlanSec", New Object() {Usuario, Password, Carpeta, Empresa, TextoPlanSec, SobreEscribir}, Me.GrabarPlanSecOperationCompleted, userState)
    End Sub

    Private Sub OnGrabarPlanSecOperationCompleted(ByVal arg As Object)
        If (Not (Me.GrabarPlanSecCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GrabarPlanSecCompleted with this client as sender.
            RaiseEvent GrabarPlanSecCompleted(Me, New GrabarPlanSecCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetIP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SetIP(ByVal Usuario As String, ByVal Password As String, ByVal IP As String, ByVal TodosUsuarios As Integer) As String
        Dim results() As Object = Me.Invoke("SetIP", New Object() {Usuario, Password, IP, TodosUsuarios})
        ' Returns the first result slot as a string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SetIPAsync(ByVal Usuario As String, ByVal Password As String, ByVal IP As String, ByVal TodosUsuarios As Integer)
        ' Forwards Nothing as userState.
        Me.SetIPAsync(Usuario, Password, IP, TodosUsuarios, Nothing)
    End Sub

    ''' <summary>
    ''' Full form. The Integer goes into the request array unchanged.
    ''' </summary>
    Public Overloads Sub SetIPAsync(ByVal Usuario As String, ByVal Password As String, ByVal IP As String, ByVal TodosUsuarios As Integer, ByVal userState As Object)
        If (Me.SetIPOperationCompleted Is Nothing) Then
            ' Cached for SetIPAsync.
            Me.SetIPOperationCompleted = AddressOf Me.OnSetIPOperationCompleted
        End If
        Me.InvokeAsync("SetIP", New Object() {Usuario, Password, IP, TodosUsuarios}, Me.SetIPOperationCompleted, userState)
    End Sub

    Private Sub OnSetIPOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetIPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises SetIPCompleted with the base completion data.
            RaiseEvent SetIPCompleted(Me, New SetIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The base cancel method is protected; this shadow makes it callable from outside. It
    ''' affects only calls started with an equal userState. Calls started through the overloads
    ''' without userState were given Nothing.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancelling does not stop a blocking call already inside Invoke; only asynchronous
        ' calls are tracked by userState.
        MyBase.CancelAsync(userState)
    End Sub

    ''' <summary>
    ''' Decides whether the endpoint counts as a server on this machine. Only such an endpoint
    ''' gets default credentials turned on without the caller asking.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing or an empty value returns False before the Uri constructor runs. Any other
        ' value that is relative or malformed throws UriFormatException further down,
        ' including when it comes through the Url setter.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            ' An address without a value never turns default credentials on.
            Return false
        End If
        ' When the address has no explicit port, Uri fills in the scheme's default. An http
        ' address without a port therefore reports 80, and an https one 443.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Both tests must pass, and the host match ignores case. A localhost address on port 8080
        ' returns True. The same host with no port gives 80, which is below 1024, and returns
        ' False. A remote host on port 8080 also returns False.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' Reached only when the port is 1024 or higher and the host is localhost.
            Return true
        End If
        ' Every other parsed address ends here, including a numeric loopback address, because only
        ' the host name is compared.
        Return false
    End Function
End Class
