' Stand-in for Excel automation (Microsoft.Office.Interop.Excel): opens a workbook file and lists
' its worksheets, read through the ExcelDataReader package.
Imports ExcelDataReader

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>Ends Excel. The stand-in holds no process or file, so there is nothing to end.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal fileName As String) As Workbook
            Return New Workbook(fileName)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New List(Of Worksheet)

        Friend Sub New(ByVal fileName As String)
            For Each table As DataTable In WorkbookReader.ReadSheets(fileName).Tables
                Worksheets.Add(New Worksheet With {.Name = table.TableName})
            Next
        End Sub

        ''' <summary>Closes the workbook, saving it only when SaveChanges says so. The stand-in read the
        ''' file when it opened and keeps it closed, so there is nothing to close or save.</summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Public Property Name As String
    End Class

    ''' <summary>Reads every sheet of a workbook into a table of its cells, first row as read.</summary>
    Friend Module WorkbookReader
        Public Function ReadSheets(ByVal fileName As String) As DataSet
            Dim result As New DataSet
            Using stream = IO.File.Open(fileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Using reader = ExcelReaderFactory.CreateReader(stream)
                    Do
                        Dim table As New DataTable(reader.Name)
                        While reader.Read()
                            While table.Columns.Count < reader.FieldCount
                                table.Columns.Add("F" & (table.Columns.Count + 1), GetType(Object))
                            End While
                            Dim row = table.NewRow()
                            For i = 0 To reader.FieldCount - 1
                                row(i) = If(reader.GetValue(i), DBNull.Value)
                            Next
                            table.Rows.Add(row)
                        End While
                        result.Tables.Add(table)
                    Loop While reader.NextResult()
                End Using
            End Using
            Return result
        End Function
    End Module
End Namespace
