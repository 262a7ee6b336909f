' Stand-in for the OLE DB Excel provider (System.Data.OleDb with Microsoft.ACE.OLEDB.12.0):
' "SELECT * FROM [Sheet$]" on a workbook, with HDR=Yes taking the first row as column names.
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop.Excel

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly FileName As String
        Friend ReadOnly HasHeader As Boolean

        Public Sub New(ByVal connectionString As String)
            FileName = Regex.Match(connectionString, "Data Source='?([^';]+)'?", RegexOptions.IgnoreCase).Groups(1).Value
            HasHeader = Not Regex.IsMatch(connectionString, "HDR=No", RegexOptions.IgnoreCase)
        End Sub

        Public Sub Open()
            If Not IO.File.Exists(FileName) Then Throw New IO.FileNotFoundException("Workbook not found.", FileName)
        End Sub

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>Fills one table with the rows of the sheet the query names.</summary>
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim m = Regex.Match(SelectCommand.CommandText, "^\s*SELECT\s+\*\s+FROM\s+\[([^\]]+)\$\]\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("Only SELECT * FROM [Sheet$] is read.")
            Dim conn = SelectCommand.Connection
            Dim sheet = WorkbookReader.ReadSheets(conn.FileName).Tables(m.Groups(1).Value)
            ' This stub throws InvalidOperationException for a missing sheet, while the ACE
            ' provider raises an OleDbException with this message.
            If sheet Is Nothing Then Throw New InvalidOperationException("'" & m.Groups(1).Value & "$' is not a valid name.")
            Dim table As New DataTable("Table")
            Dim first = If(conn.HasHeader AndAlso sheet.Rows.Count > 0, sheet.Rows(0), Nothing)
            For i = 0 To sheet.Columns.Count - 1
                Dim name = If(first Is Nothing OrElse IsDBNull(first(i)), "F" & (i + 1), first(i).ToString())
                ' Every column is typed Object here, unlike the ACE provider, which picks each
                ' column's type from the rows it samples.
                table.Columns.Add(name, GetType(Object))
            Next
            For r = If(first Is Nothing, 0, 1) To sheet.Rows.Count - 1
                table.Rows.Add(sheet.Rows(r).ItemArray)
            Next
            dataSet.Tables.Add(table)
            Return table.Rows.Count
        End Function
    End Class
End Namespace
