' Passes NumPed-keyed queries, totals, inserts, edits, deletes and status lookups through to
' BASAVPedC. A new instance is created for every call, so no state carries over from one call to
' the next. Results come back unchanged, and any exception is caught and rethrown. This class adds
' no sequencing, so the order in which a caller must use these calls is left to that caller and to
' BASAVPedC.
Imports System.Data

Public Class BRSAVPedC
    Private ObjGlobales As New Globales

    ''' <summary>
    ''' Only NumPedDesde is required, and every other filter defaults to an empty string. A caller
    ''' can pass just one NumPed, and the remaining empty strings are forwarded to BASAVPedC as they
    ''' are; BASAVPedC decides what they mean.
    ''' </summary>
    Public Function GetSAVPedC(ByVal NumPedDesde As String, Optional ByVal NumPedHasta As String = "", Optional ByVal FechaDesde As String = "", Optional ByVal FechaHasta As String = "", _
                                  Optional ByVal ClienteDesde As String = "", Optional ByVal ClienteHasta As String = "", Optional ByVal Empresa As String = "", Optional ByVal Estatus As String = "", _
                                  Optional ByVal Autorizado As String = "", Optional ByVal Procesada As String = "", Optional ByVal Cerrado As String = "", Optional ByVal Estatus2 As String = "", _
                                  Optional ByVal FiltroCliente As String = "", Optional ByVal Vendedor As String = "") As DataSet
        Try
            Dim BASAVPedC As New BASAVPedC
            GetSAVPedC = BASAVPedC.GetSAVPedC(NumPedDesde, NumPedHasta, FechaDesde, FechaHasta, ClienteDesde, ClienteHasta, Empresa, Estatus, Autorizado, Procesada, Cerrado, Estatus2, FiltroCliente, Vendedor)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Takes the same fourteen filters in the same order as GetSAVPedC, but all of them are
    ''' required. A caller reusing a GetSAVPedC call here must supply every argument explicitly.
    ''' </summary>
    Public Function GetSAVPedCTotales(ByVal NumPedDesde As String, ByVal NumPedHasta As String, ByVal FechaDesde As String, _
                                       ByVal FechaHasta As String, ByVal ClienteDesde As String, ByVal ClienteHasta As String, ByVal Empresa As String, ByVal Estatus As String, _
                                       ByVal Autorizado As String, ByVal Procesada As String, ByVal Cerrado As String, ByVal Estatus2 As String, ByVal FiltroCliente As String, ByVal Vendedor As String) As DataSet
        Try
            Dim BASAVPedC As New BASAVPedC
            GetSAVPedCTotales = BASAVPedC.GetSAVPedCTotales(NumPedDesde, NumPedHasta, FechaDesde, FechaHasta, ClienteDesde, ClienteHasta, Empresa, Estatus, Autorizado, Procesada, Cerrado, Estatus2, FiltroCliente, Vendedor)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' The DataRow is handed on as given, together with NumPed. The Boolean result is whatever
    ''' BASAVPedC.InsertarRegistro returns.
    ''' </summary>
    Public Function InsertarRegistro(ByVal Data_Row As System.Data.DataRow, ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedC As New BASAVPedC
            InsertarRegistro = BASAVPedC.InsertarRegistro(Data_Row, NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function EditarRegistro(ByVal Data_Row As System.Data.DataRow, ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedC As New BASAVPedC
            EditarRegistro = BASAVPedC.EditarRegistro(Data_Row, NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function ActualizaTotales(ByVal NumPed As String)
        Try
            Dim BASAVPedC As New BASAVPedC
            ActualizaTotales = BASAVPedC.ActualizaTotales(NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Deletes by NumPed alone. BRSAVPedD.BorrarRegistro, which takes NumPed and Producto, is a
    ''' separate call that this method does not invoke.
    ''' </summary>
    Public Function BorrarRegistro(ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedC As New BASAVPedC
            BorrarRegistro = BASAVPedC.BorrarRegistro(NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Returns BASAVPedC's Boolean for the given NumPed. A False result and a thrown exception
    ''' reach the caller as distinct outcomes.
    ''' </summary>
    Public Function GetCreditoDisponible(ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedC As New BASAVPedC
            GetCreditoDisponible = BASAVPedC.GetCreditoDisponible(NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' AutorizarRegistro and GetAutorizado both take only NumPed, and this class never calls one
    ''' before the other. Any check-then-authorise order is up to the caller.
    ''' </summary>
    Public Function AutorizarRegistro(ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedC As New BASAVPedC
            AutorizarRegistro = BASAVPedC.AutorizarRegistro(NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function GetAutorizado(ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedC As New BASAVPedC
            GetAutorizado = BASAVPedC.GetAutorizado(NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

End Class
