<%@ Page AutoEventWireup="false" Inherits="SAV72Pedidos.SeleccCliente" %>
<%@ Register Src="~/WCFooter.ascx" TagName="WCFooter" TagPrefix="uc1" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Clientes</title>
    <script type="text/javascript">
        function pon(forma, id, valor) {
            var c = forma.getElementById(id);
            if (c) c.value = valor;
        }
        // Chooses an option of one of the order's lists when the list has it.
        function escoge(forma, id, valor) {
            var c = forma.getElementById(id);
            if (!c) return;
            for (var i = 0; i < c.options.length; i++) {
                if (c.options[i].value == valor) { c.selectedIndex = i; return; }
            }
        }
        // Puts the chosen customer into the order that opened this window.
        function select(clave, empresa, rfc, ciudad, estado, clienteProv, contrato, plazo, facturarA, listaPrecios, vendedor, mensajeria, condiciones, comisionable) {
            if (window.opener && !window.opener.closed) {
                var f = window.opener.document;
                pon(f, "txtCliente", clave);
                pon(f, "txtClienteNombre", empresa);
                pon(f, "txtRFC", rfc);
                pon(f, "txtCiudad", ciudad);
                pon(f, "txtEstado", estado);
                pon(f, "txtClienteProv", clienteProv);
                pon(f, "txtContrato", contrato);
                pon(f, "txtPlazo", plazo);
                pon(f, "txtFacturarA", facturarA);
                pon(f, "txtCondiciones", condiciones);
                escoge(f, "cboListaPrecios", listaPrecios);
                escoge(f, "cboVendedor", vendedor);
                escoge(f, "cboMensajeria", mensajeria);
                var c = f.getElementById("chkComisionable");
                if (c) c.checked = (comisionable == "1");
            }
            window.close();
        }
    </script>
</head>
<body>
<form id="form1" runat="server">
<div><asp:Label ID="lblTituloPrincipal" runat="server" CssClass="TituloPrincipal" /></div>
<table>
    <tr>
        <td>Clave</td><td><asp:TextBox ID="txtClave" runat="server" Width="70px" /></td>
        <td>Empresa</td><td><asp:TextBox ID="txtEmpresa" runat="server" /></td>
        <td>Contacto</td><td><asp:TextBox ID="txtContacto" runat="server" /></td>
        <td>RFC</td><td><asp:TextBox ID="txtRFC" runat="server" Width="110px" /></td>
        <td><asp:Button ID="BtnBuscar" runat="server" Text="Buscar" /></td>
    </tr>
</table>
<asp:GridView ID="gvApp" runat="server" AutoGenerateColumns="false" CssClass="Grid" EmptyDataText="No hay clientes">
    <Columns>
        <asp:BoundField DataField="Clave" HeaderText="Clave" />
        <asp:BoundField DataField="Empresa" HeaderText="Empresa" />
        <asp:BoundField DataField="Contacto" HeaderText="Contacto" />
        <asp:BoundField DataField="RFC" HeaderText="RFC" />
        <asp:BoundField DataField="Ciudad" HeaderText="Ciudad" />
        <asp:BoundField DataField="Estado" HeaderText="Estado" />
        <asp:BoundField DataField="Vendedor" HeaderText="Vendedor" />
        <asp:BoundField DataField="ListaPrecios" HeaderText="Lista de Precios" />
    </Columns>
</asp:GridView>
<uc1:WCFooter ID="WCFooter1" runat="server" />
</form>
</body>
</html>
