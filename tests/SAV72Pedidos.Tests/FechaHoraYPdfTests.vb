Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Xunit

Public Class FechaHoraTests
    Private ReadOnly ObjFecha As New FechaHora

    <Fact>
    Public Sub ConvierteFormatosDeFecha()
        ' Month-first input becomes day-first, while GetFechaMMDDAAAA leaves the same input as it
        ' was.
        Assert.Equal("15/03/2024", ObjFecha.GetFechaDDMMAAAA("03/15/2024"))
        Assert.Equal("03/15/2024", ObjFecha.GetFechaMMDDAAAA("03/15/2024"))
        ' The time part is dropped and the month becomes a three-letter name.
        Assert.Equal("15/Mar/2024", ObjFecha.GetFechaMMDDAAAALarga("15/03/2024 10:30"))
        Assert.Equal("2024", ObjFecha.GetFechaMMDDAAAALargaOnlyYear("15/03/2024"))
        ' The parts are joined by hyphens, with the Spanish abbreviation of the month.
        Assert.Equal("15-Dic-2024", ObjFecha.FormateaFechaTextBox("15/12/2024"))
        Assert.Equal("10/03/2024", ObjFecha.ReduceDiasAFecha("15/03/2024", 5))
        ' This case crosses into February of a leap year: 3 March less 5 days passes 29 February
        ' and lands on the 27th.
        Assert.Equal("27/02/2024", ObjFecha.ReduceDiasAFecha("03/03/2024", 5))
    End Sub

    <Fact>
    Public Sub FechaActualEnLaCulturaDelSitio()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-MX")
        ' Compared under es-MX, the culture the site runs in.
        Assert.Equal(DateTime.Today, ObjFecha.GetFechaActual())
    End Sub

    <Fact>
    Public Sub MesesYPeriodos()
        Assert.Equal("03", ObjFecha.ExtraeMesPeriodo("15-Mar-2024"))
        ' A full month name works as well as the abbreviation. An unknown name gives "01".
        Assert.Equal("12", ObjFecha.ExtraeMesPeriodo("1-Diciembre-2024"))
        Assert.Equal("01", ObjFecha.ExtraeMesPeriodo("1-Otro-2024"))
        ' Returns the text before the first hyphen, which here is the day.
        Assert.Equal("15", ObjFecha.ExtraeAgePeriodo("15-Mar-2024"))
        ' 2024 is a leap year, so February has 29 days.
        Assert.Equal("29", ObjFecha.GetTotalDiasMes("2024", "2"))
        Assert.Equal("Sep", ObjFecha.GetMesALetra("09"))
    End Sub
End Class

Public Class GeneraPdfTests
    <Fact>
    Public Sub ElPedidoDeEjemploSeVuelvePdf()
        ' Uses its own folder under the temp path. CreateDirectory does nothing if the folder
        ' already exists.
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "sav72pdf")
        Directory.CreateDirectory(Dir)
        Dim Xml As String = Path.Combine(Dir, "Pedido1.xml")
        File.WriteAllText(Xml, "<Detalle_Pedido><Pedido NumPed=""1"" Cliente=""C001"" SubTotal2=""100"" Ieps=""0"" Iva=""16"" Total=""116"" TotalLetra=""CIENTO DIECISEIS PESOS""/>" & _
                               "<Conceptos><Concepto Producto=""P1"" Cantidad=""2"" Nombre=""Tornillo"" Precio=""50"" Total=""116""/></Conceptos></Detalle_Pedido>")
        Dim Pdf As String = Xml.Replace(".xml", ".pdf")

        ' Sitio() gives the site folder that holds Xsl/Pedido.xsl.
        Assert.True(New GeneraPdf().generapdf(Xml, Path.Combine(Sitio(), "Xsl", "Pedido.xsl"), Pdf))
        Assert.StartsWith("%PDF", File.ReadAllText(Pdf).Substring(0, 4))
        ' With a missing stylesheet generapdf returns False. Afterwards no file is left at the PDF
        ' path, even though the first call wrote one there.
        Assert.False(New GeneraPdf().generapdf(Xml, Path.Combine(Dir, "NoExiste.xsl"), Pdf))
        Assert.False(File.Exists(Pdf))
    End Sub
End Class
