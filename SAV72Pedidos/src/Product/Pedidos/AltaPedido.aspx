<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.AltaPedido" %>
<%@ Register Src="~/WCHeader.ascx" TagName="WCHeader" TagPrefix="uc1" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Pedido</title>
    <script type="text/javascript">
        // Once the order is authorized nothing on the form can be changed (text stays readable
        // and is still posted, e.g. for the PDF).
        function DisableAll() {
            var campos = document.forms[0].elements;
            for (var i = 0; i < campos.length; i++) {
                var t = campos[i].type;
                if (t == "text" || t == "textarea") {
                    campos[i].readOnly = true;
                } else if (t == "checkbox" || t == "select-one") {
                    campos[i].disabled = true;
                }
            }
        }
        function parametro(nombre) {
            var m = new RegExp("[?&]" + nombre + "=([^&]*)", "i").exec(window.location.search);
            return m ? m[1] : "";
        }
        // The user confirmed the authorization.
        function procesoconfirmado() {
            window.location = "AutorizaPedido.aspx?Sid=" + parametro("Sid") + "&NumPed=" + parametro("NumPed") +
                "&Accion=" + parametro("Accion") + "&Tipo=" + parametro("Tipo");
        }
    </script>
</head>
<body>
<form id="form2" runat="server">
<asp:ScriptManager ID="ScriptManager1" runat="server" EnablePartialRendering="false" />
<uc1:WCHeader ID="WCHeader1" runat="server" />
<div class="MenuSuperior"><asp:Label ID="lblMenuSuperior" runat="server" /></div>
<table width="100%">
    <tr>
        <td><asp:Label ID="LblTituloDetalle" runat="server" CssClass="TituloPrincipal" /></td>
        <td align="right"><asp:ImageButton ID="imgbClose" runat="server" ImageUrl="~/Skins/Images/Operation/Close.gif" AlternateText="Cerrar" ToolTip="Cerrar" /></td>
    </tr>
