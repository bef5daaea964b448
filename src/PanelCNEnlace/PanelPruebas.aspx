<%@ Page AutoEventWireup="false" Inherits="PanelCNEnlace.PanelPruebas" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>Panel de pruebas</title>
    <style>
        body { font-family: Segoe UI, Arial, sans-serif; font-size: 13px; color: #222; margin: 20px; background: #f4f6f9; }
        .columnas { display: flex; gap: 20px; align-items: flex-start; }
        .izquierda { width: 320px; }
        .derecha { flex: 1; }
        .caja { background: #fff; border: 1px solid #dce3ee; padding: 12px; margin-bottom: 12px; }
        .caja label { display: block; margin-top: 6px; font-weight: 600; }
        .caja input[type=text], .caja input[type=password], .caja select { width: 100%; box-sizing: border-box; padding: 4px; }
        .boton { margin-top: 10px; background: #1a6fa8; color: #fff; border: none; padding: 6px 16px; cursor: pointer; }
        .ayuda { display: block; margin-top: 8px; color: #666; font-style: italic; }
        .resultado-box { padding: 10px; border: 1px solid; border-left-width: 5px; margin: 10px 0; overflow-x: auto; }
        .resultado-box.ok { border-color: #2e7d32; background: #f3faf3; }
        .resultado-box.error { border-color: #c0392b; background: #fdf1f0; color: #c0392b; }
        .vacia { color: #888; padding: 20px; text-align: center; }
    </style>
    <script>
        function imprimirZona(metodo, empresa) {
            if (window.event) window.event.preventDefault();
            var ventana = window.open('', '_blank');
            if (!ventana) return;
            var doc = ventana.document;
            doc.open();
            doc.write('<!DOCTYPE html><html><head><meta charset="utf-8" /><title></title></head><body><h2></h2><div></div></body></html>');
            doc.close();
            doc.title = metodo + ' - ' + empresa;
            doc.querySelector('h2').textContent = metodo + ' - ' + empresa;
            var zona = doc.querySelector('div');
            zona.innerHTML = document.getElementById('divResultado').innerHTML;
            var botones = zona.querySelectorAll('.btn-print');
            for (var i = 0; i < botones.length; i++) botones[i].parentNode.removeChild(botones[i]);
            ventana.focus();
            ventana.print();
        }
    </script>
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="ScriptManager1" runat="server" />
        <div class="columnas">
            <div class="izquierda">
                <div class="caja">
                    <label for="txtUsuario">Usuario:</label>
                    <asp:TextBox ID="txtUsuario" runat="server" />
                    <label for="txtPassword">Contraseña:</label>
                    <asp:TextBox ID="txtPassword" runat="server" TextMode="Password" />
                    <asp:Button ID="btnConectar" runat="server" Text="Conectar" CssClass="boton" OnClick="btnConectar_Click" />
                </div>
                <asp:UpdatePanel ID="upEmpresa" runat="server" UpdateMode="Conditional">
                    <Triggers>
                        <asp:AsyncPostBackTrigger ControlID="btnConectar" EventName="Click" />
                    </Triggers>
                    <ContentTemplate>
                        <div class="caja">
                            <label for="ddlCarpeta">Carpeta:</label>
                            <asp:DropDownList ID="ddlCarpeta" runat="server" AutoPostBack="true" OnSelectedIndexChanged="ddlCarpeta_Changed" />
                            <label for="ddlEmpresa">Empresa:</label>
                            <asp:DropDownList ID="ddlEmpresa" runat="server" />
                        </div>
                    </ContentTemplate>
                </asp:UpdatePanel>
                <div class="caja">
                    <label for="ddlMetodo">Método:</label>
                    <asp:DropDownList ID="ddlMetodo" runat="server" AutoPostBack="true" OnSelectedIndexChanged="ddlMetodo_Changed">
                        <asp:ListItem>ConsultaCarpetas</asp:ListItem>
                        <asp:ListItem>ConsultaEmpresas</asp:ListItem>
                        <asp:ListItem>ConsultaDiarios</asp:ListItem>
                        <asp:ListItem>ConsultaTiposIva</asp:ListItem>
                        <asp:ListItem>ConsultaCentrosCosto</asp:ListItem>
                        <asp:ListItem>ConsultaCanales</asp:ListItem>
                        <asp:ListItem>ConsultaCuenta</asp:ListItem>
                        <asp:ListItem>ConsultaCuentaTitulo</asp:ListItem>
                        <asp:ListItem>ConsultaDatosCuenta</asp:ListItem>
                        <asp:ListItem>ConsultaReferencia</asp:ListItem>
                        <asp:ListItem>ConsultaExtracto</asp:ListItem>
                        <asp:ListItem>ConsultaAcumulados</asp:ListItem>
                        <asp:ListItem>ArchivoConsultar</asp:ListItem>
                    </asp:DropDownList>
                    <asp:UpdatePanel ID="upParams" runat="server" UpdateMode="Conditional">
                        <Triggers>
                            <asp:AsyncPostBackTrigger ControlID="ddlMetodo" EventName="SelectedIndexChanged" />
                        </Triggers>
                        <ContentTemplate>
                            <div id="filaParam1" runat="server">
                                <label id="lblParam1" runat="server" for="txtParam"></label>
                                <asp:TextBox ID="txtParam" runat="server" />
                            </div>
                            <div id="filaParam2" runat="server">
                                <label id="lblParam2" runat="server" for="txtParam2"></label>
                                <asp:TextBox ID="txtParam2" runat="server" />
                            </div>
                            <asp:Label ID="lblAyuda" runat="server" CssClass="ayuda" />
                        </ContentTemplate>
                    </asp:UpdatePanel>
                    <asp:Button ID="btnEjecutar" runat="server" Text="Ejecutar" CssClass="boton" OnClick="btnEjecutar_Click" />
                </div>
            </div>
            <div class="derecha">
                <asp:UpdatePanel ID="upInfo" runat="server" UpdateMode="Conditional">
                    <ContentTemplate>
                        <div class="caja">
                            <h2 id="tituloMetodo" runat="server"></h2>
                            <p><asp:Label ID="lblDescripcion" runat="server" /></p>
                            <p><strong>Parámetros:</strong> <asp:Label ID="lblParamsInfo" runat="server" /></p>
                            <p><strong>Ejemplo de respuesta:</strong> <asp:Label ID="lblEjemplo" runat="server" /></p>
                        </div>
                    </ContentTemplate>
                </asp:UpdatePanel>
                <asp:UpdatePanel ID="upDerecho" runat="server" UpdateMode="Conditional">
                    <Triggers>
                        <asp:AsyncPostBackTrigger ControlID="btnEjecutar" EventName="Click" />
                    </Triggers>
                    <ContentTemplate>
                        <div id="seccionVacia" runat="server" class="caja vacia">Ejecuta un método para ver aquí su resultado.</div>
                        <div id="seccionResultado" runat="server" class="caja">
                            <h3>Resultado</h3>
                            <div id="divResultado" runat="server" class="resultado-box">
                                <asp:Label ID="lblResultado" runat="server" />
                            </div>
                            <h3>Explicación</h3>
                            <asp:Label ID="lblExplicacion" runat="server" />
                        </div>
                    </ContentTemplate>
                </asp:UpdatePanel>
            </div>
        </div>
    </form>
</body>
</html>
