Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class AltaPedido
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Session entity for the current user. It is loaded from SesionId in Page_Load and
    ''' cmdGuardar_Click, and CargaDropDowList reads its Tipo to decide whether the vendor list is
    ''' narrowed to one vendor.
    ''' </summary>
    Dim EntSAVSesion As New BOSAVSesion
    Private SAVSesionV As New BRSAVSesionV
    ''' <summary>
    ''' Header table for the order. Page_Load fills it from the "PedC" table of SAVPedidoDS on every
    ''' request, so click handlers that run after Page_Load find it loaded; Asignadatos either adds
    ''' a new row from its schema or edits its first row.
    ''' </summary>
    Private SAVPedidoCDT As New DataTable
    Private SAVPedidoDDT As New DataTable
    ''' <summary>
    ''' Typed dataset that receives both the schema and the rows of the header query under the table
    ''' name "PedC".
    ''' </summary>
    Private SAVPedidoDS As New taPedido
    ''' <summary>
    ''' Replaced in Page_Load by one of three adapters, depending on whether the user is limited by
    ''' client, by vendor or not at all.
    ''' </summary>
    Private taPedidoA As New SqlClient.SqlDataAdapter
    Private NewRow As DataRow
    Private SesionId As String = ""
    ''' <summary>
    ''' Access level passed to ObjGlobales.ValidaSesion and quoted in the "Nivel de Acceso" error
    ''' messages: 221 to create, save, delete or authorize, 220 to view, and briefly 1 for the
    ''' authorize-button check.
    ''' </summary>
    Private NA As Integer = 0
    ''' <summary>
    ''' Result code of the session check: 0 lets the page work, 1 sends to login, 2 reports
    ''' restricted access. 3 is set by this page itself when the requested order row is not found.
    ''' </summary>
    Private ValidaSesion As Integer = 0
    Private Data_Row As DataRow
    Private Data_NewRow As DataRow
    Private Accion As String = ""
    ''' <summary>
    ''' Order number from the query string or the form; 0 means an order that has not been saved
    ''' yet, which Page_Load treats as a new order.
    ''' </summary>
    Private NumPed As Integer = 0
    ''' <summary>
    ''' Search state read from Session and written back before returning to the listing, so the
    ''' listing can keep its search.
    ''' </summary>
    Private BusquedaOn As String = ""
    Private SeleccTipo As String = ""
    Private NumPedNuevo As String = ""
    ''' <summary>
    ''' WHERE fragment built from the session's client. When it is not empty it is appended to the
    ''' header query, so the user only sees orders that match that client.
    ''' </summary>
    Private FiltroCliente As String = ""
    ''' <summary>
    ''' Filled only for users of Tipo "OPERADOR"; the header query is then limited to orders of that
    ''' vendor, unless a client filter already applies.
    ''' </summary>
    Private Vendedor As String = ""
    ''' <summary>
    ''' Set only in the Detalle branch of Page_Load, from the client's available credit minus the
    ''' order total. cmdAutorizar_Click reads it in the same postback, after Page_Load has run.
    ''' </summary>
    Private CreditoDisponible As Boolean
    Private ObjGlobales As New Globales
    Private ObjConexion As New SAV72Conexion
    Private ObjSAVPedC As New BRSAVPedC
    Private ObjSAVPedD As New BRSAVPedD
    Private ObjSAVProducto As New BRSAVProducto
    Private ObjSAVCliente As New BRSAVCliente
    Dim cstype As Type = Me.GetType()
    ''' <summary>
    ''' Holds the client lookup result that NewRecord uses to prefill a new order.
    ''' </summary>
    Dim Data_Set As DataSet

    ''' <summary>
    ''' Every request, postbacks included, runs this first. It copies the query parameters into
    ''' Session, checks the session and access level, loads the header row, and then fills either
    ''' the detail view or a blank new order. Unexpected errors go to the error page, and the Select
    ''' at the end turns ValidaSesion into a redirect.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ds As DataSet = New DataSet

        ' The session id, Accion and Tipo are mirrored into Session because imgbClose_Click and
        ' cmdCerrar_Click read them back from there.
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId

        Accion = Request.Params("Accion")
        Session("Accion") = Accion

        SeleccTipo = Request.Params("Tipo")
        Session("Tipo") = SeleccTipo

        BusquedaOn = CStr(Session("BusquedaOn"))

        ' In VB a missing parameter (Nothing) compares as an empty string, so NumPed stays 0
        ' unless the query carries a value. A non-empty value is converted to Integer implicitly.
        If Request.Params("NumPed") > "" Then
            NumPed = Request.Params("NumPed")
        End If

        ' Creating a new order needs level 221, and everything else needs 220. For example,
        ' Accion=Alta with no NumPed gives 221, while Accion=Detalle&NumPed=15 or
        ' Accion=Alta&NumPed=5 gives 220.
        If NumPed = 0 And Accion = "Alta" Then
            NA = 221
        Else
            NA = 220
        End If
        Try
            ' Checks the session id against the required level for module "Pedidos" and page
            ' "AltaPedido". Nothing below runs unless the result is 0.
            ValidaSesion = ObjGlobales.ValidaSesion(SesionId, NA, "Pedidos", "AltaPedido")

            If ValidaSesion = 0 Then
                EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(SesionId)
                FiltroCliente = ObjGlobales.ConstruyeClienteF(EntSAVSesion.Cliente)
                If EntSAVSesion.Tipo.Trim = "OPERADOR" Then
                    Vendedor = EntSAVSesion.Usuario
                End If

                ' Builds the top menu. The listing link swaps the page name inside the current
                ' local path, and every value is URL-encoded and attribute-encoded. Only in
                ' Detalle is a second link added, and since the current path names this page, it
                ' leads back here with Accion=Alta.
                lblMenuSuperior.Text = "<a href=""" & _
                        HttpUtility.HtmlAttributeEncode(HttpContext.Current.Request.Url.LocalPath.Replace("AltaPedido", "ListadoPedidos")) & _
                        "?Sid=" & HttpUtility.UrlEncode(SesionId) & _
                        "&amp;Tipo=" & HttpUtility.UrlEncode(SeleccTipo) & """ title=""Listado de Pedidos"">[Listado de Pedidos]</a>" & _
                        ObjGlobales.IfStr(Accion = "Detalle", "<a href=""" & _
                        HttpUtility.HtmlAttributeEncode(HttpContext.Current.Request.Url.LocalPath.Replace("ListadoPedidos", "AltaPedido")) & _
                        "?Sid=" & HttpUtility.UrlEncode(SesionId) & _
                        "&amp;Accion=Alta&amp;Tipo=" & HttpUtility.UrlEncode(SeleccTipo) & """ title=""Alta de Pedidos"">[Alta de Pedidos]</a>", "")

                ' The client filter takes precedence over the vendor filter. NumPed is an Integer,
                ' so the literal is always digits; for example, NumPed 15 gives "Where NumPed =
                ' '15'" followed by the filter.
                If FiltroCliente <> "" Then
                    taPedidoA = New SqlClient.SqlDataAdapter("Select * From SAVPedC Where NumPed = '" & NumPed.ToString & "' And " & FiltroCliente, _
                        ObjConexion.LeeBaseDeDatos("server=SERVER;uid=USUARIO;pwd=PASSWORD;database=BASE71;Connection Reset=FALSE", _
                                                   ObjGlobales.ObtieneConstantes("Sistem_Base")))

                ElseIf Vendedor <> "" Then
                    taPedidoA = New SqlClient.SqlDataAdapter("Select * From SAVPedC Where NumPed = '" & NumPed.ToString & "' And Vendedor = @Vendedor", _
                        ObjConexion.LeeBaseDeDatos("server=SERVER;uid=USUARIO;pwd=PASSWORD;database=BASE71;Connection Reset=FALSE", _
                                                   ObjGlobales.ObtieneConstantes("Sistem_Base")))
                    ' The vendor is bound as the @Vendedor parameter rather than concatenated into
                    ' the text.
                    taPedidoA.SelectCommand.Parameters.AddWithValue("@Vendedor", Vendedor)
                Else
                    taPedidoA = New SqlClient.SqlDataAdapter("Select * From SAVPedC Where NumPed = '" & NumPed.ToString & "'", _
                        ObjConexion.LeeBaseDeDatos("server=SERVER;uid=USUARIO;pwd=PASSWORD;database=BASE71;Connection Reset=FALSE", _
                                                   ObjGlobales.ObtieneConstantes("Sistem_Base")))
                End If

                ' The schema is loaded before the data so that "PedC" has all its columns even
                ' when no row matches, as with NumPed 0. NewRecord and Asignadatos need those
                ' columns to build a new row.
                taPedidoA.FillSchema(SAVPedidoDS, SchemaType.Source, "PedC")
                taPedidoA.Fill(SAVPedidoDS, "PedC")
                SAVPedidoCDT = SAVPedidoDS.Tables("PedC")

                ' The detail view needs both a positive NumPed and Accion=Detalle. Any other
                ' combination, including Detalle with NumPed 0, falls through to the new-order
                ' form.
                If NumPed > 0 And Accion = "Detalle" Then
                    LblTituloDetalle.Text = "Detalle de Pedido"
                    ' On the first request the header fields and the grid are loaded from the row.
                    ' On postbacks only the grid is rebound, because the text fields already hold
                    ' the values the browser posted.
                    If Not Page.IsPostBack Then
                        If SAVPedidoCDT.Rows.Count > 0 Then
                            CargaPedidoDetalle(SAVPedidoCDT)
                            CargaPedidoPartidas(NumPed)
                        Else
                            ValidaSesion = 3
                        End If
                    ElseIf Accion = "Detalle" Then
                        If SAVPedidoCDT.Rows.Count > 0 Then
                            CargaPedidoPartidas(NumPed)
                        Else
                            ValidaSesion = 3
                        End If
                    End If
                    ' A missing row leaves through Exit Try, skipping the buttons, the credit
                    ' check and FormateaCampos. The Select Case below then redirects with the
                    ' not-found message.
                    If ValidaSesion = 3 Then Exit Try

                    ' NA is reused to check authorize permission at level 1. Rows(0) is present
                    ' here, because an empty table has already left through Exit Try.
                    NA = 1
                    ' The Autorizar button is shown only when the order is not yet authorized and
                    ' the user passes the level-1 check.
                    If (Not SAVPedidoCDT.Rows(0).Item("Autorizado") And (ObjGlobales.ValidaNivel(SesionId, NA) = True)) Then
                        cmdAutorizar.Visible = True
                    Else
                        cmdAutorizar.Visible = False
                    End If

                    ' An authorized order becomes read-only. The save and delete buttons are
                    ' hidden, the partidas and client buttons are disabled, and a startup script
                    ' calls the client function DisableAll.
                    If CBool(SAVPedidoCDT.Rows(0).Item("Autorizado")) = True Then
                        cmdGuardar.Visible = False
                        cmdBorrar.Visible = False
                        btnDetallePartidas.Enabled = False
                        btnSeleccCliente.Enabled = False
                        ScriptManager.RegisterStartupScript(Page, Page.GetType, "key", "<script>DisableAll()</script>", False)
                    Else
                        DeshabilitaObjetos()
                    End If

                    '-----checar limite de credito
                    ds = ObjSAVCliente.GetSAVSaldo(CStr(SAVPedidoCDT.Rows(0).Item("Cliente")))
                    ' If the balance query returns no row, the LED label stays empty and
                    ' CreditoDisponible keeps its default of False.
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' Credit must be strictly greater than the order total. With 5000
                        ' available and a total of 4000 the result is 1000, giving a green LED;
                        ' with a total of 5000 the result is 0, giving a red LED and no
                        ' authorization.
                        If ((ds.Tables(0).Rows(0).Item("CreditoDisponible") - SAVPedidoCDT.Rows(0).Item("Total")) > 0) Then
                            lblCredDisp.Text = "<IMG src=""../../Skins/Images/Operation/LedGreenOn.gif"">"
                            CreditoDisponible = True
                        Else
                            lblCredDisp.Text = "<IMG src=""../../Skins/Images/Operation/LedRedOn.gif"">"
                            CreditoDisponible = False
                        End If
                    End If
                Else
                    ' New-order branch. It fetches the session entity again for NewRecord.
                    EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(SesionId)

                    LblTituloDetalle.Text = "Alta de Pedido"
                    ' The blank row is built only on the first request. On postbacks the posted
                    ' form values remain in place, so user input is not overwritten.
                    If Not Page.IsPostBack Then
                        NewRecord(EntSAVSesion, SAVPedidoCDT)
                    End If
                    ' A new order has no saved number yet, so deleting, authorizing, PDF export
                    ' and line editing are all turned off.
                    cmdBorrar.Visible = False
                    cmdAutorizar.Visible = False
                    btnDetallePartidas.Enabled = False
                    cmdPdf.Visible = False
                    DeshabilitaObjetos()
                End If
                ' The client selector opens as a browser popup carrying the session id. The click
                ' is handled in the browser, not on the server.
                btnSeleccCliente.Attributes.Add("onclick", "javascript:window.open('SeleccCliente.aspx?Sid=" & HttpUtility.UrlEncode(SesionId) & "','SeleccCliente','left=400, top=100, width=850, height=500,scrollbars=yes,resizable=yes')")

            End If

            FormateaCampos()
        Catch ex As Exception
            ' Any failure in the block above is logged, and its message and a return URL for the
            ' listing are stored in Session. Response.Redirect ends the request here, so the
            ' Select Case below does not run.
            ObjGlobales.Grabalog("Error - Alta Pedido." & ex.Message, "")
            Session("PageErrorMessage") = ex.Message()
            Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
            ' The "Sistema" constant chooses between the demo and the normal error pages. The same
            ' choice repeats in every handler.
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        ' ValidaSesion maps to an action: 1 sends the user to login with expired=yes, 2 shows the
        ' restricted-level page, and 3 shows the not-found page. With 0 the page renders normally.
        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                ' The restricted message is written both to the store keyed by session id and to
                ' the ASP.NET Session before the redirect.
                SAVSesionV.GuardaValorSesion(SesionId, "PageErrorMessage", "Nivel de Acceso " & NA & " Restringido.")
                Session("PageErrorMessage") = "Nivel de Acceso " & NA & " Restringido."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error2_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error2.aspx")
                End If
            Case 3
                Session("PageErrorMessage") = "El Registro '" & NumPed & "' No fue encontrado."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Page_Load of this same postback has already written Sid and Tipo into Session, so the
    ''' listing URL is rebuilt from there. The search state goes back to Session so the listing can
    ''' restore it.
    ''' </summary>
    Protected Sub imgbClose_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles imgbClose.Click
        Session("BusquedaOn") = BusquedaOn
        SesionId = CStr(Session("SesionId"))
        SeleccTipo = CStr(Session("Tipo"))
        Response.Redirect("ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo)
    End Sub

    ''' <summary>
    ''' Same behaviour as imgbClose_Click, for the other close button.
    ''' </summary>
    Protected Sub cmdCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles cmdCerrar.Click
        Session("BusquedaOn") = BusquedaOn
        SesionId = CStr(Session("SesionId"))
        SeleccTipo = CStr(Session("Tipo"))
        Response.Redirect("ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo)
    End Sub

    ''' <summary>
    ''' Builds a detached row from the "PedC" schema, without adding it to the table, and shows it
    ''' through CargaPedidoAlta. Client fields come from the session's client when one exists,
    ''' otherwise from SAVParam defaults and the current user. The defaults common to every new
    ''' order follow.
    ''' </summary>
    Private Sub NewRecord(ByVal EntSAVSesion As BOSAVSesion, ByVal Data_Table As DataTable)

        Try
            Data_NewRow = Data_Table.NewRow
            ' The client is looked up by the session's client key with every other filter empty.
            ' Tables(0) is read next, so the result must contain at least one table.
            Data_Set = ObjSAVCliente.GetSAVCliente(EntSAVSesion.Cliente, "", "", "", "", "", "")

            With Data_NewRow
                ' VB's And evaluates both sides. The client data is copied only when the lookup
                ' returned a row and the session actually has a client.
                If Data_Set.Tables(0).Rows.Count > 0 And EntSAVSesion.Cliente <> "" Then
                    .Item("Cliente") = Data_Set.Tables(0).Rows(0).Item("Clave")
                    .Item("ClienteNombre") = Data_Set.Tables(0).Rows(0).Item("Empresa")
                    .Item("Ciudad") = Data_Set.Tables(0).Rows(0).Item("Ciudad")
                    .Item("ClienteProv") = Data_Set.Tables(0).Rows(0).Item("ClienteProv")
                    .Item("Comisionable") = Data_Set.Tables(0).Rows(0).Item("Comisionable")
                    .Item("Contrato") = Data_Set.Tables(0).Rows(0).Item("Contrato")
                    .Item("Estado") = Data_Set.Tables(0).Rows(0).Item("Estado")
                    .Item("ListaPrecios") = Data_Set.Tables(0).Rows(0).Item("ListaPrecios")
                    .Item("Plazo") = Data_Set.Tables(0).Rows(0).Item("Plazo")
                    .Item("RFC") = Data_Set.Tables(0).Rows(0).Item("RFC")
                    .Item("Vendedor") = Data_Set.Tables(0).Rows(0).Item("Vendedor")
                    ' The payment terms follow the client's Plazo: Plazo 30 gives "CREDITO" and
                    ' Plazo 0 gives "CONTADO".
                    .Item("Condiciones") = ObjGlobales.IfStr(Data_Set.Tables(0).Rows(0).Item("Plazo") > 0, "CREDITO", "CONTADO")
                    .Item("Mensajeria") = Data_Set.Tables(0).Rows(0).Item("Mensajeria")
                    .Item("FacturarA") = Data_Set.Tables(0).Rows(0).Item("FacturarA")
                Else
                    ' Without a known client, city, state and courier come from the SAVParam
                    ' settings. The price list is fixed, Plazo is 0, and the current user becomes
                    ' the vendor.
                    .Item("Ciudad") = ObjGlobales.LookupTabla("SAVParam", "Ciudad", "")
                    .Item("Cliente") = EntSAVSesion.Cliente
                    .Item("ClienteNombre") = "NA"
                    .Item("Comisionable") = True
                    .Item("Estado") = ObjGlobales.LookupTabla("SAVParam", "Estado", "")
                    .Item("ListaPrecios") = "PRECIO PUBLICO"
                    .Item("Mensajeria") = ObjGlobales.LookupTabla("SAVParam", "Mensajeria", "")
                    .Item("Plazo") = 0
                    .Item("Vendedor") = EntSAVSesion.Usuario
                End If
                ' NumPed 0 marks the order as unsaved. BeforePost replaces it with the next
                ' "FolioPedido" number only when the order is saved.
                .Item("NumPed") = 0
                .Item("Articulos") = 0
                .Item("Autorizado") = False
                .Item("Cerrado") = False
                .Item("Descuento") = 0
                .Item("DescuentoIncluido") = 0
                .Item("Entregado") = False
                ' These initial values match the ones Asignadatos writes for Accion=Alta, so the
                ' form and the stored row start from the same state.
                .Item("Estatus") = "NP"
                .Item("Impresiones") = 0
                .Item("Iva") = 0
                .Item("LAB") = ""
                .Item("Paridad") = ObjGlobales.LookupTabla("SAVParam", "Paridad", "")
                .Item("Partidas") = 0
                .Item("PartidasMovInv") = 0
                .Item("PagadoMonto") = 0
                .Item("MensajeriaGenera") = ObjGlobales.LookupTabla("SAVParam", "HabilitaMensajeria", "")
                .Item("Moneda") = "PESOS"
                .Item("Procesada") = 0
                .Item("SubTotal1") = 0
                .Item("SubTotal2") = 0
                .Item("TipoPedido") = "NORMAL"
                .Item("TipoFactura") = "NORMAL"
                .Item("Total") = 0
                .Item("ViaEmbarque") = ObjGlobales.LookupTabla("SAVParam", "ViaEmbarque", "")
                .Item("Ieps") = 0
                .Item("Solicitado") = False
                .Item("Afectacion") = "TIENDA"
                .Item("AlmacenApartado") = "NA"
                .Item("Seleccionado") = False
                .Item("Envio") = "NA"
                .Item("TipoEnvio") = "NA"
                .Item("EmbarqueUnidad") = "NA"
                ' The user who keyed in the order is always the logged-in user.
                Data_NewRow("Capturo") = EntSAVSesion.Usuario
            End With
            CargaPedidoAlta(Data_NewRow)
        Catch ex As Exception
            ' Errors are only logged, so the form can stay partly filled without any message to
            ' the user.
            ObjGlobales.Grabalog(ex.Message, "")
        End Try
    End Sub
    ''' <summary>
    ''' Must run before Asignadatos, which copies the text boxes into the row. A new order
    ''' (Accion=Alta and NumPed 0) draws the next folio into txtNumPed. Any other save stamps the
    ''' current user, date and time into the last-change fields.
    ''' </summary>
    Private Sub BeforePost(ByVal EntSAVSesion As BOSAVSesion)
        txtRFC.Enabled = True
        If Accion = "Alta" And NumPed = "0" Then
            txtNumPed.Text = ObjGlobales.SiguienteFolio("FolioPedido").ToString()
        Else
            txtCapturoCambio.Text = EntSAVSesion.Usuario
            txtUltimoCambio.Text = DateTime.Now.ToString("dd-MMM-yyyy")
            txtUltimoCambioHora.Text = DateTime.Now.ToString("HH:mm")
        End If
    End Sub
    Private Sub AfterPost(ByVal EntSAVSesion As BOSAVSesion)

    End Sub

    ''' <summary>
    ''' Fills the combos for an order, selecting the given current values. Each ListaFija call gets
    ''' the current value, a comma-separated list of options, a name, the control and an optional
    ''' placeholder. The vendor and courier lists come from the SAVVendedor and SAVMensajeria tables
    ''' through ListaTabla.
    ''' </summary>
    Private Sub CargaDropDowList(ByVal TipoPedido As String, ByVal Vendedor As String, ByVal TipoFactura As String, ByVal ListaPrecios As String, ByVal LAB As String, ByVal Moneda As String, Optional ByVal Mensajeria As String = "")
        Try
            ObjGlobales.ListaFija(TipoPedido, "NORMAL,URGENTE", "TipoPedido", cboTipoPedido, "")
            ' The Vendedor parameter hides the field of the same name. For an operator, the vendor
            ' list is limited to the vendor stored on the order, with the value concatenated into
            ' the filter text.
            If EntSAVSesion.Tipo.Trim = "OPERADOR" Then
                ObjGlobales.ListaTabla(Vendedor, cboVendedor, "SAVVendedor", "Vendedor", "Vendedor = '" & Vendedor & "'", "Selecciona", False)
            Else
                ObjGlobales.ListaTabla(Vendedor, cboVendedor, "SAVVendedor", "Vendedor", "", "Selecciona", False)
            End If
            ObjGlobales.ListaFija(TipoFactura, "NORMAL", "TipoFactura", cboTipoFactura, "")
            ObjGlobales.ListaFija(ListaPrecios, "PRECIO PUBLICO", "ListaPrecios", cboListaPrecios, "")
            ObjGlobales.ListaFija(LAB, "DOMICILIO,LOCAL,MENSAJERIA", "LAB", cboLAB, "Selecciona")
            ObjGlobales.ListaFija(Moneda, "DOLARES,PESOS", "Moneda", cboMoneda, "Selecciona")
            ObjGlobales.ListaTabla(Mensajeria, cboMensajeria, "SAVMensajeria", "Nombre", "", "Selecciona", False)
        Catch ex As Exception
            ObjGlobales.Grabalog(ex.Message, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first header row into the form, loading the combos first so their selections
    ''' match the row. Dates use dd-MMM-yyyy, times HH:mm, and amounts the current culture's
    ''' currency format "c". A conversion error stops the copy at that field, and the error is only
    ''' logged.
    ''' </summary>
    Private Sub CargaPedidoDetalle(ByVal Data_Table As DataTable)
        Try
            Data_Row = Data_Table.Rows(0)

            CargaDropDowList(Data_Row.Item("TipoPedido").ToString, Data_Row.Item("Vendedor").ToString, Data_Row.Item("TipoFactura").ToString, _
                             Data_Row.Item("ListaPrecios").ToString, Data_Row.Item("LAB").ToString, Data_Row.Item("Moneda").ToString, Data_Row.Item("Mensajeria").ToString)

            With Me
                .txtNumPed.Text = Data_Row.Item("NumPed").ToString
                .txtCiudad.Text = Data_Row.Item("Ciudad").ToString
                .txtCliente.Text = Data_Row.Item("Cliente").ToString
                .txtClienteNombre.Text = Data_Row.Item("ClienteNombre").ToString
                .txtClienteProv.Text = Data_Row.Item("ClienteProv").ToString
                .txtComentario.Text = Data_Row.Item("Comentario").ToString
                .chkComisionable.Checked = CBool(Data_Row.Item("Comisionable"))
                .txtCondiciones.Text = Data_Row.Item("Condiciones").ToString
                .txtContacto.Text = Data_Row.Item("Contacto").ToString
                .txtContrato.Text = Data_Row.Item("Contrato").ToString
                .txtEmail.Text = Data_Row.Item("Email").ToString
                ' DBNull.ToString() is empty, so a null delivery date leaves the text box
                ' unchanged instead of being formatted.
                If Data_Row.Item("EntregaFecha").ToString() > "" Then
                    .txtEntregaFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("EntregaFecha"))
                End If
                .txtEntregaHora.Text = Data_Row.Item("EntregaHora").ToString
                .txtEntregarLugar.Text = Data_Row.Item("EntregarLugar").ToString
                .txtEntregar.Text = Data_Row.Item("Entregar").ToString
                .txtEnviarA.Text = Data_Row.Item("EnviarA").ToString
                .txtEstado.Text = Data_Row.Item("Estado").ToString
                .txtEstatus.Text = Data_Row.Item("Estatus").ToString
                .txtFacturarA.Text = Data_Row.Item("FacturarA").ToString
                .txtFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("Fecha"))
                .chkMensajeriaGenera.Checked = CBool(Data_Row.Item("MensajeriaGenera"))
                .txtMensajeriaGuia.Text = Data_Row.Item("MensajeriaGuia").ToString
                .txtNumPed.Text = Data_Row.Item("NumPed").ToString
                .txtNumPersonas.Text = Data_Row.Item("NumPersonas").ToString
                .txtObservaciones.Text = Data_Row.Item("Observaciones").ToString
                .txtOrdCompra.Text = Data_Row.Item("OrdCompra").ToString
                .txtParidad.Text = Data_Row.Item("Paridad").ToString
                .txtPlazo.Text = Data_Row.Item("Plazo").ToString
                .chkProcesado.Checked = CBool(Data_Row.Item("Procesada"))
                .txtProcesadaCapturo.Text = Data_Row.Item("ProcesadaCapturo").ToString
                .txtProcesadaFecha.Text = Data_Row.Item("ProcesadaFecha").ToString
                .txtProcesadaHora.Text = Data_Row.Item("ProcesadaHora").ToString
                .txtRecibe.Text = Data_Row.Item("Recibe").ToString
                If Data_Row.Item("RecogerFecha").ToString() > "" Then
                    .txtRecogerFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("RecogerFecha"))
                End If
                .txtRecogerHora.Text = Data_Row.Item("RecogerHora").ToString
                .txtReferencia.Text = Data_Row.Item("Referencia").ToString
                .txtReferenciaEspecial.Text = Data_Row.Item("ReferenciaEspecial").ToString
                .txtRequisicion.Text = Data_Row.Item("Requisicion").ToString
                .txtRFC.Text = Data_Row.Item("RFC").ToString
                If Data_Row.Item("ServicioFecha").ToString() > "" Then
                    .txtServicioFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("ServicioFecha"))
                End If

                .txtTiempoEntrega.Text = Data_Row.Item("TiempoEntrega").ToString
                .txtViaEmbarque.Text = Data_Row.Item("ViaEmbarque").ToString
                .txtArticulos.Text = Data_Row.Item("Articulos").ToString
                .txtPartidas.Text = Data_Row.Item("Partidas").ToString
                .txtPartidasMovInv.Text = Data_Row.Item("PartidasMovInv").ToString
                ' The "c" format adds the currency symbol and grouping of the server's culture,
                ' and cmdPdf_Click later sends these same texts into the XML.
                .txtDescuentoIncluido.Text = Format(Data_Row.Item("DescuentoIncluido"), "c")
                .txtIva.Text = Format(Data_Row.Item("Iva"), "c")
                .txtSubTotal2.Text = Format(Data_Row.Item("SubTotal2"), "c")
                .txtTotal.Text = Format(Data_Row.Item("Total"), "c")
                .txtTotalLetra.Value = Data_Row.Item("TotalLetra").ToString
                .lblMoneda.Text = CStr(Data_Row.Item("Moneda"))
                .chkAutorizado.Checked = CBool(Data_Row.Item("Autorizado"))
                ' The authorization date and time are formatted even when the order is not
                ' authorized. A null value formats as an empty string.
                .txtAutorizadoFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("AutorizadoFecha"))
                .txtAutorizadoHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("AutorizadoHora"))
                .txtIeps.Text = Format(Data_Row.Item("Ieps"), "c")
                .txtCapturo.Text = Data_Row.Item("Capturo").ToString
                .txtFechaAlta.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("FechaAlta"))
                .txtFechaAltaHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("FechaAltaHora"))
                .txtCapturoCambio.Text = Data_Row.Item("CapturoCambio").ToString
                .txtUltimoCambio.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("UltimoCambio"))
                .txtUltimoCambioHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("UltimoCambioHora"))
                ' The processed fields are set again here with date and time formats, so these
                ' values replace the plain ToString values assigned earlier.
                .txtProcesadaCapturo.Text = Data_Row.Item("ProcesadaCapturo").ToString
                .txtProcesadaFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("ProcesadaFecha"))
                .txtProcesadaHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("ProcesadaHora"))

            End With
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al cargar el Detalle del Pedido: " & NumPed & "." & ex.Message, "")
        End Try
    End Sub

    ''' <summary>
    ''' Shows a new, detached row in the form. The order date and creation stamp take the current
    ''' time instead of row values, and amounts are shown as plain numbers without the currency
    ''' format. Errors are only logged.
    ''' </summary>
    Private Sub CargaPedidoAlta(ByVal Data_Row As DataRow)
        Try
            With ObjGlobales
                '*** Asigna campos
                Data_NewRow = Data_Row
                txtNumPed.Text = Data_NewRow("NumPed").ToString
                txtArticulos.Text = Data_NewRow("Articulos").ToString
                chkAutorizado.Checked = CBool(Data_NewRow("Autorizado"))
                txtCiudad.Text = Data_NewRow("Ciudad").ToString
                txtCliente.Text = Data_NewRow("Cliente").ToString
                txtClienteNombre.Text = Data_NewRow("Clientenombre").ToString
                txtClienteProv.Text = Data_NewRow("ClienteProv").ToString
                chkComisionable.Checked = CBool(Data_NewRow("Comisionable"))
                txtCondiciones.Text = Data_NewRow("Condiciones").ToString
                txtContrato.Text = Data_NewRow("Contrato").ToString
                txtDescuentoIncluido.Text = CStr(Data_NewRow("DescuentoIncluido"))
                txtEstatus.Text = CStr(Data_NewRow("Estatus"))
                txtEstado.Text = CStr(Data_NewRow("Estado"))
                txtFecha.Text = DateTime.Now.ToString("dd-MMM-yyyy")
                txtFacturarA.Text = Data_NewRow("FacturarA").ToString
                txtIva.Text = CStr(Data_NewRow("Iva"))
                cboListaPrecios.Text = Data_NewRow("ListaPrecios").ToString
                cboMensajeria.Text = Data_NewRow("Mensajeria").ToString
                ' Paridad comes from a SAVParam lookup in NewRecord, so it goes through EsNulo
                ' with "0" before being shown.
                txtParidad.Text = .EsNulo(Data_NewRow("Paridad"), "0")
                txtPartidas.Text = CStr(Data_NewRow("Partidas"))
                txtPartidasMovInv.Text = CStr(Data_NewRow("PartidasMovInv"))
                txtPlazo.Text = Data_NewRow("Plazo").ToString
                txtRFC.Text = Data_NewRow("RFC").ToString
                txtSubTotal2.Text = CStr(Data_NewRow("SubTotal2"))
                txtTotal.Text = CStr(Data_NewRow("Total"))
                txtViaEmbarque.Text = CStr(Data_NewRow("ViaEmbarque"))
                ' Called without the Mensajeria argument, so the courier list is loaded with an
                ' empty current value.
                CargaDropDowList(CStr(Data_NewRow("TipoPedido")), CStr(Data_NewRow("Vendedor")), CStr(Data_NewRow("TipoFactura")), CStr(Data_NewRow("ListaPrecios")), CStr(Data_NewRow("LAB")), CStr(Data_NewRow("Moneda")))
                lblMoneda.Text = "PESOS"
                txtIeps.Text = CStr(Data_NewRow("Ieps"))
                txtCapturo.Text = CStr(Data_NewRow("Capturo"))
                txtFechaAlta.Text = DateTime.Now.ToString("dd-MMM-yyyy")
                txtFechaAltaHora.Text = DateTime.Now.ToString("HH:mm")
            End With
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al Cargar los datos iniciales." & ex.Message, "")
        End Try
    End Sub
    ''' <summary>
    ''' Binds the lines of the order to the grid. A DataSet bound without a DataMember shows its
    ''' first table, and gvAppD_RowDataBound computes the price, amount, total and stock columns for
    ''' each row.
    ''' </summary>
    Private Sub CargaPedidoPartidas(ByVal NumPed As String)
        Dim ds As New DataSet
        Try
            ds = ObjSAVPedD.GetSAVPedD(NumPed)
            If ds.Tables.Count > 0 Then
                gvAppD.DataSource = ds
                gvAppD.DataBind()
            End If
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al cargar las Partidas del Pedido: " & NumPed & "." & ex.Message, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the form into a header row. For Alta it is a new row from SAVPedidoCDT's schema;
    ''' otherwise it edits the first loaded row in place. Errors are logged and rethrown, so
    ''' cmdGuardar_Click's handler shows the error page.
    ''' </summary>
    Private Function Asignadatos(ByVal Data_Table As DataTable, ByVal Tipo As String) As DataRow
        Try
            If Accion = "Alta" Then
                Data_Row = Data_Table.NewRow
            Else
                ' Detalle relies on Page_Load having loaded the row during this postback. When the
                ' row is missing, Page_Load has already redirected to the not-found page.
                Data_Row = Data_Table.Rows(0)
            End If
            With Me
                '*** Asigna campos
                Data_Row("NumPed") = .txtNumPed.Text
                Data_Row("Autorizado") = .chkAutorizado.Checked
                Data_Row("Ciudad") = .txtCiudad.Text
                Data_Row("Cliente") = .txtCliente.Text
                Data_Row("ClienteNombre") = .txtClienteNombre.Text
                Data_Row("ClienteProv") = .txtClienteProv.Text
                Data_Row("Comentario") = .txtComentario.Text
                Data_Row("Comisionable") = .chkComisionable.Checked
                Data_Row("Condiciones") = .txtCondiciones.Text
                Data_Row("Contacto") = .txtContacto.Text
                Data_Row("Contrato") = .txtContrato.Text
                Data_Row("Descuento") = 0
                Data_Row("DescuentoIncluido") = ObjGlobales.FFloatToVariant(.txtDescuentoIncluido.Text)
                Data_Row("Email") = .txtEmail.Text
                Data_Row("Entregado") = 0
                Data_Row("EntregaFecha") = ObjGlobales.DateToVariant(.txtEntregaFecha.Text)
                Data_Row("EntregaHora") = .txtEntregaHora.Text
                Data_Row("Entregar") = .txtEntregar.Text
                Data_Row("EntregarLugar") = .txtEntregarLugar.Text
                Data_Row("EnviarA") = .txtEnviarA.Text
                Data_Row("Estado") = .txtEstado.Text
                Data_Row("FacturarA") = .txtFacturarA.Text
                Data_Row("Fecha") = ObjGlobales.DateToVariant(.txtFecha.Text)
                Data_Row("Impresiones") = 0
                Data_Row("LAB") = .cboLAB.SelectedValue
                Data_Row("ListaPrecios") = .cboListaPrecios.SelectedValue
                Data_Row("Mensajeria") = .cboMensajeria.SelectedValue
                Data_Row("MensajeriaGenera") = .chkMensajeriaGenera.Checked
                Data_Row("MensajeriaGuia") = .txtMensajeriaGuia.Text
                Data_Row("Moneda") = .cboMoneda.SelectedValue
                Data_Row("NumPersonas") = .txtNumPersonas.Text
                Data_Row("Observaciones") = .txtObservaciones.Text
                Data_Row("OrdCompra") = .txtOrdCompra.Text
                Data_Row("PagadoMonto") = 0
                Data_Row("Paridad") = .txtParidad.Text
                ' An empty Plazo is stored as 0; for example, "" gives 0 and "30" gives 30.
                ' Non-numeric text throws a FormatException, which the Catch rethrows.
                Data_Row("Plazo") = Int32.Parse(ObjGlobales.IfStr((.txtPlazo.Text = ""), "0", .txtPlazo.Text))
                Data_Row("Recibe") = .txtRecibe.Text
                Data_Row("RecogerFecha") = ObjGlobales.DateToVariant(.txtRecogerFecha.Text)
                Data_Row("RecogerHora") = .txtRecogerHora.Text
                Data_Row("Referencia") = .txtReferencia.Text
                Data_Row("ReferenciaEspecial") = .txtReferenciaEspecial.Text
                Data_Row("Requisicion") = .txtRequisicion.Text
                ' The RFC text is written to the log before it is assigned.
                ObjGlobales.Grabalog(.txtRFC.Text, "")
                Data_Row("RFC") = .txtRFC.Text
                Data_Row("ServicioFecha") = ObjGlobales.DateToVariant(.txtServicioFecha.Text)
                Data_Row("TiempoEntrega") = .txtTiempoEntrega.Text
                Data_Row("TipoFactura") = .cboTipoFactura.SelectedValue
                Data_Row("TipoPedido") = .cboTipoPedido.SelectedValue
                Data_Row("Vendedor") = .cboVendedor.SelectedValue
                Data_Row("ViaEmbarque") = .txtViaEmbarque.Text
                Data_Row("Capturo") = .txtCapturo.Text
                Data_Row("FechaAlta") = ObjGlobales.DateToVariant(.txtFechaAlta.Text)
                Data_Row("FechaAltaHora") = .txtFechaAltaHora.Text
                Data_Row("Revisado") = 0

                ' Only new orders reset status and totals. When editing, these columns keep the
                ' values read from the database, since the row was loaded by Page_Load.
                If Accion = "Alta" Then
                    Data_Row("Articulos") = 0
                    Data_Row("Cerrado") = False
                    Data_Row("Estatus") = "NP"
                    Data_Row("Iva") = 0
                    Data_Row("Partidas") = 0
                    Data_Row("PartidasMovInv") = 0
                    Data_Row("Procesada") = False
                    Data_Row("SubTotal1") = 0
                    Data_Row("SubTotal2") = 0
                    Data_Row("Total") = 0
                    Data_Row("IEPS") = 0
                    Data_Row("Solicitado") = 0
                    Data_Row("Afectacion") = "TIENDA"
                    Data_Row("AlmacenApartado") = "NA"
                    Data_Row("Seleccionado") = False
                    Data_Row("Envio") = "NA"
                    Data_Row("TipoEnvio") = "NA"
                    Data_Row("EmbarqueUnidad") = "NA"
                End If
                ' When editing, the change stamp is taken from the text boxes that BeforePost
                ' filled with the current user, date and time.
                If Accion = "Detalle" Then
                    Data_Row("CapturoCambio") = .txtCapturoCambio.Text
                    ObjGlobales.Grabalog(.txtUltimoCambioHora.Text, "")
                    Data_Row("UltimoCambio") = ObjGlobales.DateToVariant(.txtUltimoCambio.Text)
                    Data_Row("UltimoCambioHora") = .txtUltimoCambioHora.Text
                End If
            End With
            Return Data_Row
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al Asignar los Datos." & ex.Message, "")
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs after Page_Load of the same postback, so SesionId and SAVPedidoCDT are already set. It
    ''' needs level 221 both to create and to edit. The sequence is BeforePost, then Asignadatos,
    ''' then insert or edit, and on success a redirect to the saved order's detail page.
    ''' </summary>
    Protected Sub cmdGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles cmdGuardar.Click
        Try
            NA = 221
            ValidaSesion = ObjGlobales.ValidaSesion(SesionId, NA, "Pedidos", "AltaPedido")

            EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(SesionId)
            If ValidaSesion = 0 Then
                With Me
                    ' For a new order the text box still holds the 0 from NewRecord, which is what
                    ' makes BeforePost draw a folio. An empty or non-numeric value throws and goes
                    ' to the error page.
                    NumPed = CInt(.txtNumPed.Text)
                    Accion = Request.Params("Accion")

                    If Accion = "Alta" Then
                        BeforePost(EntSAVSesion)
                        Data_NewRow = Asignadatos(SAVPedidoCDT, Accion)
                        ' The insert gets the row and the folio text that BeforePost wrote.
                        ObjSAVPedC.InsertarRegistro(Data_NewRow, txtNumPed.Text)
                    Else '------detalle
                        BeforePost(EntSAVSesion)
                        Data_NewRow = Asignadatos(SAVPedidoCDT, Accion)
                        ' The edit is keyed by the row's NumPed, which Asignadatos copied from the
                        ' text box.
                        ObjSAVPedC.EditarRegistro(Data_NewRow, Data_NewRow("NumPed").ToString)
                    End If
                End With
            Else

            End If

        Catch ex As Exception
            ' A failed save is logged, and its message and a return URL are stored before the
            ' redirect to the second error page. The redirect ends the request, so the code after
            ' End Try does not run.
            ObjGlobales.Grabalog("Error al Guardar el Registro." & ex.Message, "")
            SAVSesionV.GuardaValorSesion(SesionId, "PageErrorMessage", "Nivel de Acceso " & NA & " Restringido.")
            Session("PageErrorMessage") = ex.Message()
            Session("PageErrorRedirect") = "../../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error2_demo.aspx?Sid=" & SesionId)
            Else
                Response.Redirect("../../PageError/page_error2.aspx?Sid=" & SesionId)
            End If
        End Try
        ' The search state, session id and Tipo are written back to Session before any redirect
        ' below.
        Session("BusquedaOn") = BusquedaOn
        Session("SesionId") = SesionId
        Session("Tipo") = SeleccTipo
        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                SAVSesionV.GuardaValorSesion(SesionId, "PageErrorMessage", "Nivel de Acceso " & NA & " Restringido.")
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../ListadoPedidos.aspx"
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error2_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error2.aspx")
                End If
            Case 3
                Session("PageErrorMessage") = "El Registro '" & NumPed & "' No fue encontrado."
                Session("PageErrorRedirect") = "../ListadoPedidos.aspx"
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
        End Select
        ' Reached only when no earlier redirect ended the request. The order opens again as a
        ' fresh, non-postback Detalle request, so Page_Load reloads what was stored under the
        ' saved NumPed.
        Response.Redirect("AltaPedido.aspx?Sid=" & SesionId & _
                          "&NumPed=" & Data_NewRow("NumPed").ToString & _
                          "&Accion=Detalle&Tipo=" & SeleccTipo)
    End Sub

    Sub FormateaCampos()

    End Sub
    ''' <summary>
    ''' The "readonly" attribute stops typing in the client, RFC, city and state boxes. Unlike
    ''' disabled inputs, read-only inputs are still posted back, so Asignadatos still receives their
    ''' values.
    ''' </summary>
    Sub DeshabilitaObjetos()
        Try
            txtRFC.Attributes.Add("readonly", "true")
            txtCliente.Attributes.Add("readonly", "true")
            txtClienteNombre.Attributes.Add("readonly", "true")
            txtCiudad.Attributes.Add("readonly", "true")
            txtEstado.Attributes.Add("readonly", "true")
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al deshabilitar los campos." & ex.Message, "")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the computed columns of each data row. The unit price applies two discounts in
    ''' sequence, IEPS is charged on the net amount, and IVA is charged on the net amount plus IEPS.
    ''' Price, amount and total go to cells 7, 8 and 11, so these indexes depend on the grid's
    ''' column order.
    ''' </summary>
    Protected Sub gvAppD_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvAppD.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' Example: Precio 100 with PorcDesc 10 and PorcDesc2 5 gives 100 × 0.90 × 0.95 =
            ' 85.50.
            Dim Precio As Double = Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "Precio")) * (1 - Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "PorcDesc")) / 100) * (1 - Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "PorcDesc2")) / 100)
            e.Row.Cells(7).Text = Precio.ToString("c")
            Dim ImporteNeto As Double = Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "Cantidad")) * Precio
            e.Row.Cells(8).Text = ImporteNeto.ToString("c")
            Dim Ieps As Double = ImporteNeto * (Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "IepsPorc")) / 100)
            ' Continuing the example with Cantidad 2, IepsPorc 8 and PorcIva 16: the net amount is
            ' 171, IEPS is 13.68, IVA is 171 × 1.08 × 0.16 = 29.5488, and the total is 214.2288.
            Dim ImporteIva As Double = ImporteNeto * (1 + Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "IepsPorc")) / 100) * (Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "PorcIva")) / 100)
            Dim Total As Double = ImporteNeto + ImporteIva + Ieps
            e.Row.Cells(11).Text = Total.ToString("c")
            Dim Producto As String = Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Nombre"))
            ' Names longer than 15 characters are cut to 15 and followed by "...", and the full
            ' name moves to the tooltip.
            If (Producto).Length > 15 Then
                Dim shorttext As String = Producto.Substring(0, 15)
                shorttext += "..."
                e.Row.Cells(1).Text = shorttext
                e.Row.Cells(1).ToolTip = Producto
            End If
            ' The stock LED compares the product's existence (product code in cell 0) with the
            ' quantity in cell 3, parsed as an Integer. Enough stock shows green, partial stock
            ' amber, and zero red; a negative existence leaves the cell empty.
            If ObjSAVProducto.GetExistencia(e.Row.Cells(0).Text) >= Integer.Parse(e.Row.Cells(3).Text) Then
                e.Row.Cells(13).Text = "<IMG src=""../../Skins/Images/Operation/LedGreenOn.gif"">"
            ElseIf ObjSAVProducto.GetExistencia(e.Row.Cells(0).Text) > 0 And ObjSAVProducto.GetExistencia(e.Row.Cells(0).Text) < Integer.Parse(e.Row.Cells(3).Text) Then
                e.Row.Cells(13).Text = "<IMG src=""../../Skins/Images/Operation/LedAmarilloOn.gif"">"
            ElseIf ObjSAVProducto.GetExistencia(e.Row.Cells(0).Text) = 0 Then
                e.Row.Cells(13).Text = "<IMG src=""../../Skins/Images/Operation/LedRedOn.gif"">"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens line editing for the order in the query string. The button stays enabled only in the
    ''' detail view of an unauthorized order.
    ''' </summary>
    Protected Sub btnDetallePartidas_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles btnDetallePartidas.Click
        SesionId = Request.Params("Sid")
        NumPed = CInt(Request.Params("NumPed"))
        SeleccTipo = Request.Params("Tipo")

        Response.Redirect("DetallePartidas.aspx?Sid=" & SesionId & _
                          "&NumPed=" & CStr(NumPed) & _
                          "&Accion=Detalle&Tipo=" & SeleccTipo)

    End Sub

    ''' <summary>
    ''' Reads the parameters again, checks level 221, deletes the order, and returns to the listing.
    ''' Errors send the user back to this order's detail page through the error page.
    ''' </summary>
    Protected Sub cmdBorrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles cmdBorrar.Click
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId
        Accion = Request.Params("Accion")
        Session("Accion") = Accion
        Session("Tipo") = Request.Params("Tipo")
        SeleccTipo = CStr(Session("Tipo"))
        BusquedaOn = CStr(Session("BusquedaOn"))

        ' Same empty-string test as in Page_Load: without NumPed the order number stays 0.
        If Request.Params("NumPed") > "" Then
            NumPed = Request.Params("NumPed")
        End If

        NA = 221

        Try
            ValidaSesion = ObjGlobales.ValidaSesion(SesionId, NA, "Pedidos", "AltaPedido")
            If ValidaSesion = 0 Then
                ObjSAVPedC.BorrarRegistro(NumPed)
            End If

        Catch ex As Exception
            Session("PageErrorMessage") = ex.Message()
            Session("PageErrorRedirect") = "../Product/Pedidos/AltaPedido.aspx?Sid=" & SesionId & "&NumPed=" & CStr(NumPed) & "&Accion=Detalle&Tipo=" & SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 3
                Session("PageErrorMessage") = "El Registro '" & NumPed & "' No fue encontrado."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
        End Select

        ' Reached only when no redirect above has ended the request, which is the case after a
        ' successful delete.
        Response.Redirect("../Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & _
                               "&Tipo=" & SeleccTipo)
    End Sub


    ''' <summary>
    ''' Does not change the order on the server. It only registers a startup script: a confirmation
    ''' that calls the client function procesoconfirmado when credit is available, or an alert
    ''' saying the credit limit is exceeded.
    ''' </summary>
    Protected Sub cmdAutorizar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles cmdAutorizar.Click
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId
        Accion = Request.Params("Accion")
        Session("Accion") = Accion
        Session("Tipo") = Request.Params("Tipo")
        SeleccTipo = CStr(Session("Tipo"))

        BusquedaOn = CStr(Session("BusquedaOn"))

        If Request.Params("NumPed") > "" Then
            NumPed = Request.Params("NumPed")
        End If

        NA = 221

        Try
            ValidaSesion = ObjGlobales.ValidaSesion(SesionId, NA, "Pedidos", "AltaPedido")
            If ValidaSesion = 0 Then
                ' CreditoDisponible was set by Page_Load earlier in this same postback, from a
                ' balance query that runs on every load of the detail view.
                If CreditoDisponible Then
                    ScriptManager.RegisterStartupScript(Page, Page.GetType, "key", "<script>if(confirm('¿Desea Autorizar el Pedido?')==true){ procesoconfirmado(); }else{ }</script>", False)
                Else
                    ScriptManager.RegisterStartupScript(Page, Page.GetType, "key", "<script>alert('Su pedido no puede enviarse, su límite de crédito ha sido rebasado, favor de revisar su estado de cuenta para autorizar el pedido.')</script>", False)
                End If
            End If

        Catch ex As Exception
            Session("PageErrorMessage") = ex.Message()
            Session("PageErrorRedirect") = "../Product/Pedidos/AltaPedido.aspx?Sid=" & SesionId & "&NumPed=" & CStr(NumPed) & "&Accion=Detalle&Tipo=" & SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 3
                Session("PageErrorMessage") = "El Registro '" & NumPed & "' No fue encontrado."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
        End Select

    End Sub

    Protected Sub btnSeleccCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleccCliente.Click

    End Sub

    ''' <summary>
    ''' Exports the order to PDF. It writes an XML file whose header attributes come from the
    ''' current form texts, adds one Concepto element per line with its computed total, transforms
    ''' the file through GeneraPdf with the configured XSL, and opens the result in a popup.
    ''' </summary>
    Protected Sub cmdPdf_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles cmdPdf.Click
        Dim xmlPed As String = ""
        Dim xmlPedDoc As New System.Xml.XmlDocument
        Dim Dr As DataRow
        Dim dsPartidas As New DataSet
        Dim Data_Table As New DataTable
        Dim pdf As New GeneraPdf
        Dim sourceXsl As String
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId
        Accion = Request.Params("Accion")
        Session("Accion") = Accion
        Session("Tipo") = Request.Params("Tipo")
        SeleccTipo = CStr(Session("Tipo"))

        BusquedaOn = CStr(Session("BusquedaOn"))

        If Request.Params("NumPed") > "" Then
            NumPed = Request.Params("NumPed")
        End If

        ' This handler does not check the session again. The If below uses the ValidaSesion left
        ' by Page_Load, and NA only feeds the error messages.
        NA = 221

        Try
            If ValidaSesion = 0 Then
                Dim Desc As Double
                Dim SubTotal As Double
                Dim Total As Double
                Dim Iva As Double
                Dim Ieps As Double
                Dim Nodo As System.Xml.XmlElement
                Dim NodoCabecera As System.Xml.XmlNode
                Dim NodoConceptos As System.Xml.XmlNode
                Dim NodoConcepto As System.Xml.XmlNode


                ' The file name is the DirPdf setting followed by "Pedido", the number and ".xml".
                ' For example, NumPed 15 gives "…Pedido15.xml", and the PDF is written to the same
                ' name ending in ".pdf".
                xmlPed = System.Web.Configuration.WebConfigurationManager.AppSettings("DirPdf").ToString & "Pedido" & NumPed & ".xml"
                Nodo = xmlPedDoc.CreateElement("Detalle_Pedido")
                xmlPedDoc.AppendChild(Nodo)

                NodoCabecera = xmlPedDoc.CreateElement("Pedido")
                ' Each attribute is created empty here and filled by name below, so a new header
                ' field needs both a CreateAttribute line and a GetNamedItem line.
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("NumPed"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Cliente"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("ClienteNombre"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Fecha"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Vendedor"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Referencia"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Paridad"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Moneda"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("TipoPedido"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("OrdCompra"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Requisicion"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("TipoFactura"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("ListaPrecios"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Condiciones"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Plazo"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("LAB"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("TiempoEntrega"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Mensajeria"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("MensajeriaGuia"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("RFC"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Contacto"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("FacturarA"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("EnviarA"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Ciudad"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Estado"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("ViaEmbarque"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("ClienteProv"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Contrato"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Comentario"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("ReferenciaEspecial"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Articulos"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Partidas"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("SubTotal2"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Ieps"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Iva"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("Total"))
                NodoCabecera.Attributes.Append(xmlPedDoc.CreateAttribute("TotalLetra"))

                ' The values are the displayed texts, so amounts carry the currency formatting
                ' applied by CargaPedidoDetalle.
                NodoCabecera.Attributes.GetNamedItem("NumPed").InnerText = txtNumPed.Text
                NodoCabecera.Attributes.GetNamedItem("Cliente").InnerText = txtCliente.Text
                NodoCabecera.Attributes.GetNamedItem("ClienteNombre").InnerText = txtClienteNombre.Text
                NodoCabecera.Attributes.GetNamedItem("Fecha").InnerText = txtFecha.Text
                NodoCabecera.Attributes.GetNamedItem("Vendedor").InnerText = cboVendedor.Text
                NodoCabecera.Attributes.GetNamedItem("Referencia").InnerText = txtReferencia.Text
                NodoCabecera.Attributes.GetNamedItem("Paridad").InnerText = txtParidad.Text
                NodoCabecera.Attributes.GetNamedItem("Moneda").InnerText = cboMoneda.Text
                NodoCabecera.Attributes.GetNamedItem("TipoPedido").InnerText = cboTipoPedido.Text
                NodoCabecera.Attributes.GetNamedItem("OrdCompra").InnerText = txtOrdCompra.Text
                NodoCabecera.Attributes.GetNamedItem("Requisicion").InnerText = txtRequisicion.Text
                NodoCabecera.Attributes.GetNamedItem("TipoFactura").InnerText = cboTipoFactura.Text
                NodoCabecera.Attributes.GetNamedItem("ListaPrecios").InnerText = cboListaPrecios.Text
                NodoCabecera.Attributes.GetNamedItem("Condiciones").InnerText = txtCondiciones.Text
                NodoCabecera.Attributes.GetNamedItem("Plazo").InnerText = txtPlazo.Text
                NodoCabecera.Attributes.GetNamedItem("LAB").InnerText = cboLAB.Text
                NodoCabecera.Attributes.GetNamedItem("TiempoEntrega").InnerText = txtTiempoEntrega.Text
                NodoCabecera.Attributes.GetNamedItem("Mensajeria").InnerText = cboMensajeria.Text
                NodoCabecera.Attributes.GetNamedItem("MensajeriaGuia").InnerText = txtMensajeriaGuia.Text
                NodoCabecera.Attributes.GetNamedItem("RFC").InnerText = txtRFC.Text
                NodoCabecera.Attributes.GetNamedItem("Contacto").InnerText = txtContacto.Text
                NodoCabecera.Attributes.GetNamedItem("FacturarA").InnerText = txtFacturarA.Text
                NodoCabecera.Attributes.GetNamedItem("EnviarA").InnerText = txtEnviarA.Text
                NodoCabecera.Attributes.GetNamedItem("Ciudad").InnerText = txtCiudad.Text
                NodoCabecera.Attributes.GetNamedItem("Estado").InnerText = txtEstado.Text
                NodoCabecera.Attributes.GetNamedItem("ViaEmbarque").InnerText = txtViaEmbarque.Text
                NodoCabecera.Attributes.GetNamedItem("ClienteProv").InnerText = txtClienteProv.Text
                NodoCabecera.Attributes.GetNamedItem("Contrato").InnerText = txtContrato.Text
                NodoCabecera.Attributes.GetNamedItem("Comentario").InnerText = txtComentario.Text
                NodoCabecera.Attributes.GetNamedItem("ReferenciaEspecial").InnerText = txtReferenciaEspecial.Text
                NodoCabecera.Attributes.GetNamedItem("Articulos").InnerText = txtArticulos.Text
                NodoCabecera.Attributes.GetNamedItem("Partidas").InnerText = txtPartidas.Text
                NodoCabecera.Attributes.GetNamedItem("SubTotal2").InnerText = txtSubTotal2.Text
                NodoCabecera.Attributes.GetNamedItem("Ieps").InnerText = txtIeps.Text
                NodoCabecera.Attributes.GetNamedItem("Iva").InnerText = txtIva.Text
                NodoCabecera.Attributes.GetNamedItem("Total").InnerText = txtTotal.Text
                NodoCabecera.Attributes.GetNamedItem("TotalLetra").InnerText = txtTotalLetra.Value

                NodoConceptos = xmlPedDoc.CreateElement("Conceptos")
                '-----detalle de partidas
                Try
                    dsPartidas = ObjSAVPedD.GetSAVPedD(NumPed)
                    If dsPartidas.Tables.Count > 0 Then
                        Data_Table = dsPartidas.Tables(0)
                        ' One Concepto per line, with the total computed by the same formula as
                        ' gvAppD_RowDataBound. Math.Round rounds halves to even by default; for
                        ' example, 214.2288 becomes 214.23.
                        For Each Dr In Data_Table.Rows
                            NodoConcepto = xmlPedDoc.CreateElement("Concepto")
                            NodoConcepto.Attributes.Append(xmlPedDoc.CreateAttribute("Producto"))
                            NodoConcepto.Attributes.Append(xmlPedDoc.CreateAttribute("Cantidad"))
                            NodoConcepto.Attributes.Append(xmlPedDoc.CreateAttribute("Nombre"))
                            NodoConcepto.Attributes.Append(xmlPedDoc.CreateAttribute("Precio"))
                            NodoConcepto.Attributes.Append(xmlPedDoc.CreateAttribute("Total"))

                            NodoConcepto.Attributes.GetNamedItem("Producto").InnerText = Dr("Producto").ToString()
                            NodoConcepto.Attributes.GetNamedItem("Cantidad").InnerText = Math.Round(Dr("Cantidad"), 2).ToString()
                            NodoConcepto.Attributes.GetNamedItem("Nombre").InnerText = Dr("Nombre").ToString()
                            NodoConcepto.Attributes.GetNamedItem("Precio").InnerText = Math.Round(Dr("Precio"), 2).ToString()

                            Desc = Dr("Precio") * (1 - Dr("PorcDesc") / 100) * (1 - Dr("PorcDesc2") / 100)
                            SubTotal = Dr("Cantidad") * Desc
                            Ieps = SubTotal * (Dr("IepsPorc") / 100)
                            Iva = SubTotal * (1 + Dr("IepsPorc") / 100) * (Dr("PorcIva") / 100)
                            Total = SubTotal + Iva + Ieps
                            NodoConcepto.Attributes.GetNamedItem("Total").InnerText = Math.Round(Total, 2).ToString()
                            NodoConceptos.AppendChild(NodoConcepto)
                        Next
                        dsPartidas.Dispose()
                    End If

                Catch ex As Exception
                    ObjGlobales.Grabalog("Error al cargar las Partidas del Pedido: " & NumPed & "." & ex.Message, "")
                    ' A failure while reading the lines is logged and rethrown, so the outer Catch
                    ' shows the error page and no file is saved.
                    Throw
                End Try

                Nodo.AppendChild(NodoCabecera)
                Nodo.AppendChild(NodoConceptos)
                xmlPedDoc.AppendChild(Nodo)
                ' Save overwrites any earlier export of the same order number.
                xmlPedDoc.Save(xmlPed)

                sourceXsl = System.Web.Configuration.WebConfigurationManager.AppSettings("DirXsl").ToString

                ' The popup is registered only when generapdf returns True; otherwise the click
                ' produces no visible result.
                If pdf.generapdf(xmlPed, sourceXsl, xmlPed.Replace(".xml", ".pdf")) Then
                    Dim pathpdf As String
                    Dim strUrl As String
                    ' The popup URL is a fixed web path built from NumPed, separate from the
                    ' DirPdf setting used to write the file.
                    pathpdf = "/cgi-bin/SAV7-2/DRADAZO/imgdbCFD/Pedido" & NumPed.ToString() & ".pdf"
                    strUrl = "window.open('" & pathpdf & "', 'popup_window', 'width=750,height=800,left=100,top=100,resizable=yes');"
                    ClientScript.RegisterStartupScript(Me.GetType(), "script", strUrl, True)
                End If
            End If

        Catch ex As Exception
            ObjGlobales.Grabalog(ex.Message, "")
            Session("PageErrorMessage") = ex.Message()
            Session("PageErrorRedirect") = "../Product/Pedidos/AltaPedido.aspx?Sid=" & SesionId & "&NumPed=" & CStr(NumPed) & "&Accion=Detalle&Tipo=" & SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        ' ValidaSesion still holds the code from Page_Load, so these branches repeat the redirects
        ' Page_Load would already have made for codes 1 to 3.
        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 3
                Session("PageErrorMessage") = "El Registro '" & NumPed & "' No fue encontrado."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
        End Select
    End Sub

End Class
