' Recalculates the pricing of goods-receipt lines shown in GridViewGRN and keeps the form's
' running purchase total current. CalcPurchasePrice reads the focused row and replaces the field
' being edited with the value just typed. It applies scheme discount, trade discount and tax in an
' order chosen by the two after-tax bar check items, then writes net rate, line total, VAT and
' profit back to the row and calls Sumtot. Tax percentages come from table 2 of _DataSet, which
' ComboLoadMethod fills, so lookups only match once it has loaded. Tablecreation builds the
' in-memory tables that the grid and the other-charges list use.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Public Class frmGRN3
    Inherits XtraForm

    ''' <summary>
    ''' obj is the grid editor that raised the change and Value is its new value, which the row cell
    ''' does not yet hold. _Dozamt is an optional "amount/count" text. Returns False with ErrorMsg
    ''' set when any step fails or throws.
    ''' </summary>
    Private Function CalcPurchasePrice(ByVal obj As Object, ByVal Value As Decimal, ByRef ErrorMsg As String, Optional ByVal _Dozamt As String = "") As Boolean
        Try
            Dim ind As Integer = 0
            Dim PRate, PDisc, PackQty As Decimal
            Dim PTaxpec, SchDisc As Decimal
            Dim TaxType As Integer = 1
            Dim PQty, freeQty As Decimal
            Dim Netrate, Totalpurchase, VatAmount As Decimal
            Dim Damount, PrevNetRate, amount, Profit As Decimal
            Dim SplitVal() As String
            Dim n1, n2 As Decimal
            Dim n3 As Decimal = 1
            Dim MarkeList As Decimal
            ' Splits a pack price such as "120/12" into n2 = 120 and n3 = 12, so that PRate later
            ' becomes 120 / 12 = 10. The Regex takes only the first run of digits, so "12.5" gives
            ' 12. A count of 0 or no digits leaves n3 at 1, which avoids a division by zero. The
            ' "0.00/0.00" column default gives n2 = 0, so no override happens.
            If _Dozamt.Contains("/") Then
                SplitVal = _Dozamt.Split("/"c)
                If SplitVal.Count > 1 Then
                    n2 = SplitVal.GetValue(0)
                    Dim match As Match = New Regex("\d+").Match(SplitVal.GetValue(1))
                    If match.Success Then
                        n3 = match.Value
                        If n3 <= 0 Then n3 = 1
                    End If
                End If
            End If
            ' When the row has no tax header, ind falls back to 4 unless the tax lookup itself is
            ' being edited; in that case the tax branch below uses Value instead of ind.
            If GridViewGRN.GetFocusedRowCellValue("THID") IsNot DBNull.Value Then
                ind = GridViewGRN.GetFocusedRowCellValue("THID")
            ElseIf GridViewGRN.GetFocusedRowCellValue("THID") Is DBNull.Value Then
                If obj IsNot RepositoryItemLookUpEditTax Then
                    ind = 4
                End If
            End If
            ' Each empty cell is written back as 0 so that later reads and totals see a number.
            ' This is skipped when the matching editor is the one being edited, so its pending
            ' entry is not overwritten.
            If GridViewGRN.GetFocusedRowCellValue("PRate") IsNot DBNull.Value Then
                PRate = GridViewGRN.GetFocusedRowCellValue("PRate")
            ElseIf GridViewGRN.GetFocusedRowCellValue("PRate") Is DBNull.Value Then
                If obj IsNot RepositoryItemTextEditPR Then
                    GridViewGRN.SetFocusedRowCellValue("PRate", 0.0)
                End If
            End If
            If GridViewGRN.GetFocusedRowCellValue("Quantity") IsNot DBNull.Value Then
                PQty = GridViewGRN.GetFocusedRowCellValue("Quantity")
            ElseIf GridViewGRN.GetFocusedRowCellValue("Quantity") Is DBNull.Value Then
                If obj IsNot RepositoryItemTextEditQty Then
                    GridViewGRN.SetFocusedRowCellValue("Quantity", 0.0)
                End If
            End If
            If GridViewGRN.GetFocusedRowCellValue("PDis") IsNot DBNull.Value Then
                PDisc = GridViewGRN.GetFocusedRowCellValue("PDis")
            ElseIf GridViewGRN.GetFocusedRowCellValue("PDis") Is DBNull.Value Then
                If obj IsNot RepositoryItemTextEditDiscount Then
                    GridViewGRN.SetFocusedRowCellValue("PDis", 0.0)
                End If
            End If
            If GridViewGRN.GetFocusedRowCellValue("SchDis") IsNot DBNull.Value Then
                SchDisc = GridViewGRN.GetFocusedRowCellValue("SchDis")
            ElseIf GridViewGRN.GetFocusedRowCellValue("SchDis") Is DBNull.Value Then
                If obj IsNot RepositoryItemTextEditSchdiscount Then
                    GridViewGRN.SetFocusedRowCellValue("SchDis", 0.0)
                End If
            End If
            If GridViewGRN.GetFocusedRowCellValue("FreeQty") IsNot DBNull.Value Then
                freeQty = GridViewGRN.GetFocusedRowCellValue("FreeQty")
            ElseIf GridViewGRN.GetFocusedRowCellValue("FreeQty") Is DBNull.Value Then
                If obj IsNot RepositoryItemTextEditFreeQty Then
                    GridViewGRN.SetFocusedRowCellValue("FreeQty", 0.0)
                End If
            End If
            TaxType = GridViewGRN.GetFocusedRowCellValue("TaxType")
            ' The grid still holds the old value of the cell being edited, so the local copy for
            ' that field is replaced with the incoming Value before any calculation.
            If obj Is RepositoryItemTextEditSchdiscount Then
                SchDisc = Value
            ElseIf obj Is RepositoryItemTextEditDiscount Then
                PDisc = Value
            ElseIf obj Is RepositoryItemTextEditPR Then
                PRate = Value
            ElseIf obj Is RepositoryItemCalcEditQty Then
                PQty = Value
            ElseIf obj Is RepositoryItemCheckEditItemCheckTax Then
                TaxType = Convert.ToInt32(Value)
            ElseIf obj Is RepositoryItemTextEditFreeQty Then
                freeQty = Value
            End If
            'Exp
            If n2 > 0 Then
                PRate = n2 / n3
                GridViewGRN.SetFocusedRowCellValue("PRate", PRate)
            End If
            ' Negative quantities are made positive, so the line total, VAT and cost price stay
            ' non-negative.
            If PQty < 0 Then
                PQty = -1 * PQty
            End If
            ' TaxTypeDefault and TaxDefault keep the last tax choice. Tablecreation uses them as
            ' the THID and TaxType column defaults when it first builds dtGRN.
            TaxTypeDefault = TaxType
            If obj Is RepositoryItemLookUpEditTax Then
                ' Looks up the chosen tax header's percentage. If no row matches, PTaxpec stays 0
                ' and the line is priced without tax.
                Dim Des = From s In _DataSet.Tables(2) Where s.Field(Of Integer)("THID") = Value
                If Des.Any Then
                    PTaxpec = Des(0)("Taxpec")
                End If
                TaxDefault = Convert.ToInt32(Value)
                GridViewGRN.SetFocusedRowCellValue("PTaxpec", PTaxpec)
            Else
                Dim dr = From s In _DataSet.Tables(2) Where s.Field(Of Integer)("THID") = ind
                If dr.Any Then
                    PTaxpec = dr(0)("Taxpec")
                End If
                TaxDefault = ind
                GridViewGRN.SetFocusedRowCellValue("PTaxpec", PTaxpec)
            End If
            ' Gross Amount
            Dim GrossDiscAmount As Decimal = 0
            ' A form-level cash discount percentage is checked first, and a failure in DicountPerc
            ' aborts the whole recalculation.
            If Cashdiscountper > 0 Then

                If Me.DicountPerc(PRate, PQty, Cashdiscountper, 0, 1, 0, GrossDiscAmount, ErrorMsg) = False Then
                    Return False
                End If
            End If

            ' Both after-tax options are set: tax is applied to the raw rate first, then the
            ' scheme discount and the trade discount work on the tax-inclusive rate. n1 carries
            ' the rate from one step to the next.
            If barchkaftertaxdiscount.Checked And barchkaftertaxScheme.Checked Then
                n1 = PRate
                SetPPNetPrice(n1, 0, PTaxpec, TaxType, Netrate, , VatAmount)
                PRate = Netrate
                If Gridlayout.SchDisCal = True Then

                    If Me.DicountPerc(PRate, PQty, SchDisc, Gridlayout.SchDis, Gridlayout.SchUnity, n1, SchDisc, ErrorMsg) = False Then
                        Return False
                    End If
                Else
                    ' With scheme discount calculation off, the tax-inclusive rate is passed
                    ' straight on to the trade discount step.
                    n1 = PRate
                End If
                If Gridlayout.DisCal = True Then
                    If Me.DicountPerc(n1, PQty, PDisc, Gridlayout.Dis, Gridlayout.DisUnity, n1, PrevNetRate, ErrorMsg) = False Then
                        Return False
                    End If
                End If
                Netrate = n1
            Else
                ' Discount after tax only: the scheme discount is applied before tax, then the
                ' trade discount is applied to the taxed net rate.
                If barchkaftertaxdiscount.Checked And Not barchkaftertaxScheme.Checked Then

                    If Gridlayout.SchDisCal = True Then
                        If Me.DicountPerc(PRate, PQty, SchDisc, Gridlayout.SchDis, Gridlayout.SchUnity, n1, Damount, ErrorMsg) = False Then
                            Return False
                        End If
                    Else
                        n1 = PRate
                    End If
                    SetPPNetPrice(n1, , PTaxpec, TaxType, Netrate, , VatAmount)
                    If Gridlayout.DisCal = True Then
                        If Me.DicountPerc(Netrate, PQty, PDisc, Gridlayout.Dis, Gridlayout.DisUnity, Netrate, PrevNetRate, ErrorMsg) = False Then
                            Return False
                        End If
                    End If
                ElseIf Not barchkaftertaxdiscount.Checked And barchkaftertaxScheme.Checked Then
                    If Gridlayout.DisCal = True Then
                        If Me.DicountPerc(PRate, PQty, PDisc, Gridlayout.Dis, Gridlayout.DisUnity, n1, PrevNetRate, ErrorMsg) = False Then
                            Return False
                        End If
                    Else
                        n1 = PRate
                    End If
                    SetPPNetPrice(n1, , PTaxpec, TaxType, Netrate, , VatAmount)
                    If Gridlayout.SchDisCal = True Then
                        If Me.DicountPerc(Netrate, PQty, SchDisc, Gridlayout.SchDis, Gridlayout.SchUnity, n1, Damount, ErrorMsg) = False Then
                            Return False
                        End If
                        Netrate = n1
                    End If
                Else
                    ' Neither option set: both discounts come off the raw rate, scheme first and
                    ' then trade, and tax is added last.
                    If Gridlayout.SchDisCal = True Then
                        If Me.DicountPerc(PRate, PQty, SchDisc, Gridlayout.SchDis, Gridlayout.SchUnity, n1, Damount, ErrorMsg) = False Then
                            Return False
                        End If
                    Else
                        n1 = PRate
                    End If
                    If Gridlayout.DisCal = True Then
                        If Me.DicountPerc(n1, PQty, PDisc, Gridlayout.Dis, Gridlayout.DisUnity, n1, PrevNetRate, ErrorMsg) = False Then
                            Return False
                        End If
                    End If
                    SetPPNetPrice(n1, , PTaxpec, TaxType, Netrate, , VatAmount)
                End If
            End If

            GridViewGRN.SetFocusedRowCellValue("NetRate", Netrate)

            ' Line total is the final net rate times quantity, rounded to 2 places, for example
            ' 10.50 × 3 = 31.50. VAT is the per-unit amount times quantity, rounded to 4 places.
            Totalpurchase = Math.Round(Netrate * PQty, 2)

            GridViewGRN.SetFocusedRowCellValue("TotalPurchase", Totalpurchase)


            GridViewGRN.SetFocusedRowCellValue("Vatamt", Math.Round(VatAmount * PQty, 4))

            ' Cost price spreads the paid total over paid plus free units, for example 31.50 / (3
            ' + 2) = 6.3. A zero total, as with zero quantity, skips the division and gives 0.
            If Totalpurchase > 0 Then
                costprice = Math.Round(Totalpurchase / (PQty + freeQty), 4)
            Else
                costprice = 0
            End If
            ''PROFIT
            If Me.ProfitCal(Gridlayout.Profit, costprice, GridViewGRN.GetFocusedRowCellValue("SalesRate"), Profit, ErrorMsg) = False Then
                Return False
            End If
            GridViewGRN.SetFocusedRowCellValue("ProfitPer", Profit)
            ' Runs after the row's TotalPurchase is written, so the grand total includes the new
            ' line value.
            If Not Me.Sumtot(ErrorMsg) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recomputes ProfitPer for every dtGRN row whose M_TRID is above 0. Rows still at the -1
    ''' default are skipped. AcceptChanges runs after each updated row, so those rows lose their
    ''' modified state.
    ''' </summary>
    Private Function ProfitCellValue(ByRef ErrorMsg As String) As Boolean
        Try
            Dim Profit_Percentage As Decimal = 0
            For Each dr As DataRow In dtGRN.Rows
                Profit_Percentage = 0
                If dr("M_TRID") > 0 Then
                    If Me.ProfitCal(Gridlayout.Profit, dr("CostPrice"), dr("SalesRate"), Profit_Percentage, ErrorMsg) = False Then
                        Return False
                    End If
                    dr("ProfitPer") = Profit_Percentage
                    dtGRN.AcceptChanges()
                End If
            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' St = 1 returns the margin as an amount and St = 0 returns the markup as a percentage of
    ''' cost. With cost 80 and sale 100, these give 20 and 25. Any other St leaves Value unchanged.
    ''' A zero cost returns 0 instead of dividing by zero.
    ''' </summary>
    Private Function ProfitCal(ByVal St As Integer, ByVal NetPrice As Decimal, ByVal SalesPrice As Decimal, ByRef Value As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            If NetPrice = 0 Then
                Value = 0
                Return True
            End If
            If St = 1 Then
                Value = SalesPrice - NetPrice
            ElseIf St = 0 Then
                Value = ((SalesPrice - NetPrice) / NetPrice) * 100
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets NetRate and TotalPurchase of the row at RowID to 0. The values read into locals are not
    ''' part of what gets written.
    ''' </summary>
    Private Function CalcPR(ByVal RowID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim PRate, NetRate, Profit_Per As Decimal
            Dim Qty As Decimal
            Dim CostPrice As Decimal
            Dim Disp As Decimal
            PRate = GridViewGRN.GetRowCellValue(RowID, "PRate")
            Profit_Per = 1.45
            Qty = GridViewGRN.GetRowCellValue(RowID, "Quantity")
            Disp = GridViewGRN.GetRowCellValue(RowID, "PDis")
            Dim SchDis As Decimal
            SchDis = 0
            NetRate = 0
            CostPrice = 0
            GridViewGRN.SetRowCellValue(RowID, "NetRate", NetRate)
            GridViewGRN.SetRowCellValue(RowID, "TotalPurchase", NetRate * Qty)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Each table is built only while its field is Nothing, so repeat calls keep existing rows and
    ''' column defaults. M_TRID defaults to -1 to mark a line with no material, and A_ID gives each
    ''' row a local auto-numbered key. Failures return False without an error message.
    ''' </summary>
    Private Function Tablecreation() As Boolean
        Try
            If dtGRN Is Nothing Then
                dtGRN = New DataTable
                dtGRN.TableName = "GRN"
                dtGRN.Columns.Add("M_TRID", GetType(Integer)).DefaultValue = -1
                dtGRN.Columns.Add("MaterialName", GetType(String))
                dtGRN.Columns.Add("Barcode", GetType(String))
                dtGRN.Columns.Add("Batch", GetType(String))
                dtGRN.Columns.Add("MRPRate", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("PRate", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("PDis", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("SchDis", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("THID", GetType(Integer)).DefaultValue = TaxDefault
                dtGRN.Columns.Add("PTaxpec", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("TaxType", GetType(Integer)).DefaultValue = TaxTypeDefault
                dtGRN.Columns.Add("CostPrice", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("TotalPurchase", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("ProfitPer", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("NetRate", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("SalesRate", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("Quantity", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("FreeQty", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("Vatamt", GetType(Decimal)).DefaultValue = 0.0
                ' This default is parsed by CalcPurchasePrice as a pack price of zero, so it never
                ' overrides the purchase rate.
                dtGRN.Columns.Add("Dozamt", GetType(String)).DefaultValue = "0.00/0.00"
                dtGRN.Columns.Add("LID", GetType(Integer)).DefaultValue = G_LID
                dtGRN.Columns.Add("PE_ID", GetType(Integer)).DefaultValue = 0
                dtGRN.Columns.Add("Checkitem", GetType(Integer)).DefaultValue = 1
                dtGRN.Columns.Add("OrderID", GetType(Integer)).DefaultValue = 0
                dtGRN.Columns.Add("Margin", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("LastMargin", GetType(Decimal)).DefaultValue = 0.0
                dtGRN.Columns.Add("A_ID", GetType(Integer)).AutoIncrement = True
            End If
            
            If dtGRNDetails Is Nothing Then
                dtGRNDetails = New DataTable
                dtGRNDetails.Columns.Add("GRNNo", GetType(String))
                dtGRNDetails.Columns.Add("GRNDate", GetType(DateTime))
                dtGRNDetails.Columns.Add("BillNo", GetType(String))
                dtGRNDetails.Columns.Add("PurchaseDate", GetType(DateTime))
                dtGRNDetails.Columns.Add("SupplierID", GetType(Integer))
                dtGRNDetails.Columns.Add("BillAmt", GetType(Decimal))
                dtGRNDetails.Columns.Add("CForm", GetType(Integer))
                dtGRNDetails.Columns.Add("Basicamt", GetType(Decimal))
                dtGRNDetails.Columns.Add("Discper", GetType(Decimal))
                dtGRNDetails.Columns.Add("Discamt", GetType(Decimal))
            End If

            ' Holds the other-charge lines, whose Amt values Sumtot adds to the grid total.
            If dtoHeader Is Nothing Then
                dtoHeader = New DataTable
                dtoHeader.Columns.Add("Header", GetType(Integer))
                dtoHeader.Columns.Add("Amt", GetType(Decimal))
                dtoHeader.Columns.Add("HID", GetType(Integer)).AutoIncrement = True
            End If
            
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads every lookup from one GRN_Load2 call filtered by company. Tables are used by position:
    ''' 0 locations, 1 the dtview source, 2 tax headers, 3 suppliers, 4 other headers. Errors are
    ''' shown in a message box instead of being returned.
    ''' </summary>
    Private Sub ComboLoadMethod()
        Try
            _DataSet = New DataSet()
            Dim _SqlParameterList() As SqlParameter = New SqlParameter(0) {}
            _SqlParameterList(0) = New SqlParameter("@COID", G_COID)
            _DataSet = clsdb._sqlDataAdapter("GRN_Load2", _SqlParameterList)
            RepositoryItemLookLocation.DataSource = _DataSet.Tables(0)
            RepositoryItemLookLocation.ValueMember = "LID"
            RepositoryItemLookLocation.DisplayMember = "LocationName"
            ' Table 2 is bound to two grid editors and is also the table CalcPurchasePrice
            ' searches for tax percentages.
            dtview = _DataSet.Tables(1).AsDataView
            RepositoryItemLookUpEditTax.DataSource = _DataSet.Tables(2)
            RepositoryItemLookUpEditTax.DisplayMember = "Taxheader"
            RepositoryItemLookUpEditTax.ValueMember = "THID"
            'this code is for selecting supplier name (latest created cmb)
            RepositoryItemLookUpEditSupplier.DataSource = _DataSet.Tables(3)
            RepositoryItemLookUpEditTAXView.DataSource = _DataSet.Tables(2)
            'OtherHead
            cmbheader.Properties.DataSource = _DataSet.Tables(4)
            cmbheader.Properties.ValueMember = "O_ID"
            cmbheader.Properties.DisplayMember = "O_HeaderName"

            'othe headers load in gridview
            RepositoryItemLookUpEditOtherHeader.DataSource = _DataSet.Tables(4)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Adds TotalPurchase across the rows the grid view currently holds, plus every Amt in
    ''' dtoHeader, and shows the sum in txttotalpurchase. GridQty and OtherQty hold money amounts,
    ''' not quantities.
    ''' </summary>
    Private Function Sumtot(ByRef ErrorMsg As String) As Boolean
        Try
            Dim GridQty As Decimal
            Dim OtherQty As Decimal
            Dim i As Integer

            For i = 0 To GridViewGRN.RowCount - 1
                GridQty += GridViewGRN.GetRowCellValue(i, "TotalPurchase")
            Next

            For Each dr As DataRow In dtoHeader.Rows
                OtherQty += dr("Amt")
            Next

            txttotalpurchase.EditValue = GridQty + OtherQty

            Return True
        Catch ex As Exception
            ErrorMsg = "SumTot " & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Enables or disables the GRN toolbar actions together and resets the account type setting to
    ''' 0. It then runs AccountStatus, whose failure is passed back through ErrorMsg.
    ''' </summary>
    Private Function ItemStatus(ByVal St As Boolean, ByRef ErrorMsg As String) As Boolean
        Try
            barbtnDeleteRow.Enabled = St
            barbtnaddnewrow.Enabled = St
            barbtnsaveGRN.Enabled = St
            barbtnDeleteGRN.Enabled = St
            barbtnClearGRN.Enabled = St
            barbtnEditMaterial.Enabled = St
            barbtnAddnewmaterial.Enabled = St
            barbtnPrintbarcode.Enabled = St
            barchkaftertaxScheme.Enabled = St
            MGeneral.AppSettings.ACType = 0
            If Not AccountStatus(ErrorMsg) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    
End Class
