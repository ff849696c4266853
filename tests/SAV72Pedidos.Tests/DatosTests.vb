Imports System.Web.UI.WebControls
Imports SAV72Pedidos.taFactDTableAdapters
Imports Xunit

''' <summary>
''' The data layer through the BR classes and Globales, as the pages call them, on the stand-in.
''' </summary>
Public Class SesionesYUsuariosTests
    Inherits PruebaConBaseDatos

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own
    ''' BRSAVSesion.
    ''' </summary>
    Private ReadOnly Sesiones As New BRSAVSesion

    ''' <summary>
    ''' GetLastSessionNum must be read before CreaSesion writes, because SesionNum is set one past
    ''' it. Usuario is the upper-cased UserId ("prueba" becomes "PRUEBA"), which is the value the
    ''' read-back asserts.
    ''' </summary>
    Private Function NuevaSesion(ByVal SesionId As Long, ByVal UserId As String, ByVal NivelAcceso As String, ByVal UltimoAcceso As DateTime) As BOSAVSesion
        Dim Ent As New BOSAVSesion With {.SesionId = SesionId, .SesionNum = Sesiones.GetLastSessionNum() + 1, .Inicio = UltimoAcceso,
                                         .UltimoAcceso = UltimoAcceso, .UserId = UserId, .Usuario = UserId.ToUpper(), .Tipo = "OPERADOR",
                                         .NivelAcceso = NivelAcceso, .NumAcceso = 3, .Cliente = "C001", .ClienteF = "( Cliente = 'C001')", .Vendedor = True}
        Sesiones.CreaSesion(Ent)
        Return Ent
    End Function

    <Fact>
    Public Sub SesionSeCreaLeeActualizaYBorra()
        ' The last number is kept before the insert, so the next assertion can show that one
        ' insert moves it up by exactly one.
        Dim Ultima As Long = Sesiones.GetLastSessionNum()
        Dim Ent As BOSAVSesion = NuevaSesion(90001, "prueba", "101", DateTime.Now)
        Assert.Equal(Ultima + 1, Sesiones.GetLastSessionNum())

        Dim Leida As BOSAVSesion = Sesiones.GetSesionBySesionId(New BOSAVSesion With {.SesionId = 90001})
        Assert.Equal("PRUEBA", Leida.Usuario)
        Assert.Equal("( Cliente = 'C001')", Leida.ClienteF)
        Assert.Equal(3L, Leida.NumAcceso)
        Assert.True(Leida.Vendedor)
        ' Both dates are compared as yyyyMMddHHmmss text, so only whole seconds have to survive
        ' the round trip; the fraction of a second in DateTime.Now is left out of the check.
        Assert.Equal(Ent.Inicio.ToString("yyyyMMddHHmmss"), Leida.Inicio.ToString("yyyyMMddHHmmss"))
        ' A second session for the same user, stamped one minute later; GetSesionByUserId is
        ' expected to return this later one, 90002.
        NuevaSesion(90002, "prueba", "101", DateTime.Now.AddMinutes(1))
        Assert.Equal(90002L, Sesiones.GetSesionByUserId(New BOSAVSesion With {.UserId = "prueba"}).SesionId)

        Ent.Tipo = "CLIENTE"
        Sesiones.ActualizaSesion(Ent)
        Assert.Equal("CLIENTE", Sesiones.GetSesionBySesionId(Ent).Tipo)
        ' The table must still hold exactly one row for 90001, so ActualizaSesion has to change
        ' the row in place rather than add one.
        Assert.Single(Sesiones.GetSAVSesion().Tables(0).Select("SesionId = 90001"))

        Sesiones.EliminaSesion(Ent)
        ' After the delete, the lookup is expected to return an empty object (SesionId 0, Usuario
        ' Nothing) rather than throw.
        Assert.Equal(0L, Sesiones.GetSesionBySesionId(Ent).SesionId)
        Assert.Null(Sesiones.GetSesionBySesionId(Ent).Usuario)
    End Sub

    <Fact>
    Public Sub SesionExpiraPorTiempoYSeSellaAlUsarse()
        ' The session was last used 31 minutes ago: with a 30-minute limit it counts as expired,
        ' and with a limit of 0 it does not.
        NuevaSesion(90010, "vieja", "1", DateTime.Now.AddMinutes(-31))
        Assert.True(Sesiones.SesionExpirada(90010, "Pedidos", "AltaPedido", 30))
        Assert.False(Sesiones.SesionExpirada(90010, "Pedidos", "AltaPedido", 0))
        ' The call with limit 0 is expected to stamp UltimoAcceso with the present time and store
        ' the SubModulo. That is why the later call with limit 30 finds a fresh session and
        ' returns False. Unlike the submodule, the module (Modulo) is overwritten by that later
        ' call, so it reads "Factura" afterwards.
        Dim Sellada As BOSAVSesion = Sesiones.GetSesionBySesionId(New BOSAVSesion With {.SesionId = 90010})
        Assert.InRange(Sellada.UltimoAcceso, DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1))
        Assert.Equal("AltaPedido", Sellada.SubModulo)
        Assert.False(Sesiones.SesionExpirada(90010, "Factura", "AltaFactura", 30))
        Assert.Equal("Factura", Sesiones.GetSesionBySesionId(Sellada).Modulo)
        ' An unknown session id counts as expired.
        Assert.True(Sesiones.SesionExpirada(12345678, "Pedidos", "AltaPedido", 30))
    End Sub

    <Fact>
    Public Sub ValoresDeSesionSeGuardanYReemplazan()
        Dim Valores As New BRSAVSesionV
        ' Saving the same name twice keeps only the last value. An unknown name, or an unknown
        ' session, reads back as "" rather than Nothing.
        Valores.GuardaValorSesion("77", "PageErrorMessage", "uno")
        Valores.GuardaValorSesion("77", "PageErrorMessage", "dos")
        Assert.Equal("dos", Valores.ObtieneValorSesion("77", "PageErrorMessage"))
        Assert.Equal("", Valores.ObtieneValorSesion("77", "Otra"))
        Assert.Equal("", Valores.ObtieneValorSesion("78", "PageErrorMessage"))
    End Sub

    <Fact>
    Public Sub UsuarioSeValidaYCuentaSusAccesos()
        Dim Usuarios As New BRSAVUsuario
        ' The right password passes, a wrong one fails, and the user named inactivo is expected to
        ' be rejected.
        Assert.True(Usuarios.ValidaUsuario(New BOSAVUsuario With {.UserId = "admin", .PasswordInterno = "admin123"}))
        Assert.False(Usuarios.ValidaUsuario(New BOSAVUsuario With {.UserId = "admin", .PasswordInterno = "otra"}))
        Assert.False(Usuarios.ValidaUsuario(New BOSAVUsuario With {.UserId = "inactivo", .PasswordInterno = "inactivo123"}))

        Dim Ent As BOSAVUsuario = Usuarios.GetUsuarioByUserId(New BOSAVUsuario With {.UserId = "cliente1"})
        Assert.Equal("CLIENTE", Ent.Tipo)
        Assert.Equal("C001", Ent.Cliente)
        ' Ent still holds the count read before the update, so Ent.NumAcceso + 1 is the expected
        ' new count. The same call is expected to set UltimoAccesoFecha to today.
        Usuarios.ActualizaNumeroAcceso(Ent)
        Dim Despues As BOSAVUsuario = Usuarios.GetUsuarioByUserId(Ent)
        Assert.Equal(Ent.NumAcceso + 1, Despues.NumAcceso)
        Assert.Equal(DateTime.Today, Despues.UltimoAccesoFecha.Date)

        Assert.True(Usuarios.ExisteVendedor("VEND01"))
        Assert.False(Usuarios.ExisteVendedor("ADMIN"))
    End Sub

    <Fact>
    Public Sub ValidaSesionYNivel()
        ' The level string is 219 zeros followed by "10", 221 characters in all. Counting from 1,
        ' position 220 holds "1" and position 221 holds "0". So level 220 is granted and returns
        ' 0, level 221 is refused and returns 2, and an unknown session returns 1.
        Dim Nivel As String = New String("0"c, 219) & "10"
        NuevaSesion(90020, "nivel", Nivel, DateTime.Now)
        Assert.Equal(0, ObjGlobales.ValidaSesion(90020, 220, "Pedidos", "Listado"))
        Assert.Equal(2, ObjGlobales.ValidaSesion(90020, 221, "Pedidos", "Alta"))
        Assert.Equal(1, ObjGlobales.ValidaSesion(12345679, 220, "Pedidos", "Listado"))
        Assert.True(ObjGlobales.ValidaNivel(90020, 220))
        ' Position 1 of the level string is "0", so level 1 is refused.
        Assert.False(ObjGlobales.ValidaNivel(90020, 1))
        Assert.Equal("nivel", ObjGlobales.ObtieneUsuarioSesion(90020).UserId)
    End Sub
