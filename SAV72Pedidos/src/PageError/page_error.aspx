<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.page_error" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>SAV72 Pedidos - Error</title>
    <link href="../Styles/Intranet.css" rel="stylesheet" type="text/css" />
</head>
<body>
    <form id="form1" runat="server">
    <div class="contenido error">
        <h2>Error</h2>
        <p><asp:Label ID="lblMensaje" runat="server" /></p>
        <p><asp:HyperLink ID="lnkRegresar" runat="server" Text="Regresar" /></p>
    </div>
    </form>
</body>
</html>
