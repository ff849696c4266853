<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.Inicio" %>
<%@ Register TagPrefix="uc1" TagName="WCHeader" Src="~/WCHeader.ascx" %>
<%@ Register TagPrefix="uc1" TagName="WCFooter" Src="~/WCFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>SAV72 Pedidos - Inicio</title>
</head>
<body>
    <form id="form1" runat="server">
    <uc1:WCHeader ID="WCHeader1" runat="server" />
    <div class="contenido">
        <h2>Pedidos y Facturas</h2>
        <ul class="menu">
            <li><asp:HyperLink ID="lnkListadoPedidos" runat="server" Text="Listado de Pedidos" /></li>
            <li><asp:HyperLink ID="lnkAltaPedido" runat="server" Text="Nuevo Pedido" /></li>
            <li><asp:HyperLink ID="lnkListadoFacturas" runat="server" Text="Listado de Facturas" /></li>
        </ul>
    </div>
    <uc1:WCFooter ID="WCFooter1" runat="server" />
    </form>
</body>
</html>
