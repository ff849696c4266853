' Fetches every column of SAVFactD for an optional series and invoice number, building the same
' And-prefixed filter as BASAVFactCFD, and returns the rows as a DataSet.
Imports SAV72Pedidos.SAV72Conexion

Public Class BASAVFactD
    Private Data_Set As DataSet

    Private sSQL As String = ""
    Private Where1 As String = ""
    Dim objGlobales As New Globales

    Public Function GetSAVFactD(ByVal Serie As String, ByVal Factura As String) As DataSet
        Try
            Dim clsSAVGen As New SAV72Conexion
            sSQL = " Select * From SAVFactD " : Where1 = ""

            If Serie > "" Then ' si trajo algo
                ' Doubling single quotes turns a value like O'K into 'O''K', so it stays one
                ' literal.
                Where1 = Where1 & "And Serie = '" & Serie.Replace("'", "''") & "'"
            End If

            If Factura > "" Then ' si trajo algo
                Where1 = Where1 & "And NumFac = '" & Factura.Replace("'", "''") & "'"
            End If

            If Where1 > "" Then
                sSQL = sSQL & " Where " & Where1.Remove(0, 3)
            End If


            Data_Set = clsSAVGen.GetData(sSQL)
            Return Data_Set
        Catch ex As Exception
            ' Clears the stored DataSet and rethrows with the class and method name put before the
            ' original message.
            Data_Set = Nothing
            Throw New Exception("BASAVFactD::GetSAVFactD::" & ex.Message)
        End Try
    End Function
End Class
