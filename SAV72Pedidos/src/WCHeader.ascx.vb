Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Partial Class WCHeader
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Session entity shared by Page_Load and every click handler. Page_Load fills it before any
    ''' postback event runs, so the handlers can read SesionId or pass the entity to EliminaSesion.
    ''' </summary>
    Dim EntSAVSesion As New BOSAVSesion
    Dim ObjGlobales As New Globales

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Sid comes from the query string or form, and CLng throws if the value is not numeric, so
        ' the header fails on any page that lacks a usable Sid.
        Dim SID As String = Request.Params("Sid")
        Dim Acerca As String = Request.Params("Acercade")
        Dim EntSesion As BRSAVSesion = New BRSAVSesion
        ' The id is set on the entity only as the lookup key; the entity is then replaced by the
        ' object that GetSesionBySesionId returns.
        EntSAVSesion.SesionId = CLng(SID)
        EntSAVSesion = EntSesion.GetSesionBySesionId(EntSAVSesion)

        lblVersion.Text = ObjGlobales.Version

        Dim lnk As HtmlLink
        lnk = New HtmlLink()
        ' Both stylesheet paths come from configured constants and get a "~/" prefix so they
        ' resolve from the application root. Adding them to Page.Header requires the host page to
        ' have a server-side head element.
        lnk.Href = "~/" & ObjGlobales.ObtieneConstantes("StyleMS")
        lnk.Attributes.Add("rel", "stylesheet")
        lnk.Attributes.Add("type", "text/css")
        Me.Page.Header.Controls.Add(lnk)

        lnk = New HtmlLink()
        lnk.Href = "~/" & ObjGlobales.ObtieneConstantes("StyleI")
        lnk.Attributes.Add("rel", "stylesheet")
        lnk.Attributes.Add("type", "text/css")
        Me.Page.Header.Controls.Add(lnk)


        ' In DEMO mode the normal block between LiteralIni and LiteralFin is wrapped in HTML
        ' comment markers; otherwise the demo block is. The hidden markup is still sent, just not
        ' rendered.
        If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
            LiteralIni.Text = "<!--"
            LiteralFin.Text = "-->"
        Else
            LiteralDemoIni.Text = "<!--"
            LiteralDemoFin.Text = "-->"
        End If

        If Acerca = "1" Then

        End If

        If Not IsPostBack Then

        End If
    End Sub

    ''' <summary>
    ''' Deletes the loaded session record and then sends the user to the login page.
    ''' </summary>
    Protected Sub lnkBFinDeSesion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBFinDeSesion.Click
        Dim EntSesion As New BRSAVSesion
        EntSesion.EliminaSesion(EntSAVSesion)
        Response.Redirect("~/Login.aspx")
    End Sub

    ''' <summary>
    ''' Acercade=1 is carried to the about page, and Sid keeps the session id in the URL.
    ''' </summary>
    Protected Sub lnkBAcerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBAcerca.Click
        Response.Redirect("~/Acercade.aspx?Sid=" & EntSAVSesion.SesionId & "&Acercade=1")
    End Sub

    ''' <summary>
    ''' This handler and the next three all go to Inicio.aspx carrying only the session id.
    ''' </summary>
    Protected Sub lnkBInicioDeSistema_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBInicioDeSistema.Click
        Response.Redirect("~/Inicio.aspx?Sid=" & EntSAVSesion.SesionId)
    End Sub
    Protected Sub lnkBInicioDeModulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBInicioDeModulo.Click
        Response.Redirect("~/Inicio.aspx?Sid=" & EntSAVSesion.SesionId)
    End Sub

    Protected Sub lnkBInicioDeModuloD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBInicioDeModuloD.Click
        Response.Redirect("~/Inicio.aspx?Sid=" & EntSAVSesion.SesionId)
    End Sub

    Protected Sub lnkBInicioDeSistemaD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBInicioDeSistemaD.Click
        Response.Redirect("~/Inicio.aspx?Sid=" & EntSAVSesion.SesionId)
    End Sub

    Protected Sub lnkBAcercaD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBAcercaD.Click
        ObjGlobales.Grabalog("lnkBAcercaD_Click", "")
        Response.Redirect("~/Acercade.aspx?Sid=" & EntSAVSesion.SesionId & "&Acercade=1")
    End Sub

    ''' <summary>
    ''' Logs numbered markers around the deletion. Because the exception is caught and logged, a
    ''' failed deletion still ends in the redirect to Login.aspx.
    ''' </summary>
    Protected Sub lnkBFinDeSesionD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBFinDeSesionD.Click
        Dim EntSesion As New BRSAVSesion
        ObjGlobales.Grabalog("lnkBFinDeSesionD_Click", "")
        Try
            ObjGlobales.Grabalog("1", "")
            EntSesion.EliminaSesion(EntSAVSesion)
            ObjGlobales.Grabalog("2", "")
        Catch ex As Exception
            ObjGlobales.Grabalog("Error." & ex.Message, "")
        End Try
        ObjGlobales.Grabalog("3", "")
        Response.Redirect("~/Login.aspx")
        ObjGlobales.Grabalog("4", "")
    End Sub

End Class
