' Declares one delegate type per remote operation of the CnEnlace web service. Each delegate fixes
' the signature of the handler for that operation's completion event: a sender passed as Object,
' and an args object whose type belongs only to that operation. None of these types holds state or
' runs logic. Code that subscribes with AddHandler or Handles must match them, so renaming a
' delegate or changing a parameter type breaks every subscriber to the matching event.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CnEnlace
    
    ''' <summary>
    ''' GeneratedCodeAttribute is repeated on every delegate and marks each declaration as produced
    ''' by the System.Web.Services tooling, so code analysis tools treat it as generated code. Every
    ''' delegate in this namespace follows the same shape: an Object sender, then an
    ''' operation-specific args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub TestCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompletedEventArgs)
    
    ''' <summary>
    ''' The sender arrives typed as Object, so a handler that needs the object that raised the event
    ''' must cast it. Visual Basic relaxed delegate conversion also lets a Sub with no parameters be
    ''' attached when the handler needs neither value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub IDCompletedEventHandler(ByVal sender As Object, ByVal e As IDCompletedEventArgs)
    
    ''' <summary>
    ''' GrabarContaSec, GrabarContaSec2 and GrabarContaSec3 each have their own delegate and args
    ''' type. A handler is therefore tied to one variant through its e parameter and is not
    ''' interchangeable with the others just because the names are alike.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub GrabarContaSecCompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSecCompletedEventArgs)
    
    ''' <summary>
    ''' The names follow a fixed pattern: the operation name plus CompletedEventHandler for the
    ''' delegate, and the operation name plus CompletedEventArgs for its args. Adding an operation
    ''' means adding a delegate and an args type with matching names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaEmpresasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaEmpresasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaExtractoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaExtractoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub GrabarContaSec2CompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSec2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaCanalesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCanalesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaCarpetasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCarpetasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub GrabarContaSec3CompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSec3CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCuentaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaCuentaTituloCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCuentaTituloCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaTiposIvaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaTiposIvaCompletedEventArgs)
    
    ''' <summary>
    ''' ArchivoGlobalEditar and ArchivoGlobalEditar2 are separate delegates, like the numbered
    ''' GrabarContaSec variants. A subscriber written for the first does not match the signature of
    ''' the second.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ArchivoGlobalEditarCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalEditarCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ArchivoGlobalEditar2CompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalEditar2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaDiariosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDiariosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaReferenciaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ComprobarNSerieUsuariosCompletedEventHandler(ByVal sender As Object, ByVal e As ComprobarNSerieUsuariosCompletedEventArgs)
    
    ''' <summary>
    ''' LoginUsuariosWeb uses the same two-parameter shape as every other delegate here, so a login
    ''' handler gets the same kind of values as the query handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub LoginUsuariosWebCompletedEventHandler(ByVal sender As Object, ByVal e As LoginUsuariosWebCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ProgresoContaSecCompletedEventHandler(ByVal sender As Object, ByVal e As ProgresoContaSecCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub BorrarAsientoCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarAsientoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub GrabarPlanSecCompletedEventHandler(ByVal sender As Object, ByVal e As GrabarPlanSecCompletedEventArgs)
    
    ''' <summary>
    ''' CNWebService follows the same naming pattern as the other delegates, even though its name
    ''' matches no Consulta, Grabar or Archivo prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub CNWebServiceCompletedEventHandler(ByVal sender As Object, ByVal e As CNWebServiceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaAcumuladosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaAcumuladosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub SetIPCompletedEventHandler(ByVal sender As Object, ByVal e As SetIPCompletedEventArgs)
    
    ''' <summary>
    ''' PutTotalWs and GetTotalWs have separate delegates and args types. A handler for one cannot
    ''' be attached where the other's signature is required.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub PutTotalWsCompletedEventHandler(ByVal sender As Object, ByVal e As PutTotalWsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub GetTotalWsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTotalWsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaDatosCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDatosCuentaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ConsultaCentrosCostoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCentrosCostoCompletedEventArgs)
    
    ''' <summary>
    ''' ArchivoGlobalNuevoRegistro and ArchivoNuevoRegistro, the next delegate, are different types
    ''' with different args. A handler's signature decides which of the two events it can be
    ''' attached to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ArchivoGlobalNuevoRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoGlobalNuevoRegistroCompletedEventArgs)
    
    ''' <summary>
    ''' Adding a parameter to any delegate here would break every existing handler for that event,
    ''' because each handler's signature must match the delegate exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
     Public Delegate Sub ArchivoNuevoRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivoNuevoRegistroCompletedEventArgs)
    
End Namespace
