' Recalculates every line of the goods-received grid (dtGRN) from its rate, quantity, discounts
' and tax, then writes back net rate, line total, VAT, cost price, profit and margin. CalView
' drives this: for each row it applies cash discount, scheme discount, product discount and tax in
' an order chosen by the two after-tax toggles. DicountPerc does each discount step, and the
' Gridlayout flags (SchDisCal, DisCal, amount-type and unity settings) decide which steps run and
' how. The profit toggle sets Gridlayout.Profit, which CalView later passes to ProfitCal. The
' grid's popup menu exposes discount and scheme options and row-selection commands.
Imports DevExpress.XtraRichEdit.Model
Imports System.Text.RegularExpressions
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False with ErrorMsg set when any step fails or throws. Rows already processed keep
    ''' their written and accepted values.
    ''' </summary>
    Private Function CalView(ByRef ErrorMsg As String, Optional ByVal b As Boolean = True) As Boolean
        Try
            ' AcceptChanges removes rows marked deleted and clears pending states, so the loop
            ' sees only live rows with final edits.
            Me.dtGRN.AcceptChanges()
            Dim PRate As Decimal = 0
            Dim TaxType As Integer = 0
            Dim Quantity As Decimal = 0
            Dim SchDis As Decimal = 0
            Dim PDis As Decimal = 0
            Dim PTaxpec As Decimal = 0
            Dim Servera() As String
            Dim RateC As Decimal = 0
            Dim mTax As Decimal = 1
            Dim tax As Decimal = 0
            Dim Dis As Decimal = 0
            Dim PPLess As Decimal = 0
            Dim SchLess As Decimal = 0
            Dim PPNetValue As Decimal = 0
            Dim TotalPur As Decimal = 0
            Dim vString As String = ""
            Dim ProfitValue As Decimal = 0
            Dim MarginValue As Decimal = 0
            Dim FocusedRow As Integer = GridViewGRN.FocusedRowHandle
            For Each Row As DataRow In Me.dtGRN.Rows
                ' Per-row results are reset here, but tax, Dis, SchLess and mTax are not, so they
                ' carry over from the previous row until overwritten.
                PPLess = 0 : PPNetValue = 0 : RateC = 0
                ' Only rows with a positive M_TRID are recalculated; every row still gets its
                ' margin recomputed below.
                If Row("M_TRID") > 0 Then
                    TaxType = Row("TaxType")
                    PRate = Row("PRate")
                    Quantity = Row("Quantity")
                    SchDis = Row("SchDis")
                    PDis = Row("PDis")
                    PTaxpec = Row("PTaxpec")
                    ' A null Dozamt cell is stored as "0.00/0.00" text before it is split.
                    If Row("Dozamt") Is DBNull.Value Then Row("Dozamt") = "0.00/0.00" : vString = Row("Dozamt") Else vString = "0.00/0.00"
                    ' Returns arrive as negative quantities; all amounts below use the absolute
                    ' quantity.
                    If Quantity < 0 Then Quantity = -Quantity
                    ' The text is read as "rate/pack". The part before the slash becomes RateC and
                    ' the first run of digits after it becomes the divisor, so "24.00/12" gives
                    ' PRate 2.00.
                    If vString.Contains("/") Then
                        Servera = vString.Split("/"c)
                        If Servera.Count > 1 Then
                            RateC = CType(Servera.GetValue(0), Decimal)
                            Dim regEx As New Regex("\d+")
                            Dim mch As Match = regEx.Match(CType(Servera.GetValue(1), String))
                            If mch.Success = True Then
                                mTax = CType(mch.Value, Decimal)
                                ' A zero divisor falls back to 1. mTax is declared outside the
                                ' loop, so a divisor found for one row stays in force for later
                                ' rows unless a new match replaces it.
                                If mTax <= 0 Then mTax = 1
                            End If
                            ' Only a positive pack rate overrides the row's PRate; otherwise the
                            ' stored rate stands.
                            If RateC > 0 Then
                                PRate = RateC / mTax
                                Row("PRate") = PRate
                            End If

                        End If
                    End If
                    ' Cash discount is always a per-unit percentage (AmtType 0, UnityType 1). For
                    ' example, PRate 200 at 5% gives PPLess 10, which is subtracted from the net
                    ' rate when the line total is formed.
                    If Me.Cashdiscountper > 0 Then
                        If Not DicountPerc(PRate, Quantity, Me.Cashdiscountper, 0, 1, 0, PPLess, ErrorMsg) Then Return False
                    End If


                    Dim tempValue As Decimal = 0
                    ' Both toggles on: tax is added first, then scheme and product discount are
                    ' taken from the taxed price. The final figure lands in PPNetValue only when
                    ' DisCal is on.
                    If barchkaftertaxdiscount.Checked And barchkaftertaxScheme.Checked = True Then
                        'sp1
                        tempValue = PRate
                        MCaluation.SetPPNetPrice(tempValue, 0, PTaxpec, TaxType, PPNetValue, MCaluation.RoundType.DefaultValue, tax)
                        If frmGRN3.Gridlayout.SchDisCal Then
                            If Not DicountPerc(PPNetValue, Quantity, SchDis, frmGRN3.Gridlayout.SchDis, frmGRN3.Gridlayout.SchUnity, tempValue, SchLess, ErrorMsg) Then Return False
                        Else
                            tempValue = PRate
                        End If
                        If frmGRN3.Gridlayout.DisCal Then
                            If Not DicountPerc(tempValue, Quantity, PDis, frmGRN3.Gridlayout.Dis, frmGRN3.Gridlayout.DisUnity, PPNetValue, Dis, ErrorMsg) Then Return False
                        End If

                    ElseIf barchkaftertaxdiscount.Checked And barchkaftertaxScheme.Checked = False Then
                        'sp2
                        If frmGRN3.Gridlayout.SchDisCal Then
                            If Not DicountPerc(PRate, Quantity, SchDis, frmGRN3.Gridlayout.SchDis, frmGRN3.Gridlayout.SchUnity, tempValue, SchLess, ErrorMsg) Then Return False
                        Else
                            tempValue = PRate
                        End If
                        MCaluation.SetPPNetPrice(tempValue, 0, PTaxpec, TaxType, PPNetValue, MCaluation.RoundType.DefaultValue, tax)
                        If frmGRN3.Gridlayout.DisCal Then
                            If Not DicountPerc(PPNetValue, Quantity, PDis, frmGRN3.Gridlayout.Dis, frmGRN3.Gridlayout.DisUnity, PPNetValue, Dis, ErrorMsg) Then Return False
                        End If
                    ElseIf barchkaftertaxdiscount.Checked = False And barchkaftertaxScheme.Checked = True Then

                        If frmGRN3.Gridlayout.DisCal Then
                            If Not DicountPerc(PRate, Quantity, PDis, frmGRN3.Gridlayout.Dis, frmGRN3.Gridlayout.DisUnity, tempValue, Dis, ErrorMsg) Then Return False
                        Else
                            tempValue = PRate
                        End If
                        MCaluation.SetPPNetPrice(tempValue, 0, PTaxpec, TaxType, PPNetValue, MCaluation.RoundType.DefaultValue, tax)
                        'sp6
                        If frmGRN3.Gridlayout.SchDisCal Then
                            If Not DicountPerc(PPNetValue, Quantity, SchDis, frmGRN3.Gridlayout.SchDis, frmGRN3.Gridlayout.SchUnity, tempValue, SchLess, ErrorMsg) Then Return False
                            PPNetValue = tempValue
                        End If
                    Else
                        If frmGRN3.Gridlayout.SchDisCal Then
                            If Not DicountPerc(PRate, Quantity, SchDis, frmGRN3.Gridlayout.SchDis, frmGRN3.Gridlayout.SchUnity, tempValue, SchLess, ErrorMsg) Then Return False
                        Else
                            tempValue = PRate
                        End If
                        If frmGRN3.Gridlayout.DisCal Then
                            If Not DicountPerc(tempValue, Quantity, PDis, frmGRN3.Gridlayout.Dis, frmGRN3.Gridlayout.DisUnity, tempValue, Dis, ErrorMsg) Then Return False
                        End If
                        MCaluation.SetPPNetPrice(tempValue, 0, PTaxpec, TaxType, PPNetValue, MCaluation.RoundType.DefaultValue, tax)
                    End If
                    Row("NetRate") = PPNetValue
                    ' For example, a net rate of 105, PPLess of 10 and quantity 4 give
                    ' TotalPurchase 380.00.
                    TotalPur = Math.Round((PPNetValue - PPLess) * Quantity, 2)
                    Row("TotalPurchase") = TotalPur
                    Row("Vatamt") = tax * Quantity
                    ' Cost spreads the paid total over paid plus free units, so 380 over 4 paid
                    ' and 1 free gives 76. A positive total implies a positive quantity, so the
                    ' divisor is non-zero as long as FreeQty is not negative.
                    If TotalPur > 0 Then
                        costprice = TotalPur / (Quantity + Row("FreeQty"))
                    Else
                        costprice = 0
                    End If
                    Row("CostPrice") = costprice

                    ' Gridlayout.Profit selects amount (1) or percentage (0) mode, as set by the
                    ' profit toggle.
                    If Not ProfitCal(frmGRN3.Gridlayout.Profit, costprice, Row("SalesRate"), ProfitValue, Errstr) Then Return False
                    Row("ProfitPer") = ProfitValue
                    MarginValue = 0
                    dtGRN.AcceptChanges()
                    ' Totals are refreshed after each recalculated row rather than once at the
                    ' end.
                    If Not Sumtot(Errstr) Then Return False
                End If


                ' A margin failure only shows a message box and the loop continues; it does not
                ' make CalView return False.
                If Not MarginVIewCalcuation(Row("MRPRate"), Row("PRate"), Row("NetRate"), Row("TotalPurchase"), Row("FreeQty"), Row("Quantity"), MarginValue, ErrorMsg) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Row("Margin") = MarginValue
                    Me.dtGRN.AcceptChanges()
                End If
            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Value holds, in order: rate, scheme value, discount value, tax percent, tax type and the
    ''' quantity passed to DicountPerc. The integer result is set only when caltype is 0.
    ''' </summary>
    Private Function BasicRateCalculation(ByVal Value() As Decimal, ByVal caltype As Integer, ByRef PPNetValue As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim PPRate As Decimal = CDec(Value(0))
            Dim Dis As Decimal = CDec(Value(1))
            Dim schdis As Decimal = CDec(Value(2))
            Dim tax As Decimal = CDec(Value(3))
            Dim taxtype As Integer = CInt(Value(4))
            Dim pdis As Decimal = CDec(Value(5))
            Dim PPdisL As Decimal = 0
            Dim SchdisL As Decimal = 0
            Dim tax1 As Decimal = 0
            Dim BalP As Decimal = 0
            ' Only the tax amount tax1 is used from this call; the net-price output goes to a
            ' literal.
            MCaluation.SetPPNetPrice(PPRate, 0, tax, taxtype, 0, MCaluation.RoundType.DefaultValue, tax1)
            ' If Value(5) is zero or negative, DicountPerc returns without setting anything, so
            ' both deductions stay 0.
            If frmGRN3.Gridlayout.SchDisCal Then
                If Not DicountPerc(PPRate, pdis, Dis, frmGRN3.Gridlayout.SchDis, frmGRN3.Gridlayout.SchUnity, 0, PPdisL, ErrorMsg) Then Return False
            End If
            If frmGRN3.Gridlayout.DisCal Then
                If Not DicountPerc(PPRate, pdis, schdis, frmGRN3.Gridlayout.Dis, frmGRN3.Gridlayout.DisUnity, 0, SchdisL, ErrorMsg) Then Return False
            End If
            If caltype = 0 Then
                ' For example, rate 100, deductions 10 and 5, and tax1 12 give 97. CInt rounds
                ' half to even, so 96.5 becomes 96.
                PPNetValue = CInt(PPRate - PPdisL - SchdisL + tax1)
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Switches profit entry between amount ("n2" mask, Profit = 1) and percentage ("P" mask,
    ''' Profit = 0), then recomputes the profit cells in the new mode.
    ''' </summary>
    Private Sub BarchkProfitAmt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarchkProfitAmt.ItemClick
        Try
            If BarchkProfitAmt.Checked = True Then
                RepositoryItemTextEditProfit.Mask.EditMask = "n2"
                frmGRN3.Gridlayout.Profit = 1
            ElseIf BarchkProfitAmt.Checked = False Then
                RepositoryItemTextEditProfit.Mask.EditMask = "P"
                frmGRN3.Gridlayout.Profit = 0
            End If
            If Not ProfitCellValue(Errstr) Then DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewGRN.KeyDown
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Column header menus get the discount and scheme submenus plus layout commands; captions are
    ''' reassigned each time the menu opens.
    ''' </summary>
    Private Sub GridView2_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewGRN.PopupMenuShowing
        Try
            If e.MenuType = GridMenuType.Column Then
                SubMenuDiscount.BeginGroup = True
                e.Menu.Items.Add(SubMenuDiscount)
                _MenuDisPec.Caption = "Amount"
                _MenuDisSingle.Caption = "Unity"
                _Menudiscal.Caption = "Not Applied"
                e.Menu.Items.Add(SubMenuScheme)
                _MenuSchPec.Caption = "Amount"
                _MenuSchDisSingle.Caption = "Unity"
                _MenuSchDiscal.Caption = "Not Applied"


                _MenuRecentData.BeginGroup = True
                _MenuRecentData.Caption = "Recent Data"
                e.Menu.Items.Add(_MenuRecentData)
                _MenuSaveLayout.Caption = "Save Layout"
                e.Menu.Items.Add(_MenuSaveLayout)
            Else
                btnAll.Caption = "Selected AllRecord"
                e.Menu.Items.Add(btnAll)
                btnUnAll.Caption = "UnSelected AllRecord"
                e.Menu.Items.Add(btnUnAll)
                btnSelectAll.BeginGroup = True
                btnSelectAll.Caption = "Selected Record"
                e.Menu.Items.Add(btnSelectAll)
                btnSelectUnAll.Caption = "UnSelected Record"
                e.Menu.Items.Add(btnSelectUnAll)

            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' PR is the unit price, Value the discount, AmtType 0 for percent and otherwise amount, and
    ''' UnityType 0 when Value covers the whole quantity and 1 when it is per unit. RValue receives
    ''' the per-unit deduction and ReturnValue the reduced price.
    ''' </summary>
    Private Function DicountPerc(ByVal PR As Decimal, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal AmtType As Integer, ByVal UnityType As Integer, ByRef ReturnValue As Decimal, ByRef RValue As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            Dim Perc As Decimal = 0
            ' With no positive quantity, both outputs keep whatever the caller passed in.
            If Qty <= 0 Then Return True
            If UnityType = 0 Then
                If AmtType = 0 Then
                    ' Whole-quantity percent is divided by quantity. For example, Value 20 and Qty
                    ' 4 give 5%, so PR 200 yields RValue 10 and ReturnValue 190.
                    Perc = Value / Qty
                    RValue = (PR / 100) * Perc
                    ReturnValue = PR - ((PR / 100) * Perc)
                Else
                    RValue = (Value / Qty)
                    ReturnValue = PR - (Value / Qty)
                End If
            ElseIf UnityType = 1 Then
                If AmtType = 0 Then
                    Perc = Value
                    RValue = (PR / 100) * Perc
                    ReturnValue = PR - ((PR / 100) * Perc)
                Else
                    RValue = (Value)
                    ReturnValue = PR - Value
                End If

            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


End Class
