<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.AutorizaPedido" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Autorizar Pedido</title>
</head>
<body>
<form id="form1" runat="server">
<asp:ScriptManager ID="ScriptManager1" runat="server" EnablePartialRendering="false" />
</form>
</body>
</html>
