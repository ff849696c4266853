Option Strict On
Option Explicit On

Partial Public Class Login

    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected WithEvents imgBanner As Global.System.Web.UI.WebControls.Image

    Protected WithEvents txtUsuario As Global.System.Web.UI.WebControls.TextBox

    Protected WithEvents txtPassword As Global.System.Web.UI.WebControls.TextBox

    Protected WithEvents btnEntrar As Global.System.Web.UI.WebControls.Button

    Protected WithEvents lblMensaje As Global.System.Web.UI.WebControls.Label
End Class
