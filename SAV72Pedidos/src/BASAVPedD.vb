' Reads, inserts and deletes order detail lines in the SAVPedD table. Each method opens its own
' SAV72Conexion and builds its SQL text by concatenation, doubling every single quote in text
' parameters so they stay inside the SQL string literal. The query method resets the instance
' fields sSQL and Where1 before each use. Any failure is rethrown as a new Exception whose message
' is prefixed with the class and method name, so callers see an exception rather than a Boolean
' False.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Data
Imports System.Security.Cryptography
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Collections.Generic

Public Class BASAVPedD

    ''' <summary>
    ''' Holds the last query result; it is set to Nothing when a query fails.
    ''' </summary>
    Private Data_Set As DataSet
    Private sSQL As String = ""
    Private Where1 As String = ""

    Dim objGlobales As New Globales

    Public Function GetSAVPedD(ByVal NumPed As String) As DataSet
        Try
            Dim SAV72 As New SAV72Conexion

            ' Filters are gathered in Where1, each one starting with "And", so the first "And" can
            ' be stripped once all filters are added.
            sSQL = " Select * From SAVPedD " : Where1 = ""

            ' An empty NumPed adds no filter, so every detail line is returned.
            If NumPed > "" Then
                Where1 &= "And NumPed = '" & Replace(NumPed, "'", "''") & "'"
            End If

            If Where1 > "" Then
                ' Removing the first three characters drops the leading "And"; for NumPed "P'1"
                ' the query ends " Where  NumPed = 'P''1'".
                sSQL &= " Where " & Where1.Remove(0, 3)

            End If

            Data_Set = SAV72.GetData(sSQL)

            Return Data_Set

        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVPedD::GetSAVPedD::" & ex.Message)
        End Try
    End Function

    Public Function InsertarRegistro(ByVal Data_Row As DataRow, ByVal NumPed As String) As Boolean
        Try
            With objGlobales


                Dim SAV72 As New SAV72Conexion
                Dim Data_Set As DataSet

                ' The select on the same order yields a DataSet whose SAVPedD table carries the
                ' column schema needed by NewRow; the existing rows it loads are left untouched.
                Data_Set = SAV72.SQLSelect("Select * From SAVPedD Where NumPed = '" & Replace(NumPed, "'", "''") & "' Order by NumPed", "SAVPedD", Nothing, 0, 0)

                Dim Data_dRow As DataRow = Data_Set.Tables("SAVPedD").NewRow
                ' NumPed comes from the parameter, not from the source row; every other column is
                ' copied by name, so a source row lacking any of these columns throws.
                Data_dRow("NumPed") = NumPed
                Data_dRow("Producto") = Data_Row("Producto")
                Data_dRow("Talla") = Data_Row("Talla")
                Data_dRow("Nombre") = Data_Row("Nombre")
                Data_dRow("Cliente") = Data_Row("Cliente")
                Data_dRow("Cantidad") = Data_Row("Cantidad")
                Data_dRow("Costo") = Data_Row("Costo")
                Data_dRow("CostoImp") = Data_Row("CostoImp")
                Data_dRow("PorcDesc") = Data_Row("PorcDesc")
                Data_dRow("PorcIva") = Data_Row("PorcIva")
                Data_dRow("Unidad") = Data_Row("Unidad")
                Data_dRow("Precio") = Data_Row("Precio")
                Data_dRow("Unidad2Valor") = Data_Row("Unidad2Valor")
                Data_dRow("Servicio") = Data_Row("Servicio")
                Data_dRow("Registro1") = Data_Row("Registro1")
                Data_dRow("ControlTalla") = Data_Row("ControlTalla")
                Data_dRow("Facturado") = Data_Row("Facturado")
                Data_dRow("Pendiente") = Data_Row("Pendiente")
                Data_dRow("PorcDesc2") = Data_Row("PorcDesc2")
                Data_dRow("Comisionable") = Data_Row("Comisionable")
                Data_dRow("Cancelado") = Data_Row("Cancelado")
                Data_dRow("Modelo") = Data_Row("Modelo")
                Data_dRow("CantidadMR") = Data_Row("CantidadMR")
                Data_dRow("Orden") = Data_Row("Orden")
                Data_dRow("CantidadPiezas") = Data_Row("CantidadPiezas")
                Data_dRow("IEPSPorc") = Data_Row("IEPSPorc")
                Data_dRow("Pedimento") = Data_Row("Pedimento")
                Data_dRow("CantidadSolicitado") = Data_Row("CantidadSolicitado")
                Data_dRow("CantidadPiezasSolicitado") = Data_Row("CantidadPiezasSolicitado")
                Data_dRow("TipoIva") = Data_Row("TipoIva")
                Data_dRow("Embarcado") = Data_Row("Embarcado")
                Data_dRow("PendienteEmb") = Data_Row("PendienteEmb")
                Data_Set.Tables("SAVPedD").Rows.Add(Data_dRow)

                ' The new row is the only added row in the DataSet passed to SAV72.Update; True is
                ' returned only when nothing threw.
                SAV72.Update(Data_Set, "SAVPedD")
                Return True
            End With

        Catch ex As Exception
            Throw New Exception("BASAVPedD::InsertaRegistro::" & ex.Message)
        End Try
    End Function

    Public Function BorrarRegistro(ByVal NumPed As String, ByVal Producto As String) As Boolean
        Try
            With objGlobales

                Dim SAV72 As New SAV72Conexion

                ' Deletes every line of the order with this product, whether that is one row,
                ' several or none; True is returned even when nothing matched.
                SAV72.Procc("Delete SAVPedD Where NumPed = '" & Replace(NumPed, "'", "''") & "' And Producto = '" & Replace(Producto, "'", "''") & "'")
                Return True
            End With

        Catch ex As Exception
            Throw New Exception("BASAVPedD::BorrarRegistro::" & ex.Message)
        End Try
    End Function

End Class
