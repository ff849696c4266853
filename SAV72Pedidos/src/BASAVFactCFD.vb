' Fetches SAVFactCFD rows, including the XML column, for an optional series and invoice number,
' and returns them as a DataSet through SAV72Conexion.GetData.
Imports SAV72Pedidos.SAV72Conexion

Public Class BASAVFactCFD
    Private Data_Set As DataSet

    Private sSQL As String = ""
    Private Where1 As String = ""
    Dim objGlobales As New Globales

    Public Function GetSAVFactCFD(ByVal Serie As String, ByVal Factura As String) As DataSet
        Try
            Dim clsSAVGen As New SAV72Conexion
            sSQL = " Select SerieCFD, FacturaCFD, IsNull(CFDXML,'') As Xml, NombreCFD From SAVFactCFD " : Where1 = ""

            ' Each filter is prefixed with And, and an empty argument adds no filter. Single
            ' quotes are doubled so the value stays inside the SQL literal.
            If Serie > "" Then ' si trajo algo
                Where1 = Where1 & "And Serie = '" & Serie.Replace("'", "''") & "'"
            End If

            If Factura > "" Then ' si trajo algo
                Where1 = Where1 & "And NumFac = '" & Factura.Replace("'", "''") & "'"
            End If

            If Where1 > "" Then
                ' Remove(0, 3) strips the leading And, so "And Serie = 'A'" becomes " Serie =
                ' 'A'".
                sSQL = sSQL & " Where " & Where1.Remove(0, 3)
            End If


            Data_Set = clsSAVGen.GetData(sSQL)
            Return Data_Set
        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVFactCFD::GetSAVFactCFD::" & ex.Message)
        End Try
    End Function

End Class
