Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' Drives PanelPruebas.aspx as a browser does without script: it posts the whole form back with
''' the page's hidden fields and current values, keeping the session cookie.
''' </summary>
Friend Class Navegador
    Private ReadOnly cliente As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})

    Public Property Html As String

    Public Sub New()
        Abrir()
    End Sub

    ''' <summary>
    ''' Opens the page anew in the same session.
    ''' </summary>
    Public Sub Abrir()
        Html = cliente.GetStringAsync(SitioFixture.Direccion).Result
    End Sub

    ''' <summary>
    ''' objetivo goes in __EVENTTARGET (a list's name for a list change); boton is the button
    ''' clicked, or Nothing; valores are name, value pairs typed or chosen before posting.
    ''' </summary>
    Public Function Enviar(ByVal objetivo As String, ByVal boton As String, ByVal ParamArray valores() As String) As String
        Dim campos As New Dictionary(Of String, String)
        For Each etiqueta As Match In Regex.Matches(Html, "<input [^>]*>")
            If Atributo(etiqueta.Value, "type") <> "submit" Then campos(Atributo(etiqueta.Value, "name")) = Atributo(etiqueta.Value, "value")
        Next
        For Each lista As Match In Regex.Matches(Html, "<select name=""([^""]+)""[\s\S]*?</select>")
            Dim opcion As Match = Regex.Match(lista.Value, "<option selected[^>]*>")
            If Not opcion.Success Then opcion = Regex.Match(lista.Value, "<option [^>]*>")
            If opcion.Success Then campos(lista.Groups(1).Value) = Atributo(opcion.Value, "value")
        Next
        ' As in a browser, only the fields the page shows can be filled in.
        For i As Integer = 0 To valores.Length - 1 Step 2
            If campos.ContainsKey(valores(i)) Then campos(valores(i)) = valores(i + 1)
        Next
        campos("__EVENTTARGET") = objetivo
        If boton IsNot Nothing Then campos(boton) = Atributo(Regex.Match(Html, "<input [^>]*name=""" & boton & """[^>]*>").Value, "value")
        Dim respuesta As HttpResponseMessage = cliente.PostAsync(SitioFixture.Direccion, New FormUrlEncodedContent(campos)).Result
        respuesta.EnsureSuccessStatusCode()
        Html = respuesta.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Public Sub Conectar(ByVal usuario As String, ByVal password As String)
        Enviar("", "btnConectar", "txtUsuario", usuario, "txtPassword", password)
    End Sub

    ''' <summary>
    ''' Signs in as the data file's user and chooses its folder Datos.
    ''' </summary>
    Public Sub ElegirCarpeta()
        Conectar("demo", "demo")
        Enviar("ddlCarpeta", Nothing, "ddlCarpeta", "Datos")
    End Sub

    ''' <summary>
    ''' Chooses the method, types its parameters and clicks Ejecutar on the company of the data file.
    ''' </summary>
    Public Sub Ejecutar(ByVal metodo As String, Optional ByVal param1 As String = "", Optional ByVal param2 As String = "")
        Enviar("ddlMetodo", Nothing, "ddlMetodo", metodo)
        Enviar("", "btnEjecutar", "ddlEmpresa", "EMPRESA DEMO 2026", "txtParam", param1, "txtParam2", param2)
    End Sub

    ''' <summary>
    ''' The texts of a list's options, as the person sees them.
    ''' </summary>
    Public Function Opciones(ByVal lista As String) As List(Of String)
        Dim cuerpo As String = Regex.Match(Html, "<select name=""" & lista & """[\s\S]*?</select>").Value
        Return Regex.Matches(cuerpo, "<option[^>]*>([^<]*)</option>").Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToList()
    End Function

    ''' <summary>
    ''' The page from the result box's opening tag (with its class) on, explanation included.
    ''' </summary>
    Public Function Resultado() As String
        Return Regex.Match(Html, "<div id=""divResultado""[\s\S]*").Value
    End Function

    Private Shared Function Atributo(ByVal etiqueta As String, ByVal nombre As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(etiqueta, " " & nombre & "=""([^""]*)""").Groups(1).Value)
    End Function
End Class
