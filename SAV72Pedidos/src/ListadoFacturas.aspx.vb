Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class ListadoFacturas
    Inherits System.Web.UI.Page

    Dim EntSAVSesion As New BOSAVSesion
    Dim ObjGlobales As New Globales
    Dim ObjSAVFactC As New BRSAVFactC

    ''' <summary>
    ''' Page fields are rebuilt on each request, so Page_Load must fill SesionId, FiltroCliente and
    ''' Vendedor before any event handler runs a query.
    ''' </summary>
    Dim SesionId As String = ""
    Dim SeleccTipo As String = ""
    ''' <summary>
    ''' The access level passed to ValidaSesion for this page; it also appears in the
    ''' restricted-access message.
    ''' </summary>
    Dim NA As Integer = 201
    Dim ValidaSesion As Integer = 0
    Dim FiltroCliente As String = ""
    Dim Vendedor As String = ""

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId

        SeleccTipo = Request.Params("Tipo")
        Session("Tipo") = SeleccTipo

        Try
            ' The result chooses the path: 0 lets the page load, 1 sends the user to the login
            ' page as expired, and 2 shows a restricted-access error.
            ValidaSesion = ObjGlobales.ValidaSesion(SesionId, NA, "Facturas", "ListadoFacturas")
            LblTitulo.Text = "Listado de Facturas"

            If ValidaSesion = 0 Then
                EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(SesionId)

                ' Un cliente ve solo sus facturas; un operador, solo las de su vendedor.
                FiltroCliente = ObjGlobales.ConstruyeClienteF(EntSAVSesion.Cliente)
                If EntSAVSesion.Tipo.Trim = "OPERADOR" Then
                    Vendedor = EntSAVSesion.Usuario
                End If

                ' The grid is bound only on the first visit; on a postback, btnBuscar_Click binds
                ' it with the search fields and the filters set above.
                If Not IsPostBack Then
                    BindTheData()
                End If
            End If

        Catch ex As Exception
            ' The error page shows this message and offers a way back to Inicio with the same Sid
            ' and Tipo.
            Session("PageErrorMessage") = ex.Message
            Session("PageErrorRedirect") = "../Inicio.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo

            ' The Sistema constant chooses between the demo error page and the regular one.
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        ' This runs after the Try, so a session result other than 0 still leads to a redirect even
        ' though no data was loaded.
        Select Case ValidaSesion
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../Inicio.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo

                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If

            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
        End Select

    End Sub

    Private Sub BindTheData()
        Dim dsFacturas As DataSet
        Dim dsTotales As DataSet
        Dim Estatus As String = cboEstatus.SelectedValue

        dsFacturas = ObjSAVFactC.GetSAVFactC(txtFacturaDesde.Text.Trim, txtFacturaHasta.Text.Trim, txtClienteDesde.Text.Trim, txtClienteHasta.Text.Trim, _
                                             txtEmpresa.Text.Trim, txtFechaDesde.Text.Trim, txtFechaHasta.Text.Trim, Estatus, FiltroCliente, _
                                             Vendedor, txtSerie.Text.Trim)
        gvApp.DataSource = dsFacturas.Tables(0).DefaultView
        gvApp.DataBind()

        ' Los totales no se acotan por cliente ni por empresa (GetSAVFactCTotales no los recibe).
        dsTotales = ObjSAVFactC.GetSAVFactCTotales(txtFacturaDesde.Text.Trim, txtFacturaHasta.Text.Trim, txtFechaDesde.Text.Trim, txtFechaHasta.Text.Trim, _
                                                   Estatus, FiltroCliente, Vendedor, txtSerie.Text.Trim)
        ' A sum over no rows is NULL, which EsNulo turns into 0 before the currency format ("c",
        ' current culture) is applied.
        With dsTotales.Tables(0).Rows(0)
            lblNumRows.Text = ObjGlobales.EsNulo(.Item("NumRows"), 0).ToString
            lblSubTotal.Text = Format(ObjGlobales.EsNulo(.Item("SubTotal"), 0), "c")
            lblIva.Text = Format(ObjGlobales.EsNulo(.Item("IVA"), 0), "c")
            lblTotal.Text = Format(ObjGlobales.EsNulo(.Item("Total"), 0), "c")
        End With
    End Sub

    Protected Sub gvApp_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvApp.RowDataBound
        Dim Serie, NumFac As String

        If e.Row.RowType = DataControlRowType.DataRow Then
            Serie = Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Serie")).Trim
            NumFac = Convert.ToString(DataBinder.Eval(e.Row.DataItem, "NumFac"))

            ' Cell 0 becomes a link to the invoice detail. Clave carries Serie and NumFac joined
            ' by a comma, so Serie "A" and NumFac 125 give "A,125" before encoding. Values are
            ' URL-encoded in the href and HTML-encoded in the link text, and &amp; separates the
            ' query parameters inside the HTML attribute.
            e.Row.Cells(0).Text = "<a href=""DetalleFactura.aspx?Sid=" & HttpUtility.UrlEncode(SesionId) & _
                                  "&amp;Clave=" & HttpUtility.UrlEncode(Serie & "," & NumFac) & _
                                  "&amp;Accion=Detalle&amp;Tipo=" & HttpUtility.UrlEncode(SeleccTipo) & """ title=""Detalle de Factura"">" & _
                                  HttpUtility.HtmlEncode(Serie & " " & NumFac) & "</a>"
        End If
    End Sub

    Protected Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Try
            ' Page_Load has already set FiltroCliente and Vendedor for this request, because the
            ' Load event runs before the click event.
            BindTheData()
        Catch ex As Exception
            Session("PageErrorMessage") = ex.Message
            ' On failure the error page returns to this list instead of to Inicio.
            Session("PageErrorRedirect") = "../Product/Operacion/ListadoFacturas.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo

            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try
    End Sub

End Class
