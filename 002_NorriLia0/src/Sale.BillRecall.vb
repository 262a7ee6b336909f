' Handles the sale form's held-bill, last-bill, receipt and customer actions. Held bills live in
' two in-memory tables: dthold holds the line rows and dtholdM holds header rows keyed by ID that
' carry CUSID. GetHoldBill copies a hold's lines into dtPOS, the POS grid's table, and
' DeleteSelectbill removes a hold. Getlastbill calls the GetLastBill stored procedure and either
' loads the returned header and lines onto the screen or passes the data set to Printbill.
' Customer choice flows through cmbcustomerCode, G_HeaderID and ReloadCustomer, which read and
' write one another, so a change to one can rerun the others.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    'Delete Bill
    Private Function DeleteSelectbill(ByVal id As Integer, ByRef ErrorMsg As String, Optional ByVal blo As Boolean = True) As Boolean
        Try
            ' Each pass deletes the first row with this ID and restarts through Continue Do,
            ' because AcceptChanges removes the row at once and shifts later indexes under the
            ' For. The loop ends when the query finds no match. Example: rows with ID 5 at indexes
            ' 1 and 2; pass one removes index 1, the other slides to index 1, pass two removes it,
            ' and pass three exits.
            Do
                Dim rows As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From p In dthold Where p.Field(Of Int32)("ID") = id
                If rows.Any = True Then
                    For d As Integer = 0 To dthold.Rows.Count - 1
                        If dthold.Rows(d)("ID") = id Then
                            dthold.Rows(d).Delete()
                            dthold.AcceptChanges()
                            Continue Do
                        End If
                    Next
                End If
                Exit Do
            Loop
            ' The same removal runs on the header table dtholdM only when blo is True, so a caller
            ' passing False keeps the header row and its customer.
            If blo = True Then
                Do
                    Dim rows1 As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From p In dtholdM Where p.Field(Of Int32)("ID") = id
                    If rows1.Any = True Then
                        For i As Integer = 0 To dtholdM.Rows.Count - 1
                            If dtholdM.Rows(i)("ID") = id Then
                                dtholdM.Rows(i).Delete()
                                dtholdM.AcceptChanges()
                                Continue Do
                            End If
                        Next
                    End If
                    Exit Do
                Loop
            End If
            ' Holding a bill again drops only its old lines (blo False); the bill on the screen is
            ' what is held next, so the screen is cleared only when the held bill itself goes.
            If blo = True Then NewBillclear("er")
            ' Returns True even when no row had the ID; only an exception gives False, with its
            ' message in ErrorMsg.
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

