<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.SeleccPartidas" %>
<%@ Register Src="~/WCHeader.ascx" TagName="WCHeader" TagPrefix="uc1" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Detalle de Partidas</title>
</head>
<body>
<form id="form1" runat="server">
<uc1:WCHeader ID="WCHeader1" runat="server" />
<div class="MenuSuperior"><asp:Label ID="lblMenuSuperior" runat="server" /></div>
<table width="100%">
    <tr>
        <td><asp:Label ID="LblTituloDetalle" runat="server" CssClass="TituloPrincipal" /></td>
        <td align="right"><asp:ImageButton ID="imgbClose" runat="server" ImageUrl="~/Skins/Images/Operation/Close.gif" AlternateText="Cerrar" ToolTip="Cerrar" /></td>
    </tr>
    <tr>
        <td colspan="2"><asp:Label ID="LblTituloDetalle1" runat="server" /><br /><asp:Label ID="LblTituloDetalle2" runat="server" /></td>
    </tr>
</table>
<table class="Grid">
    <tr>
        <th>Producto</th><th>Nombre</th><th>Modelo</th><th>Cantidad</th><th>Unidad</th><th>Precio</th><th>% Desc.</th>
        <th>Precio Neto</th><th>Total s/IVA</th><th>% IEPS</th><th>% IVA</th><th>Total c/IVA</th><th></th>
    </tr>
    <tr>
        <td><asp:TextBox ID="txtProducto" runat="server" Width="80px" /></td>
        <td><asp:TextBox ID="txtNombre" runat="server" Width="220px" />
            <asp:Button ID="btnSeleccProducto" runat="server" Text="..." ToolTip="Seleccionar Producto" CausesValidation="false" /></td>
        <td><asp:TextBox ID="txtModelo" runat="server" Width="80px" /></td>
        <td><asp:TextBox ID="txtCantidad" runat="server" Width="50px" /></td>
        <td><asp:TextBox ID="txtUnidad" runat="server" Width="40px" /></td>
        <td><asp:TextBox ID="txtPrecio" runat="server" Width="70px" /></td>
        <td><asp:TextBox ID="txtPorcDesc" runat="server" Width="40px" /></td>
        <td><asp:TextBox ID="txtPrecioUD" runat="server" Width="70px" /></td>
        <td><asp:TextBox ID="txtTotalSIva" runat="server" Width="70px" /></td>
        <td><asp:TextBox ID="txtIepsPorc" runat="server" Width="40px" /></td>
        <td><asp:TextBox ID="txtPorcIva" runat="server" Width="40px" /></td>
        <td><asp:TextBox ID="txtTotalCIva" runat="server" Width="70px" /></td>
        <td><asp:ImageButton ID="btnAgregar" runat="server" ImageUrl="~/Skins/Images/Operation/Add.gif" AlternateText="Agregar" ToolTip="Agregar" /></td>
    </tr>
<asp:Repeater ID="Repeater1" runat="server">
    <ItemTemplate>
    <tr>
        <td><asp:TextBox ID="Producto" runat="server" Width="80px" Text='<%# Eval("Producto") %>' /></td>
        <td><asp:TextBox ID="Nombre" runat="server" Width="220px" Text='<%# Eval("Nombre") %>' /></td>
        <td><asp:TextBox ID="Modelo" runat="server" Width="80px" Text='<%# Eval("Modelo") %>' /></td>
        <td><asp:TextBox ID="Cantidad" runat="server" Width="50px" Text='<%# Eval("Cantidad") %>' /></td>
        <td><asp:TextBox ID="Unidad" runat="server" Width="40px" Text='<%# Eval("Unidad") %>' /></td>
        <td><asp:TextBox ID="Precio" runat="server" Width="70px" Text='<%# Eval("Precio") %>' /></td>
        <td><asp:TextBox ID="PorcDesc" runat="server" Width="40px" Text='<%# Eval("PorcDesc") %>' /></td>
        <td><%# Eval("PrecioUD") %></td>
        <td><%# Eval("TotalSIva") %></td>
        <td><asp:TextBox ID="IepsPorc" runat="server" Width="40px" Text='<%# Eval("IepsPorc") %>' /></td>
        <td><asp:TextBox ID="PorcIva" runat="server" Width="40px" Text='<%# Eval("PorcIva") %>' /></td>
        <td><%# Eval("TotalCIva") %></td>
        <td><asp:ImageButton ID="btnBorrar" runat="server" ImageUrl="~/Skins/Images/Operation/Delete.gif" AlternateText="Borrar" ToolTip="Borrar"
                CommandName="Delete" CommandArgument='<%# Eval("Producto") %>' /></td>
    </tr>
    </ItemTemplate>
    <FooterTemplate>
    <tr>
        <td colspan="13" align="right">
            <asp:ImageButton ID="btnGuardar" runat="server" ImageUrl="~/Skins/Images/Operation/Save.gif" AlternateText="Guardar" ToolTip="Guardar" CommandName="Guardar" />
            <asp:ImageButton ID="btnCerrar" runat="server" ImageUrl="~/Skins/Images/Operation/Close.gif" AlternateText="Cerrar" ToolTip="Cerrar" CommandName="Cerrar" />
        </td>
    </tr>
    </FooterTemplate>
</asp:Repeater>
</table>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
<script type="text/javascript">
    // The product window opens without posting the page back.
    var b = document.getElementById("btnSeleccProducto");
    if (b) b.addEventListener("click", function (e) { e.preventDefault(); });
</script>
</body>
</html>
