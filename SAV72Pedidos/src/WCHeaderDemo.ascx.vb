Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Partial Class WCHeaderDemo
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Same session and globals pattern as WCHeader; Page_Load fills the entity from the Sid
    ''' parameter.
    ''' </summary>
    Dim EntSAVSesion As New BOSAVSesion
    Dim ObjGlobales As New Globales

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim SID As String = Request.Params("Sid")
        Dim Acerca As String = Request.Params("Acercade")
        Dim EntSesion As BRSAVSesion = New BRSAVSesion
        ' CLng throws on a non-numeric Sid, and the looked-up session object then replaces the
        ' key-only entity.
        EntSAVSesion.SesionId = CLng(SID)
        EntSAVSesion = EntSesion.GetSesionBySesionId(EntSAVSesion)

        Dim lnk As HtmlLink
        lnk = New HtmlLink()
        ' Unlike WCHeader, the configured stylesheet paths are used as returned, with no "~/"
        ' prefix added.
        lnk.Href = ObjGlobales.ObtieneConstantes("StyleMS")
        lnk.Attributes.Add("rel", "stylesheet")
        lnk.Attributes.Add("type", "text/css")
        Me.Page.Header.Controls.Add(lnk)

        lnk = New HtmlLink()
        lnk.Href = ObjGlobales.ObtieneConstantes("StyleI")
        lnk.Attributes.Add("rel", "stylesheet")
        lnk.Attributes.Add("type", "text/css")
        Me.Page.Header.Controls.Add(lnk)

        If Acerca = "1" Then

        End If

        If Not IsPostBack Then

        End If
    End Sub

    Protected Sub lnkBAcerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBAcerca.Click

    End Sub

End Class