End Class

Public Class PedidosLecturaTests
    Inherits PruebaConBaseDatos

    Private ReadOnly Pedidos As New BRSAVPedC

    ''' <summary>
    ''' Order numbers are sorted as text and joined with commas, so comparisons don't depend on row
    ''' order; an empty result gives "".
    ''' </summary>
    Private Function Numeros(ByVal ds As DataSet) As String
        Return String.Join(",", ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("NumPed").ToString()).OrderBy(Function(n) n))
    End Function

    <Fact>
    Public Sub FiltrosDePedidos()
        Assert.Equal("1002", Numeros(Pedidos.GetSAVPedC("1002")))
        Assert.Equal("1001,1002", Numeros(Pedidos.GetSAVPedC("1001", "1002")))
        ' Dates are written day first, as the es-MX culture set in PruebaConBaseDatos reads them;
        ' 01/04/2025 to 30/04/2025 is all of April, which leaves only 1002.
        Assert.Equal("1002", Numeros(Pedidos.GetSAVPedC("1001", "1003", "01/04/2025", "30/04/2025")))
        Assert.Equal("1003", Numeros(Pedidos.GetSAVPedC("", "", "05/05/2025")))
        Assert.Equal("1003", Numeros(Pedidos.GetSAVPedC("1001", "1003", ClienteDesde:="C003")))
        Assert.Equal("1001,1002,1003", Numeros(Pedidos.GetSAVPedC("1001", "1003", Estatus:="TODOS")))
        ' The lowercase "np" is expected to filter like the "NP" used in TotalesDePedidos, leaving
        ' 1002 and 1003.
        Assert.Equal("1002,1003", Numeros(Pedidos.GetSAVPedC("1001", "1003", Estatus:="np")))
        Assert.Equal("", Numeros(Pedidos.GetSAVPedC("1001", "1003", Cerrado:="SI")))
        Assert.Equal("1001,1002,1003", Numeros(Pedidos.GetSAVPedC("1001", "1003", Cerrado:="NO")))
        Assert.Equal("1001,1003", Numeros(Pedidos.GetSAVPedC("1001", "1003", Vendedor:="VEND01")))
        Assert.Equal("1001", Numeros(Pedidos.GetSAVPedC("1001", "1003", FiltroCliente:=ObjGlobales.ConstruyeClienteF("C001"))))
    End Sub

    <Fact>
    Public Sub TotalesDePedidos()
        ' The fourteen filters are positional; the only non-empty ones are the range 1001 to 1003
        ' and "NP" in the eighth place. That leaves two orders.
        Dim Fila As DataRow = Pedidos.GetSAVPedCTotales("1001", "1003", "", "", "", "", "", "NP", "", "", "", "", "", "").Tables(0).Rows(0)
        Assert.Equal(2, CInt(Fila("NumRows")))
        ' For doubles, the third argument of Assert.Equal is the number of decimal places
        ' compared.
        Assert.Equal(8329.5, CDbl(Fila("SubTotal")), 2)
        Assert.Equal(9715.116, CDbl(Fila("Total")), 3)
    End Sub

    <Fact>
    Public Sub EditarRegistroCambiaElPedidoGuardado()
        Dim Fila As DataRow = Pedidos.GetSAVPedC("1003").Tables(0).Rows(0)
        Fila("Comentario") = "Entregar en bodega"
        Fila("Fecha") = New DateTime(2025, 5, 6)
        ' EditarRegistro writes back a row read from the data layer. Cliente is not touched, so it
        ' must come back unchanged as C003.
        Assert.True(Pedidos.EditarRegistro(Fila, "1003"))
        Dim Guardada As DataRow = Pedidos.GetSAVPedC("1003").Tables(0).Rows(0)
        Assert.Equal("Entregar en bodega", Guardada("Comentario"))
        Assert.Equal(New DateTime(2025, 5, 6), Guardada("Fecha"))
        Assert.Equal("C003", Guardada("Cliente"))
    End Sub

    <Fact>
    Public Sub AutorizadoCreditoYPartidas()
        Assert.True(Pedidos.GetAutorizado("1001"))
        Assert.False(Pedidos.GetAutorizado("1003"))
        ' An order that does not exist gives False rather than an error.
        Assert.False(Pedidos.GetAutorizado("9999"))
        Assert.True(Pedidos.GetCreditoDisponible("1001"))
        Assert.False(Pedidos.GetCreditoDisponible("1002"))
        Dim Partidas As DataTable = New BRSAVPedD().GetSAVPedD("1002").Tables(0)
        Assert.Equal({"P002", "P004"}, Partidas.Rows.Cast(Of DataRow).Select(Function(r) r("Producto").ToString()).OrderBy(Function(p) p).ToArray())
        ' Order 1002 has two items (P002 and P004), yet SQLSelect with 0 and 1 is expected to
        ' return a single row, so those two arguments bound the rows read.
        Assert.Single(New SAV72Conexion().SQLSelect("Select * From SAVPedD Where NumPed = 1002", "SAVPedD", Nothing, 0, 1).Tables("SAVPedD").Rows)
    End Sub

    <Fact>
    Public Sub UnaInstanciaDelDatoConsultaOtraVez()
        ' Each object is reused for several calls, some repeated with the same arguments. Every
        ' call is expected to give a full answer again: the later calls must match what a fresh
        ' object would return.
        Dim PedC As New BASAVPedC
        Assert.Equal("1002", Numeros(PedC.GetSAVPedC("1002")))
        Assert.Equal("1003", Numeros(PedC.GetSAVPedC("1003")))
        Assert.Equal(2, CInt(PedC.GetSAVPedCTotales("1002", "1003", "", "", "", "", "", "", "", "", "", "", "", "").Tables(0).Rows(0)("NumRows")))
        Assert.False(PedC.GetAutorizado("1003"))
        Assert.True(PedC.GetAutorizado("1001"))
        Assert.True(PedC.GetCreditoDisponible("1001"))
        Assert.False(PedC.GetCreditoDisponible("1002"))
        Assert.True(PedC.EditarRegistro(PedC.GetSAVPedC("1003").Tables(0).Rows(0), "1003"))

        Dim PedD As New BASAVPedD
        Assert.Equal(2, PedD.GetSAVPedD("1002").Tables(0).Rows.Count)
        Assert.All(PedD.GetSAVPedD("1001").Tables(0).Rows.Cast(Of DataRow), Sub(r) Assert.Equal(1001, CInt(r("NumPed"))))
        Dim Producto As New BASAVProducto
        Assert.Single(Producto.GetSAVProducto("P002", "", "").Tables(0).Rows)
        Assert.Equal(3, Producto.GetExistencia("P002"))
        Assert.Equal(12, Producto.GetExistencia("P005"))
        Assert.Single(Producto.GetSAVProducto("P005", "", "").Tables(0).Rows)
        Dim FactD As New BASAVFactD
        Assert.Equal(2, FactD.GetSAVFactD("A", "501").Tables(0).Rows.Count)
        Assert.Equal(2, FactD.GetSAVFactD("A", "501").Tables(0).Rows.Count)
        Dim FactCFD As New BASAVFactCFD
        Assert.Single(FactCFD.GetSAVFactCFD("A", "501").Tables(0).Rows)
        Assert.Single(FactCFD.GetSAVFactCFD("A", "501").Tables(0).Rows)
    End Sub
