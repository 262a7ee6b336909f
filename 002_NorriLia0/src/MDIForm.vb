' Declares the designer-wired fields of the main ribbon form: bar buttons, ribbon page groups,
' layout separators and labels, a timer and a static bar item. It also holds a per-instance
' event-log helper and an error-message string, releases designer components on dispose, and
' supplies the Shared Main entry point. Main applies application-wide rendering settings, then
' starts the message loop on LoginScreen.
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports MyPOSClientLayer.UserClass
Imports System.Drawing
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these fields.
    ''' Assigning a new object to a field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents btnchangepwd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator8 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator9 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents barbtnMigrate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnshiftclose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnDualScreen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnBackup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnResend As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnGRN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnSalesMasterRpt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnsalesreport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnSalessummary As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarbtnProfit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barpaymodereport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtnoveralldayend As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnCutomerbill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarbtnStockRpt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtnOverallStock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnPurchaseDetailsreport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnageingstock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtncreadisales As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarBtnMaterialLabel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarbtnBarcodeDesigner As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update these
    ''' controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents barusername As DevExpress.XtraBars.BarStaticItem

#Region "Connection Class"
    ''' <summary>
    ''' These are instance fields, so each MDIForm gets its own eventlogs object and its own
    ''' ErrorMsg value.
    ''' </summary>
    Private eLog As New eventlogs
    Private ErrorMsg As String
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from a finalizer, and managed components must not
        ' be touched then. components stays Nothing when the designer added nothing that needs a
        ' container, which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in both cases, so the base RibbonForm always releases its own resources and
        ' window handle.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Main is Shared, so it runs before any form instance exists.
    ''' </summary>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        ' This must run before the first window is created, or it throws
        ' InvalidOperationException. False selects GDI-based TextRenderer drawing for controls
        ' that support it.
        Application.SetCompatibleTextRenderingDefault(False)
        ' Run shows the login window and runs the message loop on the calling thread. A login
        ' hides it and shows MDIForm, whose closing ends the application. The form's constructor
        ' runs here, after the two settings above.
        Application.Run(LoginScreen)
    End Sub
End Class
