' Forwards NumPed-keyed reads, DataRow inserts and deletes to a new BASAVPedD for each call.
' Results are returned unchanged and any exception is rethrown.
Imports System.Data

Public Class BRSAVPedD
    Private ObjGlobales As New Globales

    Public Function GetSAVPedD(ByVal NumPed As String) As DataSet
        Try
            Dim BASAVPedD As New BASAVPedD
            GetSAVPedD = BASAVPedD.GetSAVPedD(NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function InsertarRegistro(ByVal Data_Row As System.Data.DataRow, ByVal NumPed As String) As Boolean
        Try
            Dim BASAVPedD As New BASAVPedD
            InsertarRegistro = BASAVPedD.InsertarRegistro(Data_Row, NumPed)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Takes both NumPed and Producto, whereas BRSAVPedC.BorrarRegistro takes NumPed alone.
    ''' </summary>
    Public Function BorrarRegistro(ByVal NumPed As String, ByVal Producto As String) As Boolean
        Try
            Dim BASAVPedD As New BASAVPedD
            BorrarRegistro = BASAVPedD.BorrarRegistro(NumPed, Producto)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

End Class
