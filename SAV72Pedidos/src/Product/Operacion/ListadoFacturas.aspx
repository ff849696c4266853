<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.ListadoFacturas" %>
<%@ Register Src="~/WCHeader.ascx" TagName="WCHeader" TagPrefix="uc1" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Facturas</title>
</head>
<body>
<form id="form1" runat="server" defaultbutton="btnBuscar">
<uc1:WCHeader ID="WCHeader1" runat="server" />
<div><asp:Label ID="LblTitulo" runat="server" CssClass="TituloPrincipal" /></div>
<table class="Filtros">
    <tr>
        <td>Factura desde</td><td><asp:TextBox ID="txtFacturaDesde" runat="server" Width="80px" /></td>
        <td>hasta</td><td><asp:TextBox ID="txtFacturaHasta" runat="server" Width="80px" /></td>
        <td>Serie</td><td><asp:TextBox ID="txtSerie" runat="server" Width="50px" /></td>
    </tr>
    <tr>
        <td>Cliente desde</td><td><asp:TextBox ID="txtClienteDesde" runat="server" Width="80px" /></td>
        <td>hasta</td><td><asp:TextBox ID="txtClienteHasta" runat="server" Width="80px" /></td>
        <td>Empresa</td><td><asp:TextBox ID="txtEmpresa" runat="server" Width="250px" /></td>
    </tr>
    <tr>
        <td>Fecha desde</td><td><asp:TextBox ID="txtFechaDesde" runat="server" Width="80px" ToolTip="dd/mm/aaaa" /></td>
        <td>hasta</td><td><asp:TextBox ID="txtFechaHasta" runat="server" Width="80px" ToolTip="dd/mm/aaaa" /></td>
        <td>Estatus</td>
        <td>
            <asp:DropDownList ID="cboEstatus" runat="server">
                <asp:ListItem>TODOS</asp:ListItem>
                <asp:ListItem>VIGENTE</asp:ListItem>
                <asp:ListItem>CANCELADA</asp:ListItem>
            </asp:DropDownList>
            <asp:Button ID="btnBuscar" runat="server" Text="Buscar" />
        </td>
    </tr>
</table>
<asp:GridView ID="gvApp" runat="server" AutoGenerateColumns="false" CssClass="Grid" EmptyDataText="No hay facturas">
    <Columns>
        <asp:BoundField DataField="NumFac" HeaderText="Factura" />
        <asp:BoundField DataField="Fecha" HeaderText="Fecha" DataFormatString="{0:dd-MMM-yyyy}" />
        <asp:BoundField DataField="Cliente" HeaderText="Cliente" />
        <asp:BoundField DataField="ClienteNombre" HeaderText="Nombre" />
        <asp:BoundField DataField="Vendedor" HeaderText="Vendedor" />
        <asp:BoundField DataField="Estatus" HeaderText="Estatus" />
        <asp:BoundField DataField="Moneda" HeaderText="Moneda" />
        <asp:BoundField DataField="SubTotal2" HeaderText="Subtotal" DataFormatString="{0:c}" />
        <asp:BoundField DataField="Iva" HeaderText="IVA" DataFormatString="{0:c}" />
        <asp:BoundField DataField="Total" HeaderText="Total" DataFormatString="{0:c}" />
    </Columns>
</asp:GridView>
<table class="Totales">
    <tr>
        <td>Facturas</td><td><asp:Label ID="lblNumRows" runat="server" /></td>
        <td>Subtotal</td><td><asp:Label ID="lblSubTotal" runat="server" /></td>
        <td>IVA</td><td><asp:Label ID="lblIva" runat="server" /></td>
        <td>Total</td><td><asp:Label ID="lblTotal" runat="server" /></td>
    </tr>
</table>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
</body>
</html>
