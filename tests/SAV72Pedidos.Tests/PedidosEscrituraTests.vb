Imports System.Data.SqlClient
Imports Xunit

''' <summary>
''' Orders and lines written through SAV72Conexion (and so through the OleDb stand-in), as
''' AltaPedido and DetallePartidas do.
''' </summary>
Public Class PedidosEscrituraTests
    Inherits PruebaConBaseDatos

    Private ReadOnly Pedidos As New BRSAVPedC
    Private ReadOnly Partidas As New BRSAVPedD

    ''' <summary>
    ''' A header row as AltaPedido.Asignadatos fills it for Alta, on the schema AltaPedido reads.
    ''' </summary>
    Private Function PedidoNuevo(ByVal NumPed As Integer) As DataRow
        ' The connection string for DBSAV71 is resolved through SAV72Conexion, the same way the
        ' classes under test reach the database.
        Dim Cadena As String = New SAV72Conexion().LeeBaseDeDatos(Globales.ConnectionString, "DBSAV71")
        Dim ds As New taPedido
        ' FillSchema reads only the column layout of SAVPedC, so the DataSet gets a PedC table
        ' with the real columns and types but no rows.
        Call New SqlDataAdapter("Select * From SAVPedC Where NumPed = '0'", Cadena).FillSchema(ds, SchemaType.Source, "PedC")
        Dim Fila As DataRow = ds.Tables("PedC").NewRow
        ' The listed text columns get "", the flags False and the amounts 0. The insert then
        ' writes values for them instead of DBNull.
        For Each Campo As String In {"ClienteProv", "Comentario", "Contacto", "Contrato", "Email", "EntregaHora", "Entregar", "EntregarLugar", "EnviarA", "Estado", "FacturarA", "Mensajeria",
                                     "MensajeriaGuia", "NumPersonas", "Observaciones", "OrdCompra", "Recibe", "RecogerHora", "Referencia", "ReferenciaEspecial", "Requisicion", "RFC", "TiempoEntrega", "ViaEmbarque"}
            Fila(Campo) = ""
        Next
        For Each Campo As String In {"Autorizado", "Comisionable", "MensajeriaGenera", "Cerrado", "Procesada", "Seleccionado"}
            Fila(Campo) = False
        Next
        For Each Campo As String In {"Descuento", "Entregado", "Impresiones", "PagadoMonto", "Revisado", "Articulos", "Iva", "Partidas", "PartidasMovInv", "SubTotal1", "SubTotal2", "Total", "IEPS", "Solicitado"}
            Fila(Campo) = 0
        Next
        Fila("NumPed") = NumPed
        Fila("Cliente") = "C003"
        Fila("ClienteNombre") = "DISTRIBUIDORA DEL NORTE SA DE CV"
        Fila("Ciudad") = "MONTERREY"
        Fila("Condiciones") = "CREDITO"
        ' Money and dates pass through the same Globales conversions used for screen text.
        Fila("DescuentoIncluido") = ObjGlobales.FFloatToVariant("$0.00")
        Fila("Fecha") = ObjGlobales.DateToVariant("15/12/2026")
        Fila("FechaAlta") = ObjGlobales.DateToVariant("15/12/2026")
        Fila("FechaAltaHora") = "10:30"
        Fila("RecogerFecha") = ObjGlobales.DateToVariant("15/12/2026")
        Fila("LAB") = "LOCAL"
        Fila("ListaPrecios") = "DISTRIBUIDOR"
        Fila("Moneda") = "PESOS"
        ' Paridad is given as text and read back as 17.5 in the first test.
        Fila("Paridad") = "17.50"
        Fila("Plazo") = Int32.Parse("30")
        Fila("TipoFactura") = "NORMAL"
        Fila("TipoPedido") = "NORMAL"
        Fila("Vendedor") = "VEND01"
        Fila("Capturo") = "VEND01"
        Fila("Estatus") = "NP"
        For Each Campo As String In {"Afectacion", "AlmacenApartado", "Envio", "TipoEnvio", "EmbarqueUnidad"}
            Fila(Campo) = "NA"
        Next
        Return Fila
    End Function

    Private Function Partida(ByVal Producto As String, ByVal Cantidad As Decimal, ByVal Precio As Decimal, ByVal PorcDesc As Decimal, ByVal IepsPorc As Decimal) As DataRow
        ' Starts from the first line of order 1002, so every column not set here keeps that line's
        ' value. This needs 1002 to have at least one line.
        Dim Fila As DataRow = Partidas.GetSAVPedD("1002").Tables(0).Rows(0)
        Fila("Producto") = Producto
        Fila("Cantidad") = Cantidad
        Fila("Precio") = Precio
        Fila("PorcDesc") = PorcDesc
        Fila("PorcDesc2") = 0
        ' Every line carries 16% IVA and no second discount.
        Fila("PorcIva") = 16
        Fila("IEPSPorc") = IepsPorc
        Return Fila
    End Function

    <Fact>
    Public Sub AltaDePedidoSeLeeConSusValores()
        ' InsertarRegistro returns True on success. The read-back then checks that the date, the
        ' decimal and the integer survived conversion.
        Assert.True(Pedidos.InsertarRegistro(PedidoNuevo(5001), "5001"))
        Dim Guardado As DataRow = Pedidos.GetSAVPedC("5001").Tables(0).Rows(0)
        Assert.Equal("C003", Guardado("Cliente"))
        Assert.Equal(New DateTime(2026, 12, 15), Guardado("Fecha"))
        ' The last argument makes xUnit round both values to 2 decimals before comparing.
        Assert.Equal(17.5, CDbl(Guardado("Paridad")), 2)
        Assert.Equal(30, CInt(Guardado("Plazo")))
        Assert.False(CBool(Guardado("Autorizado")))
    End Sub

    <Fact>
    Public Sub PartidasYTotalesDelPedido()
        Pedidos.InsertarRegistro(PedidoNuevo(5002), "5002")
        ' The row still holds order 1002's other columns. The line still lands in 5002, as the
        ' reads below show, so the order comes from the second argument.
        Assert.True(Partidas.InsertarRegistro(Partida("P001", 10, 2.5D, 10, 0), "5002"))
        Assert.True(Partidas.InsertarRegistro(Partida("P004", 4, 100, 0, 8), "5002"))
        ' The header was inserted with zero totals; ActualizaTotales fills them from the two
        ' lines.
        Pedidos.ActualizaTotales("5002")

        ' P001: 10 x 2.50 less 10% = 22.50; P004: 4 x 100 = 400 with 8% IEPS = 32; IVA 16% of 22.50 and of 432.
        Dim Pedido As DataRow = Pedidos.GetSAVPedC("5002").Tables(0).Rows(0)
        Assert.Equal(2, CInt(Pedido("Partidas")))
        Assert.Equal(14.0, CDbl(Pedido("Articulos")), 2)
        Assert.Equal(422.5, CDbl(Pedido("SubTotal1")), 2)
        Assert.Equal(422.5, CDbl(Pedido("SubTotal2")), 2)
        Assert.Equal(32.0, CDbl(Pedido("Ieps")), 2)
        Assert.Equal(72.72, CDbl(Pedido("Iva")), 2)
        ' 422.50 + 32.00 + 72.72 = 527.22, and Articulos is 10 + 4 = 14.
        Assert.Equal(527.22, CDbl(Pedido("Total")), 2)

        ' BorrarRegistro takes the order and the product, so only 5002's P001 is removed; order
        ' 1001 keeps both of its lines.
        Partidas.BorrarRegistro("5002", "P001")
        Assert.Equal({"P004"}, Partidas.GetSAVPedD("5002").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("Producto").ToString()).ToArray())
        Assert.Equal(2, Partidas.GetSAVPedD("1001").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub AutorizarYBorrarPedido()
        Pedidos.InsertarRegistro(PedidoNuevo(5003), "5003")
        Partidas.InsertarRegistro(Partida("P001", 1, 2.5D, 0, 0), "5003")
        ' Authorizing stamps today's date and the current time. The time check allows one minute
        ' either side.
        Assert.True(Pedidos.AutorizarRegistro("5003"))
        Dim Pedido As DataRow = Pedidos.GetSAVPedC("5003").Tables(0).Rows(0)
        Assert.True(CBool(Pedido("Autorizado")))
        Assert.Equal(DateTime.Today, Pedido("AutorizadoFecha"))
        Assert.InRange(CDate(Pedido("AutorizadoHora")).TimeOfDay, DateTime.Now.AddMinutes(-1).TimeOfDay, DateTime.Now.AddMinutes(1).TimeOfDay)

        ' Deleting the header also removes the lines of 5003.
        Pedidos.BorrarRegistro("5003")
        Assert.Equal(0, Pedidos.GetSAVPedC("5003").Tables(0).Rows.Count)
        Assert.Equal(0, Partidas.GetSAVPedD("5003").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub UnaSentenciaQueFallaLlevaSusPrefijos()
        Pedidos.InsertarRegistro(PedidoNuevo(5004), "5004")
        ' A second insert with number 5004 fails. Its message carries a prefix for each layer it
        ' passed through, the business class first and the connection's Update inside it.
        Dim Err As Exception = Assert.ThrowsAny(Of Exception)(Function() Pedidos.InsertarRegistro(PedidoNuevo(5004), "5004"))
        Assert.StartsWith("BASAVPedC::InsertaRegistro::", Err.Message)
        Assert.Contains("SAV72Conexion::Update", Err.Message)
    End Sub
End Class
