' Takes no arguments and returns the DataSet from a fresh BASAVParam's GetSAVParam, rethrowing any
' exception.
Imports System.Data

Public Class BRSAVParam

    Public Function GetSAVParam() As DataSet
        Try
            Dim BASAVParam As New BASAVParam
            GetSAVParam = BASAVParam.GetSAVParam()
        Catch excp As Exception
            Throw excp
        End Try
    End Function

End Class
