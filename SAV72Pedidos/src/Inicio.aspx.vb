Imports System.Web

Partial Public Class Inicio
    Inherits System.Web.UI.Page

    Dim ObjSesion As New BRSAVSesion
    Dim EntSAVSesion As New BOSAVSesion

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Sid As String = Request.Params("Sid")
        ' Val reads a missing or non-numeric Sid as 0, which SesionExpirada treats as expired.
        ' Redirect ends the request, so the code below runs only for a live session.
        If ObjSesion.SesionExpirada(CLng(Val(Sid)), "Inicio", "Inicio", Globales.SesionTimeOut) Then
            Response.Redirect("Login.aspx?expired=yes")
        End If
        EntSAVSesion.SesionId = CLng(Sid)
        EntSAVSesion = ObjSesion.GetSesionBySesionId(EntSAVSesion)

        ' Sid and the session's Tipo are URL-encoded and carried on every link, so the next pages
        ' can validate the same session.
        Dim Parametros As String = "?Sid=" & HttpUtility.UrlEncode(Sid) & "&Tipo=" & HttpUtility.UrlEncode(EntSAVSesion.Tipo)
        lnkListadoPedidos.NavigateUrl = "Product/Pedidos/ListadoPedidos.aspx" & Parametros
        lnkAltaPedido.NavigateUrl = "Product/Pedidos/AltaPedido.aspx" & Parametros & "&Accion=Alta"
        lnkListadoFacturas.NavigateUrl = "Product/Operacion/ListadoFacturas.aspx" & Parametros
    End Sub
End Class
