<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.SeleccProducto" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Productos</title>
    <script type="text/javascript">
        // Puts the chosen product into the order lines form that opened this window.
        function select(producto, nombre, cantidad, unidad, precio, porcDesc, precioUD, totalSIva, porcIva, totalCIva, modelo, iepsPorc) {
            var campos = ["txtProducto", "txtNombre", "txtCantidad", "txtUnidad", "txtPrecio", "txtPorcDesc",
                          "txtPrecioUD", "txtTotalSIva", "txtPorcIva", "txtTotalCIva", "txtModelo", "txtIepsPorc"];
            if (window.opener && !window.opener.closed) {
                for (var i = 0; i < campos.length; i++) {
                    var c = window.opener.document.getElementById(campos[i]);
                    if (c) c.value = arguments[i];
                }
            }
            window.close();
        }
        // Enter in a search box presses the search button.
        function clickButton(e, boton) {
            var ev = e || window.event;
            if (ev.keyCode == 13) {
                document.getElementById(boton).click();
                return false;
            }
            return true;
        }
        function clickButton2(e, boton) {
            return clickButton(e, boton);
        }
    </script>
</head>
<body>
<form id="form1" runat="server">
<div><asp:Label ID="lblTituloPrincipal" runat="server" CssClass="TituloPrincipal" /></div>
<table>
    <tr>
        <td>C&oacute;digo</td><td><asp:TextBox ID="txtCodigo" runat="server" /></td>
        <td>Nombre</td><td><asp:TextBox ID="txtNombre" runat="server" /></td>
        <td>Modelo</td><td><asp:TextBox ID="txtModelo" runat="server" /></td>
        <td><asp:Button ID="BtnBuscar" runat="server" Text="Buscar" /></td>
    </tr>
</table>
<asp:GridView ID="gvApp" runat="server" AutoGenerateColumns="false" AllowSorting="true" CssClass="Grid" EmptyDataText="No hay productos">
    <Columns>
        <asp:BoundField DataField="Codigo" HeaderText="C&oacute;digo" SortExpression="Codigo" />
        <asp:BoundField DataField="Nombre" HeaderText="Nombre" SortExpression="Nombre" />
        <asp:BoundField DataField="Modelo" HeaderText="Modelo" SortExpression="Modelo" />
        <asp:BoundField DataField="Unidad" HeaderText="Unidad" SortExpression="Unidad" />
        <asp:BoundField DataField="Precio" HeaderText="Precio" />
        <asp:BoundField DataField="Existencia" HeaderText="Existencia" />
    </Columns>
</asp:GridView>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
</body>
</html>
