' Looks up data by Serie and Factura through a new BASAVFactCFD, returns its DataSet unchanged,
' and rethrows any exception.
Imports System.Data

Public Class BRSAVFactCFD
    Private ObjGlobales As New Globales

    Public Function GetSAVFactCFD(ByVal Serie As String, ByVal Factura As String) As DataSet
        Try
            Dim BASAVFactCFD As New BASAVFactCFD
            GetSAVFactCFD = BASAVFactCFD.GetSAVFactCFD(Serie, Factura)
        Catch excp As Exception
            Throw excp
        End Try
    End Function
End Class
