Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Starts the whole site with start.sh (SQL Server stand-in, fastcgi-mono-server4, nginx) in a
''' temporary folder: its own registry folder naming a free port for the stand-in, a fresh database
''' made from the script, a free HTTP port. Dispose runs `start.sh stop` and removes the folder.
''' </summary>
Public Class SitioFixture
    Implements IDisposable

    ''' <summary>The site's base URL, e.g. http://127.0.0.1:40123/</summary>
    Public ReadOnly Url As String
    ''' <summary>Connection string of the stand-in the site uses (for checking rows).</summary>
    Public ReadOnly Conexion As String
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "sav72-sitio-" & Guid.NewGuid().ToString("N").Substring(0, 8))

    Public Sub New()
        Dim CarpetaClave As String = Path.Combine(Carpeta, "registry", "LocalMachine", "software", "odbc", "odbc.ini", "bdsav7-1")
        Directory.CreateDirectory(CarpetaClave)
        Dim PuertoBD As Integer = PuertoLibre()
        File.WriteAllText(Path.Combine(CarpetaClave, "values.xml"),
            "<values>" & vbLf & "<value name=""Server""" & vbLf & "type=""string"">127.0.0.1," & PuertoBD & "</value>" & vbLf & "</values>")
        Conexion = "Data Source=127.0.0.1," & PuertoBD & ";Initial Catalog=DBSAV71;User ID=sa;Password=sa;Pooling=false"
        Dim Puerto As Integer = PuertoLibre()
        Url = "http://127.0.0.1:" & Puerto & "/"
        Dim Salida As String = StartSh("", Puerto)
        If Not Salida.Contains(Url & "Login.aspx") Then Throw New InvalidOperationException("start.sh: " & Salida)
    End Sub

    ''' <summary>Runs start.sh (the caller, dotnet test, has built the site: SAV72_BUILD=0).</summary>
    Private Function StartSh(ByVal Argumento As String, ByVal Puerto As Integer) As String
        Dim Inicio As New ProcessStartInfo("bash", """" & Path.Combine(Raiz(), "start.sh") & """ " & Argumento)
        Inicio.UseShellExecute = False
        Inicio.RedirectStandardOutput = True
        Inicio.RedirectStandardError = True
        Inicio.EnvironmentVariables("SAV72_BUILD") = "0"
        Inicio.EnvironmentVariables("SAV72_RUN") = Path.Combine(Carpeta, "run")
        Inicio.EnvironmentVariables("SAV72_DB") = Path.Combine(Carpeta, "DBSAV71.sqlite")
        Inicio.EnvironmentVariables("SAV72_HTTP_PORT") = Puerto.ToString()
        Inicio.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(Carpeta, "registry")
        Using Proceso As Process = Process.Start(Inicio)
            Dim Errores = Proceso.StandardError.ReadToEndAsync()
            Dim Salida As String = Proceso.StandardOutput.ReadToEnd()
            Proceso.WaitForExit()
            Return Salida & Errores.Result
        End Using
    End Function

    Private Shared Function PuertoLibre() As Integer
        Dim Escucha As New TcpListener(IPAddress.Loopback, 0)
        Escucha.Start()
        Dim Puerto As Integer = CType(Escucha.LocalEndpoint, IPEndPoint).Port
        Escucha.Stop()
        Return Puerto
    End Function

    ''' <summary>A new browser (no cookies) on this site.</summary>
    Public Function Navegador() As Navegador
        Return New Navegador(Url)
    End Function

    ''' <summary>Signs in through Login.aspx; the browser is left on the landing page with its Sid.</summary>
    Public Function Ingresa(ByVal Usuario As String, ByVal Contrasena As String) As Navegador
        Dim Nav As Navegador = Navegador()
        Nav.Abre("Login.aspx")
        Nav.Postback("btnEntrar", New Dictionary(Of String, String) From {{"txtUsuario", Usuario}, {"txtPassword", Contrasena}})
        If Nav.Sid = "" Then Throw New InvalidOperationException("sign-in of " & Usuario & " failed: " & Nav.Url.ToString())
        Return Nav
    End Function

    ''' <summary>The first column of the first row of a query on the site's database (Nothing if none).</summary>
    Public Function Escalar(ByVal Sql As String) As Object
        Using Cn As New SqlConnection(Conexion)
            Cn.Open()
            Using Cmd As New SqlCommand(Sql, Cn)
                Dim Valor As Object = Cmd.ExecuteScalar()
                Return If(Valor Is DBNull.Value, Nothing, Valor)
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        StartSh("stop", 0)
        Try
            Directory.Delete(Carpeta, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

<CollectionDefinition("Sitio")>
Public Class SitioColeccion
    Implements ICollectionFixture(Of SitioFixture)
End Class

''' <summary>
''' A small browser for the page tests: GET with cookies following redirects, keeping the last
''' HTML and URL, and ASP.NET postbacks of the page's form.
''' </summary>
Public Class Navegador
    Public ReadOnly Cookies As New CookieContainer
    Public Property Url As Uri
    Public Property Html As String = ""
    ''' <summary>HTTP status of the last page (after redirects).</summary>
    Public Property Estado As HttpStatusCode

    Public Sub New(ByVal Base As String)
        Url = New Uri(Base)
    End Sub

    ''' <summary>The Sid in the query of the current URL ("" if none).</summary>
    Public ReadOnly Property Sid As String
        Get
            Dim M As Match = Regex.Match(Url.Query, "[?&]Sid=([^&]*)", RegexOptions.IgnoreCase)
            Return If(M.Success, Uri.UnescapeDataString(M.Groups(1).Value), "")
        End Get
    End Property

    ''' <summary>GET of an absolute URL or one relative to the current page.</summary>
    Public Function Abre(ByVal Direccion As String) As String
        Return Pide(New Uri(Url, Direccion), Nothing)
    End Function

    ''' <summary>
    ''' Posts the current page's form: every input (checked boxes only, no buttons), select and
    ''' textarea with its value, then the given Campos (a value of Nothing drops the field), then
    ''' the button Boton (Boton.x/.y for an image button) or __EVENTTARGET/__EVENTARGUMENT.
    ''' Names may be given whole (WCHeader1$lnkBAcerca) or by their last part (lnkBAcerca).
    ''' </summary>
    Public Function Postback(Optional ByVal Boton As String = Nothing, Optional ByVal Campos As IDictionary(Of String, String) = Nothing,
                             Optional ByVal EventTarget As String = Nothing, Optional ByVal EventArgument As String = "") As String
        Dim Form As Match = Regex.Match(Html, "<form\b([^>]*)>(.*?)</form>", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        If Not Form.Success Then Throw New InvalidOperationException("no form in " & Url.ToString())
        Dim Valores As New Dictionary(Of String, String)
        Dim Botones As New Dictionary(Of String, String)
        Dim Cuerpo As String = Form.Groups(2).Value
        Dim Opciones As RegexOptions = RegexOptions.Singleline Or RegexOptions.IgnoreCase
        For Each Etiqueta As Match In Regex.Matches(Cuerpo, "<input\b([^>]*)>", Opciones)
            Dim A As Dictionary(Of String, String) = Atributos(Etiqueta.Groups(1).Value)
            If Not A.ContainsKey("name") Then Continue For
            Dim Valor As String = If(A.ContainsKey("value"), A("value"), "")
            Select Case If(A.ContainsKey("type"), A("type").ToLower(), "text")
                Case "submit", "image", "button", "reset"
                    Botones(A("name")) = A("type").ToLower() & ":" & Valor
                Case "checkbox", "radio"
                    If A.ContainsKey("checked") Then Valores(A("name")) = If(A.ContainsKey("value"), Valor, "on")
                Case Else
                    Valores(A("name")) = Valor
            End Select
        Next
        For Each Etiqueta As Match In Regex.Matches(Cuerpo, "<select\b([^>]*)>(.*?)</select>", Opciones)
            Dim Nombre As String = Atributos(Etiqueta.Groups(1).Value)("name")
            For Each Opcion As Match In Regex.Matches(Etiqueta.Groups(2).Value, "<option\b([^>]*)>([^<]*)", Opciones)
                Dim O As Dictionary(Of String, String) = Atributos(Opcion.Groups(1).Value)
                If O.ContainsKey("selected") Or Not Valores.ContainsKey(Nombre) Then
                    Valores(Nombre) = If(O.ContainsKey("value"), O("value"), WebUtility.HtmlDecode(Opcion.Groups(2).Value).Trim())
                End If
            Next
        Next
        For Each Etiqueta As Match In Regex.Matches(Cuerpo, "<textarea\b([^>]*)>\r?\n?(.*?)</textarea>", Opciones)
            Valores(Atributos(Etiqueta.Groups(1).Value)("name")) = WebUtility.HtmlDecode(Etiqueta.Groups(2).Value)
        Next
        Dim Nombres As New List(Of String)(Valores.Keys)
        Nombres.AddRange(Botones.Keys)
        For Each M As Match In Regex.Matches(Html, "__doPostBack\(&#39;([^&]*)&#39;|__doPostBack\('([^']*)'")
            Nombres.Add(M.Groups(1).Value & M.Groups(2).Value)
        Next
        If Campos IsNot Nothing Then
            For Each Par As KeyValuePair(Of String, String) In Campos
                Dim Nombre As String = NombreCompleto(Par.Key, Nombres)
                If Par.Value Is Nothing Then Valores.Remove(Nombre) Else Valores(Nombre) = Par.Value
            Next
        End If
        If Boton IsNot Nothing Then
            Dim Nombre As String = NombreCompleto(Boton, Nombres)
            Dim Dato As String = If(Botones.ContainsKey(Nombre), Botones(Nombre), "submit:")
            If Dato.StartsWith("image:") Then
                Valores(Nombre & ".x") = "1"
                Valores(Nombre & ".y") = "1"
            Else
                Valores(Nombre) = Dato.Substring(Dato.IndexOf(":"c) + 1)
            End If
        End If
        If EventTarget IsNot Nothing Then
            Valores("__EVENTTARGET") = NombreCompleto(EventTarget, Nombres)
            Valores("__EVENTARGUMENT") = EventArgument
        End If
        Dim Datos As New StringBuilder
        For Each Par As KeyValuePair(Of String, String) In Valores
            If Datos.Length > 0 Then Datos.Append("&"c)
            Datos.Append(Uri.EscapeDataString(Par.Key)).Append("="c).Append(Uri.EscapeDataString(Par.Value))
        Next
        Dim Accion As Dictionary(Of String, String) = Atributos(Form.Groups(1).Value)
        Return Pide(New Uri(Url, If(Accion.ContainsKey("action"), Accion("action"), Url.PathAndQuery)), Datos.ToString())
    End Function

    Private Shared Function NombreCompleto(ByVal Nombre As String, ByVal Nombres As List(Of String)) As String
        If Nombres.Contains(Nombre) Then Return Nombre
        Dim Parecidos As List(Of String) = Nombres.FindAll(Function(N) N.EndsWith("$" & Nombre))
        Return If(Parecidos.Count > 0, Parecidos(0), Nombre)
    End Function

    Private Shared Function Atributos(ByVal Texto As String) As Dictionary(Of String, String)
        Dim A As New Dictionary(Of String, String)
        For Each M As Match In Regex.Matches(Texto, "([\w:.$-]+)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>""']+)))?")
            A(M.Groups(1).Value.ToLower()) = WebUtility.HtmlDecode(M.Groups(2).Value & M.Groups(3).Value & M.Groups(4).Value)
        Next
        Return A
    End Function

    ''' <summary>One request and its redirects (303-like: the redirect target is fetched with GET).</summary>
    Private Function Pide(ByVal Destino As Uri, ByVal Cuerpo As String) As String
        For Salto As Integer = 1 To 10
            Dim Peticion As HttpWebRequest = CType(WebRequest.Create(Destino), HttpWebRequest)
            Peticion.CookieContainer = Cookies
            Peticion.AllowAutoRedirect = False
            Peticion.Timeout = 180000
            Peticion.ReadWriteTimeout = 180000
            If Cuerpo IsNot Nothing Then
                Peticion.Method = "POST"
                Peticion.ContentType = "application/x-www-form-urlencoded"
                Dim Bytes As Byte() = Encoding.UTF8.GetBytes(Cuerpo)
                Using S As Stream = Peticion.GetRequestStream()
                    S.Write(Bytes, 0, Bytes.Length)
                End Using
            End If
            Dim Respuesta As HttpWebResponse
            Try
                Respuesta = CType(Peticion.GetResponse(), HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                Respuesta = CType(ex.Response, HttpWebResponse)
            End Try
            Using Respuesta
                Estado = Respuesta.StatusCode
                Dim Ubicacion As String = Respuesta.Headers("Location")
                If CInt(Estado) >= 300 And CInt(Estado) < 400 And Ubicacion IsNot Nothing Then
                    Destino = New Uri(Destino, Ubicacion)
                    Cuerpo = Nothing
                    Continue For
                End If
                Using Lector As New StreamReader(Respuesta.GetResponseStream(), Encoding.UTF8)
                    Html = Lector.ReadToEnd()
                End Using
                Url = Destino
                Return Html
            End Using
        Next
        Throw New InvalidOperationException("too many redirects from " & Destino.ToString())
    End Function
End Class
