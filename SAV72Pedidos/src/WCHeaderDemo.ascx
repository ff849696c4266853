<%@ Control AutoEventWireup="false" Inherits="SAV72Pedidos.WCHeaderDemo" %>
<div class="encabezado demo">
    <asp:Image ID="Image1" runat="server" ImageUrl="~/Skins/Images/VisualizationDemo/LogoEmpresa8.png" AlternateText="" CssClass="logo" />
    <div class="menusup">
        <asp:LinkButton ID="lnkBInicioDeModulo" runat="server" CausesValidation="false" Text="Inicio de Módulo" />
        | <asp:LinkButton ID="lnkBInicioDeSistema" runat="server" CausesValidation="false" Text="Inicio del Sistema" />
        | <asp:LinkButton ID="lnkBAcerca" runat="server" CausesValidation="false" Text="Acerca de" />
        | <asp:LinkButton ID="lnkBFinDeSesion" runat="server" CausesValidation="false" Text="Fin de Sesión" />
    </div>
    <span class="version">DEMO</span>
</div>
