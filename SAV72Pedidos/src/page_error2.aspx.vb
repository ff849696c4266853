Imports System.Web

''' <summary>
''' Shows the message the page saved with BRSAVSesionV.GuardaValorSesion for the Sid it gets (else
''' Session("PageErrorMessage")) with a link to Session("PageErrorRedirect").
''' </summary>
Partial Public Class page_error2
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Sid As String = Request.QueryString("Sid")
        Dim Mensaje As String = ""
        If Sid > "" Then
            Mensaje = New BRSAVSesionV().ObtieneValorSesion(Sid, "PageErrorMessage")
        End If
        If Mensaje = "" Then Mensaje = CStr(Session("PageErrorMessage"))
        lblMensaje.Text = HttpUtility.HtmlEncode(Mensaje)
        lnkRegresar.NavigateUrl = CStr(Session("PageErrorRedirect"))
        If lnkRegresar.NavigateUrl = "" Then lnkRegresar.NavigateUrl = "../Login.aspx"
    End Sub
End Class
