' Loads a user-picked Excel workbook into a grid and then sends its rows to SQL stored procedures.
' The browse handler opens the workbook through Excel interop only to walk its sheet names.
' Get_Process then reads the sheet named "Sheet1" through the ACE OLE DB provider into _dtablegrid
' and the grid. "Sheet2" is accepted without loading, and any other name is reported as not found.
' Both import buttons read _dtablegrid row by row, so a workbook must be browsed and loaded first.
' The Excel instance created with the form stays running until the form closes.
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDB
Imports System.Data.OleDb.OleDbParameter

Public Class frmMigrationMaster
    Dim cls As dbClass = New dbClass
    Dim _dataset As New DataSet
    Public Shared ErroMsg As String = String.Empty
    ''' <summary>
    ''' Holds the table from the last Sheet1 load and stays Nothing until one succeeds. Each later
    ''' load replaces it, and both import handlers read it.
    ''' </summary>
    Dim _dtablegrid As DataTable
    Dim pathstring As String = String.Empty
    ''' <summary>
    ''' A single Excel instance is created per form and reused by every browse. It is quit only in
    ''' OnFormClosed.
    ''' </summary>
    Dim xlApp As New Microsoft.Office.Interop.Excel.Application
    Dim xlwb As Microsoft.Office.Interop.Excel.Workbook
    Dim xlshname As String = String.Empty
    Dim filedialog As New OpenFileDialog

    Private Sub btnfilebrowser_Click(sender As Object, e As EventArgs) Handles btnfilebrowser.Click
        filedialog.InitialDirectory = "D:\"

        filedialog.Title = "Open Xls or Xlsx File"
        filedialog.Filter = "Xls or Xlsx Files|*.xls;*.xlsx"
        filedialog.ShowDialog()

        pathstring = filedialog.FileName
        txtmgfilepath.Text = pathstring

        ' The dialog result is not checked, so an empty FileName is what ends the handler before
        ' any workbook is opened.
        If pathstring = "" Then
            Exit Sub
        Else
            xlwb = xlApp.Workbooks.Open(pathstring)

            For Each xlws As Microsoft.Office.Interop.Excel.Worksheet In xlwb.Worksheets
                xlshname = xlws.Name
                ' A False result only shows a message and the loop moves on. A workbook with
                ' Sheet1 and Sheet3 loads Sheet1 and reports Sheet3 as not found.
                If Not Get_Process(xlshname, _dataset) Then
                    MessageBox.Show(xlshname, "Sheet Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Continue For
                End If

            Next
            ' Closes the workbook without saving, while xlApp keeps running for the next browse.
            xlwb.Close(False)
        End If
    
    End Sub

    ''' <summary>
    ''' The _dataset parameter shadows the field, so the DataSet filled here belongs only to this
    ''' call. Returns True after loading Sheet1, True for Sheet2 without reading it, and False for
    ''' any other name or after an exception.
    ''' </summary>
    Function Get_Process(ByVal xlshname As String, ByVal _dataset As DataSet) As Boolean
        Try
            ' HDR=Yes makes the sheet's first row the column names. A sheet with a header row and
            ' 10 data rows therefore yields 10 table rows.
            Dim dbcon As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & pathstring & "';Extended Properties=" & Chr(34) & "Excel 12.0 Xml;HDR=Yes" & Chr(34))
            Dim dbCommand As OleDbCommand = New OleDbCommand
            Dim strsql As String = String.Empty
            Dim ds As DataSet
            Dim ad As OleDbDataAdapter = New OleDbDataAdapter()

            Select Case xlshname
                Case "Sheet1"
                    strsql = "SELECT * FROM [" & xlshname & "$]"
                    dbCommand = New OleDbCommand(strsql, dbcon)
                    dbcon.Open()
                    Try
                    ad = New OleDbDataAdapter(dbCommand)

                    _dataset = New DataSet
                    ad.Fill(_dataset)
                    ' The grid and _dtablegrid share the same DataTable instance.
                    _dtablegrid = _dataset.Tables(0)
                    GridControl1.DataSource = _dataset.Tables(0)

                    Finally
                        ' Runs even when Fill throws. The outer Catch then shows the error and the
                        ' function returns False.
                        dbcon.Close()
                    End Try
                    Return True

                Case "Sheet2"
                    Return True
                Case Else
                    Return False
            End Select

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Reached only after an exception has been shown.
        Return False
    End Function

    ''' <summary>
    ''' Sends the first six columns of each row, by position, to MIGRATIONMASTER and then
    ''' MIGRATIONMASTER2 with the same parameter array. Fewer than six columns, or no sheet loaded,
    ''' throws, and the import ends at that row with an error message.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim inamestring As String = String.Empty
            Dim snamestring As String = String.Empty
            Dim mcnamestring As String = String.Empty
            Dim bnamestring As String = String.Empty
            Dim dnamestring As String = String.Empty
            Dim cnamestring As String = String.Empty

            Dim index As Integer = 0
            Dim rowcount As Integer = 0
            Dim colcount As Integer = 0


            rowcount = _dtablegrid.Rows.Count
            colcount = _dtablegrid.Columns.Count - 1

            Dim dt As DataTable = New DataTable
            ' The loop reads a copy, not the table bound to the grid.
            dt = _dtablegrid.Copy
            For i As Integer = 0 To rowcount - 1
                inamestring = dt.Rows(i).Item(0).ToString
                snamestring = dt.Rows(i).Item(1).ToString
                mcnamestring = dt.Rows(i).Item(2).ToString
                bnamestring = dt.Rows(i).Item(3).ToString
                dnamestring = dt.Rows(i).Item(4).ToString
                cnamestring = dt.Rows(i).Item(5).ToString

                ' Only SNAME is cut. A 55-character value keeps its first 40 characters.
                If snamestring.Length > 40 Then
                    snamestring = snamestring.Substring(0, 40)
                End If

                Dim Params() As SqlParameter = {New SqlParameter("@INAME", inamestring), New SqlParameter("@SNAME", snamestring), _
                                                New SqlParameter("@MCNAME", mcnamestring), _
                                                New SqlParameter("@BNAME", bnamestring), _
                                                New SqlParameter("@DNAME", dnamestring), _
                                         New SqlParameter("@CNAME", cnamestring)}

                index = cls._ExecuteScalar("MIGRATIONMASTER", Params)

                ' A False result shows the duplicate message, but the loop still continues with
                ' the next row.
                If Not cls._ExecuteNonQuery("MIGRATIONMASTER2", Params) Then

                    MessageBox.Show("DUPLICATE NAME FOUND", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ProgressBarControl1.EditValue = i

                ' The count uses the zero-based index, so after the last of 10 rows the label
                ' reads "9/10".
                ReceivedText("Total Record " & i & "/" & rowcount & " Imported")

                ' The success message appears only on the final index. With zero rows, the loop
                ' body never runs and nothing is shown.
                If i = rowcount - 1 Then
                    MessageBox.Show("Imported Sucessfully", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Next
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ReceivedText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.lblstatus.InvokeRequired Then
            ' Calls this method again on the form's thread through the Sale.SetTextCallback
            ' delegate. There InvokeRequired is false and the label is set directly.
            Dim d As New Sale.SetTextCallback(AddressOf ReceivedText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.lblstatus.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' Needs at least seven columns. Column 1 is never read, and column 0 supplies both the barcode
    ''' and the batch code. Missing columns or no loaded sheet throw, and the import stops with an
    ''' error message.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
        Dim inamestring As String = String.Empty
        Dim mnamestring As String = String.Empty
        Dim mrdprice As Decimal = 0
        Dim mpprice As Decimal = 0
        Dim msrate As Decimal = 0
        Dim mbprice As Decimal = 0

        Dim index As Integer = 0
        Dim rowcount As Integer = 0
        Dim colcount As Integer = 0

        rowcount = _dtablegrid.Rows.Count
        colcount = _dtablegrid.Columns.Count - 1

        Dim dt As DataTable = New DataTable
        dt = _dtablegrid.Copy
        For i As Integer = 0 To rowcount - 1
            inamestring = dt.Rows(i).Item(0).ToString
            mnamestring = dt.Rows(i).Item(2).ToString
            ' An empty or non-numeric cell fails the Decimal conversion, and the import ends at
            ' that row with an error message.
            mrdprice = dt.Rows(i).Item(3).ToString
            mpprice = dt.Rows(i).Item(4).ToString
            msrate = dt.Rows(i).Item(5).ToString
            mbprice = dt.Rows(i).Item(6).ToString

            ' The price columns map by position: column 3 to @SalesRate, column 4 to
            ' @PurchaseRate, column 5 to @WholeSale and column 6 to @LiveStock.
            Dim Params() As SqlParameter = {New SqlParameter("@MaterialName", mnamestring), _
                                             New SqlParameter("@MBarcode", inamestring), _
                                             New SqlParameter("@BatchCode", inamestring), _
                                             New SqlParameter("@WholeSale", msrate), _
                                             New SqlParameter("@PurchaseRate", mpprice), _
                                             New SqlParameter("@SalesRate", mrdprice), _
                                             New SqlParameter("@LiveStock", mbprice)}


            ' As in the other import, a False result only reports a duplicate and processing moves
            ' to the next row.
            If Not cls._ExecuteNonQuery("[ImportMasterData]", Params) Then

                MessageBox.Show("DUPLICATE NAME FOUND", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Shows the position of the current row.
            ProgressBarControl1.EditValue = i

            ReceivedText("Total Record " & i & "/" & rowcount & " Imported")


            If i = rowcount - 1 Then
                MessageBox.Show("Imported Sucessfully", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Next
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Quits the shared Excel instance before the base close handling, so it does not outlive the
    ''' form.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        xlApp.Quit()
        MyBase.OnFormClosed(e)
    End Sub
End Class
