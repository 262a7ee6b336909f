' Runs the sales order form's billing side tasks. It collects the amount tendered, builds
' delimited free item strings for saving, opens a saved quote bill into the form, and parks
' ("holds") the current bill locally. Held bills live in two tables, dtholdM with one row per hold
' and dthold with its lines, linked by ID. Both tables are persisted as XML files under the
' Reports folder. billHold first removes the old lines of a recalled hold through
' DeleteSelectbill, keeping its master row, then rewrites both files through HoldbillSave; HoldID
' carries the recalled hold between calls.
Imports NorriLia._0.MGeneral

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid.PivotOLAPDataSourceConnection
Imports DevExpress.PivotGrid.OLAP.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Tutorials.Reporting
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraPivotGrid.Data
Imports System.Data.SqlClient
Imports System.Management
Imports DevExpress.Data

Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the tender dialog only when the _GiveAmt setting is YES and billamt is positive, so a
    ''' zero bill returns True with givenAmt and BalanceAmt untouched. The same frmGiveAmt object is
    ''' reused on every call, so its editors are zeroed after being read. The amounts are copied to
    ''' the form's summary boxes before DialogResult is checked, so a cancelled dialog still leaves
    ''' them displayed.
    ''' </summary>
    Private Function CheckGivenamt(ByVal billamt As Decimal, ByRef givenAmt As Decimal, ByRef BalanceAmt As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            If _GiveAmt = GiveAmt.YES Then

                If billamt > 0 Then
                    frmGiveAmt.ShowDialog(billamt)
                    givenAmt = frmGiveAmt.txtgivenamt.EditValue
                    BalanceAmt = frmGiveAmt.txtbalanceamt.EditValue
                    frmGiveAmt.txtbalanceamt.EditValue = 0.0
                    frmGiveAmt.txtgivenamt.EditValue = 0.0
                    txtbsalesamt.EditValue = billamt
                    txtbgivenamt.EditValue = givenAmt
                    txtbbalanceamt.EditValue = BalanceAmt
                    If frmGiveAmt.DialogResult = Windows.Forms.DialogResult.OK Then
                        Return True
                    Else
                        ErrorMsg = "Bill Cancel"
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one text record per free item; every field ends with ":" and every record ends with
    ''' ":]". Save records are GetM_TRID:FLIS:Qty:M_TRID. Update records add a flag and SF_ID: N for
    ''' SF_ID 0, M for an existing item, and D for items from the loaded copy dtfree1 that are no
    ''' longer present. An empty dtfree in Save mode leaves txt as Nothing.
    ''' </summary>
    Private Function GetFreeitemsList(ByVal Fnstatus As String, ByRef txt As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim getval As String
            txt = Nothing
            If Fnstatus = "Save" Then
                For Each fr As DataRow In dtfree.Rows
                    txt += fr("GetM_TRID") & ":" & fr("FLIS") & ":" & fr("Qty") & ":" & fr("M_TRID") & ":]"
                Next
            ElseIf Fnstatus = "Update" Then
                getval = "N"
                For Each fr As DataRow In dtfree.Rows
                    ' Example: dtfree holds SF_ID 0 and 5, dtfree1 holds 5 and 7; output is an N
                    ' record, an M record for 5, then a D record for 7.
                    If fr("SF_ID") = 0 Then
                        getval = "N"
                    Else
                        getval = "M"
                    End If
                    txt += fr("GetM_TRID") & ":" & fr("M_TRID") & ":" & fr("FLIS") & ":" & fr("Qty") & ":" & getval & ":" & fr("SF_ID") & ":]"

                    ' The matched row is removed from dtfree1 and committed, so only unmatched
                    ' rows survive for the D pass; this consumes dtfree1, and a second Update call
                    ' would report no deletions.
                    Dim r As EnumerableRowCollection(Of DataRow) = From row In dtfree1 _
                                                                  Where row.Field(Of Integer)("SF_ID") = fr("SF_ID")
                    If r.Any Then
                        r.First.Delete()
                        dtfree1.AcceptChanges()
                    End If
                Next
                For Each fr As DataRow In dtfree1.Rows

                    ' D records put M_TRID before GetM_TRID, the reverse of the N and M layout.
                    txt += fr("M_TRID") & ":" & fr("GetM_TRID") & ":" & fr("FLIS") & ":" & fr("Qty") & ":D:" & fr("SF_ID") & ":]"

                Next

            Else
                ErrorMsg = "Please check the FnStatus parameter."

                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Needs at least one bill line, then asks for pay modes against the net amount and customer
    ''' and saves only when the dialog returns OK.
    ''' </summary>
    Private Sub btnPaymode_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPaymode.ItemClick
        Try
            If dtPOS.Rows.Count <= 0 Then
                AlertControlPOSGift.Show(Me, caption, "Kindly Check the Bill", ImageCollectionGift.Images(0))
                Exit Sub
            End If
            frmPOSPayMode.ShowDialog(txtNetAmount.EditValue, cmbcustomerCode.EditValue, "PayMode")
            If frmPOSPayMode.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Commits any cell still being edited into dtPOS so SaveBill sees it.
                GridViewPOS.CloseEditor()
                If Not SaveBill(Errstr, False) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Qtytot = GetQtyTot()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub barbtnopenbill_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnopenbill.ItemClick
        Try
            If Not BillSelectorload(Errstr) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' BillSelectorload for load the bill
    ''' </summary>
    ''' <param name="ErrorMsg">get the error</param>
    ''' <returns>Boolean</returns>
    Private Function BillSelectorload(ByRef ErrorMsg As String) As Boolean
        Try
            ' Returns True without changes when the selector is cancelled; the open-bill right is
            ' checked only after a bill has been chosen.
            frmSelectbill.ShowDialog(Date.Now, "SQ")
            If frmSelectbill.DialogResult = Windows.Forms.DialogResult.OK Then
                If POSUserRights.OpenBill = 0 Then
                    XtraMessageBox.Show("You dont have a Rights to open the bill." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ErrorMsg = "Canceled"
                    Return False
                End If
                Dim Ds As New DataSet
                Dim GetErr As String = ""
                ' Result tables used: 0 is the header (only its first row is read), 1 the lines, 3
                ' the free items. An empty header table throws and is reported through ErrorMsg.
                Ds = GetBill(G_SalID, "[Get_BillQuote]", GetErr)
                If Not Ds Is Nothing Then
                    setTrno = Ds.Tables(0).Rows(0)("Trno")
                    AccType = Ds.Tables(0).Rows(0)("Actype")
                    txtremarks.Text = Ds.Tables(0).Rows(0)("Remarks")
                    ' An Actype of 1 sets account type 1; every other value sets 0.
                    If AccType = 1 Then
                        POSSettings.AccountType = 1
                    Else
                        POSSettings.AccountType = 0
                    End If
                    VGridControl1.SetCellValue(editorRowTotalItem, 14, Ds.Tables(0).Rows(0)("Sa_NoItem"))
                    VGridControl1.SetCellValue(editorRowTotalQty, 13, Ds.Tables(0).Rows(0)("Sal_Qty"))
                    VGridControl1.SetCellValue(editorRowTotalBillAmt, 7, Ds.Tables(0).Rows(0)("Sal_TotAmt"))
                    VGridControl1.SetCellValue(editorRowCashDiscP, 8, Ds.Tables(0).Rows(0)("Sal_DisPer"))
                    VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, Ds.Tables(0).Rows(0)("Sal_DisAmt"))
                    txtNetAmount.EditValue = Ds.Tables(0).Rows(0)("Sal_NetAmt")
                    VGridControl1.SetCellValue(editorRowInvoiceNumber, 1, Ds.Tables(0).Rows(0)("Sal_BillNo"))

                    ' A null customer code clears the combo rather than assigning DBNull.
                    If Ds.Tables(0).Rows(0)("H_Code") Is DBNull.Value Then
                        cmbcustomerCode.EditValue = Nothing
                    Else
                        cmbcustomerCode.EditValue = Ds.Tables(0).Rows(0)("H_Code")
                    End If
                    VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, Ds.Tables(0).Rows(0)("Sal_NetAmt"))

                    dtfree.Rows.Clear()
                    dtPOS.Rows.Clear()
                    ' Lines are imported newest ID first.
                    Dim A As IOrderedEnumerable(Of DataRow) = From r As DataRow In Ds.Tables(1).Rows Order By r("ID") Descending
                    For Each rd As DataRow In A
                        dtPOS.ImportRow(rd)
                    Next

                    ' Every loaded line gets Delete = 2; the ordering only changes the visiting
                    ' order.
                    Dim B As OrderedEnumerableRowCollection(Of DataRow) = From r In dtPOS Order By r("M_GrpCode")

                    For Each rd As DataRow In B
                        rd("Delete") = 2
                    Next
                    ' Committing makes the loaded rows Unchanged, so later edits show as changes
                    ' against them.
                    dtPOS.AcceptChanges()

                    dtpos1.Rows.Clear()
                    ' dtpos1 and dtfree1 keep copies of the data as loaded; GetFreeitemsList
                    ' compares dtfree against dtfree1 to emit D records.
                    dtpos1 = dtPOS.Copy

                    ' Free items are read only when the DataSet has four or more tables.
                    If Ds.Tables.Count - 1 >= 3 Then
                        For Each row As DataRow In Ds.Tables(3).Rows
                            dtfree.ImportRow(row)
                        Next
                        dtfree1.Rows.Clear()
                        dtfree1 = dtfree.Copy
                    End If
                    If Not SalesGrandtotal(ErrorMsg) Then
                        Return False
                    End If
                    ' The caption signals that saving now updates an existing bill.
                    btnSave.Caption = "Update F12"

                    cmbMaterialSearch.Focus()
                Else
                    ' A null DataSet with no error text only raises an alert and still returns
                    ' True.
                    If GetErr <> "" Then
                        ErrorMsg = GetErr
                        Return False
                    End If
                    AlertControlPOSGift.Show(Me, caption, "No Record Found.", ImageCollectionGift.Images(0))
                End If
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Function GetBill(ByVal Sal_ID As Integer, ByVal SPName As String, Optional ByRef ErrorMsg As String = "") As DataSet
        ' Runs the procedure named by SPName with a single @Sal_ID parameter through
        ' clsdb._sqlDataAdapter.
        Dim ds As New DataSet
        Try
            Dim sqlparam(0) As SqlParameter
            sqlparam(0) = New SqlParameter("@Sal_ID", Sal_ID)
            ds = clsdb._sqlDataAdapter(SPName, sqlparam)
            Return ds
        Catch ex As Exception
            ErrorMsg = ex.Message
            ' Returns Nothing on failure, with the message in ErrorMsg.
            Return Nothing
        End Try

    End Function

    Private Function billHold(ByRef ErrorMsg As String) As Boolean
        Try
            Dim id As Integer = 0
            ' An empty bill is refused with a message.
            If dtPOS.Rows.Count > 0 Then
                'bill Master Save

                If HoldID <> 0 Then
                    ' Re-holding a recalled bill drops its old lines but keeps its master row (blo
                    ' False), then refreshes that row's net amount and reuses HoldID.
                    If Not DeleteSelectbill(HoldID, ErrorMsg, False) Then
                        Return False
                    End If
                    Dim Dtholdfil As EnumerableRowCollection(Of DataRow) = From row In dtholdM _
                                                    Where row.Field(Of Integer)("ID") = HoldID
                    For Each edm As DataRow In Dtholdfil
                        edm("NetAmount") = txtNetAmount.EditValue
                        dtholdM.AcceptChanges()
                    Next
                    id = HoldID
                Else
                    ' The new hold's id is taken as the largest ID in dtholdM after the add; e.g.
                    ' with IDs 1 and 2 and a new row numbered 3, id is 3.
                    dtholdM.Rows.Add(txtNetAmount.EditValue, cmbcustomerCode.EditValue)
                    id = (From row In dtholdM Select row("ID")).Max()
                End If

                'Bill Save
                For Each brw As DataRow In dtPOS.Rows
                    dthold.ImportRow(brw)
                Next
                ' Only lines still carrying ID 0 are stamped, so lines of other holds already in
                ' dthold keep their own IDs.
                Dim holdRows As EnumerableRowCollection(Of DataRow) = From row In dthold _
                    Where row.Field(Of Integer)("ID") = 0
                For Each edm As DataRow In holdRows

                    edm("ID") = id
                Next
                ' The tables change in memory before the save; a save failure returns False with
                ' those changes still held in memory.
                If Not HoldbillSave(ErrorMsg) Then
                    Return False
                End If
                Return True
            Else
                ErrorMsg = "Kindly Check the Bill."
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Function HoldbillRead(ByRef ErrorMsg As String) As Boolean
        Try
            ' Missing files leave the tables as they are; ReadXml merges into whatever rows the
            ' tables already hold.
            If System.IO.File.Exists(AppPath & "\Reports\HoldMaster.xml") Then
                dtholdM.ReadXml(AppPath & "\Reports\HoldMaster.xml")
            End If
            If System.IO.File.Exists(AppPath & "\Reports\Hold.xml") Then
                dthold.ReadXml(AppPath & "\Reports\Hold.xml")
            End If
            GridViewhold.BestFitColumns()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Function HoldbillSave(ByRef ErrorMsg As String) As Boolean
        Try
            ' Each file is deleted and rewritten whole with its schema, so reading restores the
            ' column types. The master file is written before the lines, so a failure between them
            ' leaves the two files out of step.
            If System.IO.File.Exists(AppPath & "\Reports\HoldMaster.xml") Then
                System.IO.File.Delete(AppPath & "\Reports\HoldMaster.xml")
            End If
            dtholdM.WriteXml(AppPath & "\Reports\HoldMaster.xml", XmlWriteMode.WriteSchema, True)
            If System.IO.File.Exists(AppPath & "\Reports\Hold.xml") Then
                System.IO.File.Delete(AppPath & "\Reports\Hold.xml")
            End If
            dthold.WriteXml(AppPath & "\Reports\Hold.xml", XmlWriteMode.WriteSchema, True)

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub barbtnBillHold_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnBillHold.ItemClick

        Try
            ' The button does two jobs: with no bill lines it opens the hold panel for recalling,
            ' otherwise it holds the current bill.
            If dtPOS.Rows.Count > 0 Then
                BillHoldClick = True
            Else
                BillHoldClick = False
            End If
            If Not BillHoldClick Then
                DockPanel2.Show()
                GridControlHold.Focus()
            Else
                If Not billHold(Errstr) Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                Else
                    AlertControlPOSGift.Show(Me, caption, "Bill Hold Successfully.", ImageCollectionGift.Images(1))
                    NewBillclear(ErrMsg)
                    ' Resetting HoldID makes the next hold create a new master row instead of
                    ' replacing the recalled one.
                    HoldID = 0
                End If
                ' Pay modes and the quantity total are cleared whether or not the hold succeeded.
                dtpaymode.Rows.Clear()
                Qtytot = 0
            End If
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, caption, ex.Message, ImageCollectionGift.Images(0))
        End Try

    End Sub
    Private Function DeleteSelectbill(ByVal id As Integer, ByRef ErrorMsg As String, Optional ByVal blo As Boolean = True) As Boolean
        Try
            Dim row As EnumerableRowCollection(Of DataRow)
            Dim Mrow As EnumerableRowCollection(Of DataRow)
            ' Deletes one matching line per pass and rescans until none remain. AcceptChanges
            ' removes the row at once, which shifts the indexes, so the For loop exits after each
            ' deletion.
            Do
                row = From r In dthold _
                   Where r.Field(Of Integer)("ID") = id
                If row.Any Then
                    For I As Integer = 0 To dthold.Rows.Count - 1
                        If dthold.Rows(I)("ID") = id Then
                            dthold.Rows(I).Delete()
                            dthold.AcceptChanges()
                            Exit For
                        End If
                    Next
                Else
                    Exit Do
                End If
            Loop
            ' The master row is removed only when blo is True (the default). Neither table is
            ' written to disk here; HoldbillSave does that.
            If blo Then
                Do
                    Mrow = From r In dtholdM _
                        Where r.Field(Of Integer)("ID") = id
                    If Mrow.Any Then
                        For I As Integer = 0 To dtholdM.Rows.Count - 1
                            If dtholdM.Rows(I)("ID") = id Then
                                dtholdM.Rows(I).Delete()
                                dtholdM.AcceptChanges()
                                Exit For
                            End If
                        Next
                    Else
                        Exit Do
                    End If
                Loop
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

End Class
