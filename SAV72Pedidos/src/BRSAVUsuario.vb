''' <summary>
''' Exposes user checks and updates by handing each call to a fresh BASAVUsuario instance and
''' returning its result unchanged; no state is kept between calls, and exceptions are rethrown.
''' </summary>
Public Class BRSAVUsuario

    Public Function ValidaUsuario(ByVal entSIFUsuario As BOSAVUsuario) As Boolean

        Try
            Dim dbUsuario As New BASAVUsuario
            ' The Boolean verdict comes entirely from BASAVUsuario.ValidaUsuario; nothing is
            ' checked here.
            Return dbUsuario.ValidaUsuario(entSIFUsuario)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function GetUsuarioByUserId(ByVal EntSAVUsuario As BOSAVUsuario) As BOSAVUsuario

        Try
            Dim dbSAVUsuario As New BASAVUsuario
            Return dbSAVUsuario.GetUsuarioByUserId(EntSAVUsuario)

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Sub ActualizaNumeroAcceso(ByVal EntSAVUsuario As BOSAVUsuario)

        Try
            Dim dbSAVUsuario As New BASAVUsuario
            ' The given BOSAVUsuario object is passed through as is.
            dbSAVUsuario.ActualizaNumeroAcceso(EntSAVUsuario)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function ExisteVendedor(ByVal Usuario As String) As Boolean
        Try
            Dim dbSIFUsuario As New BASAVUsuario
            Return dbSIFUsuario.ExisteVendedor(Usuario)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
