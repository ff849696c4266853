Imports System.Configuration
Imports System.Diagnostics
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' Starts the SQL Server stand-in on the port the registry names (MONO_REGISTRY_PATH), on a fresh
''' database made from the script, and stops it at the end.
''' </summary>
Public Class BaseDatosFixture
    Implements IDisposable

    Private ReadOnly Servidor As Process
    Private ReadOnly Archivo As String = Path.Combine(Path.GetTempPath(), "sav72-" & Guid.NewGuid().ToString("N") & ".sqlite")

    Public Sub New()
        ConfiguracionDePrueba()
        Dim Server As String = Registry.LocalMachine.OpenSubKey("SOFTWARE\ODBC\ODBC.INI\BDSAV7-1").GetValue("Server").ToString()
        Dim Inicio As New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""",
            Path.Combine(Raiz(), "stubs", "SqlServer", "bin", "SqlServer.exe"), Server.Split(","c)(1), Archivo,
            Path.Combine(Raiz(), "SAV72Pedidos", "db", "DBSAV71.sql")))
        Inicio.UseShellExecute = False
        Inicio.RedirectStandardOutput = True
        Servidor = Process.Start(Inicio)
        Dim Linea As String = Servidor.StandardOutput.ReadLine()
        While Linea IsNot Nothing AndAlso Not Linea.Contains("listening")
            Linea = Servidor.StandardOutput.ReadLine()
        End While
        If Linea Is Nothing Then Throw New InvalidOperationException("The SQL Server stand-in did not start.")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Servidor.Kill()
        Servidor.WaitForExit()
        File.Delete(Archivo)
    End Sub
End Class

''' <summary>
''' Mono's System.Web swaps the configuration system for its web one when the first Page (Globales)
''' is built outside a web host, and that one reads no application file: put the test assembly's
''' own config (DBSAV71ConnectionString, DirGrabalog) back, as a host gives the site its web.config.
''' </summary>
Public Module Configuracion
    Public Sub ConfiguracionDePrueba()
        Dim ObjGlobales As New Globales
        GetType(ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).SetValue(Nothing,
            Activator.CreateInstance(GetType(ConfigurationManager).Assembly.GetType("System.Configuration.ClientConfigurationSystem"), True))
    End Sub
End Module

<CollectionDefinition("BaseDatos")>
Public Class BaseDatosColeccion
    Implements ICollectionFixture(Of BaseDatosFixture)
End Class

''' <summary>
''' Tests on the database run as the site does, under es-MX.
''' </summary>
<Collection("BaseDatos")>
Public MustInherit Class PruebaConBaseDatos
    Protected ReadOnly ObjGlobales As New Globales

    Protected Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-MX")
    End Sub
End Class
