<%@ Control AutoEventWireup="false" Inherits="SAV72Pedidos.WCFooter" %>
<div class="pie">SAV72 Pedidos</div>