</table>
<table class="Detalle">
    <tr>
        <td>Autorizado</td><td><asp:CheckBox ID="chkAutorizado" runat="server" Enabled="false" /></td>
        <td>Procesado</td><td><asp:CheckBox ID="chkProcesado" runat="server" Enabled="false" /></td>
        <td>Estatus</td><td><asp:TextBox ID="txtEstatus" runat="server" Width="60px" /></td>
    </tr>
    <tr>
        <td># Pedido</td><td><asp:TextBox ID="txtNumPed" runat="server" Width="80px" /></td>
        <td>Cliente</td>
        <td colspan="3">
            <asp:TextBox ID="txtCliente" runat="server" Width="70px" />
            <asp:TextBox ID="txtClienteNombre" runat="server" Width="300px" />
            <asp:Button ID="btnSeleccCliente" runat="server" Text="..." ToolTip="Seleccionar Cliente" CausesValidation="false" />
            <asp:Label ID="lblCredDisp" runat="server" />
        </td>
    </tr>
    <tr>
        <td>Fecha</td><td><asp:TextBox ID="txtFecha" runat="server" Width="100px" /></td>
        <td>Vendedor</td><td><asp:DropDownList ID="cboVendedor" runat="server" /></td>
        <td>Referencia</td><td><asp:TextBox ID="txtReferencia" runat="server" /></td>
    </tr>
    <tr>
        <td>Paridad</td><td><asp:TextBox ID="txtParidad" runat="server" Width="80px" /></td>
        <td>Moneda</td><td><asp:DropDownList ID="cboMoneda" runat="server" /></td>
        <td>Tipo de Pedido</td><td><asp:DropDownList ID="cboTipoPedido" runat="server" /></td>
    </tr>
    <tr>
        <td>Orden de Compra</td><td><asp:TextBox ID="txtOrdCompra" runat="server" /></td>
        <td>Requisici&oacute;n</td><td><asp:TextBox ID="txtRequisicion" runat="server" /></td>
        <td>Tipo de Factura</td><td><asp:DropDownList ID="cboTipoFactura" runat="server" /></td>
    </tr>
    <tr>
        <td>Lista de Precios</td><td><asp:DropDownList ID="cboListaPrecios" runat="server" /></td>
        <td>Genera Mensajer&iacute;a</td><td><asp:CheckBox ID="chkMensajeriaGenera" runat="server" /></td>
        <td>Condiciones</td><td><asp:TextBox ID="txtCondiciones" runat="server" /></td>
    </tr>
    <tr>
        <td>Plazo</td><td><asp:TextBox ID="txtPlazo" runat="server" Width="60px" /></td>
        <td>L.A.B.</td><td><asp:DropDownList ID="cboLAB" runat="server" /></td>
        <td>Tiempo de Entrega</td><td><asp:TextBox ID="txtTiempoEntrega" runat="server" /></td>
    </tr>
    <tr>
        <td>Mensajer&iacute;a</td><td><asp:DropDownList ID="cboMensajeria" runat="server" /></td>
        <td>Gu&iacute;a</td><td><asp:TextBox ID="txtMensajeriaGuia" runat="server" /></td>
        <td>RFC</td><td><asp:TextBox ID="txtRFC" runat="server" /></td>
    </tr>
    <tr>
        <td>Contacto</td><td colspan="5"><asp:TextBox ID="txtContacto" runat="server" Width="400px" /></td>
    </tr>
    <tr>
        <td>Facturar a</td><td colspan="5"><asp:TextBox ID="txtFacturarA" runat="server" TextMode="MultiLine" Rows="2" Width="600px" /></td>
    </tr>
    <tr>
        <td>Enviar a</td><td colspan="5"><asp:TextBox ID="txtEnviarA" runat="server" TextMode="MultiLine" Rows="2" Width="600px" /></td>
    </tr>
    <tr>
        <td>Ciudad</td><td><asp:TextBox ID="txtCiudad" runat="server" /></td>
        <td>Estado</td><td><asp:TextBox ID="txtEstado" runat="server" /></td>
        <td>Comisionable</td><td><asp:CheckBox ID="chkComisionable" runat="server" /></td>
    </tr>
    <tr>
        <td>V&iacute;a de Embarque</td><td><asp:TextBox ID="txtViaEmbarque" runat="server" /></td>
        <td>Proveedor</td><td><asp:TextBox ID="txtClienteProv" runat="server" /></td>
        <td>Contrato</td><td><asp:TextBox ID="txtContrato" runat="server" /></td>
    </tr>
    <tr>
        <td>Comentario</td><td colspan="5"><asp:TextBox ID="txtComentario" runat="server" TextMode="MultiLine" Rows="2" Width="600px" /></td>
    </tr>
    <tr>
        <td>Referencia Especial</td><td colspan="5"><asp:TextBox ID="txtReferenciaEspecial" runat="server" TextMode="MultiLine" Rows="2" Width="600px" /></td>
    </tr>
    <tr>
        <td>Fecha de Entrega</td><td><asp:TextBox ID="txtEntregaFecha" runat="server" Width="100px" /></td>
        <td>Hora de Entrega</td><td><asp:TextBox ID="txtEntregaHora" runat="server" Width="60px" /></td>
        <td>Fecha de Servicio</td><td><asp:TextBox ID="txtServicioFecha" runat="server" Width="100px" /></td>
    </tr>
    <tr>
        <td>Fecha para Recoger</td><td><asp:TextBox ID="txtRecogerFecha" runat="server" Width="100px" /></td>
        <td>Hora para Recoger</td><td><asp:TextBox ID="txtRecogerHora" runat="server" Width="60px" /></td>
        <td>N&uacute;m. de Personas</td><td><asp:TextBox ID="txtNumPersonas" runat="server" Width="60px" /></td>
    </tr>
    <tr>
        <td>Entregar</td><td><asp:TextBox ID="txtEntregar" runat="server" /></td>
        <td>Recibe</td><td><asp:TextBox ID="txtRecibe" runat="server" /></td>
        <td>Lugar de Entrega</td><td><asp:TextBox ID="txtEntregarLugar" runat="server" /></td>
    </tr>
    <tr>
        <td>Email</td><td><asp:TextBox ID="txtEmail" runat="server" /></td>
        <td>Observaciones</td><td colspan="3"><asp:TextBox ID="txtObservaciones" runat="server" Width="400px" /></td>
    </tr>
</table>
<div>
    Partidas <asp:ImageButton ID="btnDetallePartidas" runat="server" ImageUrl="~/Skins/Images/Operation/Edit.gif" AlternateText="Detalle de Partidas" ToolTip="Detalle de Partidas" />
</div>
<asp:GridView ID="gvAppD" runat="server" AutoGenerateColumns="false" CssClass="Grid" EmptyDataText="Sin partidas">
    <Columns>
        <asp:BoundField DataField="Producto" HeaderText="Producto" />
        <asp:BoundField DataField="Nombre" HeaderText="Nombre" />
        <asp:BoundField DataField="Modelo" HeaderText="Modelo" />
        <asp:BoundField DataField="Cantidad" HeaderText="Cantidad" DataFormatString="{0:f0}" />
        <asp:BoundField DataField="Unidad" HeaderText="Unidad" />
        <asp:BoundField DataField="Precio" HeaderText="Precio" DataFormatString="{0:c}" />
        <asp:BoundField DataField="PorcDesc" HeaderText="% Desc." DataFormatString="{0:f2}" />
        <asp:TemplateField HeaderText="Precio Neto" />
        <asp:TemplateField HeaderText="Importe" />
        <asp:BoundField DataField="PorcIva" HeaderText="% IVA" DataFormatString="{0:f0}" />
        <asp:BoundField DataField="IEPSPorc" HeaderText="% IEPS" DataFormatString="{0:f0}" />
        <asp:TemplateField HeaderText="Total" />
        <asp:BoundField DataField="Pendiente" HeaderText="Pendiente" DataFormatString="{0:f0}" />
        <asp:TemplateField HeaderText="Existencia" />
    </Columns>
