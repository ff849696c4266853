Option Strict On
Option Explicit On

Partial Public Class page_error2

    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected WithEvents lblMensaje As Global.System.Web.UI.WebControls.Label

    Protected WithEvents lnkRegresar As Global.System.Web.UI.WebControls.HyperLink
End Class
