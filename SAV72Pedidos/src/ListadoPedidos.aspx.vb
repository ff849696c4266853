Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class ListadoPedidos
    Inherits System.Web.UI.Page

    Dim EntSAVSesion As New BOSAVSesion
    Dim ObjGlobales As New Globales
    Dim ObjSAVPedC As New BRSAVPedC
    Dim SesionId As String = ""
    Dim SeleccTipo As String = ""
    ''' <summary>
    ''' Access level checked by ValidaSesion and quoted in the restricted-access message.
    ''' </summary>
    Dim NA As Integer = 220
    ''' <summary>
    ''' ValidaSesion result: 0 lets the page work, 1 means an expired session, 2 a refused access
    ''' level. BtnBuscar_Click reads the value that this request's Page_Load set.
    ''' </summary>
    Dim ValidaSesion As Integer = 0
    Dim FiltroCliente As String = ""
    ''' <summary>
    ''' Empty unless the user is an OPERADOR, in which case both queries receive his user name.
    ''' </summary>
    Dim Vendedor As String = ""

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Request.Params also reads form fields and cookies, not only the query string. Both
        ' values are copied to Session for later pages.
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId
        SeleccTipo = Request.Params("Tipo")
        Session("Tipo") = SeleccTipo

        Try
            ' CInt fails on a missing or non-numeric Sid, and the Catch then logs it and redirects
            ' to the error page.
            ValidaSesion = ObjGlobales.ValidaSesion(CInt(SesionId), NA, "Pedidos", "ListadoPedidos")

            If ValidaSesion = 0 Then
                EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(CInt(SesionId))
                FiltroCliente = ObjGlobales.ConstruyeClienteF(EntSAVSesion.Cliente)
                If EntSAVSesion.Tipo.Trim = "OPERADOR" Then
                    Vendedor = EntSAVSesion.Usuario
                End If

                lblTituloPrincipal.Text = "Listado de Pedidos"
                hlNuevo.NavigateUrl = "AltaPedido.aspx?Sid=" & HttpUtility.UrlEncode(SesionId) & "&Accion=Alta&Tipo=" & HttpUtility.UrlEncode(SeleccTipo)

                ' The grid is filled here only on the first request; on postback only
                ' BtnBuscar_Click rebinds it.
                If Not IsPostBack Then
                    BindTheData()
                End If
            End If
        Catch ex As Exception
            ObjGlobales.Grabalog("Error - Listado de Pedidos." & ex.Message, "")
            Session("PageErrorMessage") = ex.Message
            Session("PageErrorRedirect") = "../Inicio.aspx?Sid=" & SesionId
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        ' 1 returns to the login page flagged as expired, which Login turns into its expired
        ' message; 2 shows the restricted-access page; 0 needs nothing here.
        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso " & NA & " Restringido."
                Session("PageErrorRedirect") = "../Inicio.aspx?Sid=" & SesionId
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error2_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error2.aspx")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Orders and their totals for the filters on the page, limited to the user's customers or,
    ''' for an OPERADOR, to his own orders.
    ''' </summary>
    Private Sub BindTheData()
        Dim Totales As DataSet
        Dim Renglon As DataRow

        ' Both queries get the same fourteen arguments in the same order, the twelfth always
        ' empty, so the totals describe exactly the rows in the grid. A filter added to one call
        ' belongs in the other too.
        gvApp.DataSource = ObjSAVPedC.GetSAVPedC(txtNumPedDesde.Text.Trim, txtNumPedHasta.Text.Trim, txtFechaDesde.Text.Trim, txtFechaHasta.Text.Trim, _
                                                 txtClienteDesde.Text.Trim, txtClienteHasta.Text.Trim, txtEmpresa.Text.Trim, txtEstatus.Text.Trim, _
                                                 cboAutorizado.SelectedValue, cboProcesada.SelectedValue, cboCerrado.SelectedValue, "", FiltroCliente, Vendedor)
        gvApp.DataBind()

        Totales = ObjSAVPedC.GetSAVPedCTotales(txtNumPedDesde.Text.Trim, txtNumPedHasta.Text.Trim, txtFechaDesde.Text.Trim, txtFechaHasta.Text.Trim, _
                                               txtClienteDesde.Text.Trim, txtClienteHasta.Text.Trim, txtEmpresa.Text.Trim, txtEstatus.Text.Trim, _
                                               cboAutorizado.SelectedValue, cboProcesada.SelectedValue, cboCerrado.SelectedValue, "", FiltroCliente, Vendedor)
        ' Expects one summary row; if none comes back this throws, and the caller's Catch shows
        ' the error page.
        Renglon = Totales.Tables(0).Rows(0)
        lblNumRows.Text = Renglon("NumRows").ToString
        ' {0:c} uses the current culture's currency format, e.g. 1234.5 as $1,234.50 under en-US.
        lblSubTotal.Text = String.Format("{0:c}", CDec(ObjGlobales.EsNulo(Renglon("SubTotal"), 0)))
        lblIva.Text = String.Format("{0:c}", CDec(ObjGlobales.EsNulo(Renglon("IVA"), 0)))
        lblTotal.Text = String.Format("{0:c}", CDec(ObjGlobales.EsNulo(Renglon("Total"), 0)))
    End Sub

    Protected Sub BtnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click
        If ValidaSesion = 0 Then
            Try
                BindTheData()
            Catch ex As Exception
                ObjGlobales.Grabalog("Error al llenar el Listado de Pedidos. " & ex.Message, "")
                Session("PageErrorMessage") = ex.Message
                ' The error page links back to this list with the same Sid and Tipo. This path
                ' uses page_error.aspx even in DEMO.
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                Response.Redirect("../../PageError/page_error.aspx")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The order number opens the order in AltaPedido.
    ''' </summary>
    Protected Sub gvApp_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvApp.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim NumPed As String = DataBinder.Eval(e.Row.DataItem, "NumPed").ToString
            ' The cell becomes raw HTML: ampersands are written as &amp; inside the attribute, Sid
            ' and Tipo are URL-encoded, and NumPed goes into the href and the link text as
            ' returned.
            e.Row.Cells(0).Text = "<a href=""AltaPedido.aspx?Sid=" & HttpUtility.UrlEncode(SesionId) & "&amp;NumPed=" & NumPed & _
                                  "&amp;Accion=Detalle&amp;Tipo=" & HttpUtility.UrlEncode(SeleccTipo) & """>" & NumPed & "</a>"
        End If
    End Sub

End Class
