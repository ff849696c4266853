Imports System.Collections.Generic
Imports System.Globalization
Imports System.Threading
Imports System.Web.UI.WebControls
Imports Xunit

''' <summary>
''' Globales' helpers that need no database, under the site's culture (es-MX).
''' </summary>
Public Class GlobalesTests
    Private ReadOnly ObjGlobales As New Globales

    Public Sub New()
        ' xUnit builds a new instance per test, so every test starts under es-MX.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-MX")
    End Sub

    <Fact>
    Public Sub FechasParaSqlYDeLaPantalla()
        ' FechaEngSql puts the month first and FechaEspSql the day first, so 5 March 2024 becomes
        ' 03/05 and 05/03.
        Assert.Equal("03/05/2024", ObjGlobales.FechaEngSql(New DateTime(2024, 3, 5)))
        Assert.Equal("05/03/2024", ObjGlobales.FechaEspSql(New DateTime(2024, 3, 5)))
        Assert.Equal("05/03/2024", ObjGlobales.DateToVariant("05/03/2024"))
        ' An empty date becomes DBNull.Value instead of a string.
        Assert.Equal(DBNull.Value, ObjGlobales.DateToVariant(""))
    End Sub

    <Fact>
    Public Sub TokensYFiltroDeClientes()
        ' Token positions start at 1 and the surrounding spaces are trimmed. Position 0 gives an
        ' empty string.
        Assert.Equal("12", ObjGlobales.GetToken(2, "A, 12 ", ","c))
        Assert.Equal("", ObjGlobales.GetToken(0, "A,12", ","c))
        ' Empty entries between commas are skipped and a single quote is doubled, so O'B appears
        ' as 'O''B' in the SQL text.
        Assert.Equal("( Cliente = 'C1' Or Cliente = 'O''B')", ObjGlobales.ConstruyeClienteF("C1,,O'B"))
        Assert.Equal("", ObjGlobales.ConstruyeClienteF(""))
    End Sub

    <Fact>
    Public Sub NumerosYValoresNulos()
        ' The dollar sign and the thousands comma are removed. Text that is not a number gives
        ' "0", and an empty string stays empty.
        Assert.Equal("-1234.5", ObjGlobales.FFloatToVariant("$-1,234.5"))
        Assert.Equal("0", ObjGlobales.FFloatToVariant("abc"))
        Assert.Equal("", ObjGlobales.FFloatToVariant(""))
        Assert.Equal("0", ObjGlobales.EsNulo(DBNull.Value, "0"))
        Assert.Equal("si", ObjGlobales.IfStr(True, "si", "no"))
    End Sub

    <Fact>
    Public Sub ListaFijaPoneElValorActualPrimero()
        Dim Lista As New DropDownList
        ' The current value PESOS comes first and is not listed a second time.
        ObjGlobales.ListaFija("PESOS", "DOLARES,PESOS", "Moneda", Lista, "Selecciona")
        Assert.Equal({"PESOS", "DOLARES"}, Lista.Items.Cast(Of ListItem).Select(Function(i) i.Text).ToArray())
        Lista = New DropDownList
        ObjGlobales.ListaFija("", "A,B", "X", Lista, "Selecciona")
        ' With no current value, the prompt text takes the first place.
        Assert.Equal("Selecciona", Lista.Items(0).Text)
    End Sub

    <Fact>
    Public Sub CeldasDeReporteYCasillas()
        Assert.Contains("Operation/Checked.gif", ObjGlobales.BooleanToImg("True"))
        Assert.Contains("UnChecked.gif", ObjGlobales.BooleanToImg("False"))
        ' DetalleReporte turns the checkbox image markup back into True or False text in the cell.
        Assert.EndsWith(">True</td>", ObjGlobales.DetalleReporte(ObjGlobales.BooleanToImg("True")))
        Assert.EndsWith(">False</td>", ObjGlobales.DetalleReporte(ObjGlobales.BooleanToImg("False")))
        Assert.EndsWith(">Texto</td>", ObjGlobales.DetalleReporte("Texto"))
        Assert.Contains(">Titulo</td>", ObjGlobales.EncabezadoReporte("Titulo"))
    End Sub

    <Fact>
    Public Sub ConstantesDelSistema()
        ' Reads named constants. An unknown name gives an empty string.
        Assert.Equal("DBSAV71", ObjGlobales.ObtieneConstantes("Sistem_Base"))
        Assert.Equal("Inicio.aspx", ObjGlobales.ObtieneConstantes("PaginaInicioI"))
        Assert.Equal("Styles/Login.css", ObjGlobales.ObtieneConstantes("StyleL"))
        Assert.Equal("DRADAZO", ObjGlobales.ObtieneConstantes("Sistema"))
        Assert.Equal("", ObjGlobales.ObtieneConstantes("Desconocida"))
    End Sub

    <Fact>
    Public Sub SesionIdEnSuRango()
        Dim Ids As New List(Of Long)
        For i As Integer = 1 To 50
            Dim Sid As Long = ObjGlobales.GeneratedASessionId()
            ' Each of the 50 ids falls between 10 and Int32.MaxValue.
            Assert.InRange(Sid, 10L, CLng(Integer.MaxValue))
            Ids.Add(Sid)
        Next
        ' Not a range that can be walked through: most ids lie far above the first hundred thousand.
        Assert.True(Ids.Where(Function(Sid) Sid > 99998L).Count() > 40)
    End Sub
End Class
