''' <summary>
''' Prints barcode labels for materials on a label printer. The items come as
''' "M_TRID:count:]" entries; each gets count labels of its name, rate and barcode. The labels'
''' text is also kept in Reports\BarcodeLabels.txt, as the dot-matrix texts are.
''' </summary>
Module BarcodePrint
    Public Function Print2PRN(ByVal items As String, ByVal labelName As String, ByVal printerName As String, ByRef ErrorMsg As String, ByVal packingDate As String, ByVal expireDate As String) As Boolean
        Try
            Dim db As New dbClass
            Dim labels As New Text.StringBuilder
            For Each entry In items.Split({"]"}, StringSplitOptions.RemoveEmptyEntries)
                Dim parts = entry.Split(":"c)
                If parts.Length < 2 OrElse parts(0).Trim() = "" Then Continue For
                Dim ds = db.GetMeterial_ID(CInt(parts(0)))
                If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Continue For
                Dim m = ds.Tables(0).Rows(0)
                For i = 1 To CInt(Val(parts(1)))
                    labels.AppendLine(m("MaterialName").ToString())
                    labels.AppendLine("Rate: " & Format(m("SalesRate"), "0.00"))
                    labels.AppendLine(m("Barcode").ToString())
                    If packingDate <> "" Then labels.AppendLine("Packed: " & packingDate)
                    If expireDate <> "" Then labels.AppendLine("Expiry: " & expireDate)
                    labels.AppendLine()
                Next
            Next
            If labels.Length = 0 Then
                ErrorMsg = "No label to print."
                Return False
            End If
            IO.File.WriteAllText(clsDotMatrixPrinter.ReportFile("BarcodeLabels"), labels.ToString())
            If _cashdraw.RawPrinter.PrintRaw(printerName, labels.ToString()) Then Return True
            ErrorMsg = "Printing failed on " & printerName
            Return False
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
End Module
