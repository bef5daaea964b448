Imports Xunit

''' <summary>
''' Ejecutar on the stand-in's company EMPRESA DEMO 2026: each kind of answer as the page shows it.
''' </summary>
<Collection("Sitio")>
Public Class EjecutarTests

    Private ReadOnly pagina As New Navegador()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own Navegador and session,
    ''' signed in with the folder Datos already chosen before any method is run.
    ''' </summary>
    Public Sub New()
        pagina.ElegirCarpeta()
    End Sub

    <Fact>
    Public Sub ListaUnaFilaPorElemento()
        pagina.Ejecutar("ConsultaDiarios")
        Dim resultado As String = pagina.Resultado()
        ' The class ok on this tag marks a successful answer; the error test checks the class
        ' error on the same tag.
        Assert.StartsWith("<div id=""divResultado"" class=""resultado-box ok"">", resultado)
        For Each diario As String In {"DIARIO VENTAS", "DIARIO COMPRAS", "DIARIO BANCO"}
            Assert.Contains(">" & diario & "</td>", resultado)
        Next
        ' The count of 3 matches the three names checked above, one per item of the service's
        ' answer.
        Assert.Contains("La empresa tiene <strong>3 diario(s) contable(s)</strong>", resultado)
    End Sub

    <Fact>
    Public Sub TiposIvaEnTablaConBotonPdf()
        pagina.Ejecutar("ConsultaTiposIva")
        Dim resultado As String = pagina.Resultado()
        Assert.Contains("<th style='padding:6px 10px;text-align:left;'>Código</th>", resultado)
        ' The item "01 General 21% 21,00 5,20" is split into one cell per value; the exempt type
        ' shows 0% because the format 0.## drops zero decimals.
        Assert.Matches(">01</td><td [^>]*>General</td><td [^>]*>21%</td><td [^>]*>21,00</td><td [^>]*>5,20</td>", resultado)
        Assert.Matches(">04</td><td [^>]*>Exento</td><td [^>]*>0%</td><td [^>]*>0,00</td><td [^>]*>0,00</td>", resultado)
        Assert.Contains("onclick='imprimirZona(""ConsultaTiposIva"",""EMPRESA DEMO 2026"")'", resultado)
        Assert.Contains("Descargar PDF</button>", resultado)
    End Sub

    <Fact>
    Public Sub ExtractoConSaldosColoreadosYTotal()
        ' The balance runs from the movement of 10/01/26, before the start date.
        pagina.Ejecutar("ConsultaExtracto", "4300000001", "20/01/26")
        Dim resultado As String = pagina.Resultado()
        ' The 10/01/26 movement falls before the start date, so it gets no row, but it still
        ' counts in the running balance.
        Assert.DoesNotContain("10/01/26", resultado)
        ' The balance before this row is 210 + 1000 = 1210,00, all from movements dated before
        ' 20/01/26; this 1000,00 credit brings it down to 210,00, which the page shows in green.
        Assert.Matches(">25/01/26</td>.*>Cobro FAC-001</td>.*>1000,00</td><td [^>]*color:#2e7d32;'>210,00</td>", resultado)
        ' A later 500,00 credit gives 210 − 500 = −290,00, which the page shows in red.
        Assert.Matches(">20/02/26</td>.*>ABO-001</td>.*>500,00</td><td [^>]*color:#c0392b;'>-290,00</td>", resultado)
        ' With no end date every movement from 20/01/26 on is listed, here two.
        Assert.Contains("Total de movimientos: 2</td>", resultado)
    End Sub

    <Fact>
    Public Sub CuentaComoTextoConSusDatos()
        ' 430000 only has to begin the account number, while the NIF must match in full.
        pagina.Ejecutar("ConsultaCuenta", "430000", "B12345678")
        Assert.Contains("4300000001<br/>CLIENTE MODELO SA<br/>B12345678<br/>CALLE MAYOR 1<br/>28001<br/>MADRID", pagina.Resultado())
        Assert.Contains("Se encontró la cuenta con todos sus datos.", pagina.Resultado())
    End Sub

    <Fact>
    Public Sub ReferenciaExisteONoExiste()
        pagina.Ejecutar("ConsultaReferencia", "FAC-001")
        Assert.Contains("La referencia <strong>ya existe</strong>", pagina.Resultado())
        ' The second run posts from the page the first one returned, in the same session.
        pagina.Ejecutar("ConsultaReferencia", "FAC-999")
        Assert.Contains("La referencia <strong>no existe</strong>. Puedes usarla.", pagina.Resultado())
    End Sub

    <Fact>
    Public Sub AcumuladosConSusTotales()
        pagina.Ejecutar("ConsultaAcumulados", "43")
        ' The prefix 43 adds up the movements of every account beginning with it: 3630,00 −
        ' 1500,00 gives the balance 2130,00.
        Assert.Contains("DEBE:3630,00<br/>HABER:1500,00<br/>SALDO:2130,00", pagina.Resultado())
    End Sub

    <Fact>
    Public Sub ArchivoConsultarConFiltro()
        pagina.Ejecutar("ArchivoConsultar", "Cuentas", "NIF='B12345678'")
        Dim resultado As String = pagina.Resultado()
        Assert.Contains("NUMERO<br/>TITULO<br/>NIF<br/>", resultado)
        ' The line of field names is followed by an empty line, then by the only row whose NIF
        ' matches.
        Assert.Contains("<br/><br/>4300000001<br/>CLIENTE MODELO SA<br/>B12345678<br/>", resultado)
        Assert.DoesNotContain("4300000002", resultado)
        ' The page shows the filter HTML-encoded, with its quotes as &#39;.
        Assert.Contains("con filtro <strong>NIF=&#39;B12345678&#39;</strong>", resultado)
    End Sub

    <Fact>
    Public Sub NifDesconocidoEnCajaDeError()
        ' No account has this NIF, so the answer begins with ERROR and the page puts it in the
        ' error box.
        pagina.Ejecutar("ConsultaDatosCuenta", "X0000000Z")
        Dim resultado As String = pagina.Resultado()
        Assert.StartsWith("<div id=""divResultado"" class=""resultado-box error"">", resultado)
        Assert.Contains("ERROR", resultado)
        Assert.Contains("No se encontró ninguna cuenta con ese NIF.", resultado)
    End Sub

End Class
