<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.DetalleFactura" %>
<%@ Register Src="~/WCHeader.ascx" TagName="WCHeader" TagPrefix="uc1" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Factura</title>
</head>
<body>
<form id="form1" runat="server">
<uc1:WCHeader ID="WCHeader2" runat="server" />
<div class="MenuSuperior"><asp:Label ID="LblTitulo" runat="server" /></div>
<table width="100%">
    <tr>
        <td><asp:Label ID="LblTituloDetalle" runat="server" CssClass="TituloPrincipal" /></td>
        <td align="right"><asp:ImageButton ID="imgbClose" runat="server" ImageUrl="~/Skins/Images/Operation/Close.gif" AlternateText="Cerrar" ToolTip="Cerrar" /></td>
    </tr>
</table>
<table class="Detalle">
    <tr>
        <td>Procesada</td><td><asp:CheckBox ID="chkProcesada" runat="server" Enabled="false" /></td>
        <td>Estatus</td><td><asp:TextBox ID="txtEstatus" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Factura Electr&oacute;nica</td><td><asp:Label ID="lblFactElect" runat="server" /></td>
    </tr>
    <tr>
        <td>Serie</td><td><asp:TextBox ID="txtSerie" runat="server" Width="50px" ReadOnly="true" /></td>
        <td># Factura</td><td><asp:TextBox ID="txtNumFac" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Cliente</td>
        <td>
            <asp:TextBox ID="txtCliente" runat="server" Width="70px" ReadOnly="true" />
            <asp:TextBox ID="txtClienteNombre" runat="server" Width="300px" ReadOnly="true" />
            <asp:Button ID="btnSeleccCliente" runat="server" Text="..." ToolTip="Seleccionar Cliente" CausesValidation="false" Enabled="false" />
        </td>
    </tr>
    <tr>
        <td>Fecha</td><td><asp:TextBox ID="txtFecha" runat="server" Width="100px" ReadOnly="true" /></td>
        <td>Vendedor</td><td><asp:DropDownList ID="cboVendedor" runat="server" Enabled="false" /></td>
        <td>Referencia</td><td><asp:TextBox ID="txtReferencia" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Paridad</td><td><asp:TextBox ID="txtParidad" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Moneda</td><td><asp:TextBox ID="txtMoneda" runat="server" Width="80px" ReadOnly="true" /></td>
        <td># Pedido</td><td><asp:TextBox ID="txtNumPed" runat="server" Width="80px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Plazo</td><td><asp:TextBox ID="txtPlazo" runat="server" Width="60px" ReadOnly="true" /></td>
        <td>Orden de Compra</td><td><asp:TextBox ID="txtOrdCompra" runat="server" ReadOnly="true" /></td>
        <td>Requisici&oacute;n</td><td><asp:TextBox ID="txtRequisicion" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Tipo de Factura</td><td><asp:DropDownList ID="cboTipoFactura" runat="server" Enabled="false" /></td>
        <td>Lista de Precios</td><td><asp:DropDownList ID="cboListaPrecios" runat="server" Enabled="false" /></td>
        <td>Genera Mensajer&iacute;a</td><td><asp:CheckBox ID="chkMensajeriaGenera" runat="server" Enabled="false" /></td>
    </tr>
    <tr>
        <td>Condiciones</td><td><asp:Label ID="lblCondiciones" runat="server" /><asp:TextBox ID="txtCondiciones" runat="server" Visible="false" /></td>
        <td>L.A.B.</td><td><asp:DropDownList ID="cboLAB" runat="server" Enabled="false" /></td>
        <td>Tiempo de Entrega</td><td><asp:TextBox ID="txtTiempoEntrega" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Mensajer&iacute;a</td><td><asp:DropDownList ID="cboMensajeria" runat="server" Enabled="false" /></td>
        <td>Gu&iacute;a</td><td><asp:TextBox ID="txtMensajeriaGuia" runat="server" ReadOnly="true" /></td>
        <td>RFC</td><td><asp:TextBox ID="txtRFC" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Destino</td><td><asp:TextBox ID="txtMensajeriaDestino" runat="server" ReadOnly="true" /></td>
        <td>Colonia</td><td><asp:TextBox ID="txtMensajeriaColonia" runat="server" ReadOnly="true" /></td>
        <td>Factura Mensajer&iacute;a</td><td><asp:TextBox ID="txtMensajeriaFactura" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Costo Mensajer&iacute;a</td><td colspan="5"><asp:TextBox ID="txtMensajeriaCosto" runat="server" Width="100px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Facturar a</td><td colspan="5"><asp:TextBox ID="txtFacturarA" runat="server" TextMode="MultiLine" Rows="2" Width="600px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Enviar a</td><td colspan="5"><asp:TextBox ID="txtEnviarA" runat="server" TextMode="MultiLine" Rows="2" Width="600px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Ciudad</td><td><asp:TextBox ID="txtCiudad" runat="server" ReadOnly="true" /></td>
        <td>Estado</td><td><asp:TextBox ID="txtEstado" runat="server" ReadOnly="true" /></td>
        <td>Comisionable</td><td><asp:CheckBox ID="chkComisionable" runat="server" Enabled="false" /></td>
    </tr>
    <tr>
        <td>V&iacute;a de Embarque</td><td><asp:TextBox ID="txtViaEmbarque" runat="server" ReadOnly="true" /></td>
        <td>Proveedor</td><td><asp:TextBox ID="txtClienteProv" runat="server" ReadOnly="true" /></td>
        <td>Contrato</td><td><asp:TextBox ID="txtContrato" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Int. Contable</td><td><asp:CheckBox ID="chkIntContable" runat="server" Enabled="false" /></td>
        <td>Relaci&oacute;n de Venta</td><td><asp:TextBox ID="txtRelacionVenta" runat="server" Width="80px" ReadOnly="true" /> <asp:TextBox ID="txtRelacionVentaFecha" runat="server" Width="100px" ReadOnly="true" /></td>
        <td>Cancelaci&oacute;n R.V.</td><td><asp:CheckBox ID="chkCancelacionRV" runat="server" Enabled="false" /></td>
    </tr>
    <tr>
        <td>Sucursal</td><td><asp:TextBox ID="txtSucursal" runat="server" Width="60px" ReadOnly="true" /></td>
        <td>Costo Total</td><td><asp:TextBox ID="txtTotalCosto" runat="server" Width="100px" ReadOnly="true" /></td>
        <td><asp:TextBox ID="TextBox6" runat="server" Visible="false" /></td><td><asp:TextBox ID="TextBox3" runat="server" Visible="false" /></td>
    </tr>
    <tr>
        <td>Comentario</td><td colspan="5"><asp:TextBox ID="txtComentario" runat="server" TextMode="MultiLine" Rows="2" Width="600px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Referencia Especial</td><td colspan="5"><asp:TextBox ID="txtReferenciaEspecial" runat="server" TextMode="MultiLine" Rows="2" Width="600px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Fecha de Servicio</td><td><asp:TextBox ID="txtFechaServicio" runat="server" Width="100px" ReadOnly="true" /></td>
        <td>Entregar</td><td><asp:TextBox ID="txtEntregar" runat="server" ReadOnly="true" /></td>
        <td>Recibe</td><td><asp:TextBox ID="txtRecibe" runat="server" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Lugar de Entrega</td><td colspan="5"><asp:TextBox ID="txtEntregarLugar" runat="server" Width="400px" ReadOnly="true" /></td>
    </tr>
