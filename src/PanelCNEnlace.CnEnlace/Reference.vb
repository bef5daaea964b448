' Carries the outcome of asynchronous calls back to their callers. For each of thirty-seven
' operations it declares two things: a completion handler delegate taking a sender and a typed
' event-args object, and that event-args class. Each class extends AsyncCompletedEventArgs, so the
' error, the cancellation flag and the caller's token live in the base class. The raw reply values
' sit in a private Object array. Friend constructors limit construction to this assembly, and
' consumers read the reply only through Result, which first raises any recorded failure and then
' converts element zero to String. No class shares state with another; each instance holds only
' its own array reference and base state.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization




''' <summary>
''' Handler signature for the CNWebService completion event: sender is the object raising it, and e
''' carries the reply together with any error or cancellation reported for that call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub CNWebServiceCompletedEventHandler(ByVal sender As Object, ByVal e As CNWebServiceCompletedEventArgs)

''' <summary>
''' Result holder for a CNWebService call; the base AsyncCompletedEventArgs keeps Error, Cancelled
''' and UserState, and this class adds only the reply array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CNWebServiceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply values exactly as handed to the constructor; only index 0 is ever read, so any further
    ''' elements are kept but ignored.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build instances; handlers elsewhere just receive
    ''' them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base state must be set first because Result relies on it to decide whether to throw
        ' before touching the array.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference itself, not a copy, so later writes to the same array by its
        ' creator show up in Result.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Throws before any reply is read: if an exception was passed in, it is wrapped in a
            ' TargetInvocationException with that exception as InnerException; otherwise, if
            ' cancelled was True, an InvalidOperationException is thrown.
            Me.RaiseExceptionIfNecessary
            ' CType from Object follows Visual Basic conversion rules: a String element comes back
            ' unchanged, Nothing stays Nothing, a boxed 42 becomes "42", and a type with no String
            ' conversion raises InvalidCastException; a Nothing or empty array fails on the index
            ' instead.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Subscribers to the Test completion must match this signature; the e argument is typed so
''' handlers reach Result without casting.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub TestCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TestCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same contract as the other constructors here: exception, cancelled and userState go to the
    ''' base unchanged, and results is kept as given.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Worked case: built with exception Nothing, cancelled False and results {"ok"}, this
            ' check passes and the next line returns "ok".
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GetTotalWsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTotalWsCompletedEventArgs)

''' <summary>
''' Typed completion data for GetTotalWs; instances carry no behaviour beyond storing the reply and
''' guarding access to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTotalWsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' After a failed call, Result throws on every read, since nothing here clears the
            ' stored exception.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler shape for PutTotalWs completions; the reply, like every reply in these classes, is
''' surfaced as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub PutTotalWsCompletedEventHandler(ByVal sender As Object, ByVal e As PutTotalWsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PutTotalWsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The constructor accepts Nothing here, but Result then fails with NullReferenceException once
    ''' the base checks pass.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Cancellation matters only when no exception was supplied: with both set, the caller
            ' sees the wrapped exception.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaReferenciaCompletedEventArgs)

''' <summary>
''' Completion data for ConsultaReferencia; UserState from the base carries the caller's token,
''' which a handler can use to match overlapping calls of this operation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaReferenciaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Handlers that want to avoid the exception raised here on failure should check
            ' e.Error or e.Cancelled before reading Result.
            Me.RaiseExceptionIfNecessary
            ' A one-element array such as {"X"} yields "X"; an empty array raises
            ' IndexOutOfRangeException here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the ConsultaCuenta completion; any method with a matching (Object,
''' ConsultaCuentaCompletedEventArgs) signature can be attached.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCuentaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaCuentaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the reply for ConsultaCuenta; nothing in this class writes to it after construction.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Guard inherited from AsyncCompletedEventArgs; it must stay ahead of the array access
            ' so that a failed call never returns missing or meaningless data.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCuentaTituloCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCuentaTituloCompletedEventArgs)

''' <summary>
''' Event data for ConsultaCuentaTitulo, laid out like every other class in this file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaCuentaTituloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array as-is; no length or type check happens until Result is read.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Only element zero is converted; with {"A", "B"} the result is "A".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler type for ConsultaDatosCuenta completion events.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaDatosCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDatosCuentaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaDatosCuentaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Parameters follow the base constructor's order with results placed first; exception Nothing
    ''' and cancelled False mark a successful call.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Nothing is cached, so each read of Result repeats both the check and the conversion.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaExtractoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaExtractoCompletedEventArgs)

