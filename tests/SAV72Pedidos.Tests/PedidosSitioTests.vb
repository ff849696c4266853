Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' The order screens through the running site: ListadoPedidos, AltaPedido, DetallePartidas,
''' SeleccProducto, SeleccCliente and AutorizaPedido, each driven by its own postbacks. Orders that
''' a test changes are made by the test itself, so the sample orders 1001..1003 stay as the script
''' has them.
''' </summary>
<Collection("Sitio")>
Public Class PedidosSitioTests
    Private ReadOnly Sitio As SitioFixture
    ''' <summary>
    ''' Folder of the order pages, put in front of each path the tests open.
    ''' </summary>
    Private Const Pedidos As String = "/Product/Pedidos/"

    Public Sub New(ByVal Sitio As SitioFixture)
        Me.Sitio = Sitio
    End Sub

    ''' <summary>
    ''' Turns name, value, name, value... into the form fields of a postback. An odd count throws at
    ''' the last Pares(i + 1); a repeated name keeps its last value.
    ''' </summary>
    Private Shared Function Campos(ByVal ParamArray Pares() As String) As Dictionary(Of String, String)
        Dim D As New Dictionary(Of String, String)
        For i As Integer = 0 To Pares.Length - 1 Step 2
            D(Pares(i)) = Pares(i + 1)
        Next
        Return D
    End Function

    ''' <summary>The value of a text input of the current page.</summary>
    Private Shared Function Valor(ByVal Nav As Navegador, ByVal Nombre As String) As String
        ' Finds the input tag by its exact name and fails the test when the page lacks it. The
        ' name is escaped because repeater names contain $.
        Dim M As Match = Regex.Match(Nav.Html, "<input[^>]*name=""" & Regex.Escape(Nombre) & """[^>]*>")
        Assert.True(M.Success, Nombre & " not on " & Nav.Url.ToString())
        ' A tag without a value attribute gives "". Entities such as &amp; are decoded.
        Return Net.WebUtility.HtmlDecode(Regex.Match(M.Value, "value=""([^""]*)""").Groups(1).Value)
    End Function

    Private Shared Function NumPed(ByVal Nav As Navegador) As String
        ' Reads the order number from the current URL's query, or returns empty when there is
        ' none.
        Return Regex.Match(Nav.Url.Query, "NumPed=(\d+)").Groups(1).Value
    End Function

    ''' <summary>Alta of an order for C003 through AltaPedido; the browser is left on its Detalle.</summary>
    Private Function NuevoPedido(ByVal Nav As Navegador) As String
        Nav.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Nav.Sid & "&Accion=Alta&Tipo=ADMINISTRADOR")
        ' Saving the Alta form writes the header and leaves the browser on AltaPedido with the new
        ' NumPed in the query, which is where NumPed reads it.
        Nav.Postback("cmdGuardar", Campos("txtCliente", "C003", "txtClienteNombre", "DISTRIBUIDORA DEL NORTE SA DE CV", "txtReferencia", "PRUEBA"))
        Assert.Equal(Pedidos & "AltaPedido.aspx", Nav.Url.AbsolutePath)
        Return NumPed(Nav)
    End Function

    ''' <summary>Adds a line on DetallePartidas as the product window leaves its fields.</summary>
    Private Shared Sub AgregaPartida(ByVal Nav As Navegador, ByVal Producto As String, ByVal Cantidad As String, ByVal Precio As String, ByVal IepsPorc As String)
        ' Posts the fields the product window fills in. No cost field is sent.
        Nav.Postback("btnAgregar", Campos("txtProducto", Producto, "txtNombre", "PRODUCTO " & Producto, "txtCantidad", Cantidad, "txtUnidad", "PZA",
                                          "txtPrecio", Precio, "txtPorcDesc", "0", "txtPorcIva", "16", "txtIepsPorc", IepsPorc, "txtModelo", "M-" & Producto))
    End Sub

    ''' <summary>A column of order Pedido's header, as text.</summary>
    Private Function Encabezado(ByVal Pedido As String, ByVal Columna As String) As String
        ' The column and the order number come from the tests' own values and are placed straight
        ' into the query text.
        Return Convert.ToString(Sitio.Escalar("Select " & Columna & " From SAVPedC Where NumPed = " & Pedido))
    End Function

    <Fact>
    Public Sub AltaGuardaConElSiguienteFolioYMuestraElPedido()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        ' Read before the save so the new number can be checked as FolioPedido + 1.
        Dim Folio As Integer = CInt(Sitio.Escalar("Select FolioPedido From SAVFolio"))
        Dim Pedido As String = NuevoPedido(Nav)
        Assert.Equal((Folio + 1).ToString(), Pedido)
        ' The whole query is compared: the page keeps Sid and Tipo and switches Accion to Detalle.
        Assert.Equal("?Sid=" & Nav.Sid & "&NumPed=" & Pedido & "&Accion=Detalle&Tipo=ADMINISTRADOR", Nav.Url.Query)
        Assert.Contains("Detalle de Pedido", Nav.Html)
        Assert.Equal(Pedido & "|C003|PRUEBA", Valor(Nav, "txtNumPed") & "|" & Valor(Nav, "txtCliente") & "|" & Valor(Nav, "txtReferencia"))
        ' Capturo holds the logged-in user in capitals, and a new order starts with Estatus NP.
        Assert.Equal("C003|ADMIN|NP", Encabezado(Pedido, "Cliente") & "|" & Encabezado(Pedido, "Capturo") & "|" & Encabezado(Pedido, "Estatus"))
    End Sub

    <Fact>
    Public Sub DetalleGuardaLosCambios()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Pedido As String = NuevoPedido(Nav)
        ' The dates are posted as dd/MM/yyyy and read back from the table as 20 and 21 December.
        Nav.Postback("cmdGuardar", Campos("txtReferencia", "REF-CAMBIO", "txtObservaciones", "ENTREGAR EN LA MAÑANA",
                                          "txtRecogerFecha", "20/12/2026", "txtServicioFecha", "21/12/2026"))
        Assert.Equal(Pedido, NumPed(Nav))
        ' CapturoCambio records the user who saved the change.
        Assert.Equal("REF-CAMBIO|ENTREGAR EN LA MAÑANA|ADMIN", Valor(Nav, "txtReferencia") & "|" & Valor(Nav, "txtObservaciones") & "|" & Valor(Nav, "txtCapturoCambio"))
        Assert.Equal("REF-CAMBIO|ADMIN", Encabezado(Pedido, "Referencia") & "|" & Encabezado(Pedido, "CapturoCambio"))
        Assert.Equal(New DateTime(2026, 12, 20), Sitio.Escalar("Select RecogerFecha From SAVPedC Where NumPed = " & Pedido))
        Assert.Equal(New DateTime(2026, 12, 21), Sitio.Escalar("Select ServicioFecha From SAVPedC Where NumPed = " & Pedido))
        ' A field that does not convert stops the save: nothing of it is written
        Nav.Postback("cmdGuardar", Campos("txtObservaciones", "NO SE GUARDA", "txtPlazo", "treinta"))
        ' This error goes to page_error2, not page_error.
        Assert.Equal("/PageError/page_error2.aspx", Nav.Url.AbsolutePath)
        Assert.Equal("ENTREGAR EN LA MAÑANA", Encabezado(Pedido, "Observaciones"))
    End Sub

    <Fact>
    Public Sub DosPartidasDanLosTotalesYLosFocosDeExistencia()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Pedido As String = NuevoPedido(Nav)
        ' btnDetallePartidas moves to the lines screen for the same order.
        Nav.Postback("btnDetallePartidas")
        Assert.Equal(Pedidos & "DetallePartidas.aspx", Nav.Url.AbsolutePath)
        Assert.Contains("# Pedido: " & Pedido, Nav.Html)
        AgregaPartida(Nav, "P001", "10", "2.50", "0")
        AgregaPartida(Nav, "P004", "50", "110", "8")
        ' Rows ctl00 and ctl01 of the repeater hold the two lines, P001 first.
        Assert.Equal("P001|P004", Valor(Nav, "Repeater1$ctl00$Producto") & "|" & Valor(Nav, "Repeater1$ctl01$Producto"))
        Nav.Postback("btnCerrar")
        ' After btnCerrar the header shows 60 articles (10 + 50) and 5,525.00 + 440.00 + 954.40 =
        ' 6,919.40.
        Assert.Equal(Pedido, NumPed(Nav))
        ' 10 * 2.50 + 50 * 110 = 5,525.00; IEPS 8% of 5,500; IVA 16% of (25 + 5,940)
        Assert.Equal("60|2|$5,525.00|$440.00|$954.40|$6,919.40", String.Join("|", Valor(Nav, "txtArticulos"), Valor(Nav, "txtPartidas"),
            Valor(Nav, "txtSubTotal2"), Valor(Nav, "txtIeps"), Valor(Nav, "txtIva"), Valor(Nav, "txtTotal")))
        ' P001 has 500 in stock, P004 only 40 of the 50
        Assert.Matches("<td>P001</td>.*?LedGreenOn\.gif.*?<td>P004</td>.*?LedAmarilloOn\.gif", Regex.Replace(Nav.Html, "\s+", " "))
        ' P003 of order 1001 has none
        Nav.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Nav.Sid & "&NumPed=1001&Accion=Detalle&Tipo=")
        ' Whitespace, line breaks included, is collapsed to single spaces because . in the pattern
        ' does not match a newline.
        Assert.Matches("<td>P003</td>.*?LedRedOn\.gif", Regex.Replace(Nav.Html, "\s+", " "))
    End Sub

    <Fact>
    Public Sub GuardarCambiaUnaPartidaYBorrarLaQuita()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Pedido As String = NuevoPedido(Nav)
        ' Kept in a variable so the lines screen can be reopened after the error page.
        Dim Detalle As String = Pedidos & "DetallePartidas.aspx?Sid=" & Nav.Sid & "&NumPed=" & Pedido & "&Accion=Detalle&Tipo="
        Nav.Abre(Detalle)
        AgregaPartida(Nav, "P001", "10", "2.50", "0")
        AgregaPartida(Nav, "P005", "1", "100", "0")
        ' Only the second row's quantity is posted. P005 goes from 1 to 3, and the page shows it
        ' with two decimals.
        Nav.Postback("btnGuardar", Campos("Repeater1$ctl01$Cantidad", "3"))
        Assert.Equal("3.00", Valor(Nav, "Repeater1$ctl01$Cantidad"))
        Assert.Equal(3D, CDec(Sitio.Escalar("Select Cantidad From SAVPedD Where NumPed = " & Pedido & " And Producto = 'P005'")))
        ' The posted fields carry no cost, so the costs 1.5 and 90 are filled in by the site.
        Assert.Equal("1.5|90", CDec(Sitio.Escalar("Select Costo From SAVPedD Where NumPed = " & Pedido & " And Producto = 'P001'")).ToString("0.##") & "|" &
                               CDec(Sitio.Escalar("Select Costo From SAVPedD Where NumPed = " & Pedido & " And Producto = 'P005'")).ToString("0.##"))
        ' 10 * 2.50 * 1.16 + 3 * 100 * 1.16
        Assert.Equal(377D, CDec(Encabezado(Pedido, "Total")))
        ' "tres" is not a number, so the save goes to page_error and both lines stay.
        Nav.Postback("btnGuardar", Campos("Repeater1$ctl00$Cantidad", "tres"))
        Assert.Equal("/PageError/page_error.aspx", Nav.Url.AbsolutePath)
        Assert.Equal(2, CInt(Sitio.Escalar("Select Count(*) From SAVPedD Where NumPed = " & Pedido)))
        ' Reopened because the browser is left on the error page.
        Nav.Abre(Detalle)
        ' The delete button of row ctl00 removes P001, so P005 moves up to ctl00.
        Nav.Postback("Repeater1$ctl00$btnBorrar")
        Assert.Equal("P005", Valor(Nav, "Repeater1$ctl00$Producto"))
        Assert.Equal("P005", Convert.ToString(Sitio.Escalar("Select Min(Producto) From SAVPedD Where NumPed = " & Pedido)))
        ' What remains is one line: 3 x 100 x 1.16 = 348.
        Assert.Equal("1|348", Encabezado(Pedido, "Partidas") & "|" & CDec(Encabezado(Pedido, "Total")).ToString("0"))
    End Sub

    <Fact>
    Public Sub ProductosConElPrecioDeLaListaYLaMonedaDelCliente()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        ' 1002: C002 (MAYOREO, list 1, Precio2L) in PESOS: the 85 dollars of P002 at 17.50
        Nav.Abre(Pedidos & "SeleccProducto.aspx?Sid=" & Nav.Sid & "&Ped=1002")
        ' 85 x 17.50 = 1,487.50 fills the price arguments, and 1,725.50 is 1,487.50 plus the 16%
        ' given just before it.
        Assert.Contains("select('P002','TALADRO INALAMBRICO 18V','1','PZA','1487.5','0.00','1487.5','1487.5','16','1725.5','TI-18V','0','')", Nav.Html)
        Assert.Contains("<td>$1,487.50</td>", Nav.Html)
        Assert.DoesNotContain("P098", Nav.Html)
        Assert.DoesNotContain("P099", Nav.Html)
        ' 1003: C003 (DISTRIBUIDOR, Precio3L) in DOLARES: P002 stays 82, the 2.25 pesos of P001 become dollars
        Nav.Abre(Pedidos & "SeleccProducto.aspx?Sid=" & Nav.Sid & "&Ped=1003")
        Assert.Matches(">P002</a></td><td>[^<]*</td><td>[^<]*</td><td>[^<]*</td><td>\$82\.00</td>", Nav.Html)
        ' 2.25 / 17.50 = 0.1286, which shows rounded as $0.13.
        Assert.Matches(">P001</a></td><td>[^<]*</td><td>[^<]*</td><td>[^<]*</td><td>\$0\.13</td>", Nav.Html)
        ' Sorting is a postback to gvApp with Sort$Nombre, the same one the grid's header link
        ' sends.
        Nav.Postback(EventTarget:="gvApp", EventArgument:="Sort$Nombre")
        Assert.Equal("P004,P003,P005,P002,P001", String.Join(",", Claves(Nav.Html, "P")))
        ' The name search for TAL leaves only P002.
        Nav.Postback("BtnBuscar", Campos("txtNombre", "TAL"))
        Assert.Equal("P002", String.Join(",", Claves(Nav.Html, "P")))
        ' Sorting after the search keeps the filtered list.
        Nav.Postback(EventTarget:="gvApp", EventArgument:="Sort$Codigo")
        Assert.Equal("P002", String.Join(",", Claves(Nav.Html, "P")))
        ' No order header (no Paridad): a peso price for another currency can't be converted and shows 0
        Nav.Abre(Pedidos & "SeleccProducto.aspx?Sid=" & Nav.Sid & "&Ped=9999")
        Assert.Matches(">P001</a></td><td>[^<]*</td><td>[^<]*</td><td>[^<]*</td><td>\$0\.00</td>", Nav.Html)
    End Sub

    <Fact>
    Public Sub SeleccProductoSinNivelVaAPageError()
        Dim Nav As Navegador = Sitio.Ingresa("cliente1", "cliente123")
        ' Replaces the session's level string with 300 zeros, so the page's check on level 220
        ' fails.
        Sitio.Escalar("Update SAVSesion Set NivelAcceso = '" & New String("0"c, 300) & "' Where SesionId = " & Nav.Sid)
        Nav.Abre(Pedidos & "SeleccProducto.aspx?Sid=" & Nav.Sid & "&Ped=1001")
        Assert.Equal("/PageError/page_error.aspx", Nav.Url.AbsolutePath)
        ' Apostrophes are turned into &#39; so the check passes whether or not the page encodes
        ' them.
        Assert.Contains("Nivel de Acceso &#39;220&#39; Restringido.", Nav.Html.Replace("'", "&#39;"))
    End Sub

    <Fact>
    Public Sub ClientesSegunElUsuarioYSuSeleccion()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Nav.Abre(Pedidos & "SeleccCliente.aspx?Sid=" & Nav.Sid)
        ' admin sees every customer, vendedor1 only C001 and C003, and cliente1 only C001.
        Assert.Equal("C001,C002,C003", String.Join(",", Claves(Nav.Html, "C")))
        Nav.Postback("BtnBuscar", Campos("txtEmpresa", "FERR"))
        Assert.Equal("C002", String.Join(",", Claves(Nav.Html, "C")))
        ' The select(...) call hands the chosen customer's data to the opener in one script
        ' string. Its middle part is left out of the check.
        Assert.Contains("select('C002','FERRETERIA EL CLAVO SA DE CV','FCL020202CD2','SALTILLO','COAHUILA','PRV-0002','','15','", Nav.Html)
        Assert.Contains("','MAYOREO','VEND02','ESTAFETA','CREDITO','1');", Nav.Html)
        Dim Vendedor As Navegador = Sitio.Ingresa("vendedor1", "vend123")
        Vendedor.Abre(Pedidos & "SeleccCliente.aspx?Sid=" & Vendedor.Sid)
        Assert.Equal("C001,C003", String.Join(",", Claves(Vendedor.Html, "C")))
        Dim Cliente As Navegador = Sitio.Ingresa("cliente1", "cliente123")
        Cliente.Abre(Pedidos & "SeleccCliente.aspx?Sid=" & Cliente.Sid)
        Assert.Equal("C001", String.Join(",", Claves(Cliente.Html, "C")))
    End Sub

    ''' <summary>The keys (Letra and three digits) that the grid links, in the order shown.</summary>
    Private Shared Function Claves(ByVal Html As String, ByVal Letra As String) As List(Of String)
        Dim L As New List(Of String)
        ' Matches link texts such as >P001</a>: the given letter followed by exactly three digits.
        For Each M As Match In Regex.Matches(Html, ">(" & Letra & "\d{3})</a>")
            L.Add(M.Groups(1).Value)
        Next
        Return L
    End Function

    <Fact>
    Public Sub AutorizarUnaVezYLaSegundaAvisa()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Pedido As String = NuevoPedido(Nav)
        ' cmdAutorizar answers with a script that calls procesoconfirmado(). The test then opens
        ' AutorizaPedido itself.
        Nav.Postback("cmdAutorizar")
        Assert.Contains("procesoconfirmado();", Nav.Html)
        Dim Autoriza As String = Pedidos & "AutorizaPedido.aspx?Sid=" & Nav.Sid & "&NumPed=" & Pedido & "&Accion=Detalle&Tipo="
        Nav.Abre(Autoriza)
        ' AutorizaPedido sends the browser back to the order's header in Detalle mode.
        Assert.Equal(Pedidos & "AltaPedido.aspx?Sid=" & Nav.Sid & "&NumPed=" & Pedido & "&Accion=Detalle&Tipo=", Nav.Url.PathAndQuery)
        Assert.Equal("True", Encabezado(Pedido, "Autorizado"))
        ' An authorized order opens disabled, without the save or authorize buttons.
        Assert.Contains("<script>DisableAll()</script>", Nav.Html)
        Assert.DoesNotContain("cmdGuardar", Nav.Html)
        Assert.DoesNotContain("cmdAutorizar", Nav.Html)
        ' A second visit stays on AutorizaPedido and shows a notice.
        Nav.Abre(Autoriza)
        Assert.Equal(Pedidos & "AutorizaPedido.aspx", Nav.Url.AbsolutePath)
        Assert.Contains("El Pedido ya fue Autorizado.", Nav.Html)
    End Sub

    <Fact>
    Public Sub AutorizarPideCreditoYElNivelUno()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        ' C002 has 500 of credit left, order 1002 is 9,341.60
        Nav.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Nav.Sid & "&NumPed=1002&Accion=Detalle&Tipo=")
        Assert.Contains("LedRedOn.gif", Nav.Html)
        ' An order of 9,341.60 against 500 of credit gets the notice instead of the confirmation
        ' script, and it stays unauthorized.
        Nav.Postback("cmdAutorizar")
        Assert.Contains("su límite de crédito ha sido rebasado", Nav.Html)
        Assert.DoesNotContain("procesoconfirmado();", Nav.Html)
        Assert.Equal("False", Encabezado("1002", "Autorizado"))
        ' vendedor1 lacks level 1
        Dim Vendedor As Navegador = Sitio.Ingresa("vendedor1", "vend123")
        Vendedor.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Vendedor.Sid & "&NumPed=1003&Accion=Detalle&Tipo=")
        ' vendedor1 may still save the order but gets no authorize button.
        Assert.Contains("cmdGuardar", Vendedor.Html)
        Assert.DoesNotContain("cmdAutorizar", Vendedor.Html)
        ' level 1 without 221 sees the button, but authorizing changes the order: 221
        Dim SinEdicion As Navegador = Sitio.Ingresa("admin", "admin123")
        ' Writes straight to SAVSesion, so the session keeps its Sid while its level string
        ' changes.
        Sitio.Escalar("Update SAVSesion Set NivelAcceso = '" & New String("1"c, 220) & "0' Where SesionId = " & SinEdicion.Sid)
        SinEdicion.Abre(Pedidos & "AltaPedido.aspx?Sid=" & SinEdicion.Sid & "&NumPed=1003&Accion=Detalle&Tipo=")
        SinEdicion.Postback("cmdAutorizar")
        Assert.Equal("/PageError/page_error.aspx", SinEdicion.Url.AbsolutePath)
        Assert.Contains("Nivel de Acceso &#39;221&#39; Restringido.", SinEdicion.Html.Replace("'", "&#39;"))
    End Sub

    <Fact>
    Public Sub PdfSeEscribeYSeSirve()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        ' The PDF and its XML land under the site's cgi-bin folder, the same path the page hands
        ' to window.open.
        Dim Carpeta As String = Path.Combine(Rutas.Sitio(), "cgi-bin", "SAV7-2", "DRADAZO", "imgdbCFD")
        Try
            Nav.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Nav.Sid & "&NumPed=1001&Accion=Detalle&Tipo=")
            Nav.Postback("cmdPdf")
            Assert.Contains("window.open('/cgi-bin/SAV7-2/DRADAZO/imgdbCFD/Pedido1001.pdf'", Nav.Html)
            ' The XML written for the PDF holds the order's header fields as attributes.
            Assert.Contains("NumPed=""1001"" Cliente=""C001""", File.ReadAllText(Path.Combine(Carpeta, "Pedido1001.xml")))
            Assert.Contains("OrdCompra=""OC-1001""", File.ReadAllText(Path.Combine(Carpeta, "Pedido1001.xml")))
            Nav.Abre("/cgi-bin/SAV7-2/DRADAZO/imgdbCFD/Pedido1001.pdf")
            ' The site also serves the file, and its content starts with %PDF.
            Assert.Equal(Net.HttpStatusCode.OK, Nav.Estado)
            Assert.StartsWith("%PDF", Nav.Html)
        Finally
            ' Finally removes both files whether or not the checks pass, so each run writes them
            ' afresh.
            File.Delete(Path.Combine(Carpeta, "Pedido1001.xml"))
            File.Delete(Path.Combine(Carpeta, "Pedido1001.pdf"))
        End Try
    End Sub

    <Fact>
    Public Sub BorrarQuitaElPedidoYSusPartidas()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Pedido As String = NuevoPedido(Nav)
        Nav.Postback("btnDetallePartidas")
        ' One line is added so the delete has lines to remove along with the header.
        AgregaPartida(Nav, "P001", "1", "2.50", "0")
        Nav.Postback("btnCerrar")
        Nav.Postback("cmdBorrar")
        Assert.Equal(Pedidos & "ListadoPedidos.aspx", Nav.Url.AbsolutePath)
        ' The trailing & keeps a longer number that starts with the same digits from matching.
        Assert.DoesNotContain("NumPed=" & Pedido & "&", Nav.Html)
        Assert.Equal(0, CInt(Sitio.Escalar("Select Count(*) From SAVPedC Where NumPed = " & Pedido)))
        Assert.Equal(0, CInt(Sitio.Escalar("Select Count(*) From SAVPedD Where NumPed = " & Pedido)))
    End Sub

    Private Shared Function Listados(ByVal Html As String) As String
        Dim L As New List(Of String)
        ' Takes order numbers from the detail links, in grid order.
        For Each M As Match In Regex.Matches(Html, "NumPed=(\d+)&amp;Accion=Detalle")
            L.Add(M.Groups(1).Value)
        Next
        Return String.Join(",", L)
    End Function

    <Fact>
    Public Sub ListadoConFiltrosTotalesYEnlaces()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Nav.Abre(Pedidos & "ListadoPedidos.aspx?Sid=" & Nav.Sid & "&Tipo=ADMINISTRADOR")
        Assert.Contains("href=""AltaPedido.aspx?Sid=" & Nav.Sid & "&amp;NumPed=1001&amp;Accion=Detalle&amp;Tipo=ADMINISTRADOR""", Nav.Html)
        Assert.Contains("href=""AltaPedido.aspx?Sid=" & Nav.Sid & "&amp;Accion=Alta&amp;Tipo=ADMINISTRADOR""", Nav.Html)
        ' The count is read from the table at run time, so it includes orders added by other
        ' tests.
        Assert.Contains("<span id=""lblNumRows"">" & CStr(Sitio.Escalar("Select Count(*) From SAVPedC")) & "</span>", Nav.Html)
        Nav.Postback("BtnBuscar", Campos("txtNumPedDesde", "1001", "txtNumPedHasta", "1003"))
        Assert.Equal("1001,1002,1003", Listados(Nav.Html))
        Assert.Contains("<span id=""lblSubTotal"">$8,759.50</span>", Nav.Html)
        Assert.Contains("<span id=""lblTotal"">$10,213.92</span>", Nav.Html)
        ' With cboAutorizado at 0 and the April range, only 1002 remains.
        Nav.Postback("BtnBuscar", Campos("cboAutorizado", "0", "txtFechaDesde", "01/04/2025", "txtFechaHasta", "30/04/2025"))
        Assert.Equal("1002", Listados(Nav.Html))
        Assert.Contains("<span id=""lblNumRows"">1</span>", Nav.Html)
        ' The earlier filters are sent empty, and the customer name DISTRIB leaves only 1003.
        Nav.Postback("BtnBuscar", Campos("cboAutorizado", "", "txtFechaDesde", "", "txtFechaHasta", "", "txtEmpresa", "DISTRIB"))
        Assert.Equal("1003", Listados(Nav.Html))
        Assert.Contains("<span id=""lblNumRows"">1</span>", Nav.Html)
        ' A date that does not parse goes to page_error.
        Nav.Postback("BtnBuscar", Campos("txtFechaDesde", "no es fecha"))
        Assert.Equal("/PageError/page_error.aspx", Nav.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub OperadorYClienteVenSoloSusPedidos()
        Dim Vendedor As Navegador = Sitio.Ingresa("vendedor1", "vend123")
        Vendedor.Abre(Pedidos & "ListadoPedidos.aspx?Sid=" & Vendedor.Sid & "&Tipo=OPERADOR")
        ' Within 1001..1003 vendedor1 gets only 1001 and 1003, with a total of $872.32 for the
        ' two.
        Vendedor.Postback("BtnBuscar", Campos("txtNumPedDesde", "1001", "txtNumPedHasta", "1003"))
        Assert.Equal("1001,1003", Listados(Vendedor.Html))
        Assert.Contains("<span id=""lblTotal"">$872.32</span>", Vendedor.Html)
        ' Opening 1002 by URL reports it as not found instead of showing it.
        Vendedor.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Vendedor.Sid & "&NumPed=1002&Accion=Detalle&Tipo=OPERADOR")
        Assert.Equal("/PageError/page_error.aspx", Vendedor.Url.AbsolutePath)
        Assert.Contains("El Registro &#39;1002&#39; No fue encontrado.", Vendedor.Html.Replace("'", "&#39;"))
        Dim Cliente As Navegador = Sitio.Ingresa("cliente1", "cliente123")
        Cliente.Abre(Pedidos & "ListadoPedidos.aspx?Sid=" & Cliente.Sid & "&Tipo=CLIENTE")
        Assert.Equal("1001", Listados(Cliente.Html))
    End Sub

    <Fact>
    Public Sub SinNivelOSinSesionNoSeEntra()
        Dim Cliente As Navegador = Sitio.Ingresa("cliente1", "cliente123")
        Dim Sid As String = Cliente.Sid
        ' Alta asks for level 221, so cliente1 lands on page_error2.
        Cliente.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Sid & "&Accion=Alta&Tipo=CLIENTE")
        Assert.Equal("/PageError/page_error2.aspx", Cliente.Url.AbsolutePath)
        Assert.Contains("Nivel de Acceso 221 Restringido.", Cliente.Html)
        ' An order of its customer that it may see but not delete
        Dim Pedido As String = NuevoPedido(Sitio.Ingresa("admin", "admin123"))
        Sitio.Escalar("Update SAVPedC Set Cliente = 'C001' Where NumPed = " & Pedido)
        Cliente.Abre(Pedidos & "AltaPedido.aspx?Sid=" & Sid & "&NumPed=" & Pedido & "&Accion=Detalle&Tipo=CLIENTE")
        ' The delete also asks for 221, and the row stays in SAVPedC.
        Cliente.Postback("cmdBorrar")
        Assert.Equal("/PageError/page_error.aspx", Cliente.Url.AbsolutePath)
        Assert.Contains("Nivel de Acceso &#39;221&#39; Restringido.", Cliente.Html.Replace("'", "&#39;"))
        Assert.Equal(1, CInt(Sitio.Escalar("Select Count(*) From SAVPedC Where NumPed = " & Pedido)))
        ' A navigator with no login: for Sid=7 every order page sends the browser to the login
        ' page with expired=yes.
        Dim Nav As Navegador = Sitio.Navegador()
        For Each Pagina As String In {"ListadoPedidos.aspx?Sid=7", "AltaPedido.aspx?Sid=7&NumPed=1001&Accion=Detalle", "DetallePartidas.aspx?Sid=7&NumPed=1001",
                                      "SeleccProducto.aspx?Sid=7&Ped=1001", "SeleccCliente.aspx?Sid=7"}
            Nav.Abre(Pedidos & Pagina)
            Assert.Equal("/Login.aspx?expired=yes", Nav.Url.PathAndQuery)
        Next
    End Sub
End Class
