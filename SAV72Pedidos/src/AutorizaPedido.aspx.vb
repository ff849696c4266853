Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls

''' <summary>
''' Authorizes an order when the page loads, then sends the user back to the order page. Request
''' parameters are copied into session state. ObjSAVPedC checks whether the order is already
''' authorized and, if not, authorizes it. An order that was already authorized gets an alert and a
''' client-side return with its original action. Exceptions store a message and return URL in
''' session for a shared error page.
''' </summary>
Public Class AutorizaPedido
    Inherits System.Web.UI.Page
    Dim SesionId As String = ""
    Dim Accion As String = ""
    Dim NumPed As Integer = 0
    Dim BusquedaOn As String = ""
    Dim SeleccTipo As String = ""

    Dim ObjSAVPedC As New BRSAVPedC

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId
        ' The NumPed parameter must be numeric text, because it is implicitly converted to Integer
        ' before the Try block.
        NumPed = Request.Params("NumPed")
        Session("NumPed") = NumPed
        Accion = Request.Params("Accion")
        Session("Accion") = Accion
        Session("Tipo") = Request.Params("Tipo")
        SeleccTipo = Session("Tipo")
        BusquedaOn = Session("BusquedaOn")
        Try
            If Not ObjSAVPedC.GetAutorizado(NumPed.ToString()) Then
                ObjSAVPedC.AutorizarRegistro(NumPed.ToString())
                ScriptManager.RegisterStartupScript(Me.Page, Me.Page.GetType(), "key", "<script>alert('Su pedido esta dentro de su limite de crédito, se pasa a revisión.')</script>", False)
            Else
                ' Each query value is URL-encoded, then the whole path is JavaScript-encoded for
                ' the string literal; Exit Sub skips the server redirect so this script runs.
                ScriptManager.RegisterStartupScript(Me.Page, Me.Page.GetType(), "key", "<script language='javascript'>alert('El Pedido ya fue Autorizado. Verificar...');window.location='" & HttpUtility.JavaScriptStringEncode("AltaPedido.aspx?Sid=" & HttpUtility.UrlEncode(SesionId) & "&NumPed=" & NumPed & "&Accion=" & HttpUtility.UrlEncode(Accion) & "&Tipo=" & HttpUtility.UrlEncode(SeleccTipo)) & "';</script>", False)
                Exit Sub
            End If

        Catch ex As Exception
            Session("PageErrorMessage") = ex.Message
            Session("PageErrorRedirect") = ("../Product/Pedidos/AltaPedido.aspx?Sid=" & SesionId & "&NumPed=" & NumPed & "&Accion=Detalle&Tipo=" & SeleccTipo)
            Response.Redirect("../../PageError/page_error.aspx")
        End Try
        ' Only the newly-authorized path reaches this, always returning with Accion=Detalle.
        Response.Redirect("../Pedidos/AltaPedido.aspx?Sid=" & SesionId & "&NumPed=" & NumPed & "&Accion=Detalle&Tipo=" & SeleccTipo)
    End Sub

End Class