End Class

Public Class CatalogosYFacturasTests
    Inherits PruebaConBaseDatos

    Private Function Columna(ByVal ds As DataSet, ByVal Campo As String) As String
        Return String.Join(",", ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(Campo).ToString()).OrderBy(Function(n) n))
    End Function

    <Fact>
    Public Sub ProductosALaVentaPorPrefijo()
        Dim Productos As New BRSAVProducto
        ' "P0" is matched as a code prefix and so finds all five products; "taladro" is searched
        ' in the second argument and "EA-" in the third; a code with no match gives no rows.
        Assert.Equal("P001,P002,P003,P004,P005", Columna(Productos.GetSAVProducto("P0", "", ""), "Codigo"))
        Assert.Equal("P002", Columna(Productos.GetSAVProducto("", "taladro", ""), "Codigo"))
        Assert.Equal("P005", Columna(Productos.GetSAVProducto("", "", "EA-"), "Codigo"))
        Assert.Equal("", Columna(Productos.GetSAVProducto("P099", "", ""), "Codigo"))
        Assert.Equal(3, Productos.GetExistencia("P002"))
        ' A code that does not exist is expected to have stock 0 rather than throw.
        Assert.Equal(0, Productos.GetExistencia("NOEXISTE"))
    End Sub

    <Fact>
    Public Sub ClientesYSaldo()
        Dim Clientes As New BRSAVCliente
        ' Clients are found by a code range in the first two arguments, by text in one of the next
        ' three, by a raw filter expression in the sixth, and by salesman in the seventh.
        Assert.Equal("C002", Columna(Clientes.GetSAVCliente("C002", "", "", "", "", "", ""), "Clave"))
        Assert.Equal("C001,C002", Columna(Clientes.GetSAVCliente("C001", "C002", "", "", "", "", ""), "Clave"))
        Assert.Equal("C003", Columna(Clientes.GetSAVCliente("", "", "distri", "", "", "", ""), "Clave"))
        Assert.Equal("C002", Columna(Clientes.GetSAVCliente("", "", "", "PEDRO", "", "", ""), "Clave"))
        Assert.Equal("C001", Columna(Clientes.GetSAVCliente("", "", "", "", "AES", "", ""), "Clave"))
        Assert.Equal("C001,C003", Columna(Clientes.GetSAVCliente("", "", "", "", "", "", "VEND01"), "Clave"))
        Assert.Equal("C003", Columna(Clientes.GetSAVCliente("", "", "", "", "", "(Clave = 'C003')", ""), "Clave"))
        Assert.Equal(500.0, CDbl(Clientes.GetSAVSaldo("C002").Tables(0).Rows(0)("CreditoDisponible")), 2)
    End Sub

    <Fact>
    Public Sub FacturasFiltrosTotalesYDetalle()
        Dim Facturas As New BRSAVFactC
        ' The last argument selects the series: invoice 501 exists in series A and not in B.
        Assert.Equal("501", Columna(Facturas.GetSAVFactC("501", "", "", "", "", "", "", "TODOS", "", "", "A"), "NumFac"))
        Assert.Equal("", Columna(Facturas.GetSAVFactC("501", "", "", "", "", "", "", "TODOS", "", "", "B"), "NumFac"))
        Assert.Equal("501", Columna(Facturas.GetSAVFactC("500", "502", "C001", "C002", "ABARROTES", "01/03/2025", "31/03/2025", "VIGENTE", "", "VEND", ""), "NumFac"))
        Assert.Equal("", Columna(Facturas.GetSAVFactC("", "", "", "", "", "01/04/2025", "", "TODOS", "", "", ""), "NumFac"))
        ' The client filter for C002 is expected to find no invoices.
        Assert.Equal("", Columna(Facturas.GetSAVFactC("", "", "", "", "", "", "", "TODOS", ObjGlobales.ConstruyeClienteF("C002"), "", ""), "NumFac"))

        ' Client C001 in series A has one invoice: IVA 68.8 is 16% of the 430 subtotal, and 430 +
        ' 68.8 = 498.8.
        Dim Totales As DataRow = Facturas.GetSAVFactCTotales("", "", "", "", "TODOS", ObjGlobales.ConstruyeClienteF("C001"), "", "A").Tables(0).Rows(0)
        Assert.Equal(1, CInt(Totales("NumRows")))
        Assert.Equal(430.0, CDbl(Totales("SubTotal")), 2)
        Assert.Equal(68.8, CDbl(Totales("IVA")), 2)
        Assert.Equal(498.8, CDbl(Totales("Total")), 2)

        Assert.Equal(2, New BRSAVFactD().GetSAVFactD("A", "501").Tables(0).Rows.Count)
        Assert.Equal("FA501.pdf", New BRSAVFactCFD().GetSAVFactCFD("A", "501").Tables(0).Rows(0)("NombreCFD"))
    End Sub

    <Fact>
    Public Sub FolioConsultaYListas()
        Dim Folio As Integer = ObjGlobales.SiguienteFolio("FolioPedido")
        Assert.True(Folio > 1010)
        ' Folios come out consecutive. Eighty calls in parallel must each get a different number,
        ' so two concurrent calls can never share a folio. A name that is not a folio is expected
        ' to throw.
        Assert.Equal(Folio + 1, ObjGlobales.SiguienteFolio("FolioPedido"))
        Dim Folios As New Concurrent.ConcurrentBag(Of Integer)
        Threading.Tasks.Parallel.For(0, 80, Sub(i) Folios.Add(ObjGlobales.SiguienteFolio("FolioPedido")))
        Assert.Equal(80, Folios.Distinct().Count())
        Assert.ThrowsAny(Of Exception)(Function() ObjGlobales.SiguienteFolio("NoEsFolio"))
        Assert.Equal("MARIA LOPEZ SALINAS", ObjGlobales.LookupTabla("SAVVendedor", "Nombre", "Vendedor = 'VEND02'"))

        Dim Lista As New DropDownList
        ObjGlobales.ListaTabla("", Lista, "SAVVendedor", "Vendedor", "", "Selecciona", True)
        Assert.Equal({"Todos", "Selecciona", "VEND01", "VEND02", "VEND03"}, Lista.Items.Cast(Of ListItem).Select(Function(i) i.Text).ToArray())
        Lista = New DropDownList
        ' The current value "VEND02" is given, so the list is expected to open with that value in
        ' place of the placeholder. The filter removes VEND03, leaving VEND01 and VEND02.
        ObjGlobales.ListaTabla("VEND02", Lista, "SAVVendedor", "Vendedor", "Vendedor <> 'VEND03'", "Selecciona")
        Assert.Equal({"VEND02", "VEND01", "VEND02"}, Lista.Items.Cast(Of ListItem).Select(Function(i) i.Text).ToArray())
    End Sub

    <Fact>
    Public Sub TableAdapterTipadoIdaYVuelta()
        Dim Adaptador As New SAVFactDTableAdapter
        Dim Tabla As taFactD.SAVFactDDataTable = Adaptador.GetData()
        Dim Nueva As taFactD.SAVFactDRow = Tabla.NewSAVFactDRow()
        ' The new row copies every field of the first row and changes only Producto and Cantidad,
        ' so its key differs from that row by product alone. Update is expected to insert exactly
        ' one row.
        Nueva.ItemArray = Tabla.Rows(0).ItemArray
        Nueva.Producto = "P005"
        Nueva.Cantidad = 7
        Tabla.AddSAVFactDRow(Nueva)
        Assert.Equal(1, Adaptador.Update(Tabla))

        Tabla = Adaptador.GetData()
        Dim Leida As taFactD.SAVFactDRow = Tabla.First(Function(r) r.Producto = "P005")
        Assert.Equal(7D, Leida.Cantidad)
        ' Changing Cantidad on a row read back and calling Update is expected to change one row; a
        ' second read must show 9.
        Leida.Cantidad = 9
        Assert.Equal(1, Adaptador.Update(Leida))
        Assert.Equal(9D, Adaptador.GetData().First(Function(r) r.Producto = "P005").Cantidad)

        ' The row is deleted through its key fields (Serie, NumFac, Producto and Talla), which
        ' removes one row, and no P005 row remains afterwards.
        Assert.Equal(1, Adaptador.Delete(Leida.Serie, Leida.NumFac, "P005", Leida.Talla))
        Assert.DoesNotContain(Adaptador.GetData(), Function(r) r.Producto = "P005")
    End Sub
End Class
