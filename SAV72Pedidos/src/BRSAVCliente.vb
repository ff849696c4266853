' Passes client queries straight through to a new BASAVCliente created for each call and returns
' its DataSet unchanged. Any exception is caught and rethrown to the caller, and no state is kept
' between calls.
Imports System.Data

Public Class BRSAVCliente

    Public Function GetSAVCliente(ByVal ClaveDesde As String, ByVal ClaveHasta As String, ByVal Empresa As String, _
                                  ByVal Contacto As String, ByVal RFC As String, ByVal FiltroCliente As String, ByVal Vendedor As String) As DataSet
        Try
            Dim BASAVCliente As New BASAVCliente
            GetSAVCliente = BASAVCliente.GetSAVCliente(ClaveDesde, ClaveHasta, Empresa, Contacto, RFC, FiltroCliente, Vendedor)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function GetSAVSaldo(ByVal Cliente As String) As DataSet
        Try
            Dim BASAVCliente As New BASAVCliente
            ' GetSAVSaldo forwards to BASAVCliente.GetSaldo, which has a different name from this
            ' method.
            GetSAVSaldo = BASAVCliente.GetSaldo(Cliente)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

End Class
