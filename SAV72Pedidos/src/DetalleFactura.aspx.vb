Imports System.Data.SqlClient
Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.Page
Imports System.Web.UI.WebControls
Imports CFDV33


Partial Public Class DetalleFactura
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Holds the session user: Page_Load replaces it with ObtieneUsuarioSesion, its Cliente builds
    ''' the client filter for the header query, and its Usuario fills Capturo on a new invoice.
    ''' </summary>
    Dim EntSAVSesion As New BOSAVSesion
    Dim SAVFactCDT As New DataTable
    Dim SAVFactDDT As New DataTable
    ''' <summary>
    ''' After Fill, this dataset's "FactC" table holds the invoice header rows and is copied into
    ''' SAVFactCDT.
    ''' </summary>
    Dim SAVFactCDS As New taFactC
    ''' <summary>
    ''' Page_Load replaces this adapter on every load, with or without the client filter appended to
    ''' its WHERE clause.
    ''' </summary>
    Dim taFactCA As New SqlDataAdapter
    Dim NewRow As DataRow
    Dim SesionId As String = ""
    ''' <summary>
    ''' Access level sent to ValidaSesion and shown in the restricted-access message: 201 for
    ''' viewing an existing invoice, 202 for every other case, including creating one.
    ''' </summary>
    Dim NA As Integer = 0
    ''' <summary>
    ''' Result code read by the Select Case at the end of Page_Load: 0 renders the page, 1 goes to
    ''' login, 2 shows the restricted message, and 3 is set locally when the invoice row is not
    ''' found.
    ''' </summary>
    Dim ValidaSesion As Integer = 0
    Dim Data_Row As DataRow
    Dim Data_NewRow As DataRow
    ''' <summary>
    ''' Carries the series and the invoice number as comma-separated tokens in one query parameter.
    ''' </summary>
    Dim Clave As String = ""
    Dim Accion As String = ""
    Dim Serie As String = ""
    ''' <summary>
    ''' Stays 0 when no Clave arrives, and that 0 sends Page_Load down the new-invoice path.
    ''' </summary>
    Dim Factura As Integer = 0
    Dim FiltroCliente As String = ""
    ''' <summary>
    ''' Read from session on every load and written back by the close handlers, so the listing page
    ''' keeps its search state.
    ''' </summary>
    Dim BusquedaOn As String = ""
    Dim SeleccTipo As String = ""
    Dim ObjGlobales As New Globales
    Dim ObjConexion As New SAV72Conexion
    Dim ObjSAVFactC As New BRSAVFactC
    Dim ObjSAVFactD As New BRSAVFactD

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Sid and Accion are copied into session so the close handlers can rebuild the listing URL
        ' from session values.
        SesionId = Request.Params("Sid")
        Session("SesionId") = SesionId


        Accion = Request.Params("Accion")
        Session("Accion") = Accion

        Session("Tipo") = Request.Params("Tipo")
        ' Tipo must be present in the request, because this ToString runs before the Try block and
        ' nothing catches its failure.
        SeleccTipo = Session("Tipo").ToString

        ObjGlobales.Grabalog("Detalle Factura", "")
        BusquedaOn = Session("BusquedaOn")
        Clave = Request.Params("Clave")

        ' In VB string comparison a Nothing Clave compares as "", so parsing only happens when a
        ' key was sent.
        If Clave > "" Then
            Serie = ObjGlobales.GetToken(1, Clave, ",")
            ' The second token must be an integer; Integer.Parse throws on anything else, and this
            ' line is outside the Try.
            Factura = Integer.Parse(ObjGlobales.GetToken(2, Clave, ","))
        End If

        ' Example: Factura 125 with Accion "Detalle" gives NA 201, while Factura 0, or any other
        ' Accion, gives 202.
        If Not (Factura > 0 And Accion = "Detalle") Then
            NA = 202
        Else
            NA = 201
        End If

        Try
            ' The code returned here is acted on only after the Try, so data loading below is
            ' skipped whenever it is nonzero.
            ValidaSesion = ObjGlobales.ValidaSesion(SesionId, NA, "Factura", "AltaFactura")
            LblTitulo.Text = "Factura"

            ' Only a valid session loads data; any other code falls straight through to the Select
            ' Case.
            If ValidaSesion = 0 Then
                EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(SesionId)

                ' Builds an SQL condition that limits invoices to the session user's client; an
                ' empty result means no restriction, so the plain query below is used.
                FiltroCliente = ObjGlobales.ConstruyeClienteF(EntSAVSesion.Cliente)
                If FiltroCliente <> "" Then
                    ' Factura is embedded as quoted text while Serie is bound as @Serie; the
                    ' connection comes from LeeBaseDeDatos using the Sistem_Base constant.
                    taFactCA = New SqlClient.SqlDataAdapter("Select * From SAVFactC Where Serie = @Serie And NumFac = '" & Factura.ToString & "' And " & FiltroCliente, ObjConexion.LeeBaseDeDatos("server=SERVER;uid=<user>;pwd=<password>;database=BASE71;Connection Reset=FALSE", ObjGlobales.ObtieneConstantes("Sistem_Base")))
                Else
                    taFactCA = New SqlClient.SqlDataAdapter("Select * From SAVFactC Where Serie = @Serie And NumFac = '" & Factura.ToString & "'", ObjConexion.LeeBaseDeDatos("server=SERVER;uid=<user>;pwd=<password>;database=BASE71;Connection Reset=FALSE", ObjGlobales.ObtieneConstantes("Sistem_Base")))
                End If
                ' Nothing becomes "" so the @Serie parameter always carries a value, even when no
                ' Clave was given.
                taFactCA.SelectCommand.Parameters.AddWithValue("@Serie", If(Serie, ""))

                'Cargamos los datos de la FActura
                taFactCA.FillSchema(SAVFactCDS, SchemaType.Source, "FactC")
                ' FillSchema runs first so FactC has the source columns even when Fill returns no
                ' rows, which NewRecord relies on to create a row with columns such as Capturo.
                taFactCA.Fill(SAVFactCDS, "FactC")

                SAVFactCDT = SAVFactCDS.Tables("FactC")

                
                ' This repeats the NA test: a positive invoice number with Accion "Detalle" shows
                ' the existing invoice, and everything else is treated as a new invoice.
                If Factura > 0 And Accion = "Detalle" Then
                    LblTituloDetalle.Text = "Detalle de Factura"

                    ' Controls are loaded from the database only on the first request and are not
                    ' reloaded on postbacks.
                    If Not Page.IsPostBack Then
                        If SAVFactCDT.Rows.Count > 0 Then
                            'Cargamos los datos del Detalle de la Factura
                            CargaFacturaDetalle(SAVFactCDT)

                            'Cargamos el Detalle de las Partidas de la Factura
                            CargaFacturaPartidas(Serie, Factura.ToString)

                        Else
                            ' Reuses the session code to report "not found". Because of the client
                            ' filter, an invoice belonging to another client also ends up here.
                            ValidaSesion = 3
                        End If
                    End If

                Else
                    'Alta de Factura

                    EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(SesionId)
                    ' Only the title differs from the detail path; the header query above still
                    ' ran, and its schema feeds NewRecord.
                    LblTituloDetalle.Text = "Alta de Factura"

                    If Not Page.IsPostBack Then
                        ' Builds an unsaved row only to prefill the form. The row is never added
                        ' to SAVFactCDT.
                        NewRecord(EntSAVSesion, SAVFactCDT)
                    End If

                End If
                'Asignar a los Botones de AddNew y Search las Referencias a Cliente

                btnSeleccCliente.Attributes.Add("onclick", "javascript:window.open('SeleccCliente.aspx?Sid=" & HttpUtility.JavaScriptStringEncode(HttpUtility.UrlEncode(SesionId)) & "','SeleccCliente','left=400, top=100, width=750, height=500,scrollbars=yes,resizable=yes')")
            End If

        Catch ex As Exception
            ' The error page reads this message and return URL from session. The redirect target
            ' depends on whether the Sistema constant is "DEMO".
            Session("PageErrorMessage") = ex.Message
            Session("PageErrorRedirect") = "../Product/Operacion/ListadoFacturas.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo

            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try

        ' Runs after the Try for codes set by ValidaSesion or by the not-found check. Code 0
        ' matches no case, so the page renders.
        Select Case ValidaSesion
            Case 3
                ' The message names only the invoice number, not the series.
                Session("PageErrorMessage") = "El Registro '" & Factura.ToString & "' No fue encontrado."
                Session("PageErrorRedirect") = "../Product/Operacion/ListadoFacturas.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo

                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If

            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../Product/Operacion/ListadoFacturas.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo

                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If

            Case 1
                ' Code 1 sends the user to the login page with the expired flag instead of an
                ' error page.
                Response.Redirect("../../Login.aspx?expired=yes")
        End Select

    End Sub
    ''' <summary>
    ''' Each drop-down is filled together with the record's current value: Vendedor and Mensajeria
    ''' from a table and column, and the other three from the literal comma-separated option lists.
    ''' </summary>
    Private Sub CargaDropDowList(ByVal Vendedor As String, ByVal TipoFactura As String, ByVal ListaPrecios As String, _
                                 ByVal LAB As String, ByVal Mensajeria As String)

        Try
            'Combo Vendedor            
            ObjGlobales.ListaTabla(Vendedor, cboVendedor, "SAVVendedor", "Vendedor", "", "Selecciona")
            ObjGlobales.ListaFija(TipoFactura, "NORMAL", "TipoFactura", cboTipoFactura)
            ObjGlobales.ListaFija(ListaPrecios, "PRECIO PUBLICO", "ListaPrecios", cboListaPrecios)
            ObjGlobales.ListaFija(LAB, "DOMICILIO,LOCAL,MENSAJERIA", "LAB", cboLAB, "Selecciona")
            ObjGlobales.ListaTabla(Mensajeria, cboMensajeria, "SAVMensajeria", "Nombre", "", "Selecciona")
            '------ Termina


        Catch ex As Exception
            ' Failures are only logged, so the page renders with whichever lists were filled
            ' before the error.
            ObjGlobales.Grabalog(ex.Message)
            '------ Termina

        End Try
    End Sub
    ''' <summary>
    ''' A row created from the table schema carries the column defaults. Only Capturo is set, from
    ''' the session user, before the form is filled from it.
    ''' </summary>
    Private Sub NewRecord(ByVal EntSAVSesion As BOSAVSesion, ByVal Data_Table As DataTable)

        ' Stored in the shared Data_NewRow field, which CargaFacturaAlta overwrites with the same
        ' row.
        Data_NewRow = Data_Table.NewRow

        With Data_NewRow
            .Item("Capturo") = EntSAVSesion.Usuario
        End With

        CargaFacturaAlta(Data_NewRow)
    End Sub
    ''' <summary>
    ''' Fills the new-invoice form from a row that has not been saved. Columns without defaults come
    ''' out as "" through ToString.
    ''' </summary>
    Private Sub CargaFacturaAlta(ByVal Data_Row As DataRow)
        Try
            With ObjGlobales

                Data_NewRow = Data_Row

                txtNumPed.Text = Data_NewRow.Item("NumPed").ToString
                txtArticulos.Text = Data_NewRow.Item("Articulos").ToString
                txtCiudad.Text = Data_NewRow.Item("Ciudad").ToString
                txtClienteNombre.Text = Data_NewRow.Item("Clientenombre").ToString
                ' EsNulo gets False as the fallback, so the checkbox can be set from an empty
                ' column.
                chkComisionable.Checked = .EsNulo(Data_NewRow.Item("Comisionable"), False)
                txtDescuentoIncluido.Text = Data_NewRow.Item("DescuentoIncluido").ToString
                txtEstatus.Text = Data_NewRow.Item("Estatus").ToString
                txtEstado.Text = Data_NewRow.Item("Estado").ToString
                ' Invoice date and creation date use the server's current time in dd-MMM-yyyy
                ' form, with the month abbreviated according to the current culture.
                txtFecha.Text = Date.Now.ToString("dd-MMM-yyyy")
                txtIva.Text = Data_NewRow.Item("Iva").ToString
                txtMoneda.Text = Data_NewRow.Item("Moneda").ToString
                txtParidad.Text = .EsNulo(Data_NewRow.Item("Paridad"), "0").ToString
                txtPartidas.Text = Data_NewRow.Item("Partidas").ToString
                txtPartidasMovInv.Text = Data_NewRow.Item("PartidasMovInv").ToString
                txtSubTotal2.Text = Data_NewRow.Item("SubTotal2").ToString
                txtTotal.Text = Data_NewRow.Item("Total").ToString
                txtViaEmbarque.Text = Data_NewRow.Item("ViaEmbarque").ToString
                txtCapturo.Text = Data_NewRow.Item("Capturo").ToString
                txtFechaAlta.Text = Date.Now.ToString("dd-MMM-yyyy")
                txtFechaAltaHora.Text = Date.Now.ToString("HH:mm")

            End With

        Catch ex As Exception
            ' Errors are only logged; the form keeps whatever fields were set before the failure.
            ObjGlobales.Grabalog("Error al Cargar los datos iniciales." & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Expects at least one row; Page_Load checks Rows.Count before calling it. Only the first row
    ''' is used.
    ''' </summary>
    Private Sub CargaFacturaDetalle(ByVal Data_Table As DataTable)
        Dim NombreCFD As String = ""
        Dim ObjSAVFactCFD As New BRSAVFactCFD
        Dim dsSAVFactCFD As DataSet

        ObjGlobales.Grabalog("CargaFacturaDetalle")
        Try
            Data_Row = Data_Table.Rows(0)

            ' The drop-down lists are filled before their Text values are assigned below, so those
            ' values can match an existing option.
            CargaDropDowList(Data_Row.Item("Vendedor").ToString, Data_Row.Item("TipoFactura").ToString, Data_Row.Item("ListaPrecios").ToString, Data_Row.Item("LAB").ToString, Data_Row.Item("Mensajeria").ToString)

            With Me

                .txtSerie.Text = Data_Row.Item("Serie").ToString
                .txtNumFac.Text = Data_Row.Item("NumFac").ToString
                .txtArticulos.Text = Data_Row.Item("Articulos").ToString
                .txtCancelacionCapturo.Text = Data_Row.Item("CancelacionCapturo").ToString
                ' Date columns are formatted only when non-null, because DBNull's ToString is ""
                ' and the guard skips it.
                If Data_Row.Item("CancelacionFecha").ToString > "" Then .txtCancelacionFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("CancelacionFecha"))
                .txtCancelacionMotivo.Text = Data_Row.Item("CancelacionMotivo").ToString
                ' This Boolean assignment has no null guard; a DBNull here throws, and the Catch
                ' below logs it and leaves every later field unfilled.
                .chkCancelacionRV.Checked = Data_Row.Item("CancelacionRV")
                .txtCiudad.Text = Data_Row.Item("Ciudad").ToString
                .txtCliente.Text = Data_Row.Item("Cliente").ToString
                .txtClienteNombre.Text = Data_Row.Item("ClienteNombre").ToString
                .txtClienteProv.Text = Data_Row.Item("ClienteProv").ToString
                .txtComentario.Text = Data_Row.Item("Comentario").ToString
                .chkComisionable.Checked = Data_Row.Item("Comisionable")
                .lblCondiciones.Text = Data_Row.Item("Condiciones").ToString
                .txtContrato.Text = Data_Row.Item("Contrato").ToString
                ' Format with "c" renders money in the current culture's currency style, as do
                ' Iva, Paridad, SubTotal2, Total and the other "c" fields.
                .txtDescuentoIncluido.Text = Format(Data_Row.Item("DescuentoIncluido"), "c")
                .txtEntregar.Text = Data_Row.Item("Entregar").ToString
                .txtEntregarLugar.Text = Data_Row.Item("EntregarLugar").ToString
                .txtEnviarA.Text = Data_Row.Item("EnviarA").ToString
                .txtEstado.Text = Data_Row.Item("Estado").ToString
                .txtEstatus.Text = Data_Row.Item("Estatus").ToString
                .txtFacturarA.Text = Data_Row.Item("FacturarA").ToString
                If Data_Row.Item("Fecha").ToString > "" Then .txtFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("Fecha"))
                .txtImpresiones.Text = Data_Row.Item("Impresiones").ToString
                .chkIntContable.Checked = Data_Row.Item("IntContable")
                .txtIva.Text = Format(Data_Row.Item("Iva"), "c")
                .cboLAB.Text = Data_Row.Item("LAB").ToString
                .cboListaPrecios.Text = Data_Row.Item("ListaPrecios").ToString
                .cboMensajeria.Text = Data_Row.Item("Mensajeria").ToString
                .txtMensajeriaColonia.Text = Data_Row.Item("MensajeriaColonia").ToString
                .txtMensajeriaCosto.Text = Format(Data_Row.Item("MensajeriaCosto"), "c")
                .txtMensajeriaDestino.Text = Data_Row.Item("MensajeriaDestino").ToString
                .txtMensajeriaFactura.Text = Data_Row.Item("MensajeriaFactura").ToString
                .chkMensajeriaGenera.Checked = Data_Row.Item("MensajeriaGenera")
                .txtMensajeriaGuia.Text = Data_Row.Item("MensajeriaGuia").ToString
                .txtMoneda.Text = Data_Row.Item("Moneda").ToString
                .lblMoneda.Text = Data_Row.Item("Moneda")
                .txtNumPed.Text = Data_Row.Item("NumPed").ToString
                .txtOrdCompra.Text = Data_Row.Item("OrdCompra").ToString
                .txtParidad.Text = Format(Data_Row.Item("Paridad"), "c")
                .txtPartidas.Text = Data_Row.Item("Partidas").ToString
                .txtPartidasMovInv.Text = Data_Row.Item("PartidasMovInv").ToString
                .txtPlazo.Text = Data_Row.Item("Plazo").ToString
                .txtRecibe.Text = Data_Row.Item("Recibe").ToString
                .txtReferencia.Text = Data_Row.Item("Referencia").ToString
                .txtReferenciaEspecial.Text = Data_Row.Item("ReferenciaEspecial").ToString
                .txtRelacionVenta.Text = Data_Row.Item("RelacionVenta").ToString
                If Data_Row.Item("RelacionVentaFecha").ToString > "" Then .txtRelacionVentaFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("RelacionVentaFecha"))
                .txtRequisicion.Text = Data_Row.Item("Requisicion").ToString
                .txtRFC.Text = Data_Row.Item("RFC").ToString
                .txtSubTotal2.Text = Format(Data_Row.Item("SubTotal2"), "c")
                .txtSucursal.Text = Data_Row.Item("Sucursal").ToString
                .txtTiempoEntrega.Text = Data_Row.Item("TiempoEntrega").ToString
                .cboTipoFactura.Text = Data_Row.Item("TipoFactura").ToString
                .txtTotal.Text = Format(Data_Row.Item("Total"), "c")
                .txtTotalCosto.Text = Format(Data_Row.Item("TotalCosto"), "c")
                .cboVendedor.Text = Data_Row.Item("Vendedor").ToString
                .txtViaEmbarque.Text = Data_Row.Item("ViaEmbarque").ToString

                ' The electronic-invoice link is built only when FacturaCFD has a value.
                If Data_Row.Item("FacturaCFD").ToString > "" Then
                    ' Looks up the stored file by the page's Serie and Factura fields, which
                    ' identify the same invoice as this row.
                    dsSAVFactCFD = ObjSAVFactCFD.GetSAVFactCFD(Serie, Factura)

                    If dsSAVFactCFD.Tables(0).Rows.Count > 0 Then
                        NombreCFD = dsSAVFactCFD.Tables(0).Rows(0).Item("NombreCFD").ToString
                        ' Swaps the page's own path segment for "imgdbCFD", so
                        ' "/app/Product/Operacion/DetalleFactura.aspx" becomes "/app/imgdbCFD/"
                        ' plus NombreCFD. The link text is SerieCFD followed by FacturaCFD.
                        .lblFactElect.Text = "<a href=""" & System.Web.HttpContext.Current.Request.Url.LocalPath.Replace("Product/Operacion/DetalleFactura.aspx", "imgdbCFD") & "/" & NombreCFD & """ target=""_blank"">" & Data_Row.Item("SerieCFD").ToString & Data_Row.Item("FacturaCFD").ToString & "</a>"
                    End If

                End If

                .txtCapturo.Text = Data_Row.Item("Capturo").ToString

                If Data_Row.Item("FechaAlta").ToString > "" Then .txtFechaAlta.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("FechaAlta"))
                .txtFechaAltaHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("FechaAltaHora"))
                .txtCapturoCambio.Text = Data_Row.Item("CapturoCambio").ToString

                If Data_Row.Item("UltimoCambio").ToString > "" Then .txtUltimoCambio.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("UltimoCambio"))
                .txtUltimoCambioHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("UltimoCambioHora"))
                .chkProcesada.Checked = Data_Row.Item("Procesada")
                .txtProcesadaCapturo.Text = Data_Row.Item("ProcesadaCapturo").ToString
                If Data_Row.Item("ProcesadaFecha").ToString > "" Then .txtProcesadaFecha.Text = String.Format("{0:dd-MMM-yyyy}", Data_Row.Item("ProcesadaFecha"))
                If Data_Row.Item("ProcesadaHora").ToString > "" Then .txtProcesadaHora.Text = String.Format("{0:HH:mm}", Data_Row.Item("ProcesadaHora"))
            End With
        Catch ex As Exception
            ' The log entry carries the invoice number so the failing record can be found.
            ObjGlobales.Grabalog("Error al cargar el Detalle de la Factura: " & Factura.ToString & "." & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Factura arrives as text here. Computed columns are filled per row by gvAppD_RowDataBound
    ''' while the grid binds.
    ''' </summary>
    Private Sub CargaFacturaPartidas(ByVal Serie As String, ByVal Factura As String)
        Dim dsSAVFactD As New DataSet

        Try
            dsSAVFactD = ObjSAVFactD.GetSAVFactD(Serie, Factura)

            ' Binds only when the returned dataset has a table; the grid shows that dataset's
            ' first table.
            If dsSAVFactD.Tables.Count > 0 Then
                gvAppD.DataSource = dsSAVFactD
                gvAppD.DataBind()
            End If


        Catch ex As Exception
            ObjGlobales.Grabalog("Error al cargar las Partidas de la Factura: " & Factura & "." & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Page_Load runs before this handler, so BusquedaOn was just read from session. Writing it
    ''' back keeps the listing's search state for the return trip.
    ''' </summary>
    Protected Sub imgbClose_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles imgbClose.Click

        Session("BusquedaOn") = BusquedaOn

        ' Sid and Tipo are taken from session, where Page_Load stored them, rather than from the
        ' request.
        SesionId = Session("SesionId")
        SeleccTipo = Session("Tipo")

        Response.Redirect("ListadoFacturas.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo)
    End Sub
    ''' <summary>
    ''' Same behaviour as imgbClose_Click, wired to the second close button.
    ''' </summary>
    Protected Sub cmdCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles cmdCerrar.Click

        Session("BusquedaOn") = BusquedaOn

        SesionId = Session("SesionId")
        SeleccTipo = Session("Tipo")

        Response.Redirect("ListadoFacturas.aspx?Sid=" & SesionId & "&Tipo=" & SeleccTipo)


    End Sub

    ''' <summary>
    ''' Replaces the text of grid cells 5, 6, 8 and 1 with values computed from each line's data.
    ''' The indexes depend on the grid's column order.
    ''' </summary>
    Protected Sub gvAppD_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvAppD.RowDataBound
        Dim Precio, Subtotal As Double
        Dim Iva, Total As Double
        Dim NombreArticulo, nombreArticuloCorto As String

        ' Header and footer rows are skipped. Example: Precio 100 with PorcDesc 10 and PorcDesc2 5
        ' gives 100 × 0.9 × 0.95 = 85.5, because both discounts compound.
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' Precio con Descuentos por renglon
            Precio = Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "Precio")) * (1 - Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "PorcDesc")) / 100) * (1 - Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "PorcDesc2")) / 100)
            e.Row.Cells(5).Text = Precio.ToString("c")

            ' Subtotal
            Subtotal = (Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "Cantidad")) * Precio)
            ' Example continued: Cantidad 3 × 85.5 gives a Subtotal of 256.5.
            e.Row.Cells(6).Text = Subtotal.ToString("c")

            ' Total (+IVA)
            Iva = Subtotal * (Convert.ToDouble(DataBinder.Eval(e.Row.DataItem, "PorcIva")) / 100)
            ' Example continued: PorcIva 16 gives Iva 41.04, so Total is 297.54. Cell 7 is left as
            ' bound.
            Total = Subtotal + Iva
            e.Row.Cells(8).Text = Total.ToString("c")

            'Articulo. Muestra la longitud de las Descripciones un sola linea
            NombreArticulo = Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Nombre"))
            ' Names longer than 15 characters are cut to 15 plus "..." and the full name goes in
            ' the tooltip; shorter names keep the bound text. A null Nombre converts to "", so
            ' Length is safe to read.
            If NombreArticulo.Length > 15 Then
                nombreArticuloCorto = NombreArticulo.Substring(0, 15)
                nombreArticuloCorto = nombreArticuloCorto & "..."
                e.Row.Cells(1).Text = nombreArticuloCorto
                e.Row.Cells(1).ToolTip = NombreArticulo
            End If
        End If


    End Sub
End Class
