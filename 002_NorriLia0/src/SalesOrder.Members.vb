Imports DevExpress.XtraEditors

Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the bill lines (dtPOS) and the free items (dtfree) and binds the lines to the bill
    ''' grid. NewBillclear sets both to Nothing first, so each bill starts with empty tables. The
    ''' first 28 columns are filled by position from AddMaterial's Rows.Add, so their order must
    ''' stay as it is. Sale builds the same columns, because both screens read and write the
    ''' same hold and recent-data files. Returns False if any step throws.
    ''' </summary>
    Private Function Tablecreation() As Boolean
        Try
            If dtPOS Is Nothing Then
                dtPOS = PosTables.BillLines()
                GridControlBilling.DataSource = dtPOS
            End If

            If dtfree Is Nothing Then
                dtfree = PosTables.FreeItems()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the held-bill tables that HoldbillRead fills from Reports\HoldMaster.xml and
    ''' Reports\Hold.xml. dtholdM has one row per held bill, added by billHold as (NetAmount,
    ''' CUSID), with ID numbered from 1 because HoldID 0 means no held bill. dthold holds the lines
    ''' of every held bill: the bill line columns plus the ID of the bill they belong to.
    ''' </summary>
    Private Function CreateTable2Hold(ByRef ErrorMsg As String) As Boolean
        Try
            If dtPOS Is Nothing Then Tablecreation()
            dthold = dtPOS.Clone()
            dthold.TableName = "Hold"
            dthold.Columns.Add("ID", GetType(Integer)).DefaultValue = 0

            dtholdM = PosTables.HeldBills()
            GridControlHold.DataSource = dtholdM
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the Round Off item when the POS settings round the bill.
    ''' </summary>
    Private Function SetRoundOff(ByRef ErrorMsg As String) As Boolean
        Try
            barchkRoundOff.Checked = (MGeneral.POSSettings.RoundOff = RoundingType.Yes)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Puts the lines SalesGrandtotal last wrote to Reports\POSRecentData.xml back on the bill in
    ''' place of the current lines, and recalculates the totals.
    ''' </summary>
    Private Sub RecentData()
        Try
            Dim path As String = MGeneral.AppPath & "\Reports\POSRecentData.xml"
            If Not IO.File.Exists(path) Then
                AlertControlPOSGift.Show(Me, caption, "No Recent Data Found.", ImageCollectionGift.Images(0))
                Exit Sub
            End If
            dtPOS.Rows.Clear()
            dtPOS.ReadXml(path)
            dtPOS.AcceptChanges()
            If Not SalesGrandtotal(Errstr) Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmbMaterialSearch.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A line with a negative quantity is a sales return. type is "SS" when the bill has none and
    ''' "SR" when it has any; amt is the value returned, as a positive amount.
    ''' </summary>
    Private Sub ReturnStatus(ByRef amt As Decimal, ByRef type As String)
        amt = 0
        type = "SS"
        For Each dr As DataRow In dtPOS.Rows
            If MCaluation.ConvertDecimal(dr("Quantity")) < 0 Then
                amt = amt + Math.Abs(MCaluation.ConvertDecimal(dr("TotalSales")))
                type = "SR"
            End If
        Next
    End Sub

    Private Function CustomerPoleOpen(ByRef ErrorMsg As String) As Boolean
        Return PosTables.CustomerPoleOpen(SerialPortCustomerPole, ErrorMsg)
    End Function

    Private Function SetCustomerPole(ByVal line1 As String, ByVal line2 As String, ByRef ErrorMsg As String) As Boolean
        Return PosTables.SetCustomerPole(SerialPortCustomerPole, line1, line2, ErrorMsg)
    End Function

    Private Sub CustomerPoleClose(ByRef ErrorMsg As String)
        PosTables.CustomerPoleClose(SerialPortCustomerPole, ErrorMsg)
    End Sub

    ''' <summary>
    ''' Weighs the newest bill line (row 0, as Delete Item takes it): the scale's serial port gives
    ''' the weight when COMSettings starts the scale automatically ("A"), otherwise it is typed in
    ''' frmQuantity. The weight becomes the line's quantity. The item is a one-shot: it is cleared
    ''' again once the weight is taken, and the scale's port is closed.
    ''' </summary>
    Private Sub BarChkWeighing_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarChkWeighing.ItemClick
        Try
            If Not BarChkWeighing.Checked Then Exit Sub
            If GridViewPOS.RowCount = 0 Then
                AlertControlPOSGift.Show(Me, caption, "Kindly Check the Bill", ImageCollectionGift.Images(0))
                Exit Sub
            End If
            GridViewPOS.FocusedRowHandle = 0
            readqty = 0
            If dtCOM.Rows.Count > 0 AndAlso dtCOM.Columns.Contains("Startup") AndAlso dtCOM.Rows(0).Item("Startup") = "A" Then
                If Not SerialPortWeight.IsOpen Then
                    SerialPortWeight.PortName = dtCOM.Rows(0).Item("WeightPort")
                    SerialPortWeight.ReadTimeout = 2000
                    SerialPortWeight.Open()
                End If
                ' The scale sends the weight as a line of text, e.g. "1.250".
                readqty = Val(SerialPortWeight.ReadLine())
            Else
                frmQuantity.ShowDialog(GridViewPOS.GetFocusedRowCellValue("Unit") <> "NO")
                If frmQuantity.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
                readqty = MGeneral.G_Qty
            End If
            If readqty <= 0 Then
                XtraMessageBox.Show("Please Check the Quantity", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            GridViewPOS.SetFocusedRowCellValue("Quantity", readqty)
            If Not SalesGrandtotal(Errstr) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Qtytot = GetQtyTot()
            cmbMaterialSearch.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SerialPortWeight.IsOpen Then SerialPortWeight.Close()
            BarChkWeighing.Checked = False
        End Try
    End Sub

    ''' <summary>
    ''' Manual rate: a double-clicked line's rate (before its discount and tax) and quantity are
    ''' changed in frmmanualRate, which shows its cost price. Needs the Manual Rate right.
    ''' </summary>
    Private Sub GridViewPOS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewPOS.DoubleClick
        Try
            If GridViewPOS.RowCount = 0 OrElse GridViewPOS.FocusedRowHandle < 0 Then Exit Sub
            If MGeneral.POSUserRights.ManualRate = 0 Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            frmmanualRate.ShowDialog(GridViewPOS.GetFocusedRowCellValue("CostPrice"), GridViewPOS.GetFocusedRowCellValue("Rate"), GridViewPOS.GetFocusedRowCellValue("Quantity"))
            If frmmanualRate.DialogResult = Windows.Forms.DialogResult.OK Then
                If MCaluation.ConvertDecimal(frmmanualRate.txtQuantity.EditValue) = 0 Then
                    XtraMessageBox.Show("Please Check the Quantity", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                GridViewPOS.SetFocusedRowCellValue("Rate", MCaluation.ConvertDecimal(frmmanualRate.txtSalesRate.EditValue))
                GridViewPOS.SetFocusedRowCellValue("Quantity", MCaluation.ConvertDecimal(frmmanualRate.txtQuantity.EditValue))
                If Not SalesGrandtotal(Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Qtytot = GetQtyTot()
            End If
            cmbMaterialSearch.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in a line's quantity cell takes the quantity typed and works the totals out again.
    ''' </summary>
    Private Sub RepositoryItemTextEditQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditQty.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridViewPOS.CloseEditor()
                If Not SalesGrandtotal(Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Qtytot = GetQtyTot()
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in a line's rate cell takes the rate typed as the line's rate before its discount and
    ''' tax, as a scanned item's rate is, and works the totals out again.
    ''' </summary>
    Private Sub RepositoryItemTextEditSalesRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditSalesRate.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridViewPOS.CloseEditor()
                GridViewPOS.SetFocusedRowCellValue("Rate", GridViewPOS.GetFocusedRowCellValue("SalesRate"))
                If Not SalesGrandtotal(Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Product code vs name: checked, a typed code is looked up by the item's short name (Load
    ''' sets the item from the POS settings); the choice is kept in the POS settings.
    ''' </summary>
    Private Sub barbtnProductvsName_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnProductvsName.CheckedChanged
        Try
            POSSettings.ProductCodeVSName = If(barbtnProductvsName.Checked, 1, 0)
            If UpdateTablePOSSettings(POSSettingsdt, "ProductCodeVSName", POSSettings.ProductCodeVSName, Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Round off (SetRoundOff checks it from the POS settings): the choice is kept in the POS
    ''' settings and the bill's totals are worked out again.
    ''' </summary>
    Private Sub barchkRoundOff_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkRoundOff.CheckedChanged
        Try
            POSSettings.RoundOff = If(barchkRoundOff.Checked, RoundingType.Yes, RoundingType.No)
            If UpdateTablePOSSettings(POSSettingsdt, "RoundOff", CInt(POSSettings.RoundOff), Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Load checks the item before the bill's table exists.
            If dtPOS IsNot Nothing AndAlso dtPOS.Rows.Count > 0 Then
                If Not SalesGrandtotal(Errstr) Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Show double price: the line's rate before its discount and tax is shown beside the price
    ''' charged; the choice is kept in the POS settings.
    ''' </summary>
    Private Sub barchkShowDoubleMRP_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkShowDoubleMRP.CheckedChanged
        Try
            POSSettings.ShowDoubleMRP = If(barchkShowDoubleMRP.Checked, 1, 0)
            GridColumn7Rate.Visible = barchkShowDoubleMRP.Checked
            If UpdateTablePOSSettings(POSSettingsdt, "ShowDoubleMRP", POSSettings.ShowDoubleMRP, Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sales type: as Load reads it, checked is account type 0 and unchecked type 1. The type
    ''' is what the quotation is saved with, and it is kept in the POS settings.
    ''' </summary>
    Private Sub barchkaccounttype_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkaccounttype.CheckedChanged
        Try
            POSSettings.AccountType = If(barchkaccounttype.Checked, 0, 1)
            If UpdateTablePOSSettings(POSSettingsdt, "AccountType", POSSettings.AccountType, Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click on the sales type shows the type chosen as Load does: the caption and, for
    ''' account type 0, the green bill area.
    ''' </summary>
    Private Sub barchkaccounttype_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkaccounttype.ItemClick
        Try
            If barchkaccounttype.Checked = True Then
                lblsalesacct.Text = "   Sales Order    "
                LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(&H0, &H5C, &H0)
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green
            Else
                lblsalesacct.Text = "   Sales Order     "
                lblsalesacct.BackColor = Nothing
                LayoutControlGroup1.AppearanceGroup.BackColor = DefaultBackColor
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Control.DefaultBackColor
            End If
            cmbMaterialSearch.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Customer pole on or off (checked is Startup 0, as Load reads it). Switched on, the display
    ''' is greeted as a new bill greets it, and a display that can't be opened is reported. Switched
    ''' off, its port is closed.
    ''' </summary>
    Private Sub barchkcustomerpole_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkcustomerpole.ItemClick
        Try
            CustomerDisplaySettings.Startup = If(barchkcustomerpole.Checked, 0, 1)
            If barchkcustomerpole.Checked Then
                If CustomerPoleOpen(Errstr) Then
                    SetCustomerPole("Welcome Sample Store", "Thank You!", Errstr)
                    CustomerPoleClose(ErrMsg)
                Else
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                End If
            Else
                CustomerPoleClose(ErrMsg)
            End If
            cmbMaterialSearch.Focus()
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, caption, ex.Message, ImageCollectionGift.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' The cash discount typed as a percentage of the bill total: it becomes the discount amount,
    ''' which DiscountAmount applies as it does for an amount typed in its own box.
    ''' </summary>
    Private Sub txtdicountperc_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdicountperc.EditValueChanged
        Try
            distxtper = MCaluation.ConvertDecimal(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue)
            Dim discountamt As Decimal = 0
            If Not MCaluation.CalPercentage(MCaluation.ConvertDecimal(VGridControl1.GetCellValue(editorRowTotalBillAmt, 7)), distxtper, discountamt, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.W2, Errstr) _
                OrElse Not DiscountAmount(Errstr, discountamt) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
