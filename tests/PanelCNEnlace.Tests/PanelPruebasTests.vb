Imports Xunit

''' <summary>
''' One test a job of PanelPruebas.aspx, through the running site and the stand-in's data.
''' </summary>
<Collection("Sitio")>
Public Class PanelPruebasTests

    ''' <summary>
    ''' Checks the first GET. ConsultaCarpetas is preselected and its help text is shown. No
    ''' parameter row is rendered, because its help says it needs only the credentials and company
    ''' data.
    ''' </summary>
    <Fact>
    Public Sub PrimeraCargaMuestraConsultaCarpetasConSuAyuda()
        Dim pagina As New Navegador()
        Assert.Contains("<h2 id=""tituloMetodo"">ConsultaCarpetas</h2>", pagina.Html)
        Assert.Contains("Lista todas las carpetas disponibles", pagina.Html)
        Assert.Contains("Solo necesita las credenciales y datos de empresa", pagina.Html)
        Assert.DoesNotContain("id=""filaParam1""", pagina.Html)
    End Sub

    ''' <summary>
    ''' Runs three outcomes in order on one page object. An empty user gives a prompt alert. A wrong
    ''' password gives an error alert and leaves ddlCarpeta with no options. The right pair fills
    ''' ddlCarpeta with a placeholder plus two folders.
    ''' </summary>
    <Fact>
    Public Sub ConectarLlenaLasCarpetasOAvisa()
        Dim pagina As New Navegador()
        pagina.Conectar("", "demo")
        Assert.Contains("alert('Introduce usuario y contraseña.')", pagina.Html)
        pagina.Conectar("demo", "mala")
        Assert.Contains("alert('Usuario o contraseña incorrectos.')", pagina.Html)
        Assert.Empty(pagina.Opciones("ddlCarpeta"))
        pagina.Conectar("demo", "demo")
        Assert.Equal({"-- Selecciona carpeta --", "Datos", "Datos\Pruebas"}, pagina.Opciones("ddlCarpeta"))
        ' A new visit in the same session restores the user and signs in with the stored password.
        pagina.Abrir()
        Assert.Contains("value=""demo"" name=""txtUsuario""", pagina.Html)
        Assert.Equal({"-- Selecciona carpeta --", "Datos", "Datos\Pruebas"}, pagina.Opciones("ddlCarpeta"))
    End Sub

    <Fact>
    Public Sub ElegirCarpetaLlenaSusEmpresas()
        Dim pagina As New Navegador()
        pagina.ElegirCarpeta()
        ' The company list begins with a placeholder, followed by two company entries.
        Assert.Equal({"-- Selecciona empresa --", "EMPRESA DEMO 2026", "Demo 2026"}, pagina.Opciones("ddlEmpresa"))
    End Sub

    <Fact>
    Public Sub ElegirMetodoMuestraSusParametros()
        Dim pagina As New Navegador()
        ' Changing ddlMetodo to ConsultaCuenta should show two labelled parameters, Cuenta and
        ' NIF, along with its help text.
        pagina.Enviar("ddlMetodo", Nothing, "ddlMetodo", "ConsultaCuenta")
        Assert.Contains("<h2 id=""tituloMetodo"">ConsultaCuenta</h2>", pagina.Html)
        Assert.Contains(">Cuenta:</label>", pagina.Html)
        Assert.Contains(">NIF:</label>", pagina.Html)
        Assert.Contains("Número de cuenta (ej: 430000) y NIF del cliente", pagina.Html)
        ' ConsultaDatosCuenta keeps only the NIF row, so filaParam2 must disappear. Returning to
        ' ConsultaCarpetas must also drop filaParam1, which checks that rows are removed on each
        ' change and not only added.
        pagina.Enviar("ddlMetodo", Nothing, "ddlMetodo", "ConsultaDatosCuenta")
        Assert.Contains(">NIF:</label>", pagina.Html)
        Assert.DoesNotContain("id=""filaParam2""", pagina.Html)
        pagina.Enviar("ddlMetodo", Nothing, "ddlMetodo", "ConsultaCarpetas")
        Assert.DoesNotContain("id=""filaParam1""", pagina.Html)
    End Sub

End Class
