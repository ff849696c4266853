Imports System.Collections.Generic
Imports System.Net
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' The invoice screens through the running site: ListadoFacturas (filters, totals, links) and
''' DetalleFactura (header, lines, CFD link, error paths). Besides the sample invoice A 501
''' (C001, VEND01) the database gets B 777 (C002, VEND02) so that filters have something to drop.
''' </summary>
<Collection("Sitio")>
Public Class FacturasSitioTests
    Private ReadOnly Sitio As SitioFixture

    Public Sub New(ByVal Sitio As SitioFixture)
        Me.Sitio = Sitio
        ' Escalar serves both for the count and for the insert. xUnit builds a new instance for
        ' every test, so without the count check each test would add another B 777 and the totals
        ' checked below would grow.
        If CInt(Sitio.Escalar("Select Count(*) From SAVFactC Where Serie = 'B' And NumFac = 777")) = 0 Then
            Sitio.Escalar("Insert Into SAVFactC (Serie, NumFac, Cliente, ClienteNombre, Fecha, Vendedor, Estatus, SubTotal2, Iva, Total, Moneda, Ciudad, Estado, TipoFactura) " &
                          "Values ('B', 777, 'C002', 'FERRETERIA EL CLAVO SA DE CV', '2025-04-10', 'VEND02', 'VIGENTE', 100, 16, 116, 'PESOS', 'SALTILLO', 'COAHUILA', 'NORMAL')")
        End If
    End Sub

    ''' <summary>
    ''' Logs in and opens the invoice list straight away, without going through the home page.
    ''' </summary>
    Private Function Listado(ByVal Usuario As String, ByVal Contrasena As String) As Navegador
        Dim Nav As Navegador = Sitio.Ingresa(Usuario, Contrasena)
        Nav.Abre("/Product/Operacion/ListadoFacturas.aspx?Sid=" & Nav.Sid & "&Tipo=1")
        Return Nav
    End Function

    ''' <summary>
    ''' Collects the text of every detail link in page order, joined with ";". "A 501;B 777"
    ''' therefore checks both which invoices show and their order; a page with no links gives an
    ''' empty string.
    ''' </summary>
    Private Shared Function Facturas(ByVal Html As String) As String
        Dim Lista As New List(Of String)
        For Each M As Match In Regex.Matches(Html, "title=""Detalle de Factura"">([^<]*)</a>")
            Lista.Add(M.Groups(1).Value)
        Next
        Return String.Join(";", Lista)
    End Function

    ''' <summary>
    ''' Reads the four label spans in a fixed order: rows, subtotal, IVA, total. A label missing
    ''' from the page adds an empty field instead of failing the match.
    ''' </summary>
    Private Shared Function Totales(ByVal Html As String) As String
        Return String.Join(";", Array.ConvertAll({"lblNumRows", "lblSubTotal", "lblIva", "lblTotal"},
                                                 Function(Id) Regex.Match(Html, "id=""" & Id & """>([^<]*)<").Groups(1).Value))
    End Function

    ''' <summary>
    ''' Gives the three search fields by their form names. An empty value drops that filter, as the
    ''' date search below shows: it no longer keeps only series A.
    ''' </summary>
    Private Shared Function Filtros(ByVal Serie As String, ByVal FechaDesde As String, ByVal FechaHasta As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{"txtSerie", Serie}, {"txtFechaDesde", FechaDesde}, {"txtFechaHasta", FechaHasta}}
    End Function

    <Fact>
    Public Sub ListadoDesdeInicioConFiltrosYTotales()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Sid As String = Nav.Sid
        ' The link is taken from the home page instead of being typed, so the test also proves
        ' that the home page links to the list. The href is HTML-encoded, which is why it is
        ' decoded before Abre.
        Dim Enlace As Match = Regex.Match(Nav.Html, "href=""([^""]*ListadoFacturas\.aspx[^""]*)""")
        Assert.True(Enlace.Success, "Inicio has no link to the invoice list")
        Nav.Abre(WebUtility.HtmlDecode(Enlace.Groups(1).Value))
        Assert.EndsWith("/Product/Operacion/ListadoFacturas.aspx", Nav.Url.AbsolutePath)

        Assert.Equal("A 501;B 777", Facturas(Nav.Html))
        ' Both invoices together: 430 + 100 = 530.00, 68.80 + 16 = 84.80 and 498.80 + 116 =
        ' 614.80.
        Assert.Equal("2;$530.00;$84.80;$614.80", Totales(Nav.Html))
        ' The key travels as A%2c501, the URL-encoded form of "A,501". Inside the attribute each
        ' ampersand appears as &amp;.
        Assert.Contains("href=""DetalleFactura.aspx?Sid=" & Sid & "&amp;Clave=A%2c501&amp;Accion=Detalle&amp;Tipo=", Nav.Html)

        Nav.Postback("btnBuscar", Filtros("A", "", ""))
        Assert.Equal("A 501", Facturas(Nav.Html))
        ' Only A 501 is left, so the totals fall to its own figures.
        Assert.Equal("1;$430.00;$68.80;$498.80", Totales(Nav.Html))

        ' Dates are dd/MM/yyyy (es-MX): April holds only B 777.
        Nav.Postback("btnBuscar", Filtros("", "01/04/2025", "30/04/2025"))
        Assert.Equal("B 777", Facturas(Nav.Html))
        Assert.Equal("1;$100.00;$16.00;$116.00", Totales(Nav.Html))
    End Sub

    <Fact>
    Public Sub DetalleMuestraEncabezadoPartidasConPreciosYEnlaceCfd()
        Dim Nav As Navegador = Listado("admin", "admin123")
        ' Follows the grid's own link for A 501 instead of building the URL, and decodes &amp;
        ' first.
        Nav.Abre(WebUtility.HtmlDecode(Regex.Match(Nav.Html, "href=""(DetalleFactura[^""]*Clave=A%2c501[^""]*)""").Groups(1).Value))

        Assert.Contains("Detalle de Factura", Nav.Html)
        Assert.Contains("value=""ABARROTES LA ESPERANZA SA DE CV""", Nav.Html)
        Assert.Contains("value=""$498.80""", Nav.Html)
        ' Lines: net price, amount and total with IVA computed per row; long names shortened.
        Assert.Matches("<td>P001</td><td title=""TORNILLO HEXAGONAL 1/4 X 1 PULG"">TORNILLO HEXAGO...</td>.*?<td>\$2.50</td><td>\$250.00</td><td>16</td><td>\$290.00</td>", Nav.Html)
        ' 180.00 x 1.16 = 208.80.
        Assert.Matches("<td>P003</td>.*?<td>\$18.00</td><td>\$180.00</td><td>16</td><td>\$208.80</td>", Nav.Html)
        Assert.Contains("<a href=""/imgdbCFD/FA501.pdf"" target=""_blank"">FA501</a>", Nav.Html)

        ' cmdCerrar leads back to the list.
        Nav.Postback("cmdCerrar")
        Assert.EndsWith("/Product/Operacion/ListadoFacturas.aspx", Nav.Url.AbsolutePath)

        ' A new invoice: the new row has no Comisionable yet, and the fields after it are still filled
        Nav.Abre("DetalleFactura.aspx?Sid=" & Nav.Sid & "&Accion=Alta&Tipo=1")
        Assert.Contains("Alta de Factura", Nav.Html)
        ' Capturo comes filled with the logged-in user in capitals, and the hour field holds
        ' hh:mm.
        Assert.Contains("value=""ADMIN""", Regex.Match(Nav.Html, "<input[^>]*name=""txtCapturo""[^>]*>").Value)
        Assert.Matches("value=""\d\d:\d\d""", Regex.Match(Nav.Html, "<input[^>]*name=""txtFechaAltaHora""[^>]*>").Value)
    End Sub

    <Fact>
    Public Sub FacturaInexistenteYSesionDesconocida()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        ' The key A,999 names no invoice in the database.
        Nav.Abre("/Product/Operacion/DetalleFactura.aspx?Sid=" & Nav.Sid & "&Clave=A,999&Accion=Detalle&Tipo=1")
        Assert.Equal("/PageError/page_error.aspx", Nav.Url.AbsolutePath)
        ' The error page repeats the missing number and links back to the list.
        Assert.Contains("999", Nav.Html)
        Assert.Contains("No fue encontrado", Nav.Html)
        Assert.Contains("ListadoFacturas.aspx", Nav.Html)

        ' Sid=1 is not the session of this login, so the list sends the browser to the login page
        ' with expired=yes.
        Nav.Abre("/Product/Operacion/ListadoFacturas.aspx?Sid=1&Tipo=1")
        Assert.Equal("/Login.aspx?expired=yes", Nav.Url.PathAndQuery)
    End Sub

    <Fact>
    Public Sub ClienteYOperadorVenSoloLoSuyo()
        Dim Cliente As Navegador = Listado("cliente1", "cliente123")
        ' cliente1 sees only A 501, and the totals count only that invoice.
        Assert.Equal("A 501", Facturas(Cliente.Html))
        Assert.Equal("1;$430.00;$68.80;$498.80", Totales(Cliente.Html))
        Dim Sid As String = Cliente.Sid
        ' Typing B 777's key into the URL does not show it either: the detail page goes to the
        ' error page.
        Cliente.Abre("DetalleFactura.aspx?Sid=" & Sid & "&Clave=B,777&Accion=Detalle&Tipo=1")
        Assert.Equal("/PageError/page_error.aspx", Cliente.Url.AbsolutePath)
        ' Without an invoice and with an action other than Detalle the page makes a new one: level 202
        Cliente.Abre("/Product/Operacion/DetalleFactura.aspx?Sid=" & Sid & "&Accion=Otra&Tipo=1")
        Assert.Equal("/PageError/page_error.aspx", Cliente.Url.AbsolutePath)
        Assert.Contains("202", Cliente.Html)

        Dim Operador As Navegador = Listado("vendedor1", "vend123")
        Assert.Equal("A 501", Facturas(Operador.Html))
        Assert.Equal("1;$430.00;$68.80;$498.80", Totales(Operador.Html))
    End Sub
End Class
