<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Class Billing_rpt
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Billing_rpt))
        Me.tableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableRow8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.table5 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.tableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.line3 = New DevExpress.XtraReports.UI.XRLine()
        Me.tableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.tableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableRow11 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.tableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.table4 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.table2 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.tableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tableCell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.panel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.calculatedField1 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.tableCell40 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableRow10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.line1 = New DevExpress.XtraReports.UI.XRLine()
        Me.tableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.table1 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand()
        CType(Me.table5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'tableCell14
        '
        Me.tableCell14.Name = "tableCell14"
        Me.tableCell14.Text = "UOM"
        Me.tableCell14.Weight = 0.29647245535906721R
        '
        'tableCell31
        '
        Me.tableCell31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell31.Name = "tableCell31"
        Me.tableCell31.StylePriority.UseFont = False
        Me.tableCell31.Text = ":"
        Me.tableCell31.Weight = 0.16687438964843737R
        '
        'label6
        '
        Me.label6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Customer.CU_MobileNo")})
        Me.label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label6.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 74.95836!)
        Me.label6.Name = "label6"
        Me.label6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label6.SizeF = New System.Drawing.SizeF(381.4583!, 23.0!)
        Me.label6.StylePriority.UseBorders = False
        Me.label6.StylePriority.UseFont = False
        Me.label6.Text = "label6"
        '
        'tableCell41
        '
        Me.tableCell41.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.ClosingBalance")})
        Me.tableCell41.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell41.Name = "tableCell41"
        Me.tableCell41.StylePriority.UseFont = False
        Me.tableCell41.StylePriority.UseTextAlignment = False
        Me.tableCell41.Text = "tableCell41"
        Me.tableCell41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell41.Weight = 1.1564587964941313R
        '
        'tableCell9
        '
        Me.tableCell9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell9.Name = "tableCell9"
        Me.tableCell9.StylePriority.UseFont = False
        Me.tableCell9.Text = ":"
        Me.tableCell9.Weight = 0.16687438964843737R
        '
        'tableCell30
        '
        Me.tableCell30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell30.Name = "tableCell30"
        Me.tableCell30.StylePriority.UseFont = False
        Me.tableCell30.StylePriority.UseTextAlignment = False
        Me.tableCell30.Text = "NET TOTAL"
        Me.tableCell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell30.Weight = 1.3958334350585937R
        '
        'tableRow9
        '
        Me.tableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell33, Me.tableCell34, Me.tableCell35})
        Me.tableRow9.Name = "tableRow9"
        Me.tableRow9.Weight = 1.0R
        '
        'tableCell29
        '
        Me.tableCell29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Sal_DisAmt")})
        Me.tableCell29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell29.Name = "tableCell29"
        Me.tableCell29.StylePriority.UseFont = False
        Me.tableCell29.StylePriority.UseTextAlignment = False
        Me.tableCell29.Text = "tableCell29"
        Me.tableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell29.Weight = 1.7710421752929686R
        '
        'tableRow3
        '
        Me.tableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell5, Me.tableCell9, Me.tableCell6})
        Me.tableRow3.Name = "tableRow3"
        Me.tableRow3.Weight = 1.0R
        '
        'tableRow8
        '
        Me.tableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell30, Me.tableCell31, Me.tableCell32})
        Me.tableRow8.Name = "tableRow8"
        Me.tableRow8.Weight = 1.0R
        '
        'tableRow6
        '
        Me.tableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell24, Me.tableCell25, Me.tableCell26})
        Me.tableRow6.Name = "tableRow6"
        Me.tableRow6.Weight = 1.0R
        '
        'table5
        '
        Me.table5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.table5.LocationFloat = New DevExpress.Utils.PointFloat(8.458312!, 9.999974!)
        Me.table5.Name = "table5"
        Me.table5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow9, Me.tableRow10, Me.tableRow11})
        Me.table5.SizeF = New System.Drawing.SizeF(271.9167!, 106.25!)
        Me.table5.StylePriority.UseBorders = False
        Me.table5.StylePriority.UseTextAlignment = False
        Me.table5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'tableRow7
        '
        Me.tableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell27, Me.tableCell28, Me.tableCell29})
        Me.tableRow7.Name = "tableRow7"
        Me.tableRow7.Weight = 1.0R
        '
        'Detail
        '
        Me.Detail.HeightF = 277.0833!
        Me.Detail.Name = "Detail"
        '
        'tableCell35
        '
        Me.tableCell35.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Sal_Qty")})
        Me.tableCell35.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell35.Name = "tableCell35"
        Me.tableCell35.StylePriority.UseFont = False
        Me.tableCell35.StylePriority.UseTextAlignment = False
        Me.tableCell35.Text = "tableCell35"
        Me.tableCell35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell35.Weight = 1.1564587964941313R
        '
        'tableCell36
        '
        Me.tableCell36.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell36.Name = "tableCell36"
        Me.tableCell36.StylePriority.UseFont = False
        Me.tableCell36.StylePriority.UseTextAlignment = False
        Me.tableCell36.Text = "TOTAL ITEM"
        Me.tableCell36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell36.Weight = 1.3958334350585937R
        '
        'tableCell16
        '
        Me.tableCell16.Name = "tableCell16"
        Me.tableCell16.StylePriority.UseTextAlignment = False
        Me.tableCell16.Text = "AMOUNT"
        Me.tableCell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell16.Weight = 0.49521566177106218R
        '
        'line3
        '
        Me.line3.LocationFloat = New DevExpress.Utils.PointFloat(6.916618!, 189.75!)
        Me.line3.Name = "line3"
        Me.line3.SizeF = New System.Drawing.SizeF(775.5417!, 10.33333!)
        '
        'tableCell15
        '
        Me.tableCell15.Name = "tableCell15"
        Me.tableCell15.StylePriority.UseTextAlignment = False
        Me.tableCell15.Text = "PRICE"
        Me.tableCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell15.Weight = 0.30962172079774686R
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.line2})
        Me.BottomMargin.HeightF = 246.875!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'tableCell27
        '
        Me.tableCell27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell27.Name = "tableCell27"
        Me.tableCell27.StylePriority.UseFont = False
        Me.tableCell27.StylePriority.UseTextAlignment = False
        Me.tableCell27.Text = "DISCOUNT "
        Me.tableCell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell27.Weight = 1.3958334350585937R
        '
        'tableCell25
        '
        Me.tableCell25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell25.Name = "tableCell25"
        Me.tableCell25.StylePriority.UseFont = False
        Me.tableCell25.Text = ":"
        Me.tableCell25.Weight = 0.16687438964843737R
        '
        'tableRow11
        '
        Me.tableRow11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell39, Me.tableCell40, Me.tableCell41})
        Me.tableRow11.Name = "tableRow11"
        Me.tableRow11.Weight = 1.0R
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Times New Roman", 16.0!, System.Drawing.FontStyle.Bold)
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 5.000003!)
        Me.label1.Name = "label1"
        Me.label1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label1.SizeF = New System.Drawing.SizeF(774.0!, 23.0!)
        Me.label1.StylePriority.UseFont = False
        Me.label1.StylePriority.UseForeColor = False
        Me.label1.StylePriority.UseTextAlignment = False
        Me.label1.Text = "SAMPLE TRADING (M) SDN. BHD. (C00000/00)"
        Me.label1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'tableRow4
        '
        Me.tableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell10, Me.tableCell11, Me.tableCell12, Me.tableCell13, Me.tableCell14, Me.tableCell15, Me.tableCell16})
        Me.tableRow4.Name = "tableRow4"
        Me.tableRow4.Weight = 1.0R
        '
        'tableCell7
        '
        Me.tableCell7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell7.Name = "tableCell7"
        Me.tableCell7.StylePriority.UseFont = False
        Me.tableCell7.Text = ":"
        Me.tableCell7.Weight = 0.16687438964843737R
        '
        'tableCell4
        '
        Me.tableCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Sal_Date")})
        Me.tableCell4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell4.Name = "tableCell4"
        Me.tableCell4.StylePriority.UseFont = False
        Me.tableCell4.StylePriority.UseTextAlignment = False
        Me.tableCell4.Text = "tableCell4"
        Me.tableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell4.Weight = 1.7710421752929686R
        '
        'tableCell13
        '
        Me.tableCell13.Name = "tableCell13"
        Me.tableCell13.StylePriority.UseTextAlignment = False
        Me.tableCell13.Text = "QTY"
        Me.tableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell13.Weight = 0.18993788637922274R
        '
        'tableCell28
        '
        Me.tableCell28.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell28.Name = "tableCell28"
        Me.tableCell28.StylePriority.UseFont = False
        Me.tableCell28.Text = ":"
        Me.tableCell28.Weight = 0.16687438964843737R
        '
        'tableCell1
        '
        Me.tableCell1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell1.Name = "tableCell1"
        Me.tableCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.tableCell1.StylePriority.UseFont = False
        Me.tableCell1.StylePriority.UsePadding = False
        Me.tableCell1.StylePriority.UseTextAlignment = False
        Me.tableCell1.Text = "INVOICE NO "
        Me.tableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell1.Weight = 1.3958334350585937R
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label2.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 32.0!)
        Me.label2.Multiline = True
        Me.label2.Name = "label2"
        Me.label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label2.SizeF = New System.Drawing.SizeF(774.0!, 62.16666!)
        Me.label2.StylePriority.UseFont = False
        Me.label2.StylePriority.UseTextAlignment = False
        Me.label2.Text = "NO 1, TAMAN CONTOH,JALAN CONTOH," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "00000 BANDAR CONTOH,NEGERI CONTOH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TEL : 00 - 0000000"
        Me.label2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'line2
        '
        Me.line2.LocationFloat = New DevExpress.Utils.PointFloat(8.458312!, 0.0!)
        Me.line2.Name = "line2"
        Me.line2.SizeF = New System.Drawing.SizeF(784.5417!, 10.33333!)
        '
        'tableRow2
        '
        Me.tableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell3, Me.tableCell8, Me.tableCell4})
        Me.tableRow2.Name = "tableRow2"
        Me.tableRow2.Weight = 1.0R
        '
        'tableCell3
        '
        Me.tableCell3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell3.Name = "tableCell3"
        Me.tableCell3.StylePriority.UseFont = False
        Me.tableCell3.StylePriority.UseTextAlignment = False
        Me.tableCell3.Text = "DATE "
        Me.tableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell3.Weight = 1.3958334350585937R
        '
        'table4
        '
        Me.table4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.table4.LocationFloat = New DevExpress.Utils.PointFloat(449.6249!, 9.999974!)
        Me.table4.Name = "table4"
        Me.table4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow6, Me.tableRow7, Me.tableRow8})
        Me.table4.SizeF = New System.Drawing.SizeF(333.375!, 106.25!)
        Me.table4.StylePriority.UseBorders = False
        Me.table4.StylePriority.UseTextAlignment = False
        Me.table4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'tableCell24
        '
        Me.tableCell24.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell24.Name = "tableCell24"
        Me.tableCell24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.tableCell24.StylePriority.UseFont = False
        Me.tableCell24.StylePriority.UsePadding = False
        Me.tableCell24.StylePriority.UseTextAlignment = False
        Me.tableCell24.Text = "TOTAL AMT"
        Me.tableCell24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell24.Weight = 1.3958334350585937R
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.line1, Me.label3, Me.label2, Me.label1})
        Me.TopMargin.HeightF = 131.8333!
        Me.TopMargin.Name = "TopMargin"
        '
        'label9
        '
        Me.label9.LocationFloat = New DevExpress.Utils.PointFloat(448.0832!, 200.0832!)
        Me.label9.Name = "label9"
        Me.label9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label9.SizeF = New System.Drawing.SizeF(334.375!, 23.0!)
        Me.label9.StylePriority.UseTextAlignment = False
        Me.label9.Text = "Sample Trading (M) Sdn. Bhd."
        Me.label9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'tableCell34
        '
        Me.tableCell34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell34.Name = "tableCell34"
        Me.tableCell34.StylePriority.UseFont = False
        Me.tableCell34.Text = ":"
        Me.tableCell34.Weight = 0.16687438964843737R
        '
        'tableRow1
        '
        Me.tableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell1, Me.tableCell7, Me.tableCell2})
        Me.tableRow1.Name = "tableRow1"
        Me.tableRow1.Weight = 1.0R
        '
        'tableCell26
        '
        Me.tableCell26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.GrossAmt")})
        Me.tableCell26.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell26.Name = "tableCell26"
        Me.tableCell26.StylePriority.UseFont = False
        Me.tableCell26.StylePriority.UseTextAlignment = False
        Me.tableCell26.Text = "tableCell26"
        Me.tableCell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell26.Weight = 1.7710421752929686R
        '
        'tableCell32
        '
        Me.tableCell32.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Sal_NetAmt")})
        Me.tableCell32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell32.Name = "tableCell32"
        Me.tableCell32.StylePriority.UseFont = False
        Me.tableCell32.StylePriority.UseTextAlignment = False
        Me.tableCell32.Text = "tableCell32"
        Me.tableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell32.Weight = 1.7710421752929686R
        '
        'tableCell11
        '
        Me.tableCell11.Name = "tableCell11"
        Me.tableCell11.Text = "ITEMCODE"
        Me.tableCell11.Weight = 0.54408533201219755R
        '
        'table2
        '
        Me.table2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.table2.BorderWidth = 2
        Me.table2.LocationFloat = New DevExpress.Utils.PointFloat(9.458335!, 142.0834!)
        Me.table2.Name = "table2"
        Me.table2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow4})
        Me.table2.SizeF = New System.Drawing.SizeF(774.5417!, 25.0!)
        Me.table2.StylePriority.UseBorders = False
        Me.table2.StylePriority.UseBorderWidth = False
        Me.table2.StylePriority.UseTextAlignment = False
        Me.table2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'tableCell37
        '
        Me.tableCell37.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell37.Name = "tableCell37"
        Me.tableCell37.StylePriority.UseFont = False
        Me.tableCell37.Text = ":"
        Me.tableCell37.Weight = 0.16687438964843737R
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table2, Me.label7, Me.panel2, Me.panel1})
        Me.PageHeader.HeightF = 177.0833!
        Me.PageHeader.Name = "PageHeader"
        '
        'tableCell6
        '
        Me.tableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Paymodetxt")})
        Me.tableCell6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell6.Name = "tableCell6"
        Me.tableCell6.StylePriority.UseFont = False
        Me.tableCell6.StylePriority.UseTextAlignment = False
        Me.tableCell6.Text = "tableCell6"
        Me.tableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell6.Weight = 1.7710421752929686R
        '
        'tableCell8
        '
        Me.tableCell8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell8.Name = "tableCell8"
        Me.tableCell8.StylePriority.UseFont = False
        Me.tableCell8.Text = ":"
        Me.tableCell8.Weight = 0.16687438964843737R
        '
        'tableCell2
        '
        Me.tableCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Sal_BillNo")})
        Me.tableCell2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell2.Name = "tableCell2"
        Me.tableCell2.StylePriority.UseFont = False
        Me.tableCell2.StylePriority.UseTextAlignment = False
        Me.tableCell2.Text = "tableCell2"
        Me.tableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell2.Weight = 1.7710421752929686R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table5, Me.table4, Me.line3, Me.label8, Me.label9})
        Me.PageFooter.HeightF = 262.6666!
        Me.PageFooter.Name = "PageFooter"
        '
        'label5
        '
        Me.label5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Customer.CU_address")})
        Me.label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label5.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 28.00001!)
        Me.label5.Multiline = True
        Me.label5.Name = "label5"
        Me.label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label5.SizeF = New System.Drawing.SizeF(381.4584!, 46.95834!)
        Me.label5.StylePriority.UseBorders = False
        Me.label5.StylePriority.UseFont = False
        Me.label5.Text = "label5"
        '
        'tableCell38
        '
        Me.tableCell38.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.Sa_NoItem")})
        Me.tableCell38.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell38.Name = "tableCell38"
        Me.tableCell38.StylePriority.UseFont = False
        Me.tableCell38.StylePriority.UseTextAlignment = False
        Me.tableCell38.Text = "tableCell38"
        Me.tableCell38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tableCell38.Weight = 1.1564587964941313R
        '
        'panel1
        '
        Me.panel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.panel1.BorderWidth = 2
        Me.panel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label6, Me.label5, Me.label4})
        Me.panel1.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 24.45838!)
        Me.panel1.Name = "panel1"
        Me.panel1.SizeF = New System.Drawing.SizeF(401.4583!, 117.625!)
        Me.panel1.StylePriority.UseBorders = False
        Me.panel1.StylePriority.UseBorderWidth = False
        '
        'label4
        '
        Me.label4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sales_Master.HEAD_NAME")})
        Me.label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label4.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 4.000007!)
        Me.label4.Name = "label4"
        Me.label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label4.SizeF = New System.Drawing.SizeF(381.4583!, 23.0!)
        Me.label4.StylePriority.UseBorders = False
        Me.label4.StylePriority.UseFont = False
        Me.label4.Text = "label4"
        '
        'tableCell33
        '
        Me.tableCell33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell33.Name = "tableCell33"
        Me.tableCell33.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.tableCell33.StylePriority.UseFont = False
        Me.tableCell33.StylePriority.UsePadding = False
        Me.tableCell33.StylePriority.UseTextAlignment = False
        Me.tableCell33.Text = "TOTAL QTY"
        Me.tableCell33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell33.Weight = 1.3958334350585937R
        '
        'calculatedField1
        '
        Me.calculatedField1.Name = "calculatedField1"
        '
        'label7
        '
        Me.label7.LocationFloat = New DevExpress.Utils.PointFloat(9.458333!, 0.0!)
        Me.label7.Name = "label7"
        Me.label7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label7.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.label7.Text = "To Customer :"
        '
        'panel2
        '
        Me.panel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.panel2.BorderWidth = 2
        Me.panel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table1})
        Me.panel2.LocationFloat = New DevExpress.Utils.PointFloat(432.1667!, 0.0!)
        Me.panel2.Name = "panel2"
        Me.panel2.SizeF = New System.Drawing.SizeF(352.375!, 142.0834!)
        Me.panel2.StylePriority.UseBorders = False
        Me.panel2.StylePriority.UseBorderWidth = False
        '
        'tableCell40
        '
        Me.tableCell40.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell40.Name = "tableCell40"
        Me.tableCell40.StylePriority.UseFont = False
        Me.tableCell40.Text = ":"
        Me.tableCell40.Weight = 0.16687438964843737R
        '
        'tableRow10
        '
        Me.tableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell36, Me.tableCell37, Me.tableCell38})
        Me.tableRow10.Name = "tableRow10"
        Me.tableRow10.Weight = 1.0R
        '
        'line1
        '
        Me.line1.LineWidth = 3
        Me.line1.LocationFloat = New DevExpress.Utils.PointFloat(19.00001!, 117.1667!)
        Me.line1.Name = "line1"
        Me.line1.SizeF = New System.Drawing.SizeF(774.0!, 14.66666!)
        '
        'tableCell5
        '
        Me.tableCell5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell5.Name = "tableCell5"
        Me.tableCell5.StylePriority.UseFont = False
        Me.tableCell5.StylePriority.UseTextAlignment = False
        Me.tableCell5.Text = "PAYMENT TYPE "
        Me.tableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell5.Weight = 1.3958334350585937R
        '
        'tableCell12
        '
        Me.tableCell12.Name = "tableCell12"
        Me.tableCell12.StylePriority.UseTextAlignment = False
        Me.tableCell12.Text = "DESCRIPTION"
        Me.tableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell12.Weight = 0.99983825963107749R
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Times New Roman", 16.0!, System.Drawing.FontStyle.Bold)
        Me.label3.LocationFloat = New DevExpress.Utils.PointFloat(337.6249!, 94.16666!)
        Me.label3.Name = "label3"
        Me.label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label3.SizeF = New System.Drawing.SizeF(113.5417!, 23.00002!)
        Me.label3.StylePriority.UseFont = False
        Me.label3.StylePriority.UseTextAlignment = False
        Me.label3.Text = "INVOICE"
        Me.label3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'label8
        '
        Me.label8.LocationFloat = New DevExpress.Utils.PointFloat(6.916618!, 200.0832!)
        Me.label8.Name = "label8"
        Me.label8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label8.SizeF = New System.Drawing.SizeF(292.7083!, 23.0!)
        Me.label8.StylePriority.UseTextAlignment = False
        Me.label8.Text = "Customer Signature /Customer's Stamp"
        Me.label8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'table1
        '
        Me.table1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.table1.LocationFloat = New DevExpress.Utils.PointFloat(9.999969!, 7.999992!)
        Me.table1.Name = "table1"
        Me.table1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow1, Me.tableRow2, Me.tableRow3})
        Me.table1.SizeF = New System.Drawing.SizeF(333.375!, 106.25!)
        Me.table1.StylePriority.UseBorders = False
        Me.table1.StylePriority.UseTextAlignment = False
        Me.table1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'tableCell39
        '
        Me.tableCell39.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tableCell39.Name = "tableCell39"
        Me.tableCell39.StylePriority.UseFont = False
        Me.tableCell39.StylePriority.UseTextAlignment = False
        Me.tableCell39.Text = "TOTAL DUE"
        Me.tableCell39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tableCell39.Weight = 1.3958334350585937R
        '
        'tableCell10
        '
        Me.tableCell10.Name = "tableCell10"
        Me.tableCell10.Text = "SNO"
        Me.tableCell10.Weight = 0.16482868404962569R
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Name = "Detail1"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail2
        '
        Me.Detail2.Name = "Detail2"
        '
        'Billing_rpt
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.Detail, Me.BottomMargin, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.DetailReport1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.calculatedField1})
        Me.DataMember = "Sales_Items"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.Margins = New System.Drawing.Printing.Margins(18, 15, 132, 247)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ShowPrintMarginsWarning = False
        Me.ShowPrintStatusDialog = False
        Me.Version = "13.1"
        Me.XmlDataPath = "E:\MyPos2022\MyposRetailNewEdition2022V2.0\DevelopCode\MyPosRetailEdition" & _
            "2.0\NorriLia.0\bin\Debug\Reports\Sales.xml"
        CType(Me.table5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents tableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents tableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents tableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents label7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents panel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents label5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents label8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents calculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand

End Class
