''' <summary>
''' Lets a till operator count cash by denomination when opening or closing the counter on this
''' machine, save those counts through stored procedures, and print a summary when the counter
''' closes. On load, CheckCounter asks the database for this machine's counter state. If it returns
''' denomination rows, the form works in close mode; otherwise Createdt builds a blank table for
''' opening. Editing a count cell recomputes that row's total and the matching balance through
''' Sumtot. btnsave_Click then runs CounterOpen or CounterClose, and each writes a header record
''' before CounterDenomination writes one detail row per denomination. ddt, CountID and the flag blo
''' set by ShowDialog are shared across these steps.
''' </summary>
Public Class frmCounterDenamnation
    ''' <summary>
    ''' Database helper used for every stored procedure call on this form.
    ''' </summary>
    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' Grid data source and the input to every total and save. CheckCounter replaces it with the
    ''' first result table, and Createdt replaces it with a blank seven-row table.
    ''' </summary>
    Dim ddt As DataTable
    Dim Errstr As String = String.Empty
    ''' <summary>
    ''' Set by ShowDialog. When True, skip is enabled, a successful open hides this form and shows
    ''' the main window, and closing the form asks whether to exit the application.
    ''' </summary>
    Dim blo As Boolean = False
    ''' <summary>
    ''' Id of the open counter session, read by CheckCounter from the second result table.
    ''' CounterClose and print both use it, and it stays 0 if no session row was returned.
    ''' </summary>
    Dim CountID As Integer = 0
    ''' <summary>
    ''' Printer helper used after a direct print to cut the paper and open the cash drawer.
    ''' </summary>
    Dim _cashDrawOpen As New _cashdraw.RawPrinter
    ''' <summary>
    ''' ReturnAmt and TotalAmt are filled from the third result table and passed unchanged to the
    ''' close update.
    ''' </summary>
    Dim ReturnAmt As Decimal = New Decimal
    Dim TotalAmt As Decimal = New Decimal
    Dim BillCount As Integer = 0
    ''' <summary>
    ''' Stores the flag before showing the form modally, because Load reads blo to decide whether
    ''' skip is available; calling the base ShowDialog leaves blo at its previous value.
    ''' </summary>
    Public Sub ShowDialog(Optional ByVal b As Boolean = False)
        blo = b
        MyBase.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds a blank table with seven denomination rows, each holding the same face value for
    ''' opening and closing with zero counts and totals. It also resets both date editors to now,
    ''' and returns False with the message on any exception.
    ''' </summary>
    Private Function Createdt(ByRef ErrorMsg As String) As Boolean
        Try
            ddt = New DataTable
            ddt.TableName = "Din"
            ddt.Columns.Add("OpeningRupees", GetType(Decimal))
            ddt.Columns.Add("OpeningRCount", GetType(Integer))
            ddt.Columns.Add("OTotal", GetType(Decimal))
            ddt.Columns.Add("ClosingRupees", GetType(Decimal))
            ddt.Columns.Add("ClosingCount", GetType(Integer))
            ddt.Columns.Add("CTotal", GetType(Decimal))
            ' The default fills DenID for the rows added below, which supply only six values.
            ' CounterDenomination reads DenID from every row, so these rows send 0.
            ddt.Columns.Add("DenID", GetType(Integer)).DefaultValue = 0
            OpenDate.EditValue = DateTime.Now
            CloseDate.EditValue = DateTime.Now
            ' Example: this row starts as 100 with count 0; once its opening count is set to 3,
            ' OTotal becomes 300.
            ddt.Rows.Add(100, 0, 0, 100, 0, 0)
            ddt.Rows.Add(50, 0, 0, 50, 0, 0)
            ddt.Rows.Add(20, 0, 0, 20, 0, 0)
            ddt.Rows.Add(10, 0, 0, 10, 0, 0)
            ddt.Rows.Add(5, 0, 0, 5, 0, 0)
            ddt.Rows.Add(2, 0, 0, 2, 0, 0)
            ddt.Rows.Add(1, 0, 0, 1, 0, 0)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Sub frmCounterDenamnation_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through the normal close path, so FormClosing still asks before exiting
            ' when blo is True.
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' CheckCounter must run before the mode is chosen, because it replaces ddt and fills the
    ''' summary fields the close path later sends.
    ''' </summary>
    Private Sub frmCounterDenamnation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If blo = False Then
                btnskip.Enabled = False
            End If
            If CheckCounter(Errstr) = False Then
                ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, Errstr, ClientPosMdi.ImageCollectionClient.Images(0))
                Return
            End If
            ' A non-empty first table means an open session's denominations came back, so the form
            ' switches to close mode; an empty one means the counter still has to be opened.
            If Not ddt Is Nothing Then
                If ddt.Rows.Count > 0 Then
                    GridControl1.DataSource = ddt
                    btnsave.Text = "Close"
                    CloseDate.EditValue = DateTime.Now
                Else
                    If Createdt(Errstr) = False Then
                        ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, Errstr, ClientPosMdi.ImageCollectionClient.Images(0))
                        Return
                    Else
                        GridControl1.DataSource = ddt
                    End If
                End If
            Else
                If Createdt(Errstr) = False Then
                    ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, Errstr, ClientPosMdi.ImageCollectionClient.Images(0))
                    Return
                Else
                    GridControl1.DataSource = ddt
                End If
            End If
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Writes one stored procedure call per row of ddt for the session counterID. When b is True it
    ''' inserts opening face values and counts; when False it updates closing ones. An exception
    ''' stops the loop at the failing row and returns False with the message.
    ''' </summary>
    Private Function CounterDenomination(ByVal counterID As String, ByVal b As Boolean, ByRef ErrorMsg As String) As Boolean
        Try
            Dim R As Decimal = New Decimal
            Dim C As Integer = 0
            Dim StoreProcedure As String = String.Empty
            Dim RAmt As Integer = 0
            Dim RName As String = String.Empty
            Dim RCount As String = String.Empty
            ' The procedure and parameter names are fixed once for the whole loop; only the values
            ' change per row.
            If b = True Then
                StoreProcedure = "[CounterDetails_Insert]"
                RName = "@OpeningRupees"
                RCount = "@OpeningRCount"
            Else
                StoreProcedure = "[CounterDetails_Update]"
                RName = "@ClosingRupees"
                RCount = "@ClosingCount"
            End If
            For Each r1 As DataRow In ddt.Rows
                If b = True Then
                    R = r1.Item("OpeningRupees")
                    C = r1.Item("OpeningRCount")
                Else
                    R = r1.Item("ClosingRupees")
                    C = r1.Item("ClosingCount")
                End If
                ' Holds the row's DenID, which is 0 for rows built by Createdt and otherwise comes
                ' from CheckCounter's table.
                RAmt = r1.Item("DenID")
                Dim _Param As SqlClient.SqlParameter() = {New SqlClient.SqlParameter(RName, R),
                                                          New SqlClient.SqlParameter(RCount, C),
                                                          New SqlClient.SqlParameter("@DenID", RAmt),
                                                          New SqlClient.SqlParameter("@CountID", counterID)}
                dbcls._ExecuteNonQuery(StoreProcedure, _Param)
            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Calls CounterChk with this machine's name and the global location and company ids, and makes
    ''' the first returned table the grid source. When three or more tables come back, the third
    ''' fills the bill totals, return and total amounts, and the second fills the opening amount;
    ''' cash on hand shows TotalAmt.
    ''' </summary>
    Private Function CheckCounter(ByRef ErrorMsg As String) As Boolean
        Try
            ddt = New DataTable
            Dim ds As New DataSet
            Dim sp() As SqlClient.SqlParameter =
                {
                    New SqlClient.SqlParameter("@CounterName", Environment.MachineName.ToString),
                     New SqlClient.SqlParameter("@LID", G_LID),
                    New SqlClient.SqlParameter("@COID", G_COID)
                }
            ds = dbcls._sqlDataAdapter("CounterChk", sp)
            ddt = ds.Tables(0)

            If ds.Tables.Count >= 3 Then
                txttotalbillamt.EditValue = ds.Tables(2).Rows(0).Item("totBillAmt")
                txttotalbillcount.EditValue = ds.Tables(2).Rows(0).Item("BillCount")
                ReturnAmt = ds.Tables(2).Rows(0).Item("ReturnAmt")
                TotalAmt = ds.Tables(2).Rows(0).Item("TotalAmt")
                txtopeningbalance.EditValue = ds.Tables(1).Rows(0).Item("OpeningAmt")
                txtcashonhand.EditValue = TotalAmt
            End If

            ' The opening date and CountID are taken only when the second table has a row;
            ' otherwise CountID keeps its earlier value.
            If ds.Tables.Count >= 1 Then
                If ds.Tables(1).Rows.Count > 0 Then
                    OpenDate.EditValue = ds.Tables(1).Rows(0).Item("OpeningDate")
                    CountID = ds.Tables(1).Rows(0).Item("CountID")
                End If
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Inserts the counter header for this machine with the opening balance, then writes each
    ''' opening denomination under the id the insert returns. That id is passed only to
    ''' CounterDenomination; the CountID field is left unchanged.
    ''' </summary>
    Private Function CounterOpen(ByRef ErrorMsg As String) As Boolean
        Try
            Dim id As Integer = 0
            Dim _Param As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@CounterName", Environment.MachineName.ToString),
                                                      New SqlClient.SqlParameter("@OSt_ID", G_StID),
                                                      New SqlClient.SqlParameter("@OpeningAmt", txtopeningbalance.EditValue),
                                                      New SqlClient.SqlParameter("@LID", G_LID),
                                                      New SqlClient.SqlParameter("@COID", G_COID)}
            ' The scalar result is converted to Integer on assignment, so a null or non-numeric
            ' result throws into the catch.
            id = dbcls._ExecuteScalar("[M_Counter_Insert]", _Param)
            If CounterDenomination(id.ToString, True, ErrorMsg) = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Updates the open session's header with the closing balance and the totals loaded by
    ''' CheckCounter, then writes each closing denomination under CountID.
    ''' </summary>
    Private Function CounterClose(ByRef ErrorMsg As String) As Boolean
        Try
            Dim id As Integer = 0
            Dim _Param As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@ClosingAmt", txtclosingbalance.EditValue),
                                                      New SqlClient.SqlParameter("@TotBillAmt", txttotalbillamt.EditValue),
                                                      New SqlClient.SqlParameter("@CSt_ID", G_StID),
                                                      New SqlClient.SqlParameter("@LID", G_LID),
                                                      New SqlClient.SqlParameter("@COID", G_COID),
                                                      New SqlClient.SqlParameter("@CountID", CountID),
                                                      New SqlClient.SqlParameter("@ReturnAmt", ReturnAmt),
                                                      New SqlClient.SqlParameter("@TotalAmt", TotalAmt),
                                                      New SqlClient.SqlParameter("@BillCount", txttotalbillcount.EditValue),
                                                      New SqlClient.SqlParameter("@CounterName", Environment.MachineName.ToString)}
            id = dbcls._ExecuteScalar("[M_Counter_Update]", _Param)
            If CounterDenomination(CountID.ToString, False, ErrorMsg) = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The button's caption selects the action: "Open" opens a session, and "Close" closes one
    ''' after confirmation.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If btnsave.Text = "Open" Then
                If CounterOpen(Errstr) = False Then
                    ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, Errstr, ClientPosMdi.ImageCollectionClient.Images(0))
                    Return
                Else
                    ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, "Counter Opened Successfully.", ClientPosMdi.ImageCollectionClient.Images(1))
                    ' In blo mode, a successful open hides this form, shows the main window and
                    ' clears blo, so a later close of this form no longer prompts to exit.
                    If blo = True Then
                        blo = False
                        ClientPosMdi.Show()
                        ClientPosMdi.lblErrorCaption.Visible = False
                        Sale.bscounterstatus.Caption = "Open"
                        ClientPosMdi.lblErrorCaption.BackColor = Color.Green
                        ClientPosMdi.lblErrorCaption.Text = "Counter Is Open"
                        Me.Hide()
                    End If
                    ClientPosMdi.lblErrorCaption.Visible = False
                End If
            ElseIf btnsave.Text = "Close" Then
                ' After a confirmed, successful close, the summary prints straight to the printer
                ' before the sale form and this form close.
                If DevExpress.XtraEditors.XtraMessageBox.Show("Are you Sure to Close the Counter?", MGeneral.Version, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    If CounterClose(Errstr) = False Then
                        ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, Errstr, ClientPosMdi.ImageCollectionClient.Images(0))
                        Return
                    Else
                        ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, "Counter Closed Successfully.", ClientPosMdi.ImageCollectionClient.Images(1))
                        btnsave.Text = "Open"
                        Sale.bscounterstatus.Caption = "Closed"
                        ClientPosMdi.lblErrorCaption.BackColor = Color.Red
                        ClientPosMdi.lblErrorCaption.Text = "Counter Is Closed"
                        print(True)
                        Sale.Close()
                        ClientPosMdi.Show()
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Clears blo so this hidden form no longer prompts on close, and leaves the main window's
    ''' error caption visible because no counter was opened.
    ''' </summary>
    Private Sub btnskip_Click(sender As Object, e As EventArgs) Handles btnskip.Click
        Try
            blo = False
            Me.Hide()
            ClientPosMdi.Show()
            ClientPosMdi.lblErrorCaption.Visible = True
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Only in blo mode: Yes ends the whole application through End, and No cancels the close.
    ''' Otherwise the form closes without a prompt.
    ''' </summary>
    Private Sub frmCounterDenamnation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If blo = True Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you to Exit?", MGeneral.Version, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                End
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scratch values for the last edited count and face value; amt is Integer, so the face value
    ''' read from the grid is converted to it.
    ''' </summary>
    Dim count As Integer = 0
    Dim amt As Integer = 0
