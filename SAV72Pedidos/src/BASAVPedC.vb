Imports CAppDllValidaUsuario_CSharp_Delphi
Imports System.Data.SqlClient
Imports ApacheFop.FOUserAgent
Imports ApacheFop.PrintTransform


''' <summary>
''' Reads, filters, inserts, edits, deletes and re-totals rows of the SAVPedC table; BorrarRegistro
''' and ActualizaTotales also work on the SAVPedD rows that share the same NumPed. Every public
''' method wraps any exception in a new one prefixed with the class and method text.
''' </summary>
Public Class BASAVPedC
    ''' <summary>
    ''' Holds the DataSet from the most recent query or edit; each method that uses it overwrites
    ''' it, so it never carries state from one call to the next.
    ''' </summary>
    Private Data_Set As DataSet
    ''' <summary>
    ''' sSQL and Where1 are rebuilt from scratch at the start of each query method, so after a call
    ''' they only reflect that call's statement.
    ''' </summary>
    Private sSQL As String = "" : Private Where1 As String = ""
    ''' <summary>
    ''' Supplies date formatting for SQL text, constant lookup and logging used by several methods
    ''' below.
    ''' </summary>
    Private objGlobales As New Globales

    ''' <summary>
    ''' Turns caller text into a numeric literal that is independent of the machine's regional
    ''' settings, so it can be concatenated into SQL.
    ''' </summary>
    Private Function NumeroSql(ByVal Valor As String) As String
        ' NumberStyles.Number accepts surrounding spaces, a sign, thousands commas and a dot
        ' decimal, so " 1,250.50" parses to 1250.50; text that is not a number throws
        ' FormatException, which the calling method wraps in its own error message.
        Dim Numero As Decimal = Decimal.Parse(Valor.Trim, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture)
        ' Invariant output always uses a dot and no grouping, and Decimal keeps the parsed scale,
        ' so 1250.50 is written as "1250.50".
        Return Numero.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Regresa todos los Pedidos con el estatus requicitado
    ''' </summary>
    Public Function GetSAVPedC(ByVal NumPedDesde As String, Optional ByVal NumPedHasta As String = "", Optional ByVal FechaDesde As String = "", Optional ByVal FechaHasta As String = "", Optional ByVal ClienteDesde As String = "", Optional ByVal ClienteHasta As String = "", Optional ByVal Empresa As String = "", Optional ByVal Estatus As String = "", Optional ByVal Autorizado As String = "", Optional ByVal Procesada As String = "", Optional ByVal Cerrado As String = "", Optional ByVal Estatus2 As String = "", Optional ByVal FiltroCliente As String = "", Optional ByVal Vendedor As String = "") As DataSet
        ' Every filter is optional: an empty string skips it, and in Visual Basic Nothing compares
        ' equal to "", so it is skipped too where only the > "" test is applied.
        Try
            Dim con As New SAV72Conexion
            ' Where1 collects conditions that each begin with " And"; the leading one is stripped
            ' before the WHERE clause is appended.
            sSQL = " Select * From SAVPedC " : Where1 = ""

            ' The Desde/Hasta pairs share one rule: Desde alone means equality, both mean Desde <=
            ' x <= Hasta, Hasta alone means x <= Hasta. For example NumPedDesde "10" and
            ' NumPedHasta "20" give NumPed >= 10 And NumPed <= 20.
            If NumPedDesde > "" And NumPedHasta = "" Then Where1 = Where1 & " And NumPed = " & NumeroSql(NumPedDesde)
            If NumPedDesde > "" And NumPedHasta > "" Then Where1 = Where1 & " And NumPed >= " & NumeroSql(NumPedDesde)
            ' This line runs whether or not NumPedDesde was given, which is what produces the
            ' upper bound in both the range case and the Hasta-only case.
            If NumPedHasta > "" Then Where1 = Where1 & " And NumPed <= " & NumeroSql(NumPedHasta)

            ' CDate parses the text with the current culture, so the caller's date string must
            ' match the regional format; the value is then rendered by objGlobales.FechaEngSql and
            ' quoted as a SQL literal.
            If FechaDesde > "" And FechaHasta = "" Then Where1 = Where1 & " And Fecha = '" & objGlobales.FechaEngSql(CDate(FechaDesde)) & "'"
            If FechaDesde > "" And FechaHasta > "" Then Where1 = Where1 & " And Fecha >= '" & objGlobales.FechaEngSql(CDate(FechaDesde)) & "'"
            If FechaHasta > "" Then Where1 = Where1 & " And Fecha <= '" & objGlobales.FechaEngSql(CDate(FechaHasta)) & "'"

            ' Cliente is compared as quoted text, so the range is ordered by string collation;
            ' doubling single quotes keeps a name such as O'Brien inside the literal.
            If ClienteDesde > "" And ClienteHasta = "" Then Where1 = Where1 & " And Cliente = '" & ClienteDesde.Replace("'", "''") & "'"
            If ClienteDesde > "" And ClienteHasta > "" Then Where1 = Where1 & " And Cliente >= '" & ClienteDesde.Replace("'", "''") & "'"
            If ClienteHasta > "" Then Where1 = Where1 & " And Cliente <= '" & ClienteHasta.Replace("'", "''") & "'"

            ' Prefix match: Empresa "ACME" becomes Like 'ACME%'. Characters such as % or _ typed
            ' by the caller keep their LIKE meaning.
            If Empresa > "" Then Where1 = Where1 & " And ClienteNombre Like '" & Empresa.Replace("'", "''") & "%'"

            If Estatus.ToUpper <> "TODOS" And Estatus > "" Then Where1 = Where1 & " And Estatus = '" & Estatus.Replace("'", "''") & "'"
            ' Estatus2 is inserted as a complete SQL condition with no quoting, so the caller must
            ' pass valid SQL such as a column comparison.
            If Estatus2 > "" Then Where1 = Where1 & " And " & Estatus2
            ' Autorizado and Procesada go through NumeroSql, so they must be numeric text like "1"
            ' or "0"; other text makes the call throw.
            If Autorizado > "" Then Where1 = Where1 & " And Autorizado = " & NumeroSql(Autorizado)
            If Procesada > "" Then Where1 = Where1 & " And Procesada = " & NumeroSql(Procesada)
            If Vendedor > "" Then Where1 = Where1 & " And Vendedor Like '" & Vendedor.Replace("'", "''") & "%'"
            If Cerrado.ToUpper <> "TODOS" And Cerrado > "" Then
                If Cerrado.ToUpper = "SI" Then
                    Where1 = Where1 & " And Cerrado = 1"
                Else
                    Where1 = Where1 & " And Cerrado = 0"
                End If
            End If

            ' Like Estatus2, FiltroCliente is appended verbatim as a full SQL condition.
            If FiltroCliente > "" Then Where1 = Where1 & " And " & FiltroCliente

            ' Remove(0, 4) drops the first " And", leaving a leading space. For example, " And
            ' NumPed = 5 And Autorizado = 1" becomes "Where  NumPed = 5 And Autorizado = 1". With
            ' no filters the whole table is selected.
            If Where1 > "" Then sSQL = sSQL & " Where " & Where1.Remove(0, 4)
            Data_Set = con.GetData(sSQL)
            Return Data_Set
        Catch myerror As Exception
            ' Data_Set is cleared so a failed query does not leave an earlier result in the field.
            Data_Set = Nothing
            Throw New Exception("BASAVPedC::GetSAVPedC::" & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Regresa los totales de los Pedidos con el estatus requicitado
    ''' </summary>
    Public Function GetSAVPedCTotales(ByVal NumPedDesde As String, ByVal NumPedHasta As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal ClienteDesde As String, ByVal ClienteHasta As String, ByVal Empresa As String, ByVal Estatus As String, ByVal Autorizado As String, ByVal Procesada As String, ByVal Cerrado As String, ByVal Estatus2 As String, ByVal FiltroCliente As String, ByVal Vendedor As String) As DataSet
        Try
            Dim con As New SAV72Conexion
            ' Returns one aggregate row. With no matching orders, SQL gives NumRows 0 and NULL
            ' sums, so callers must handle DBNull.
            sSQL = " Select Sum(SubTotal2) As SubTotal, Sum(IVA) As IVA, Sum(Total) As Total, Count(*) As NumRows From SAVPedC " : Where1 = ""

            ' The filter block below repeats GetSAVPedC exactly, so the totals match the listed
            ' rows; a change to one method's filters must be copied to the other. Unlike that
            ' method, all parameters here are required.
            If NumPedDesde > "" And NumPedHasta = "" Then Where1 = Where1 & " And NumPed = " & NumeroSql(NumPedDesde)
            If NumPedDesde > "" And NumPedHasta > "" Then Where1 = Where1 & " And NumPed >= " & NumeroSql(NumPedDesde)
            If NumPedHasta > "" Then Where1 = Where1 & " And NumPed <= " & NumeroSql(NumPedHasta)

            If FechaDesde > "" And FechaHasta = "" Then Where1 = Where1 & " And Fecha = '" & objGlobales.FechaEngSql(CDate(FechaDesde)) & "'"
            If FechaDesde > "" And FechaHasta > "" Then Where1 = Where1 & " And Fecha >= '" & objGlobales.FechaEngSql(CDate(FechaDesde)) & "'"
            If FechaHasta > "" Then Where1 = Where1 & " And Fecha <= '" & objGlobales.FechaEngSql(CDate(FechaHasta)) & "'"

            If ClienteDesde > "" And ClienteHasta = "" Then Where1 = Where1 & " And Cliente = '" & ClienteDesde.Replace("'", "''") & "'"
            If ClienteDesde > "" And ClienteHasta > "" Then Where1 = Where1 & " And Cliente >= '" & ClienteDesde.Replace("'", "''") & "'"
            If ClienteHasta > "" Then Where1 = Where1 & " And Cliente <= '" & ClienteHasta.Replace("'", "''") & "'"

            If Empresa > "" Then Where1 = Where1 & " And ClienteNombre Like '" & Empresa.Replace("'", "''") & "%'"

            If Estatus.ToUpper <> "TODOS" And Estatus > "" Then Where1 = Where1 & " And Estatus = '" & Estatus.Replace("'", "''") & "'"
            If Estatus2 > "" Then Where1 = Where1 & " And " & Estatus2
            If Autorizado > "" Then Where1 = Where1 & " And Autorizado = " & NumeroSql(Autorizado)
            If Procesada > "" Then Where1 = Where1 & " And Procesada = " & NumeroSql(Procesada)
            If Vendedor > "" Then Where1 = Where1 & " And Vendedor Like '" & Vendedor.Replace("'", "''") & "%'"
            If Cerrado.ToUpper <> "TODOS" And Cerrado > "" Then
                If Cerrado.ToUpper = "SI" Then
                    Where1 = Where1 & " And Cerrado = 1"
                Else
                    Where1 = Where1 & " And Cerrado = 0"
                End If
            End If

            If FiltroCliente > "" Then Where1 = Where1 & " And " & FiltroCliente

            ' The same " And" stripping as in GetSAVPedC builds the WHERE clause.
            If Where1 > "" Then sSQL = sSQL & " Where " & Where1.Remove(0, 4)
            Data_Set = con.GetData(sSQL)
            Return Data_Set
        Catch myerror As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVPedC::GetSAVPedCTotales::" & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Actualiza un registro de Pedido por Numero de Pedido
    ''' </summary>
    ''' <param name="Data_Row">Row con la nueva Informacion a Actualizar</param>
    ''' <param name="NumPed">Número de Pedido que se actualizara</param>
    Public Function EditarRegistro(ByVal Data_Row As DataRow, ByVal NumPed As String) As Boolean
        ' Declared outside Try so the Finally block can close it even when the fill or update
        ' throws.
        Dim cn As SqlConnection = Nothing
        Try
            Dim objConexion As New SAV72Conexion

            ' NumPed is sent as a parameter, not concatenated. SqlCommandBuilder derives its
            ' UPDATE from this SELECT, which requires the result to carry a primary key or unique
            ' column.
            sSQL = "Select * From SAVPedC Where NumPed = @NumPed Order by NumPed"
            ' The connection string comes from objConexion.LeeBaseDeDatos, using a template and
            ' the "Sistem_Base" constant from objGlobales.
            cn = New SqlConnection(objConexion.LeeBaseDeDatos("server=SERVER;uid=USER;pwd=PASSWORD;database=BASE71;Connection Reset=FALSE", objGlobales.ObtieneConstantes("Sistem_Base")))
            Dim cbSql As SqlCommandBuilder
            Data_Set = New DataSet

            cn.Open()
            ' The adapter receives a connection string rather than cn, so it opens and closes its
            ' own connection for Fill and Update.
            Dim da As SqlDataAdapter = New SqlDataAdapter(sSQL, objConexion.LeeBaseDeDatos("server=SERVER;uid=USER;pwd=PASSWORD;database=BASE71;Connection Reset=FALSE", objGlobales.ObtieneConstantes("Sistem_Base")))
            da.SelectCommand.Parameters.AddWithValue("@NumPed", NumPed)
            ' The builder creates the adapter's UPDATE command from the SELECT schema; da.Update
            ' depends on it.
            cbSql = New SqlCommandBuilder(da)
            ' If no order has this NumPed the table is empty, and Rows(0) below throws; that error
            ' is wrapped and rethrown.
            da.Fill(Data_Set, "SAVPedC")

            ' Only the columns assigned here are overwritten. Estatus, Cerrado, Procesada, the
            ' totals and the other unlisted columns keep their stored values. Data_Row must
            ' contain every column named, or DataRow.Item throws ArgumentException.
            Data_Set.Tables("SAVPedC").Rows(0).Item("NumPed") = NumPed
            Data_Set.Tables("SAVPedC").Rows(0).Item("Autorizado") = Data_Row.Item("Autorizado")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Ciudad") = Data_Row.Item("Ciudad")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Cliente") = Data_Row.Item("Cliente")
            Data_Set.Tables("SAVPedC").Rows(0).Item("ClienteNombre") = Data_Row.Item("ClienteNombre")
            Data_Set.Tables("SAVPedC").Rows(0).Item("ClienteProv") = Data_Row.Item("ClienteProv")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Comentario") = Data_Row.Item("Comentario")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Comisionable") = Data_Row.Item("Comisionable")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Condiciones") = Data_Row.Item("Condiciones")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Contacto") = Data_Row.Item("Contacto")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Contrato") = Data_Row.Item("Contrato")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Descuento") = Data_Row.Item("Descuento")
            Data_Set.Tables("SAVPedC").Rows(0).Item("DescuentoIncluido") = Data_Row.Item("DescuentoIncluido")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Email") = Data_Row.Item("Email")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Entregado") = Data_Row.Item("Entregado")
            Data_Set.Tables("SAVPedC").Rows(0).Item("EntregaFecha") = Data_Row.Item("EntregaFecha")
            Data_Set.Tables("SAVPedC").Rows(0).Item("EntregaHora") = Data_Row.Item("EntregaHora")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Entregar") = Data_Row.Item("Entregar")
            Data_Set.Tables("SAVPedC").Rows(0).Item("EntregarLugar") = Data_Row.Item("EntregarLugar")
            Data_Set.Tables("SAVPedC").Rows(0).Item("EnviarA") = Data_Row.Item("EnviarA")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Estado") = Data_Row.Item("Estado")
            Data_Set.Tables("SAVPedC").Rows(0).Item("FacturarA") = Data_Row.Item("FacturarA")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Fecha") = Data_Row.Item("Fecha")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Impresiones") = Data_Row.Item("Impresiones")
            Data_Set.Tables("SAVPedC").Rows(0).Item("LAB") = Data_Row.Item("LAB")
            Data_Set.Tables("SAVPedC").Rows(0).Item("ListaPrecios") = Data_Row.Item("ListaPrecios")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Mensajeria") = Data_Row.Item("Mensajeria")
            Data_Set.Tables("SAVPedC").Rows(0).Item("MensajeriaGenera") = Data_Row.Item("MensajeriaGenera")
            Data_Set.Tables("SAVPedC").Rows(0).Item("MensajeriaGuia") = Data_Row.Item("MensajeriaGuia")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Moneda") = Data_Row.Item("Moneda")
            Data_Set.Tables("SAVPedC").Rows(0).Item("NumPersonas") = Data_Row.Item("NumPersonas")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Observaciones") = Data_Row.Item("Observaciones")
            Data_Set.Tables("SAVPedC").Rows(0).Item("OrdCompra") = Data_Row.Item("OrdCompra")
            Data_Set.Tables("SAVPedC").Rows(0).Item("PagadoMonto") = Data_Row.Item("PagadoMonto")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Paridad") = Data_Row.Item("Paridad")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Plazo") = Data_Row.Item("Plazo")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Recibe") = Data_Row.Item("Recibe")
            Data_Set.Tables("SAVPedC").Rows(0).Item("RecogerFecha") = Data_Row.Item("RecogerFecha")
            Data_Set.Tables("SAVPedC").Rows(0).Item("RecogerHora") = Data_Row.Item("RecogerHora")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Referencia") = Data_Row.Item("Referencia")
            Data_Set.Tables("SAVPedC").Rows(0).Item("ReferenciaEspecial") = Data_Row.Item("ReferenciaEspecial")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Requisicion") = Data_Row.Item("Requisicion")
            Data_Set.Tables("SAVPedC").Rows(0).Item("RFC") = Data_Row.Item("RFC")
            Data_Set.Tables("SAVPedC").Rows(0).Item("ServicioFecha") = Data_Row.Item("ServicioFecha")
            Data_Set.Tables("SAVPedC").Rows(0).Item("TiempoEntrega") = Data_Row.Item("TiempoEntrega")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Tipo") = Data_Row.Item("Tipo")
            Data_Set.Tables("SAVPedC").Rows(0).Item("TipoFactura") = Data_Row.Item("TipoFactura")
            Data_Set.Tables("SAVPedC").Rows(0).Item("TipoPedido") = Data_Row.Item("TipoPedido")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Vendedor") = Data_Row.Item("Vendedor")
            Data_Set.Tables("SAVPedC").Rows(0).Item("ViaEmbarque") = Data_Row.Item("ViaEmbarque")
            Data_Set.Tables("SAVPedC").Rows(0).Item("Capturo") = Data_Row.Item("Capturo")
            Data_Set.Tables("SAVPedC").Rows(0).Item("FechaAlta") = Data_Row.Item("FechaAlta")
            Data_Set.Tables("SAVPedC").Rows(0).Item("FechaAltaHora") = Data_Row.Item("FechaAltaHora")
            Data_Set.Tables("SAVPedC").Rows(0).Item("CapturoCambio") = Data_Row.Item("CapturoCambio")
            Data_Set.Tables("SAVPedC").Rows(0).Item("UltimoCambio") = Data_Row.Item("UltimoCambio")
            Data_Set.Tables("SAVPedC").Rows(0).Item("UltimoCambioHora") = Data_Row.Item("UltimoCambioHora")

            ' Sends the changed row through the generated UPDATE; the row is marked modified by
            ' the assignments above even when a value is unchanged.
            da.Update(Data_Set, "SAVPedC")
            cn.Close()

            Return True
        Catch myerror As Exception
            Throw New Exception("BASAVPedC::InsertaRegistro::" & myerror.Message)
        Finally
            ' Runs on both the success and error paths; closing an already closed SqlConnection
            ' does nothing, so the earlier Close does no harm.
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserta un registro de Pedido con el Numero de Pedido indicado
    ''' </summary>
    ''' <param name="Data_Row">Row con la Informacion a Insertar</param>
    ''' <param name="NumPed">Número de Pedido que se insertara</param>
    Public Function InsertarRegistro(ByVal Data_Row As DataRow, ByVal NumPed As String) As Boolean
        ' ErrInt records the last stage reached, 1 through 4, so the error message tells whether
        ' the select, row creation or update failed.
        Dim ErrInt As String = ""
        Try
            Dim objConexion As New SAV72Conexion

            ErrInt = "1"
            ' The select is used for its schema, giving NewRow the table's real columns;
            ' objConexion.Update later saves the added row through this DataSet.
            Dim dsSql As DataSet = objConexion.SQLSelect("Select * From SAVPedC Where NumPed = '" & NumPed.Replace("'", "''") & "' Order by NumPed", "SAVPedC", Nothing, 0, 0)
            ErrInt = "2"
            ' NewRow only builds a detached row with the table's columns; nothing reaches the
            ' database until Rows.Add and Update.
            Dim drSql As DataRow = dsSql.Tables("SAVPedC").NewRow

            ' Unlike EditarRegistro, the insert also copies the status, totals and inventory
            ' columns. Data_Row must contain every column named, or DataRow.Item throws.
            drSql.Item("NumPed") = NumPed
            drSql.Item("Articulos") = Data_Row.Item("Articulos")
            drSql.Item("Autorizado") = Data_Row.Item("Autorizado")
            drSql.Item("Cerrado") = Data_Row.Item("Cerrado")
            drSql.Item("Ciudad") = Data_Row.Item("Ciudad")
            drSql.Item("Cliente") = Data_Row.Item("Cliente")
            drSql.Item("ClienteNombre") = Data_Row.Item("ClienteNombre")
            drSql.Item("ClienteProv") = Data_Row.Item("ClienteProv")
            drSql.Item("Comentario") = Data_Row.Item("Comentario")
            drSql.Item("Comisionable") = Data_Row.Item("Comisionable")
            drSql.Item("Condiciones") = Data_Row.Item("Condiciones")
            drSql.Item("Contacto") = Data_Row.Item("Contacto")
            drSql.Item("Contrato") = Data_Row.Item("Contrato")
            drSql.Item("Descuento") = Data_Row.Item("Descuento")
            drSql.Item("DescuentoIncluido") = Data_Row.Item("DescuentoIncluido")
            drSql.Item("Email") = Data_Row.Item("Email")
            drSql.Item("Entregado") = Data_Row.Item("Entregado")
            drSql.Item("EntregaFecha") = Data_Row.Item("EntregaFecha")
            drSql.Item("EntregaHora") = Data_Row.Item("EntregaHora")
            drSql.Item("Entregar") = Data_Row.Item("Entregar")
            drSql.Item("EntregarLugar") = Data_Row.Item("EntregarLugar")
            drSql.Item("EnviarA") = Data_Row.Item("EnviarA")
            drSql.Item("Estado") = Data_Row.Item("Estado")
            drSql.Item("Estatus") = Data_Row.Item("Estatus")
            drSql.Item("FacturarA") = Data_Row.Item("FacturarA")
            drSql.Item("Fecha") = Data_Row.Item("Fecha")
            drSql.Item("Impresiones") = Data_Row.Item("Impresiones")
            drSql.Item("Iva") = Data_Row.Item("Iva")
            drSql.Item("LAB") = Data_Row.Item("LAB")
            drSql.Item("ListaPrecios") = Data_Row.Item("ListaPrecios")
            drSql.Item("Mensajeria") = Data_Row.Item("Mensajeria")
            drSql.Item("MensajeriaGenera") = Data_Row.Item("MensajeriaGenera")
            drSql.Item("MensajeriaGuia") = Data_Row.Item("MensajeriaGuia")
            drSql.Item("Moneda") = Data_Row.Item("Moneda")
            drSql.Item("NumPersonas") = Data_Row.Item("NumPersonas")
            drSql.Item("Observaciones") = Data_Row.Item("Observaciones")
            drSql.Item("OrdCompra") = Data_Row.Item("OrdCompra")
            drSql.Item("PagadoMonto") = Data_Row.Item("PagadoMonto")
            drSql.Item("Paridad") = Data_Row.Item("Paridad")
            drSql.Item("Partidas") = Data_Row.Item("Partidas")
            drSql.Item("PartidasMovInv") = Data_Row.Item("PartidasMovInv")
            drSql.Item("Plazo") = Data_Row.Item("Plazo")
            drSql.Item("Procesada") = Data_Row.Item("Procesada")
            drSql.Item("Recibe") = Data_Row.Item("Recibe")
            drSql.Item("RecogerFecha") = Data_Row.Item("RecogerFecha")
            drSql.Item("RecogerHora") = Data_Row.Item("RecogerHora")
            drSql.Item("Referencia") = Data_Row.Item("Referencia")
            drSql.Item("ReferenciaEspecial") = Data_Row.Item("ReferenciaEspecial")
            drSql.Item("Requisicion") = Data_Row.Item("Requisicion")
            drSql.Item("RFC") = Data_Row.Item("RFC")
            drSql.Item("ServicioFecha") = Data_Row.Item("ServicioFecha")
            drSql.Item("SubTotal1") = Data_Row.Item("SubTotal1")
            drSql.Item("SubTotal2") = Data_Row.Item("SubTotal2")
            drSql.Item("TiempoEntrega") = Data_Row.Item("TiempoEntrega")
            drSql.Item("Tipo") = Data_Row.Item("Tipo")
            drSql.Item("TipoFactura") = Data_Row.Item("TipoFactura")
            drSql.Item("TipoPedido") = Data_Row.Item("TipoPedido")
            drSql.Item("Total") = Data_Row.Item("Total")
            drSql.Item("IEPS") = Data_Row.Item("IEPS")
            drSql.Item("Revisado") = Data_Row.Item("Revisado")
            drSql.Item("Vendedor") = Data_Row.Item("Vendedor")
            drSql.Item("ViaEmbarque") = Data_Row.Item("ViaEmbarque")
            drSql.Item("Capturo") = Data_Row.Item("Capturo")
            drSql.Item("FechaAlta") = Data_Row.Item("FechaAlta")
            drSql.Item("FechaAltaHora") = Data_Row.Item("FechaAltaHora")
            drSql.Item("CapturoCambio") = Data_Row.Item("CapturoCambio")
            drSql.Item("UltimoCambio") = Data_Row.Item("UltimoCambio")
            drSql.Item("UltimoCambioHora") = Data_Row.Item("UltimoCambioHora")
            drSql.Item("Solicitado") = Data_Row.Item("Solicitado")

            drSql.Item("Afectacion") = Data_Row.Item("Afectacion")
            drSql.Item("AlmacenApartado") = Data_Row.Item("AlmacenApartado")
            drSql.Item("Seleccionado") = Data_Row.Item("Seleccionado")

            drSql.Item("Envio") = Data_Row.Item("Envio")
            drSql.Item("TipoEnvio") = Data_Row.Item("TipoEnvio")

            drSql.Item("EmbarqueUnidad") = Data_Row.Item("EmbarqueUnidad")

            ' Adding the row marks it Added, so the following Update issues an INSERT for it.
            dsSql.Tables("SAVPedC").Rows.Add(drSql)
            ErrInt = "3"
            ' If NumPed already exists in the table, the database rejects the insert here and
            ' ErrInt "3" appears in the message.
            objConexion.Update(dsSql, "SAVPedC")
            ErrInt = "4"
            Return True
        Catch myerror As Exception
            ' The message uses "InsertaRegistro" and includes the stage number, for example
            ' "ErrorInt:3" for a failed save.
            Throw New Exception("BASAVPedC::InsertaRegistro:: ErrorInt:" & ErrInt & ". " & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Borra un Pedido y sus partidas por Numero de Pedido
    ''' </summary>
    ''' <param name="NumPed">Num de Pedido a borrar</param>
    Public Function BorrarRegistro(ByVal NumPed As String) As Boolean
        Try
            Dim objConexion As New SAV72Conexion
            ' Removes the header, then its detail lines in SAVPedD, as two separate statements
            ' matched on NumPed as quoted text. The method returns True even if no rows matched.
            objConexion.Procc("Delete SAVPedC Where NumPed = '" & NumPed.Replace("'", "''") & "'")
            objConexion.Procc("Delete SAVPedD Where NumPed = '" & NumPed.Replace("'", "''") & "'")
            Return True
        Catch myerror As Exception
            Throw New Exception("BASAVPedC::BorraRegistro::" & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calcula los totales para el pedido seleccionado
    ''' </summary>
    Public Function ActualizaTotales(ByVal NumPed As String) As Boolean
        Try
            Dim objConexion As New SAV72Conexion
            Dim ds As DataSet
            ' Sums the SAVPedD lines of one order. Example line: Cantidad 2, Precio 100, PorcDesc
            ' 10, PorcDesc2 5, IEPSPorc 0, PorcIva 16 gives TotalSIva 2*100*0.9*0.95 = 171,
            ' TotalIva 171*0.16 = 27.36 and TotalCIva 171*1.16 = 198.36. TotalIeps applies only
            ' PorcDesc: with IEPSPorc 8 it would be (200-20)*0.08 = 14.4. With no lines, IsNull
            ' makes every value 0.
            Dim sSql As String = "Select IsNull(Count(*),0) As Partidas, IsNull(Sum(Cantidad),0) As Articulos, IsNull(Sum(Cantidad * (Precio * (1-PorcDesc/100) * (1-PorcDesc2/100))),0) As TotalSIva, IsNull(Sum(((Cantidad*Precio)-(Cantidad*(Precio)*(PorcDesc/100)))*(IEPSPorc/100)),0) AS TotalIeps, IsNull(Sum((Cantidad * (Precio * (1-PorcDesc/100) * (1-PorcDesc2/100))) * (1+IEPSPorc/100) * (PorcIva / 100)),0) As TotalIva, IsNull(Sum((Cantidad * (Precio * (1-PorcDesc/100) * (1-PorcDesc2/100))) *(1+IEPSPorc/100)*(1+PorcIva/100)),0) As TotalCIva From SAVPedD Where NumPed = '" & NumPed.Replace("'", "''") & "'"
            ds = objConexion.SQLSelect(sSql, "SAVPedD", Nothing, 0, 0)
            ' SubTotal1 and SubTotal2 both receive TotalSIva. Values are concatenated with
            ' ToString, so they become SQL numbers only when the current culture uses a dot
            ' decimal.
            sSql = "Update SAVPedC Set Articulos = " & ds.Tables(0).Rows(0).Item("Articulos").ToString & ", Partidas = " & ds.Tables(0).Rows(0).Item("Partidas").ToString & ", " & _
                " SubTotal1 = " & ds.Tables(0).Rows(0).Item("TotalSIva").ToString & ", " & _
                " SubTotal2 = " & ds.Tables(0).Rows(0).Item("TotalSIva").ToString & ", " & _
                " Iva = " & ds.Tables(0).Rows(0).Item("TotalIva").ToString & ", " & _
                " Ieps = " & ds.Tables(0).Rows(0).Item("TotalIeps").ToString & ", " & _
                " Total = " & ds.Tables(0).Rows(0).Item("TotalCIva").ToString & " " & _
                " Where NumPed = '" & NumPed.Replace("'", "''") & "'"

            ' Executes the UPDATE built above; the aggregate query always returns one row, so the
            ' totals are rewritten even when the order has no lines.
            If ds.Tables.Count > 0 Then objConexion.UpdateT(sSql)
            Return True
        Catch myerror As Exception
            Throw New Exception("BASAVPedC::ActualizaTotales::" & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Verifica si el Pedido tiene credito disponible
    ''' </summary>
    ''' <param name="NumPed">Numero de Pedido que se consultara</param>
    Public Function GetCreditoDisponible(ByVal NumPed As String) As Boolean
        Try
            Dim con As New SAV72Conexion
            ' Uses a three-character "And" prefix here, so Remove(0, 3) below is the matching
            ' strip.
            sSQL = " Select * From SAVPedC " : Where1 = ""

            ' If NumPed is empty, no WHERE clause is added, and the first row of the whole table
            ' decides the result.
            If NumPed > "" Then Where1 = Where1 & "And NumPed = '" & NumPed.Replace("'", "''") & "'"
            ' "And NumPed = '7'" becomes "Where  NumPed = '7'" after the three characters are
            ' removed.
            If Where1 > "" Then sSQL = sSQL & " Where " & Where1.Remove(0, 3)

            Data_Set = con.GetData(sSQL)
            ' Passes the final query text to objGlobales.Grabalog before the result is read.
            objGlobales.Grabalog(sSQL, "")
            If Data_Set.Tables(0).Rows.Count > 0 Then
                ' The CreditoDisponible value is converted implicitly to Boolean; a NULL there
                ' makes the conversion throw, which is wrapped below. A missing order returns
                ' False.
                Return Data_Set.Tables(0).Rows(0).Item("CreditoDisponible")
            Else
                Return False
            End If
        Catch myerror As Exception
            Throw New Exception("BASAVPedC::GetCreditoDisponible::" & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cambia el estatus de un pedido a Autorizado
    ''' </summary>
    Public Function AutorizarRegistro(ByVal NumPed As String) As Boolean
        Try
            Dim objConexion As New SAV72Conexion
            ' Style 1 formats the date as mm/dd/yy and style 8 formats the time as hh:mi:ss, both
            ' taken from the database server's clock rather than the client's.
            objConexion.Procc("Update SAVPedC Set Autorizado = 1, " & _
                              " AutorizadoFecha = Convert(varchar,GetDate(),1)," & _
                              " AutorizadoHora = Convert(varchar,GetDate(),8)" & _
                              " Where NumPed = '" & NumPed.Replace("'", "''") & "'")
            ' Returns True even when no order matched NumPed.
            Return True
        Catch myerror As Exception
            Throw New Exception("BASAVPedC::AutorizarRegistro::" & myerror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Verifica si un pedido ya fue autorizado
    ''' </summary>
    Public Function GetAutorizado(ByVal NumPed As String) As Boolean
        Try
            Dim con As New SAV72Conexion
            ' The same "And"/Remove(0, 3) pattern as GetCreditoDisponible, reading only the
            ' Autorizado column.
            sSQL = " Select Autorizado From SAVPedC " : Where1 = ""

            If NumPed > "" Then Where1 = Where1 & "And NumPed = '" & NumPed.Replace("'", "''") & "'"
            If Where1 > "" Then sSQL = sSQL & " Where " & Where1.Remove(0, 3)

            Data_Set = con.GetData(sSQL)
            If Data_Set.Tables(0).Rows.Count > 0 Then
                ' Autorizado is converted implicitly to Boolean, so any nonzero value is True. A
                ' NULL throws and is wrapped, and a missing order returns False.
                Return Data_Set.Tables(0).Rows(0).Item("Autorizado")
            Else
                Return False
            End If
        Catch myerror As Exception
            Throw New Exception("BASAVPedC::GetAutorizado::" & myerror.Message)
        End Try
    End Function

End Class
