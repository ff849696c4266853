' Forwards Factura queries to a fresh BASAVFactC on each call, returns its DataSet as it comes
' back, and rethrows any exception. Every filter is a string passed through in the same order
' without checks, so blank or malformed values reach BASAVFactC unchanged.
Imports System.Data

Public Class BRSAVFactC
    Private ObjGlobales As New Globales

    Public Function GetSAVFactC(ByVal FacturaDesde As String, ByVal FacturaHasta As String, ByVal ClienteDesde As String, ByVal ClienteHasta As String, _
                                  ByVal Empresa As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal Estatus As String, ByVal FiltroCliente As String, _
                                  ByVal Vendedor As String, ByVal Serie As String) As DataSet
        Try
            Dim BASAVFactC As New BASAVFactC
            GetSAVFactC = BASAVFactC.GetSAVFactC(FacturaDesde, FacturaHasta, ClienteDesde, ClienteHasta, Empresa, FechaDesde, FechaHasta, Estatus, FiltroCliente, Vendedor, Serie)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' The totals query takes no ClienteDesde, ClienteHasta or Empresa arguments. Those filters,
    ''' which GetSAVFactC accepts, therefore never reach the totals.
    ''' </summary>
    Public Function GetSAVFactCTotales(ByVal FacturaDesde As String, ByVal FacturaHasta As String, ByVal FechaDesde As String, _
                                       ByVal FechaHasta As String, ByVal Estatus As String, ByVal FiltroCliente As String, _
                                       ByVal Vendedor As String, ByVal Serie As String) As DataSet
        Try
            Dim BASAVFactC As New BASAVFactC
            GetSAVFactCTotales = BASAVFactC.GetSAVFactCTotales(FacturaDesde, FacturaHasta, FechaDesde, FechaHasta, Estatus, FiltroCliente, Vendedor, Serie)
        Catch excp As Exception
            Throw excp
        End Try
    End Function
End Class
