Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MaterialMaster
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when Dispose is reached from the finalizer. Other managed objects may
        ' already be finalized then, so components is only touched when disposing is True. It is
        ' also Nothing when no designer component needed the container, hence the IsNot Nothing
        ' check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run on both paths, including the finalizer path, so the base form still
        ' releases its window handle. It comes last so the components above are disposed while the
        ' form still exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txtfixedrate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator8 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator9 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator10 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator11 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator12 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator13 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator15 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator16 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator18 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator19 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator21 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator22 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator23 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator24 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator28 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator29 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnclear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator30 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents ChkAutoNumber As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator31 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents ChkDiscount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbTax As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator34 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator36 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator37 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator20 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents cmbtaxtype As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ImageCollectionMaterialMaster As DevExpress.Utils.ImageCollection
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator14 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator17 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator25 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator26 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents btnLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barbtnMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnClear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    ''' <summary>
    ''' ReadOnly means this can be assigned only here or in a constructor of this class. If no
    ''' constructor assigns it, it stays Nothing for the whole life of the form, and any member call
    ''' on it throws NullReferenceException.
    ''' </summary>
    Private ReadOnly dbcls As dbClass
    ''' <summary>
    ''' This is a public Int32 that starts at 0 until something sets it. It holds values up to
    ''' 2,147,483,647, and VB integer arithmetic past that throws OverflowException unless overflow
    ''' checks are turned off.
    ''' </summary>
    Public txtID As Int32
    ''' <summary>
    ''' A Const is fixed at compile time and cannot be changed at run time. Changing the caption
    ''' means editing and rebuilding.
    ''' </summary>
    Private Const caption As String = "Material Master"
    Private _dsM As DataSet
    Private _DataSet As DataSet
    ''' <summary>
    ''' Class-level Dim fields are Private. String fields like this one start as Nothing, not as "".
    ''' A method call such as Barcode.Length throws until a value is assigned, while the VB = ""
    ''' comparison treats Nothing as equal to "".
    ''' </summary>
    Dim Barcode As String
    Dim _MenuSavelayout As DXMenuItem
    Dim errstr As String

    ''decl
    Private _MaterialCode As String
    ''' <summary>
    ''' This starts at 0, so 0 cannot be told apart from "never set" unless the code uses another
    ''' value to mean that.
    ''' </summary>
    Private _M_Trid As Integer
    Private _Barcode As String
    Private _purchaseMode As Boolean

    ''decl
    Dim Dt As DataTable
    Dim dtt As DataTable
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so proft, s, d and taxx are all
    ''' Decimal and all start at 0D.
    ''' </summary>
    Dim proft, s, d, taxx As Decimal
    Dim valuematerialname As String
    Dim Valueprofit As Decimal
    Dim Profitamt As Decimal
    ''' <summary>
    ''' These flags start as False until code sets them.
    ''' </summary>
    Dim profitamtboolean As Boolean
    Dim Valuediscountper As Decimal
    Dim salesrateboolean As Boolean
    ''' <summary>
    ''' All rate, tax, discount and profit amounts are Decimal, so base-ten money values stay exact.
    ''' For example, 0.1D + 0.2D gives exactly 0.3D, where Double would give 0.30000000000000004.
    ''' Decimal arithmetic that exceeds about 7.9E+28 throws OverflowException instead of wrapping.
    ''' Dividing a Decimal by zero throws DivideByZeroException instead of giving Infinity.
    ''' </summary>
    Dim ValuePurchasetaxamt As Decimal
    Dim ValueProfitper As Decimal
    Dim MTRIDValue As Integer
    Dim taxsal As Decimal
    Dim ValuePurchasedisamt As Decimal
    Dim ValueDiscountamt As Decimal
    Dim ValuePurchaseNetamt As Decimal
    Dim _profitamt As Decimal
    Dim _Disamt As Decimal
    Dim _taxamt As Decimal
    Dim ValuePruchaseRate As Decimal
    Dim valueSalesRate As Decimal
End Class
