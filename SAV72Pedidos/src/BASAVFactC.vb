Imports System.Data.SqlClient

''' <summary>
''' Reads SAVFactC, the invoice headers, and their totals.
''' </summary>
Public Class BASAVFactC
    ''' <summary>
    ''' Holds the result of the last query; the public methods set it to Nothing when a query fails.
    ''' </summary>
    Private Data_Set As DataSet
    ''' <summary>
    ''' Accumulates the " And ..." clauses that Consulta turns into the Where text.
    ''' </summary>
    Private Where1 As String = ""
    Private objGlobales As New Globales
    Private objConexion As New SAV72Conexion

    ''' <summary>
    ''' Runs Select Campos From SAVFactC with the filters that are given: FacturaDesde alone picks that
    ''' invoice, with FacturaHasta the range (likewise customers and dates); Empresa and Vendedor by
    ''' prefix; Estatus TODOS is no filter; FiltroCliente is appended as given.
    ''' </summary>
    Private Function Consulta(ByVal Campos As String, ByVal FacturaDesde As String, ByVal FacturaHasta As String, ByVal ClienteDesde As String, ByVal ClienteHasta As String, _
                              ByVal Empresa As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal Estatus As String, ByVal FiltroCliente As String, _
                              ByVal Vendedor As String, ByVal Serie As String) As DataSet
        ' The adapter is built from a connection string with empty SQL; the command text is set
        ' only once the filter is known.
        Dim da As New SqlDataAdapter("", objConexion.LeeBaseDeDatos(Globales.ConnectionString, objGlobales.ObtieneConstantes("Sistem_Base")))
        With da.SelectCommand.Parameters
            ' Invoices, dates and customers follow the same pattern: Desde alone is an equality,
            ' Desde with Hasta is a closed range, and Hasta alone is an upper bound. For example,
            ' "100" and "150" give NumFac >= 100 And NumFac <= 150.
            If FacturaDesde > "" And FacturaHasta = "" Then Where1 = Where1 & " And NumFac = @FacturaDesde"
            If FacturaDesde > "" And FacturaHasta > "" Then Where1 = Where1 & " And NumFac >= @FacturaDesde"
            ' Invoice and date parameters are added only when they are given, because CInt or
            ' CDate of empty text would throw; a non-numeric number or an unreadable date throws
            ' here and reaches the caller's Catch.
            If FacturaDesde > "" Then .AddWithValue("@FacturaDesde", CInt(FacturaDesde))
            If FacturaHasta > "" Then Where1 = Where1 & " And NumFac <= @FacturaHasta" : .AddWithValue("@FacturaHasta", CInt(FacturaHasta))

            If FechaDesde > "" And FechaHasta = "" Then Where1 = Where1 & " And Fecha = @FechaDesde"
            If FechaDesde > "" And FechaHasta > "" Then Where1 = Where1 & " And Fecha >= @FechaDesde"
            ' .Date drops the time part, so both date bounds are at midnight of the given days.
            If FechaDesde > "" Then .AddWithValue("@FechaDesde", CDate(FechaDesde).Date)
            If FechaHasta > "" Then Where1 = Where1 & " And Fecha <= @FechaHasta" : .AddWithValue("@FechaHasta", CDate(FechaHasta).Date)

            If ClienteDesde > "" And ClienteHasta = "" Then Where1 = Where1 & " And Cliente = @ClienteDesde"
            If ClienteDesde > "" And ClienteHasta > "" Then Where1 = Where1 & " And Cliente >= @ClienteDesde"
            If ClienteHasta > "" Then Where1 = Where1 & " And Cliente <= @ClienteHasta"
            If Empresa > "" Then Where1 = Where1 & " And ClienteNombre Like @Empresa"
            If Estatus.ToUpper <> "TODOS" And Estatus > "" Then Where1 = Where1 & " And Estatus = @Estatus"
            If Vendedor > "" Then Where1 = Where1 & " And Vendedor Like @Vendedor"
            If Serie > "" Then Where1 = Where1 & " And Serie = @Serie"
            If FiltroCliente > "" Then Where1 = Where1 & " And " & FiltroCliente

            ' These parameters are added unconditionally; & "" keeps Nothing out, and the appended
            ' % makes Empresa and Vendedor prefix matches.
            .AddWithValue("@ClienteDesde", ClienteDesde & "")
            .AddWithValue("@ClienteHasta", ClienteHasta & "")
            .AddWithValue("@Empresa", Empresa & "%")
            .AddWithValue("@Estatus", Estatus & "")
            .AddWithValue("@Vendedor", Vendedor & "%")
            .AddWithValue("@Serie", Serie & "")
        End With
        ' Remove(0, 4) strips the leading " And", so the Where clause starts with the first
        ' condition.
        da.SelectCommand.CommandText = "Select " & Campos & " From SAVFactC" & If(Where1 > "", " Where " & Where1.Remove(0, 4), "")
        Data_Set = New DataSet
        da.Fill(Data_Set)
        Return Data_Set
    End Function

    Public Function GetSAVFactC(ByVal FacturaDesde As String, ByVal FacturaHasta As String, ByVal ClienteDesde As String, ByVal ClienteHasta As String, _
                                ByVal Empresa As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal Estatus As String, ByVal FiltroCliente As String, _
                                ByVal Vendedor As String, ByVal Serie As String) As DataSet
        Try
            ' Campos "*" returns the whole invoice header rows.
            Return Consulta("*", FacturaDesde, FacturaHasta, ClienteDesde, ClienteHasta, Empresa, FechaDesde, FechaHasta, Estatus, FiltroCliente, Vendedor, Serie)
        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVFactC::GetSAVFactC::" & ex.Message)
        End Try
    End Function

    Public Function GetSAVFactCTotales(ByVal FacturaDesde As String, ByVal FacturaHasta As String, ByVal FechaDesde As String, ByVal FechaHasta As String, _
                                       ByVal Estatus As String, ByVal FiltroCliente As String, ByVal Vendedor As String, ByVal Serie As String) As DataSet
        Try
            ' Empty customer and company arguments add no clauses, so those filters are off. With
            ' no matching rows the sums come back NULL and NumRows comes back 0.
            Return Consulta("Sum(SubTotal2) As SubTotal, Sum(Iva) As IVA, Sum(Total) As Total, Count(*) As NumRows", _
                            FacturaDesde, FacturaHasta, "", "", "", FechaDesde, FechaHasta, Estatus, FiltroCliente, Vendedor, Serie)
        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVFactC::GetSAVFactCTotales::" & ex.Message)
        End Try
    End Function
End Class
