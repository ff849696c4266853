Imports System.Data.oledb
Imports System.Data.SqlClient
Imports Microsoft.Win32

Public Class SAV72Conexion
    #Region " Declaraciones "
    ''' <summary>
    ''' Connection and adapter are shared by every method of one instance and created lazily on
    ''' first use; later calls reuse them, so the connection string is applied only once per
    ''' instance.
    ''' </summary>
    Protected m_objConnection As OleDbConnection
    Protected m_objAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Remembered between Update calls: once set, a later call without Tabla keeps the previous
    ''' name instead of taking the dataset's first table name.
    ''' </summary>
    Private m_strTableName As String
    ''' <summary>
    ''' Keeps the RowUpdated handler attached only once, since the same adapter lives across Update
    ''' calls.
    ''' </summary>
    Private HandlerAdded As Boolean = False
    Private ObjGlobales As Globales = New Globales

    #End Region

    #Region "Properties"

    ''' <summary>
    ''' Returns a fixed name; Overridable so derived classes can supply their own.
    ''' </summary>
    Public Overridable ReadOnly Property TableName() As String
        Get
            Return "Securable"
        End Get
    End Property

    #End Region
    #Region " Select "

    ''' <summary>
    ''' Fills Tabla in Data_Set, or in a new DataSet, and returns that same instance. With
    ''' lMaxRecord nonzero it pages: lStartRecord 20 and lMaxRecord 10 load the rows at zero-based
    ''' positions 20 to 29. Values beyond Integer range overflow in CInt.
    ''' </summary>
    Public Function SQLSelect(ByVal strSQL As String, ByVal Tabla As String, Optional ByVal Data_Set As DataSet = Nothing, Optional ByVal lStartRecord As Long = 0, Optional ByVal lMaxRecord As Long = 0) As DataSet

        If IsNothing(Data_Set) Then
            Data_Set = New DataSet
        End If

        Try
            
            Dim iRows As Integer = 0
            Dim Cadena As String = ""
            ' Built on every call but used only when the connection does not yet exist.
            Cadena = LeeBaseDeDatos("server=SERVER;uid=<usuario>;pwd=<contraseña>;database=BASE71;Connection Reset=FALSE;Provider=SQLOLEDB", ObjGlobales.ObtieneConstantes("Sistem_Base"))

            If IsNothing(m_objAdapter) Then
                'Creamos el adaptador
                m_objAdapter = New OleDbDataAdapter
            End If

            If IsNothing(m_objConnection) Then
                'Creamos la conexion
                m_objConnection = New OleDbConnection(Cadena)
            End If
            ' Leaves the connection closed so Fill opens it and closes it again itself.
            If (m_objConnection.State = ConnectionState.Open) Then
                'Cerramos la conexion
                m_objConnection.Close()
            End If

            'Creamos el SelectCommand
            m_objAdapter.SelectCommand = New OleDbCommand()
            m_objAdapter.SelectCommand.Connection = m_objConnection
            m_objAdapter.SelectCommand.CommandType = CommandType.Text
            m_objAdapter.SelectCommand.CommandText = strSQL
            ' Zero means the command waits with no time limit.
            m_objAdapter.SelectCommand.CommandTimeout = 0

            If lMaxRecord <> 0 Then
                iRows = m_objAdapter.Fill(Data_Set, CInt(lStartRecord), CInt(lMaxRecord), Tabla)
            Else
                'Llenamos el DataSet
                m_objAdapter.Fill(Data_Set, Tabla)

            End If
        Catch ex As OleDbException
            ' The caller gets no DataSet; the original exception type is replaced by a plain
            ' Exception carrying the prefixed message.
            Data_Set = Nothing
            Throw New Exception("SAV72Conexion::SQLSelect::DataBase Error: " & ex.Message)
        Catch ex As Exception
            Data_Set = Nothing
            Throw New Exception("SAV72Conexion::SQLSelect::Exception Error: " & ex.Message)
        Finally
            'Cerramos la conexion
            m_objConnection.Close()
        End Try

        Return Data_Set

    End Function
    ''' <summary>
    ''' Ejecuta el query proporcionado, regresando un dataset a fuerza para procesar toda la información
    ''' en la Base de Datos.
    ''' </summary>
    ''' <param name="queryString">Query a ejecutar del lenguaje SQL</param>
    ''' <returns>Se regresa un DataSet con los datos obtenidos de la base de datos</returns>
    Public Function GetData(ByVal queryString As String) As DataSet

        Dim Cadena As String = ""
        Cadena = LeeBaseDeDatos("server=SERVER;uid=<usuario>;pwd=<contraseña>;database=BASE71;Connection Reset=FALSE", ObjGlobales.ObtieneConstantes("Sistem_Base"))

        Dim objDataset As DataSet = New DataSet()
        Try


            Dim connection As New SqlConnection(Cadena)
            Dim dataAdapter As New SqlDataAdapter(queryString, connection)


            dataAdapter.SelectCommand.CommandTimeout = 0
            dataAdapter.Fill(objDataset)

        Catch ex As Exception
            Throw New Exception("CDBAccess::GetData::DataBase Error: " & ex.Message)
        End Try

        Return objDataset
    End Function

    ''' <summary>
    ''' Reads the Server value of the BDSAV7-1 ODBC data source from the local machine registry and
    ''' substitutes it, plus Base, into the template. Replace is case-sensitive, so only the
    ''' upper-case SERVER and BASE71 markers change: with Server "HOST1" and Base "Ventas",
    ''' "server=SERVER;...;database=BASE71;Connection Reset=FALSE;Provider=SQLOLEDB" becomes
    ''' "server=HOST1;...;database=Ventas;Provider=SQLOLEDB".
    ''' </summary>
    Public Function LeeBaseDeDatos(ByVal ConnectionString As String, ByVal Base As String) As String
        Try
            ' If the subkey is absent, OpenSubKey returns Nothing and the next line throws, which
            ' the Catch rewraps.
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\ODBC\\ODBC.INI\\BDSAV7-1")
            ' When the Server value is missing, GetValue returns the supplied default text, which
            ' then takes the place of the SERVER marker.
            Dim value As Object = key.GetValue("Server", "HKEY_LOCAL_MACHINE\\SOFTWARE\\ODBC\\ODBC.INI\\BDSAV7-1")
            Dim str As String
            If Not value Is Nothing Then
                str = value.ToString
                str = ConnectionString.Replace("SERVER", str)
                str = str.Replace("BASE71", Base)
                str = str.Replace(";Connection Reset=FALSE", "")
            Else
                str = ""
            End If
            Return str
        Catch ex As Exception
            Throw New Exception("SAV72Conexion::LeeBaseDeDatos::" & ex.Message)
        End Try
    End Function


    #End Region

    #Region " Update "
    ''' <summary>
    ''' Writes the changes in the first table of Data_Set back to the database. Tabla only names the
    ''' source table for the generated commands: given "Pedidos", the select becomes "Select * From
    ''' Pedidos". Passing Nothing for Tabla throws at Trim and is wrapped.
    ''' </summary>
    Public Sub Update(ByVal Data_Set As DataSet, Optional ByVal Tabla As String = "")
        Try
            Dim Cadena As String = ""
            Cadena = LeeBaseDeDatos("server=SERVER;uid=<usuario>;pwd=<contraseña>;database=BASE71;Connection Reset=FALSE;Provider=SQLOLEDB", ObjGlobales.ObtieneConstantes("Sistem_Base"))
            'Validamos si se ha creado el adaptador o no
            If IsNothing(m_objAdapter) Then
                'Creamos el adaptador
                m_objAdapter = New OleDbDataAdapter
            End If

            If Tabla.Trim.Length > 0 Then
                m_strTableName = Tabla
            ElseIf m_strTableName Is Nothing Then
                m_strTableName = Data_Set.Tables(0).TableName
            End If
            'Validamos si se ha creado la conexion
            If IsNothing(m_objConnection) Then
                'Creamos la conexion
                m_objConnection = New OleDbConnection(Cadena)
            End If

            If (m_objConnection.State = ConnectionState.Open) Then
                'Cerramos la conexion
                m_objConnection.Close()
            End If

            'Creamos el SelectCommand
            m_objAdapter.SelectCommand = New OleDbCommand()
            ' The command builders derive the insert, update and delete statements from this
            ' select's schema, so the table must expose key information for updates and deletes to
            ' be generated.
            m_objAdapter.SelectCommand.CommandText = "Select * From " & m_strTableName
            m_objAdapter.SelectCommand.Connection = m_objConnection

            'Agregamos las acciones de Insert, Update y Delete
            m_objAdapter.DeleteCommand = New OleDbCommandBuilder(m_objAdapter).GetDeleteCommand()
            ' Each generated command gets the shared connection explicitly.
            m_objAdapter.DeleteCommand.Connection = m_objConnection
            m_objAdapter.InsertCommand = New OleDbCommandBuilder(m_objAdapter).GetInsertCommand()
            m_objAdapter.InsertCommand.Connection = m_objConnection
            m_objAdapter.UpdateCommand = New OleDbCommandBuilder(m_objAdapter).GetUpdateCommand()
            m_objAdapter.UpdateCommand.Connection = m_objConnection

            'Agregamos el handler al evento
            If HandlerAdded = False Then
                ' Adding the handler on every call would run OnRowUpdated several times for each
                ' row.
                AddHandler m_objAdapter.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)
                HandlerAdded = True
            End If

            'Actualizamos el DataSet
            m_objAdapter.Update(Data_Set, Data_Set.Tables(0).TableName)

        Catch ex As OleDbException
            Throw New Exception("SAV72Conexion::Update. DataBase Error: " & ex.Message)
        Catch ex As Exception
            Throw New Exception("SAV72Conexion::Update. Exception Error: " & ex.Message)
        Finally
            'Cerramos la conexion
            m_objConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Executes Sql as a non-query through the adapter's SelectCommand and discards the affected
    ''' row count. On the first use of an instance it creates and opens the connection and the
    ''' command. If SQLSelect or Update ran first, the SelectCommand they left on the adapter is
    ''' reused with new text. Error messages use the "Delete" prefix.
    ''' </summary>
    Public Sub Procc(ByVal Sql As String)
        Try
            Dim Cadena As String = ""
            Cadena = LeeBaseDeDatos("server=SERVER;uid=<usuario>;pwd=<contraseña>;database=BASE71;Connection Reset=FALSE;Provider=SQLOLEDB", ObjGlobales.ObtieneConstantes("Sistem_Base"))
            'Validamos si se ha creado el adaptador o no
            If IsNothing(m_objAdapter) Then
                'Creamos el adaptador
                m_objAdapter = New OleDbDataAdapter
            End If

            If IsNothing(m_objConnection) Then
                'Creamos la conexion
                m_objConnection = New OleDbConnection(Cadena)
                m_objConnection.Open()
                'Creamos el SelectCommand
                m_objAdapter.SelectCommand = New OleDbCommand()
                m_objAdapter.SelectCommand.Connection = m_objConnection
                m_objAdapter.SelectCommand.CommandType = CommandType.Text
            End If

            ' The Finally below closes the connection after every call, so later calls must reopen
            ' it here.
            If m_objConnection.State = ConnectionState.Closed Then
                m_objConnection.Open()
            End If
            m_objAdapter.SelectCommand.CommandText = Sql
            m_objAdapter.SelectCommand.ExecuteNonQuery()

        Catch ex As OleDbException
            Throw New Exception("SAV72Conexion::Delete. DataBase Error: " & ex.Message)
        Catch ex As Exception
            Throw New Exception("SAV72Conexion::Delete. Exception Error: " & ex.Message)
        Finally
            'Cerramos la conexion
            m_objConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as Procc, differing only in its error prefix.
    ''' </summary>
    Public Sub UpdateT(ByVal Sql As String)
        Try
            Dim Cadena As String = ""
            Cadena = LeeBaseDeDatos("server=SERVER;uid=<usuario>;pwd=<contraseña>;database=BASE71;Connection Reset=FALSE;Provider=SQLOLEDB", ObjGlobales.ObtieneConstantes("Sistem_Base"))
            'Validamos si se ha creado el adaptador o no
            If IsNothing(m_objAdapter) Then
                'Creamos el adaptador
                m_objAdapter = New OleDbDataAdapter
            End If

            If IsNothing(m_objConnection) Then
                'Creamos la conexion
                m_objConnection = New OleDbConnection(Cadena)
                m_objConnection.Open()

                'Creamos el SelectCommand
                m_objAdapter.SelectCommand = New OleDbCommand()
                m_objAdapter.SelectCommand.Connection = m_objConnection
                m_objAdapter.SelectCommand.CommandType = CommandType.Text

            End If

            If m_objConnection.State = ConnectionState.Closed Then
                m_objConnection.Open()
            End If

            m_objAdapter.SelectCommand.CommandText = Sql
            m_objAdapter.SelectCommand.ExecuteNonQuery()

        Catch ex As OleDbException
            Throw New Exception("SAV72Conexion::UpdateT. DataBase Error: " & ex.Message)
        Catch ex As Exception
            Throw New Exception("SAV72Conexion::UpdateT. Exception Error: " & ex.Message)
        Finally
            'Cerramos la conexion
            m_objConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The adapter calls this after sending each row during Update. Any exception thrown here
    ''' escapes the adapter's Update and is wrapped again by Update's own Catch.
    ''' </summary>
    Public Overridable Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)

        Dim RowsAffected As Integer = 0

        Try

            If args.StatementType = StatementType.Insert Then

            End If

        Catch ex As OleDbException
            RowsAffected = -1
            Throw New Exception("SAV72Conexion::OnRowUpdated. " & ex.Message)
        Catch ex As Exception
            RowsAffected = -1
            Throw New Exception("SAV72Conexion::OnRowUpdated. Exception Error: " & ex.Message)
        End Try

    End Sub

    #End Region
End Class
