' Serves the main ribbon form's backstage settings and its menu buttons. Selecting the Settings
' tab reloads the location and company lists, then restores the saved location, company and
' purchase pay mode from G_LID, G_COID and the Admsettingsdt settings table. Changing the location
' or pay mode writes the new value back through UpdateTable, and the pay mode also updates
' AppSettings. The same settings are read and written by several handlers, so setting an editor's
' EditValue in code fires its change handler and saves again. Other handlers change the staff
' password, run the day-close check and print, show a second-screen form, back up the database,
' and open report and entry forms as MDI children.
Imports NorriLia._0.MGeneral

Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports DevExpress.XtraRichEdit
Imports System.Windows.Forms.DialogResult
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Fills the location list from the first table of the result and the company list from the
    ''' second, so both tables must come back in that order. Any exception is caught and shown
    ''' in a message box, leaving whatever was filled before it.
    ''' </summary>
    Private Sub LoadMethod()
        Try
            Dim ds As New DataSet
            ' The stored procedure takes no parameters, and its DataSet replaces the empty one
            ' created above.
            ds = dbcls._sqlDataAdapter("LoadBackStage", Nothing)
            ' Clearing first keeps repeated selections of the Settings tab from adding each
            ' location again.
            ImageComboBoxEditLocation.Properties.Items.Clear()
            For Each r As DataRow In ds.Tables(0).Rows
                Dim item As New DevExpress.XtraEditors.Controls.ImageComboBoxItem()
                item.Description = r("LocationName")
                item.Value = (r("LID"))
                ' A row whose LocationType is "SH" gets image 0; any other type, for example "XY",
                ' gets image 1.
                If r("LocationType") = "SH" Then
                    item.ImageIndex = 0
                Else
                    item.ImageIndex = 1
                End If

                ImageComboBoxEditLocation.Properties.Items.Add(item)
            Next


            ' The company list is bound straight to the second table rather than copied into items
            ' as the locations are.
            cmbCompanyProfile.Properties.DataSource = ds.Tables(1)

            ' The first settings row whose Caption is "PPaymode" gives the pay mode, and "CA" is
            ' the default when there is none. Assigning a different value fires
            ' RGPaymode_EditValueChanged, which saves it and sets PurchaseDefaultPaymode.
            If Admsettingsdt IsNot Nothing Then
                Dim querySettings = From row In Admsettingsdt Where row("Caption") = "PPaymode"
                If querySettings.Any Then
                    RGPaymode.EditValue = querySettings(0)("Value")
                Else
                    RGPaymode.EditValue = "CA"
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handles TabItemSettings, and the check below limits the work to the moment the tab becomes
    ''' selected, not when it is left.
    ''' </summary>
    Private Sub BackstageViewControl1_SelectedTabChanged(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles TabItemSettings.SelectedChanged
        If TabItemSettings.Selected Then
            ' The lists must be filled first so that the location and company values assigned next
            ' have a matching item to show.
            LoadMethod()
            ' This assignment fires ImageComboBoxEditLocation_EditValueChanged, which writes the
            ' location back to G_LID and the settings table and updates the location caption.
            ImageComboBoxEditLocation.EditValue = G_LID
            cmbCompanyProfile.EditValue = G_COID
            ' Repeats the pay-mode lookup from LoadMethod, so the result only differs if
            ' Admsettingsdt changed in between.
            If Admsettingsdt IsNot Nothing Then
                Dim querySettings = From row In Admsettingsdt Where row("Caption") = "PPaymode"
                If querySettings.Any Then
                    RGPaymode.EditValue = querySettings(0)("Value")
                Else
                    RGPaymode.EditValue = "CA"
                End If
            End If

        End If
    End Sub

    Private Sub ImageComboBoxEditLocation_EditValueChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditLocation.EditValueChanged
        Try
            Dim ErrorMsg As String = String.Empty
            ' G_LID is updated before the save, so it holds the new location even when UpdateTable
            ' fails and its message is shown.
            G_LID = ImageComboBoxEditLocation.EditValue
            If UpdateTable(Admsettingsdt, "LID", ImageComboBoxEditLocation.EditValue, ErrorMsg) = False Then
                XtraMessageBox.Show(ErrorMsg, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Text is the Description of the chosen item, so the caption shows the location name
            ' rather than its LID.
            TxtLoactionName.Caption = ImageComboBoxEditLocation.Text
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmBackStage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Runs on the form's own Load and fires the location change handler, which saves the
            ' same value back.
            ImageComboBoxEditLocation.EditValue = G_LID

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RGPaymode_EditValueChanged(sender As Object, e As EventArgs) Handles RGPaymode.EditValueChanged
        Try
            Dim ErrorMsg As String = String.Empty
            ' Saved under "PPaymode", the Caption that LoadMethod and the Settings tab read back.
            If UpdateTable(Admsettingsdt, "PPaymode", RGPaymode.EditValue, ErrorMsg) = False Then
                XtraMessageBox.Show(ErrorMsg, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Only "CA" sets the purchase default flag to True; any other pay mode sets it to
            ' False.
            If RGPaymode.EditValue = "CA" Then
                MGeneral.AppSettings.PurchaseDefaultPaymode = True
            Else
                MGeneral.AppSettings.PurchaseDefaultPaymode = False
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnchangepwd_Click(sender As Object, e As EventArgs) Handles btnchangepwd.Click
        Try
            Dim Ds As New DataSet
            Dim Pwd As String = String.Empty
            ' An upper bound of 0 makes a one-element array for the single staff ID parameter.
            Dim SqlParameters(0) As SqlParameter
            SqlParameters(0) = New SqlParameter("@St_ID", G_StID)
            Ds = dbcls._sqlDataAdapter("GetStaffPWD", SqlParameters)
            ' With no matching staff row, Pwd stays an empty string and the dialog still opens
            ' with it.
            If Ds.Tables(0).Rows.Count > 0 Then
                Pwd = Ds.Tables(0).Rows(0).Item("St_Password")
            End If
            ' The stored password is handed to the change dialog.
            frmPasswordChg.ShowDialog(Pwd)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Forms named by class here are VB default instances, so a second click shows the same form
    ''' again until it is closed.
    ''' </summary>
    Private Sub barbtnMigrate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnMigrate.ItemClick
        frmMigrationMaster.MdiParent = Me
        frmMigrationMaster.Show()
    End Sub

    Private Sub barbtnshiftclose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnshiftclose.ItemClick
        Try
            ' The answer is stored in the form's DialogResult property, and only OK continues.
            DialogResult = XtraMessageBox.Show("Do you want to close day?", Version, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            If DialogResult = Windows.Forms.DialogResult.OK Then
                Dim Ds As New DataSet
                Dim SqlParameters(1) As SqlParameter
                ' The check runs in mode "Chk" with shift number 0. A shift print in mode "S"
                ' follows only when the first table returns rows, and the ErrorMsg used there is
                ' the one declared outside this method.
                SqlParameters(0) = New SqlParameter("@mode", "Chk")
                SqlParameters(1) = New SqlParameter("@shiftno", 0)
                Ds = dbcls._sqlDataAdapter("sp_dayclose", SqlParameters)
                If Ds.Tables(0).Rows.Count > 0 Then
                    Dim pm As New clsBillPrint()
                    If pm.ShiftPrint(Ds, ErrorMsg, "S") Then

                    End If
                End If
            Else

            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnDualScreen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnDualScreen.ItemClick
        Dim frm As New frmDualScreen
        Dim scrs As Screen() = Screen.AllScreens
        ' Nothing is shown with a single screen. Otherwise the form takes the bounds of the second
        ' screen.
        If scrs.Count > 1 Then
            Dim bnds As Rectangle = scrs(1).Bounds
            frm.SetBounds(bnds.X, bnds.Y, bnds.Width, bnds.Height)
            ' A manual start position keeps the bounds just set, so maximizing fills the second
            ' screen instead of the default screen.
            frm.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            bnds = scrs(0).Bounds
        End If
    End Sub

    Private Sub barbtnBackup_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnBackup.ItemClick
        Try
            ' Three parameters are passed: a fixed database name, backup type "F", and the
            ' application path as the target folder.
            Dim SqlParameters(2) As SqlParameter
            SqlParameters(0) = New SqlParameter("@databaseName", "MbillingV23")
            SqlParameters(1) = New SqlParameter("@backupType", "F")
            SqlParameters(2) = New SqlParameter("@backupLocation", M_Details._appPath)
            ' Both outcomes go to the error log, and the failure entry appends the class-level
            ' ErrorMsg. Exceptions are caught with no message or log entry.
            If dbcls._ExecuteNonQuery("sp_BackupDatabases", SqlParameters) = True Then
                eLog.WriteErroLog("Back Up Success")
            Else
                eLog.WriteErroLog("Back Up Not Success: " + ErrorMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnResend_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnResend.ItemClick
        frmResend.MdiParent = Me
        frmResend.Show()
    End Sub

    ''' <summary>
    ''' Handles barbtnGRN and opens frmGRN3 as a child of this form.
    ''' </summary>
    Private Sub barbtnpurchaseEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnGRN.ItemClick
        Try
            frmGRN3.MdiParent = Me
            frmGRN3.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BackstageViewTabItem2_SelectedChanged(sender As Object, e As BackstageViewItemEventArgs) Handles BackstageViewTabItem2.SelectedChanged

    End Sub

    ''' <summary>
    ''' Each report button below follows the same pattern: set this form as MdiParent, show the
    ''' default instance, and report any exception in a message box.
    ''' </summary>
    Private Sub barbtnSalesMasterRpt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnSalesMasterRpt.ItemClick
        Try
            frmSalesMasterrpt.MdiParent = Me
            frmSalesMasterrpt.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnsalesreport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnsalesreport.ItemClick
        Try
            frmSalesDetail_rpt.MdiParent = Me
            frmSalesDetail_rpt.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnSalessummary_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnSalessummary.ItemClick
        Try
            frmSalesstocksummarys.MdiParent = Me
            frmSalesstocksummarys.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarbtnProfit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarbtnProfit.ItemClick
        Try
            frmSalesProfitReport.MdiParent = Me
            frmSalesProfitReport.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barpaymodereport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barpaymodereport.ItemClick
        Try
            frmpaymode_rpt.MdiParent = Me
            frmpaymode_rpt.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The customer list and search button are enabled after Show, so the report opens ready for a
    ''' customer search.
    ''' </summary>
    Private Sub barbtnCutomerbill_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnCutomerbill.ItemClick
        Try
            frmCustomerSales_rpt.MdiParent = Me
            frmCustomerSales_rpt.Show()
            frmCustomerSales_rpt.cmbcustomerr.Enabled = True
            frmCustomerSales_rpt.barbtnsearch.Enabled = True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarbtnStockRpt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarbtnStockRpt.ItemClick
        Try
            frmStock_rpt.MdiParent = Me
            frmStock_rpt.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnOverallStock_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnOverallStock.ItemClick
        Try
            frmStockadm_rpt.MdiParent = Me
            frmStockadm_rpt.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnPurchaseDetailsreport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnPurchaseDetailsreport.ItemClick
        Try
            frmPurchaseReportDetail.MdiParent = Me
            frmPurchaseReportDetail.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Opens frmdeadstock from the ageing stock button.
    ''' </summary>
    Private Sub barbtnageingstock_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnageingstock.ItemClick
        Try
            frmdeadstock.MdiParent = Me
            frmdeadstock.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmcollectionpayment from the credit sales button.
    ''' </summary>
    Private Sub barbtncreadisales_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtncreadisales.ItemClick
        Try
            frmcollectionpayment.MdiParent = Me
            frmcollectionpayment.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Opens frmBarcodeMateriallabel as a child of this form.
    ''' </summary>
    Private Sub BarBtnMaterialLabel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnMaterialLabel.ItemClick
        Try
            frmBarcodeMateriallabel.MdiParent = Me
            frmBarcodeMateriallabel.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarbtnBarcodeDesigner_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarbtnBarcodeDesigner.ItemClick
        Try
            frmBarcodedesigner.MdiParent = Me
            frmBarcodedesigner.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick writes the current date and time into the caption. Any exception is ignored, so a
    ''' failure leaves the last time shown.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            txttimer.Caption = Now
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens frmCurrentOutstanding as a child of this form, reusing the default instance.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            frmCurrentOutstanding.MdiParent = Me
            frmCurrentOutstanding.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
