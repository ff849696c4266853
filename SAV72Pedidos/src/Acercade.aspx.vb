Imports CAppDllValidaUsuario_CSharp_Delphi

Partial Public Class Acercade
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Session record for the page; its SesionId is set from the query string on every request
    ''' before the full record is loaded.
    ''' </summary>
    Dim EntSAVSesion As BOSAVSesion = New BOSAVSesion

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The session number comes from the Sid request parameter; non-numeric text makes CLng
        ' throw and the page fails to load.
        Dim sSID As String = Request.Params("Sid")
        Dim objBRSAVSesion As BRSAVSesion = New BRSAVSesion
        Dim objGlobales As Globales = New Globales

        EntSAVSesion.SesionId = CLng(sSID)
        ' Runs on postbacks too, although the labels are only filled on first load and then kept
        ' by view state.
        EntSAVSesion = objBRSAVSesion.GetSesionBySesionId(EntSAVSesion)

        If Not IsPostBack Then
            Me.lblTituloPrincipal.Text = "Usuario Actual"
            Me.lblUsuario.Text = EntSAVSesion.UserId
            Me.lblNombre.Text = EntSAVSesion.Usuario
            Me.lblTipo.Text = EntSAVSesion.Tipo
            Me.lblNumeroAcceso.Text = CStr(EntSAVSesion.SesionNum)
            ' Same constant SAV72Conexion uses as the database name in its connection strings.
            Me.lblBD.Text = objGlobales.ObtieneConstantes("Sistem_Base")
            Me.lblVersionBD.Text = objBRSAVSesion.GetDBVersionFecha()
        End If

    End Sub
End Class
