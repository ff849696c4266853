<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.Login" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>SAV72 Pedidos - Ingreso</title>
</head>
<body>
    <form id="form1" runat="server">
    <div class="login">
        <asp:Image ID="imgBanner" runat="server" CssClass="banner" />
        <h1>Ingreso al Sistema</h1>
        <table>
            <tr><td>Usuario</td><td><asp:TextBox ID="txtUsuario" runat="server" MaxLength="20" /></td></tr>
            <tr><td>Contraseña</td><td><asp:TextBox ID="txtPassword" runat="server" TextMode="Password" MaxLength="50" /></td></tr>
            <tr><td></td><td><asp:Button ID="btnEntrar" runat="server" Text="Entrar" /></td></tr>
        </table>
        <asp:Label ID="lblMensaje" runat="server" CssClass="mensaje" />
    </div>
    </form>
</body>
</html>
