Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

''' <summary>
''' Shows one order's lines (partidas) in Repeater1 and lets the user add a line from the entry
''' textboxes, delete a line, or save every edited row. Each postback handler re-reads Sid, NumPed
''' and Tipo from the request, re-checks the session, writes to the database, updates the order
''' totals and then redirects so the list is built again.
''' </summary>
Public Class SeleccPartidas
    Inherits System.Web.UI.Page

    Private EntSAVSesion As BOSAVSesion = New BOSAVSesion
    Private ObjSAVSesion As BRSAVSesion = New BRSAVSesion
    Private ObjGlobales As New Globales
    Private ObjSAVPedC As BRSAVPedC = New BRSAVPedC
    Private ObjSAVPedD As BRSAVPedD = New BRSAVPedD
    ''' <summary>
    ''' Holds the stored lines of the order with the source schema, filled in Page_Load; Asignadatos
    ''' and the Guardar command create their rows with its NewRow so the rows carry the columns
    ''' InsertarRegistro receives.
    ''' </summary>
    Private SAVPedidoDT As DataTable = New DataTable
    Private ObjSAVProducto As BRSAVProducto = New BRSAVProducto
    Private SesionId As String = ""
    Private NumPed As String = ""
    ''' <summary>
    ''' The typed DataSet the adapter fills under the table name "PedD".
    ''' </summary>
    Private SAVPedidoDS As taPedido = New taPedido
    Private taPedidoDA As New SqlClient.SqlDataAdapter
    Private Data_Set As DataSet
    Private Data_Table As DataTable = New DataTable
    Private Data_NewRow As DataRow
    Private Data_Row As DataRow
    Private Filtro As String = ""
    ''' <summary>
    ''' Starts as "0" but is replaced by the Tipo request value on every load, so it is Nothing when
    ''' the request carries no Tipo.
    ''' </summary>
    Private SeleccTipo As String = "0"
    ''' <summary>
    ''' Access level checked by ValidaSesion; Page_Load sets it to 221 before any postback handler
    ''' runs, and the handlers reuse that value.
    ''' </summary>
    Dim NA As Integer = 0
    ''' <summary>
    ''' Result of ObjGlobales.ValidaSesion: 0 lets the page work, 1 sends to the login page as
    ''' expired, 2 reports restricted access, 3 reports the order as not found; Page_Load also sets
    ''' 3 itself when the order header has no table.
    ''' </summary>
    Private ValidaSesion As Integer = 0
    Dim BusquedaOn As String = ""
    Dim Cliente As String = ""
    Dim ClienteNombre As String = ""
    Dim Costo As Double = 0
    Dim CostoImp As Double = 0
    ''' <summary>
    ''' Orden value written to a line: the next value for a new line, or the stored value when a
    ''' line is rewritten.
    ''' </summary>
    Dim MaxOrden As Integer = 0
    Dim Producto As String = ""
    Dim MensajeError As String = ""
    Public ObjConexion As New SAV72Conexion

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Procedimiento     : Page_Load
    'Parámetros        : sender As System.Object, e As System.EventArgs
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Protected Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The page gets its state from the request on every hit and copies it into Session, which
        ' is where imgbClose_Click reads it back.
        SesionId = Request.Params("Sid")
        NumPed = Request.Params("NumPed")
        SeleccTipo = Request.Params("Tipo")
        BusquedaOn = Session("BusquedaOn")
        Session("SesionId") = SesionId
        Session("NumPed") = NumPed
        Session("Tipo") = SeleccTipo
        Session("BusquedaOn") = BusquedaOn
        NA = 221
        Try
            ' CInt throws on a Sid that is not numeric; the Catch below turns that into a redirect
            ' to the error page.
            ValidaSesion = ObjGlobales.ValidaSesion(CInt(SesionId), NA, "Pedidos", "DetallePartidas")
            If ValidaSesion = 0 Then
                lblMenuSuperior.Text = ""
                ' Only NumPed is used as a filter; whether any table comes back decides between
                ' showing the order and code 3.
                Data_Set = ObjSAVPedC.GetSAVPedC(NumPed, "", "", "", "", "", "", "", "", "", "", "", "", "")
                If Data_Set.Tables.Count > 0 Then
                    ' The query is parameterized with NumPed. FillSchema runs before Fill so the
                    ' table takes the source columns and key information before data is loaded.
                    taPedidoDA = New SqlClient.SqlDataAdapter("Select * From SAVPedD Where NumPed = @NumPed", ObjConexion.LeeBaseDeDatos(Globales.ConnectionString, ObjGlobales.ObtieneConstantes("Sistem_Base")))
                    taPedidoDA.SelectCommand.Parameters.AddWithValue("@NumPed", NumPed.ToString())
                    taPedidoDA.FillSchema(SAVPedidoDS, SchemaType.Source, "PedD")
                    taPedidoDA.Fill(SAVPedidoDS, "PedD")
                    SAVPedidoDT = SAVPedidoDS.Tables("PedD")
                    ' Rows(0) throws when the header table is empty, and the Catch handles that
                    ' the same way as any other load error.
                    Cliente = Data_Set.Tables(0).Rows(0)("Cliente")
                    ClienteNombre = Data_Set.Tables(0).Rows(0)("ClienteNombre")
                    LblTituloDetalle.Text = "Detalle de Partidas del Pedido"
                    ' Order number and client values are HTML-encoded because they come from the
                    ' request and the database and go straight into label text.
                    LblTituloDetalle1.Text = "# Pedido: " + HttpUtility.HtmlEncode(NumPed)
                    LblTituloDetalle2.Text = "Cliente: " + HttpUtility.HtmlEncode(Cliente) + "," + HttpUtility.HtmlEncode(ClienteNombre)
                    ' The list is bound only on the first load. On a postback the repeater items
                    ' come back from view state, so the textboxes keep the user's edits for the
                    ' Guardar command.
                    If Not Page.IsPostBack Then
                        BindTheData()
                    End If
                    ' An authorized order becomes read-only on every request: the entry fields are
                    ' disabled, and so is the Borrar button in each bound row.
                    If ObjSAVPedC.GetAutorizado(NumPed) Then
                        btnAgregar.Enabled = False
                        btnSeleccProducto.Enabled = False
                        txtProducto.Enabled = False
                        txtNombre.Enabled = False
                        txtCantidad.Enabled = False
                        txtUnidad.Enabled = False
                        txtPrecio.Enabled = False
                        txtPorcDesc.Enabled = False
                        txtPrecioUD.Enabled = False
                        txtTotalSIva.Enabled = False
                        txtPorcIva.Enabled = False
                        txtTotalCIva.Enabled = False
                        txtModelo.Enabled = False
                        For Each item As RepeaterItem In Repeater1.Items
                            Dim lbButton As ImageButton = item.FindControl("btnBorrar")
                            ' FindControl returns Nothing when an item has no control with that
                            ' ID, such as a header or footer item.
                            If Not IsNothing(lbButton) Then
                                lbButton.Enabled = False
                            End If
                        Next
                    End If
                Else
                    ' No header table means the order does not exist; the Select below turns code
                    ' 3 into the "not found" error page.
                    ValidaSesion = 3
                End If
                ' Uppercases the model text in the browser when it changes.
                txtModelo.Attributes.Add("onChange", "javascript:this.value=this.value.toUpperCase();")
                DeshabilitaObjetos()
                ' The popup URL is built in two steps: the values are URL-encoded for the query
                ' string, then JavaScript-encoded because they sit inside a quoted literal of the
                ' onclick script.
                btnSeleccProducto.Attributes.Add("onclick", "javascript:window.open('SeleccProducto.aspx?Sid=" & HttpUtility.JavaScriptStringEncode(HttpUtility.UrlEncode(SesionId)) & "&Ped=" & HttpUtility.JavaScriptStringEncode(HttpUtility.UrlEncode(NumPed.ToString())) & "','SeleccProducto','left=400, top=100, width=750, height=500,scrollbars=yes,resizable=yes')")
            End If
        Catch ex As Exception
            ' Any load failure stores the message and a return address in Session for the error
            ' page; the Sistema constant picks the demo or the normal error page.
            Session("PageErrorMessage") = ex.Message
            Session("PageErrorRedirect") = "../Product/Pedidos/AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try
        ' Runs after the Try; code 0 falls through and the page renders normally.
        Select Case ValidaSesion
            Case 3
                Session("PageErrorMessage") = "El Registro '" + NumPed + "' No fue encontrado."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" + SesionId + "&Tipo=" + SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" + CStr(NA) + "' Restringido."
                Session("PageErrorRedirect") = "../Product/Pedidos/ListadoPedidos.aspx?Sid=" + SesionId + "&Tipo=" + SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
        End Select
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Procedimiento     : BindTheData
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub BindTheData()
        ' These locals hide the fields of the same names, so binding does not change the row
        ' fields used by the handlers.
        Dim Data_Row As DataRow
        Dim Data_NewRow As DataRow
        ' A new table on each call keeps the columns from being added twice.
        Data_Table = New DataTable
        Dim Ieps As Double
        Dim Iva As Double
        Dim PrecioC As Double
        Dim Subtotal As Double
        Dim GranTotal As Double

        Try
            Data_Set = ObjSAVPedD.GetSAVPedD(NumPed)
            ' With no stored lines the table stays without columns and the repeater binds zero
            ' items.
            If Data_Set.Tables(0).Rows.Count > 0 Then
                ' The columns are untyped, so each one holds text: the formatted values are what
                ' the template shows.
                Data_Table.Columns.Add("Producto")
                Data_Table.Columns.Add("Nombre")
                Data_Table.Columns.Add("Cantidad")
                Data_Table.Columns.Add("Unidad")
                Data_Table.Columns.Add("Precio")
                Data_Table.Columns.Add("PorcDesc")
                Data_Table.Columns.Add("PrecioUD")
                Data_Table.Columns.Add("TotalSIva")
                Data_Table.Columns.Add("PorcIva")
                Data_Table.Columns.Add("TotalCIva")
                Data_Table.Columns.Add("Modelo")
                Data_Table.Columns.Add("PorcDesc2")
                Data_Table.Columns.Add("IepsPorc")
                For Each Data_Row In Data_Set.Tables(0).Rows
                    Data_NewRow = Data_Table.NewRow()
                    Data_NewRow("Producto") = Data_Row("Producto")
                    Data_NewRow("Nombre") = Data_Row("Nombre")
                    ' The {0:n} and {0:c} formats follow the current culture's number and currency
                    ' format.
                    Data_NewRow("Cantidad") = String.Format("{0:n}", Data_Row("Cantidad"))
                    Data_NewRow("Unidad") = Data_Row("Unidad")
                    Data_NewRow("Precio") = String.Format("{0:c}", Data_Row("Precio"))
                    Data_NewRow("PorcDesc") = String.Format("{0:n}", Data_Row("PorcDesc"))
                    ' Net unit price after both discounts in turn, for example Precio 100,
                    ' PorcDesc 10 and PorcDesc2 5 give 100 × 0.90 × 0.95 = 85.50.
                    PrecioC = Data_Row("Precio") * (1 - Data_Row("PorcDesc") / 100) * (1 - Data_Row("PorcDesc2") / 100)
                    Data_NewRow("PrecioUD") = String.Format("{0:c}", PrecioC)
                    ' Line amount before taxes: Cantidad 2 × 85.50 = 171.00.
                    Subtotal = Data_Row("Cantidad") * PrecioC
                    Data_NewRow("IEPSPorc") = String.Format("{0:f0}", Data_Row("IEPSPorc"))
                    ' IEPS is charged on the subtotal: 8 % of 171.00 = 13.68.
                    Ieps = Subtotal * (Data_Row("IEPSPorc") / 100)
                    Data_NewRow("TotalSIva") = String.Format("{0:c}", Subtotal)
                    Data_NewRow("PorcIva") = String.Format("{0:f0}", Data_Row("PorcIva"))
                    ' IVA is charged on the subtotal plus its IEPS: 171 × 1.08 × 0.16 = 29.5488,
                    ' so the total is 171 + 29.5488 + 13.68 = 214.2288, shown as 214.23 in
                    ' currency format.
                    Iva = Subtotal * (1 + (Data_Row("IepsPorc") / 100)) * (Data_Row("PorcIva") / 100)
                    GranTotal = Subtotal + Iva + Ieps
                    Data_NewRow("TotalCIva") = String.Format("{0:c}", GranTotal)
                    Data_NewRow("Modelo") = Data_Row("Modelo")
                    ' PorcDesc2 is copied without formatting.
                    Data_NewRow("PorcDesc2") = Data_Row("PorcDesc2")
                    Data_Table.Rows.Add(Data_NewRow)
                Next
            End If
            Repeater1.DataSource = Data_Table
            Repeater1.DataBind()
        Catch ex As Exception
            ' A binding error is only logged, so the page still renders, possibly with an empty
            ' list.
            ObjGlobales.Grabalog("Error al cargar las partidas del Pedido." + ex.Message, "")
        End Try
    End Sub

    Protected Sub imgbClose_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles imgbClose.Click
        ' Page_Load has already copied the request values into Session on this same request, so
        ' these are the current order and session.
        SesionId = Session("SesionId")
        NumPed = Session("NumPed")
        SeleccTipo = Session("Tipo")
        BusquedaOn = Session("BusquedaOn")
        Response.Redirect("AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo)
    End Sub

    ''' <summary>
    ''' Builds a detached line row from the entry textboxes, with the product's cost values and the
    ''' next Orden; the caller inserts it.
    ''' </summary>
    Private Function Asignadatos(ByVal Data_Table As DataTable, ByVal Tipo As String) As DataRow
        Try
            ' NewRow gives a row with the table's columns without adding it to the table.
            Data_Row = Data_Table.NewRow

            ' When no table comes back, Costo and CostoImp keep their earlier values, 0 on a fresh
            ' request; an empty table makes Rows(0) throw.
            Data_Set = ObjSAVProducto.GetSAVProducto(txtProducto.Text, "", "")
            If Data_Set.Tables.Count > 0 Then
                Costo = Data_Set.Tables(0).Rows(0)("Costo")
                CostoImp = Data_Set.Tables(0).Rows(0)("CostoImp")
            End If
            Data_Set = ObjSAVPedD.GetSAVPedD(NumPed)
            If Data_Set.Tables(0).Rows.Count > 0 Then
                ' The next order number is the Orden of the first returned line plus one, so a
                ' first row with Orden 4 gives 5; an order with no lines starts at 1.
                MaxOrden = Data_Set.Tables(0).Rows(0)("Orden") + 1
            Else
                MaxOrden = 1
            End If
            With Me
                Data_Row("NumPed") = NumPed
                Data_Row("Producto") = .txtProducto.Text
                Data_Row("Talla") = ""
                ' Every "^" typed in the name is stored as a double quote.
                Data_Row("Nombre") = .txtNombre.Text.Replace("^", Chr(34))
                Data_Row("Cliente") = Cliente
                ' Textbox text put into a typed column is converted, and text that does not
                ' convert throws, which reaches the Catch below.
                Data_Row("Cantidad") = .txtCantidad.Text
                Data_Row("Costo") = Costo
                Data_Row("CostoImp") = CostoImp
                Data_Row("PorcDesc") = .txtPorcDesc.Text
                Data_Row("PorcIva") = .txtPorcIva.Text
                Data_Row("Unidad") = .txtUnidad.Text
                Data_Row("Precio") = .txtPrecio.Text
                ' Fixed starting values for a newly added line.
                Data_Row("Unidad2Valor") = 1
                Data_Row("Servicio") = 0
                Data_Row("Registro1") = 1
                Data_Row("ControlTalla") = 0
                Data_Row("Facturado") = 0
                Data_Row("Pendiente") = 0
                Data_Row("PorcDesc2") = 0
                Data_Row("Comisionable") = 1
                Data_Row("Cancelado") = 0
                Data_Row("Modelo") = .txtModelo.Text
                Data_Row("CantidadMR") = 0
                Data_Row("Orden") = MaxOrden
                Data_Row("CantidadPiezas") = 0
                Data_Row("IEPSPorc") = .txtIepsPorc.Text
                Data_Row("Pedimento") = 0
                Data_Row("CantidadSolicitado") = 0
                Data_Row("CantidadPiezasSolicitado") = 0
                Data_Row("TipoIva") = 0
                Data_Row("Embarcado") = 0
                Data_Row("PendienteEmb") = 0
            End With
            Asignadatos = Data_Row
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al Asignar los Datos." + ex.Message, "")
            ' Rethrows after logging so btnAgregar_Click shows the error page instead of saving a
            ' partial row.
            Throw
        End Try
    End Function

    Protected Sub btnAgregar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles btnAgregar.Click
        Try
            ' Fields of the page are reset on every request, so the handler reads the request
            ' values again, even though Page_Load has just done the same.
            SesionId = Request.Params("Sid")
            NumPed = Request.Params("NumPed")
            SeleccTipo = Request.Params("Tipo")
            BusquedaOn = Session("BusquedaOn")
            Session("SesionId") = SesionId
            Session("NumPed") = NumPed
            Session("Tipo") = SeleccTipo
            Session("BusquedaOn") = BusquedaOn
            ValidaSesion = ObjGlobales.ValidaSesion(CInt(SesionId), NA, "Pedidos", "DetallePartidas")
            If ValidaSesion = 0 Then

                ' A string compares greater than "" only when it is non-empty, so product, name,
                ' quantity and price are all required; when any is blank nothing is saved and the
                ' page just reloads.
                If txtProducto.Text > "" And txtNombre.Text > "" And txtCantidad.Text > "" And txtPrecio.Text > "" Then
                    Data_NewRow = Asignadatos(SAVPedidoDT, "Detalle")
                    ' The line is inserted first, and only then are the order header totals
                    ' recalculated from the lines.
                    ObjSAVPedD.InsertarRegistro(Data_NewRow, Data_NewRow("NumPed").ToString())
                    ObjSAVPedC.ActualizaTotales(NumPed)
                End If
            Else
            End If
        Catch ex As Exception
            ObjGlobales.Grabalog("Error al Guardar el Registro." + ex.Message, "")
            Session("PageErrorMessage") = ex.Message
            ' After a save error, the error page sends the user back to DetallePartidas.aspx with
            ' the same order.
            Session("PageErrorRedirect") = "../Product/Pedidos/DetallePartidas.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try
        ' Session values are restored before the redirects below read them back on the next page.
        Session("BusquedaOn") = BusquedaOn
        Session("SesionId") = SesionId
        Session("Tipo") = SeleccTipo
        ' Response.Redirect ends the response, so a non-zero code stops here and the final
        ' redirect is reached only for code 0.
        Select Case ValidaSesion
            Case 3
                Session("PageErrorMessage") = "El Registro '" + NumPed + "' No fue encontrado."
                Session("PageErrorRedirect") = "../AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" + CStr(NA) + "' Restringido."
                Session("PageErrorRedirect") = "../AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
        End Select
        ' Reloading the page after a save rebinds the list with the new line and updated totals,
        ' and a browser refresh does not post the add again.
        Response.Redirect("DetallePartidas.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo)
    End Sub

    ''' <summary>
    ''' Handles the row commands: Delete removes one line, Guardar rewrites every row from its
    ''' textboxes, and Cerrar returns to the order form.
    ''' </summary>
    Protected Sub Repeater1_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles Repeater1.ItemCommand
        Dim Item As RepeaterItem
        Dim Cantidad As TextBox
        Dim PorcIva As TextBox
        Dim ProductoTxt As TextBox
        Dim Modelo As TextBox
        Dim Nombre As TextBox
        Dim Unidad As TextBox
        Dim Precio As TextBox
        Dim PorcDesc As TextBox
        Dim IepsPorc As TextBox
        Dim Linea As DataRow = Nothing
        Try
            SesionId = Request.Params("Sid")
            NumPed = Request.Params("NumPed")
            SeleccTipo = Request.Params("Tipo")
            ObjGlobales.Grabalog(SeleccTipo, "")
            BusquedaOn = Session("BusquedaOn")
            Session("SesionId") = SesionId
            Session("NumPed") = NumPed
            Session("Tipo") = SeleccTipo
            Session("BusquedaOn") = BusquedaOn
            ValidaSesion = ObjGlobales.ValidaSesion(CInt(SesionId), NA, "Pedidos", "DetallePartidas")
            If ValidaSesion = 0 Then
                If e.CommandName = "Delete" Then
                    ' The command argument carries the product code, and lines are addressed by
                    ' order number plus product.
                    Producto = e.CommandArgument.ToString()
                    ObjSAVPedD.BorrarRegistro(NumPed, Producto)
                    ObjSAVPedC.ActualizaTotales(NumPed)
                ElseIf e.CommandName = "Guardar" Then
                    Data_NewRow = SAVPedidoDT.NewRow
                    ' One detached row is refilled and inserted for each repeater item; earlier
                    ' values are overwritten field by field.
                    Data_Row = SAVPedidoDT.NewRow
                    For Each Item In Repeater1.Items
                        ' The stored lines are read again on each pass, so each lookup sees the
                        ' deletes and inserts of earlier passes.
                        Data_Set = ObjSAVPedD.GetSAVPedD(NumPed)
                        If Data_Set.Tables.Count > 0 Then
                            ' The stored line of this item: the product its Borrar button names
                            Linea = Data_Set.Tables(0).Select("Producto = '" & CType(Item.FindControl("btnBorrar"), ImageButton).CommandArgument.Replace("'", "''") & "'")(0)
                            ' Client, cost and order number come from the stored line, so only the
                            ' values shown in the row's textboxes can change through Guardar.
                            ' Select(...)(0) throws when no stored line matches the product.
                            Cliente = Linea("Cliente")
                            Costo = Linea("Costo")
                            CostoImp = Linea("CostoImp")
                            MaxOrden = Linea("Orden")
                        End If
                        ' FindControl looks up each textbox by its ID in the item template and
                        ' returns it as a Control, converted here to a TextBox.
                        ProductoTxt = Item.FindControl("Producto")
                        Nombre = Item.FindControl("Nombre")
                        Cantidad = Item.FindControl("Cantidad")
                        PorcDesc = Item.FindControl("PorcDesc")
                        PorcIva = Item.FindControl("PorcIva")
                        Unidad = Item.FindControl("Unidad")
                        Precio = Item.FindControl("Precio")
                        Modelo = Item.FindControl("Modelo")
                        IepsPorc = Item.FindControl("IepsPorc")
                        Data_Row("NumPed") = NumPed
                        Data_Row("Producto") = ProductoTxt.Text
                        Data_Row("Talla") = ""
                        Data_Row("Nombre") = Nombre.Text
                        Data_Row("Cliente") = Cliente
                        Data_Row("Cantidad") = Cantidad.Text
                        Data_Row("Costo") = Costo
                        Data_Row("CostoImp") = CostoImp
                        Data_Row("PorcDesc") = PorcDesc.Text
                        Data_Row("PorcIva") = PorcIva.Text
                        Data_Row("Unidad") = Unidad.Text
                        ' Only the price goes through ObjGlobales.FFloatToVariant; the other
                        ' textboxes are assigned as raw text.
                        Data_Row("Precio") = ObjGlobales.FFloatToVariant(Precio.Text)
                        Data_Row("Unidad2Valor") = 1
                        Data_Row("Servicio") = 0
                        Data_Row("Registro1") = 1
                        Data_Row("ControlTalla") = 0
                        Data_Row("Facturado") = 0
                        Data_Row("Pendiente") = 0
                        Data_Row("PorcDesc2") = 0
                        Data_Row("Comisionable") = 1
                        Data_Row("Cancelado") = 0
                        Data_Row("Modelo") = Modelo.Text
                        Data_Row("CantidadMR") = 0
                        Data_Row("Orden") = MaxOrden
                        Data_Row("CantidadPiezas") = 0
                        Data_Row("IepsPorc") = IepsPorc.Text
                        Data_Row("Pedimento") = 0
                        Data_Row("CantidadSolicitado") = 0
                        Data_Row("CantidadPiezasSolicitado") = 0
                        Data_Row("TipoIva") = 0
                        Data_Row("Embarcado") = 0
                        Data_Row("PendienteEmb") = 0
                        ' Saving a line means deleting the stored line for this product, then
                        ' inserting the rebuilt row.
                        ObjSAVPedD.BorrarRegistro(NumPed, ProductoTxt.Text)
                        Try
                            ObjSAVPedD.InsertarRegistro(Data_Row, NumPed)
                        Catch exInserta As Exception
                            ' The line was deleted above: it goes back as it was stored
                            ObjSAVPedD.InsertarRegistro(Linea, NumPed)
                            ' Rethrowing stops the loop and shows the error page; lines rewritten
                            ' in earlier passes stay saved, and the totals below are not
                            ' recalculated.
                            Throw
                        End Try
                    Next
                    ' Totals are recalculated once, after all lines have been rewritten.
                    ObjSAVPedC.ActualizaTotales(NumPed)
                ElseIf e.CommandName = "Cerrar" Then
                    ObjGlobales.Grabalog(SeleccTipo, "")
                    ' Response.Redirect ends the request by raising ThreadAbortException inside
                    ' this Try, which the When filter keeps out of the error handling.
                    Response.Redirect("AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo)
                End If
            Else
            End If
        Catch ex As Exception When Not TypeOf ex Is Threading.ThreadAbortException ' the Redirect of Cerrar
            ' Any other failure is logged and sends the user to the error page, with a link back
            ' to DetallePartidas.aspx for the same order.
            ObjGlobales.Grabalog("Error al guardar las Partidas del Pedido. " + ex.Message, "")
            Session("PageErrorMessage") = ex.Message
            Session("PageErrorRedirect") = "../Product/Pedidos/DetallePartidas.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
            If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                Response.Redirect("../../PageError/page_error_demo.aspx")
            Else
                Response.Redirect("../../PageError/page_error.aspx")
            End If
        End Try
        Session("BusquedaOn") = BusquedaOn
        Session("SesionId") = SesionId
        Session("Tipo") = SeleccTipo
        ' Same outcome for each code as in btnAgregar_Click; code 0 falls through to reload the
        ' list.
        Select Case ValidaSesion
            Case 3
                Session("PageErrorMessage") = "El Registro '" + NumPed + "' No fue encontrado."
                Session("PageErrorRedirect") = "../AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" + CStr(NA) + "' Restringido."
                Session("PageErrorRedirect") = "../AltaPedido.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo
                If ObjGlobales.ObtieneConstantes("Sistema") = "DEMO" Then
                    Response.Redirect("../../PageError/page_error_demo.aspx")
                Else
                    Response.Redirect("../../PageError/page_error.aspx")
                End If
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
        End Select
        ' Reloading after Delete or Guardar rebinds the list from the database with the new
        ' totals.
        Response.Redirect("DetallePartidas.aspx?Sid=" + SesionId + "&NumPed=" + NumPed + "&Accion=Detalle&Tipo=" + SeleccTipo)
    End Sub

    ''' <summary>
    ''' Items are bound with no handling per item; all values are formatted in BindTheData before
    ''' binding.
    ''' </summary>
    Protected Sub Repeater1_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.RepeaterItemEventArgs) _
        Handles Repeater1.ItemDataBound

    End Sub

    ''' <summary>
    ''' Sets these fields to read-only on every load; unlike Enabled = False, a read-only input is
    ''' still posted back, so the browser sends its value while the user cannot type in it.
    ''' </summary>
    Public Sub DeshabilitaObjetos()
        Try
            txtUnidad.Attributes.Add("readonly", "true")
            txtPrecioUD.Attributes.Add("readonly", "true")
            txtTotalSIva.Attributes.Add("readonly", "true")
            txtTotalCIva.Attributes.Add("readonly", "true")
            txtModelo.Attributes.Add("readonly", "true")

        Catch ex As Exception
            ' A failure here is only logged, so the page still renders with the fields editable.
            ObjGlobales.Grabalog("Error al deshabilitar los campos." + ex.Message, "")
        End Try
    End Sub
End Class