</table>
<div>Partidas</div>
<asp:GridView ID="gvAppD" runat="server" AutoGenerateColumns="false" CssClass="Grid" EmptyDataText="Sin partidas">
    <Columns>
        <asp:BoundField DataField="Producto" HeaderText="Producto" />
        <asp:BoundField DataField="Nombre" HeaderText="Nombre" />
        <asp:BoundField DataField="Cantidad" HeaderText="Cantidad" DataFormatString="{0:f0}" />
        <asp:BoundField DataField="Precio" HeaderText="Precio" DataFormatString="{0:c}" />
        <asp:BoundField DataField="PorcDesc" HeaderText="% Desc." DataFormatString="{0:f2}" />
        <asp:TemplateField HeaderText="Precio Neto" />
        <asp:TemplateField HeaderText="Importe" />
        <asp:BoundField DataField="PorcIva" HeaderText="% IVA" DataFormatString="{0:f0}" />
        <asp:TemplateField HeaderText="Total" />
        <asp:BoundField DataField="Unidad" HeaderText="Unidad" />
    </Columns>
</asp:GridView>
<table class="Totales">
    <tr>
        <td>Art&iacute;culos</td><td><asp:TextBox ID="txtArticulos" runat="server" Width="60px" ReadOnly="true" /></td>
        <td>Impresiones</td><td><asp:TextBox ID="txtImpresiones" runat="server" Width="60px" ReadOnly="true" /></td>
        <td>Partidas</td><td><asp:TextBox ID="txtPartidas" runat="server" Width="60px" ReadOnly="true" /><asp:TextBox ID="txtPartidas1" runat="server" Width="60px" Visible="false" /></td>
        <td>Partidas Mov. Inv.</td><td><asp:TextBox ID="txtPartidasMovInv" runat="server" Width="60px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Descuento</td><td><asp:TextBox ID="txtDescuentoIncluido" runat="server" Width="100px" ReadOnly="true" /></td>
        <td>Subtotal</td><td><asp:TextBox ID="txtSubTotal2" runat="server" Width="100px" ReadOnly="true" /></td>
        <td>IVA</td><td><asp:TextBox ID="txtIva" runat="server" Width="100px" ReadOnly="true" /></td>
        <td>Total</td><td><asp:TextBox ID="txtTotal" runat="server" Width="100px" ReadOnly="true" /> <asp:Label ID="lblMoneda" runat="server" /></td>
    </tr>
