Imports System.Web

''' <summary>
''' Shows Session("PageErrorMessage") with a link to Session("PageErrorRedirect") (relative to /PageError/).
''' </summary>
Partial Public Class page_error
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblMensaje.Text = HttpUtility.HtmlEncode(CStr(Session("PageErrorMessage")))
        lnkRegresar.NavigateUrl = CStr(Session("PageErrorRedirect"))
        If lnkRegresar.NavigateUrl = "" Then lnkRegresar.NavigateUrl = "../Login.aspx"
    End Sub
End Class
