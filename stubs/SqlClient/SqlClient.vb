' Stand-in for System.Data.SqlClient (SqlConnection, SqlCommand, SqlParameter, SqlDataAdapter as
' the parts call them). Every call is handed on to MariaDB through MySqlConnector.
' Compiled into each part as linked source; Global keeps the part's root namespace off it.
Option Strict On

Imports System.Collections.Generic
Imports System.Data
Imports MySqlConnector

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' Wraps a MySqlConnection. The connection string is passed on as written (MySQL style).
    ''' </summary>
    Public NotInheritable Class SqlConnection
        Friend ReadOnly Inner As MySqlConnection

        Public Sub New(connectionString As String)
            Inner = New MySqlConnection(connectionString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    ''' <summary>
    ''' A name and a value. Nothing is sent as NULL.
    ''' </summary>
    Public NotInheritable Class SqlParameter
        ''' <summary>The collection holding this parameter; like SqlClient, only one at a time.</summary>
        Friend Parent As SqlParameterCollection

        Public Sub New(parameterName As String, value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public NotInheritable Class SqlParameterCollection
        Friend ReadOnly Items As New List(Of SqlParameter)

        Public Function Add(value As SqlParameter) As SqlParameter
            If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
            If value.Parent IsNot Nothing Then
                Throw New ArgumentException("The SqlParameter is already contained by another SqlParameterCollection.")
            End If
            value.Parent = Me
            Items.Add(value)
            Return value
        End Function

        Public Sub Clear()
            For Each p As SqlParameter In Items
                p.Parent = Nothing
            Next
            Items.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' Each execution builds a MySqlCommand from the current text, type, timeout and parameters.
    ''' Square brackets around a procedure name ("[GetBillNoFormate]") are dropped. IN parameters
    ''' of the procedure that the caller leaves out are sent as NULL, where SQL Server would use
    ''' the parameter's default.
    ''' </summary>
    Public NotInheritable Class SqlCommand
        Public Property Connection As SqlConnection
        Public Property CommandText As String = String.Empty
        Public Property CommandType As CommandType = CommandType.Text
        Public Property CommandTimeout As Integer = 30
        Public ReadOnly Property Parameters As New SqlParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using c As MySqlCommand = ToMySql()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As MySqlCommand = ToMySql()
                Return c.ExecuteScalar()
            End Using
        End Function

        Friend Function ToMySql() As MySqlCommand
            Dim c As New MySqlCommand()
            c.Connection = If(Connection Is Nothing, Nothing, Connection.Inner)
            c.CommandType = CommandType
            c.CommandText = If(CommandType = CommandType.StoredProcedure,
                               CommandText.Replace("[", "").Replace("]", ""), CommandText)
            c.CommandTimeout = CommandTimeout
            For Each p As SqlParameter In Parameters.Items
                c.Parameters.AddWithValue(p.ParameterName, If(p.Value, DBNull.Value))
            Next
            If c.CommandType = CommandType.StoredProcedure AndAlso c.Connection IsNot Nothing AndAlso
               c.Connection.State = ConnectionState.Open Then
                For Each name As String In InParameterNames(c.Connection, c.CommandText)
                    If Not c.Parameters.Contains(name) AndAlso Not c.Parameters.Contains("@" & name) Then
                        c.Parameters.AddWithValue("@" & name, DBNull.Value)
                    End If
                Next
            End If
            Return c
        End Function

        Private Shared ReadOnly ProcedureParameters As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' The IN parameter names of a procedure in the connection's database, read once per process.
        ''' </summary>
        Private Shared Function InParameterNames(conn As MySqlConnection, procedure As String) As List(Of String)
            Dim key As String = conn.Database & "." & procedure
            SyncLock ProcedureParameters
                Dim names As List(Of String) = Nothing
                If ProcedureParameters.TryGetValue(key, names) Then Return names
                names = New List(Of String)
                Using q As New MySqlCommand("SELECT PARAMETER_NAME FROM information_schema.PARAMETERS" &
                                            " WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @name" &
                                            " AND ROUTINE_TYPE = 'PROCEDURE' AND PARAMETER_MODE = 'IN'", conn)
                    q.Parameters.AddWithValue("@name", procedure)
                    Using r As MySqlDataReader = q.ExecuteReader()
                        While r.Read()
                            names.Add(r.GetString(0))
                        End While
                    End Using
                End Using
                ProcedureParameters(key) = names
                Return names
            End SyncLock
        End Function
    End Class

    ''' <summary>
    ''' Fill opens a closed connection and closes it again; each result set becomes a table
    ''' (Table, Table1, ...).
    ''' </summary>
    Public NotInheritable Class SqlDataAdapter
        Private ReadOnly _selectCommand As SqlCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As SqlCommand)
            _selectCommand = selectCommand
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            If _selectCommand Is Nothing Then
                Throw New InvalidOperationException("The SelectCommand property has not been initialized before calling 'Fill'.")
            End If
            Dim conn As SqlConnection = _selectCommand.Connection
            Dim wasClosed As Boolean = conn IsNot Nothing AndAlso conn.State = ConnectionState.Closed
            If wasClosed Then conn.Open()
            Try
                Using c As MySqlCommand = _selectCommand.ToMySql(), da As New MySqlDataAdapter(c)
                    Return da.Fill(dataSet)
                End Using
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function
    End Class

End Namespace
