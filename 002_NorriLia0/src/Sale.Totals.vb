' Recalculates the point-of-sale lines held in dtPOS, writes their totals into VGridControl1 and
' txtNetAmount, echoes the total to a customer pole and saves a copy of the lines as XML. The
' delete button removes the top grid row, logs the deletion through a stored procedure and then
' runs the same recalculation, so the delete and the totals share dtPOS, KL, Errstr and the
' summary grid. Loadcmb fills _DataSet from "LoadPOS" before GetDefault_NoneID reads tables 1 and
' 2 of it. The rest sets toolbar state from rights, COM settings and a stored find-mode setting.
Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI

Partial Public Class Sale
    Inherits XtraForm

#Region "Sales Not Using"
    ''' <summary>
    ''' Walks dtPOS newest first (AID descending), renumbering SNo from 1 in that order, and prices
    ''' every row from its stored Rate through DiscountAddTax. It then pushes the sums into
    ''' VGridControl1 and txtNetAmount. It returns False with ErrorMsg set on any failure; grid
    ''' cells written before the failure keep their new values.
    ''' </summary>
    Private Function SalesGrandtotal(ByRef ErrorMsg As String) As Boolean
        Try

            Dim SalesAmount As Decimal = 0.0
            Dim Qty As Decimal = 0.0
            Dim DiscountValue As Decimal = 0.0
            Dim SalesValue As Decimal = 0.0
            Dim TaxValue As Decimal = 0.0
            Dim SNo As Integer
            Dim TotalSales As Decimal = 0.0
            Dim TotalItemDisc As Decimal = 0.0
            Dim TotalItemTaxEx As Decimal = 0.0
            Dim TotalItemTaxIn As Decimal = 0.0
            Dim TotalTaxValue As Decimal = 0.0

            Dim itemName As String = ""

            'Order By Descending Created Date 
            Dim sellist As EnumerableRowCollection(Of DataRow) = From row In dtPOS Order By row("AID") Descending
            ' SNo starts again at each recalculation, so after a delete the numbers close up and 1
            ' is always the newest line.
            SNo = 0
            'Calulate Each rows in a PosGrid'
            For Each drow As DataRow In sellist
                TotalSales = 0
                SNo = SNo + 1
                drow("SNo") = SNo
                If SNo = 1 Then itemName = drow("MaterialName")
                ' A failed discount/tax calculation aborts the whole total. Rows already processed
                ' keep their new values. Each pass starts from Rate, the rate the item was added at,
                ' so working the totals out again never takes the discount or adds the tax twice.
                If Not DiscountAddTax(drow("Rate"), drow("DiscPer"), drow("STaxAmt"), drow("TaxType"), SalesValue, TaxValue, DiscountValue, ErrorMsg) Then Return False
                drow.Item("SalesRate") = SalesValue
                drow("TotalSales") = SalesValue * drow.Item("Quantity")
                ' Format returns strings, which the row columns convert on assignment. Unit tax
                ' and discount are rounded to two places before they are multiplied by Quantity: a
                ' unit tax of 0.456 on 3 items gives 0.46 × 3 = 1.38, not 1.37.
                drow.Item("SaleDiscountamt") = Format(DiscountValue, "0.00")
                drow.Item("TotalTaxValue") = Format(Format(TaxValue, "0.00") * drow.Item("Quantity"), "0.00")
                drow.Item("TotalDisValue") = Format(Format(DiscountValue, "0.00") * drow.Item("Quantity"), "0.00")

                'Add Stock Value Each rows'
                If drow.Item("Quantity") > 0 Then Qty = Qty + drow.Item("Quantity")
                TotalSales = Convert.ToDecimal(drow.Item("TotalSales"))
                SalesAmount = SalesAmount + TotalSales
                TotalItemDisc = TotalItemDisc + Convert.ToDecimal(drow.Item("TotalDisValue"))
                ' TaxType 0 goes to the exclusive bucket and any other value goes to the inclusive
                ' one, whereas DiscountAddTax treats only 1 as inclusive.
                If Convert.ToInt32(drow.Item("TaxType")) = 0 Then
                    TotalItemTaxEx = TotalItemTaxEx + Convert.ToDecimal(drow.Item("TotalTaxValue"))
                Else
                    TotalItemTaxIn = TotalItemTaxIn + Convert.ToDecimal(drow.Item("TotalTaxValue"))
                End If
                ' In spite of its name, TotalTaxValue sums SalesRate × Quantity, the same product
                ' as TotalSales, and it fills both the bill-amount row and the gross-amount row.
                TotalTaxValue = TotalTaxValue + Convert.ToDecimal(drow("SalesRate")) * Convert.ToDecimal(drow("Quantity"))
            Next
            ' Commits the recalculated values so the rows no longer read as modified.
            dtPOS.AcceptChanges()

            'Here Sort Move Last Itemrow Column'
            GridViewPOS.BestFitColumns()

            'Here Assign Item Cash Disc And Percentage'

            Dim zcash As Object
            ' A cash discount is used only when both its amount and its percentage are non-zero;
            ' otherwise both cells are reset to "0.00" and nothing is subtracted.
            zcash = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            Dim zcashper As Object
            zcashper = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            If (zcash = 0.0) OrElse (zcashper = 0.0) Then
                VGridControl1.SetCellValue(editorRowCashDiscP, 8, "0.00")
                VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, "0.00")
                zcash = 0D
            End If

            ' Both branches give the same value: SalesAmount minus the cash discount, passed
            ' through mCal._RoundOff. For example, 31.80 − 1.80 gives 30.00 before rounding.
            If MGeneral.POSSettings.RoundOff = RoundingType.Yes Then
                txtNetAmount.EditValue = mCal._RoundOff(SalesAmount - zcash)
            Else
                txtNetAmount.EditValue = mCal._RoundOff(SalesAmount - zcash)
            End If
            ' The round-off cell is always "0.00" here, and the net and after-discount cells both
            ' receive txtNetAmount. TotalItem counts every row in dtPOS, including rows with
            ' non-positive quantities.
            VGridControl1.SetCellValue(editorRowTotalSalesA, 2, SalesAmount)
            VGridControl1.SetCellValue(editorRowItemDiscAmt, 3, TotalItemDisc)
            VGridControl1.SetCellValue(editorRowTotalBillAmt, 4, TotalTaxValue)
            VGridControl1.SetCellValue(editorRowTotalTaxIn, 5, TotalItemTaxIn)
            VGridControl1.SetCellValue(editorRowTotalTaxEx, 6, TotalItemTaxEx)
            VGridControl1.SetCellValue(editorRowGrossAmt, 7, TotalTaxValue)
            VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, txtNetAmount.EditValue)
            VGridControl1.SetCellValue(editorRowRoundOff, 11, "0.00")
            VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, txtNetAmount.EditValue)
            VGridControl1.SetCellValue(editorRowTotalQty, 13, Qty)
            VGridControl1.SetCellValue(editorRowTotalItem, 14, dtPOS.Rows.Count)

            'Sort Column Desencding Created Date'
            GridColumnAID.SortOrder = DevExpress.Data.ColumnSortOrder.Descending

            ' The pole runs only while the checkbox is ticked. If SetCustomerPole fails, the
            ' recalculation still reports success.
            If barchkcustomerpole.Checked Then
                'Open Customer Pole'
                If CustomerPoleOpen(ErrorMsg) Then
                    'Send Customer Info'
                    Dim SendText As String = ""
                    SendText = "Total RM " & Format(txtNetAmount.EditValue, "###0.00")
                    ' The pole line is cut to 19 characters. The name shown is the newest line's
                    ' (the first row visited, the highest AID).
                    If itemName.Length > 19 Then
                        If Not SetCustomerPole(itemName.Substring(0, 19), SendText, ErrorMsg) Then

                        End If
                    Else
                        If Not SetCustomerPole(itemName, SendText, ErrorMsg) Then

                        End If
                    End If


                    'close Customer Pole'
                    CustomerPoleClose(ErrMsg)
                End If
            End If
            GridViewPOS.MoveFirst()
            ' Overwrites the snapshot under AppPath\Reports on every successful recalculation. If
            ' the write throws, the function returns False after the grid has already been
            ' updated.
            dtPOS.WriteXml(MGeneral.AppPath + "\Reports\POSRecentData.xml", CType(-1, XmlWriteMode), False)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prices one unit. The discount comes from BasicRate and DisPerValue through
    ''' MCaluation.CalPercentage, and tax is then worked on the discounted price. KL is a
    ''' class-level scratch field that each CalPercentage call overwrites, so its value is read
    ''' straight after each call. The results come back through the ByRef arguments, with False and
    ''' ErrorMsg on failure.
    ''' </summary>
    Private Function DiscountAddTax(ByVal BasicRate As Decimal, ByVal DisPerValue As Decimal, ByVal TaxPerValue As Decimal, ByVal TaxType As Integer, ByRef SalesValue As Decimal, ByRef TaxValue As Decimal, ByRef DiscountValue As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            Dim AfterDiscValue As Decimal = 0
            Dim SalesRate As Decimal = 0

            If TaxType = 1 Then

                If Not MCaluation.CalPercentage(BasicRate, DisPerValue, KL, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.DefaultValue, ErrorMsg) Then Return False
                DiscountValue = Format(KL, "0.00")
                ' The discount is rounded to two places before it is subtracted, and the
                ' difference is rounded again, so the discounted price always has two decimals.
                AfterDiscValue = Format(BasicRate - Format(KL, "0.00"), "0.00")


                ' Inclusive tax is taken out of the discounted price, not added to it. For 106.00
                ' at 6%: 106 − 106 / 1.06 = 6.00, and SalesValue stays 106.00. This TaxValue is
                ' not rounded, unlike the exclusive branch.
                KL = AfterDiscValue - (AfterDiscValue / ((TaxPerValue / 100) + 1))
                TaxValue = KL
                SalesValue = AfterDiscValue

            Else
                If Not MCaluation.CalPercentage(BasicRate, DisPerValue, KL, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.DefaultValue, ErrorMsg) Then Return False
                DiscountValue = Format(KL, "0.00")
                AfterDiscValue = Format(BasicRate - Format(KL, "0.00"), "0.00")

                ' Exclusive tax is worked on the discounted price, and the rounded tax is added on
                ' top, so SalesValue = AfterDiscValue + TaxValue.
                If Not MCaluation.CalPercentage(AfterDiscValue, TaxPerValue, KL, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.DefaultValue, ErrorMsg) Then Return False
                TaxValue = Format(KL, "0.00")
                SalesValue = Format(AfterDiscValue + Format(KL, "0.00"), "0.00")

            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Stops at the first row, newest first, whose SalesRate is below CostPrice. The message naming
    ''' that product goes into the class field Errstr, not into ErrorMsg. An exception also returns
    ''' False but writes no message.
    ''' </summary>
    Private Function CheckPurcSaleValue(ByRef ErrorMsg As String) As Boolean
        Try
            Dim sellist As EnumerableRowCollection(Of DataRow) = From row In dtPOS Order By row("AID") Descending
            For Each drow As DataRow In sellist
                If drow("SalesRate") < drow("CostPrice") Then
                    Errstr = "Sales Rate Can't Be Less Than Cost Price" & Environment.NewLine & "Product Name :" & drow("MaterialName")
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Closes this form and then shows ClientPosMdi; any exception is ignored.
    ''' </summary>
    Private Sub barbtnExit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnExit.ItemClick
        Try
            Me.Close()
            ClientPosMdi.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Requires the ItemsDelete right, and does nothing when the grid is empty.
    ''' </summary>
    Private Sub btnDeleteitem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDeleteitem.ItemClick
        Try

            If MGeneral.POSUserRights.ItemsDelete = Rights.No Then
                XtraMessageBox.Show("You dont have a Rights to Delete the items." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If GridViewPOS.RowCount = 0 Then Exit Sub
            ' Focuses row handle 0, the top row. With the AID column sorted descending, this is
            ' the newest line. Its ID, name and Delete flag are read now because the row is gone
            ' after the delete.
            GridViewPOS.FocusedRowHandle = 0
            Dim mtrid As Object = GridViewPOS.GetFocusedRowCellValue("M_TRID")
            Dim MatName As Object = GridViewPOS.GetFocusedRowCellValue("MaterialName")
            Dim del As Object = GridViewPOS.GetFocusedRowCellValue("Delete")


            ' Lines flagged Delete.Yes also need the admin password dialog; cancelling it leaves
            ' the row in place and nothing is logged.
            If del = Delete.Yes Then
                frmAdminPass.ShowDialog(AdminPassMode.ItemDelete)
                If Not frmAdminPass.DialogResult = Windows.Forms.DialogResult.OK Then Exit Sub
            End If
            ' AcceptChanges on dtPOS removes the deleted row for good, so it cannot be restored by
            ' rejecting changes.
            GridViewPOS.DeleteSelectedRows()
            dtPOS.AcceptChanges()
            dtfree.AcceptChanges()


            Qtytot = GetQtyTot()

            'Save Itemdelete to DB'
            Dim pParam(11) As SqlParameter
            pParam(0) = New SqlParameter("@mode", "I")
            pParam(1) = New SqlParameter("@psdl_invoice_billno", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
            pParam(2) = New SqlParameter("@psdl_invoice_procode", mtrid)
            pParam(3) = New SqlParameter("@psdl_invoice_description", MatName)
            pParam(4) = New SqlParameter("@psdl_invoice_netamt", txtNetAmount.EditValue)
            pParam(5) = New SqlParameter("@psdl_invoice_reason", AppSettings.ItemDeleteReason)
            pParam(6) = New SqlParameter("@psdl_invoice_pcname", G_CounterName)
            pParam(7) = New SqlParameter("@psdl_invoice_shiftno", 0)
            pParam(8) = New SqlParameter("@psdl_invoice_dayno", 0)
            pParam(9) = New SqlParameter("@psdl_invoice_comid", G_COID)
            pParam(10) = New SqlParameter("@psdl_invoice_locid", G_LID)
            pParam(11) = New SqlParameter("@psdl_invoice_userid", G_StID)
            ' A logging failure is reported, but the deletion stays.
            If Not clsdb._ExecuteNonQuery("sp_itemdelete_save", pParam) Then
                XtraMessageBox.Show("The item deletion could not be logged.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If Not SalesGrandtotal(Errstr) Then XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The Wholesales right of 0 blocks the toggle and unticks it. Otherwise only the look changes:
    ''' ticked shows green bold 12 pt, unticked shows black regular 10 pt.
    ''' </summary>
    Private Sub barbtnwholesales_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnwholesales.ItemClick
        Try
            If MGeneral.POSUserRights.Wholesales = 0 Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                barbtnwholesales.Checked = False
                Exit Sub
            End If
            If barbtnwholesales.Checked Then
                barbtnwholesales.ItemAppearance.Normal.ForeColor = Color.Green
                barbtnwholesales.ItemAppearance.Normal.Font = New Font("Arial", 12, FontStyle.Bold)
            Else
                barbtnwholesales.Checked = False
                barbtnwholesales.ItemAppearance.Normal.ForeColor = Color.Black
                barbtnwholesales.ItemAppearance.Normal.Font = New Font("Arial", 10, FontStyle.Regular)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sums Quantity over rows with a non-empty MaterialName, negative quantities included, unlike
    ''' Qty in SalesGrandtotal. VB string comparison treats a null name as "", so such rows are
    ''' skipped. Returns 0 if anything throws.
    ''' </summary>
    Private Function GetQtyTot() As Decimal
        Try
            Dim sellist As EnumerableRowCollection(Of DataRow) = From row In dtPOS Where row.Field(Of String)("MaterialName") <> ""
            Dim RetDec As Decimal = 0.0

            For Each drow As DataRow In sellist
                RetDec = RetDec + drow("Quantity")
            Next
            Return RetDec
        Catch ex As Exception
            GetQtyTot = 0
        End Try
    End Function

    ''' <summary>
    ''' Replaces _DataSet with the "LoadPOS" result for the current company and location. Table 0
    ''' feeds dtview and GridControl2, and GetDefault_NoneID then reads tables 1 and 2, so it must
    ''' run after this load.
    ''' </summary>
    Private Function Loadcmb(ByRef ErrorMsg As String) As Boolean
        Try
            _DataSet = New DataSet
            Dim pparam(1) As SqlParameter
            pparam(0) = New SqlParameter("@COID", G_COID)
            pparam(1) = New SqlParameter("@LID", G_LID)
            _DataSet = clsdb._sqlDataAdapter("LoadPOS", pparam)

            Dim dtMaterial As DataTable = New DataTable

            dtview = _DataSet.Tables(0).AsDataView
            GridControl2.DataSource = _DataSet.Tables(0).AsDataView
            GetDefault_NoneID()

            ' COMSettings.xml is optional. If it is absent, dtCOM keeps whatever it held before
            ' and the weighing buttons keep their current visibility.
            If File.Exists(AppPath & "\COMSettings.xml") Then
                dtCOM = New DataTable
                dtCOM.ReadXml(AppPath & "\COMSettings.xml")
            End If

            If Not dtCOM Is Nothing Then
                If dtCOM.Rows.Count > 0 Then
                    ' Startup "A" or "M" shows both weighing buttons and "D" hides them; any other
                    ' value leaves them as they are.
                    If dtCOM.Rows(0).Item("Startup") = "A" Then
                        BarChkWeighing1.Visibility = BarItemVisibility.Always
                        barbtnbreakoutweight.Visibility = BarItemVisibility.Always
                    ElseIf dtCOM.Rows(0).Item("Startup") = "M" Then
                        BarChkWeighing1.Visibility = BarItemVisibility.Always
                        barbtnbreakoutweight.Visibility = BarItemVisibility.Always
                    ElseIf dtCOM.Rows(0).Item("Startup") = "D" Then
                        BarChkWeighing1.Visibility = BarItemVisibility.Never
                        barbtnbreakoutweight.Visibility = BarItemVisibility.Never
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets G_StaffNoneID from the first staff row whose St_Code is "." and G_TaxNoneID from the
    ''' first tax row whose THCode is ".", using 0 when no such row exists. A null code throws,
    ''' which returns False after any ID already set. Loadcmb ignores this result.
    ''' </summary>
    Private Function GetDefault_NoneID() As Boolean
        Try

            Dim StDtl As EnumerableRowCollection(Of DataRow) = From dtl In _DataSet.Tables(2) Where dtl.Field(Of String)("St_Code").ToUpper = "."
            If StDtl.Any Then
                G_StaffNoneID = StDtl(0).Item("St_ID")
            Else
                G_StaffNoneID = 0
            End If
            Dim TaxDtl As EnumerableRowCollection(Of DataRow) = From dtl In _DataSet.Tables(1) Where dtl.Field(Of String)("THCode").ToUpper = "."
            If TaxDtl.Any Then
                G_TaxNoneID = TaxDtl(0).Item("THID")
            Else
                G_TaxNoneID = 0
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the value of the row with ID 13 in MCaluation.POSSettingsdt; a missing row counts as
    ''' 0. 0 ticks starts-with, 1 ticks contains and 2 ticks ends-with, while any other value
    ''' changes no option. Nothing here unticks the other two options.
    ''' </summary>
    Private Function SetFindMode(ByRef ErrorMsg As String) As Boolean
        Try
            Dim diValue As Integer
            diValue = 0
            Dim dr As EnumerableRowCollection(Of DataRow) = From row In MCaluation.POSSettingsdt Where row.Field(Of Integer)("ID") = 13

            If dr.Any Then
                diValue = dr(0)("Value")
            End If

            If diValue = 0 Then
                barchkstartwith.Checked = True
            ElseIf diValue = 1 Then
                barchkcontain.Checked = True
            ElseIf diValue = 2 Then
                barchkendwith.Checked = True
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

End Class
