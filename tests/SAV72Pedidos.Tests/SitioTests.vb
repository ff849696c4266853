Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports Xunit

''' <summary>
''' The started site over HTTP: sign-in, Inicio, the header's links, Acercade, the error pages and
''' what nginx serves.
''' </summary>
<Collection("Sitio")>
Public Class SitioTests
    ''' <summary>
    ''' The fixture is shared by every class in the "Sitio" collection, so these tests run against
    ''' one started site and one database, and rows left by one test stay visible to the next.
    ''' </summary>
    Private ReadOnly Sitio As SitioFixture

    Public Sub New(ByVal Sitio As SitioFixture)
        Me.Sitio = Sitio
    End Sub

    ''' <summary>
    ''' Counts every session row, whoever owns it; the tests compare a count before and after an
    ''' action rather than expect a fixed total.
    ''' </summary>
    Private Function Sesiones() As Integer
        Return CInt(Sitio.Escalar("Select Count(*) From SAVSesion"))
    End Function

    <Fact>
    Public Sub IngresoLlegaAInicioConLaSesionDelUsuario()
        Dim Nav As Navegador = Sitio.Ingresa("vendedor1", "vend123")
        Assert.Equal("/Inicio.aspx", Nav.Url.AbsolutePath)
        Assert.Contains(New Globales().Version, Nav.Html)
        ' Links in the page source are HTML-encoded, so each "&" appears as "&amp;", and each link
        ' carries the new session's Sid.
        Assert.Contains("Product/Pedidos/ListadoPedidos.aspx?Sid=" & Nav.Sid & "&amp;Tipo=OPERADOR", Nav.Html)
        Assert.Contains("Product/Pedidos/AltaPedido.aspx?Sid=" & Nav.Sid & "&amp;Tipo=OPERADOR&amp;Accion=Alta", Nav.Html)
        Assert.Contains("Product/Operacion/ListadoFacturas.aspx?Sid=" & Nav.Sid & "&amp;Tipo=OPERADOR", Nav.Html)
        Dim Filtro As String = " From SAVSesion Where SesionId = " & Nav.Sid
        ' Five columns are joined with "|"; a seller's empty ClienteF produces the adjacent "||",
        ' and the recorded IP must be the loopback address.
        Assert.Equal("VEND01|OPERADOR|True||127.0.0.1", String.Join("|", Sitio.Escalar("Select Usuario" & Filtro),
            Sitio.Escalar("Select Tipo" & Filtro), Sitio.Escalar("Select Vendedor" & Filtro), Sitio.Escalar("Select ClienteF" & Filtro),
            Sitio.Escalar("Select IP" & Filtro)))
        ' The new session must hold the highest SesionNum in the table.
        Assert.Equal(CLng(Sitio.Escalar("Select Max(SesionNum) From SAVSesion")), CLng(Sitio.Escalar("Select SesionNum" & Filtro)))
        ' Mid is 1-based, so this reads character 221 of NivelAcceso, the flag for access level
        ' 221, which vendedor1 must have.
        Assert.Equal("1", Mid(CStr(Sitio.Escalar("Select NivelAcceso" & Filtro)), 221, 1))

        Dim Cliente As Navegador = Sitio.Ingresa("cliente1", "cliente123")
        Filtro = " From SAVSesion Where SesionId = " & Cliente.Sid
        ' A customer session stores a filter clause on its client code and is not marked as a
        ' seller.
        Assert.Equal("( Cliente = 'C001')|False", Sitio.Escalar("Select ClienteF" & Filtro) & "|" & Sitio.Escalar("Select Vendedor" & Filtro))
        ' Two sign-ins must yield two distinct sessions.
        Assert.NotEqual(Nav.Sid, Cliente.Sid)
    End Sub

    <Fact>
    Public Sub IngresoFallidoDaUnMensajeYNingunaSesion()
        ' Taken before both failed attempts to prove that neither adds a session row.
        Dim Antes As Integer = Sesiones()
        Dim Nav As Navegador = Sitio.Navegador()
        Nav.Abre("Login.aspx")
        ' The stylesheet link confirms the real login page was served before posting to it.
        Assert.Contains("Styles/Login.css", Nav.Html)
        Nav.Postback("btnEntrar", New Dictionary(Of String, String) From {{"txtUsuario", "admin"}, {"txtPassword", "mala"}})
        Assert.Equal("/Login.aspx", Nav.Url.AbsolutePath)
        Assert.Contains("Usuario o contraseña incorrectos.", Nav.Html)
        ' An empty user gets the missing-fields message instead of the wrong-credentials one.
        Nav.Postback("btnEntrar", New Dictionary(Of String, String) From {{"txtUsuario", ""}, {"txtPassword", "admin123"}})
        Assert.Contains("Escriba su usuario y su contraseña.", Nav.Html)
        Assert.Equal(Antes, Sesiones())
    End Sub

    <Fact>
    Public Sub SesionVencidaVuelveAlIngresoConSuAviso()
        Dim Nav As Navegador = Sitio.Navegador()
        ' A Sid with no matching session must redirect to Login with the expired flag in the
        ' query.
        Nav.Abre("Inicio.aspx?Sid=7")
        Assert.Equal("/Login.aspx?expired=yes", Nav.Url.PathAndQuery)
        Assert.Contains("Su sesión ha expirado.", Nav.Html)
        Nav.Abre("Login.aspx")
        ' The notice depends on that query flag, so a plain Login.aspx omits it.
        Assert.DoesNotContain("Su sesión ha expirado.", Nav.Html)
    End Sub

    <Fact>
    Public Sub LigasDelEncabezadoAcercaDeInicioYFinDeSesion()
        Dim Nav As Navegador = Sitio.Ingresa("admin", "admin123")
        Dim Sid As String = Nav.Sid
        ' Posting back with only an event target acts like clicking the header's link button.
        Nav.Postback(EventTarget:="lnkBAcerca")
        Assert.Equal("/Acercade.aspx?Sid=" & Sid & "&Acercade=1", Nav.Url.PathAndQuery)
        Dim Num As String = Sitio.Escalar("Select SesionNum From SAVSesion Where SesionId = " & Sid).ToString()
        ' The about page shows a fixed date in Mexican Spanish format, so the expected text is
        ' built with the same culture and pattern.
        Dim Fecha As String = String.Format(New CultureInfo("es-MX"), "{0:dd-MMM-yyyy}", New DateTime(2025, 5, 5))
        ' Wrapping the session number in ">" and "<" matches it as element text instead of as part
        ' of a longer number.
        For Each Dato As String In {"admin", "ADMIN", "ADMINISTRADOR", ">" & Num & "<", "DBSAV71", Fecha}
            Assert.Contains(Dato, Nav.Html)
        Next

        Nav.Postback(EventTarget:="lnkBInicioDeSistema")
        Assert.Equal("/Inicio.aspx?Sid=" & Sid, Nav.Url.PathAndQuery)
        Nav.Postback(EventTarget:="lnkBFinDeSesion")
        Assert.Equal("/Login.aspx", Nav.Url.AbsolutePath)
        ' Ending the session deletes its row.
        Assert.Equal(0, CInt(Sitio.Escalar("Select Count(*) From SAVSesion Where SesionId = " & Sid)))
    End Sub

    <Fact>
    Public Sub PaginasDeErrorMuestranSuMensajeYSuLiga()
        Dim Nav As Navegador = Sitio.Ingresa("cliente1", "cliente123")
        ' Seeds the stored error message directly; its angle brackets check that page_error2
        ' HTML-encodes the value.
        Sitio.Escalar("Insert Into SAVSesionV (SesionId, Llave, Valor) Values ('" & Nav.Sid & "', 'PageErrorMessage', 'Mensaje <guardado>')")
        Nav.Abre("PageError/page_error2.aspx?Sid=" & Nav.Sid)
        Assert.Contains("Mensaje &lt;guardado&gt;", Nav.Html)
        Assert.Contains("href=""../Login.aspx""", Nav.Html)

        ' AltaPedido leaves its message and link in the Session (level 221, which cliente1 lacks; an order not found)
        Nav.Abre("/Product/Pedidos/AltaPedido.aspx?Sid=" & Nav.Sid & "&Accion=Alta&Tipo=CLIENTE")
        Assert.Equal("/PageError/page_error2.aspx", Nav.Url.AbsolutePath)
        Assert.Contains("Nivel de Acceso 221 Restringido.", Nav.Html)
        Nav.Abre("/Product/Pedidos/AltaPedido.aspx?Sid=" & Nav.Sid & "&NumPed=999999&Accion=Detalle&Tipo=CLIENTE")
        ' A missing order goes to page_error, not page_error2.
        Assert.Equal("/PageError/page_error.aspx", Nav.Url.AbsolutePath)
        ' The pattern needs at least one non-"<" character, so an empty label fails.
        Assert.Matches("<span id=""lblMensaje"">[^<]+</span>", Nav.Html)
        ' The back link returns to the customer's order list with the same Sid and Tipo.
        Assert.Contains("href=""../Product/Pedidos/ListadoPedidos.aspx?Sid=" & Nav.Sid & "&amp;Tipo=CLIENTE""", Nav.Html)
    End Sub

    <Fact>
    Public Sub NginxSirveLosEstaticosYDirPdfPeroNoElCodigo()
        Dim Nav As Navegador = Sitio.Navegador()
        ' A Guid in "N" format gives a file name no other run uses, inside the folder that nginx
        ' serves.
        Dim Xml As String = Path.Combine(Rutas.Sitio(), "cgi-bin", "SAV7-2", "DRADAZO", "imgdbCFD", "Prueba" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(Xml, "<Detalle_Pedido/>")
        Try
            Nav.Abre("/cgi-bin/SAV7-2/DRADAZO/imgdbCFD/" & Path.GetFileName(Xml))
            Assert.Equal("<Detalle_Pedido/>", Nav.Html)
        Finally
            ' Deleted in Finally, so a failed assertion still removes the file.
            File.Delete(Xml)
        End Try
        For Each Archivo As String In {"/Styles/Intranet.css", "/StylesDemo/Login.css", "/Skins/Images/Operation/Checked.gif"}
            Nav.Abre(Archivo)
            Assert.Equal(HttpStatusCode.OK, Nav.Estado)
        Next
        ' Compiled code, configuration and source must answer 404 rather than be downloadable.
        For Each Archivo As String In {"/bin/SAV72Pedidos.dll", "/web.config", "/Login.aspx.vb"}
            Nav.Abre(Archivo)
            Assert.Equal(HttpStatusCode.NotFound, Nav.Estado)
        Next
    End Sub
End Class
