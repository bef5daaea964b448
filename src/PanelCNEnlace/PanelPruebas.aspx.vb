' Lets a user try out the calls of the CnEnlace.CNEnlace client and view each answer as HTML. A
' connect step checks the user and password with ConsultaCarpetas and keeps them in Session. Then
' the folder list is filled, and choosing a folder fills the company list. Choosing a method sets
' the parameter rows and the description panel. Execute sends the chosen call with those values
' and shows a formatted result and an explanation. Session keys "usuario", "pasw", "carpeta" and
' "empresa" carry state between postbacks, and the two lists are found by walking the control tree
' on every use.
Imports System
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml

Public Class PanelPruebas
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Read once per application domain from the appSettings key "UrlServicio" and shared by all
    ''' requests. Every client built in this class gets its Url from here, and a missing key leaves
    ''' the value Nothing.
    ''' </summary>
    Private Shared ReadOnly URL_SERVICIO As String =
        System.Configuration.ConfigurationManager.AppSettings("UrlServicio")

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Runs only on the first GET. Later postbacks rely on view state to keep the lists, labels
        ' and visibility that were set here or by event handlers.
        If Not IsPostBack Then
            If Session("usuario") IsNot Nothing Then
                txtUsuario.Text = Session("usuario").ToString()
            End If
            ' "pasw" is written only in btnConectar_Click, right after "usuario", so its presence
            ' means CargarCarpetas can also read "usuario".
            If Session("pasw") IsNot Nothing Then
                CargarCarpetas()
            End If
            ' The panels start out describing ConsultaCarpetas, whatever the method list shows on
            ' first render.
            ActualizarPanelDerecho("ConsultaCarpetas")
            ActualizarParams("ConsultaCarpetas")
        End If
    End Sub

    ''' <summary>
    ''' Checks the credentials by making a real ConsultaCarpetas call, and stores them in Session
    ''' only if the answer is not an error. CargarCarpetas then calls the service a second time with
    ''' the stored values to fill the folder list.
    ''' </summary>
    Protected Sub btnConectar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pass As String = txtPassword.Text.Trim()
        ' An empty password box falls back to the password stored by an earlier successful
        ' connect, so the user need not retype it on later clicks.
        If String.IsNullOrEmpty(pass) AndAlso Session("pasw") IsNot Nothing Then
            pass = Session("pasw").ToString()
        End If
        If String.IsNullOrEmpty(txtUsuario.Text.Trim()) OrElse String.IsNullOrEmpty(pass) Then
            ' Every alert in this class uses the same type and key "alerta". ScriptManager keeps
            ' only the first script registered under a given type and key per response, so only
            ' one alert shows per request.
            ScriptManager.RegisterStartupScript(Me, Me.GetType(),
                "alerta", "alert('Introduce usuario y contraseña.');", True)
            Return
        End If
        Try
            ' ServicePointManager.SecurityProtocol is process-wide, so this assignment affects
            ' every outgoing connection in the application domain, not just this call. It is set
            ' before each client is created.
            System.Net.ServicePointManager.SecurityProtocol =
                System.Net.SecurityProtocolType.Tls12
            Dim servicio As New CnEnlace.CNEnlace()
            servicio.Url = URL_SERVICIO
            Dim resultado As String = servicio.ConsultaCarpetas(
                txtUsuario.Text.Trim(), pass)
            ' Error answers are recognised by their text: any answer whose upper-cased form begins
            ' with "ERROR" (for example "Error: clave") counts as a rejection. A Nothing answer
            ' throws here and lands in the general Catch.
            If resultado.ToUpper().StartsWith("ERROR") Then
                ScriptManager.RegisterStartupScript(Me, Me.GetType(),
                    "alerta", "alert('Usuario o contraseña incorrectos.');", True)
                Return
            End If
            ' Order matters: the Session values must be written before CargarCarpetas, which reads
            ' its credentials only from Session.
            Session("usuario") = txtUsuario.Text.Trim()
            Session("pasw") = pass
            CargarCarpetas()
        Catch ex As System.Net.WebException
            ScriptManager.RegisterStartupScript(Me, Me.GetType(),
                "alerta", "alert('No se pudo conectar con el servidor.');", True)
        Catch ex As Exception
            ' JavaScriptStringEncode escapes quotes and line breaks, so the exception text cannot
            ' end the single-quoted JavaScript literal early.
            ScriptManager.RegisterStartupScript(Me, Me.GetType(),
                "alerta", "alert('Error: " & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills ddlCarpeta from a fresh ConsultaCarpetas call, puts back the folder remembered in
    ''' Session, and cascades into CargarEmpresas. It is called from Page_Load and
    ''' btnConectar_Click.
    ''' </summary>
    Private Sub CargarCarpetas()
        Try
            System.Net.ServicePointManager.SecurityProtocol =
                Net.SecurityProtocolType.Tls12
            Dim servicio As New CnEnlace.CNEnlace()
            servicio.Url = URL_SERVICIO
            ' Both session values must be set here. Any exception, including a missing value or
            ' XML that does not load, ends the load with an alert, and the list keeps the items
            ' added before the failure.
            Dim usuario As String = Session("usuario").ToString()
            Dim pasw As String = Session("pasw").ToString()
            Dim resultado As String = servicio.ConsultaCarpetas(usuario, pasw)
            ' An error answer returns before the list is cleared, so the folders already shown
            ' stay there and no alert is raised.
            If resultado.ToUpper().StartsWith("ERROR") Then Return
            Dim ddlCarpeta As DropDownList = GetDdlCarpeta()
            If ddlCarpeta Is Nothing Then Return
            ddlCarpeta.Items.Clear()
            ' The placeholder has value "", which is exactly what CargarEmpresas tests to decide
            ' there is no folder to load.
            ddlCarpeta.Items.Add(New ListItem("-- Selecciona carpeta --", ""))
            ' Any answer whose trimmed start is "<" is treated as XML, which already covers
            ' "<?xml". Every element named "Name" at any depth becomes one item. Other answers are
            ' split on '|'. For example, "Datos| Datos\Pruebas ||" gives the two items "Datos" and
            ' "Datos\Pruebas", and empty pieces are dropped.
            If resultado.TrimStart().StartsWith("<?xml") OrElse
               resultado.TrimStart().StartsWith("<") Then
                Dim xmlDoc As New System.Xml.XmlDocument()
                xmlDoc.LoadXml(resultado)
                Dim nodos As System.Xml.XmlNodeList =
                    xmlDoc.GetElementsByTagName("Name")
                For Each nodo As System.Xml.XmlNode In nodos
                    Dim nombre As String = nodo.InnerText.Trim()
                    If Not String.IsNullOrEmpty(nombre) Then
                        ddlCarpeta.Items.Add(New ListItem(nombre, nombre))
                    End If
                Next
            Else
                Dim carpetas() As String = resultado.Split("|"c)
                For Each c As String In carpetas
                    Dim nombre As String = c.Trim()
                    If Not String.IsNullOrEmpty(nombre) Then
                        ddlCarpeta.Items.Add(New ListItem(nombre, nombre))
                    End If
                Next
            End If
            ' The remembered folder is selected again only if it is still in the new list. Only
            ' then is the company list reloaded. If the folder is gone, the placeholder stays
            ' selected and ddlEmpresa keeps whatever it held.
            If Session("carpeta") IsNot Nothing Then
                Dim li As ListItem = ddlCarpeta.Items.FindByValue(Session("carpeta").ToString())
                If li IsNot Nothing Then
                    ddlCarpeta.SelectedValue = Session("carpeta").ToString()
                    CargarEmpresas()
                End If
            End If
        Catch ex As Exception
            ScriptManager.RegisterStartupScript(Me, Me.GetType(),
                "alerta", "alert('No se pudieron cargar las carpetas: " & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the new folder in Session, including "" when the placeholder is picked, and rebuilds
    ''' the company list for it. upEmpresa is looked up by ID across the whole tree, and Update is
    ''' called only if it is found.
    ''' </summary>
    Protected Sub ddlCarpeta_Changed(ByVal sender As Object, ByVal e As EventArgs)
        Dim ddlCarpeta As DropDownList = GetDdlCarpeta()
        If ddlCarpeta IsNot Nothing Then
            Session("carpeta") = ddlCarpeta.SelectedValue
        End If
        CargarEmpresas()
        Dim upEmpresa As UpdatePanel = DirectCast(BuscarControl("upEmpresa"), UpdatePanel)
        If upEmpresa IsNot Nothing Then upEmpresa.Update()
    End Sub

    Private Sub CargarEmpresas()
        Dim ddlEmpresa As DropDownList = GetDdlEmpresa()
        Dim ddlCarpeta As DropDownList = GetDdlCarpeta()
        If ddlEmpresa Is Nothing OrElse ddlCarpeta Is Nothing Then Return
        ' The list is cleared before the folder check, so picking the placeholder folder leaves
        ' ddlEmpresa with no items at all, not even its own placeholder.
        ddlEmpresa.Items.Clear()
        If String.IsNullOrEmpty(ddlCarpeta.SelectedValue) Then Return
        Try
            System.Net.ServicePointManager.SecurityProtocol =
                Net.SecurityProtocolType.Tls12
            Dim servicio As New CnEnlace.CNEnlace()
            servicio.Url = URL_SERVICIO
            Dim usuario As String = Session("usuario").ToString()
            Dim pasw As String = Session("pasw").ToString()
            Dim resultado As String = servicio.ConsultaEmpresas(
                usuario, pasw, ddlCarpeta.SelectedValue)
            ' On an error answer the list stays empty, with no placeholder and no alert.
            If resultado.ToUpper().StartsWith("ERROR") Then Return
            ddlEmpresa.Items.Add(New ListItem("-- Selecciona empresa --", ""))
            ' Same two accepted formats as in CargarCarpetas: XML with "Name" elements, or a
            ' '|'-separated list whose blank pieces are skipped.
            If resultado.TrimStart().StartsWith("<?xml") OrElse
               resultado.TrimStart().StartsWith("<") Then
                Dim xmlDoc As New System.Xml.XmlDocument()
                xmlDoc.LoadXml(resultado)
                Dim nodos As System.Xml.XmlNodeList =
                    xmlDoc.GetElementsByTagName("Name")
                For Each nodo As System.Xml.XmlNode In nodos
                    Dim nombre As String = nodo.InnerText.Trim()
                    If Not String.IsNullOrEmpty(nombre) Then
                        ddlEmpresa.Items.Add(New ListItem(nombre, nombre))
                    End If
                Next
            Else
                Dim empresas() As String = resultado.Split("|"c)
                For Each emp As String In empresas
                    Dim nombre As String = emp.Trim()
                    If Not String.IsNullOrEmpty(nombre) Then
                        ddlEmpresa.Items.Add(New ListItem(nombre, nombre))
                    End If
                Next
            End If
            ' The remembered company is selected only if it is among the values just loaded.
            ' Otherwise the placeholder, as the first item, stays selected.
            If Session("empresa") IsNot Nothing Then
                Dim li As ListItem = ddlEmpresa.Items.FindByValue(Session("empresa").ToString())
                If li IsNot Nothing Then ddlEmpresa.SelectedValue = Session("empresa").ToString()
            End If
        Catch ex As Exception
            ScriptManager.RegisterStartupScript(Me, Me.GetType(),
                "alerta", "alert('No se pudieron cargar las empresas: " & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Both helpers are driven by the selected value, and upInfo and upParams are refreshed
    ''' explicitly so the partial postback redraws them.
    ''' </summary>
    Protected Sub ddlMetodo_Changed(ByVal sender As Object, ByVal e As EventArgs)
        Dim metodo As String = ddlMetodo.SelectedValue
        ActualizarPanelDerecho(metodo)
        ActualizarParams(metodo)
        upInfo.Update()
        upParams.Update()
    End Sub

    ''' <summary>
    ''' Every call starts by hiding both rows and clearing both boxes, so values typed for one
    ''' method are never sent with another. If either row control is missing, nothing changes. An
    ''' unlisted method leaves both rows hidden but keeps the previous labels and help text.
    ''' </summary>
    Private Sub ActualizarParams(ByVal metodo As String)
        If filaParam1 Is Nothing OrElse filaParam2 Is Nothing Then Return
        filaParam1.Visible = False
        filaParam2.Visible = False
        txtParam.Text = ""
        txtParam2.Text = ""
        Select Case metodo
            ' These methods use only the credentials and the folder and company lists, so no
            ' parameter row is shown.
            Case "ConsultaCarpetas", "ConsultaEmpresas",
                 "ConsultaDiarios", "ConsultaTiposIva",
                 "ConsultaCentrosCosto", "ConsultaCanales"
                lblAyuda.Text = "Solo necesita las credenciales y datos de empresa"
            Case "ConsultaCuenta"
                ' A row's label is changed only when that row is made visible, so the label text
                ' on a hidden row can be left over from an earlier method.
                lblParam1.InnerText = "Cuenta:"
                lblParam2.InnerText = "NIF:"
                filaParam1.Visible = True
                filaParam2.Visible = True
                lblAyuda.Text = "Número de cuenta (ej: 430000) y NIF del cliente"
            Case "ConsultaCuentaTitulo"
                lblParam1.InnerText = "Cuenta:"
                lblParam2.InnerText = "Título:"
                filaParam1.Visible = True
                filaParam2.Visible = True
                lblAyuda.Text = "Número de cuenta y parte del nombre a buscar"
            Case "ConsultaDatosCuenta"
                lblParam1.InnerText = "NIF:"
                filaParam1.Visible = True
                lblAyuda.Text = "NIF del titular (ej: B61306502)"
            Case "ConsultaReferencia"
                lblParam1.InnerText = "Referencia:"
                filaParam1.Visible = True
                lblAyuda.Text = "Referencia a verificar (ej: FAC-001)"
            Case "ConsultaExtracto"
                lblParam1.InnerText = "Cuenta:"
                lblParam2.InnerText = "Fecha inicio:"
                filaParam1.Visible = True
                filaParam2.Visible = True
                ' The date text is sent to the service exactly as typed. No format check is made
                ' on this page.
                lblAyuda.Text = "Cuenta contable y fecha inicio en formato dd/mm/aa"
            Case "ConsultaAcumulados"
                lblParam1.InnerText = "Cuenta:"
                filaParam1.Visible = True
                lblAyuda.Text = "Número de cuenta contable (ej: 5720000001)"
            Case "ArchivoConsultar"
                lblParam1.InnerText = "Tabla:"
                lblParam2.InnerText = "Filtro:"
                filaParam1.Visible = True
                filaParam2.Visible = True
                ' The filter is passed as free text straight to ArchivoConsultar, as the second
                ' parameter.
                lblAyuda.Text = "Nombre de tabla y filtro SQL (ej: NIF='B123')"
        End Select
    End Sub

    ''' <summary>
    ''' Shows the chosen method's description, its parameter list and a sample answer. It hides
    ''' seccionResultado so a result from an earlier call is not shown under a different method. An
    ''' unlisted method only changes the title.
    ''' </summary>
    Private Sub ActualizarPanelDerecho(ByVal metodo As String)
        tituloMetodo.InnerText = metodo
        seccionResultado.Visible = False
        Select Case metodo
            Case "ConsultaCarpetas"
                lblDescripcion.Text = "Lista todas las carpetas disponibles en el sistema Conta.Net. Es el primer método que debes llamar para conocer la estructura de datos disponible."
                lblParamsInfo.Text = "Usuario · Password"
                ' The doubled quotes make the sample show up wrapped in literal quotation marks.
                lblEjemplo.Text = """Datos|Datos\Pruebas|Datos\clientes"""
            Case "ConsultaEmpresas"
                lblDescripcion.Text = "Lista todas las empresas que existen dentro de una carpeta específica. Usa el nombre exacto de carpeta obtenido con ConsultaCarpetas."
                lblParamsInfo.Text = "Usuario · Password · Carpeta"
                lblEjemplo.Text = """Demo 2026|EMPRESA DEMO 2026"""
            Case "ConsultaDiarios"
                lblDescripcion.Text = "Devuelve los diarios contables configurados en la empresa. Los diarios son los libros donde se registran los asientos (ventas, compras, banco...)."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa"
                lblEjemplo.Text = """DIARIO VENTAS|DIARIO COMPRAS|DIARIO BANCO"""
            Case "ConsultaTiposIva"
                lblDescripcion.Text = "Lista los tipos de IVA disponibles en la empresa. Imprescindible para grabar asientos con IVA correctamente."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa"
                lblEjemplo.Text = """21|10|4|0"""
            Case "ConsultaCentrosCosto"
                lblDescripcion.Text = "Lista los centros de coste configurados en la empresa. Permiten clasificar gastos e ingresos por departamento o proyecto."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa"
                lblEjemplo.Text = """CENTRAL|TIENDA1|ALMACEN"""
            Case "ConsultaCanales"
                lblDescripcion.Text = "Lista los canales comerciales configurados. Permiten clasificar las operaciones por canal de venta o distribución."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa"
                lblEjemplo.Text = """ONLINE|TIENDA|MAYORISTA"""
            Case "ConsultaCuenta"
                lblDescripcion.Text = "Busca una cuenta contable por su número y NIF del titular. Útil para verificar si un cliente ya existe antes de crear un asiento."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · Cuenta · NIF"
                lblEjemplo.Text = """430000|CLIENTE SA|B12345678|CALLE EJEMPLO 1|28001|MADRID"""
            Case "ConsultaCuentaTitulo"
                lblDescripcion.Text = "Busca cuentas contables por su título o nombre. Útil cuando no conoces el número de cuenta pero sí el nombre del cliente."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · Cuenta · Título"
                lblEjemplo.Text = """430000|CLIENTE SA|B12345678"""
            Case "ConsultaDatosCuenta"
                lblDescripcion.Text = "Obtiene todos los datos de una cuenta a partir de su NIF. Devuelve número de cuenta, nombre, dirección, teléfono y email del titular."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · NIF"
                lblEjemplo.Text = """430000|CLIENTE SA|B12345678|CALLE EJEMPLO 1|28001"""
            Case "ConsultaReferencia"
                lblDescripcion.Text = "Verifica si una referencia (número de factura, albarán...) ya existe en el sistema. Muy útil para evitar duplicados al grabar asientos."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · Referencia"
                ' These are the exact two answers that GenerarExplicacion compares against for
                ' ConsultaReferencia.
                lblEjemplo.Text = """EXISTE""  o  ""NO EXISTE"""
            Case "ConsultaExtracto"
                lblDescripcion.Text = "Devuelve todos los movimientos de una cuenta contable entre dos fechas. Equivale al extracto de movimientos de una cuenta."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · Cuenta · Fecha inicio"
                lblEjemplo.Text = """20240101|VENTA|1000.00|H|FAC-001~20240115|COBRO|1000.00|D"""
            Case "ConsultaAcumulados"
                lblDescripcion.Text = "Devuelve los totales acumulados de debe, haber y saldo de una cuenta contable. Útil para ver el estado actual de una cuenta de un vistazo."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · Cuenta"
                lblEjemplo.Text = """DEBE:50000.00|HABER:48000.00|SALDO:2000.00"""
            Case "ArchivoConsultar"
                lblDescripcion.Text = "Consulta registros de una tabla interna del sistema aplicando un filtro. Funciona como una consulta SQL simplificada sobre los archivos de Conta.Net."
                lblParamsInfo.Text = "Usuario · Password · Carpeta · Empresa · Tabla · Filtro"
                lblEjemplo.Text = """campo1|campo2~valor1|valor2~valor1b|valor2b"""
        End Select
    End Sub

    ''' <summary>
    ''' Collects the user, password, folder, company and two parameters, then calls the service
    ''' method whose name equals the selected method. The answer is drawn as HTML in lblResultado,
    ''' with an explanation in lblExplicacion. Only the user, folder and company are written to
    ''' Session here. The password in Session changes only through btnConectar_Click.
    ''' </summary>
    Protected Sub btnEjecutar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pass As String = txtPassword.Text.Trim()
        If String.IsNullOrEmpty(pass) AndAlso Session("pasw") IsNot Nothing Then
            pass = Session("pasw").ToString()
        End If
        ' Set before the client is created, for the same process-wide reason as in
        ' btnConectar_Click.
        System.Net.ServicePointManager.SecurityProtocol = _
            System.Net.SecurityProtocolType.Tls12
        Dim servicio As New CnEnlace.CNEnlace()
        servicio.Url = URL_SERVICIO
        Dim usuario As String = txtUsuario.Text.Trim()
        ' Each GetDdl call walks the whole control tree again. If a list is not found, an empty
        ' string is sent in its place.
        Dim carpeta As String = If(GetDdlCarpeta() IsNot Nothing, GetDdlCarpeta().SelectedValue, "")
        Dim empresa As String = If(GetDdlEmpresa() IsNot Nothing, GetDdlEmpresa().SelectedValue, "")
        ' These values are saved before the call is made, so even a failed call still remembers
        ' the choices. CargarCarpetas and CargarEmpresas restore them on a later load.
        Session("usuario") = usuario
        Session("carpeta") = carpeta
        Session("empresa") = empresa
        Dim param1 As String = txtParam.Text.Trim()
        Dim param2 As String = txtParam2.Text.Trim()
        ' Starts as "" so a method with no Case below still has a value. That empty answer is not
        ' an error, goes through the Case Else formatter, and gets the explanation "Operación
        ' completada.".
        Dim resultado As String = ""
        Dim metodo As String = ddlMetodo.SelectedValue
        Try
            Select Case metodo
                Case "ConsultaCarpetas"
                    resultado = servicio.ConsultaCarpetas(usuario, pass)
                Case "ConsultaEmpresas"
                    resultado = servicio.ConsultaEmpresas(usuario, pass, carpeta)
                Case "ConsultaDiarios"
                    resultado = servicio.ConsultaDiarios(usuario, pass, carpeta, empresa)
                Case "ConsultaTiposIva"
                    resultado = servicio.ConsultaTiposIva(usuario, pass, carpeta, empresa)
                Case "ConsultaCentrosCosto"
                    resultado = servicio.ConsultaCentrosCosto(usuario, pass, carpeta, empresa)
                Case "ConsultaCanales"
                    resultado = servicio.ConsultaCanales(usuario, pass, carpeta, empresa)
                Case "ConsultaCuenta"
                    resultado = servicio.ConsultaCuenta(usuario, pass, carpeta, empresa, param1, param2)
                Case "ConsultaCuentaTitulo"
                    resultado = servicio.ConsultaCuentaTitulo(usuario, pass, carpeta, empresa, param1, param2)
                Case "ConsultaDatosCuenta"
                    resultado = servicio.ConsultaDatosCuenta(usuario, pass, carpeta, empresa, param1)
                Case "ConsultaReferencia"
                    resultado = servicio.ConsultaReferencia(usuario, pass, carpeta, empresa, param1)
                Case "ConsultaExtracto"
                    ' ConsultaExtracto and ArchivoConsultar both take a seventh argument, and this
                    ' page always passes "" for it.
                    resultado = servicio.ConsultaExtracto(usuario, pass, carpeta, empresa, param1, param2, "")
                Case "ConsultaAcumulados"
                    resultado = servicio.ConsultaAcumulados(usuario, pass, carpeta, empresa, param1)
                Case "ArchivoConsultar"
                    resultado = servicio.ArchivoConsultar(usuario, pass, carpeta, empresa, param1, param2, "")
            End Select
            seccionResultado.Visible = True
            seccionVacia.Visible = False
            ' The CSS class marks the box as error or ok using the same "ERROR" prefix test that
            ' FormatearResultado and GenerarExplicacion use.
            If resultado.ToUpper().StartsWith("ERROR") Then
                divResultado.Attributes("class") = "resultado-box error"
            Else
                divResultado.Attributes("class") = "resultado-box ok"
            End If
            ' lblResultado receives markup. FormatearResultado HTML-encodes the service text
            ' itself, so only the tags it adds are rendered as HTML.
            lblResultado.Text = FormatearResultado(metodo, resultado, empresa)
            lblExplicacion.Text = GenerarExplicacion(metodo, usuario, carpeta, empresa, param1, param2, resultado)
        Catch ex As Exception
            seccionResultado.Visible = True
            seccionVacia.Visible = False
            divResultado.Attributes("class") = "resultado-box error"
            lblResultado.Text = "EXCEPCIÓN: " & CodificarHtml(ex.Message)
            lblExplicacion.Text = "Se produjo un error de conexión o de datos. Verifica las credenciales y los parámetros."
        End Try
        ' Placed after the Try so the right-hand panel is refreshed on both the success and the
        ' exception path.
        upDerecho.Update()
    End Sub

    ''' <summary>
    ''' Turns a raw service answer into HTML. ConsultaTiposIva and ConsultaExtracto get parsed
    ''' tables with a print button, the plain list methods get a one-column table, and everything
    ''' else is shown as encoded text. Error answers skip all formatting.
    ''' </summary>
    Private Function FormatearResultado(ByVal metodo As String, ByVal resultado As String, ByVal empresa As String) As String
        If resultado.ToUpper().StartsWith("ERROR") Then Return CodificarHtml(resultado)
        ' These values sit inside double-quoted JavaScript strings within a single-quoted onclick
        ' attribute. They are escaped for JavaScript first and then HTML-encoded, because the
        ' browser decodes the attribute before the script engine reads the strings.
        Dim metodoAttr As String = CodificarHtml(System.Web.HttpUtility.JavaScriptStringEncode(metodo))
        Dim empresaAttr As String = CodificarHtml(System.Web.HttpUtility.JavaScriptStringEncode(empresa))
        Select Case metodo
            Case "ConsultaTiposIva"
                Dim sb As New System.Text.StringBuilder()
                sb.Append("<table style='width:100%;border-collapse:collapse;font-size:12px;'>")
                sb.Append("<tr style='background:#1a6fa8;color:white;'>")
                sb.Append("<th style='padding:6px 10px;text-align:left;'>Código</th>")
                sb.Append("<th style='padding:6px 10px;text-align:left;'>Nombre</th>")
                sb.Append("<th style='padding:6px 10px;text-align:right;'>Porcentaje</th>")
                sb.Append("<th style='padding:6px 10px;text-align:right;'>Valor</th>")
                sb.Append("<th style='padding:6px 10px;text-align:right;'>Recargo</th>")
                sb.Append("</tr>")
                ' Groups are: a two-character alphanumeric code, a name that starts with a letter
                ' and contains no digits or '%', a percentage, and two decimal numbers. For
                ' example, "01 General 21% 21,00 5,20" gives "01", "General", "21%", "21,00" and
                ' "5,20". Because Matches scans the whole text, the separators between records do
                ' not matter.
                Dim patron As String = "([0-9A-Za-z]{2})\s+([A-Za-z][^0-9%]*?)\s+(\d+(?:[,.]\d+)?%)\s+(\d+[,.]\d+)\s+(\d+[,.]\d+)"
                Dim matches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(resultado, patron)
                Dim fila As Integer = 0
                For Each m As Match In matches
                    Dim cod As String = m.Groups(1).Value.Trim()
                    Dim nom As String = m.Groups(2).Value.Trim()
                    Dim pct As String = m.Groups(3).Value.Trim()
                    Dim val As String = m.Groups(4).Value.Trim()
                    Dim rec As String = m.Groups(5).Value.Trim()
                    If val = "0,00" AndAlso rec = "0,00" AndAlso nom = "" Then Continue For
                    ' fila counts only rows actually written, so the stripes alternate with no
                    ' gaps.
                    Dim bg As String = If(fila Mod 2 = 0, "#ffffff", "#f0f5fa")
                    sb.Append("<tr style='background:" & bg & ";border-bottom:1px solid #eee;'>")
                    sb.Append("<td style='padding:6px 10px;font-weight:bold;color:#1a4b8b;'>" & CodificarHtml(cod) & "</td>")
                    sb.Append("<td style='padding:6px 10px;'>" & CodificarHtml(nom) & "</td>")
                    sb.Append("<td style='padding:6px 10px;text-align:right;font-weight:bold;'>" & CodificarHtml(pct) & "</td>")
                    sb.Append("<td style='padding:6px 10px;text-align:right;'>" & CodificarHtml(val) & "</td>")
                    sb.Append("<td style='padding:6px 10px;text-align:right;color:#666;'>" & CodificarHtml(rec) & "</td>")
                    sb.Append("</tr>")
                    fila += 1
                Next
                ' When nothing matches, the whole encoded answer is shown instead, with no table
                ' and no print button.
                If fila = 0 Then Return "<p style='color:#666;padding:10px;'>No se encontraron tipos de IVA. Resultado bruto:<br/><br/>" & CodificarHtml(resultado) & "</p>"
                sb.Append("</table>")
                sb.Append("<div style='margin-top:12px;text-align:right;'>")
                ' The onclick passes the method and company names, encoded as above, as two string
                ' arguments to the page script function imprimirZona.
                sb.Append("<button onclick='imprimirZona(""" & metodoAttr & """,""" & empresaAttr & """)' class='btn-print' ")
                sb.Append("style='background:#1a6fa8;color:#fff;border:none;border-bottom:3px solid #145a8a;")
                sb.Append("padding:8px 20px;font-family:Segoe UI,Arial,sans-serif;font-size:12px;")
                sb.Append("font-weight:600;letter-spacing:1px;text-transform:uppercase;cursor:pointer;'>")
                sb.Append("Descargar PDF</button></div>")
                Return sb.ToString()
            Case "ConsultaExtracto"
                Dim sb As New System.Text.StringBuilder()
                sb.Append("<div style='overflow-x:auto;'>")
                sb.Append("<table style='width:100%;border-collapse:collapse;font-size:11px;min-width:800px;'>")
                sb.Append("<tr style='background:#1a6fa8;color:white;'>")
                sb.Append("<th style='padding:6px 8px;text-align:left;'>Fecha</th>")
                sb.Append("<th style='padding:6px 8px;text-align:left;'>Asiento</th>")
                sb.Append("<th style='padding:6px 8px;text-align:left;'>Descripción</th>")
                sb.Append("<th style='padding:6px 8px;text-align:left;'>Ref</th>")
                sb.Append("<th style='padding:6px 8px;text-align:left;'>Diario</th>")
                sb.Append("<th style='padding:6px 8px;text-align:right;'>Debe</th>")
                sb.Append("<th style='padding:6px 8px;text-align:right;'>Haber</th>")
                sb.Append("<th style='padding:6px 8px;text-align:right;'>Saldo</th>")
                sb.Append("</tr>")
                ' This is a zero-width lookahead, so the split happens just before each ten-digit
                ' key followed by '#' and the key stays inside its block. A leading block that
                ' starts with "Cuenta" is dropped by the test below.
                Dim patron As String = "(?=\d{10}#)"
                Dim bloques() As String = System.Text.RegularExpressions.Regex.Split(resultado, patron)
                Dim fila As Integer = 0
                For Each bloque As String In bloques
                    bloque = bloque.Trim()
                    If String.IsNullOrEmpty(bloque) OrElse bloque.StartsWith("Cuenta") Then Continue For
                    ' A block splits on '#' into key, date, entry, description, reference,
                    ' journal, one field not shown, debit, credit and balance. With exactly 9
                    ' pieces the balance is missing and becomes "". Blocks with fewer pieces are
                    ' skipped.
                    Dim p() As String = bloque.Split("#"c)
                    If p.Length < 9 Then Continue For
                    Dim fecha As String = If(p.Length > 1, p(1).Trim(), "")
                    Dim asiento As String = If(p.Length > 2, p(2).Trim(), "")
                    Dim descr As String = If(p.Length > 3, p(3).Trim(), "")
                    Dim ref As String = If(p.Length > 4, p(4).Trim(), "")
                    Dim diario As String = If(p.Length > 5, p(5).Trim(), "")
                    Dim debe As String = If(p.Length > 7, p(7).Trim(), "")
                    Dim haber As String = If(p.Length > 8, p(8).Trim(), "")
                    Dim saldo As String = If(p.Length > 9, p(9).Trim(), "")
                    Dim bg As String = If(fila Mod 2 = 0, "#ffffff", "#f0f5fa")
                    Dim colorSaldo As String = "#222"
                    ' The balance is coloured by its text only: red for a leading '-', black for
                    ' "0,00" or empty, and green for anything else.
                    If saldo.StartsWith("-") Then
                        colorSaldo = "#c0392b"
                    ElseIf saldo <> "0,00" AndAlso saldo <> "" Then
                        colorSaldo = "#2e7d32"
                    End If
                    sb.Append("<tr style='background:" & bg & ";border-bottom:1px solid #dce3ee;'>")
                    sb.Append("<td style='padding:5px 8px;white-space:nowrap;'>" & CodificarHtml(fecha) & "</td>")
                    sb.Append("<td style='padding:5px 8px;font-weight:bold;color:#1a6fa8;'>" & CodificarHtml(asiento) & "</td>")
                    sb.Append("<td style='padding:5px 8px;'>" & CodificarHtml(descr) & "</td>")
                    sb.Append("<td style='padding:5px 8px;color:#666;'>" & CodificarHtml(ref) & "</td>")
                    sb.Append("<td style='padding:5px 8px;'>" & CodificarHtml(diario) & "</td>")
                    sb.Append("<td style='padding:5px 8px;text-align:right;'>" & CodificarHtml(debe) & "</td>")
                    sb.Append("<td style='padding:5px 8px;text-align:right;'>" & CodificarHtml(haber) & "</td>")
                    sb.Append("<td style='padding:5px 8px;text-align:right;font-weight:bold;color:" & colorSaldo & ";'>" & CodificarHtml(saldo) & "</td>")
                    sb.Append("</tr>")
                    fila += 1
                Next
                ' This total counts rendered rows. The count in GenerarExplicacion counts every
                ' key match, including blocks skipped here, so the two numbers can differ.
                sb.Append("<tr style='background:#f0f3f8;border-top:2px solid #1a6fa8;'>")
                sb.Append("<td colspan='5' style='padding:6px 8px;font-weight:bold;font-size:11px;color:#1e3558;'>")
                sb.Append("Total de movimientos: " & fila & "</td>")
                sb.Append("<td colspan='3'></td></tr>")
                sb.Append("</table></div>")
                sb.Append("<div style='margin-top:12px;text-align:right;'>")
                sb.Append("<button onclick='imprimirZona(""" & metodoAttr & """,""" & empresaAttr & """)' class='btn-print' ")
                sb.Append("style='background:#1a6fa8;color:#fff;border:none;border-bottom:3px solid #145a8a;")
                sb.Append("padding:8px 20px;font-family:Segoe UI,Arial,sans-serif;font-size:12px;")
                sb.Append("font-weight:600;letter-spacing:1px;text-transform:uppercase;cursor:pointer;'>")
                sb.Append("Descargar PDF</button></div>")
                Return sb.ToString()
            ' One striped cell per non-empty, trimmed piece of the '|' split. An empty answer
            ' gives an empty table, and no print button is added.
            Case "ConsultaCarpetas", "ConsultaEmpresas", "ConsultaDiarios",
                 "ConsultaCanales", "ConsultaCentrosCosto"
                Dim sb As New System.Text.StringBuilder()
                sb.Append("<table style='width:100%;border-collapse:collapse;font-size:12px;'>")
                Dim fila As Integer = 0
                For Each item As String In resultado.Split("|"c)
                    If String.IsNullOrEmpty(item.Trim()) Then Continue For
                    Dim bg As String = If(fila Mod 2 = 0, "#ffffff", "#f0f5fa")
                    sb.Append("<tr style='background:" & bg & ";border-bottom:1px solid #eee;'>")
                    sb.Append("<td style='padding:8px 12px;border-left:3px solid #1a6fa8;'>" & CodificarHtml(item.Trim()) & "</td>")
                    sb.Append("</tr>")
                    fila += 1
                Next
                sb.Append("</table>")
                Return sb.ToString()
            Case Else
                ' The text is encoded before the replacements, so the inserted <br/> tags survive.
                ' '|' becomes a line break and '~' a blank line, for example "a|b~c" shows as a,
                ' b, a blank line, then c. HtmlEncode leaves both characters unchanged.
                Return CodificarHtml(resultado).Replace("|", "<br/>").Replace("~", "<br/><br/>")
        End Select
    End Function

    ''' <summary>
    ''' Builds a short HTML sentence about the call. Each value taken from the user, and the method
    ''' name, is HTML-encoded before it is inserted. Most methods first branch on the "ERROR"
    ''' prefix.
    ''' </summary>
    Private Function GenerarExplicacion(ByVal metodo As String, ByVal usuario As String,
                                         ByVal carpeta As String, ByVal empresa As String,
                                         ByVal param1 As String, ByVal param2 As String,
                                         ByVal resultado As String) As String
        Dim esError As Boolean = resultado.ToUpper().StartsWith("ERROR")
        ' This is the raw count of '|'-separated pieces, so empty pieces count too. "A|B|" gives
        ' 3, and an empty answer gives 1. The tables built in FormatearResultado skip empty
        ' pieces. Answers of several records count their '~'-separated records instead (after
        ' ArchivoConsultar's line of field names), and ConsultaExtracto its movement keys.
        Dim numElementos As Integer = resultado.Split("|"c).Length
        ' The inputs are replaced by their encoded forms only after the counts above have been
        ' taken from the raw answer.
        usuario = CodificarHtml(usuario)
        carpeta = CodificarHtml(carpeta)
        empresa = CodificarHtml(empresa)
        param1 = CodificarHtml(param1)
        param2 = CodificarHtml(param2)
        Dim intro As String = "Se llamó al método <strong>" & CodificarHtml(metodo) & "</strong> "
        Select Case metodo
            Case "ConsultaCarpetas"
                If esError Then Return intro & "con el usuario <strong>" & usuario & "</strong>. El servicio rechazó la petición. Verifica que las credenciales sean correctas."
                Return intro & "con el usuario <strong>" & usuario & "</strong>. Se obtuvieron <strong>" & numElementos & " carpeta(s)</strong>. Usa estos nombres exactos al llamar a ConsultaEmpresas."
            Case "ConsultaEmpresas"
                If esError Then Return intro & "en la carpeta <strong>" & carpeta & "</strong>. Verifica que el nombre de carpeta sea exactamente el devuelto por ConsultaCarpetas."
                Return intro & "en la carpeta <strong>" & carpeta & "</strong>. Se encontraron <strong>" & numElementos & " empresa(s)</strong>."
            Case "ConsultaDiarios"
                If esError Then Return intro & "en <strong>" & empresa & "</strong>. Verifica carpeta, empresa y credenciales."
                Return intro & "en <strong>" & empresa & "</strong>. La empresa tiene <strong>" & numElementos & " diario(s) contable(s)</strong>."
            Case "ConsultaTiposIva"
                If esError Then Return intro & "en <strong>" & empresa & "</strong>. Verifica los datos de conexión."
                Return intro & "en <strong>" & empresa & "</strong>. Se obtuvieron los tipos de IVA disponibles."
            Case "ConsultaCentrosCosto"
                If esError Then Return intro & "en <strong>" & empresa & "</strong>. Verifica los datos de conexión."
                Return intro & "en <strong>" & empresa & "</strong>. La empresa tiene <strong>" & numElementos & " centro(s) de coste</strong>."
            Case "ConsultaCanales"
                If esError Then Return intro & "en <strong>" & empresa & "</strong>. Verifica los datos de conexión."
                Return intro & "en <strong>" & empresa & "</strong>. Se obtuvieron <strong>" & numElementos & " canal(es) comercial(es)</strong>."
            Case "ConsultaCuenta"
                If esError Then Return intro & "buscando cuenta <strong>" & param1 & "</strong> con NIF <strong>" & param2 & "</strong>. La cuenta no existe o los datos son incorrectos."
                Return intro & "buscando cuenta <strong>" & param1 & "</strong> con NIF <strong>" & param2 & "</strong>. Se encontró la cuenta con todos sus datos."
            Case "ConsultaCuentaTitulo"
                If esError Then Return intro & "buscando título <strong>" & param2 & "</strong>. No se encontró ninguna cuenta con esos datos."
                ' Counts '~'-separated pieces of the answer, so "A~B" reports 2 and an answer with
                ' no '~' reports 1.
                Return intro & "buscando título <strong>" & param2 & "</strong>. Se encontraron <strong>" & resultado.Split("~"c).Length & " resultado(s)</strong>."
            Case "ConsultaDatosCuenta"
                If esError Then Return intro & "con NIF <strong>" & param1 & "</strong>. No se encontró ninguna cuenta con ese NIF."
                Return intro & "con NIF <strong>" & param1 & "</strong>. Se encontró la cuenta con todos los datos del titular."
            Case "ConsultaReferencia"
                ' These are exact, case-sensitive comparisons with no trimming. This case never
                ' tests the "ERROR" prefix, so an error answer, like any other text, gets the
                ' "unexpected answer" sentence.
                If resultado = "EXISTE" Then Return intro & "verificando <strong>" & param1 & "</strong>. La referencia <strong>ya existe</strong> en el sistema."
                If resultado = "NO EXISTE" Then Return intro & "verificando <strong>" & param1 & "</strong>. La referencia <strong>no existe</strong>. Puedes usarla."
                Return intro & "verificando <strong>" & param1 & "</strong>. Respuesta inesperada del servidor."
            Case "ConsultaExtracto"
                If esError Then Return intro & "en cuenta <strong>" & param1 & "</strong>. Verifica que la cuenta existe y la fecha tiene el formato correcto (dd/mm/aa)."
                ' Counts every ten-digit key followed by '#' in the raw answer.
                Return intro & "en cuenta <strong>" & param1 & "</strong> desde <strong>" & param2 & "</strong>. Se obtuvieron <strong>" & Regex.Matches(resultado, "\d{10}#").Count & " movimiento(s)</strong>."
            Case "ConsultaAcumulados"
                If esError Then Return intro & "en cuenta <strong>" & param1 & "</strong>. Verifica que el número de cuenta es correcto."
                Return intro & "en cuenta <strong>" & param1 & "</strong>. Se obtuvieron los totales acumulados: debe, haber y saldo."
            Case "ArchivoConsultar"
                Dim filtroTexto As String = If(Not String.IsNullOrEmpty(param2), " con filtro <strong>" & param2 & "</strong>", "")
                If esError Then Return intro & "en tabla <strong>" & param1 & "</strong>" & filtroTexto & ". Verifica el nombre de tabla y el filtro."
                ' The first '~' piece is the line of field names, so one is subtracted.
                ' "a|b~1|2~3|4" has 3 pieces and reports 2 records, and an answer with no '~'
                ' reports 0.
                Return intro & "en tabla <strong>" & param1 & "</strong>" & filtroTexto & ". Se obtuvieron <strong>" & (resultado.Split("~"c).Length - 1) & " registro(s)</strong>."
            Case Else
                Return "Operación completada."
        End Select
    End Function

    Private Shared Function CodificarHtml(ByVal texto As String) As String
        Return System.Web.HttpUtility.HtmlEncode(texto)
    End Function

    ''' <summary>
    ''' Searches from the page root so controls inside naming containers are found too.
    ''' Page.FindControl searches only the page's own naming container.
    ''' </summary>
    Private Function BuscarControl(ByVal nombre As String) As Control
        Return BuscarEnArbol(Me.Page, nombre)
    End Function

    ''' <summary>
    ''' Depth-first, in control order, returning the first control whose ID equals the name. The
    ''' whole tree may be walked on each call, and Nothing is returned when there is no match.
    ''' </summary>
    Private Function BuscarEnArbol(ByVal raiz As Control, ByVal nombre As String) As Control
        For Each ctrl As Control In raiz.Controls
            If ctrl.ID = nombre Then Return ctrl
            Dim encontrado As Control = BuscarEnArbol(ctrl, nombre)
            If encontrado IsNot Nothing Then Return encontrado
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' DirectCast throws InvalidCastException if a control with this ID exists but is not a
    ''' DropDownList. When no control is found, Nothing is returned and callers check for it.
    ''' </summary>
    Private Function GetDdlCarpeta() As DropDownList
        Return DirectCast(BuscarControl("ddlCarpeta"), DropDownList)
    End Function

    Private Function GetDdlEmpresa() As DropDownList
        Return DirectCast(BuscarControl("ddlEmpresa"), DropDownList)
    End Function

End Class