</table>
<table class="Bitacora">
    <tr>
        <td>Captur&oacute;</td><td><asp:TextBox ID="txtCapturo" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Alta</td><td><asp:TextBox ID="txtFechaAlta" runat="server" Width="100px" ReadOnly="true" /> <asp:TextBox ID="txtFechaAltaHora" runat="server" Width="50px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>&Uacute;ltimo Cambio</td><td><asp:TextBox ID="txtCapturoCambio" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Fecha</td><td><asp:TextBox ID="txtUltimoCambio" runat="server" Width="100px" ReadOnly="true" /> <asp:TextBox ID="txtUltimoCambioHora" runat="server" Width="50px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Proces&oacute;</td><td><asp:TextBox ID="txtProcesadaCapturo" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Fecha</td><td><asp:TextBox ID="txtProcesadaFecha" runat="server" Width="100px" ReadOnly="true" /> <asp:TextBox ID="txtProcesadaHora" runat="server" Width="50px" ReadOnly="true" /></td>
    </tr>
    <tr>
        <td>Cancel&oacute;</td><td><asp:TextBox ID="txtCancelacionCapturo" runat="server" Width="80px" ReadOnly="true" /></td>
        <td>Fecha</td><td><asp:TextBox ID="txtCancelacionFecha" runat="server" Width="100px" ReadOnly="true" /> Motivo <asp:TextBox ID="txtCancelacionMotivo" runat="server" ReadOnly="true" /></td>
    </tr>
</table>
<div class="Botones">
    <asp:ImageButton ID="cmdCerrar" runat="server" ImageUrl="~/Skins/Images/Operation/Close.gif" AlternateText="Cerrar" ToolTip="Cerrar" />
</div>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
</body>
</html>