#Region "Summary"
    ''' <summary>
    ''' Adds up OTotal when b is False or CTotal when True across all rows, and returns 0 on any
    ''' exception. Example: opening totals 300 and 200 give 500.
    ''' </summary>
    Private Function Sumtot(ByVal b As Boolean) As Integer
        Try
            Dim ColName As Integer = 0
            For Each r As DataRow In ddt.Rows
                If b = False Then
                    ColName += r.Item("OTotal")
                Else
                    If b = True Then
                        ColName += r.Item("CTotal")
                    End If
                End If
            Next
            Return ColName
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Sets the focused row's OTotal to face value times the new count, then recomputes the opening
    ''' balance. Example: face value 50 with count 4 gives OTotal 200.
    ''' </summary>
    Private Sub txtR_openCount_EditValueChanged(sender As Object, e As EventArgs) Handles txtR_openCount.EditValueChanged
        Try
            count = CType(sender, DevExpress.XtraEditors.TextEdit).EditValue
            amt = BandedGridView1.GetRowCellValue(BandedGridView1.FocusedRowHandle, "OpeningRupees")
            BandedGridView1.SetFocusedRowCellValue("OTotal", amt * count)
            ddt.AcceptChanges()
            txtopeningbalance.EditValue = Sumtot(False)
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the opening handler for closing counts. Example: face value 20 with count 5 gives
    ''' CTotal 100, which is added into the closing balance.
    ''' </summary>
    Private Sub txtR_CloseCount_EditValueChanged(sender As Object, e As EventArgs) Handles txtR_CloseCount.EditValueChanged
        Try
            ' An empty or non-numeric entry throws into the catch and shows an alert.
            count = CType(sender, DevExpress.XtraEditors.TextEdit).EditValue
            amt = BandedGridView1.GetRowCellValue(BandedGridView1.FocusedRowHandle, "ClosingRupees")
            BandedGridView1.SetFocusedRowCellValue("CTotal", amt * count)
            ddt.AcceptChanges()
            txtclosingbalance.EditValue = Sumtot(True)
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Fetches the report dataset for the given session id through GetDenomination_rpt and hands it
    ''' back through dss.
    ''' </summary>
    Private Function GetCounterID(ByRef ErrorMsg As String, ByVal countNo As Integer, ByRef dss As DataSet) As Boolean
        Try

            Dim _Param As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@CountID", countNo)}

            dss = dbcls._sqlDataAdapter("GetDenomination_rpt", _Param)

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the report layout from the application's Reports folder and binds it to the session's
    ''' dataset. When b is True it prints, either to the default printer or through a dialog
    ''' depending on the POS settings, then cuts the paper and opens the cash drawer. When b is
    ''' False it only shows a preview.
    ''' </summary>
    Private Function print(ByVal b As Boolean) As Boolean
        Try
            Dim rpt As New Counterdenomination_rpt
            Dim ds As New DataSet
            ' If the fetch fails, its error is shown and nothing prints.
            If GetCounterID(Errstr, CountID, ds) = False Then
                ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, Errstr, ClientPosMdi.ImageCollectionClient.Images(0))
                Return False
            End If
            ' The four result tables are renamed so the loaded layout can bind to them by name; a
            ' dataset with fewer tables throws into the catch and shows an alert.
            ds.Tables(0).TableName = "M_Counter"
            ds.Tables(1).TableName = "CounterDetails"
            ds.Tables(2).TableName = "M_tot"
            ds.Tables(3).TableName = "CounterExp"

            rpt.LoadLayout(MGeneral.AppPath + "\Reports\Counterdenomination_rpt.repx")
            rpt.ShowPrintMarginsWarning = False
            rpt.DataSource = ds
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
            If b = True Then
                If MGeneral.POSSettings.PrinterDialog = False Then
                    printTool.Print(MGeneral.POSSettings.DefaultPrinterName)
                    _cashDrawOpen._paperCut(True)
                    _cashDrawOpen.OpenCashdrawer(True)
                Else
                    printTool.PrintDialog()
                    _cashDrawOpen._paperCut(True)
                    _cashDrawOpen.OpenCashdrawer(True)
                End If
            Else
                printTool.ShowPreviewDialog()
            End If
            Return True
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
            Return False
        End Try
    End Function
    Private Sub btnprint_Click(sender As Object, e As EventArgs) Handles btnprint.Click
        ' Preview only, so this path neither cuts the paper nor opens the cash drawer.
        print(False)
    End Sub

    Private Sub btnHide_Click(sender As Object, e As EventArgs) Handles btnHide.Click
        Try
            ' Hiding keeps this instance and its state and does not raise FormClosing, so no exit
            ' prompt appears.
            Me.Hide()
        Catch ex As Exception
        End Try
    End Sub
End Class
