Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports PdfSharp
Imports MyposServer.MyposMainDataSet
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The dialog opens only when the given-amount setting is YES and the bill is above zero; in
    ''' every other case this returns True and leaves givenAmt and BalanceAmt as the caller passed
    ''' them, e.g. zero for a bill of 0.
    ''' </summary>
    Private Function CheckGivenamt(ByVal billamt As Decimal, ByRef givenAmt As Decimal, ByRef BalanceAmt As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            If MGeneral._GiveAmt = MGeneral.GiveAmt.YES Then
                If billamt > 0 Then
                    frmGiveAmt.ShowDialog(billamt)
                    givenAmt = CType(frmGiveAmt.txtgivenamt.EditValue, Decimal)
                    BalanceAmt = CType(frmGiveAmt.txtbalanceamt.EditValue, Decimal)
                    ' The dialog fields are reset only after both values are read, so that the
                    ' next bill's dialog starts at zero; resetting first would pass zeros back to
                    ' the caller.
                    frmGiveAmt.txtbalanceamt.EditValue = 0.0
                    frmGiveAmt.txtgivenamt.EditValue = 0.0
                    txtbsalesamt.EditValue = billamt
                    txtbgivenamt.EditValue = givenAmt
                    txtbbalanceamt.EditValue = BalanceAmt
                    ' The three summary boxes above are already filled at this point, so a
                    ' cancelled dialog still shows its amounts on the form while the save is
                    ' refused with "Bill Cancel".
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
    ''' txt starts as Nothing and stays Nothing when dtfree has no rows, which _SaveMethod then
    ''' sends as DBNull; each row adds its fields joined by ":" and closed by ":]", and any status
    ''' other than "Save" or "Update" returns False.
    ''' </summary>
    Private Function GetFreeitemsList(ByVal Fnstatus As String, ByRef txt As String, ByRef ErrorMsg As String) As Boolean
        Try
            txt = Nothing
            If Fnstatus = "Save" Then
                For Each dr As DataRow In dtfree.Rows
                    txt += dr("GetM_TRID") & ":" & dr("FLIS") & ":" & dr("Qty") & ":" & dr("M_TRID") & ":]"
                Next
            ElseIf Fnstatus = "Update" Then
                ' In "Update" mode each row carries a flag, N when SF_ID is 0 and M otherwise, so
                ' a row with SF_ID 0 gives "GetM_TRID:M_TRID:FLIS:Qty:N:0:]".
                Dim del As String = "N"
                For Each dr As DataRow In dtfree.Rows
                    If dr("SF_ID") = 0 Then
                        del = "N"
                    Else
                        del = "M"
                    End If
                    txt += dr("GetM_TRID") & ":" & dr("M_TRID") & ":" & dr("FLIS") & ":" & dr("Qty") & ":" & del & ":" & dr("SF_ID") & ":]"
                    ' Each matching row is removed from dtfree1, the copy taken when the bill was
                    ' opened. Whatever is left after this loop is a free item that is no longer in
                    ' dtfree, so this call changes dtfree1.
                    Dim dritem As EnumerableRowCollection(Of DataRow) = From dr2 In dtfree1 Where dr2.Field(Of Integer)("SF_ID") = dr("SF_ID")
                    If dritem.Any() Then
                        dritem.First.Delete()
                        dtfree1.AcceptChanges()
                    End If
                Next
                ' Rows still in dtfree1 get the D flag with their SF_ID, so the stored procedure
                ' receives the removed free items as well.
                For Each dr As DataRow In dtfree1.Rows
                    txt += dr("M_TRID") & ":" & dr("GetM_TRID") & ":" & dr("FLIS") & ":" & dr("Qty") & ":D:" & dr("SF_ID") & ":]"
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
    ''' The pay-mode dialog is given the net amount and the customer code, and an empty bill is
    ''' refused before it opens.
    ''' </summary>
    Private Sub btnPaymode_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPaymode.ItemClick
        Try
            If dtPOS.Rows.Count <= 0 Then
                AlertControlPOSGift.Show(Me, caption, "Kindly Check the Bill", ImageCollectionGift.Images(0))
                Return
            End If
            frmPOSPayMode.ShowDialog(CDec(txtNetAmount.EditValue), CStr(cmbcustomerCode.EditValue), "PayMode")
            If frmPOSPayMode.DialogResult = Windows.Forms.DialogResult.OK Then
                ' CloseEditor commits a cell still being edited into dtPOS, so SaveBill sees the
                ' last typed value.
                GridViewPOS.CloseEditor()
                If Not SaveBill(Errstr, 0) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Qtytot is worked out again whether or not SaveBill succeeded.
                Qtytot = GetQtyTot()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' The toggle changes only the caption shown; _SaveMethod reads the return state and unchecks
    ''' it after an accepted return.
    ''' </summary>
    Private Sub barreturnsales_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barreturnsales.ItemClick
        Try
            If barreturnsales.Checked = True Then
                txtreturnsalescaption.Text = "    Sales Return    "
                txtreturnsalescaption.BackColor = Color.Red
            Else
                txtreturnsalescaption.Text = "     -  No -        "
                txtreturnsalescaption.BackColor = Nothing
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub barbtnopenbill_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnopenbill.ItemClick
        Try
            If Not BillSelectorload(Errstr) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' If the selection dialog is not confirmed, this returns True and leaves the bill unchanged;
    ''' the open-bill right is checked only after a bill is chosen.
    ''' </summary>
    Private Function BillSelectorload(ByRef ErrorMsg As String) As Boolean
        Try
            frmSelectbill.ShowDialog(CStr(Date.Now), "SS")
            If frmSelectbill.DialogResult = Windows.Forms.DialogResult.OK Then
                If MGeneral.POSUserRights.OpenBill = 0 Then
                    XtraMessageBox.Show("You dont have a Rights to open the bill." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ErrorMsg = "Canceled"
                    Return False
                End If
                Dim ds As New DataSet
                ' SalesMethod "SS" loads through Get_Bill, and any other value through
                ' Get_BillQuote; the same test later sets the save caption.
                If MGeneral._GlobalSettings._SalesMethod = "SS" Then
                    ds = GetBill(MGeneral.G_SalID, "[Get_Bill]", ErrorMsg)
                Else
                    ds = GetBill(MGeneral.G_SalID, "[Get_BillQuote]", ErrorMsg)
                End If
                ' GetBill gives Nothing only when the call failed, with the reason in ErrorMsg.
                If ds Is Nothing Then Return False
                If Not ds Is Nothing Then
                    ' Table 0, row 0 holds the bill header, and a result with no header row throws
                    ' here and returns False with the message.
                    setTrno = ds.Tables(0).Rows(0).Item("Trno")
                    AccType = ds.Tables(0).Rows(0).Item("Actype")
                    Me.txtremarks.Text = ds.Tables(0).Rows(0).Item("Remarks")
                    ' Only an account type of exactly 1 is kept as 1, so a value such as 2 becomes
                    ' 0 in POSSettings.
                    If AccType = 1 Then
                        MGeneral.POSSettings.AccountType = 1
                    Else
                        MGeneral.POSSettings.AccountType = 0
                    End If
                    Me.VGridControl1.SetCellValue(editorRowTotalItem, 14, ds.Tables(0).Rows(0).Item("Sa_NoItem"))
                    Me.VGridControl1.SetCellValue(editorRowTotalQty, 13, ds.Tables(0).Rows(0).Item("Sal_Qty"))
                    Me.VGridControl1.SetCellValue(editorRowTotalBillAmt, 7, ds.Tables(0).Rows(0).Item("Sal_TotAmt"))
                    Me.VGridControl1.SetCellValue(editorRowCashDiscP, 8, ds.Tables(0).Rows(0).Item("Sal_DisPer"))
                    Me.VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, ds.Tables(0).Rows(0).Item("Sal_DisAmt"))
                    txtNetAmount.EditValue = ds.Tables(0).Rows(0).Item("Sal_NetAmt")
                    Me.VGridControl1.SetCellValue(editorRowInvoiceNumber, 1, ds.Tables(0).Rows(0).Item("Sal_BillNo"))
                    If ds.Tables(0).Rows(0).Item("H_Code") Is DBNull.Value Then
                        cmbcustomerCode.EditValue = Nothing
                    Else
                        cmbcustomerCode.EditValue = ds.Tables(0).Rows(0).Item("H_Code")
                    End If
                    Me.VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, ds.Tables(0).Rows(0).Item("Sal_NetAmt"))
                    dtfree.Rows.Clear()
                    dtPOS.Rows.Clear()
                    ' Items are imported in descending M_Trid order, after both item and free
                    ' tables are emptied.
                    For Each dr As DataRow In (From dr1 As DataRow In ds.Tables(1).Rows Order By dr1("M_Trid") Descending)
                        dtPOS.ImportRow(dr)
                    Next
                    ' Each loaded row gets Delete = 2, and AcceptChanges then marks every loaded
                    ' row as unchanged.
                    For Each dr As DataRow In (From dr1 In dtPOS Order By dr1("M_Trid"))
                        dr("Delete") = 2
                    Next
                    dtPOS.AcceptChanges()
                    dtpos1.Rows.Clear()
                    ' dtpos1 keeps a copy of the items as loaded, taken after the marks and
                    ' AcceptChanges.
                    dtpos1 = dtPOS.Copy
                    ' Free items come from a fourth table only when one is returned, and dtfree1
                    ' keeps the copy that GetFreeitemsList("Update") compares against.
                    If ds.Tables.Count - 1 >= 3 Then
                        For Each dr As DataRow In ds.Tables(3).Rows
                            dtfree.ImportRow(dr)
                        Next
                        dtfree1.Rows.Clear()
                        dtfree1 = dtfree.Copy
                    End If
                    If Not SalesGrandtotal(ErrorMsg) Then
                        Return False
                    End If
                    If MGeneral._GlobalSettings._SalesMethod = "SS" Then
                        btnSave.Caption = "Update F12"
                    Else
                        btnSave.Caption = "Cash F12"
                    End If
                    cmbMaterialSearch.Focus()
                Else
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
        Try
            Dim ds As New DataSet
            Dim params(0) As SqlClient.SqlParameter
            params(0) = New SqlClient.SqlParameter("@Sal_ID", Sal_ID)
            ' SPName is passed on as given, brackets included, with @Sal_ID as its only parameter.
            ds = clsdb._sqlDataAdapter(SPName, params)
            Return ds
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' A held bill is kept in the local XML files, not the database: dtholdM has one row per hold
    ''' and dthold has the item rows, linked by ID equal to HoldID.
    ''' </summary>
    Private Function billHold(ByRef ErrorMsg As String) As Boolean
        Try
            Dim MID As Integer = 0
            If dtPOS.Rows.Count > 0 Then
                ' A nonzero HoldID means the bill was reopened from a hold. DeleteSelectbill runs
                ' for that HoldID first, and a failure there stops the hold before anything is
                ' written.
                If HoldID <> 0 Then
                    If Not DeleteSelectbill(HoldID, ErrorMsg, False) Then
                        Return False
                    End If
                    For Each dr As DataRow In (From dr1 In dtholdM Where dr1.Field(Of Integer)("HoldID") = HoldID)
                        dr("NetAmount") = txtNetAmount.EditValue
                        dtholdM.AcceptChanges()
                    Next
                    MID = HoldID
                Else
                    dtholdM.Rows.Add(txtNetAmount.EditValue, cmbcustomerCode.EditValue)
                    ' The new hold's id is taken as the largest HoldID in dtholdM after the row is
                    ' added, e.g. 3 when holds 1 and 2 exist.
                    MID = (From r In dtholdM Select r("HoldID")).Max()
                End If
                For Each dr As DataRow In dtPOS.Rows
                    dthold.ImportRow(dr)
                Next
                ' Only imported rows that still have ID 0 get MID, so rows already held keep their
                ' ids; with MID 3, every new row with ID 0 becomes 3.
                For Each dr As DataRow In (From dr1 In dthold Where dr1.Field(Of Integer)("ID") = 0)
                    dr("ID") = MID
                Next
                ' Both XML files are rewritten after every hold, so the hold survives a restart.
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
    ''' <summary>
    ''' A missing file is skipped, so the first run starts with empty hold tables. ReadXml adds the
    ''' saved rows to whatever the tables already hold.
    ''' </summary>
    Private Function HoldbillRead(ByRef ErrorMsg As String) As Boolean
        Try
            If IO.File.Exists(MGeneral.AppPath & "\Reports\HoldMaster.xml") Then
                dtholdM.ReadXml(MGeneral.AppPath & "\Reports\HoldMaster.xml")
            End If
            If IO.File.Exists(MGeneral.AppPath & "\Reports\Hold.xml") Then
                dthold.ReadXml(MGeneral.AppPath & "\Reports\Hold.xml")
            End If
            GridViewhold.BestFitColumns()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Each file is deleted and then written again with its schema. A failure between delete and
    ''' write leaves that file missing until the next save.
    ''' </summary>
    Private Function HoldbillSave(ByRef ErrorMsg As String) As Boolean
        Try
            If IO.File.Exists(MGeneral.AppPath & "\Reports\HoldMaster.xml") Then
                IO.File.Delete(MGeneral.AppPath & "\Reports\HoldMaster.xml")
            End If
            dtholdM.WriteXml(MGeneral.AppPath & "\Reports\HoldMaster.xml", XmlWriteMode.WriteSchema, True)
            If IO.File.Exists(MGeneral.AppPath & "\Reports\Hold.xml") Then
                IO.File.Delete(MGeneral.AppPath & "\Reports\Hold.xml")
            End If
            dthold.WriteXml(MGeneral.AppPath & "\Reports\Hold.xml", XmlWriteMode.WriteSchema, True)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' With an empty bill the button does not hold anything; it opens the hold panel so that a held
    ''' bill can be picked.
    ''' </summary>
    Private Sub barbtnBillHold_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnBillHold.ItemClick
        Try
            If dtPOS.Rows.Count > 0 Then
                BillHoldClick = True
            Else
                BillHoldClick = False
            End If
            If Not BillHoldClick Then
                DockPanel2.Show()
                GridControlHold.Focus()
                Return
            End If
            If Not billHold(Errstr) Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                AlertControlPOSGift.Show(Me, caption, "Bill Hold Successfully.", ImageCollectionGift.Images(1))
                ' After a successful hold the form is cleared and HoldID is set back to 0, so the
                ' next hold creates a new master row.
                NewBillclear(ErrMsg)
                HoldID = 0
            End If
            ' The pay-mode rows and Qtytot are cleared after both a successful and a failed hold.
            MCaluation.dtpaymode.Rows.Clear()
            Qtytot = 0
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, caption, ex.Message, ImageCollectionGift.Images(0))
        End Try
    End Sub

End Class
