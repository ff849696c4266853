<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.Acercade" %>
<%@ Register TagPrefix="uc1" TagName="WCHeader" Src="~/WCHeader.ascx" %>
<%@ Register TagPrefix="uc1" TagName="WCFooter" Src="~/WCFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>SAV72 Pedidos - Acerca de</title>
</head>
<body>
    <form id="form1" runat="server">
    <uc1:WCHeader ID="WCHeader1" runat="server" />
    <div class="contenido">
        <asp:Image ID="Image1" runat="server" ImageUrl="~/Skins/Images/Visualization/LogoSAV72.png" AlternateText="" />
        <h2><asp:Label ID="lblTituloPrincipal" runat="server" /></h2>
        <table class="datos">
            <tr><td>Usuario</td><td><asp:Label ID="lblUsuario" runat="server" /></td></tr>
            <tr><td>Nombre</td><td><asp:Label ID="lblNombre" runat="server" /></td></tr>
            <tr><td>Tipo</td><td><asp:Label ID="lblTipo" runat="server" /></td></tr>
            <tr><td>Número de Sesión</td><td><asp:Label ID="lblNumeroAcceso" runat="server" /></td></tr>
            <tr><td>Base de Datos</td><td><asp:Label ID="lblBD" runat="server" /></td></tr>
            <tr><td>Versión de la Base de Datos</td><td><asp:Label ID="lblVersionBD" runat="server" /></td></tr>
        </table>
    </div>
    <uc1:WCFooter ID="WCFooter1" runat="server" />
    </form>
</body>
</html>
