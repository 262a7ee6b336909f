' Lets the user record payment, receipt or journal entries on a master-detail grid, then saves
' them through stored procedures and prints after payment and receipt saves. Journal rows live in
' dtjournal and their bill references or adjustments live in dtRefAdj; the two tables are linked
' by AID. Createdatatable rebuilds both tables and rebinds the grid, and it runs on load, on New,
' on Open and after every successful save. On save, each table is flattened into one string made
' of colon-separated fields, with each row ending in ":]". That string goes to a stored procedure
' with the date, company, header account, mode and user. jstatus holds the current mode; the
' toolbar buttons or a loaded entry set it, and it picks the grid layout and the save routine.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports System.Data.SqlClient

Public Class frmLedgerEntry
    ''' <summary>
    ''' Error text buffer passed ByRef to helper functions; errstr below plays the same role, and
    ''' each handler uses whichever one it was written with.
    ''' </summary>
    Dim errorstr As String = String.Empty
    Dim _DataSet As DataSet
    Dim clsdb As New dbClass
    Dim errstr As String = String.Empty
    ''' <summary>
    ''' Account list from LoadAC; it is the data source for both the header lookup and the per-row
    ''' account lookup editor.
    ''' </summary>
    Dim _dsftype As DataSet
    Dim CashACID As Integer = 0
    Dim _Menu As New DevExpress.Utils.Menu.DXMenuItem
    Dim BillNo As String = String.Empty
    ''' <summary>
    ''' Replaced by new instances on every Createdatatable call, so any row or table reference taken
    ''' earlier no longer belongs to the bound grid afterwards.
    ''' </summary>
    Dim dtjournal, dtRefAdj As New DataTable
    Dim jstatus As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Makes the three mode buttons behave as a radio group: all three are cleared, then only the
    ''' given one is checked. It returns False only if setting a check state throws.
    ''' </summary>
    Private Function checkstatus(ByVal chk As DevExpress.XtraBars.BarCheckItem, ByRef ErrorMsg As String) As Boolean
        Try
            barbtnreceipt.Checked = False
            barbtnpayment.Checked = False
            batbtnjournal.Checked = False
            chk.Checked = True
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds a fresh DataSet with a Journal table and a Paymode table linked by AID, and registers
    ''' GridViewRefAdj as the detail level so each journal row can expand to show its adjustments.
    ''' Because both tables are new instances, anything typed before the call is discarded; callers
    ''' use this both to start a blank entry and to reset after saving.
    ''' </summary>
    Private Function Createdatatable(ByRef ErrorMsg As String) As Boolean
        Try
            _DataSet = New DataSet
            ' Journal DataTable
            dtjournal = New DataTable
            dtjournal.TableName = "Journal"
            ' Head_ID defaults to 0, and both save routines skip rows whose Head_ID is still 0, so
            ' a blank row left at the bottom is never sent.
            dtjournal.Columns.Add("Head_ID", GetType(System.Int32)).DefaultValue = 0
            dtjournal.Columns.Add("DESCRIP", GetType(System.String))
            dtjournal.Columns.Add("DR", GetType(System.Decimal)).DefaultValue = 0.00
            dtjournal.Columns.Add("Amt", GetType(System.Decimal)).DefaultValue = 0.00
            dtjournal.Columns.Add("J_ID", GetType(System.Int32)).DefaultValue = 0
            dtjournal.Columns.Add("Cubalance", GetType(System.String)).DefaultValue = 0
            ' AID is a local auto-numbered key (AutoIncrement starts at 0 and steps by 1 per table
            ' instance). It is the parent key of the relation and the value adjustments store to
            ' point at their journal row.
            dtjournal.Columns.Add("AID", GetType(System.Int32)).AutoIncrement = True
            ' Add DataTable
            _DataSet.Tables.Add(dtjournal)

            ' Starts the grid with one blank row so the user can type straight away; this row is
            ' also why the mode buttons' "Are you sure" prompt appears even on an untouched form.
            dtjournal.Rows.Add()

            ' Ref And Adjustment
            dtRefAdj = New DataTable
            ' Column order matters: barbtnmethodofadj adds rows by position as AID, AdjID, BillNo,
            ' BillID, Amt, Billtype, leaving JID at its default 0 and AutoID to auto-number.
            dtRefAdj.TableName = "Paymode"
            dtRefAdj.Columns.Add("AID", GetType(System.Int32)).DefaultValue = 0
            dtRefAdj.Columns.Add("AdjID", GetType(System.Int32)).DefaultValue = 0
            dtRefAdj.Columns.Add("BillNo", GetType(System.String)).DefaultValue = 0
            dtRefAdj.Columns.Add("BillID", GetType(System.String)).DefaultValue = 0
            dtRefAdj.Columns.Add("Amt", GetType(System.Decimal)).DefaultValue = 0.00
            dtRefAdj.Columns.Add("Billtype", GetType(System.Int32)).DefaultValue = 0
            dtRefAdj.Columns.Add("JID", GetType(System.Int32)).DefaultValue = 0
            dtRefAdj.Columns.Add("AutoID", GetType(System.Int32)).AutoIncrement = True
            ' Add DataTable
            _DataSet.Tables.Add(dtRefAdj)
            ' Relation Journal And Adjustment
            _DataSet.Relations.Clear()
            Dim key As DataColumn = _DataSet.Tables(0).Columns("AID")
            Dim forkey As DataColumn = _DataSet.Tables(1).Columns("AID")
            ' Adding the relation also creates a unique constraint on Journal.AID and a
            ' foreign-key constraint on Paymode.AID, so an adjustment row whose AID matches no
            ' journal row is rejected when it is added or imported.
            _DataSet.Relations.Add("Ref Adj", key, forkey)

            ' The level name must equal the relation name "Ref Adj" for the grid to use
            ' GridViewRefAdj as the detail view of that relation.
            Me.GridControljournal.LevelTree.Nodes.Add("Ref Adj", Me.GridViewRefAdj)
            Me.GridViewJournal.OptionsDetail.ShowDetailTabs = False
            ' The grid is initialised before the DataSource is assigned, so the level tree
            ' registered above is in place when the journal rows are bound.
            Me.GridControljournal.ForceInitialize()
            Me.GridControljournal.DataSource = dtjournal
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' After confirmation, a row that already exists in the database (J_ID not 0) is deleted
    ''' through JOUR_ENTRY_delete before it is removed from the grid; rows with J_ID 0 exist only
    ''' locally and are simply removed. The total is then recalculated.
    ''' </summary>
    Private Function DeleteRecord(ByRef ErrorMsg As String) As Boolean
        Try
            If XtraMessageBox.Show("Are you sure to Delete?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If Me.GridViewJournal.GetFocusedRowCellValue("J_ID") <> 0 Then
                    Dim sqlparams(0) As SqlParameter
                    sqlparams(0) = New SqlParameter("@J_ID1", Me.GridViewJournal.GetFocusedRowCellValue("J_ID"))
                    clsdb._ExecuteNonQuery("[JOUR_ENTRY_delete]", sqlparams)
                End If
                Me.GridViewJournal.CloseEditor()
                GridControljournal.Update()
                ' Pending edits are committed before DeleteRow so the row being removed and its
                ' neighbours hold their final values.
                dtjournal.AcceptChanges()
                Me.GridViewJournal.UpdateCurrentRow()
                Me.GridViewJournal.DeleteRow(Me.GridViewJournal.FocusedRowHandle)
                Me.GridViewJournal.CloseEditor()
                ' After DeleteRow, focus has moved to a neighbouring row, so that row's Amt is
                ' passed as the focused value and the new total covers only the rows that remain.
                If Sumtot(Me.GridViewJournal.GetFocusedRowCellValue("Amt"), ErrorMsg) = False Then Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves journal mode (jstatus 2). Any rule violation aborts the whole save before the database
    ''' is called: a row with both DR and Amt above 0, or a narration containing ':', which is the
    ''' field separator. Rows with Head_ID 0, or with both amounts 0, are skipped. For example,
    ''' Head_ID 12, narration rent, DR 500, Amt 0 and J_ID 0 adds "12:rent:500:0:0:]".
    ''' </summary>
    Private Function SaveJournalRecord(ByRef ErrorMsg As String) As Boolean
        Try
            ' Closing the editor and accepting changes moves the value still being typed into
            ' dtjournal before the rows are read.
            Me.GridViewJournal.CloseEditor()
            GridControljournal.Update()
            dtjournal.AcceptChanges()
            Me.GridViewJournal.UpdateCurrentRow()
            Dim narration As String = String.Empty
            For Each drjournal As DataRow In dtjournal.Rows
                If drjournal("HEAD_ID") <> 0 Then
                    If drjournal("Amt") > 0 And drjournal("DR") > 0 Then
                        ErrorMsg = "you can't enter the amount on Credit and Debit"
                        Return False
                    ElseIf drjournal("Amt") > 0 OrElse drjournal("DR") > 0 Then
                        If drjournal("DESCRIP").ToString.Contains(":") Then
                            ErrorMsg = "This Character ':' is not Supported on Narration. Kindly Check it."
                            Return False
                        End If
                        narration += drjournal("HEAD_ID") & ":" & drjournal("DESCRIP") & ":" & drjournal("DR") & ":" & drjournal("Amt") & ":" & drjournal("J_ID") & ":]"
                    End If
                End If
            Next
            Dim sqlParams(5) As SqlParameter
            sqlParams(0) = New SqlParameter("@Customer", narration)
            sqlParams(1) = New SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
            sqlParams(2) = New SqlParameter("@COID", G_COID)
            sqlParams(3) = New SqlParameter("@HEAD_ID", CmbHeader.EditValue)
            sqlParams(4) = New SqlParameter("@JStatus", jstatus)
            sqlParams(5) = New SqlParameter("@USERName", G_UserID)
            'Insert Master Table

            If clsdb._ExecuteNonQuery("[journalPayment2]", sqlParams, ErrorMsg) = False Then Return False
            If Createdatatable(ErrorMsg) = False Then
                ErrorMsg = "Data Saved." + Environment.NewLine + ErrorMsg
                Return False
            End If
            Me.GridControljournal.DataSource = dtjournal
            ' Setting the header to Nothing fires CmbHeader_EditValueChanged like any other
            ' assignment.
            CmbHeader.EditValue = Nothing
            txtbalance.EditValue = 0.00
            txttotalamt.EditValue = 0.00

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves payment or receipt mode. Journal rows are sent only when Head_ID is not 0 and Amt is
    ''' above 0, as "Head_ID:DESCRIP:Amt:J_ID:AID:]"; DR is not read here. Every adjustment row is
    ''' sent as "AID:AdjID:BillNo:BillID:Amt:Billtype:AutoID:]", including those under journal rows
    ''' filtered out above. AID appears in both strings, since it is the value that links an
    ''' adjustment to its journal row.
    ''' </summary>
    Private Function SaveRecord(ByRef ErrorMsg As String) As Boolean
        Try
            ' Both grids commit their open editors first, the detail view before the master, so
            ' values still being typed reach dtRefAdj and dtjournal before encoding.
            Me.GridViewRefAdj.CloseEditor()
            Me.GridViewRefAdj.UpdateCurrentRow()
            Me.GridViewRefAdj.CloseEditor()
            dtRefAdj.AcceptChanges()
            Me.GridViewJournal.CloseEditor()
            GridControljournal.Update()
            dtjournal.AcceptChanges()

            Me.GridViewJournal.UpdateCurrentRow()
            Dim mainnarration As String = String.Empty
            Dim narration As String = String.Empty
            For Each drjournal As DataRow In dtjournal.Rows
                If drjournal("HEAD_ID") <> 0 AndAlso drjournal("Amt") > 0 Then
                    ' ':' separates fields in the encoded string, so a narration containing it
                    ' would shift every later field; it is rejected instead. BillNo in the
                    ' adjustment string below is not checked this way.
                    If drjournal("DESCRIP").ToString.Contains(":") Then
                        ErrorMsg = "This Character ':' is not Supported on Narration. Kindly Check it."
                        Return False
                    End If
                    mainnarration += drjournal("HEAD_ID") & ":" & drjournal("DESCRIP") & ":" & drjournal("Amt") & ":" & drjournal("J_ID") & ":" & drjournal("AID") & ":]"
                End If

            Next
            For Each drRefAdj As DataRow In dtRefAdj.Rows
                narration += drRefAdj("AID") & ":" & drRefAdj("AdjID") & ":" & drRefAdj("BillNo") & ":" & drRefAdj("BillID") & ":" & drRefAdj("Amt") & ":" & drRefAdj("Billtype") & ":" & drRefAdj("AutoID") & ":]"
            Next
            Dim sqlParams(6) As SqlParameter
            sqlParams(0) = New SqlParameter("@Customer", mainnarration)
            sqlParams(1) = New SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
            sqlParams(2) = New SqlParameter("@COID", G_COID)
            sqlParams(3) = New SqlParameter("@HEAD_ID", CmbHeader.EditValue)
            sqlParams(4) = New SqlParameter("@JStatus", jstatus)
            sqlParams(5) = New SqlParameter("@USERName", G_UserID)
            sqlParams(6) = New SqlParameter("@Adjustmenttxt", narration)
            'Insert Master Table

            If clsdb._ExecuteNonQuery("[journalPayment]", sqlParams, ErrorMsg) = False Then Return False
            If Createdatatable(ErrorMsg) = False Then
                ErrorMsg = "Data Saved." + Environment.NewLine + ErrorMsg
                Return False
            End If
            Me.GridControljournal.DataSource = dtjournal
            CmbHeader.EditValue = Nothing
            txtbalance.EditValue = 0.00
            txttotalamt.EditValue = 0.00

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Totals the Amt column over the visible rows and shows it in txttotalamt. For the focused row
    ''' it uses cvalue instead of the cell, because while typing the editor value has not yet been
    ''' posted. Example: rows holding 100, 200 and 50, with row 1 focused and 250 being typed, give
    ''' 100 + 250 + 50 = 400. Only Amt is summed, so in journal mode this is the Credit column
    ''' total.
    ''' </summary>
    Private Function Sumtot(ByVal cvalue As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            Dim tot As Decimal = 0.00
            For i As Integer = 0 To Me.GridViewJournal.RowCount - 1
                If Me.GridViewJournal.FocusedRowHandle = i Then
                    tot = tot + cvalue
                Else
                    tot += Me.GridViewJournal.GetRowCellValue(i, "Amt")
                End If
            Next
            ' A negative handle means the focus is not on a data row (such as the new-item row),
            ' which the loop never visits, so the typed value is added on top.
            If Me.GridViewJournal.FocusedRowHandle < 0 Then
                tot = tot + cvalue
            End If
            Me.txttotalamt.EditValue = tot
            Return True
        Catch ex As Exception
            ErrorMsg = "SumTot " + ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the company's accounts and binds them to the header lookup and the row lookup editor,
    ''' with Head_ID as the value and Head_Name as the text. Setting the header to 7 at the end
    ''' fires CmbHeader_EditValueChanged, which fetches that account's balance.
    ''' </summary>
    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            _dsftype = New DataSet
            Dim sqlParams(0) As SqlParameter
            sqlParams(0) = New SqlParameter("@COID", G_COID)
            _dsftype = clsdb._sqlDataAdapter("LoadAC", sqlParams)
            Me.CmbHeader.Properties.DataSource = Me._dsftype.Tables(0)
            Me.CmbHeader.Properties.ValueMember = "Head_ID"
            Me.CmbHeader.Properties.DisplayMember = "Head_Name"
            Me.RepositoryItemLookUpEdit1.DataSource = Me._dsftype.Tables(0)
            Me.RepositoryItemLookUpEdit1.ValueMember = "Head_ID"
            Me.RepositoryItemLookUpEdit1.DisplayMember = "Head_Name"
            CmbHeader.EditValue = 7
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Gets an account's closing balance from LedgerClosingBal using the first row of the first
    ''' table, and returns the "closeing" and "DR" columns joined by one space. If no row comes
    ''' back, Rows(0) throws and the method returns False with the exception text.
    ''' </summary>
    Private Function GetHeaderClosingBal(ByRef ErrorMsg As String, ByRef Value As String, ByVal HeadID As Integer) As Boolean
        Try
            Dim closingDataSet As New DataSet
            Dim sqlParams(1) As SqlParameter
            sqlParams(0) = New SqlParameter("@COID", G_COID)
            sqlParams(1) = New SqlParameter("@HEAD_ID1", HeadID)
            closingDataSet = clsdb._sqlDataAdapter("[LedgerClosingBal]", sqlParams)
            Value = closingDataSet.Tables(0).Rows(0)("closeing") & " " & closingDataSet.Tables(0).Rows(0)("DR")
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Starts in payment mode (jstatus keeps its initial 0) with today's date. Accounts are loaded
    ''' before the tables are built, so the header balance is already shown when the empty grid
    ''' appears.
    ''' </summary>
    Private Sub frmLedgerEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtstatus.Text = "     Payment     "
            Me.dateEntrydate.EditValue = Now.Date
            Me.barbtnpayment.Checked = True
            If Me.checkstatus(Me.barbtnpayment, errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If _LoadMethod(errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If Createdatatable(errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Switching mode does not clear the grid; it changes only jstatus, the caption and the column
    ''' layout. If the user declines, this button is unchecked again and the previously checked mode
    ''' button is left as it was.
    ''' </summary>
    Private Sub batbtnpayment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnpayment.ItemClick
        Try
            If dtjournal.Rows.Count > 0 Then
                If XtraMessageBox.Show("Are you sure to change the Payment Mode?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Me.barbtnpayment.Checked = False
                    Exit Sub
                End If
            End If
            If Me.checkstatus(Me.barbtnpayment, errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            jstatus = 0
            Me.txtstatus.Text = "     Payment     "
            ' If the layout file is missing, only a message is shown; the mode has already changed
            ' to payment.
            If System.IO.File.Exists(AppPath + "\LayoutXML\PaymentReceipt.xml") = True Then
                Me.GridViewJournal.RestoreLayoutFromXml(AppPath + "\LayoutXML\PaymentReceipt.xml")
                Me.GridColumnamount.Caption = "Amount"
            Else
                XtraMessageBox.Show("Supported file is missing.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Receipt mode uses the same layout and "Amount" caption as payment, so the two modes differ
    ''' only by the jstatus value sent on save.
    ''' </summary>
    Private Sub barbtnreceipt_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnreceipt.ItemClick
        Try
            If dtjournal.Rows.Count > 0 Then
                If XtraMessageBox.Show("Are you sure to change the Receipt Mode?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Me.barbtnreceipt.Checked = False
                    Exit Sub
                End If
            End If
            If Me.checkstatus(Me.barbtnreceipt, errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            jstatus = 1
            Me.txtstatus.Text = "     Receipt     "
            If System.IO.File.Exists(AppPath + "\LayoutXML\PaymentReceipt.xml") = True Then
                Me.GridViewJournal.RestoreLayoutFromXml(AppPath + "\LayoutXML\PaymentReceipt.xml")
                Me.GridColumnamount.Caption = "Amount"
            Else
                XtraMessageBox.Show("Supported file is missing.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Journal mode sets jstatus to 2, which sends the save to SaveJournalRecord, where DR and Amt
    ''' are both read. Amt is relabelled "Credit" to match.
    ''' </summary>
    Private Sub batbtnjournal_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles batbtnjournal.ItemClick
        Try
            If dtjournal.Rows.Count > 0 Then
                If XtraMessageBox.Show("Are you sure to change the Journal Mode?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Me.batbtnjournal.Checked = False
                    Exit Sub
                End If
            End If
            If Me.checkstatus(Me.batbtnjournal, errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            jstatus = 2
            Me.txtstatus.Text = "     Journal     "
            If System.IO.File.Exists(AppPath + "\LayoutXML\JournalEntries.xml") = True Then
                Me.GridViewJournal.RestoreLayoutFromXml(AppPath + "\LayoutXML\JournalEntries.xml")
                Me.GridColumnamount.Caption = "Credit"
            Else
                XtraMessageBox.Show("Supported file is missing.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the account list, which also resets the header to 7. The wait dialog is closed in
    ''' Finally, so it closes even when loading fails.
    ''' </summary>
    Private Sub barbtnRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRefresh.ItemClick
        Dim _WaitDialog As New DevExpress.Utils.WaitDialogForm
        Try
            _WaitDialog.Caption = "Refreshing..."
            If Me._LoadMethod(errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _WaitDialog.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Runs for user picks and for every code assignment (7, Nothing, a loaded Head_ID), refreshing
    ''' the balance text beside the header each time.
    ''' </summary>
    Private Sub CmbHeader_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbHeader.EditValueChanged
        Try
            Dim Value As String = String.Empty
            If Me.GetHeaderClosingBal(errorstr, Value, Me.CmbHeader.EditValue) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.txtbalance.Text = Value
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Gives keyboard-driven entry in the amount cell. On any row but the last, Enter moves to the
    ''' next row's particulars column; on the last row, or when focus is not on a data row, Enter
    ''' adds a new row and moves to its particulars column.
    ''' </summary>
    Private Sub RepositoryItemTextEditAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditAmount.KeyDown
        Try

            If Me.GridViewJournal.FocusedRowHandle >= 0 AndAlso Me.GridViewJournal.FocusedRowHandle <> (Me.GridViewJournal.RowCount - 1) Then
                If e.KeyCode = Keys.Enter Then
                    Me.GridViewJournal.CloseEditor()
                    Me.GridViewJournal.MoveNext()
                    Me.GridViewJournal.FocusedColumn = Me.columparticulars
                End If
            Else

                If e.KeyCode = Keys.Enter Then
                    Me.GridViewJournal.CloseEditor()
                    Me.GridViewJournal.AddNewRow()
                    Me.GridViewJournal.FocusedColumn = Me.columparticulars
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates the total on every key release using the editor's live value, which Sumtot uses
    ''' in place of the focused cell that has not yet been posted.
    ''' </summary>
    Private Sub RepositoryItemTextEditAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditAmount.KeyUp
        Try
            If Me.Sumtot(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue, errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' If the delete left the grid empty, the New handler is called directly to rebuild the tables
    ''' with a blank row; it ignores its sender and event arguments, so Nothing is passed.
    ''' </summary>
    Private Sub barbtnDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnDelete.ItemClick
        Try
            If DeleteRecord(errorstr) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If Me.GridViewJournal.RowCount <= 0 Then
                    barbtnNew_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Journal mode saves and only shows the alert. Payment and receipt saves are followed by a
    ''' print step: data for the entry date is loaded from Sp_LedgerLoad_Print and passed to
    ''' clsBillPrint.PaymentEntry.
    ''' </summary>
    Private Sub barbtnsave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsave.ItemClick
        Try


            If jstatus = 2 Then
                If SaveJournalRecord(errorstr) = False Then
                    XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MDIForm.AlertControl1.Show(Me, "Ledger Entries", "Data Saved Successfully.", MDIForm.ImageCollection1.Images(1))
                    Exit Sub
                End If
            Else                                                                                                   'Save The data in Ledger Master

                If SaveRecord(errorstr) = False Then
                    XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' SaveRecord has already rebuilt the grid; the header is set back to 7, which
                    ' also refreshes its balance.
                    CmbHeader.EditValue = 7
                    Dim _cash As New DataSet
                    Dim sqlParams(3) As SqlParameter
                    sqlParams(0) = New SqlParameter("@frmdate", Convert.ToDateTime(dateEntrydate.EditValue))
                    sqlParams(1) = New SqlParameter("@COID", G_COID)
                    sqlParams(2) = New SqlParameter("@RefId", "0")
                    sqlParams(3) = New SqlParameter("@mode", "P")
                    _cash = clsdb._sqlDataAdapter("[Sp_LedgerLoad_Print]", sqlParams)
                    Dim objPrint As New clsDotMatrixPrinter
                    Dim objB As New clsBillPrint
                    ' The cash drawer opens only when PaymentEntry returns True. The success alert
                    ' below is shown whether or not printing succeeded.
                    If (objB.PaymentEntry(_cash, "e", "e") = False) Then
                    Else

                        Dim objdraw As New _cashdraw.RawPrinter
                        objdraw.OpenCashdrawer(True)
                    End If
                    MDIForm.AlertControl1.Show(Me, "Ledger Entries", "Data Saved Successfully.", MDIForm.ImageCollection1.Images(1))
                End If
                Exit Sub
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub barbtnNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnNew.ItemClick
        Try

            If Createdatatable(errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                Me.dateEntrydate.Focus()
                Me.CmbHeader.EditValue = 7
                G_RefID = 0
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a saved entry after frmLedgerLoad closes with OK. JournalID returns three tables:
    ''' journal rows, a header row with Head_ID and JModeStatus, and adjustment rows. The blank row
    ''' from Createdatatable is cleared before the journal rows are imported.
    ''' </summary>
    Private Sub barbtnopen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnopen.ItemClick
        Try
            frmLedgerLoad.ShowDialog(Convert.ToDateTime(dateEntrydate.EditValue))
            If frmLedgerLoad.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim outputdt As New DataSet
                Dim varautoid As Integer = 0
                Dim sqlparams(0) As SqlParameter
                sqlparams(0) = New SqlParameter("@BillNo", G_RefID)
                outputdt = clsdb._sqlDataAdapter("[JournalID]", sqlparams)
                If Me.Createdatatable(errorstr) = False Then
                    XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else

                    dtjournal.Rows.Clear()
                    Dim narration As String = String.Empty
                    For Each drjournal As DataRow In outputdt.Tables(0).Rows
                        narration = drjournal("DESCRIP").ToString
                        ' When a narration ends in "(Notes : ...)", only the trimmed text inside
                        ' is kept. For example, "Cash paid (Notes : rent)" becomes "rent".
                        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(narration, "(\(Notes :)([^]]+)(\)$)")
                        If m.Success Then
                            drjournal("DESCRIP") = m.Groups(2).ToString().Trim()
                        End If
                        ' ImportRow copies the stored AID along with the other columns, so the
                        ' adjustment lookup below finds journal rows by their J_ID and takes
                        ' whatever AID they were imported with.
                        dtjournal.ImportRow(drjournal)
                        varautoid = dtjournal.Rows(0)("AID")
                    Next

                    'adjustment
                    For Each drrefadj As DataRow In outputdt.Tables(2).Rows
                        ' Each loaded adjustment is re-pointed to the AID of the imported journal
                        ' row it was saved against (its JID), so it appears under that row.
                        drrefadj("AID") = dtjournal.Select("J_ID = " & drrefadj("JID"))(0)("AID")
                        outputdt.Tables(2).AcceptChanges()
                        ' The relation's foreign-key constraint is checked here. If no imported
                        ' journal row has the adjustment's JID, the Select above returns no rows,
                        ' indexing it throws, and the outer handler shows the error.
                        dtRefAdj.ImportRow(drrefadj)
                    Next

                    ' Assigning the header fires its change handler too, so the balance is fetched
                    ' again a few lines below.
                    Me.CmbHeader.EditValue = outputdt.Tables(1).Rows(0)("Head_ID")
                    Me.GridControljournal.DataSource = dtjournal
                    ' The mode is restored from the saved row. Values 0, 1 and 2 also set the
                    ' buttons, caption and layout as the mode buttons do; any other value is
                    ' stored in jstatus but leaves the buttons and layout unchanged.
                    jstatus = outputdt.Tables(1).Rows(0)("JModeStatus")
                    Dim Value As String = String.Empty
                    If Me.GetHeaderClosingBal(errorstr, Value, Me.CmbHeader.EditValue) = False Then
                        XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        Me.txtbalance.Text = Value
                    End If
                    If outputdt.Tables(1).Rows(0)("JModeStatus") = 0 Then
                        If Me.checkstatus(Me.barbtnpayment, errorstr) = False Then
                            XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        txtstatus.Text = "     Payment     "
                        If System.IO.File.Exists(AppPath + "\LayoutXML\PaymentReceipt.xml") = True Then
                            Me.GridViewJournal.RestoreLayoutFromXml(AppPath + "\LayoutXML\PaymentReceipt.xml")
                            Me.GridColumnamount.Caption = "Amount"
                        Else
                            XtraMessageBox.Show("Supported file is missing.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    ElseIf outputdt.Tables(1).Rows(0)("JModeStatus") = 1 Then
                        If Me.checkstatus(Me.barbtnreceipt, errorstr) = False Then
                            XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        txtstatus.Text = "     Receipt     "
                        If System.IO.File.Exists(AppPath + "\LayoutXML\PaymentReceipt.xml") = True Then
                            Me.GridViewJournal.RestoreLayoutFromXml(AppPath + "\LayoutXML\PaymentReceipt.xml")
                            Me.GridColumnamount.Caption = "Amount"
                        Else
                            XtraMessageBox.Show("Supported file is missing.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    ElseIf outputdt.Tables(1).Rows(0)("JModeStatus") = 2 Then
                        If Me.checkstatus(Me.batbtnjournal, errorstr) = False Then
                            XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        txtstatus.Text = "     Journal     "
                        If System.IO.File.Exists(AppPath + "\LayoutXML\JournalEntries.xml") = True Then
                            Me.GridViewJournal.RestoreLayoutFromXml(AppPath + "\LayoutXML\JournalEntries.xml")
                            Me.GridColumnamount.Caption = "Credit"
                        Else
                            XtraMessageBox.Show("Supported file is missing.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                    ' The total is recalculated last, after the rows and layout are in place,
                    ' using the focused row's stored Amt.
                    If Me.Sumtot(Me.GridViewJournal.GetFocusedRowCellValue("Amt"), errorstr) = False Then
                        XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' After a method is chosen in frmmethodofadj, MethodID 0, 1 or 3 opens frmBalanceBill for the
    ''' focused row's account and the current mode. On OK, a Paymode row is appended whose AID links
    ''' it to the focused journal row. Other MethodID values add nothing, but the row is still
    ''' expanded.
    ''' </summary>
    Private Sub barbtnmethodofadj_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnmethodofadj.ItemClick
        Try
            If frmmethodofadj.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' All open edits are committed first, so the focused row's AID and Head_ID are
                ' read from up-to-date data.
                Me.GridViewRefAdj.CloseEditor()
                dtRefAdj.AcceptChanges()
                Me.GridViewRefAdj.UpdateCurrentRow()
                Me.GridViewJournal.CloseEditor()
                GridControljournal.Update()
                dtjournal.AcceptChanges()

                Me.GridViewJournal.UpdateCurrentRow()

                If AccountsSettings.MethodID = 1 Then
                    frmBalanceBill.ShowDialog(Me.GridViewJournal.GetFocusedRowCellValue("Head_ID"), jstatus)
                    If frmBalanceBill.DialogResult = Windows.Forms.DialogResult.OK Then
                        dtRefAdj.Rows.Add(Me.GridViewJournal.GetFocusedRowCellValue("AID"), AccountsSettings.MethodID, AccountsSettings.BillNo, AccountsSettings.BILLID, AccountsSettings.BillAmt, AccountsSettings.BillType)
                    Else
                        Exit Sub
                    End If
                ElseIf AccountsSettings.MethodID = 0 Then
                    frmBalanceBill.ShowDialog(Me.GridViewJournal.GetFocusedRowCellValue("Head_ID"), jstatus)
                    If frmBalanceBill.DialogResult = Windows.Forms.DialogResult.OK Then
                        dtRefAdj.Rows.Add(Me.GridViewJournal.GetFocusedRowCellValue("AID"), AccountsSettings.MethodID, AccountsSettings.BillNo, AccountsSettings.BILLID, AccountsSettings.BillAmt, AccountsSettings.BillType)
                    Else
                        Exit Sub
                    End If
                ElseIf AccountsSettings.MethodID = 3 Then
                    frmBalanceBill.ShowDialog(Me.GridViewJournal.GetFocusedRowCellValue("Head_ID"), jstatus)
                    If frmBalanceBill.DialogResult = Windows.Forms.DialogResult.OK Then
                        dtRefAdj.Rows.Add(Me.GridViewJournal.GetFocusedRowCellValue("AID"), AccountsSettings.MethodID, AccountsSettings.BillNo, AccountsSettings.BILLID, AccountsSettings.BillAmt, AccountsSettings.BillType)
                    Else
                        Exit Sub
                    End If

                End If
                ' Expands the focused journal row so the adjustment just added becomes visible
                ' under it.
                GridViewJournal.ExpandMasterRow(Me.GridViewJournal.FocusedRowHandle)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' When an account is chosen in a grid row, its closing balance is written into that row's
    ''' Cubalance cell.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        Try
            Dim Value As String = String.Empty
            If Me.GetHeaderClosingBal(errorstr, Value, CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue) = False Then
                XtraMessageBox.Show(errorstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.GridViewJournal.SetFocusedRowCellValue("Cubalance", Value)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Posts the adjustment amount at every change, so dtRefAdj holds the typed value without
    ''' waiting for the user to leave the cell.
    ''' </summary>
    Private Sub RepositoryItemTextEditrefamt_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditrefamt.EditValueChanged
        Try
            Me.GridViewRefAdj.PostEditor()
            Me.GridViewRefAdj.UpdateCurrentRow()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnclose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnclose.ItemClick
        Me.Close()
    End Sub
End Class
