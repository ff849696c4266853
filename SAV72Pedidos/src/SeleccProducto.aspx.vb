' Serves a page that lists products in a grid so that one can be picked into an order, after
' checking the session id in the query string. Page_Load validates the session and binds the grid
' only on the first request. BtnBuscar_Click and gvApp_Sorting copy the three search boxes into
' page fields and then call BindTheData, which fetches and sorts the products. For each bound row,
' gvApp_RowDataBound reads the parameters, the order header named by "Ped" and that order's
' customer to choose a price column. It converts the price by currency and turns the first cell
' into a link that calls the client-side select function.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data

Partial Class SeleccProducto
    Inherits System.Web.UI.Page

    Dim EntSAVSesion As New BOSAVSesion()
    Dim ObjSAVSesion As New BRSAVSesion()
    Dim ObjGlobales As New Globales()
    Dim ObjSAVProducto As New BRSAVProducto()

    ''' <summary>
    ''' Comes from the "Sid" query value and goes through CInt. A missing or non-numeric value
    ''' throws inside the Try, which logs the error and redirects to the error page.
    ''' </summary>
    Dim SesionId As String = ""
    Dim Data_Set As DataSet
    Dim Data_View As DataView
    Dim Filtro As String = ""
    Dim SeleccTipo As String = "0"

    Dim NA As Integer = 0
    ''' <summary>
    ''' Only 0 builds the page. After the Try, 2 redirects to the restricted-level error and 1
    ''' redirects to the login page with expired=yes.
    ''' </summary>
    Dim ValidaSesion As Integer = 0
    Dim BusquedaOn As String = ""
    ''' <summary>
    ''' Page fields are recreated on every request. When BtnBuscar_Click passes this value it is
    ''' still empty, so a search result is bound with no sort.
    ''' </summary>
    Dim OrderBy As String = ""
    Dim Codigo As String = ""
    Dim Nombre As String = ""
    Dim Modelo As String = ""
    Dim MensajeError As String = ""
    Dim ObjSAVParam As New BRSAVParam
    Dim ObjSAVPedC As New BRSAVPedC
    Dim ObjSAVCliente As New BRSAVCliente
    Dim NumPed As String = ""

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        SesionId = Request.Params("Sid")
        SeleccTipo = Request.Params("Tipo")
        Session("Tipo") = SeleccTipo

        Filtro = CType(Session("FiltroPedidos"), String)
        BusquedaOn = CType(Session("BusquedaOn"), String)

        NumPed = Request.Params("Ped")

        Try
            ' This level is passed to ValidaSesion and also appears in the restricted-access
            ' message.
            NA = 220
            'Validamos que la sesión sea válida
            ValidaSesion = ObjGlobales.ValidaSesion(CInt(SesionId), NA, "Productos", "SeleccProductos")
            'Obtenemos el usuario validado.
            EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(CInt(SesionId))

            If ValidaSesion = 0 Then

                If (BusquedaOn = "On") Then
                End If

                lblTituloPrincipal.Text = "Listado de Productos"

                ' Postbacks keep the grid from view state. Searches and sorts rebind it explicitly
                ' through their own handlers.
                If Not IsPostBack Then

                    BindTheData("", "")

                End If

                ' The scripts receive BtnBuscar's rendered ClientID, because the id the browser
                ' sees can differ from the server ID.
                txtCodigo.Attributes.Add("onkeyup", "clickButton(event,'" + BtnBuscar.ClientID + "')")
                txtNombre.Attributes.Add("onkeypress", "return clickButton2(event,'" + BtnBuscar.ClientID + "')")
                txtModelo.Attributes.Add("onkeypress", "return clickButton2(event,'" + BtnBuscar.ClientID + "')")

            End If

        Catch ex As Exception
            ' Response.Redirect ends the request here, so the Select Case below is not reached
            ' after an exception.
            MensajeError = ex.Message
            ObjGlobales.Grabalog(MensajeError, "")
            Session.Item("PageErrorMessage") = ex.Message
            Session.Item("PageErrorRedirect") = "../Login.aspx"
            Response.Redirect("../../PageError/page_error.aspx")

        End Try

        Select Case ValidaSesion
            Case 2
                'Se requiere el nivel  restringido
                Session.Item("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session.Item("PageErrorRedirect") = "../Login.aspx"
                Response.Redirect("../../PageError/page_error.aspx")
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
        End Select

    End Sub

    Sub BindTheData(ByVal Ordenamiento As String, ByVal DESC As String)

        Try

            ' A recognised column becomes a four-column key that uses the other columns as
            ' tie-breakers. Any other text, including empty, passes through unchanged, and an
            ' empty sort keeps the table's own order.
            Select Case Ordenamiento
                Case "Codigo"
                    Ordenamiento = "Codigo,Nombre,Modelo,Unidad"
                Case "Nombre"
                    Ordenamiento = "Nombre,Codigo,Modelo,Unidad"
                Case "Modelo"
                    Ordenamiento = "Modelo,Codigo,Nombre,Unidad"
                Case "Unidad"
                    Ordenamiento = "Unidad,Codigo,Nombre,Modelo"
            End Select

            ' The direction is inserted before each comma, so it never reaches the last column.
            ' For example, "Nombre" with "DESC" gives "Nombre DESC,Codigo DESC,Modelo
            ' DESC,Unidad".
            OrderBy = Ordenamiento.Replace(",", " " + DESC + ",")

            ' Codigo, Nombre and Modelo are filled by BtnBuscar_Click and by a sort postback from the
            ' search boxes. On a first load they are empty.
            Data_Set = ObjSAVProducto.GetSAVProducto(Codigo, Nombre, Modelo)

            ' Only the first table is shown. If no table comes back, the grid keeps whatever it
            ' already had.
            If Data_Set.Tables.Count > 0 Then

                Data_View = Data_Set.Tables(0).DefaultView

                'Extraemos la tabla del data-set
                Data_View.Sort = OrderBy
                'Caragmos la tabla al Grid

                gvApp.DataSource = Data_View
                gvApp.DataBind()

                txtCodigo.Text = Codigo

            End If

        Catch ex As Exception
            ' The failure is only logged and the user sees no message.
            ObjGlobales.Grabalog("Error al llenar el Listado. " & ex.Message, "")
        End Try

    End Sub

    ''' <summary>
    ''' Runs once per grid row, and only data rows are processed. Each data row makes its own
    ''' parameter, order and customer lookups. Where a lookup returns several rows, the loop leaves
    ''' the values from the last one.
    ''' </summary>
    Protected Sub gvApp_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvApp.RowDataBound
        Dim ListaPreciosDefault As String = ""
        Dim Lista0, Lista1, Lista2, Lista3, Lista4 As String
        Dim ListaPreciosCliente As String = ""
        Dim Precio As Double
        Dim IdCliente As String = ""
        Dim Moneda As String = ""
        Dim MonedaPrecio As String = ""
        Dim Paridad As Double = 0


        If e.Row.RowType = DataControlRowType.DataRow Then
            Try

                Dim DSParamSAV As DataSet = ObjSAVParam.GetSAVParam()
                Dim DS_SAV_Pedc As DataSet = ObjSAVPedC.GetSAVPedC(NumPed, "", "", "", "", "", "", "", "", "", "", "", "", "")

                If DSParamSAV.Tables.Count > 0 Then

                    Dim DtParamSAV As DataTable = DSParamSAV.Tables(0)

                    For Each DRParamSAV As DataRow In DtParamSAV.Rows

                        Lista0 = DRParamSAV("ListaPrecios0").ToString.Trim
                        Lista1 = DRParamSAV("ListaPrecios1").ToString.Trim
                        Lista2 = DRParamSAV("ListaPrecios2").ToString.Trim
                        Lista3 = DRParamSAV("ListaPrecios3").ToString.Trim
                        Lista4 = DRParamSAV("ListaPrecios4").ToString.Trim
                        ListaPreciosDefault = DRParamSAV("ListaPrecios").ToString.Trim

                    Next

                End If

                If DS_SAV_Pedc.Tables.Count > 0 Then

                    Dim DtPedC As DataTable = DS_SAV_Pedc.Tables(0)

                    For Each DRPedc As DataRow In DtPedC.Rows

                        Moneda = DRPedc.Item("Moneda").ToString.Trim
                        Paridad = CType(DRPedc.Item("Paridad"), Double)
                        IdCliente = DRPedc.Item("Cliente").ToString.Trim

                    Next

                End If

                MonedaPrecio = e.Row.DataItem("MonedaPrecio")

                Dim DS_Cte As DataSet = ObjSAVCliente.GetSAVCliente(IdCliente, "", "", "", "", "", "")

                If DS_Cte.Tables.Count > 0 Then

                    Dim DTCte As DataTable = DS_Cte.Tables(0)
                    For Each DRCte As DataRow In DTCte.Rows
                        ListaPreciosCliente = DRCte.Item("ListaPrecios").ToString.Trim
                    Next
                End If

                ' The customer's list name is compared with each configured list. For example, a
                ' match with the third list takes Precio3 under PORCENTAJE or Precio3L under
                ' INDIVIDUAL. If several lists match, the later If wins. If none match, or the
                ' mode is neither value, Precio stays 0.
                If ListaPreciosDefault = "PORCENTAJE" Then

                    If ListaPreciosCliente = Lista0 Then
                        Precio = e.Row.DataItem("Precio")
                    End If

                    If ListaPreciosCliente = Lista1 Then
                        Precio = e.Row.DataItem("Precio2")
                    End If

                    If ListaPreciosCliente = Lista2 Then
                        Precio = e.Row.DataItem("Precio3")
                    End If

                    If ListaPreciosCliente = Lista3 Then
                        Precio = e.Row.DataItem("Precio4")
                    End If

                    If ListaPreciosCliente = Lista4 Then
                        Precio = e.Row.DataItem("Precio5")
                    End If

                ElseIf ListaPreciosDefault = "INDIVIDUAL" Then

                    If ListaPreciosCliente = Lista0 Then
                        Precio = e.Row.DataItem("Precio")
                    End If

                    If ListaPreciosCliente = Lista1 Then
                        Precio = e.Row.DataItem("Precio2L")
                    End If

                    If ListaPreciosCliente = Lista2 Then
                        Precio = e.Row.DataItem("Precio3L")
                    End If

                    If ListaPreciosCliente = Lista3 Then
                        Precio = e.Row.DataItem("Precio4L")
                    End If

                    If ListaPreciosCliente = Lista4 Then
                        Precio = e.Row.DataItem("Precio5L")
                    End If

                End If

                ' For a zone representative this overrides the list price with Precio3L, whatever
                ' the customer's list is.
                If EntSAVSesion.RepZona Then
                    Precio = e.Row.DataItem("Precio3L")
                End If

                ' For an order in PESOS, a price in PESOS is kept and any other price is
                ' multiplied by Paridad, so 10 at 17.5 becomes 175. For an order in another
                ' currency, a price in DOLARES or EUROS is kept as is.
                If Moneda = "PESOS" Then

                    If MonedaPrecio = "PESOS" Then
                        Precio = Precio 'Se multiplica por uno
                    Else 'Entonces es en USD
                        Precio *= Paridad
                    End If

                ElseIf MonedaPrecio = "DOLARES" Or MonedaPrecio = "EUROS" Then

                    Precio = Precio 'Se multiplica por uno

                Else

                    Try
                        ' A price in any other currency is divided by Paridad, so 175 at 17.5
                        ' becomes 10. Divided as Decimal, a Paridad of 0 throws and gives 0.
                        Precio = CDec(Precio) / CDec(Paridad)
                    Catch Ex As Exception
                        Precio = 0
                    End Try

                End If

                ' Applies IVA and then IEPS to the converted price. For example, 100 with PorcIva
                ' 16 and IepsPorc 8 gives 100 × 1.16 × 1.08 = 125.28.
                Dim ConIvaeIeps As Double = (Precio * (e.Row.DataItem("PorcIva") / 100 + 1)) * (e.Row.DataItem("IepsPorc") / 100 + 1)

                ' The select call receives Codigo, Nombre, quantity '1', Unidad, Precio, '0.00',
                ' Precio twice, PorcIva, the taxed price, Modelo, IepsPorc and an empty string, in
                ' that order. Double quotes in Nombre become ^ before encoding.
                e.Row.Cells(0).Text = "<a href=""#"" onclick=""javascript:select('" _
                                       + EncodeJsArg(Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Codigo"))) _
                                       + "','" + EncodeJsArg(Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Nombre")).Replace("""", "^")) _
                                       + "','1','" + EncodeJsArg(Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Unidad"))) + "','" _
                                       + Convert.ToString(Precio) + "','0.00','" _
                                       + Convert.ToString(Precio) + "','" _
                                       + Convert.ToString(Precio) + "','" _
                                       + Convert.ToString(DataBinder.Eval(e.Row.DataItem, "PorcIva")) + "','" _
                                       + Convert.ToString(ConIvaeIeps) + "','" _
                                       + EncodeJsArg(Convert.ToString(DataBinder.Eval(e.Row.DataItem, "Modelo"))) + "','" _
                                       + Convert.ToString(DataBinder.Eval(e.Row.DataItem, "IepsPorc")) + "','')"">" _
                                       + e.Row.Cells(0).Text() + "</a>"

                ' Shows the converted price, before taxes, in the current culture's currency
                ' format.
                e.Row.Cells(4).Text = String.Format("{0:C}", Precio)

            Catch ex As Exception
                ObjGlobales.Grabalog("Error al configurar los precios. " & ex.Message, "")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Escapes the text first for a single-quoted JavaScript literal and then for an HTML
    ''' attribute. The browser undoes the attribute encoding before the script parses the literal,
    ''' so the encodings must be applied in this order.
    ''' </summary>
    Private Shared Function EncodeJsArg(ByVal value As String) As String
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(value))
    End Function

    ''' <summary>
    ''' ViewState keeps the field and direction across postbacks. A new field starts as ASC, and
    ''' clicking the same field again toggles between ASC and DESC.
    ''' </summary>
    Protected Sub gvApp_Sorting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewSortEventArgs) Handles gvApp.Sorting

        If ViewState("sortField") = e.SortExpression Then

            If e.SortExpression.ToString = ViewState("sortField").ToString Then

                Select Case ViewState("sortDirection").ToString

                    Case "ASC"
                        ViewState("sortDirection") = "DESC"

                    Case "DESC"
                        ViewState("sortDirection") = "ASC"

                End Select

            Else

                ViewState("sortField") = e.SortExpression
                ViewState("sortDirection") = "DESC"

            End If

        Else

            ViewState("sortField") = e.SortExpression
            ViewState("sortDirection") = "ASC"

        End If

        ' The search boxes are copied again because the page fields are empty on this new request,
        ' and BindTheData filters by them.
        Codigo = txtCodigo.Text
        Nombre = txtNombre.Text
        Modelo = txtModelo.Text
        BindTheData(e.SortExpression, ViewState("sortDirection").ToString())

    End Sub

    ''' <summary>
    ''' Handles both the button click and a change in the code box. The values saved in Session,
    ''' including the BusquedaOn flag, are what Page_Load reads back on later requests.
    ''' </summary>
    Protected Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click, txtCodigo.TextChanged

        Session.Item("BusquedaOn") = "On"

        Codigo = txtCodigo.Text
        Nombre = txtNombre.Text
        Modelo = txtModelo.Text

        Session.Item("Codigo") = Codigo
        Session.Item("Nombre") = Nombre
        Session.Item("Modelo") = Modelo

        BindTheData(OrderBy, "")

    End Sub

End Class
