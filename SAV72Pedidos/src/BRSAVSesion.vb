' Every method except RedirectSesionExpirada creates a new BASAVSesion, forwards its arguments,
' and returns the result unchanged, rethrowing any exception. BOSAVSesion objects travel into and
' out of the lookup, create, update and delete calls, and this class keeps no state between calls.
' All numbering, expiry and database behaviour comes from the BASAVSesion methods it forwards to.
Imports System.Data
Public Class BRSAVSesion

    ''' <summary>
    ''' Both lookups take a BOSAVSesion and return the BOSAVSesion that BASAVSesion produces. Which
    ''' of its fields are read is decided there.
    ''' </summary>
    Public Function GetSesionBySesionId(ByVal EntSAVSesion As BOSAVSesion) As BOSAVSesion
        Try
            Dim BASAVSesion As New BASAVSesion
            GetSesionBySesionId = BASAVSesion.GetSesionBySesionId(EntSAVSesion)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function GetSesionByUserId(ByVal EntSAVSesion As BOSAVSesion) As BOSAVSesion
        Try
            Dim BASAVSesion As New BASAVSesion
            GetSesionByUserId = BASAVSesion.GetSesionByUserId(EntSAVSesion)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Returns a Long, the same type as BOSAVSesion.SesionNum.
    ''' </summary>
    Public Function GetLastSessionNum() As Long
        Try
            Dim BASAVSesion As New BASAVSesion
            GetLastSessionNum = BASAVSesion.GetLastSessionNum()
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Sub CreaSesion(ByVal EntSAVSesion As BOSAVSesion)
        Try
            Dim BASAVSesion As New BASAVSesion
            BASAVSesion.CreaSesion(EntSAVSesion)
        Catch excp As Exception
            Throw excp
        End Try
    End Sub

    Public Sub EliminaSesion(ByVal EntSAVSesion As BOSAVSesion)
        Try
            Dim BASAVSesion As New BASAVSesion
            BASAVSesion.EliminaSesion(EntSAVSesion)
        Catch excp As Exception
            Throw excp
        End Try
    End Sub

    Public Function GetSAVSesion() As DataSet
        Try
            Dim BASAVSesion As New BASAVSesion
            GetSAVSesion = BASAVSesion.GetSAVSesion()
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Sub ActualizaSesion(ByVal EntSAVSesion As BOSAVSesion)
        Try
            Dim BASAVSesion As New BASAVSesion
            BASAVSesion.ActualizaSesion(EntSAVSesion)
        Catch excp As Exception
            Throw excp
        End Try
    End Sub

    Public Function GetBD_NAME_USED() As String
        Try
            Dim BASAVSesion As New BASAVSesion
            GetBD_NAME_USED = BASAVSesion.GetBD_NAME_USED()
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' When SesionTimeOut is omitted it defaults to 0 and is forwarded as 0. What BASAVSesion does
    ''' with that value is not decided in this method.
    ''' </summary>
    Public Function SesionExpirada(ByVal SesionId As Long, _
                                   ByVal Modulo As String, _
                                   ByVal SubModulo As String, _
                                   Optional ByVal SesionTimeOut As Integer = 0) As Boolean
        Try
            Dim BASAVSesion As New BASAVSesion
            SesionExpirada = BASAVSesion.SesionExpirada(SesionId, Modulo, SubModulo, SesionTimeOut)
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    ''' <summary>
    ''' Touches no data layer and returns a fixed relative path that goes up two folders to the
    ''' login page with an expired flag in the query string. It therefore resolves to the right page
    ''' only when used from a page two folder levels below that login page.
    ''' </summary>
    Public Function RedirectSesionExpirada() As String
        Try
            RedirectSesionExpirada = "../../Login.aspx?expired=yes"
        Catch excp As Exception
            Throw excp
        End Try
    End Function

    Public Function GetDBVersionFecha() As String
        Try
            Dim BASAVSesion As New BASAVSesion
            GetDBVersionFecha = BASAVSesion.GetDBVersionFecha()
        Catch excp As Exception
            Throw excp
        End Try
    End Function

End Class
