' Declares the DataSet and DataTable fields of the Sale form, a DevExpress XtraForm; as partial
' class fields they are shared by every part of Sale.
Imports System.IO.Ports
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.Runtime.InteropServices
Imports DevExpress.LookAndFeel


Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit
Imports Newtonsoft.Json
Imports System.ComponentModel

Imports CalculationClass._PayModeDetail.PayMode
Imports CalculationClass._salesDetail.Sales
Imports CalculationClass._productList.objFree


Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private _DataSet As DataSet
    ''' <summary>
    ''' At class level Dim declares a Private field, so these Dim fields have the same access as the
    ''' Private ones.
    ''' </summary>
    Dim _dsM As DataSet
    Private dtPOS As DataTable
    Dim _dtsf As DataTable
    Dim dtfree As DataTable
    Dim dspos As DataSet
End Class
