' Ribbon handlers for the main MDI window, plus its load and closing logic. Most handlers set a
' caption and open a form with ShowDialog, which blocks the ribbon until that form closes. The
' menu rights, product master, purchase entry and POS settings handlers instead set MdiParent and
' call Show, so those forms open as non-modal children inside this window. Load runs a chain of
' setup routines and reports each failure through the shared Description string. Closing asks for
' confirmation, saves the skin, calls a backup procedure and then ends the process.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' MdiParent is set before Show so the rights form opens as a child inside this window rather
    ''' than as a separate top-level window.
    ''' </summary>
    Private Sub bbtnMenuRights_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnMenuRights.ItemClick
        Try
            frmUserRights.MdiParent = Me
            frmUserRights.Text = "Stafff Menu Rights"
            frmUserRights.Show()
        Catch ex As Exception
            ' Version serves as the caption of every message box in this file and as the window
            ' title set in Load.
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MDIForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt offers only Yes and No, and any answer other than Yes cancels the close.
        Dim b As Boolean = XtraMessageBox.Show("Are you to Exit?", Version, MessageBoxButtons.YesNo) = DialogResult.Yes
        If b = True Then
            ' The current skin name is written and saved explicitly, because End below stops the
            ' process before any later chance to save.
            My.Settings.ApplicationSkinName = UserLookAndFeel.Default.SkinName
            My.Settings.Save()
            ' In VB the bound in aryPara(2) is the upper index, so the array holds three
            ' parameters, at indices 0 to 2.
            Dim aryPara(2) As SqlParameter
            aryPara(0) = New SqlParameter("@databaseName", "MbillingV23")
            aryPara(1) = New SqlParameter("@backupType", "F")
            ' The path is built by plain concatenation, so _appPath must already end with a
            ' separator; an application path ending in a backslash gives that path followed by
            ' BackUp\.
            aryPara(2) = New SqlParameter("@backupLocation", M_Details._appPath & "BackUp\")
            ' Both branches are empty, so End runs whether the stored procedure reports success or
            ' not. End terminates the process at once without raising further closing events.
            If dbcls._ExecuteNonQuery("sp_BackupDatabases", aryPara) Then
            Else

            End If
            End
        Else
            ' Cancelling the event keeps the main window, and with it the application, open.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Opens as a modal dialog, so the ribbon is blocked until it closes. Any exception while
    ''' opening is shown in a message box.
    ''' </summary>
    Private Sub bbtnCountry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnCountry.ItemClick
        Try
            frmCountry.Text = "Country"
            frmCountry.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnstate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnstate.ItemClick
        Try
            frmState.Text = "State"
            frmState.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnlocation_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnlocation.ItemClick
        Try
            ' frmRoute is captioned Location; the separate LocationMaster form, captioned Location
            ' Master, is opened by bbtnlocationmaster.
            frmRoute.Text = "Location"
            frmRoute.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The method name differs from the item it handles; the Handles clause, not the name, binds it
    ''' to barbtnunitmaster.
    ''' </summary>
    Private Sub bbtnUnitmaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnunitmaster.ItemClick
        Try
            UnitMaster.Text = "Unit Master"
            UnitMaster.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtntaxmaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtntaxmaster.ItemClick
        Try
            frmM_Taxmaster.Text = "Tax Master"
            frmM_Taxmaster.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnlocationmaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnlocationMaster.ItemClick
        Try
            LocationMaster.Text = "Location Master"
            LocationMaster.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub bbtnCompany_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarCompanyProfile.ItemClick
        Try
            frmCompanyprofile.Text = "Company Master"
            frmCompanyprofile.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnbrandmaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnbrand.ItemClick
        Try
            BrandName.Text = "Brand Master"
            BrandName.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnCategory_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtncategory.ItemClick
        Try
            Category.Text = "Category Master"
            Category.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnCustomerProfile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnCustomerProfile.ItemClick
        Try
            frmCustomerProfile.Text = "Customer Master"
            frmCustomerProfile.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnSuppiler_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnSuppiler.ItemClick
        Try
            frmSupplierProfile.Text = "Supplier Master"
            frmSupplierProfile.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other master forms, the product master is shown non-modally as an MDI child, so
    ''' the ribbon stays usable while it is open.
    ''' </summary>
    Private Sub bMaterialMaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnmaterialmaster.ItemClick
        Try
            MaterialMaster.MdiParent = Me
            MaterialMaster.Text = "Product Master"
            MaterialMaster.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bbtnCustomerPoints_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtncustomerpoint.ItemClick
        Try
            frmCustomerPlan.Text = "Customer Point"
            frmCustomerPlan.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The caption says Purchase Bill Settings even though the item is barbtnbillnosettings.
    ''' </summary>
    Private Sub bbtnPurchaseSetting_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnbillnosettings.ItemClick
        Try
            BillNoSettings.Text = "Purchase Bill Settings"
            BillNoSettings.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Caption and MdiParent are both set before Show, so their order relative to each other does
    ''' not matter.
    ''' </summary>
    Private Sub bbtnPurchase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnPurchase.ItemClick
        Try
            frmGRN2.Text = "Purchase Entry"
            frmGRN2.MdiParent = Me
            frmGRN2.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try block here, so an exception while opening the dialog leaves the handler
    ''' instead of appearing in the usual message box.
    ''' </summary>
    Private Sub BarbtnBillcounter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarbtnBillcounter.ItemClick
        frmbillcounter.ShowDialog()
    End Sub

    ''' <summary>
    ''' This opens an MDI child without setting a caption and, like the bill counter handler,
    ''' without exception handling.
    ''' </summary>
    Private Sub btnPOSSetting_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPOSSetting.ItemClick
        frmPOSSettings.MdiParent = Me
        frmPOSSettings.Show()
    End Sub

    ''' <summary>
    ''' The setup steps run in a fixed order, and a failure in one is reported without stopping the
    ''' later steps, except where noted below.
    ''' </summary>
    Private Sub MDIForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim Description As String = String.Empty
            Me.Text = Version
            ' The POS settings and user rights reads run only if the pay mode step returns True.
            ' Each failure shows whatever the Description variable holds after that call.
            If dtpaymodecreation(Description) = False Then
                XtraMessageBox.Show(Description, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Both leading arguments are passed as Nothing; only Description is used for
                ' reporting.
                If ReadPOSSettings(Nothing, Nothing, Description) = False Then
                    XtraMessageBox.Show("ReadPOSSettings" & Environment.NewLine & Description, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Rights are read for the logged-in user held in G_UserID.
                If Not dbcls.POSUserRightsReading(G_UserID, Description) Then
                    XtraMessageBox.Show(Description, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
            ' tax is passed to TableCreate, but its value is not read again in this method.
            Dim tax As String = ""
            ' TableCreate and RightMenu run whether or not the earlier steps failed. Their
            ' failures raise non-blocking alerts using the first image of ImageCollection1 rather
            ' than modal boxes.
            If TableCreate(tax) = False Then
                AlertControl1.Show(Me, Version, "Calc Setting is Corrupted Please Set Again", ImageCollection1.Images(0))
            End If
            ' Description is reused, so it may still hold text from an earlier call when passed
            ' here.
            If RightMenu(Description) = False Then
                AlertControl1.Show(Me, Version, "Menu Rights Setting is Corrupted Please Set Again", ImageCollection1.Images(0))
            End If

        Catch ex As Exception
            ' An exception in any step skips every later step, and only its message is shown.
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
