' Queries the SAVProducto table in two ways: a product search limited to products for sale, and a
' stock lookup for one code. Both build their WHERE clause from "And"-prefixed fragments, strip
' the first "And", and run the text through a new SAV72Conexion. Errors are rethrown with the
' class and method name prepended.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Data
Imports System.Security.Cryptography
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Collections.Generic

Public Class BASAVProducto

    Private Data_Set As DataSet
    Private sSQL As String = ""
    Private Where1 As String = ""

    Dim objGlobales As New Globales

    Public Function GetSAVProducto(ByVal Codigo As String, ByVal Nombre As String, ByVal Modelo As String) As DataSet
        Try
            Dim SAV72 As New SAV72Conexion

            sSQL = "Select * From SAVProducto " : Where1 = ""

            ' Each text filter is a prefix match; for Codigo "AB" with a blank Nombre and Modelo,
            ' the clause becomes " Codigo like 'AB%'And ProductoVenta = 1 And Upper(Auxiliar3A) =
            ' 'SI'".
            If Codigo > "" Then
                Where1 = Where1 & "And Codigo like '" & Replace(Codigo, "'", "''") & "%'"
            End If

            If Nombre > "" Then
                Where1 = Where1 & "And Nombre like '" & Replace(Nombre, "'", "''") & "%'"
            End If

            If Modelo > "" Then
                Where1 = Where1 & "And Modelo like '" & Replace(Modelo, "'", "''") & "%'"
            End If

            ' This condition is always appended, so the If below always runs, and results are
            ' limited to rows with ProductoVenta 1 and Auxiliar3A equal to "si" in any letter
            ' case.
            Where1 = Where1 & "And ProductoVenta = 1 And Upper(Auxiliar3A) = 'SI'"

            If Where1 > "" Then
                sSQL = sSQL & " Where " & Where1.Remove(0, 3)

            End If

            Data_Set = SAV72.GetData(sSQL)

            Return Data_Set

        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVProducto::GetSAVProducto::" & ex.Message)
        End Try
    End Function

    Public Function GetExistencia(ByVal Codigo As String) As Integer
        Try

            Dim SAV72 As New SAV72Conexion

            sSQL = "Select Existencia From SAVProducto " : Where1 = ""

            If Codigo > "" Then
                Where1 = Where1 & "And Codigo = '" & Replace(Codigo, "'", "''") & "'"
            End If

            If Where1 > "" Then
                sSQL = sSQL & " Where " & Where1.Remove(0, 3)

            End If

            Data_Set = SAV72.GetData(sSQL)
            Dim Existencia As Integer

            ' When no row matches, Existencia stays at its default of 0; a blank Codigo skips the
            ' filter and reads the first row returned for the whole table.
            If Data_Set.Tables(0).Rows.Count > 0 Then
                Existencia = CInt(Data_Set.Tables(0).Rows(0).Item("Existencia"))
            End If

            Return Existencia

        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVProducto::GetExistencia::" & ex.Message)
        End Try
    End Function

End Class
