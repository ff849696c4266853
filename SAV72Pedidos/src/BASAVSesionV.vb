Imports System.Data.SqlClient

''' <summary>
''' Keeps values of a session in SAVSesionV, one per SesionId and Llave.
''' </summary>
Public Class BASAVSesionV
    Private objGlobales As New Globales
    Private objConexion As New SAV72Conexion

    Private Function Conexion() As SqlConnection
        Return New SqlConnection(objConexion.LeeBaseDeDatos(Globales.ConnectionString, objGlobales.ObtieneConstantes("Sistem_Base")))
    End Function

    Public Sub GuardaValorSesion(ByVal SesionId As String, ByVal Llave As String, ByVal Valor As String)
        Try
            Using cn As SqlConnection = Conexion()
                ' The delete and the insert run in one batch, replacing any earlier value, so each
                ' call leaves one row for the SesionId and Llave pair; a pair that does not yet
                ' exist is simply created.
                Dim cmd As New SqlCommand("Delete From SAVSesionV Where SesionId = @SesionId And Llave = @Llave; " & _
                                          "Insert Into SAVSesionV (SesionId, Llave, Valor) Values (@SesionId, @Llave, @Valor)", cn)
                ' Nothing arguments are stored as empty strings.
                cmd.Parameters.AddWithValue("@SesionId", If(SesionId, ""))
                cmd.Parameters.AddWithValue("@Llave", If(Llave, ""))
                cmd.Parameters.AddWithValue("@Valor", If(Valor, ""))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Throw New Exception("BASAVSesionV::GuardaValorSesion::" & ex.Message)
        End Try
    End Sub

    Public Function ObtieneValorSesion(ByVal SesionId As String, ByVal Llave As String) As String
        Try
            Using cn As SqlConnection = Conexion()
                Dim cmd As New SqlCommand("Select Valor From SAVSesionV Where SesionId = @SesionId And Llave = @Llave", cn)
                cmd.Parameters.AddWithValue("@SesionId", If(SesionId, ""))
                cmd.Parameters.AddWithValue("@Llave", If(Llave, ""))
                cn.Open()
                ' ExecuteScalar gives Nothing when no row matches, and If turns that into "". A
                ' NULL Valor (DBNull) also prints as "", so a missing value and an empty one look
                ' the same to the caller.
                Return If(cmd.ExecuteScalar(), "").ToString
            End Using
        Catch ex As Exception
            Throw New Exception("BASAVSesionV::ObtieneValorSesion::" & ex.Message)
        End Try
    End Function
End Class
