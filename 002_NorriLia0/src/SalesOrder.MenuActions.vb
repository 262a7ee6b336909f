' Connects the sales order form's menu bar items and a few buttons to other forms and to small
' input actions. Most handlers open another form with ShowDialog, so the order form waits until
' that form closes. The print design form and Properities open with Show instead, which leaves the
' order form usable. Each handler runs inside a Try block whose Catch is empty, so an exception
' while opening a form ends the handler silently. Only the cash drawer handler checks a dialog
' result before it acts.
Imports NorriLia._0.MGeneral
Imports System
Imports DevExpress.XtraEditors
Imports System.Data
Imports DevExpress.XtraBars

Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub SetTextCallback(ByVal text As String)

    ''' <summary>
    ''' MaterialMaster opens modally, so nothing else on the order form responds until it is closed.
    ''' </summary>
    Private Sub barbtnproductcreate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnproductcreate.ItemClick
        Try
            MaterialMaster.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnsupplier_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsupplier.ItemClick
        Try
            frmSupplierProfile.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnPurchase_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPurchase.ItemClick

        Try
            frmstockpriceupdate.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub barLedgerReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barLedgerReport.ItemClick
        Try

            frmLedgerReport.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnManualQuantity_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnManualQuantity.CheckedChanged
        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCheckManualRate_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCheckManualRate.CheckedChanged

    End Sub

    Private Sub btnflashcardgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnflashcardgo.Click
        Try

            ' Show returns at once rather than waiting like ShowDialog, which lets the next line
            ' put focus back in cmbMaterialSearch while Properities stays open beside the order
            ' form.
            Properities.Show()
            cmbMaterialSearch.Select()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnsalesman_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsalesman.ItemClick

    End Sub

    Private Sub barbtnCashDrawer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnCashDrawer.ItemClick
        Try
            ' The mode value is handed to frmAdminPass, and the DialogResult read on the next line
            ' is whatever that form set when it closed.
            frmAdminPass.ShowDialog(AdminPassMode.CashDrawer)
            ' Only an OK result opens the drawer through _cashDrawOpen; any other result, such as
            ' cancelling, leaves the handler without touching the drawer.
            If frmAdminPass.DialogResult = Windows.Forms.DialogResult.OK Then
                _cashDrawOpen.OpenCashdrawer(True)
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LayoutControlItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LayoutControlItem8.Click
        Try
            ' Clicking this layout item empties the material search text so a new search can be
            ' typed.
            cmbMaterialSearch.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCustomer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCustomer.ItemClick
        Try
            frmCustomerProfile.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPoledisplaysetting_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPoledisplaysetting.ItemClick
        Try
            frmcustomerpole.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtMqty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMqty.KeyDown
        Try
            ' Enter in the quantity box moves focus to txtsearch2, so a quantity can be confirmed
            ' and the next search started from the keyboard alone.
            If e.KeyCode = Keys.Enter Then
                txtsearch2.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnPrintDesign_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPrintDesign.ItemClick
        Try
            ' The design form is opened without blocking, so it and the order form can be used at
            ' the same time.
            frmReportDesign.Show()
        Catch ex As Exception

        End Try
    End Sub

End Class
