Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The web reference tool generates this file, as the GeneratedCode attribute marks. Updating
''' the reference rewrites it, so hand edits here are lost. Put changes in the handlers that
''' attach to these delegates instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaAcumuladosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaAcumuladosCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCanalesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCanalesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCarpetasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCarpetasCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCentrosCostoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCentrosCostoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCuentaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaCuentaTituloCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaCuentaTituloCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaDatosCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDatosCuentaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaDiariosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDiariosCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaEmpresasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaEmpresasCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaExtractoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaExtractoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaReferenciaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ConsultaTiposIvaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaTiposIvaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GetTotalWsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTotalWsCompletedEventArgs)

''' <summary>
''' The three posting variants each have their own delegate and args type. Attaching a handler
''' to the wrong one is caught only where the event is wired, not here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarContaSec2CompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSec2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarContaSec3CompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSec3CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarContaSecCompletedEventHandler(ByVal sender As Object, ByVal e As GrabarContaSecCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub GrabarPlanSecCompletedEventHandler(ByVal sender As Object, ByVal e As GrabarPlanSecCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub IDCompletedEventHandler(ByVal sender As Object, ByVal e As IDCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub LoginUsuariosWebCompletedEventHandler(ByVal sender As Object, ByVal e As LoginUsuariosWebCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub ProgresoContaSecCompletedEventHandler(ByVal sender As Object, ByVal e As ProgresoContaSecCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub PutTotalWsCompletedEventHandler(ByVal sender As Object, ByVal e As PutTotalWsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub SetIPCompletedEventHandler(ByVal sender As Object, ByVal e As SetIPCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
Public Delegate Sub TestCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompletedEventArgs)
