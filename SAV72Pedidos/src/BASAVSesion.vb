Imports System.Data.SqlClient

''' <summary>
''' Reads and writes SAVSesion, the sessions of the signed-in users.
''' </summary>
Public Class BASAVSesion
    ''' <summary>
    ''' Holds the DataSet of the last read.
    ''' </summary>
    Private Data_Set As DataSet
    Private sSQL As String = ""
    Private objGlobales As New Globales
    Private objConexion As New SAV72Conexion

    ''' <summary>
    ''' Makes a new connection each time; callers either let Fill open it or open it inside a Using
    ''' block, so it is closed afterwards.
    ''' </summary>
    Private Function Conexion() As SqlConnection
        Return New SqlConnection(objConexion.LeeBaseDeDatos(Globales.ConnectionString, objGlobales.ObtieneConstantes("Sistem_Base")))
    End Function

    ''' <summary>
    ''' Fills a BOSAVSesion from the first row of the query; with no row every property keeps its default.
    ''' </summary>
    Private Function LeeSesion(ByVal da As SqlDataAdapter) As BOSAVSesion
        ' The object keeps its defaults when the query finds nothing, so callers must compare its
        ' fields to tell that no session was found.
        Dim EntSAVSesion As New BOSAVSesion
        Data_Set = New DataSet
        da.Fill(Data_Set)
        ' Only the first row is read; GetSesionByUserId relies on its sort order to make that row
        ' the latest session.
        If Data_Set.Tables(0).Rows.Count > 0 Then
            Dim Data_Row As DataRow = Data_Set.Tables(0).Rows(0)
            With EntSAVSesion
                ' Nullable numeric, date and flag columns go through EsNulo with a default; text
                ' columns use ToString, which turns DBNull into an empty string.
                .SesionNum = objGlobales.EsNulo(Data_Row("SesionNum"), 0)
                .SesionId = objGlobales.EsNulo(Data_Row("SesionId"), 0)
                .Inicio = objGlobales.EsNulo(Data_Row("Inicio"), Nothing)
                .UltimoAcceso = objGlobales.EsNulo(Data_Row("UltimoAcceso"), Nothing)
                .UserId = Data_Row("UserId").ToString
                .Usuario = Data_Row("Usuario").ToString
                .Tipo = Data_Row("Tipo").ToString
                .Red = Data_Row("Red").ToString
                .Oficina = Data_Row("Oficina").ToString
                .NivelAcceso = Data_Row("NivelAcceso").ToString
                .NumAcceso = objGlobales.EsNulo(Data_Row("NumAcceso"), 0)
                .Modulo = Data_Row("Modulo").ToString
                .IP = Data_Row("IP").ToString
                .SubModulo = Data_Row("SubModulo").ToString
                .Cliente = Data_Row("Cliente").ToString
                .Cia = Data_Row("Cia").ToString
                .NoMensajesExito = objGlobales.EsNulo(Data_Row("NoMensajesExito"), 0)
                .ClienteF = Data_Row("ClienteF").ToString
                .Vendedor = objGlobales.EsNulo(Data_Row("Vendedor"), False)
                .RepZona = objGlobales.EsNulo(Data_Row("RepZona"), False)
            End With
        End If
        Return EntSAVSesion
    End Function

    Public Function GetSesionBySesionId(ByVal EntSAVSesion As BOSAVSesion) As BOSAVSesion
        Try
            sSQL = "Select * From SAVSesion Where SesionId = @SesionId"
            Dim da As New SqlDataAdapter(sSQL, Conexion())
            da.SelectCommand.Parameters.AddWithValue("@SesionId", EntSAVSesion.SesionId)
            Return LeeSesion(da)
        Catch ex As Exception
            Throw New Exception("BASAVSesion::GetSesionBySesionId::" & ex.Message)
        End Try
    End Function

    Public Function GetSesionByUserId(ByVal EntSAVSesion As BOSAVSesion) As BOSAVSesion
        Try
            ' Sorts newest Inicio first, with SesionNum breaking ties, so the row LeeSesion keeps
            ' is the user's most recent session.
            sSQL = "Select * From SAVSesion Where UserId = @UserId Order By Inicio Desc, SesionNum Desc"
            Dim da As New SqlDataAdapter(sSQL, Conexion())
            da.SelectCommand.Parameters.AddWithValue("@UserId", EntSAVSesion.UserId)
            Return LeeSesion(da)
        Catch ex As Exception
            Throw New Exception("BASAVSesion::GetSesionByUserId::" & ex.Message)
        End Try
    End Function

    Public Function GetLastSessionNum() As Long
        Try
            ' IsNull gives 0 on an empty table, so CLng never receives DBNull; the value returned
            ' is the highest number already in use, not the next one.
            Data_Set = objConexion.GetData("Select IsNull(Max(SesionNum),0) As SesionNum From SAVSesion")
            Return CLng(Data_Set.Tables(0).Rows(0).Item("SesionNum"))
        Catch ex As Exception
            Throw New Exception("BASAVSesion::GetLastSessionNum::" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs an INSERT or UPDATE that names every column of SAVSesion as a parameter.
    ''' </summary>
    Private Sub GrabaSesion(ByVal Sql As String, ByVal EntSAVSesion As BOSAVSesion)
        ' Using closes the connection even when ExecuteNonQuery throws.
        Using cn As SqlConnection = Conexion()
            Dim cmd As New SqlCommand(Sql, cn)
            With EntSAVSesion
                ' Both the Insert and the Update name all of these parameters. String properties
                ' that are Nothing are sent as empty text, and other values are sent as they are.
                cmd.Parameters.AddWithValue("@SesionNum", .SesionNum)
                cmd.Parameters.AddWithValue("@SesionId", .SesionId)
                cmd.Parameters.AddWithValue("@Inicio", .Inicio)
                cmd.Parameters.AddWithValue("@UltimoAcceso", .UltimoAcceso)
                cmd.Parameters.AddWithValue("@UserId", If(.UserId, ""))
                cmd.Parameters.AddWithValue("@Usuario", If(.Usuario, ""))
                cmd.Parameters.AddWithValue("@Tipo", If(.Tipo, ""))
                cmd.Parameters.AddWithValue("@Red", If(.Red, ""))
                cmd.Parameters.AddWithValue("@Oficina", If(.Oficina, ""))
                cmd.Parameters.AddWithValue("@NivelAcceso", If(.NivelAcceso, ""))
                cmd.Parameters.AddWithValue("@NumAcceso", .NumAcceso)
                cmd.Parameters.AddWithValue("@Modulo", If(.Modulo, ""))
                cmd.Parameters.AddWithValue("@IP", If(.IP, ""))
                cmd.Parameters.AddWithValue("@SubModulo", If(.SubModulo, ""))
                cmd.Parameters.AddWithValue("@Cliente", If(.Cliente, ""))
                cmd.Parameters.AddWithValue("@Cia", If(.Cia, ""))
                cmd.Parameters.AddWithValue("@NoMensajesExito", .NoMensajesExito)
                cmd.Parameters.AddWithValue("@ClienteF", If(.ClienteF, ""))
                cmd.Parameters.AddWithValue("@Vendedor", .Vendedor)
                cmd.Parameters.AddWithValue("@RepZona", .RepZona)
            End With
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub CreaSesion(ByVal EntSAVSesion As BOSAVSesion)
        Try
            ' Every value comes from the object as given; nothing here assigns SesionNum or
            ' SesionId.
            GrabaSesion("Insert Into SAVSesion (SesionNum, SesionId, Inicio, UltimoAcceso, UserId, Usuario, Tipo, Red, Oficina, NivelAcceso, NumAcceso, Modulo, IP, SubModulo, Cliente, Cia, NoMensajesExito, ClienteF, Vendedor, RepZona) " & _
                        "Values (@SesionNum, @SesionId, @Inicio, @UltimoAcceso, @UserId, @Usuario, @Tipo, @Red, @Oficina, @NivelAcceso, @NumAcceso, @Modulo, @IP, @SubModulo, @Cliente, @Cia, @NoMensajesExito, @ClienteF, @Vendedor, @RepZona)", EntSAVSesion)
        Catch ex As Exception
            Throw New Exception("BASAVSesion::CreaSesion::" & ex.Message)
        End Try
    End Sub

    Public Sub ActualizaSesion(ByVal EntSAVSesion As BOSAVSesion)
        Try
            ' SesionId serves only as the key in Where and is never changed; when no row has that
            ' id, nothing is updated and no error is raised.
            GrabaSesion("Update SAVSesion Set SesionNum = @SesionNum, Inicio = @Inicio, UltimoAcceso = @UltimoAcceso, UserId = @UserId, Usuario = @Usuario, Tipo = @Tipo, Red = @Red, Oficina = @Oficina, " & _
                        "NivelAcceso = @NivelAcceso, NumAcceso = @NumAcceso, Modulo = @Modulo, IP = @IP, SubModulo = @SubModulo, Cliente = @Cliente, Cia = @Cia, NoMensajesExito = @NoMensajesExito, " & _
                        "ClienteF = @ClienteF, Vendedor = @Vendedor, RepZona = @RepZona Where SesionId = @SesionId", EntSAVSesion)
        Catch ex As Exception
            Throw New Exception("BASAVSesion::ActualizaSesion::" & ex.Message)
        End Try
    End Sub

    Public Sub EliminaSesion(ByVal EntSAVSesion As BOSAVSesion)
        Try
            Using cn As SqlConnection = Conexion()
                ' Deleting an unknown SesionId affects no rows and does not fail.
                Dim cmd As New SqlCommand("Delete From SAVSesion Where SesionId = @SesionId", cn)
                cmd.Parameters.AddWithValue("@SesionId", EntSAVSesion.SesionId)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Throw New Exception("BASAVSesion::EliminaSesion::" & ex.Message)
        End Try
    End Sub

    Public Function GetSAVSesion() As DataSet
        Try
            ' Reads every session row through GetData instead of this class's connection helper.
            Return objConexion.GetData("Select * From SAVSesion")
        Catch ex As Exception
            Throw New Exception("BASAVSesion::GetSAVSesion::" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when the session does not exist or was last used more than SesionTimeOut minutes ago
    ''' (0: no limit); otherwise stamps the access and the module and answers False.
    ''' </summary>
    Public Function SesionExpirada(ByVal SesionId As Long, ByVal Modulo As String, ByVal SubModulo As String, ByVal SesionTimeOut As Integer) As Boolean
        Try
            Dim EntSAVSesion As New BOSAVSesion
            EntSAVSesion.SesionId = SesionId
            EntSAVSesion = GetSesionBySesionId(EntSAVSesion)
            ' A session counts as missing when the row read back does not carry the requested id;
            ' an id of 0 is refused outright.
            If EntSAVSesion.SesionId <> SesionId Or SesionId = 0 Then Return True
            ' For example, a last access at 10:00 with a 20-minute timeout is expired from 10:20
            ' on. A timeout of 0 or less turns this check off.
            If SesionTimeOut > 0 And DateTime.Now > EntSAVSesion.UltimoAcceso.AddMinutes(SesionTimeOut) Then Return True

            ' A valid session gets UltimoAcceso set to now, so each checked request restarts the
            ' timeout window; the call also records the module and submodule in use.
            Using cn As SqlConnection = Conexion()
                Dim cmd As New SqlCommand("Update SAVSesion Set UltimoAcceso = @UltimoAcceso, Modulo = @Modulo, SubModulo = @SubModulo Where SesionId = @SesionId", cn)
                cmd.Parameters.AddWithValue("@UltimoAcceso", DateTime.Now)
                cmd.Parameters.AddWithValue("@Modulo", If(Modulo, ""))
                cmd.Parameters.AddWithValue("@SubModulo", If(SubModulo, ""))
                cmd.Parameters.AddWithValue("@SesionId", SesionId)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return False
        Catch ex As Exception
            Throw New Exception("BASAVSesion::SesionExpirada::" & ex.Message)
        End Try
    End Function

    Public Function GetBD_NAME_USED() As String
        Try
            ' DB_NAME() reports the database that the GetData connection points at.
            Data_Set = objConexion.GetData("Select DB_NAME() As BD")
            Return Data_Set.Tables(0).Rows(0).Item("BD").ToString
        Catch ex As Exception
            Throw New Exception("BASAVSesion::GetBD_NAME_USED::" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The date of the database's version, kept in SAVParam.
    ''' </summary>
    Public Function GetDBVersionFecha() As String
        Try
            ' Only the first SAVParam row is used; an empty table gives an empty string.
            Data_Set = objConexion.GetData("Select DBVersionFecha From SAVParam")
            If Data_Set.Tables(0).Rows.Count > 0 Then
                ' Formats the value as the day, the current culture's abbreviated month name and a
                ' four-digit year.
                Return String.Format("{0:dd-MMM-yyyy}", Data_Set.Tables(0).Rows(0).Item("DBVersionFecha"))
            End If
            Return ""
        Catch ex As Exception
            Throw New Exception("BASAVSesion::GetDBVersionFecha::" & ex.Message)
        End Try
    End Function
End Class
