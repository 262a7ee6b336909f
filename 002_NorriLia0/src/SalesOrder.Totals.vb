' Recalculates a sales order's line and bill totals from the grid table dtPOS and pushes them to
' the summary vertical grid, the net amount box, an optional customer pole display and a
' recent-data XML file. DiscountAddTax prices one unit by taking the discount off first and then
' working out inclusive or exclusive tax; SalesGrandtotal applies it to each row and sums the
' results. Deleting an item logs an audit record and then calls SalesGrandtotal again, so every
' total reflects the remaining rows. Loading reads the LoadPOS result set, takes default staff and
' tax IDs from it and applies COM startup and search mode settings. Most methods report failure by
' returning False, with the message in a ByRef string.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraVerticalGrid.Utils
Imports DevExpress.XtraVerticalGrid
Imports System.IO.Ports
Imports System
Imports System.Management
Imports System.Drawing




Imports Newtonsoft.Json


Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function SalesGrandtotal(ByRef ErrorMsg As String) As Boolean

        Try
            Dim ItemGrandTot As Decimal = 0
            Dim SalesValueTot As Decimal = 0
            Dim TaxValueTot As Decimal = 0
            Dim DiscountValueTot As Decimal = 0
            Dim sno As Integer = 0
            Dim QtyTot As Decimal = 0
            Dim ItemGrandTot_Disc_Tax As Decimal = 0
            Dim TotalAmtNormal_NoTax As Decimal = 0
            Dim Gst0Tot As Decimal = 0
            Dim GstTot As Decimal = 0
            Dim TaxPercentage As Decimal = 0
            Dim TotalSubAmount As Decimal = 0
            Dim AfterTax As Decimal = 0
            Dim TotalDisValue As Decimal = 0
            Dim TotTax0Value As Decimal = 0
            Dim TotalTaxValue As Decimal = 0
            Dim TotalItemPriceBeforeTax As Decimal = 0
            Dim SalesValue As Decimal = 0
            Dim TaxValue As Decimal = 0
            Dim DiscountValue As Decimal = 0

            ' Rows are walked in descending AID order, so SNo is renumbered 1..n in that order on
            ' each call; three rows with AIDs 7, 5 and 2 get SNo 1, 2 and 3.
            Dim query = From row In dtPOS.AsEnumerable _
             Order By row(GridColumnAID.FieldName) Descending _
             Select row

            sno = 0
            For Each dr As DataRow In query

                ItemGrandTot_Disc_Tax = 0
                sno = sno + 1
                dr("SNo") = sno

                ' Each pass starts from Rate, the rate the item was added at, so working the totals
                ' out again never takes the discount or adds the tax twice.
                If DiscountAddTax(Convert.ToDecimal(dr("Rate")), Convert.ToDecimal(dr("DiscPer")), Convert.ToDecimal(dr("STaxAmt")), dr("TaxType"), SalesValue, TaxValue, DiscountValue, ErrorMsg) = False Then

                    Return False

                End If

                ' SalesRate holds the per-unit price after discount and tax, so TotalSales (and
                ' TotalAmtNormal_NoTax below, built from the same two columns) is that unit price
                ' times Quantity.
                dr("SalesRate") = SalesValue
                dr("TotalSales") = SalesValue * dr("Quantity")
                dr("SaleDiscountamt") = Format(DiscountValue, "0.00")
                ' Tax and discount are rounded per unit before being multiplied by quantity: a
                ' unit tax of 0.333 becomes 0.33, and 3 units give 0.99, not 1.00.
                dr("TotalTaxValue") = Format(Format(TaxValue, "0.00") * dr("Quantity"), "0.00")
                dr("TotalDisValue") = Format(Format(DiscountValue, "0.00") * dr("Quantity"), "0.00")

                ' Only positive quantities count toward the displayed total quantity, whereas
                ' GetQtyTot adds every row's quantity.
                If dr("Quantity") > 0 Then
                    QtyTot = QtyTot + dr("Quantity")
                End If

                ItemGrandTot_Disc_Tax = Convert.ToDecimal(dr("TotalSales"))

                SalesValueTot = SalesValueTot + ItemGrandTot_Disc_Tax
                DiscountValueTot = DiscountValueTot + Convert.ToDecimal(dr("TotalDisValue"))


                ' TaxType 0 takes the exclusive path in DiscountAddTax and is summed into the
                ' column shown as tax excluded; any other value is summed as tax included.
                If Convert.ToInt32(dr("TaxType")) = 0 Then

                    TotTax0Value = TotTax0Value + Convert.ToDecimal(dr("TotalTaxValue"))

                Else

                    TaxValueTot = TaxValueTot + Convert.ToDecimal(dr("TotalTaxValue"))

                End If

                TotalAmtNormal_NoTax = TotalAmtNormal_NoTax + (Convert.ToDecimal(dr("SalesRate")) * Convert.ToDecimal(dr("Quantity")))

            Next

            dtPOS.AcceptChanges()
            GridViewPOS.BestFitColumns()


            Dim CashDisAmount As Object = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            Dim CashdisPer As Object = VGridControl1.GetCellValue(editorRowCashDiscP, 8)


            ' A cash discount counts only if both its percentage and amount cells are non-zero;
            ' otherwise both are reset to "0.00" and nothing is taken off the net amount.
            If CashdisPer = 0.0 OrElse CashDisAmount = 0.0 Then

                VGridControl1.SetCellValue(editorRowCashDiscP, 8, "0.00")
                VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, "0.00")
                CashDisAmount = 0D

            End If

            ' The net amount is the summed line totals less the cash discount, e.g. 250.00 - 10.00
            ' = 240.00, passed through _RoundOff.
            If POSSettings.RoundOff = 0 Then
                txtNetAmount.EditValue = mCal._RoundOff(SalesValueTot - CashDisAmount)
            Else
                txtNetAmount.EditValue = mCal._RoundOff(SalesValueTot - CashDisAmount)
            End If

            VGridControl1.SetCellValue(editorRowTotalSalesA, 2, SalesValueTot)
            VGridControl1.SetCellValue(editorRowItemDiscAmt, 3, DiscountValueTot)
            VGridControl1.SetCellValue(editorRowTotalBillAmt, 4, TotalAmtNormal_NoTax)

            VGridControl1.SetCellValue(editorRowTotalTaxIn, 5, TaxValueTot)
            VGridControl1.SetCellValue(editorRowTotalTaxEx, 6, TotTax0Value)
            VGridControl1.SetCellValue(editorRowGrossAmt, 7, TotalAmtNormal_NoTax)
            VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, txtNetAmount.EditValue)
            VGridControl1.SetCellValue(editorRowRoundOff, 11, "0.00")
            VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, txtNetAmount.EditValue)

            VGridControl1.SetCellValue(editorRowTotalQty, 13, QtyTot)
            ' Total items is the row count, independent of quantity; two rows of 3 units each show
            ' 2 items and 6 quantity.
            VGridControl1.SetCellValue(editorRowTotalItem, 14, dtPOS.Rows.Count)

            GridColumnAID.SortOrder = DevExpress.Data.ColumnSortOrder.Descending


            If barchkcustomerpole.Checked = True Then

                If CustomerPoleOpen(ErrorMsg) = True Then

                    Dim shopname As String
                    Dim grandtotal As String
                    ' The shop name is cut to at most 12 characters for the pole display; a
                    ' 5-character name is sent whole.
                    shopname = MGeneral._GlobalSettings._ShopName.Substring(0, Math.Min(12, MGeneral._GlobalSettings._ShopName.Length)).ToString
                    grandtotal = ""
                    grandtotal = "Total RM :" & Format(txtNetAmount.EditValue, "###0.00")
                    If SetCustomerPole(shopname, grandtotal, ErrorMsg) = False Then
                    End If
                    CustomerPoleClose(ErrMsg)
                End If
            End If
            GridViewPOS.MoveFirst()
            ' After each successful recalculation the whole grid table is saved to
            ' Reports\POSRecentData.xml under the application path.
            dtPOS.WriteXml(AppPath & "\Reports" & "\POSRecentData.xml", CType(-1, XmlWriteMode), False)            ''XML FILE WRITING

            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Works out the per-unit discount, tax and final price from the rate the item was added at and
    ''' hands them back through the ByRef arguments; SalesGrandtotal stores these in the row.
    ''' </summary>
    Private Function DiscountAddTax(ByVal BasicRate As Decimal, ByVal DisPerValue As Decimal, ByVal TaxPerValue As Decimal, ByVal TaxType As Integer, ByRef SalesValue As Decimal, ByRef TaxValue As Decimal, ByRef DiscountValue As Decimal, ByRef ErrorMsg As String) As Boolean

        Try

            Dim AfterDisAmt As Decimal = 0
            Dim SaleValue As Decimal = 0

            ' TaxType 1 treats the rate as already containing tax, so tax is split out of the
            ' discounted price rather than added on top.
            If TaxType = 1 Then '''Inclusive

                '''''''DISCOUNT

                If mCaluation.CalPercentage(BasicRate, DisPerValue, KL, mCaluation.Tax.Percentage2Price, mCaluation.RoundType.DefaultValue, ErrorMsg) = False Then

                    Return False

                End If

                DiscountValue = Format(KL, "0.00")

                ' The discounted price is the rate less the discount rounded to two places; a rate
                ' of 100.00 with a discount of 5.00 gives 95.00.
                AfterDisAmt = Format(Convert.ToDouble(BasicRate) - Format(KL, "0.00"), "0.00")

                ''''''''TAX#######

                KL = AfterDisAmt - (AfterDisAmt / ((TaxPerValue / 100) + 1))


                ' Unlike the exclusive branch, this tax value is not rounded to two places here;
                ' SalesGrandtotal rounds it when storing TotalTaxValue.
                TaxValue = KL

                SalesValue = AfterDisAmt

            Else

                ''''''''''''Discount''''''''''''

                If mCaluation.CalPercentage(BasicRate, DisPerValue, KL, mCaluation.Tax.Percentage2Price, mCaluation.RoundType.DefaultValue, ErrorMsg) = False Then

                    Return False

                End If

                DiscountValue = Format(KL, "0.00")

                AfterDisAmt = Format(Convert.ToDouble(BasicRate) - Format(KL, "0.00"), "0.00")

                '-----------------TAX------------

                If mCaluation.CalPercentage(AfterDisAmt, TaxPerValue, KL, mCaluation.Tax.Percentage2Price, mCaluation.RoundType.DefaultValue, ErrorMsg) = False Then

                    Return False

                End If


                TaxValue = Format(KL, "0.00")

                ' The final unit price is the discounted price plus the rounded tax: 95.00 plus a
                ' tax of 5.70 gives 100.70.
                SalesValue = Format(Convert.ToDouble(AfterDisAmt) + Format(KL, "0.00"), "0.00")


            End If

            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stops at the first row, in descending AID order, whose SalesRate is below CostPrice and puts
    ''' a message naming that product in Errstr; a rate equal to cost passes, and ErrorMsg is not
    ''' set.
    ''' </summary>
    Private Function CheckPurcSaleValue(ByRef ErrorMsg As String) As Boolean

        Try

            Dim query = From row In dtPOS.AsEnumerable _
              Order By row(GridColumnAID.FieldName) Descending _
              Select row

            For Each dr As DataRow In query

                If dr("SalesRate") < dr("CostPrice") Then
                    Errstr = "Sales Rate Can't Be Less Than Cost Price" & Environment.NewLine & "Product Name :" & dr("MaterialName")
                    Return False
                End If
            Next

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Closes this form and shows ClientPosMdi; any exception is ignored.
    ''' </summary>
    Private Sub barbtnExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnExit.ItemClick
        Try
            Me.Close()
            ClientPosMdi.Show()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Removes the top grid row, records the deletion through sp_itemdelete_save and recalculates
    ''' the totals.
    ''' </summary>
    Private Sub btnDeleteitem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDeleteitem.ItemClick
        Try

            If POSUserRights.ItemsDelete = 0 Then
                XtraMessageBox.Show("You dont have a Rights to Delete the items." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If GridViewPOS.RowCount = 0 Then Exit Sub

            ' Focus is moved to the first visible row, so the ID and name read for the audit
            ' record come from that row, which under the descending AID sort is the highest AID.
            GridViewPOS.FocusedRowHandle = 0


            Dim Trid As Object = GridViewPOS.GetFocusedRowCellValue("M_TRID")
            Dim ProName As Object = GridViewPOS.GetFocusedRowCellValue("MaterialName")

            Dim Returntype = GridViewPOS.GetFocusedRowCellValue("Delete")

            ' A row whose Delete column is 2 also needs the admin password dialog to return OK
            ' before it can be removed.
            If Returntype = 2 Then

                frmAdminPass.ShowDialog(AdminPassMode.ItemDelete)
                If frmAdminPass.DialogResult = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If

            End If

            ' The deletion removes whatever rows the grid has selected, then commits the table
            ' changes before totals are rebuilt.
            GridViewPOS.DeleteSelectedRows()
            dtPOS.AcceptChanges()
            dtfree.AcceptChanges()
            Qtytot = GetQtyTot()

            Dim Params(11) As SqlClient.SqlParameter
            Params(0) = New SqlClient.SqlParameter("@mode", "I")
            Params(1) = New SqlClient.SqlParameter("@psdl_invoice_billno", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
            Params(2) = New SqlClient.SqlParameter("@psdl_invoice_procode", Trid)
            Params(3) = New SqlClient.SqlParameter("@psdl_invoice_description", ProName)
            ' The net amount logged is the bill total before this item was removed, because
            ' SalesGrandtotal is called only after logging.
            Params(4) = New SqlClient.SqlParameter("@psdl_invoice_netamt", txtNetAmount.EditValue)
            Params(5) = New SqlClient.SqlParameter("@psdl_invoice_reason", AppSettings.ItemDeleteReason)
            Params(6) = New SqlClient.SqlParameter("@psdl_invoice_pcname", G_CounterName)
            Params(7) = New SqlClient.SqlParameter("@psdl_invoice_shiftno", 0)
            Params(8) = New SqlClient.SqlParameter("@psdl_invoice_dayno", 0)
            Params(9) = New SqlClient.SqlParameter("@psdl_invoice_comid", G_COID)
            Params(10) = New SqlClient.SqlParameter("@psdl_invoice_locid", G_LID)
            Params(11) = New SqlClient.SqlParameter("@psdl_invoice_userid", G_StID)
            ' The item stays deleted even if no audit record is saved; that failure is shown.
            If clsdb._ExecuteNonQuery("sp_itemdelete_save", Params) = False Then
                XtraMessageBox.Show("The item deletion could not be logged.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


            If SalesGrandtotal(Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Users without wholesale rights get a message and the toggle is forced off; otherwise the
    ''' button shows green bold 12pt when on and black regular 10pt when off.
    ''' </summary>
    Private Sub barbtnwholesales_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnwholesales.ItemClick
        Try

            If POSUserRights.Wholesales = 0 Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                barbtnwholesales.Checked = False
                Exit Sub
            End If

            If barbtnwholesales.Checked = True Then
                barbtnwholesales.ItemAppearance.Normal.ForeColor = Color.Green
                barbtnwholesales.ItemAppearance.Normal.Font = New Font("Arial", 12, FontStyle.Bold)
            Else
                barbtnwholesales.Checked = False
                barbtnwholesales.ItemAppearance.Normal.ForeColor = Color.Black
                barbtnwholesales.ItemAppearance.Normal.Font = New Font("Arial", 10, FontStyle.Regular)
            End If


        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the Quantity column over all rows, including zero or negative quantities; any error
    ''' gives 0, the same as an empty table.
    ''' </summary>
    Private Function GetQtyTot() As Decimal

        Try

            Dim query = From row In dtPOS.AsEnumerable _
                       Where Not row Is Nothing _
                       Select row

            Dim QtyTot As Decimal = 0
            For Each dr As DataRow In query
                QtyTot = QtyTot + dr("Quantity")
            Next

            Return QtyTot

        Catch ex As Exception
            Return 0
        End Try

    End Function


    ''' <summary>
    ''' Fills _DataSet from the LoadPOS procedure for the current company and location; table 0
    ''' feeds the search grid and dtview, and tables 1 and 2 are read by GetDefault_NoneID, which
    ''' must run after _DataSet is set.
    ''' </summary>
    Private Function Loadcmb(ByRef ErrorMsg As String) As Boolean

        Try

            _DataSet = New DataSet

            Dim Params(1) As SqlClient.SqlParameter

            Params(0) = New SqlClient.SqlParameter("@COID", G_COID)
            Params(1) = New SqlClient.SqlParameter("@LID", G_LID)

            _DataSet = clsdb._sqlDataAdapter("LoadPOS", Params)

            Dim _Datatable As New DataTable
            dtview = _DataSet.Tables(0).AsDataView

            GridControl2.DataSource = _DataSet.Tables(0).AsDataView

            ' Its result is not checked, so a failure there leaves loading successful with
            ' whatever IDs were set before.
            GetDefault_NoneID()


            ' If COMSettings.xml is absent, dtCOM keeps its earlier value and the weighing buttons
            ' stay as they were.
            If File.Exists(AppPath & "\COMSettings.xml") = True Then

                dtCOM = New DataTable

                dtCOM.ReadXml(AppPath & "\COMSettings.xml")

            End If

            If Not dtCOM Is Nothing Then

                If dtCOM.Rows.Count > 0 Then

                    ' Only the first settings row is used: Startup "A" or "M" shows the weighing
                    ' buttons, "D" hides them, and any other value changes nothing.
                    If dtCOM.Rows(0)("Startup") = "A" Then

                        BarChkWeighing1.Visibility = BarItemVisibility.Always
                        barbtnbreakoutweight.Visibility = BarItemVisibility.Always

                    ElseIf dtCOM.Rows(0)("Startup") = "M" Then

                        BarChkWeighing1.Visibility = BarItemVisibility.Always
                        barbtnbreakoutweight.Visibility = BarItemVisibility.Always

                    ElseIf dtCOM.Rows(0)("Startup") = "D" Then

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
    ''' Sets G_StaffNoneID to the St_ID of the first staff row described "No Staff" and G_TaxNoneID
    ''' to the THID of the first tax row with ThDELFlag "N"; either becomes 0 when no row matches.
    ''' </summary>
    Private Function GetDefault_NoneID() As Boolean
        Try

            Dim query = From row In _DataSet.Tables(2) _
                      Where row("St_Desc") = "No Staff" _
                     Select row

            If query.Any Then
                G_StaffNoneID = query(0)("St_ID")
            Else
                G_StaffNoneID = 0
            End If


            Dim querytax = From row In _DataSet.Tables(1) _
                     Where row("ThDELFlag") = "N" _
                    Select row

            If querytax.Any Then
                G_TaxNoneID = querytax(0)("THID")
            Else
                G_TaxNoneID = 0
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Reads the SearchMode value from POSSettingsdt and checks the matching search option: 0
    ''' starts-with, 1 contains, 2 ends-with.
    ''' </summary>
    Private Function SetFindMode(ByRef ErrorMsg As String) As Boolean

        Try

            Dim valueint As Integer = 0

            Dim query1 = From row In POSSettingsdt _
                   Where row("Caption") = "SearchMode" _
                Select row

            If query1.Any Then
                valueint = query1(0)("Value")
            End If

            ' A missing SearchMode row leaves valueint at 0, so starts-with is the default; values
            ' above 2 leave every option as it was.
            If valueint = 0 Then
                barchkstartwith.Checked = True
            ElseIf valueint = 1 Then
                barchkcontain.Checked = True
            ElseIf valueint = 2 Then
                barchkendwith.Checked = True
            End If

            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


End Class
