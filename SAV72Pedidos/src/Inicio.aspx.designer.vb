Option Strict On
Option Explicit On

Partial Public Class Inicio

    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected WithEvents lnkListadoPedidos As Global.System.Web.UI.WebControls.HyperLink

    Protected WithEvents lnkAltaPedido As Global.System.Web.UI.WebControls.HyperLink

    Protected WithEvents lnkListadoFacturas As Global.System.Web.UI.WebControls.HyperLink

    Protected WithEvents WCFooter1 As WCFooter
End Class
