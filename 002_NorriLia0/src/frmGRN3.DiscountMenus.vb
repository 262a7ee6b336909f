' Menu and toolbar handlers for the GRN grid that tick or clear the Checkitem column, switch the
' Gridlayout flags that control how the discount and scheme-discount columns are calculated, and
' compute per-line cost price and margin. Each option exists as a pair, a bar check item and a
' menu item. Whichever one is clicked sets the Gridlayout field and copies its checked state onto
' the other, so both show the same thing. After a flag changes, the code reruns CalView over
' dtGRN, or calls CalcPurchasePrice when the table has no rows, so the grid reflects the new
' setting. Failures come back through the shared Errstr field and are shown in a message box
' captioned with MGeneral.Version.
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.IO.Ports
Imports DevExpress.XtraGrid.Views.Base
Imports NorriLia._0.MProperty
Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Menupopup"

#End Region

    ''' <summary>
    ''' Writes V into the Checkitem column for every row handle from 0 to RowCount - 1, so 1 ticks
    ''' and 0 clears every row the view currently exposes. Any exception is returned as False with
    ''' its text in ErrorMsg rather than thrown.
    ''' </summary>
    Private Function SelectedAllRceord(ByVal V As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim I As Integer
            For I = 0 To GridViewGRN.RowCount - 1
                GridViewGRN.SetRowCellValue(I, "Checkitem", V)
            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Works like SelectedAllRceord but only on the handles returned by GetSelectedRows. With
    ''' nothing selected the loop does no work and the result is still True.
    ''' </summary>
    Private Function SelectedRceord(ByVal V As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim I As Integer
            Dim ARR() As Integer = GridViewGRN.GetSelectedRows()
            I = 0
            For Each I In ARR
                GridViewGRN.SetRowCellValue(I, "Checkitem", V)
            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
   

    ''' <summary>
    ''' Ticks the selected rows; a failure text arrives in the form's Errstr field and is shown to
    ''' the user.
    ''' </summary>
    Private Sub SelectedSelectRecord()
        Try
            If SelectedRceord(1, Errstr) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Exit Try
            End If
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears Checkitem on the selected rows, reporting a failure the same way.
    ''' </summary>
    Private Sub SelectedUnSelectRecord()
        Try
            If SelectedRceord(0, Errstr) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Exit Try
            End If
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Ticks every row of the view.
    ''' </summary>
    Private Sub AllrecordSelected()
        Try
            If SelectedAllRceord(1, Errstr) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Exit Try
            End If
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears Checkitem on every row of the view.
    ''' </summary>
    Private Sub AllrecordUnSelected()
        Try
            If SelectedAllRceord(0, Errstr) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Exit Try
            End If
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Schdis amount Apply"
    ''' <summary>
    ''' Toolbar side of the scheme-discount toggle. MenuSchDisCal is the menu side, and the two must
    ''' set the same flag, colour and partner check state.
    ''' </summary>
    Private Sub BarChkSchdisapplied_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarChkSchdisapplied.ItemClick

        Try
            ' Pushes the pending cell edit and the current row into dtGRN before recalculating, so
            ' CalView sees the typed value. AcceptChanges also marks every row Unchanged, which
            ' clears any row states set before this click.
            GridViewGRN.CloseEditor()
            GridControlGRN.Update()
            dtGRN.AcceptChanges()
            GridViewGRN.UpdateCurrentRow()
            ' The flag is the inverse of the check mark: checked sets SchDisCal to False and
            ' colours the column text red, unchecked sets it to True and black.
            If BarChkSchdisapplied.Checked = True Then
                Gridlayout.SchDisCal = False
                ' Mirrors the state onto the menu item so both controls agree.
                _MenuSchDiscal.Checked = True
                Me.ColumnSchDiscount.AppearanceCell.ForeColor = Color.Red
            Else
                Gridlayout.SchDisCal = True
                _MenuSchDiscal.Checked = False
                Me.ColumnSchDiscount.AppearanceCell.ForeColor = Color.Black


            End If
           
            ' Recalculates every line under the new flag.
            If CalView(Errstr, True) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Menu counterpart of BarChkSchdisapplied_ItemClick. It closes the editor of GridView1 rather
    ''' than GridViewGRN and does not commit dtGRN before recalculating.
    ''' </summary>
    Private Sub MenuSchDisCal()
        Try
            GridView1.CloseEditor()
            If _MenuSchDiscal.Checked = True Then
                Gridlayout.SchDisCal = False
                BarChkSchdisapplied.Checked = True
                Me.ColumnSchDiscount.AppearanceCell.ForeColor = Color.Red
            Else
                Gridlayout.SchDisCal = True
                BarChkSchdisapplied.Checked = False
                Me.ColumnSchDiscount.AppearanceCell.ForeColor = Color.Black
            End If

            If CalView(Errstr, True) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Computes cost price and margin for the focused row. Note the argument order FreeQty before
    ''' Qty, the reverse of MarginVIewCalcuation. With b True the margin goes into the Margin
    ''' column; otherwise it comes back in v. CostPrice is written in both cases.
    ''' </summary>
    Private Function MarginCalcuation(ByVal _MRP As Decimal, ByVal _PRRate As Decimal, ByVal _PRNetRate As Decimal, ByVal _TotalNet As Decimal, ByVal FreeQty As Decimal, ByVal Qty As Decimal, ByRef ErrorMsg As String, Optional ByRef v As Decimal = 0, Optional ByVal b As Boolean = True) As Boolean
        Try
            Dim CostPrice As Decimal = 0D
            Dim costprice1 As Decimal = 0D
            Dim CashDiscunt As Decimal = 0D


            ' A positive line total means cost is derived from the purchase total; otherwise cost
            ' falls back to a unit rate.
            If _TotalNet > 0 Then

                If Cashdiscountper > 0 Then


                    ' DicountPerc fills CashDiscunt from the purchase rate, quantity and
                    ' Cashdiscountper. If it fails, the function returns False before touching the
                    ' Margin or CostPrice columns.
                    If DicountPerc(_PRRate, Qty, Cashdiscountper, 0, 1, 0, CashDiscunt, ErrorMsg) = False Then
                        Return False
                    End If
                End If

                ' The unit cost comes from the focused row's TotalPurchase cell, not from
                ' _TotalNet, spread over paid plus free quantity. For example, TotalPurchase 1000
                ' with Qty 9 and FreeQty 1 gives 100.
                costprice1 = (GridViewGRN.GetFocusedRowCellValue("TotalPurchase")) / (Qty + FreeQty)
                ' Continuing the example, a cash discount of 5 gives a cost of 95, and with an MRP
                ' of 120, m becomes 25.
                CostPrice = costprice1 - CashDiscunt
                m = _MRP - CostPrice
                ' m and p are form-level fields. CalPercentage receives the cost and the
                ' difference, and p is then read as the margin, with rounding argument 2 on this
                ' path.
                CalPercentage(CostPrice, m, p, 1, 2, "")
                ' When b is False the Margin column is left alone and only v receives the value.
                If b = True Then
                    GridViewGRN.SetFocusedRowCellValue("Margin", p)
                Else

                    v = p
                End If

                GridViewGRN.SetFocusedRowCellValue("CostPrice", CostPrice)
            Else
                ' Without a positive total, cost is the net purchase rate, or else the plain
                ' purchase rate, and each is used only when MRP is also positive.
                If _MRP > 0 AndAlso _PRNetRate > 0 Then
                    CostPrice = _PRNetRate
                    m = _MRP - CostPrice
                    CalPercentage(CostPrice, m, p, 1, 2, "")
                    If b = True Then
                        GridViewGRN.SetFocusedRowCellValue("Margin", p)
                    Else

                        v = p
                    End If
                ElseIf _MRP > 0 AndAlso _PRRate > 0 Then
                    CostPrice = _PRRate
                    m = _MRP - _PRRate
                    CalPercentage(CostPrice, m, p, 1, 2, "")
                    If b = True Then
                        GridViewGRN.SetFocusedRowCellValue("Margin", p)
                    Else

                        v = p
                    End If

                Else
                    ' When neither rate qualifies, p is not recomputed, so whatever value p last
                    ' held is written or returned.
                    If b = True Then
                        GridViewGRN.SetFocusedRowCellValue("Margin", p)
                    Else

                        v = p
                    End If

                End If
                ' Without a positive line total the cost is 0, as CalView and CalcPurchasePrice
                ' set it.
                GridViewGRN.SetFocusedRowCellValue("CostPrice", 0.0)
               

            End If

           


            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Margin for display only. It writes nothing to the grid, applies no cash discount, takes
    ''' rounding from MCaluation.RoundType_ProfitPer, and always returns the result through v.
    ''' </summary>
    Private Function MarginVIewCalcuation(ByVal _MRP As Decimal, ByVal _PRRate As Decimal, ByVal _PRNetRate As Decimal, ByVal _TotalNet As Decimal, ByVal Qty As Decimal, ByVal FreeQty As Decimal, ByRef v As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            Dim CostPrice As Decimal = 0D
            Dim costprice1 As Decimal = 0D
            Dim CashDiscunt As Decimal = 0D


            If _TotalNet > 0 Then
                ' Cost here is the passed _TotalNet over paid plus free quantity. For example, 500
                ' with Qty 4 and FreeQty 1 gives 100, and an MRP of 130 then gives m = 30.
                costprice1 = ((_TotalNet) / (Qty + FreeQty))
                CostPrice = costprice1
                m = _MRP - CostPrice
                CalPercentage(CostPrice, m, p, 1, MCaluation.RoundType_ProfitPer, "")
                v = p
            Else
                ' Uses the same fallback order as MarginCalcuation: net rate first, then purchase
                ' rate, each only with a positive MRP.
                If _MRP > 0 AndAlso _PRNetRate > 0 Then
                    CostPrice = _PRNetRate
                    m = _MRP - CostPrice
                    CalPercentage(CostPrice, m, p, 1, MCaluation.RoundType_ProfitPer, "")
                    v = p
                ElseIf _MRP > 0 AndAlso _PRRate > 0 Then
                    CostPrice = _PRRate
                    m = _MRP - _PRRate
                    CalPercentage(CostPrice, m, p, 1, MCaluation.RoundType_ProfitPer, "")
                    v = p
                Else
                    ' When no rate applies, v gets the last value left in p.
                    v = p
                End If

            End If

           


            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
#Region "Discount Apply"
    ''' <summary>
    ''' Toolbar side of the discount toggle, following the same pattern as the scheme-discount
    ''' handler but using DisCal and ColumnPDis: checked sets DisCal to False and colours the column
    ''' red.
    ''' </summary>
    Private Sub barchkDiscal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkDisapplied.ItemClick
        Try
            ' Commits the pending edit and accepts all dtGRN changes first so CalView works on the
            ' edited values.
            GridViewGRN.CloseEditor()
            GridControlGRN.Update()
            dtGRN.AcceptChanges()
            GridViewGRN.UpdateCurrentRow()
            If barchkDisapplied.Checked = True Then
                Gridlayout.DisCal = False
                _Menudiscal.Checked = True
                Me.ColumnPDis.AppearanceCell.ForeColor = Color.Red
            Else
                Gridlayout.DisCal = True
                _Menudiscal.Checked = False
                Me.ColumnPDis.AppearanceCell.ForeColor = Color.Black
            End If
           
            If CalView(Errstr, True) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Menu counterpart of barchkDiscal_ItemClick. It closes the GridView1 editor and skips the
    ''' commit steps the toolbar handler performs.
    ''' </summary>
    Private Sub MenuDisCal()
        Try
            GridView1.CloseEditor()
            If _Menudiscal.Checked = True Then
                Gridlayout.DisCal = False
                barchkDisapplied.Checked = True
                Me.ColumnPDis.AppearanceCell.ForeColor = Color.Red

            Else
                Gridlayout.DisCal = True
                barchkDisapplied.Checked = False
                Me.ColumnPDis.AppearanceCell.ForeColor = Color.Black

            End If

            If CalView(Errstr, True) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "SchDis Single"
    ''' <summary>
    ''' Sets SchUnity to 1 when the menu item is checked and 0 otherwise, and mirrors the state onto
    ''' Barchkschunity.
    ''' </summary>
    Private Sub SchDissingle()
        Try
            If _MenuSchDisSingle.Checked = True Then
                Gridlayout.SchUnity = 1
                Barchkschunity.Checked = True
            Else
                Gridlayout.SchUnity = 0
                Barchkschunity.Checked = False
            End If
          
                ' With rows present, every line is recalculated. With an empty table only
                ' CalcPurchasePrice runs, with Nothing and zero, and its result is not checked, so
                ' a failure there shows no message.
                If dtGRN.Rows.Count > 0 Then
                    If CalView(Errstr, True) = False Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    CalcPurchasePrice(Nothing, 0D, Errstr, "")
                End If
          
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar counterpart of SchDissingle, driving the same SchUnity flag and recalculation.
    ''' </summary>
    Private Sub Barchkschunity_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Barchkschunity.ItemClick
        Try
            If Barchkschunity.Checked = True Then
                Gridlayout.SchUnity = 1
                _MenuSchDisSingle.Checked = True


            Else
                Gridlayout.SchUnity = 0
                _MenuSchDisSingle.Checked = False
            End If
           
                If dtGRN.Rows.Count > 0 Then
                    If CalView(Errstr, True) = False Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    CalcPurchasePrice(Nothing, 0D, Errstr, "")
                End If

            
            
          
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Sets DisUnity to 1 or 0 from the menu item, mirrors the state onto BarChkDisUnity, then
    ''' recalculates as SchDissingle does.
    ''' </summary>
    Private Sub Dissingle()
        Try
            If _MenuDisSingle.Checked = True Then
                Gridlayout.DisUnity = 1
                BarChkDisUnity.Checked = True
            Else
                Gridlayout.DisUnity = 0
                BarChkDisUnity.Checked = False
            End If
           
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If

           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar counterpart of Dissingle.
    ''' </summary>
    Private Sub BarChkDisUnity_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarChkDisUnity.ItemClick
        Try
            If BarChkDisUnity.Checked = True Then
                Gridlayout.DisUnity = 1
                _MenuDisSingle.Checked = True


            Else
                Gridlayout.DisUnity = 0
                _MenuDisSingle.Checked = False
            End If
          
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If

            
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Restores grid contents from GRNRecent.xml in the application folder, if that file exists.
    ''' </summary>
    Private Sub RecentData()
        Try
            If File.Exists(MGeneral.AppPath & "\GRNRecent.xml") Then
                ' The new table has no columns, so DataTable.ReadXml needs the file to carry its
                ' own schema. Because dtGRN is replaced before the read, if ReadXml throws, the
                ' field holds an empty table while the grid stays bound to its previous source.
                dtGRN = New DataTable
                dtGRN.ReadXml(MGeneral.AppPath & "\GRNRecent.xml")
                GridControlGRN.DataSource = dtGRN
            End If
        Catch ex As Exception
            ' Errors go to the MDI form's alert popup instead of a modal message box.
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Checked sets the two-decimal numeric mask "n2" on the discount editor and Dis to 1;
    ''' unchecked sets the percent mask "P" and Dis to 0. The state is mirrored onto
    ''' BarChkDisAmount.
    ''' </summary>
    Private Sub DisPec()
        Try
            If _MenuDisPec.Checked = True Then
                Me.RepositoryItemTextEditDiscount.Mask.EditMask = "n2"
                Gridlayout.Dis = 1
                BarChkDisAmount.Checked = True
            Else
                Me.RepositoryItemTextEditDiscount.Mask.EditMask = "P"
                Gridlayout.Dis = 0
                BarChkDisAmount.Checked = False
            End If
         
            ' The new mode only takes effect in the figures after this recalculation.
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If
            
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same as DisPec but for the scheme-discount editor, the SchDis flag and barchkschdisamt.
    ''' </summary>
    Private Sub SchDisPec()
        Try
            If _MenuSchPec.Checked = True Then
                Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "n2"
                Gridlayout.SchDis = 1
                barchkschdisamt.Checked = True
            Else
                Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "P"
                Gridlayout.SchDis = 0
                barchkschdisamt.Checked = False
            End If
           
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar counterpart of SchDisPec; it must apply the same mask and flag values.
    ''' </summary>
    Private Sub barchkschdisamt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkschdisamt.ItemClick
        Try
            If barchkschdisamt.Checked = True Then
                Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "n2"
                Gridlayout.SchDis = 1
                _MenuSchPec.Checked = True
            Else
                Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "P"
                Gridlayout.SchDis = 0
                _MenuSchPec.Checked = False
            End If
            
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If

           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar counterpart of DisPec; checked gives mask "n2" and Dis 1, mirrored onto _MenuDisPec.
    ''' </summary>
    Private Sub BarChkDisAmount_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarChkDisAmount.ItemClick
        Try
            If BarChkDisAmount.Checked = True Then
                Me.RepositoryItemTextEditDiscount.Mask.EditMask = "n2"
                Gridlayout.Dis = 1
                _MenuDisPec.Checked = True
            Else
                Me.RepositoryItemTextEditDiscount.Mask.EditMask = "P"
                Gridlayout.Dis = 0
                _MenuDisPec.Checked = False
            End If
          
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If
           
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
