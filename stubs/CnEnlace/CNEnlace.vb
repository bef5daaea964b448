' Stand-in for the accounting service that CnEnlace.CNEnlace calls: a small SOAP service with the
' 13 query operations the test page uses, each answered from App_Data/datos.xml. It is not the
' real service; the real one can't be had here.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Web.Services
Imports System.Xml.Linq

<WebService(Namespace:="http://tempuri.org/")>
Public Class CNEnlace
    Inherits WebService

    <WebMethod()>
    Public Function ConsultaCarpetas(ByVal Usuario As String, ByVal Password As String) As String
        Dim datos As XElement = Cargar()
        If Not Acceso(datos, Usuario, Password) Then Return ERROR_ACCESO
        Return String.Join("|", datos.<carpeta>.Select(Function(c) c.@nombre))
    End Function

    <WebMethod()>
    Public Function ConsultaEmpresas(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String) As String
        Dim datos As XElement = Cargar()
        If Not Acceso(datos, Usuario, Password) Then Return ERROR_ACCESO
        Dim c As XElement = datos.<carpeta>.FirstOrDefault(Function(x) x.@nombre = Carpeta)
        If c Is Nothing Then Return "ERROR: carpeta desconocida"
        Return String.Join("|", c.<empresa>.Select(Function(e) e.@nombre))
    End Function

    <WebMethod()>
    Public Function ConsultaDiarios(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa, Function(emp) Nombres(emp, "Diarios"))
    End Function

    <WebMethod()>
    Public Function ConsultaCentrosCosto(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa, Function(emp) Nombres(emp, "CentrosCosto"))
    End Function

    <WebMethod()>
    Public Function ConsultaCanales(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa, Function(emp) Nombres(emp, "Canales"))
    End Function

    ''' <summary>
    ''' One item per VAT type: code, name, percentage, rate and surcharge, as
    ''' "01 General 21% 21,00 5,20".
    ''' </summary>
    <WebMethod()>
    Public Function ConsultaTiposIva(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Return String.Join("|", Filas(emp, "TiposIva").Select(Function(f) _
                    f.@CODIGO & " " & f.@NOMBRE & " " & Numero(f.@PORCENTAJE).ToString("0.##", CultureInfo.InvariantCulture).Replace(".", ",") & "% " &
                    Importe(Numero(f.@PORCENTAJE)) & " " & Importe(Numero(f.@RECARGO))))
            End Function)
    End Function

    <WebMethod()>
    Public Function ConsultaCuenta(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Nif As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Dim f As XElement = Filas(emp, "Cuentas").FirstOrDefault(Function(x) x.@NUMERO.StartsWith(If(Cuenta, "")) AndAlso x.@NIF = Nif)
                If f Is Nothing Then Return ERROR_CUENTA
                Return String.Join("|", f.@NUMERO, f.@TITULO, f.@NIF, f.@DIRECCION, f.@CP, f.@POBLACION)
            End Function)
    End Function

    <WebMethod()>
    Public Function ConsultaCuentaTitulo(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal Titulo As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Dim halladas As List(Of String) = Filas(emp, "Cuentas").
                    Where(Function(x) x.@NUMERO.StartsWith(If(Cuenta, "")) AndAlso
                                      x.@TITULO.IndexOf(If(Titulo, ""), StringComparison.OrdinalIgnoreCase) >= 0).
                    Select(Function(x) String.Join("|", x.@NUMERO, x.@TITULO, x.@NIF)).ToList()
                If halladas.Count = 0 Then Return ERROR_CUENTA
                Return String.Join("~", halladas)
            End Function)
    End Function

    <WebMethod()>
    Public Function ConsultaDatosCuenta(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Nif As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Dim f As XElement = Filas(emp, "Cuentas").FirstOrDefault(Function(x) x.@NIF <> "" AndAlso x.@NIF = Nif)
                If f Is Nothing Then Return ERROR_CUENTA
                Return String.Join("|", f.@NUMERO, f.@TITULO, f.@NIF, f.@DIRECCION, f.@CP, f.@POBLACION, f.@TELEFONO, f.@EMAIL)
            End Function)
    End Function

    <WebMethod()>
    Public Function ConsultaReferencia(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal LaReferencia As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp) If(Filas(emp, "Apuntes").Any(Function(a) a.@REFERENCIA <> "" AndAlso a.@REFERENCIA = LaReferencia), "EXISTE", "NO EXISTE"))
    End Function

    ''' <summary>
    ''' A first line with the account, then one movement per item in date order from
    ''' FechaInicial to FechaFinal (empty: no end). The balance runs over every movement of the
    ''' account, those before FechaInicial included.
    ''' </summary>
    <WebMethod()>
    Public Function ConsultaExtracto(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String, ByVal FechaInicial As String, ByVal FechaFinal As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Dim cta As XElement = Filas(emp, "Cuentas").FirstOrDefault(Function(x) x.@NUMERO = Cuenta)
                If cta Is Nothing Then Return ERROR_CUENTA
                Dim desde, hasta As Date
                If Not LeerFecha(FechaInicial, desde) Then Return ERROR_FECHA
                If String.IsNullOrEmpty(FechaFinal) Then
                    hasta = Date.MaxValue
                ElseIf Not LeerFecha(FechaFinal, hasta) Then
                    Return ERROR_FECHA
                End If
                Dim saldo As Decimal = 0
                Dim lineas As New List(Of String)
                For Each m As XElement In Filas(emp, "Apuntes").Where(Function(a) a.@CUENTA = Cuenta).
                        OrderBy(Function(a) Fecha(a.@FECHA)).ThenBy(Function(a) CInt(a.@ASIENTO))
                    Dim dia As Date = Fecha(m.@FECHA)
                    If dia > hasta Then Exit For
                    saldo += Numero(m.@DEBE) - Numero(m.@HABER)
                    If dia >= desde Then
                        lineas.Add(String.Join("#", Cuenta, m.@FECHA, m.@ASIENTO, m.@CONCEPTO, m.@REFERENCIA, m.@DIARIO, m.@CENTRO,
                                               Importe(Numero(m.@DEBE)), Importe(Numero(m.@HABER)), Importe(saldo)) & "#")
                    End If
                Next
                Return "Cuenta " & cta.@NUMERO & " " & cta.@TITULO & vbLf & String.Join("|", lineas)
            End Function)
    End Function

    <WebMethod()>
    Public Function ConsultaAcumulados(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Cuenta As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Dim movimientos As List(Of XElement) = Filas(emp, "Apuntes").Where(Function(a) a.@CUENTA.StartsWith(If(Cuenta, ""))).ToList()
                If movimientos.Count = 0 Then Return ERROR_CUENTA
                Dim debe As Decimal = movimientos.Sum(Function(a) Numero(a.@DEBE))
                Dim haber As Decimal = movimientos.Sum(Function(a) Numero(a.@HABER))
                Return "DEBE:" & Importe(debe) & "|HABER:" & Importe(haber) & "|SALDO:" & Importe(debe - haber)
            End Function)
    End Function

    ''' <summary>
    ''' The field names, then each row's values, of one table of the company. Filter is empty or
    ''' CAMPO='valor'; Sort is not used.
    ''' </summary>
    <WebMethod()>
    Public Function ArchivoConsultar(ByVal Usuario As String, ByVal Password As String, ByVal Carpeta As String, ByVal Empresa As String, ByVal Archivo As String, ByVal Filter As String, ByVal Sort As String) As String
        Return EnEmpresa(Usuario, Password, Carpeta, Empresa,
            Function(emp)
                Dim tabla As XElement = emp.<tabla>.FirstOrDefault(Function(t) String.Equals(t.@nombre, Archivo, StringComparison.OrdinalIgnoreCase))
                If tabla Is Nothing Then Return "ERROR: tabla desconocida"
                Dim campos As List(Of String) = tabla.<fila>.SelectMany(Function(f) f.Attributes()).Select(Function(a) a.Name.LocalName).Distinct().ToList()
                Dim filas As IEnumerable(Of XElement) = tabla.<fila>
                If Not String.IsNullOrWhiteSpace(Filter) Then
                    Dim m As Match = Regex.Match(Filter, "^\s*(\w+)\s*=\s*'([^']*)'\s*$")
                    If Not m.Success Then Return "ERROR: filtro no válido"
                    Dim campo As String = campos.FirstOrDefault(Function(c) String.Equals(c, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
                    If campo Is Nothing Then Return "ERROR: campo desconocido"
                    filas = filas.Where(Function(f) f.Attribute(campo)?.Value = m.Groups(2).Value)
                End If
                Dim partes As New List(Of String) From {String.Join("|", campos)}
                partes.AddRange(filas.Select(Function(f) String.Join("|", campos.Select(Function(c) If(f.Attribute(c)?.Value, "")))))
                Return String.Join("~", partes)
            End Function)
    End Function

    Private Const ERROR_ACCESO As String = "ERROR: usuario o contraseña incorrectos"
    Private Const ERROR_CUENTA As String = "ERROR: no existe ninguna cuenta con esos datos"
    Private Const ERROR_FECHA As String = "ERROR: fecha no válida (dd/mm/aa)"

    Private Function Cargar() As XElement
        Return XDocument.Load(Server.MapPath("~/App_Data/datos.xml")).Root
    End Function

    Private Shared Function Acceso(ByVal datos As XElement, ByVal usuario As String, ByVal password As String) As Boolean
        Return datos.<usuario>.Any(Function(u) u.@nombre = usuario AndAlso u.@password = password)
    End Function

    ''' <summary>
    ''' The answer of consulta on the company, or the error answer when the user, the folder or
    ''' the company is wrong.
    ''' </summary>
    Private Function EnEmpresa(ByVal usuario As String, ByVal password As String, ByVal carpeta As String, ByVal empresa As String, ByVal consulta As Func(Of XElement, String)) As String
        Dim datos As XElement = Cargar()
        If Not Acceso(datos, usuario, password) Then Return ERROR_ACCESO
        Dim emp As XElement = datos.<carpeta>.Where(Function(c) c.@nombre = carpeta).<empresa>.FirstOrDefault(Function(e) e.@nombre = empresa)
        If emp Is Nothing Then Return "ERROR: carpeta o empresa desconocida"
        Return consulta(emp)
    End Function

    Private Shared Function Filas(ByVal emp As XElement, ByVal tabla As String) As IEnumerable(Of XElement)
        Return emp.<tabla>.Where(Function(t) t.@nombre = tabla).<fila>
    End Function

    Private Shared Function Nombres(ByVal emp As XElement, ByVal tabla As String) As String
        Return String.Join("|", Filas(emp, tabla).Select(Function(f) f.@NOMBRE))
    End Function

    Private Shared Function LeerFecha(ByVal texto As String, ByRef dia As Date) As Boolean
        Return Date.TryParseExact(texto, "dd/MM/yy", CultureInfo.InvariantCulture, DateTimeStyles.None, dia)
    End Function

    Private Shared Function Fecha(ByVal texto As String) As Date
        Return Date.ParseExact(texto, "dd/MM/yy", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Numero(ByVal texto As String) As Decimal
        Return Decimal.Parse(texto.Replace(",", "."), CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Importe(ByVal valor As Decimal) As String
        Return valor.ToString("0.00", CultureInfo.InvariantCulture).Replace(".", ",")
    End Function

End Class
