' Handles keyboard-driven entry of goods-received line items in a grid, and a name or barcode
' search box. Pressing Enter in each cell editor writes the value into the focused row and
' recalculates it. Focus then moves from quantity to rate, to discount percent or amount, to sale
' rate and to wholesale rate, after which the grid is locked again. Every recalculation ends in
' gridviewUpdateTax. It sets the row's tax and net amount, rebuilds the single header row from the
' sums of all detail rows through priceUpdate, and saves the detail table to an XML file.
' Exceptions in the handlers are caught and ignored.
Imports System
Imports DevExpress
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing


Partial Public Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm
#Region "GridControl"

    ''' <summary>
    ''' Delete, F12, Enter and Escape have fixed actions. Any other key only matters when the
    ''' focused column is quantity or rate, where it switches the grid to editable. That editable
    ''' state is switched off again by the wholesale-rate editor.
    ''' </summary>
    Private Sub GridViewGRN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewGRN.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' The purchase item is handled before the grid row is removed, while the focused
                ' row still points at it. AcceptChanges then commits the removal, and
                ' gridviewUpdateTax recalculates the newly focused row and rebuilds the header
                ' totals without the deleted line.
                DeletePurchaseItem()
                GridViewGRN.DeleteRow(GridViewGRN.FocusedRowHandle)
                dtGRNDtl.AcceptChanges()
                gridviewUpdateTax()
            ElseIf e.KeyCode = Keys.F12 Then
                txtsearch.Focus()
            ElseIf e.KeyCode = Keys.Enter Then
                GridViewGRN.CloseEditor()
            ElseIf e.KeyCode = Keys.Escape Then
                GridViewGRN.CloseEditor()
                txtsearch.Focus()
            Else
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ' The condition uses Or, not OrElse, so both comparisons are evaluated. A null
                ' FocusedColumn throws here and is swallowed by the Catch.
                If view.FocusedColumn.FieldName = "PDTL_PURCHASEQTY" Or view.FocusedColumn.FieldName = "PDTL_PURCHASERATE" Then
                    view.OptionsBehavior.Editable = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


#End Region
    Private Sub txtsearch2_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsearch2.EditValueChanged
        Try
            Try
                ' The text is escaped before it goes into the filter expression. The trailing %
                ' makes this a prefix match on either column, so "AB" matches names or barcodes
                ' starting with AB.
                Dim searchText As String = EscapeLikeValue(txtsearch2.EditValue)
                dtview.RowFilter = "MaterialName like '" & searchText & "%' OR MBarcode like '" & searchText & "%'"
                ' The DataSource is reassigned to the filtered view on every keystroke.
                GridControl1.DataSource = dtview
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub
#Region "Repository Control"
    Private Sub RepItemQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepItemQty.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim val As Object
                ' The editor's value is read directly because the grid cell has not been updated
                ' yet while the editor is still open. It is written to the row first so the amount
                ' recalculation and the later CloseEditor see the new quantity.
                val = CType(sender, TextEdit).EditValue
                GridViewGRN.SetFocusedRowCellValue(colQty, val)
                gridviewUpdateQtychange(val)
                GridViewGRN.CloseEditor()
                GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_PURCHASERATE")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RepItemRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepItemRate.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim val As Object
                val = CType(sender, TextEdit).EditValue
                GridViewGRN.SetFocusedRowCellValue(colRate, val)
                gridviewUpdateRatechange(val)
                GridViewGRN.CloseEditor()
                ' The checkbox decides which discount column receives focus next. Only that
                ' column's editor, percent or amount, drives the gross amount for the row.
                If bchkDiscPDisA.Checked = True Then
                    GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_DISCP")
                Else
                    GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_DISCAMT")
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RepItemDiscP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepItemDiscP.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim val As Object
                val = CType(sender, TextEdit).EditValue
                GridViewGRN.SetFocusedRowCellValue(colDiscPer, val)
                GridViewGRN.CloseEditor()
                GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_SALERATE")
                ' A zero discount skips the recalculation, so the gross amount keeps its earlier
                ' value. Because val is an Object, this comparison uses late binding.
                If val <> 0.0 Then
                    gridviewUpdateDiscP(val)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RepItemDiscAmt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepItemDiscAmt.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim val As Object
                val = CType(sender, TextEdit).EditValue
                GridViewGRN.SetFocusedRowCellValue(colDiscAmt, val)
                GridViewGRN.CloseEditor()
                GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_SALERATE")
                If val <> 0.0 Then
                    gridviewUpdateDiscAmt(val)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RepItemSalePrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepItemSalePrice.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim val As Object
                val = CType(sender, TextEdit).EditValue
                GridViewGRN.SetFocusedRowCellValue(colSaleRate, val)
                ' Sale rate is stored only. It does not feed any amount in this file.
                GridViewGRN.CloseEditor()
                GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_WHOLESALERATE")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RepItemWholeSale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepItemWholeSale.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim val As Object
                val = CType(sender, TextEdit).EditValue
                GridViewGRN.SetFocusedRowCellValue(colWholeSale, val)
                GridViewGRN.CloseEditor()
                ' After the last column in the entry sequence, editing is locked and focus goes
                ' back to the search box for the next item. Typing in the quantity or rate column
                ' unlocks it again.
                GridViewGRN.OptionsBehavior.Editable = False
                txtsearch.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Function"

    ''' <summary>
    ''' Amount is the row's current rate times the new quantity. For example, 4 times 12.50 gives
    ''' 50.00. Purchase and gross amount are both set to it, so any discount is dropped until the
    ''' discount editor is used again.
    ''' </summary>
    Private Sub gridviewUpdateQtychange(ByRef Iqty As Decimal)
        Try
            Dim rate As Object
            Dim qty As Object
            Dim Amt As Object
            rate = GridViewGRN.GetFocusedRowCellValue("PDTL_PURCHASERATE")
            Amt = rate * Iqty
            GridViewGRN.SetFocusedRowCellValue("PDTL_PURCHASEAMT", Amt)
            GridViewGRN.SetFocusedRowCellValue("PDTL_GROSSAMT", Amt)
            gridviewUpdateTax()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors the quantity change but takes the stored quantity. For example, a rate of 12.50
    ''' entered with quantity 4 gives purchase and gross amounts of 50.00.
    ''' </summary>
    Private Sub gridviewUpdateRatechange(ByRef IRate As Decimal)
        Try
            Dim rate As Object
            Dim qty As Object
            Dim Amt As Object
            qty = GridViewGRN.GetFocusedRowCellValue("PDTL_PURCHASEQTY")
            Amt = IRate * qty
            GridViewGRN.SetFocusedRowCellValue("PDTL_PURCHASEAMT", Amt)
            GridViewGRN.SetFocusedRowCellValue("PDTL_GROSSAMT", Amt)
            gridviewUpdateTax()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub gridviewUpdateDiscP(ByRef IDiscP As Decimal)
        Dim rate As Object
        Dim qty As Object
        Dim Amt As Object
        Dim myCalcDisc As Decimal = 0
        ' The percent is turned into a fraction. For example, 10 becomes 0.10, and a purchase
        ' amount of 200 gives a gross amount of 200 − 20 = 180. Unlike the other recalculations,
        ' this method has no Try, so a failure here reaches the calling handler's Catch.
        myCalcDisc = CDec(IDiscP / 100)
        Dim purAmt As Object
        purAmt = GridViewGRN.GetFocusedRowCellValue("PDTL_PURCHASEAMT")
        Amt = purAmt - (purAmt * myCalcDisc)
        GridViewGRN.SetFocusedRowCellValue("PDTL_GROSSAMT", Amt)

        gridviewUpdateTax()
        GridViewGRN.UpdateCurrentRow()
    End Sub
    Private Sub gridviewUpdateDiscAmt(ByRef IDiscAmt As Decimal)
        Try
            Dim Amt As Object
            Dim purAmt As Object
            purAmt = GridViewGRN.GetFocusedRowCellValue("PDTL_PURCHASEAMT")
            ' A flat discount is subtracted from the purchase amount. For example, 200 − 15 gives
            ' a gross amount of 185.
            Amt = purAmt - IDiscAmt
            GridViewGRN.SetFocusedRowCellValue("PDTL_GROSSAMT", Amt)

            gridviewUpdateTax()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub gridviewUpdateTax()
        Try
            If GridViewGRN.RowCount < 0 Then
                dtGRNHdr.Rows.Clear()
                Return
            End If
            Dim TaxType As Object
            Dim TaxPer As Object
            Dim TaxAmt As Object
            Dim Amt As Object
            Dim qty As Object
            TaxType = GridViewGRN.GetFocusedRowCellValue("PDTL_TAXTYPE")
            TaxPer = GridViewGRN.GetFocusedRowCellValue("PDTL_TAX")
            Amt = GridViewGRN.GetFocusedRowCellValue("PDTL_GROSSAMT")
            qty = GridViewGRN.GetFocusedRowCellValue("PDTL_PURCHASEQTY")
            ' Tax comes from the gross, post-discount amount, using the row's tax type and rate.
            TaxAmt = mCal._ReturnGst(TaxType, TaxPer, Amt)

            GridViewGRN.SetFocusedRowCellValue("PDTL_TAXAMT", TaxAmt)
            Dim NetAmt As Decimal = 0
            ' With tax type 0, tax is added on top, so a gross of 100 with tax of 18 gives a net
            ' of 118. Any other type leaves the net equal to the gross amount.
            If TaxType = 0 Then
                GridViewGRN.SetFocusedRowCellValue("PDTL_NETAMT", TaxAmt + Amt)
            Else
                GridViewGRN.SetFocusedRowCellValue("PDTL_NETAMT", Amt)
            End If
            ' The receipt total is built from each row's own net amount.
            priceUpdate(TaxType)
            GridViewGRN.UpdateCurrentRow()
            GridControlGRN.Update()
            ' The whole detail table, including its schema, is saved after each recalculation. A
            ' later load can then rebuild the rows with their column types.
            dtGRNDtl.WriteXml(MGeneral.AppPath & "\GRNRecent.xml", XmlWriteMode.WriteSchema, True)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub priceUpdate(ByRef TaxType As Integer)
        Try
            Dim BasicAmt As Double = 0
            Dim DiscAmt As Double = 0
            Dim TaxAmt As Double = 0
            Dim NetAmt As Double = 0
            Dim GrossAmt As Double = 0
            Dim ChargeAmt As Double = 0

            Dim purchaseAmt As Double = 0
            Dim ProfitAmt As Double = 0
            Dim ExciseAmt As Double = 0
            Dim DedAmt As Double = 0
            Dim DisPercent As Double = 0
            Dim Amt As Decimal = 0
            Dim ActualNet As Decimal = 0
            Dim Calc As Decimal = 2
            Dim Roundoff As Decimal = 0
            Dim NetPayable As Decimal = 0


            ' Each total sums a column over every detail row, not just the focused one. A value
            ' that cannot be converted to Decimal throws here, before the header is cleared, so
            ' the previous header row stays as it was.
            NetAmt = Convert.ToDecimal(Aggregate Rows In dtGRNDtl Into Sum(CDec(Rows!PDTL_NETAMT)))
            DiscAmt = Convert.ToDecimal(Aggregate Rows In dtGRNDtl Into Sum(CDec(Rows!PDTL_DISCAMT)))
            GrossAmt = Convert.ToDecimal(Aggregate Rows In dtGRNDtl Into Sum(CDec(Rows!PDTL_GROSSAMT)))
            TaxAmt = Convert.ToDecimal(Aggregate Rows In dtGRNDtl Into Sum(CDec(Rows!PDTL_TAXAMT)))
            ExciseAmt = Convert.ToDecimal(Aggregate Rows In dtGRNDtl Into Sum(CDec(Rows!PDTL_EXCISEAMT)))
            DedAmt = Convert.ToDecimal(Aggregate Rows In dtGRNDtl Into Sum(CDec(Rows!PDTL_TRADEDED)))

            ActualNet = CDec(NetAmt)
            ' Roundoff is the difference between the rounded and the actual net. NetPayable
            ' therefore equals what _RoundOff returns for the net total.
            Roundoff = CDec(mCal._RoundOff(ActualNet) - ActualNet)
            NetPayable = CDec(ActualNet + Roundoff)

            dtGRNHdr.BeginInit()
            ' The header table always holds exactly one row, rebuilt from scratch on every
            ' recalculation. Its identifying fields are copied from the first row of dtGRNDetails,
            ' which must therefore contain at least one row. Basic amount stays 0 and the trailing
            ' columns are filled with zeros.
            dtGRNHdr.Rows.Clear()
            dtGRNHdr.Rows.Add(dtGRNDetails.Rows(0).Item("GRNNo"), dtGRNDetails.Rows(0).Item("GRNDate"), dtGRNDetails.Rows(0).Item("BillNo"), dtGRNDetails.Rows(0).Item("PurchaseDate"), dtGRNDetails.Rows(0).Item("SupplierID"), NetAmt, BasicAmt, 0, DiscAmt, dtGRNDetails.Rows(0).Item("Discper"), dtGRNDetails.Rows(0).Item("Discamt"), ExciseAmt, DedAmt, ActualNet, Roundoff, NetPayable, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            dtGRNHdr.EndInit()
            ' AcceptChanges marks the rebuilt header row as unchanged, so it does not show as a
            ' pending addition.
            dtGRNHdr.AcceptChanges()
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
