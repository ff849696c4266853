Imports System.Web.UI.HtmlControls

Partial Public Class Login
    Inherits System.Web.UI.Page

    Dim ObjGlobales As New Globales

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The stylesheet and banner come from ObtieneConstantes keys and are set on every request,
        ' postbacks included.
        Dim lnk As New HtmlLink()
        lnk.Href = ObjGlobales.ObtieneConstantes("StyleL")
        lnk.Attributes.Add("rel", "stylesheet")
        lnk.Attributes.Add("type", "text/css")
        Me.Page.Header.Controls.Add(lnk)
        imgBanner.ImageUrl = ObjGlobales.ObtieneConstantes("Banner1")

        ' The expired message appears only on the first request of a page opened with expired=yes,
        ' the flag other pages send when ValidaSesion returns 1.
        If Not IsPostBack And Request.QueryString("expired") = "yes" Then
            lblMensaje.Text = "Su sesión ha expirado. Ingrese de nuevo."
        End If
    End Sub

    Protected Sub btnEntrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEntrar.Click
        Dim ObjUsuario As New BRSAVUsuario
        Dim ObjSesion As New BRSAVSesion
        Dim EntUsuario As New BOSAVUsuario
        Dim EntSesion As New BOSAVSesion

        ' The user name is trimmed before the check and the lookup, but the password is not, so
        ' spaces in a password count.
        If txtUsuario.Text.Trim = "" Or txtPassword.Text = "" Then
            lblMensaje.Text = "Escriba su usuario y su contraseña."
            Exit Sub
        End If
        Try
            EntUsuario.UserId = txtUsuario.Text.Trim
            EntUsuario.PasswordInterno = txtPassword.Text
            If Not ObjUsuario.ValidaUsuario(EntUsuario) Then
                lblMensaje.Text = "Usuario o contraseña incorrectos."
                Exit Sub
            End If
            ' After ValidaUsuario succeeds, the full user record is loaded and its fields are
            ' copied into the new session below.
            EntUsuario = ObjUsuario.GetUsuarioByUserId(EntUsuario)
            ObjUsuario.ActualizaNumeroAcceso(EntUsuario)

            With EntSesion
                .SesionId = ObjGlobales.GeneratedASessionId()
                ' Session numbers follow on from the last one stored, e.g. 41 gives 42.
                .SesionNum = ObjSesion.GetLastSessionNum() + 1
                .Inicio = DateTime.Now
                .UltimoAcceso = DateTime.Now
                .UserId = EntUsuario.UserId
                .Usuario = EntUsuario.Usuario
                .Tipo = EntUsuario.Tipo
                .NivelAcceso = EntUsuario.NivelAcceso
                .NumAcceso = EntUsuario.NumAcceso
                .Cliente = EntUsuario.Cliente
                .ClienteF = ObjGlobales.ConstruyeClienteF(EntUsuario.Cliente)
                .Cia = EntUsuario.Cia
                .Vendedor = ObjUsuario.ExisteVendedor(EntUsuario.Usuario)
                .RepZona = EntUsuario.RepZona
                .IP = Request.UserHostAddress
            End With
            ObjSesion.CreaSesion(EntSesion)
        Catch ex As Exception
            ObjGlobales.Grabalog("Login: " & ex.Message, txtUsuario.Text)
            lblMensaje.Text = "No fue posible iniciar la sesión. " & ex.Message
            Exit Sub
        End Try
        ' Kept outside the Try because Response.Redirect ends the request by throwing
        ' ThreadAbortException, which the Catch above would otherwise log and report as a failed
        ' login. The new Sid goes to the start page.
        Response.Redirect(ObjGlobales.ObtieneConstantes("PaginaInicioI") & "?Sid=" & EntSesion.SesionId)
    End Sub
End Class
