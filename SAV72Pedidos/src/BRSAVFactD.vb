' Passes a Serie and Factura pair to a new BASAVFactD, returns its DataSet unchanged, and rethrows
' any exception.
Imports System.Data

Public Class BRSAVFactD
    Private ObjGlobales As New Globales

    Public Function GetSAVFactD(ByVal Serie As String, ByVal Factura As String) As DataSet
        Try
            Dim BASAVFactD As New BASAVFactD
            GetSAVFactD = BASAVFactD.GetSAVFactD(Serie, Factura)
        Catch excp As Exception
            Throw excp
        End Try
    End Function
End Class
