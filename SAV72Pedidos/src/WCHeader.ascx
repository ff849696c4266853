<%@ Control AutoEventWireup="false" Inherits="SAV72Pedidos.WCHeader" %>
<asp:Literal ID="LiteralIni" runat="server" />
<div class="encabezado">
    <asp:Image ID="Image1" runat="server" ImageUrl="~/Skins/Images/Visualization/LogoEmpresa8.png" AlternateText="" CssClass="logo" />
    <div class="menusup">
        <asp:LinkButton ID="lnkBInicioDeModulo" runat="server" CausesValidation="false" Text="Inicio de Módulo" />
        | <asp:LinkButton ID="lnkBInicioDeSistema" runat="server" CausesValidation="false" Text="Inicio del Sistema" />
        | <asp:LinkButton ID="lnkBAcerca" runat="server" CausesValidation="false" Text="Acerca de" />
        | <asp:LinkButton ID="lnkBFinDeSesion" runat="server" CausesValidation="false" Text="Fin de Sesión" />
    </div>
    <asp:Label ID="lblVersion" runat="server" CssClass="version" />
</div>
<asp:Literal ID="LiteralFin" runat="server" />
<asp:Literal ID="LiteralDemoIni" runat="server" />
<div class="encabezado demo">
    <asp:Image ID="Image2" runat="server" ImageUrl="~/Skins/Images/VisualizationDemo/LogoEmpresa8.png" AlternateText="" CssClass="logo" />
    <div class="menusup">
        <asp:LinkButton ID="lnkBInicioDeModuloD" runat="server" CausesValidation="false" Text="Inicio de Módulo" />
        | <asp:LinkButton ID="lnkBInicioDeSistemaD" runat="server" CausesValidation="false" Text="Inicio del Sistema" />
        | <asp:LinkButton ID="lnkBAcercaD" runat="server" CausesValidation="false" Text="Acerca de" />
        | <asp:LinkButton ID="lnkBFinDeSesionD" runat="server" CausesValidation="false" Text="Fin de Sesión" />
    </div>
    <span class="version">DEMO</span>
</div>
<asp:Literal ID="LiteralDemoFin" runat="server" />
