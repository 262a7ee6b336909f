' Controls the main window's ribbon: it turns menu buttons on or off by user rights, and its click
' handlers open the matching screens. RightMenu first disables every rights-controlled button,
' then loads the rights stored for the user in G_StID through the LoadMenuRights procedure, and
' enables the buttons whose menu names match. It reports failure through a Boolean result and a
' ByRef message rather than by throwing. The handlers open screens in one of three ways: as child
' windows inside this form, as modal dialogs, or as free-standing windows.
Imports DevExpress.XtraEditors
Imports System.Management
Imports System.IO.Ports

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Deny by default: returns True once every right row has been applied, or False with ErrorMsg
    ''' set if anything throws. ErrorMsg is left untouched on success, so the caller must test the
    ''' result. A failure partway through leaves the buttons not yet matched disabled, so the user
    ''' ends up with fewer rights, never more.
    ''' </summary>
    Private Function RightMenu(ByRef ErrorMsg As String) As Boolean
        Try
            ' Clearing everything first means a right removed since the last call does not stay
            ' enabled. Buttons missing from this list, such as btnJournalReport, are never changed
            ' here and keep whatever state they already had.
            Me.barbtnemployeeprofile.Enabled = False
            Me.barbtnemployeerights.Enabled = False
            Me.barbtnmaterialmaster.Enabled = False
            Me.barbtnLinkRetailProduct.Enabled = False
            Me.barbtnScanProduct.Enabled = False
            Me.barbtnunitmaster.Enabled = False
            Me.barbtnCustomerProfile.Enabled = False
            Me.barbtncustomerpoint.Enabled = False
            Me.barbtnlocationMaster.Enabled = False
            Me.btnBarCompanyProfile.Enabled = False
            Me.barbtncustomerpoint.Enabled = False
            Me.barbtncategory.Enabled = False
            Me.barbtnbrand.Enabled = False
            Me.barbtnbillnosettings.Enabled = False
            Me.BarbtnBarcodeDesigner.Enabled = False
            Me.barbtnPurchaseorder.Enabled = False
            Me.barbtnGRN.Enabled = False
            Me.barbtnPurchaseMasterrepot.Enabled = False
            Me.BarbtnStockRpt.Enabled = False
            Me.barbtnPurchaseDetailsreport.Enabled = False
            Me.btnPOSSetting.Enabled = False
            Me.barbtnpos.Enabled = False
            Me.barbtnSalesOrder.Enabled = False
            Me.barbtnLock.Enabled = False
            Me.barbtnSalesMasterRpt.Enabled = False
            Me.barbtnsalesreport.Enabled = False
            Me.barbtnSalessummary.Enabled = False
            Me.barbtncustomerpoint.Enabled = False
            Me.BarbtnTaxmaster.Enabled = False
            Me.barbtnLedgerEntry.Enabled = False
            Me.barbtnheadermaster.Enabled = False
            Me.barbtnLedgerReport.Enabled = False
            Me.barbtnDaybook.Enabled = False
            Me.barbtntrailbalance.Enabled = False
            Me.barbtncalcSettings.Enabled = False
            Me.BarbtnBillcounter.Enabled = False
            Me.BarBtnMaterialLabel.Enabled = False
            Me.barbtnStockTransfer.Enabled = False
            Me.barbtnPhyiscalStock.Enabled = False
            Me.barbtnOverallStock.Enabled = False
            Me.barbtnageingstock.Enabled = False
            Me.BarbtnProfit.Enabled = False
            Me.barpaymodereport.Enabled = False
            Me.barbtnPaymentReceipt.Enabled = False
            Me.barbtnCutomerbill.Enabled = False
            ' Holds the current row's menu name, lower-cased for the Select Case below.
            Dim str As String = String.Empty
            Dim dt As New DataSet
            Dim param(0) As SqlClient.SqlParameter
            ' The only parameter is the user id; the procedure decides which menu rows belong to
            ' that user.
            param(0) = New SqlClient.SqlParameter("@St_UserID", G_StID)
            ' Only the first table of the returned DataSet is read. If it has no rows, every
            ' button above stays disabled and the method still returns True.
            dt = dbcls._sqlDataAdapter("LoadMenuRights", param)
            For Each dtr As DataRow In dt.Tables(0).Rows
                ' Lower-casing makes the match case-insensitive, e.g. "Material Master" becomes
                ' "material master" and enables three buttons. Spaces are not trimmed, so "pos "
                ' with a trailing space matches no case.
                str = dtr("MenuName").ToString().ToLower()
                ' Names not listed fall through silently because there is no Case Else, so unknown
                ' rights are ignored rather than reported.
                Select Case str
                    Case "employee profile"
                        Me.barbtnemployeeprofile.Enabled = True
                    Case "employee rights"
                        Me.barbtnemployeerights.Enabled = True
                    ' Empty cases like this one match a known right but enable nothing, so holding
                    ' that right has no effect on this ribbon.
                    Case "employee designation"
                    Case "empolyee qualification"
                    ' One right covers the material master and both product screens that hang off
                    ' it.
                    Case "material master"
                        Me.barbtnmaterialmaster.Enabled = True
                        Me.barbtnLinkRetailProduct.Enabled = True
                        Me.barbtnScanProduct.Enabled = True
                    Case "unit master"
                        Me.barbtnunitmaster.Enabled = True
                    Case "supplier profile"
                    Case "customer profile"
                        Me.barbtnCustomerProfile.Enabled = True
                    Case "calc settings"
                        Me.barbtncalcSettings.Enabled = True
                    Case "location"
                        Me.barbtnlocationMaster.Enabled = True
                    Case "company profile"
                        Me.btnBarCompanyProfile.Enabled = True
                    Case "customer points"
                    Case "product name"
                    Case "category"
                        Me.barbtncategory.Enabled = True
                    Case "brand"
                        Me.barbtnbrand.Enabled = True
                    Case "manufacturer"
                    Case "department"
                    Case "barcode designer"
                        Me.BarbtnBarcodeDesigner.Enabled = True
                    Case "material label"
                        Me.BarBtnMaterialLabel.Enabled = True
                    ' Matches are exact strings, so "billno settings" and "sales billno settings"
                    ' are separate rights driving different buttons.
                    Case "billno settings"
                        Me.barbtnbillnosettings.Enabled = True
                    Case "purchase order"
                        Me.barbtnPurchaseorder.Enabled = True
                    Case "grn"
                        Me.barbtnGRN.Enabled = True
                    Case "packing"
                    Case "master report"
                        Me.barbtnPurchaseMasterrepot.Enabled = True
                    Case "stock report"
                        Me.BarbtnStockRpt.Enabled = True
                    Case "packing report"
                    Case "purchase summary"
                        Me.barbtnPurchaseDetailsreport.Enabled = True
                    Case "mapping"
                    ' Enables BarbtnBillcounter, not barbtnbillnosettings.
                    Case "sales billno settings"
                        Me.BarbtnBillcounter.Enabled = True
                    Case "pos settings"
                        Me.btnPOSSetting.Enabled = True
                    ' The single POS right unlocks the sale screen, the sales order screen and the
                    ' lock screen together.
                    Case "pos"
                        Me.barbtnpos.Enabled = True
                        Me.barbtnSalesOrder.Enabled = True
                        Me.barbtnLock.Enabled = True
                    Case "sales master report"
                        Me.barbtnSalesMasterRpt.Enabled = True
                    Case "sales report"
                        Me.barbtnsalesreport.Enabled = True
                    Case "sales summary"
                        Me.barbtnSalessummary.Enabled = True
                    ' Only the report right enables barbtncustomerpoint; the separate "customer
                    ' points" right above enables nothing.
                    Case "customer points report"
                        Me.barbtncustomerpoint.Enabled = True
                    Case "tax master"
                        Me.BarbtnTaxmaster.Enabled = True
                    Case "header master"
                        Me.barbtnheadermaster.Enabled = True
                    Case "ledger entry"
                        Me.barbtnLedgerEntry.Enabled = True
                    Case "ledger report"
                        Me.barbtnLedgerReport.Enabled = True
                    Case "day book"
                        Me.barbtnDaybook.Enabled = True
                    Case "trail balance"
                        Me.barbtntrailbalance.Enabled = True
                    Case "sms message"
                    Case "sms settings"
                    Case "language settings"
                    Case "margin master"
                    Case "stock transfer"
                        Me.barbtnStockTransfer.Enabled = True
                    Case "physical stock"
                        Me.barbtnPhyiscalStock.Enabled = True
                    Case "indent"
                    Case "indent approval"
                    Case "acknowledgement"
                    Case "overall stock"
                        Me.barbtnOverallStock.Enabled = True
                    Case "chronicle report"
                    Case "ageing stock"
                        Me.barbtnageingstock.Enabled = True
                    Case "free master"
                    Case "apply free"
                    Case "quantity wiserate"
                    Case "sales profit"
                        Me.BarbtnProfit.Enabled = True
                    Case "counter denomination"
                    Case "paymode report"
                        Me.barpaymodereport.Enabled = True
                    Case "receipt"
                        Me.barbtnPaymentReceipt.Enabled = True
                    Case "customer bill report"
                        Me.barbtnCutomerbill.Enabled = True
                    Case "purchase tax"
                    Case "sales tax"
                End Select
            Next
            ' Reached only after every row has been processed without an exception.
            Return True
        Catch ex As Exception
            ' Only the exception message is kept; the stack trace is discarded.
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shown modeless and without an MDI parent, so the POS login opens as its own window and
    ''' control returns at once.
    ''' </summary>
    Private Sub bbtnPosSales_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnpos.ItemClick
        POsLogIn.Show()
        'open pos login
    End Sub

    Private Sub barbtnSalesOrder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnSalesOrder.ItemClick
        ' The quotation screen opens on its own, as the POS sale screen does.
        SalesOrder.Show()
    End Sub

    ''' <summary>
    ''' Uses the default form instance and opens it outside the main window.
    ''' </summary>
    Private Sub barbtnLinkRetailProduct_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnLinkRetailProduct.ItemClick
        frmLinkRetailProduct.Show()
    End Sub

    ''' <summary>
    ''' Like the link screen, this opens modeless and outside the main window.
    ''' </summary>
    Private Sub barbtnScanProduct_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnScanProduct.ItemClick
        frmScanProduct.Show()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks this handler and the main window until the lock form closes.
    ''' </summary>
    Private Sub barbtnLock_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnLock.ItemClick
        ' The lock screen covers the main window until Log In (the POS login) or Log Out.
        frmlock.ShowDialog()
    End Sub

    ''' <summary>
    ''' Modal. An exception thrown while the dialog opens or runs is caught and shown in a message
    ''' box, with MGeneral.Version as the caption.
    ''' </summary>
    Private Sub barbtncalcSettings_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtncalcSettings.ItemClick
        Try
            frmSetting.ShowDialog()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MdiParent must be set before Show so the form opens inside the main window. Because the
    ''' default instance is reused, a second click goes to the same form instead of opening another
    ''' copy.
    ''' </summary>
    Private Sub barbtnStockTransfer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnStockTransfer.ItemClick
        Try
            frmStockTransfer.MdiParent = Me
            frmStockTransfer.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Opens frmPhysicalStock2 as the child window; the error handling is the same as for stock
    ''' transfer.
    ''' </summary>
    Private Sub barbtnPhyiscalStock_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPhyiscalStock.ItemClick
        Try
            frmPhysicalStock2.MdiParent = Me
            frmPhysicalStock2.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The receipt button opens frmSelectbill as a child window.
    ''' </summary>
    Private Sub barbtnPaymentReceipt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPaymentReceipt.ItemClick
        Try
            frmSelectbill.MdiParent = Me
            frmSelectbill.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opened as a child window; any error goes to a message box.
    ''' </summary>
    Private Sub barbtnPurchaseMasterrepot_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPurchaseMasterrepot.ItemClick
        Try
            frmrptPurchaseMaster.MdiParent = Me
            frmrptPurchaseMaster.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Modal, so the tax master must be closed before the main window can be used again.
    ''' </summary>
    Private Sub BarbtnTaxmaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarbtnTaxmaster.ItemClick
        Try
            frmM_Taxmaster.ShowDialog()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Modal, with the same error display as the tax master.
    ''' </summary>
    Private Sub barbtnheadermaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnheadermaster.ItemClick
        Try
            frmHeaderMaster.ShowDialog()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opened as a child window; errors go to a message box.
    ''' </summary>
    Private Sub barbtnLedgerEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnLedgerEntry.ItemClick
        Try
            frmLedgerEntry.MdiParent = Me
            frmLedgerEntry.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike its neighbours there is no Try, so an exception here escapes the event handler
    ''' instead of appearing in a message box.
    ''' </summary>
    Private Sub barbtnLedgerReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnLedgerReport.ItemClick
        frmLedgerReport.MdiParent = Me
        frmLedgerReport.Show()
    End Sub

    ''' <summary>
    ''' Also without a Try; the default DaybookReport instance becomes a child window.
    ''' </summary>
    Private Sub barbtnDaybook_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnDaybook.ItemClick
        DaybookReport.MdiParent = Me
        DaybookReport.Show()

    End Sub

    ''' <summary>
    ''' A new instance is created on each click, so several journal report windows can be open at
    ''' once, unlike the default instances used elsewhere.
    ''' </summary>
    Private Sub btnJournalReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnJournalReport.ItemClick
        Try
            Dim frm As New frmJournalRpt
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the ledger report: child window, no error handling.
    ''' </summary>
    Private Sub barbtntrailbalance_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtntrailbalance.ItemClick
        frmtrailbalance.MdiParent = Me
        frmtrailbalance.Show()
    End Sub

End Class
