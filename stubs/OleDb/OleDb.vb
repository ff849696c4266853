' Stand-in for the System.Data.OleDb classes that SAV72Conexion uses: Mono does not implement
' OleDb, so each class hands its work to System.Data.SqlClient (the connection string without its
' Provider keyword). Only the members SAV72Conexion calls are here. It lives in the root namespace
' SAV72Pedidos so that SAV72Conexion binds to it before the imported System.Data.OleDb.
Imports System.Data.Common
Imports System.Data.SqlClient

Public Class OleDbException
    Inherits Exception

    Public Sub New(ByVal Inner As SqlException)
        ' Only SqlException is wrapped; the real OleDbException also lists the provider's errors
        ' in Errors.
        MyBase.New(Inner.Message, Inner)
    End Sub
End Class

Public Class OleDbConnection
    Friend ReadOnly Sql As SqlConnection

    Public Sub New(ByVal ConnectionString As String)
        Dim Cadena As New DbConnectionStringBuilder()
        Cadena.ConnectionString = ConnectionString
        ' The real OleDbConnection needs the Provider keyword to choose a provider. Here that
        ' keyword is removed and the rest goes to SqlConnection, which rejects keywords it does
        ' not know.
        Cadena.Remove("Provider")
        Sql = New SqlConnection(Cadena.ConnectionString)
    End Sub

    Public ReadOnly Property State() As ConnectionState
        Get
            Return Sql.State
        End Get
    End Property

    Public Sub Open()
        Try
            Sql.Open()
        Catch ex As SqlException
            Throw New OleDbException(ex)
        End Try
    End Sub

    Public Sub Close()
        Sql.Close()
    End Sub
End Class

Public Class OleDbCommand
    Friend ReadOnly Sql As SqlCommand
    Private m_Connection As OleDbConnection

    Public Sub New()
        Sql = New SqlCommand()
    End Sub

    Friend Sub New(ByVal Comando As SqlCommand)
        Sql = Comando
    End Sub

    Public Property Connection() As OleDbConnection
        Get
            Return m_Connection
        End Get
        Set(ByVal Value As OleDbConnection)
            m_Connection = Value
            ' Assigning Nothing throws NullReferenceException here, while the real OleDbCommand
            ' accepts a null connection. The adapter's command setters below do the same.
            Sql.Connection = Value.Sql
        End Set
    End Property

    Public Property CommandText() As String
        Get
            Return Sql.CommandText
        End Get
        Set(ByVal Value As String)
            Sql.CommandText = Value
        End Set
    End Property

    Public Property CommandType() As CommandType
        Get
            Return Sql.CommandType
        End Get
        Set(ByVal Value As CommandType)
            Sql.CommandType = Value
        End Set
    End Property

    Public Property CommandTimeout() As Integer
        Get
            Return Sql.CommandTimeout
        End Get
        Set(ByVal Value As Integer)
            Sql.CommandTimeout = Value
        End Set
    End Property

    Public Function ExecuteNonQuery() As Integer
        Try
            Return Sql.ExecuteNonQuery()
        Catch ex As SqlException
            Throw New OleDbException(ex)
        End Try
    End Function
End Class

Public Class OleDbRowUpdatedEventArgs
    Inherits EventArgs
    ''' <summary>
    ''' Carries only the statement type; the real event arguments also give the row, command, status
    ''' and any error.
    ''' </summary>
    Private ReadOnly m_StatementType As StatementType

    Public Sub New(ByVal Tipo As StatementType)
        m_StatementType = Tipo
    End Sub

    Public ReadOnly Property StatementType() As StatementType
        Get
            Return m_StatementType
        End Get
    End Property
End Class

Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

Public Class OleDbDataAdapter
    Friend ReadOnly Sql As New SqlDataAdapter()
    Private m_Select, m_Insert, m_Update, m_Delete As OleDbCommand

    Public Event RowUpdated As OleDbRowUpdatedEventHandler

    Public Sub New()
        AddHandler Sql.RowUpdated, Sub(sender As Object, e As SqlRowUpdatedEventArgs) RaiseEvent RowUpdated(Me, New OleDbRowUpdatedEventArgs(e.StatementType))
    End Sub

    Public Property SelectCommand() As OleDbCommand
        Get
            Return m_Select
        End Get
        Set(ByVal Value As OleDbCommand)
            m_Select = Value
            Sql.SelectCommand = Value.Sql
        End Set
    End Property

    Public Property InsertCommand() As OleDbCommand
        Get
            Return m_Insert
        End Get
        Set(ByVal Value As OleDbCommand)
            m_Insert = Value
            Sql.InsertCommand = Value.Sql
        End Set
    End Property

    Public Property UpdateCommand() As OleDbCommand
        Get
            Return m_Update
        End Get
        Set(ByVal Value As OleDbCommand)
            m_Update = Value
            Sql.UpdateCommand = Value.Sql
        End Set
    End Property

    Public Property DeleteCommand() As OleDbCommand
        Get
            Return m_Delete
        End Get
        Set(ByVal Value As OleDbCommand)
            m_Delete = Value
            Sql.DeleteCommand = Value.Sql
        End Set
    End Property

    Public Function Fill(ByVal Data_Set As DataSet, ByVal Tabla As String) As Integer
        Try
            Return Sql.Fill(Data_Set, Tabla)
        Catch ex As SqlException
            Throw New OleDbException(ex)
        End Try
    End Function

    Public Function Fill(ByVal Data_Set As DataSet, ByVal Inicio As Integer, ByVal Maximo As Integer, ByVal Tabla As String) As Integer
        Try
            Return Sql.Fill(Data_Set, Inicio, Maximo, Tabla)
        Catch ex As SqlException
            Throw New OleDbException(ex)
        End Try
    End Function

    Public Function Update(ByVal Data_Set As DataSet, ByVal Tabla As String) As Integer
        Try
            Return Sql.Update(Data_Set, Tabla)
        Catch ex As SqlException
            Throw New OleDbException(ex)
        End Try
    End Function
End Class

Public Class OleDbCommandBuilder
    Private ReadOnly Sql As SqlCommandBuilder

    Public Sub New(ByVal Adaptador As OleDbDataAdapter)
        Sql = New SqlCommandBuilder(Adaptador.Sql)
    End Sub

    Public Function GetInsertCommand() As OleDbCommand
        Return Genera(Function() Sql.GetInsertCommand())
    End Function

    Public Function GetUpdateCommand() As OleDbCommand
        Return Genera(Function() Sql.GetUpdateCommand())
    End Function

    Public Function GetDeleteCommand() As OleDbCommand
        Return Genera(Function() Sql.GetDeleteCommand())
    End Function

    Private Function Genera(ByVal Comando As Func(Of SqlCommand)) As OleDbCommand
        Try
            Return New OleDbCommand(Comando())
        Catch ex As SqlException
            Throw New OleDbException(ex)
        End Try
    End Function
End Class