#Region " Get On Hold Bill "

    Private Sub GridViewhold_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewhold.RowClick
        Try
            ' The focused hold row's ID goes to GetHoldBill, which replaces the lines on screen
            ' with that hold's lines.
            If (GetHoldBill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr) = False) Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridControlHold_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControlHold.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If (GetHoldBill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr) = False) Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                Else
                    ' Unlike the click and load-button paths, the Enter path also shows
                    ' Properities before moving focus to the material search.
                    Properities.Show()
                    cmbMaterialSearch.Focus()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function GetHoldBill(ByVal ID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim rows As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From p In dthold Where p.Field(Of Int32)("ID") = ID
            ' dtPOS is cleared before the match is checked, so an ID with no held lines leaves an
            ' empty bill and HoldID set to 0.
            dtPOS.Rows.Clear()
            If rows.Any = True Then
                ' HoldID records which hold is on screen, with 0 meaning none.
                HoldID = ID
                For Each Row As DataRow In rows
                    dtPOS.ImportRow(Row)
                Next
            Else
                HoldID = 0
            End If
            GridViewPOS.BestFitColumns()
            Qtytot = GetQtyTot()
            Dim rows1 As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From p In dtholdM Where p.Field(Of Int32)("ID") = ID
            ' rows1(0) takes the first header row for the ID; if dtholdM has none, the indexing
            ' throws and the Catch returns False with its message. A DBNull CUSID clears the
            ' customer combo.
            If rows1(0).Item("CUSID") IsNot DBNull.Value Then
                cmbcustomerCode.EditValue = rows1(0).Item("CUSID")
            Else
                cmbcustomerCode.EditValue = Nothing
            End If
            ' Every loaded line gets Delete set to 2; the Rno ordering does not change which rows
            ' are marked. AcceptChanges then leaves the imported rows Unchanged, so later change
            ' tracking starts from the loaded state.
            Dim item As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From order In dtPOS.AsEnumerable Order By order("Rno") Ascending
            For Each row As DataRow In item
                row.Item("Delete") = 2
            Next
            dtPOS.AcceptChanges()
            ' SalesGrandtotal recalculates the totals from dtPOS, and its failure message passes
            ' out through ErrorMsg.
            If Not SalesGrandtotal(ErrorMsg) Then Return False
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub btnloadbill_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnloadbill.ItemClick
        Try
            If (GetHoldBill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr) = False) Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnonbillhold_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnonbillhold.ItemClick
        Try
            ' Opening the dock panel and focusing GridControlHold lets the user pick a hold with
            ' the keyboard and load it with Enter through GridControlHold_KeyDown.
            DockPanel2.Show()
            GridControlHold.Focus()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Cash Denaminations"

    Private Sub barbtnCounterClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnCounterClose.ItemClick
        Try
            frmCounterDenamnation.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " get Recent Data "
    Private Sub barbtnRecentData_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRecentData.ItemClick
        Try
            RecentData()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Get Bill From DataBase"
    Private Sub btnRecentBill_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecentBill.ItemClick
        Try
            Try
                ' Passing "N" makes Getlastbill load the last bill onto the screen instead of
                ' printing it.
                If (Getlastbill("N", Errstr) = False) Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Function Getlastbill(ByVal Print As Char, ByRef ErrorMsg As String) As Boolean
        Try
            Dim dt As New DataSet
            ' VB array bounds are inclusive, so param(5) holds six parameters, and all six are
            ' filled below.
            Dim param(5) As SqlParameter
            param(0) = New SqlParameter("@Sal_Sys", My.Computer.Name.ToString)
            param(1) = New SqlParameter("@COID", MGeneral.G_COID)
            param(2) = New SqlParameter("@Sal_LID", MGeneral.G_LID)
            param(3) = New SqlParameter("@Print", Print)
            param(4) = New SqlParameter("@Language", MGeneral.POSSettings.RegionalLanguage)
            param(5) = New SqlParameter("@Sal_Gid", "0")
            ' The same data set serves both modes: when loading, table 0 is read as the bill
            ' header and table 1 as its lines, while printing hands the whole set to Printbill.
            dt = clsdb._sqlDataAdapter("[GetLastBill]", param)
            If Print = "N" Then
                ' If the adapter returns Nothing, the screen is left unchanged and the function
                ' still returns True; an empty table 0 makes Rows(0) throw into the Catch.
                If dt IsNot Nothing Then
                    VGridControl1.SetCellValue(editorRowTotalItem, 14, dt.Tables(0).Rows(0).Item("Sa_NoItem"))
                    VGridControl1.SetCellValue(editorRowTotalQty, 13, dt.Tables(0).Rows(0).Item("Sal_Qty"))
                    VGridControl1.SetCellValue(editorRowTotalBillAmt, 7, dt.Tables(0).Rows(0).Item("Sal_TotAmt"))
                    VGridControl1.SetCellValue(editorRowCashDiscP, 8, dt.Tables(0).Rows(0).Item("Sal_DisPer"))
                    VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, dt.Tables(0).Rows(0).Item("Sal_DisAmt"))
                    txtNetAmount.EditValue = dt.Tables(0).Rows(0).Item("Sal_NetAmt")
                    VGridControl1.SetCellValue(editorRowInvoiceNumber, 1, dt.Tables(0).Rows(0).Item("Sal_BillNo"))
                    dtPOS.Rows.Clear()
                    ' Lines are imported in descending Rno order, so dtPOS lists the highest line
                    ' number first.
                    Dim rowss As Linq.IOrderedEnumerable(Of System.Data.DataRow) = From order In (From row In dt.Tables(1).Rows.Cast(Of Object)() Select DirectCast(row, DataRow)) Order By order("Rno") Descending
                    For Each row As DataRow In rowss
                        dtPOS.ImportRow(row)
                    Next
                    dtpos1.Rows.Clear()
                    ' dtpos1 is rebound to a copy of the loaded lines, which keeps a separate
                    ' snapshot of the recalled bill while dtPOS is edited. The Clear above empties
                    ' the previous dtpos1 table object before the reference is replaced.
                    dtpos1 = dtPOS.Copy
                    If Not SalesGrandtotal(ErrorMsg) Then Return False
                    ' The save button caption changes to Update F12 once a stored bill is on
                    ' screen.
                    btnSave.Caption = "Update F12"
                    cmbMaterialSearch.Focus()
                End If
            Else
                ' Printbill's message lands in the shared Errstr and is returned through ErrorMsg
                ' with a Printing issue prefix.
                If Not Printbill(dt, Errstr) Then
                    ErrorMsg = "Printing issue" + Environment.NewLine + Errstr
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

