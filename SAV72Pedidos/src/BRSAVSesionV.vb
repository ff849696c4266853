''' <summary>
''' Forwards the storing and reading of a string value, under a session id and key, to BASAVSesionV
''' without adding any logic of its own; exceptions go back to the caller.
''' </summary>
Public Class BRSAVSesionV

    Public Sub GuardaValorSesion(ByVal SesionId As String, ByVal Llave As String, ByVal Valor As String)
        Try
            Dim BASAVSesionV As New BASAVSesionV
            BASAVSesionV.GuardaValorSesion(SesionId, Llave, Valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function ObtieneValorSesion(ByVal SesionId As String, ByVal Llave As String) As String
        Try
            Dim BASAVSesionV As New BASAVSesionV
            ' Whatever BASAVSesionV yields is returned unchanged.
            Return BASAVSesionV.ObtieneValorSesion(SesionId, Llave)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
