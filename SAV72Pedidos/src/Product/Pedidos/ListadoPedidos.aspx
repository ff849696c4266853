<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.ListadoPedidos" %>
<%@ Register Src="~/WCHeader.ascx" TagName="WCHeader" TagPrefix="uc1" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Listado de Pedidos</title>
</head>
<body>
<form id="form1" runat="server">
<uc1:WCHeader ID="WCHeader1" runat="server" />
<table width="100%">
    <tr>
        <td><asp:Label ID="lblTituloPrincipal" runat="server" CssClass="TituloPrincipal" /></td>
        <td align="right"><asp:HyperLink ID="hlNuevo" runat="server" Text="[Alta de Pedidos]" ToolTip="Alta de Pedidos" /></td>
    </tr>
</table>
<table class="Filtros">
    <tr>
        <td># Pedido desde</td><td><asp:TextBox ID="txtNumPedDesde" runat="server" Width="70px" /></td>
        <td>hasta</td><td><asp:TextBox ID="txtNumPedHasta" runat="server" Width="70px" /></td>
        <td>Fecha desde</td><td><asp:TextBox ID="txtFechaDesde" runat="server" Width="90px" ToolTip="dd/mm/aaaa" /></td>
        <td>hasta</td><td><asp:TextBox ID="txtFechaHasta" runat="server" Width="90px" ToolTip="dd/mm/aaaa" /></td>
    </tr>
    <tr>
        <td>Cliente desde</td><td><asp:TextBox ID="txtClienteDesde" runat="server" Width="70px" /></td>
        <td>hasta</td><td><asp:TextBox ID="txtClienteHasta" runat="server" Width="70px" /></td>
        <td>Nombre</td><td colspan="3"><asp:TextBox ID="txtEmpresa" runat="server" Width="250px" /></td>
    </tr>
    <tr>
        <td>Estatus</td><td><asp:TextBox ID="txtEstatus" runat="server" Width="70px" /></td>
        <td>Autorizado</td>
        <td><asp:DropDownList ID="cboAutorizado" runat="server">
                <asp:ListItem Value="" Text="Todos" /><asp:ListItem Value="1" Text="Si" /><asp:ListItem Value="0" Text="No" />
            </asp:DropDownList></td>
        <td>Procesado</td>
        <td><asp:DropDownList ID="cboProcesada" runat="server">
                <asp:ListItem Value="" Text="Todos" /><asp:ListItem Value="1" Text="Si" /><asp:ListItem Value="0" Text="No" />
            </asp:DropDownList></td>
        <td>Cerrado</td>
        <td><asp:DropDownList ID="cboCerrado" runat="server">
                <asp:ListItem Value="TODOS" Text="Todos" /><asp:ListItem Value="SI" Text="Si" /><asp:ListItem Value="NO" Text="No" />
            </asp:DropDownList>
            <asp:Button ID="BtnBuscar" runat="server" Text="Buscar" /></td>
    </tr>
</table>
<asp:GridView ID="gvApp" runat="server" AutoGenerateColumns="false" CssClass="Grid" EmptyDataText="No hay pedidos">
    <Columns>
        <asp:BoundField DataField="NumPed" HeaderText="# Pedido" />
        <asp:BoundField DataField="Fecha" HeaderText="Fecha" DataFormatString="{0:dd/MM/yyyy}" />
        <asp:BoundField DataField="Cliente" HeaderText="Cliente" />
        <asp:BoundField DataField="ClienteNombre" HeaderText="Nombre" />
        <asp:BoundField DataField="Vendedor" HeaderText="Vendedor" />
        <asp:BoundField DataField="Estatus" HeaderText="Estatus" />
        <asp:CheckBoxField DataField="Autorizado" HeaderText="Autorizado" />
        <asp:CheckBoxField DataField="Procesada" HeaderText="Procesado" />
        <asp:BoundField DataField="Moneda" HeaderText="Moneda" />
        <asp:BoundField DataField="SubTotal2" HeaderText="Subtotal" DataFormatString="{0:c}" />
        <asp:BoundField DataField="Iva" HeaderText="IVA" DataFormatString="{0:c}" />
        <asp:BoundField DataField="Total" HeaderText="Total" DataFormatString="{0:c}" />
    </Columns>
</asp:GridView>
<table class="Totales">
    <tr>
        <td>Pedidos: <asp:Label ID="lblNumRows" runat="server" /></td>
        <td>Subtotal: <asp:Label ID="lblSubTotal" runat="server" /></td>
        <td>IVA: <asp:Label ID="lblIva" runat="server" /></td>
        <td>Total: <asp:Label ID="lblTotal" runat="server" /></td>
    </tr>
</table>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
</body>
</html>