#End Region

    Private Sub barbtnprintLastbill_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnprintLastbill.ItemClick
        Try
            If (Getlastbill("Y", Errstr) = False) Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                ' After a successful reprint HoldID is reset to 0, so no hold stays linked to the
                ' screen.
                HoldID = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region " Receipt "

    Private Sub batbtnReceipt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles batbtnReceipt.ItemClick
        Try
            ' A Receipt right of 0 blocks the collection payment dialog; any other value opens it.
            If POSUserRights.Receipt = 0 Then
                XtraMessageBox.Show("You dont have a Rights." + Environment.NewLine + "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            frmcollectionpayment.ShowDialog()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Customer Selection "
    Private Function ReloadCustomer(ByRef ErrorMsg As String, Optional ByVal b As Boolean = True) As Boolean
        Try
            ' Writing G_HeaderID into the combo can raise cmbcustomerCode_EditValueChanged_1,
            ' which calls this method again with b False.
            cmbcustomerCode.EditValue = G_HeaderID
            If b Then
                If NewBillclear(ErrorMsg) = False Then Return False
            End If
            ' G_HeaderID is read back after NewBillclear, so if clearing the bill changed the
            ' combo, the header follows the combo.
            G_HeaderID = cmbcustomerCode.EditValue
            Dim CLosingbalance As String = String.Empty
            If clsdb.GetHeaderClosingBal(ErrorMsg, CLosingbalance, G_HeaderID, 1) = False Then Return False
            ' The closing balance comes back as text through the ByRef argument and is shown
            ' unchanged.
            txtbalance.Text = CLosingbalance
            Dim row As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From p In _dtsf Where p.Field(Of String)("Code") = G_HeaderID
            ' If the code is not in _dtsf, the name, the mobile number and the balance just
            ' fetched are all blanked.
            If row.Any = True Then
                txtcustomerName.Text = row(0)("Name")
                txtmobileno.Text = row(0)("MobileNo")
            Else
                txtcustomerName.Text = ""
                txtmobileno.Text = ""
                txtbalance.Text = ""
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function
    Private Sub barbtncustomerSelection_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtncustomerSelection.ItemClick
        Try
            Try
                ' The dialog result chooses the branch: OK reloads the chosen customer, Yes
                ' reloads the customer data first and then does the same, and Cancel clears the
                ' combo. Both reload calls pass False, so the lines already on the bill are kept.
                frmcustomer.ShowDialog(_dtsf)
                If frmcustomer.DialogResult = Windows.Forms.DialogResult.OK Then
                    If Not ReloadCustomer(Errstr, False) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ElseIf frmcustomer.DialogResult = Windows.Forms.DialogResult.Yes Then
                    If Not _LoadMethod(Errstr) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The combo is rebound to _dtsf only when _LoadMethod succeeds, but
                        ' ReloadCustomer runs either way.
                        cmbcustomerCode.Properties.DataSource = _dtsf
                    End If
                    If Not ReloadCustomer(Errstr, False) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                ElseIf frmcustomer.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    cmbcustomerCode.EditValue = Nothing
                    Exit Sub
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            ' The Finally returns focus to the material search on every path, including the Exit
            ' Sub taken on Cancel.
            cmbMaterialSearch.Focus()
        End Try

    End Sub
    Private Sub cmbcustomerCode_EditValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcustomerCode.EditValueChanged
        Dim lastvisitOn As Date
        Try
            ' The lookup matches _dtsf's "Code" column, the combo's value member, against the combo's value.
            Dim rows As System.Data.EnumerableRowCollection(Of System.Data.DataRow) = From p In _dtsf Where p.Field(Of String)("Code") = cmbcustomerCode.EditValue
            If rows.Any = True Then
                txtcustomerName.Text = rows(0)("Name")
                txtmobileno.Text = rows(0)("MobileNo")
                G_HeaderID = cmbcustomerCode.EditValue
                Dim lastvisitDate As String = String.Empty
                Dim lastvisitBillqty As Integer = Nothing
                Dim lastvisitAmount As String = String.Empty
                If clsdb.GetCustomerLastVists(Me.cmbcustomerCode.Text, lastvisitDate, lastvisitOn, lastvisitBillqty, Errstr) = False Then
                Else
                End If
            Else
                txtcustomerName.Text = ""
                txtmobileno.Text = ""
                ' Example: when the combo is cleared to Nothing, no code matches, so G_HeaderID
                ' becomes CU000. ReloadCustomer then writes CU000 into the combo, which raises
                ' this handler again and fills in the name if _dtsf has that code.
                G_HeaderID = "CU000"
            End If
            ' Passing False refreshes the balance and details for G_HeaderID without clearing the
            ' bill.
            If Not ReloadCustomer(ErrMsg, False) Then
            End If
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, Version, ex.Message.ToString, ImageCollectionGift.Images(0))
        End Try
    End Sub
#End Region

End Class