''' <summary>
''' Completion data for ConsultaExtracto; DebuggerStepThrough makes the debugger step over its
''' members, and DesignerCategory "code" has Visual Studio open it in code view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaExtractoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' A cancelled call with no error reaches this line and throws
            ' InvalidOperationException instead of returning Nothing.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate matching the ConsultaAcumulados completion event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaAcumuladosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaAcumuladosCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaAcumuladosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply array with Object elements, so the String conversion is deferred to Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The conversion runs on every read; a boxed Boolean True in results(0) comes back as
            ' "True".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCarpetasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCarpetasCompletedEventArgs)

''' <summary>
''' Event data for the ConsultaCarpetas completion, with the same throw-then-read contract on
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaCarpetasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Friend visibility keeps construction inside this assembly, so only code there can supply the
    ''' reply array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' When an exception is set, reading Result throws TargetInvocationException; the
            ' original error is its InnerException and is also available directly as e.Error.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for the ComprobarNSerieUsuarios completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ComprobarNSerieUsuariosCompletedEventHandler(ByVal sender As Object, ByVal e As ComprobarNSerieUsuariosCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ComprobarNSerieUsuariosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply storage; the constructor accepts null, empty and multi-element arrays alike.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Must run first; without it, reading results(0) for a failed call could hit a missing
            ' array instead of reporting the real error.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaEmpresasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaEmpresasCompletedEventArgs)

''' <summary>
''' Completion data for ConsultaEmpresas.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaEmpresasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor records exception, cancelled and userState, so handlers can read
        ' Error, Cancelled and UserState without touching Result.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Turns the untyped element into a String value; an element that already is a String
            ' passes through unchanged.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the BorrarAsiento completion; as with the other operations, the reply is read
''' through e.Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub BorrarAsientoCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarAsientoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class BorrarAsientoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the BorrarAsiento reply array from construction onward.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Guard before the read; handlers that only need to know success or failure can
            ' inspect e.Error without triggering it.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub AdjuntarPDFAsientoCompletedEventHandler(ByVal sender As Object, ByVal e As AdjuntarPDFAsientoCompletedEventArgs)

''' <summary>
''' Event data for the AdjuntarPDFAsiento completion, exposing its reply as a String like the rest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AdjuntarPDFAsientoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Array reference kept as supplied; Result does not validate its length.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Tracing {Nothing}: the index succeeds and CType turns Nothing into Nothing, so
            ' Result returns Nothing rather than throwing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler type for the ConsultaTiposIva completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaTiposIvaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaTiposIvaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaTiposIvaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' None of the four arguments is validated here; checks happen lazily when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Same order as elsewhere in this file: error first, then cancellation, then the read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCentrosCostoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCentrosCostoCompletedEventArgs)

''' <summary>
''' Completion data for ConsultaCentrosCosto.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaCentrosCostoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply array whose index 0 holds the value Result returns.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' A caller that ignores e.Error and reads Result directly gets the failure as an
            ' exception at this point.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the ConsultaCanales completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCanalesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCanalesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaCanalesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Constructor visible only within this assembly; the base part is filled before results is
    ''' stored.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A boxed Integer 7 in results(0) is returned as "7".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaDiariosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDiariosCompletedEventArgs)

''' <summary>
''' Event data for the ConsultaDiarios completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultaDiariosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stored without copying, like in every constructor here.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Cancellation without an error throws InvalidOperationException here, so Result never
            ' yields a value for a cancelled call.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for the ArchivoGlobalConsultar completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoGlobalConsultarCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalConsultarCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoGlobalConsultarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply array; the property below reads only its first element.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Throws on any recorded error or cancellation before the array is used.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoGlobalEditar2CompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalEditar2CompletedEventArgs)

