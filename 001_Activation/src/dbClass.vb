' Wraps one SQL Server connection and one reusable command for running stored procedures. The
' connection string is the first line of the M_CONNECT.dll text file in the startup folder, read
' when an instance is built. Each execute method clears and refills the command's parameters,
' opens the connection through dbconnection, runs the procedure, and closes it again in Finally
' through dbconnectioncls, so no connection stays open between calls. GetBillFormat builds on
' _ExecuteScalar for one specific procedure.
Imports System
Imports System.Data
Imports System.IO
Imports System.Data.SqlClient


Public Class dbClass

    ''' <summary>
    ''' Field initialisers run before the body of New, so this reader has already supplied the
    ''' connection string by the time New disposes it.
    ''' </summary>
    Private ReadOnly SCsrdr As New StreamReader(Application.StartupPath & "/M_CONNECT.dll")

    Private conn As New SqlConnection(SCsrdr.ReadLine)
    ''' <summary>
    ''' Shared by all methods of an instance, so properties set by one call, such as CommandTimeout,
    ''' carry over to the next.
    ''' </summary>
    Private cmd As New SqlCommand
    Dim ds As DataSet
    Private da As New SqlDataAdapter

    Private _dataset As New DataSet
    Private errstr As String = String.Empty

    Public Sub New()
        SCsrdr.Dispose()
    End Sub

    ''' <summary>
    ''' Closes only an open connection; any other state is left alone and still counts as success.
    ''' </summary>
    Public Function dbconnectioncls(ByRef ErrorMsg As String) As Boolean
        Try
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Opens only from Closed; on failure the message gets a prefix for display and the connection
    ''' is closed to reset it.
    ''' </summary>
    Public Function dbconnection(ByRef ErrorMsg As String) As Boolean
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = "Server Connection Failed       " & Environment.NewLine & ex.Message
            conn.Close()
            Return False
        End Try
    End Function

    Public Function _ExecuteNonQuery(spName As String, _SqlParameter As SqlParameter()) As Boolean
        Try
            ' Clearing first keeps parameters from a previous call on the shared command from
            ' being sent again.
            cmd.Parameters.Clear()
            If Not _SqlParameter Is Nothing Then
                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)
                Next
            End If
            ' A failed open is reported to the user but does not return; the call then goes on,
            ' and any exception that follows reaches the caller.
            If Not dbconnection(errstr) Then
                MessageBox.Show(errstr, M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spName
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the call succeeded or threw, so the connection is closed after every
            ' call.
            If Not dbconnectioncls(errstr) Then
                MessageBox.Show(errstr, M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Function

    Public Function _ExecuteScalar(spName As String, _SqlParameter As SqlParameter()) As String
        Try
            cmd.Parameters.Clear()
            _ExecuteScalar = String.Empty
            If Not _SqlParameter Is Nothing Then
                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)
                Next
            End If
            If Not dbconnection(errstr) Then
                MessageBox.Show(errstr, Activation.M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spName
            ' CStr turns a Nothing result, as when no rows come back, into Nothing; a DBNull value
            ' cannot convert and throws.
            _ExecuteScalar = CStr(cmd.ExecuteScalar)
            Return _ExecuteScalar
        Catch ex As Exception
            Throw ex
        Finally
            If Not dbconnectioncls(errstr) Then
                MessageBox.Show(errstr, Activation.M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Function

    Public Function _sqlDataAdapter(spname As String, _SqlParameter As SqlParameter()) As DataSet
        Try
            ' A new DataSet is made on each call, so a DataSet returned earlier is neither
            ' refilled nor changed.
            _dataset = New DataSet
            cmd.Parameters.Clear()
            If Not _SqlParameter Is Nothing Then
                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)
                Next
            End If
            If Not dbconnection(errstr) Then
                MessageBox.Show(errstr, Activation.M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spname
            ' Allows 300 seconds for possibly long queries; because cmd is shared, later scalar
            ' and non-query calls keep this timeout.
            cmd.CommandTimeout = 300
            da = New SqlDataAdapter(cmd)
            da.Fill(_dataset)
            Return _dataset
        Catch ex As Exception
            Throw ex
        Finally
            If Not dbconnectioncls(errstr) Then
                MessageBox.Show(errstr, Activation.M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Function

    Public Function GetBillFormat(Header As String, Optional _LID As Integer = 0, Optional _COID As Integer = 0) As String
        Try
            Dim _Result As String = String.Empty
            ' Upper bound 2 gives three slots, 0 to 2. Called as GetBillFormat("INV"), it sends
            ' @Header = INV, @LID = 0 and @COID = 0.
            Dim _SqlParameter(2) As SqlParameter
            _SqlParameter(0) = New SqlParameter("@Header", Header)
            _SqlParameter(1) = New SqlParameter("@LID", _LID)
            _SqlParameter(2) = New SqlParameter("@COID", _COID)
            _Result = _ExecuteScalar("[GetBillNoFormate]", _SqlParameter)
            Return _Result
        Catch ex As Exception
            ' Any failure, including a connection error or a DBNull result, gives Nothing to the
            ' caller instead of an exception.
            Return Nothing
        End Try
    End Function
End Class
