' Forwards Codigo, Nombre and Modelo searches and single-Codigo lookups to a fresh BASAVProducto
' on each call. Results are returned as they come back, and exceptions are rethrown.
Imports System.Data

Public Class BRSAVProducto
    Private ObjGlobales As New Globales

    Public Function GetSAVProducto(ByVal Codigo As String, ByVal Nombre As String, ByVal Modelo As String) As DataSet
        Try
            Dim BASAVProducto As New BASAVProducto
            GetSAVProducto = BASAVProducto.GetSAVProducto(Codigo, Nombre, Modelo)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Returns the Integer from BASAVProducto.GetExistencia for a single Codigo, without changing
    ''' it.
    ''' </summary>
    Public Function GetExistencia(ByVal Codigo As String) As Integer
        Try
            Dim BASAVProducto As New BASAVProducto
            GetExistencia = BASAVProducto.GetExistencia(Codigo)
        Catch excp As Exception
            Throw excp
        End Try
    End Function
End Class