''' <summary>
''' Completion data for ArchivoGlobalEditar2, a separate type from the ArchivoGlobalEditar class
''' below even though both have identical members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoGlobalEditar2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' results may be Nothing here; the failure then surfaces only when Result is read after a
        ' successful call.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' With {"x", 5}, Result returns "x"; the 5 is never converted.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the ArchivoGlobalEditar completion; it is not interchangeable with the
''' ArchivoGlobalEditar2 handler because their e types differ.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoGlobalEditarCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalEditarCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoGlobalEditarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' After a failure, repeated reads keep throwing, since the base error state does not
            ' change.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoGlobalNuevoRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalNuevoRegistroCompletedEventArgs)

''' <summary>
''' Event data for the ArchivoGlobalNuevoRegistro completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoGlobalNuevoRegistroCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base call passes the caller's token through, so a handler can match this completion
        ' to the call that started it.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' An element type with no String conversion causes InvalidCastException here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler type for the ArchivoGlobalAnularRegistro completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoGlobalAnularRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalAnularRegistroCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoGlobalAnularRegistroCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the reply for this operation and nothing else.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' In this check, an error takes priority over cancellation.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoConsultarCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoConsultarCompletedEventArgs)

''' <summary>
''' Completion data for ArchivoConsultar; the Global variants above use separate classes of the same
''' shape.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoConsultarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array reference is assigned directly.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Keep this before the index so that a failure is reported as the real error rather
            ' than as an array fault.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the ArchivoEditar2 completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoEditar2CompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoEditar2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoEditar2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Arguments pass straight through; no defaults are applied to Nothing arguments.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' An empty-string element "" is returned as ""; an empty array throws instead.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoEditarCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoEditarCompletedEventArgs)

''' <summary>
''' Event data for the ArchivoEditar completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoEditarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Held for the lifetime of this event-args instance.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' A successful call passes this check without effect.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler type for the ArchivoNuevoRegistro completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoNuevoRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoNuevoRegistroCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoNuevoRegistroCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Untyped reply array; its first element is exposed as a String.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Throws TargetInvocationException when an error was recorded.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ArchivoAnularRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoAnularRegistroCompletedEventArgs)

''' <summary>
''' Completion data for ArchivoAnularRegistro.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ArchivoAnularRegistroCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor runs first, then the reply array is stored.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Only results(0) is read and converted.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the LoginUsuariosWeb completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub LoginUsuariosWebCompletedEventHandler(ByVal sender As Object, ByVal e As LoginUsuariosWebCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoginUsuariosWebCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply array for this operation.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' A cancelled call without an error throws InvalidOperationException here.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub IDCompletedEventHandler(ByVal sender As Object, ByVal e As IDCompletedEventArgs)

''' <summary>
''' Completion data for ID, built the same way as the other classes here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class IDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the first reply element converted to String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler type for the GrabarContaSec completion; the numbered variants 2 and 3 below each have
''' their own delegate and args class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarContaSecCompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSecCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GrabarContaSecCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Guard before the read, as in every Result getter here.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarContaSec3CompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSec3CompletedEventArgs)

''' <summary>
''' Event data for GrabarContaSec3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GrabarContaSec3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Reference stored as given.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 0 is converted to String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delegate for the GrabarContaSec2 completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarContaSec2CompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSec2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GrabarContaSec2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Any recorded error or cancellation throws here.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ProgresoContaSecCompletedEventHandler(ByVal sender As Object, ByVal e As ProgresoContaSecCompletedEventArgs)

''' <summary>
''' Completion data for ProgresoContaSec.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ProgresoContaSecCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A reply of {"50"} gives "50"; a boxed 50 would also give "50".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler type for the GrabarPlanSec completion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarPlanSecCompletedEventHandler(ByVal sender As Object, ByVal e As GrabarPlanSecCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GrabarPlanSecCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Array kept as supplied.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' The check runs before the read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub SetIPCompletedEventHandler(ByVal sender As Object, ByVal e As SetIPCompletedEventArgs)

''' <summary>
''' Event data for the SetIP completion, the last of the operation-specific classes here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SetIPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the reply array reference.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the first element as a String; a Nothing or empty array throws here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class
