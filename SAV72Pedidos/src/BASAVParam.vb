' Reads the SAVParam table through SAV72Conexion.GetData and returns it as a DataSet, rethrowing
' any failure with the class and method name in front of the message.
Imports SAV72Pedidos.SAV72Conexion

Public Class BASAVParam
    Private Data_Set As DataSet

    Private sSQL As String = ""
    Private Where1 As String = ""
    Dim objGlobales As New Globales

    Public Function GetSAVParam() As DataSet
        Try
            Dim clsSAV As New SAV72Conexion
            sSQL = sSQL & " Select * From SAVParam "


            If Where1 > "" Then
                sSQL = sSQL & " Where " & Where1.Remove(0, 3)
            End If


            Data_Set = clsSAV.GetData(sSQL)
            Return Data_Set
        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVParam::GetSAVParam::" & ex.Message)
        End Try
    End Function
End Class