</asp:GridView>
<table class="Totales">
    <tr>
        <td>Art&iacute;culos</td><td><asp:TextBox ID="txtArticulos" runat="server" Width="60px" /></td>
        <td>Partidas</td><td><asp:TextBox ID="txtPartidas" runat="server" Width="60px" /><asp:TextBox ID="txtPartidas1" runat="server" Width="60px" Visible="false" /></td>
        <td>Partidas Mov. Inv.</td><td><asp:TextBox ID="txtPartidasMovInv" runat="server" Width="60px" /></td>
    </tr>
    <tr>
        <td>Descuento</td><td><asp:TextBox ID="txtDescuentoIncluido" runat="server" Width="100px" /></td>
        <td>Subtotal</td><td><asp:TextBox ID="txtSubTotal2" runat="server" Width="100px" /></td>
        <td>IEPS</td><td><asp:TextBox ID="txtIeps" runat="server" Width="100px" /></td>
    </tr>
    <tr>
        <td>IVA</td><td><asp:TextBox ID="txtIva" runat="server" Width="100px" /></td>
        <td>Total</td><td><asp:TextBox ID="txtTotal" runat="server" Width="100px" /> <asp:Label ID="lblMoneda" runat="server" /></td>
        <td colspan="2"><asp:HiddenField ID="txtTotalLetra" runat="server" /></td>
    </tr>
</table>
<table class="Bitacora">
    <tr>
        <td>Captur&oacute;</td><td><asp:TextBox ID="txtCapturo" runat="server" Width="80px" /></td>
        <td>Alta</td><td><asp:TextBox ID="txtFechaAlta" runat="server" Width="100px" /> <asp:TextBox ID="txtFechaAltaHora" runat="server" Width="50px" /></td>
    </tr>
    <tr>
        <td>&Uacute;ltimo Cambio</td><td><asp:TextBox ID="txtCapturoCambio" runat="server" Width="80px" /></td>
        <td>Fecha</td><td><asp:TextBox ID="txtUltimoCambio" runat="server" Width="100px" /> <asp:TextBox ID="txtUltimoCambioHora" runat="server" Width="50px" /></td>
    </tr>
    <tr>
        <td>Autorizado</td><td></td>
        <td>Fecha</td><td><asp:TextBox ID="txtAutorizadoFecha" runat="server" Width="100px" /> <asp:TextBox ID="txtAutorizadoHora" runat="server" Width="50px" /></td>
    </tr>
    <tr>
        <td>Proces&oacute;</td><td><asp:TextBox ID="txtProcesadaCapturo" runat="server" Width="80px" /></td>
        <td>Fecha</td><td><asp:TextBox ID="txtProcesadaFecha" runat="server" Width="100px" /> <asp:TextBox ID="txtProcesadaHora" runat="server" Width="50px" /></td>
    </tr>
</table>
<div class="Botones">
    <asp:ImageButton ID="cmdGuardar" runat="server" ImageUrl="~/Skins/Images/Operation/Save.gif" AlternateText="Guardar" ToolTip="Guardar" />
    <asp:ImageButton ID="cmdAutorizar" runat="server" ImageUrl="~/Skins/Images/Operation/Authorize.gif" AlternateText="Autorizar" ToolTip="Autorizar" />
    <asp:ImageButton ID="cmdPdf" runat="server" ImageUrl="~/Skins/Images/Operation/Pdf.gif" AlternateText="PDF" ToolTip="PDF" />
    <asp:ImageButton ID="cmdBorrar" runat="server" ImageUrl="~/Skins/Images/Operation/Delete.gif" AlternateText="Borrar" ToolTip="Borrar" OnClientClick="return confirm('¿Desea borrar el Pedido?');" />
    <asp:ImageButton ID="cmdCerrar" runat="server" ImageUrl="~/Skins/Images/Operation/Close.gif" AlternateText="Cerrar" ToolTip="Cerrar" />
</div>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
<script type="text/javascript">
    // The customer window opens without posting the page back.
    var b = document.getElementById("btnSeleccCliente");
    if (b) b.addEventListener("click", function (e) { e.preventDefault(); });
</script>
</body>
</html>
