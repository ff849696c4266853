Imports System.Data.SqlClient

''' <summary>
''' Reads SAVCliente, the customers, and their available credit.
''' </summary>
Public Class BASAVCliente
    ''' <summary>
    ''' Holds the result of the last query; it is set to Nothing when a query fails.
    ''' </summary>
    Private Data_Set As DataSet
    Private sSQL As String = ""
    ''' <summary>
    ''' Collects the filter as a run of " And ..." clauses; the first four characters, " And", are
    ''' cut off before the text is put after Where.
    ''' </summary>
    Private Where1 As String = ""
    Private objGlobales As New Globales
    Private objConexion As New SAV72Conexion

    ''' <summary>
    ''' Makes a new connection for each query; SqlDataAdapter.Fill opens and closes a closed
    ''' connection itself, so it is never opened here.
    ''' </summary>
    Private Function Conexion() As SqlConnection
        Return New SqlConnection(objConexion.LeeBaseDeDatos(Globales.ConnectionString, objGlobales.ObtieneConstantes("Sistem_Base")))
    End Function

    ''' <summary>
    ''' ClaveDesde alone picks that customer, with ClaveHasta the range; Empresa, Contacto, RFC and
    ''' Vendedor match by prefix; FiltroCliente is appended as given.
    ''' </summary>
    Public Function GetSAVCliente(ByVal ClaveDesde As String, ByVal ClaveHasta As String, ByVal Empresa As String, ByVal Contacto As String, _
                                  ByVal RFC As String, ByVal FiltroCliente As String, ByVal Vendedor As String) As DataSet
        Try
            sSQL = " Select * From SAVCliente "

            ' An empty or Nothing argument is not greater than "" and adds no clause. For example,
            ' ClaveDesde "C010" alone gives Clave = 'C010'; with ClaveHasta "C020" it gives Clave
            ' >= 'C010' And Clave <= 'C020'; ClaveHasta alone gives only the upper bound.
            If ClaveDesde > "" And ClaveHasta = "" Then Where1 = Where1 & " And Clave = @ClaveDesde"
            If ClaveDesde > "" And ClaveHasta > "" Then Where1 = Where1 & " And Clave >= @ClaveDesde"
            If ClaveHasta > "" Then Where1 = Where1 & " And Clave <= @ClaveHasta"
            ' This is a prefix match: Empresa "Ro" becomes the parameter "Ro%", so every company
            ' whose name starts with those letters matches.
            If Empresa > "" Then Where1 = Where1 & " And Empresa Like @Empresa"
            If Contacto > "" Then Where1 = Where1 & " And Contacto Like @Contacto"
            If RFC > "" Then Where1 = Where1 & " And RFC Like @RFC"
            If Vendedor > "" Then Where1 = Where1 & " And Vendedor Like @Vendedor"
            ' FiltroCliente is SQL text joined straight into the query, so it must be a complete
            ' condition on SAVCliente columns.
            If FiltroCliente > "" Then Where1 = Where1 & " And " & FiltroCliente

            If Where1 > "" Then sSQL = sSQL & " Where " & Where1.Remove(0, 4)
            Dim da As New SqlDataAdapter(sSQL & " Order By Clave", Conexion())
            ' Every parameter is added even when its clause is absent; & "" turns Nothing into an
            ' empty string so each parameter carries a value.
            With da.SelectCommand.Parameters
                .AddWithValue("@ClaveDesde", ClaveDesde & "")
                .AddWithValue("@ClaveHasta", ClaveHasta & "")
                .AddWithValue("@Empresa", Empresa & "%")
                .AddWithValue("@Contacto", Contacto & "%")
                .AddWithValue("@RFC", RFC & "%")
                .AddWithValue("@Vendedor", Vendedor & "%")
            End With
            Data_Set = New DataSet
            da.Fill(Data_Set)
            Return Data_Set
        Catch ex As Exception
            Data_Set = Nothing
            ' Only the message is kept, prefixed with the class and method names, so callers can
            ' see where it failed.
            Throw New Exception("BASAVCliente::GetSAVCliente::" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' One row for the customer, with CreditoDisponible = LimiteCredito less Saldo.
    ''' </summary>
    Public Function GetSaldo(ByVal Cliente As String) As DataSet
        Try
            ' For example, LimiteCredito 10000 and Saldo 2500 give CreditoDisponible 7500. A NULL
            ' in either column makes the result NULL, and an unknown customer gives an empty
            ' table.
            Dim da As New SqlDataAdapter("Select Clave, LimiteCredito, Saldo, LimiteCredito - Saldo As CreditoDisponible From SAVCliente Where Clave = @Cliente", Conexion())
            da.SelectCommand.Parameters.AddWithValue("@Cliente", Cliente & "")
            Data_Set = New DataSet
            da.Fill(Data_Set)
            Return Data_Set
        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("BASAVCliente::GetSaldo::" & ex.Message)
        End Try
    End Function
End Class
