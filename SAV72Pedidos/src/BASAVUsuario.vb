Imports System.Data.SqlClient

''' <summary>
''' Reads and updates SAVUsuario, the users who may sign in, and looks up SAVVendedor.
''' </summary>
Public Class BASAVUsuario
    Private Data_Set As DataSet
    Private objGlobales As New Globales
    Private objConexion As New SAV72Conexion

    Private Function Conexion() As SqlConnection
        Return New SqlConnection(objConexion.LeeBaseDeDatos(Globales.ConnectionString, objGlobales.ObtieneConstantes("Sistem_Base")))
    End Function

    ''' <summary>
    ''' True when the user exists with that password and is active.
    ''' </summary>
    Public Function ValidaUsuario(ByVal EntSAVUsuario As BOSAVUsuario) As Boolean
        Try
            Using cn As SqlConnection = Conexion()
                ' Activado <> 0 excludes inactive users; a NULL Activado also fails, because a
                ' comparison with NULL is never true.
                Dim cmd As New SqlCommand("Select Count(*) From SAVUsuario Where UserId = @UserId And PasswordInterno = @PasswordInterno And Activado <> 0", cn)
                ' Nothing values are sent as empty strings, which match only rows whose UserId or
                ' password is empty.
                cmd.Parameters.AddWithValue("@UserId", If(EntSAVUsuario.UserId, ""))
                cmd.Parameters.AddWithValue("@PasswordInterno", If(EntSAVUsuario.PasswordInterno, ""))
                cn.Open()
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        Catch ex As Exception
            Throw New Exception("BASAVUsuario::ValidaUsuario::" & ex.Message)
        End Try
    End Function

    Public Function GetUsuarioByUserId(ByVal EntSAVUsuario As BOSAVUsuario) As BOSAVUsuario
        Try
            ' Returned with its defaults when no user has that UserId.
            Dim Resultado As New BOSAVUsuario
            Dim da As New SqlDataAdapter("Select * From SAVUsuario Where UserId = @UserId", Conexion())
            da.SelectCommand.Parameters.AddWithValue("@UserId", If(EntSAVUsuario.UserId, ""))
            Data_Set = New DataSet
            da.Fill(Data_Set)
            ' Only the first row is mapped. Nullable numeric, date and flag columns take EsNulo
            ' defaults, and NULL text columns become empty strings.
            If Data_Set.Tables(0).Rows.Count > 0 Then
                Dim Data_Row As DataRow = Data_Set.Tables(0).Rows(0)
                With Resultado
                    .UserId = Data_Row("UserId").ToString
                    .Usuario = Data_Row("Usuario").ToString
                    .Tipo = Data_Row("Tipo").ToString
                    .NumAcceso = objGlobales.EsNulo(Data_Row("NumAcceso"), 0)
                    .Bitacora = objGlobales.EsNulo(Data_Row("Bitacora"), 0)
                    .Activado = objGlobales.EsNulo(Data_Row("Activado"), 0)
                    .NivelAcceso = Data_Row("NivelAcceso").ToString
                    .FechaAlta = objGlobales.EsNulo(Data_Row("FechaAlta"), Nothing)
                    .UltimoCambio = objGlobales.EsNulo(Data_Row("UltimoCambio"), Nothing)
                    .UltimoAccesoFecha = objGlobales.EsNulo(Data_Row("UltimoAccesoFecha"), Nothing)
                    .UltimoAccesoHora = objGlobales.EsNulo(Data_Row("UltimoAccesoHora"), Nothing)
                    .PasswordInterno = Data_Row("PasswordInterno").ToString
                    .Capturo = Data_Row("Capturo").ToString
                    .CapturoCambio = Data_Row("CapturoCambio").ToString
                    .FechaAltaHora = objGlobales.EsNulo(Data_Row("FechaAltaHora"), Nothing)
                    .UltimoCambioHora = objGlobales.EsNulo(Data_Row("UltimoCambioHora"), Nothing)
                    .Caja = objGlobales.EsNulo(Data_Row("Caja"), 0)
                    .SerieDefault = Data_Row("SerieDefault").ToString
                    .NivelInventario = objGlobales.EsNulo(Data_Row("NivelInventario"), 0)
                    .Formula = objGlobales.EsNulo(Data_Row("Formula"), 0)
                    .Cia = Data_Row("Cia").ToString
                    .NivelAcceso2 = Data_Row("NivelAcceso2").ToString
                    .Cliente = Data_Row("Cliente").ToString
                    .Vendedor = objGlobales.EsNulo(Data_Row("Vendedor"), False)
                    .RepZona = objGlobales.EsNulo(Data_Row("RepZona"), False)
                End With
            End If
            Return Resultado
        Catch ex As Exception
            Throw New Exception("BASAVUsuario::GetUsuarioByUserId::" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts one more access and stamps its date and time.
    ''' </summary>
    Public Sub ActualizaNumeroAcceso(ByVal EntSAVUsuario As BOSAVUsuario)
        Try
            Using cn As SqlConnection = Conexion()
                ' IsNull turns a NULL counter into 0 first, so the first counted access sets it to
                ' 1; an unknown UserId updates nothing and raises no error.
                Dim cmd As New SqlCommand("Update SAVUsuario Set NumAcceso = IsNull(NumAcceso,0) + 1, UltimoAccesoFecha = @Fecha, UltimoAccesoHora = @Hora Where UserId = @UserId", cn)
                ' The date stamp is today at midnight, while the time stamp carries the full
                ' current date and time.
                cmd.Parameters.AddWithValue("@Fecha", DateTime.Today)
                cmd.Parameters.AddWithValue("@Hora", DateTime.Now)
                cmd.Parameters.AddWithValue("@UserId", If(EntSAVUsuario.UserId, ""))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Throw New Exception("BASAVUsuario::ActualizaNumeroAcceso::" & ex.Message)
        End Try
    End Sub

    Public Function ExisteVendedor(ByVal Usuario As String) As Boolean
        Try
            Using cn As SqlConnection = Conexion()
                ' The argument is matched against SAVVendedor.Vendedor, so here a user name also
                ' serves as a salesperson key.
                Dim cmd As New SqlCommand("Select Count(*) From SAVVendedor Where Vendedor = @Vendedor", cn)
                cmd.Parameters.AddWithValue("@Vendedor", If(Usuario, ""))
                cn.Open()
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        Catch ex As Exception
            Throw New Exception("BASAVUsuario::ExisteVendedor::" & ex.Message)
        End Try
    End Function
End Class
