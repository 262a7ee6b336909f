Partial Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesOrder))
        '
        'RepositoryItemTextEditSalesRate
        '
        Me.RepositoryItemTextEditSalesRate.Name = "RepositoryItemTextEditSalesRate"
        '
        'GridColumnMRP
        '
        Me.GridColumnMRP.Caption = "MRP"
        Me.GridColumnMRP.DisplayFormat.FormatString = "n2"
        Me.GridColumnMRP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMRP.FieldName = "MRP"
        Me.GridColumnMRP.GroupFormat.FormatString = "n2"
        Me.GridColumnMRP.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMRP.Name = "GridColumnMRP"
        Me.GridColumnMRP.OptionsColumn.AllowEdit = False
        Me.GridColumnMRP.OptionsColumn.AllowFocus = False
        Me.GridColumnMRP.Visible = True
        Me.GridColumnMRP.VisibleIndex = 4
        Me.GridColumnMRP.Width = 66
        '
        'GridColumnSalesManID
        '
        Me.GridColumnSalesManID.Caption = "Sales Man"
        Me.GridColumnSalesManID.FieldName = "SalesManID"
        Me.GridColumnSalesManID.Name = "GridColumnSalesManID"
        Me.GridColumnSalesManID.OptionsColumn.AllowFocus = False
        Me.GridColumnSalesManID.Visible = True
        Me.GridColumnSalesManID.VisibleIndex = 10
        Me.GridColumnSalesManID.Width = 80
        '
        'GridColumnOrder
        '
        Me.GridColumnOrder.Caption = "Order"
        Me.GridColumnOrder.FieldName = "Order"
        Me.GridColumnOrder.Name = "GridColumnOrder"
        Me.GridColumnOrder.OptionsColumn.AllowFocus = False
        '
        'GridColumnStockQty
        '
        Me.GridColumnStockQty.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumnStockQty.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumnStockQty.AppearanceCell.Options.UseFont = True
        Me.GridColumnStockQty.AppearanceCell.Options.UseForeColor = True
        Me.GridColumnStockQty.Caption = "Stock"
        Me.GridColumnStockQty.FieldName = "S_Quantity"
        Me.GridColumnStockQty.Name = "GridColumnStockQty"
        Me.GridColumnStockQty.OptionsColumn.AllowEdit = False
        Me.GridColumnStockQty.OptionsColumn.AllowFocus = False
        Me.GridColumnStockQty.Visible = True
        Me.GridColumnStockQty.VisibleIndex = 11
        '
        'GridColumnAID
        '
        Me.GridColumnAID.Caption = "AID"
        Me.GridColumnAID.FieldName = "A_ID"
        Me.GridColumnAID.Name = "GridColumnAID"
        Me.GridColumnAID.OptionsColumn.AllowEdit = False
        Me.GridColumnAID.OptionsColumn.AllowFocus = False
        Me.GridColumnAID.Visible = True
        Me.GridColumnAID.VisibleIndex = 12
        '
        'GridColumnProductCodeSales
        '
        Me.GridColumnProductCodeSales.Caption = "Product Code"
        Me.GridColumnProductCodeSales.FieldName = "M_TRID"
        Me.GridColumnProductCodeSales.Name = "GridColumnProductCodeSales"
        Me.GridColumnProductCodeSales.OptionsColumn.AllowEdit = False
        Me.GridColumnProductCodeSales.OptionsColumn.AllowFocus = False
        Me.GridColumnProductCodeSales.Visible = True
        Me.GridColumnProductCodeSales.VisibleIndex = 13
        '
        'GridColumn7Rate
        '
        Me.GridColumn7Rate.Caption = "Rate"
        Me.GridColumn7Rate.FieldName = "Rate"
        Me.GridColumn7Rate.Name = "GridColumn7Rate"
        Me.GridColumn7Rate.OptionsColumn.AllowEdit = False
        '
        'GridColumn7Discper
        '
        Me.GridColumn7Discper.Caption = "DPer%"
        Me.GridColumn7Discper.ColumnEdit = Me.RepositoryItemTextEditDis
        Me.GridColumn7Discper.DisplayFormat.FormatString = "n"
        Me.GridColumn7Discper.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7Discper.FieldName = "DiscPer"
        Me.GridColumn7Discper.GroupFormat.FormatString = "n"
        Me.GridColumn7Discper.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7Discper.Name = "GridColumn7Discper"
        Me.GridColumn7Discper.Visible = True
        Me.GridColumn7Discper.VisibleIndex = 14
        '
        'RepositoryItemTextEditDis
        '
        Me.RepositoryItemTextEditDis.AutoHeight = False
        Me.RepositoryItemTextEditDis.DisplayFormat.FormatString = "n"
        Me.RepositoryItemTextEditDis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditDis.EditFormat.FormatString = "n"
        Me.RepositoryItemTextEditDis.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditDis.Name = "RepositoryItemTextEditDis"
        '
        'GridColumnShortName
        '
        Me.GridColumnShortName.Caption = "Print Name"
        Me.GridColumnShortName.FieldName = "ShortName"
        Me.GridColumnShortName.Name = "GridColumnShortName"
        Me.GridColumnShortName.OptionsColumn.AllowEdit = False
        Me.GridColumnShortName.OptionsColumn.AllowFocus = False
        Me.GridColumnShortName.Visible = True
        Me.GridColumnShortName.VisibleIndex = 15
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "TaxAmt"
        Me.GridColumn7.FieldName = "STaxAmt"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 16
        '
        'GridColumnFixedPrice
        '
        Me.GridColumnFixedPrice.Caption = "Price"
        Me.GridColumnFixedPrice.FieldName = "FixedPrice"
        Me.GridColumnFixedPrice.Name = "GridColumnFixedPrice"
        Me.GridColumnFixedPrice.OptionsColumn.AllowEdit = False
        Me.GridColumnFixedPrice.OptionsColumn.AllowFocus = False
        Me.GridColumnFixedPrice.Visible = True
        Me.GridColumnFixedPrice.VisibleIndex = 17
        '
        'GridColumnTaxType
        '
        Me.GridColumnTaxType.Caption = "TaxType"
        Me.GridColumnTaxType.FieldName = "TaxType"
        Me.GridColumnTaxType.Name = "GridColumnTaxType"
        Me.GridColumnTaxType.OptionsColumn.AllowEdit = False
        Me.GridColumnTaxType.OptionsColumn.AllowFocus = False
        '
        'GridColumnDisType
        '
        Me.GridColumnDisType.Caption = "DisType"
        Me.GridColumnDisType.FieldName = "DisType"
        Me.GridColumnDisType.Name = "GridColumnDisType"
        Me.GridColumnDisType.OptionsColumn.AllowEdit = False
        '
        'GridColumn8TotalTaxValue
        '
        Me.GridColumn8TotalTaxValue.Caption = "Total Tax"
        Me.GridColumn8TotalTaxValue.DisplayFormat.FormatString = "n2"
        Me.GridColumn8TotalTaxValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8TotalTaxValue.FieldName = "TotalTaxValue"
        Me.GridColumn8TotalTaxValue.GroupFormat.FormatString = "n2"
        Me.GridColumn8TotalTaxValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8TotalTaxValue.Name = "GridColumn8TotalTaxValue"
        '
        'GridColumn8TotalDisValue
        '
        Me.GridColumn8TotalDisValue.Caption = "TotDisc"
        Me.GridColumn8TotalDisValue.DisplayFormat.FormatString = "n2"
        Me.GridColumn8TotalDisValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8TotalDisValue.FieldName = "TotalDisValue"
        Me.GridColumn8TotalDisValue.GroupFormat.FormatString = "n2"
        Me.GridColumn8TotalDisValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8TotalDisValue.Name = "GridColumn8TotalDisValue"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtsearch
        Me.LayoutControlItem5.CustomizationFormText = "Barcode/ItemName :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(2, 44)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(945, 30)
        Me.LayoutControlItem5.Text = "Barcode/ItemName :"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.LayoutControlItem8, Me.SimpleSeparator21, Me.LayoutControlItem2, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.SimpleSeparator5, Me.SimpleSeparator6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(847, 684)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlBilling
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(6, 140)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(831, 534)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(12, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(825, 6)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(6, 674)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(837, 0)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(6, 674)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 674)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(843, 6)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LayoutControlItem8.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem8.Control = Me.cmbMaterialSearch
        Me.LayoutControlItem8.CustomizationFormText = "BarCode/ItemName"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(12, 80)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(584, 54)
        Me.LayoutControlItem8.Text = "BarCode/ItemName :"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(189, 13)
        '
        'SimpleSeparator21
        '
        Me.SimpleSeparator21.AllowHotTrack = False
        Me.SimpleSeparator21.CustomizationFormText = "SimpleSeparator21"
        Me.SimpleSeparator21.Location = New System.Drawing.Point(6, 0)
        Me.SimpleSeparator21.Name = "SimpleSeparator21"
        Me.SimpleSeparator21.Size = New System.Drawing.Size(6, 140)
        Me.SimpleSeparator21.Text = "SimpleSeparator21"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.BackColor = System.Drawing.Color.MidnightBlue
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem2.Control = Me.txtNetAmount
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.CustomizationFormText = "Total Rm"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(602, 6)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(235, 128)
        Me.LayoutControlItem2.Text = "Quotation Rm"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(189, 33)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.BackColor = System.Drawing.Color.Yellow
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem13.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem13.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem13.Control = Me.txtbsalesamt
        Me.LayoutControlItem13.CustomizationFormText = "SALES AMOUNT"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(12, 6)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(199, 74)
        Me.LayoutControlItem13.Text = "SALES AMOUNT"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(189, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.BackColor = System.Drawing.Color.Yellow
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem12.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem12.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem12.Control = Me.txtbgivenamt
        Me.LayoutControlItem12.CustomizationFormText = "GIVEN AMOUNT"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(211, 6)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(199, 74)
        Me.LayoutControlItem12.Text = "GIVEN AMOUNT"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(189, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem11.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem11.Control = Me.txtbbalanceamt
        Me.LayoutControlItem11.CustomizationFormText = "BALANCE AMT"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(410, 6)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(186, 74)
        Me.LayoutControlItem11.Text = "BALANCE AMT"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(12, 134)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(825, 6)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(596, 6)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(6, 128)
        Me.SimpleSeparator6.Text = "SimpleSeparator6"
        '
        'ImageCollectionPaymode
        '
        Me.ImageCollectionPaymode.ImageStream = CType(resources.GetObject("ImageCollectionPaymode.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'ImageCollectionGift
        '
        Me.ImageCollectionGift.ImageStream = CType(resources.GetObject("ImageCollectionGift.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionGift.Images.SetKeyName(0, "accept.png")
        Me.ImageCollectionGift.Images.SetKeyName(1, "block.png")
        '
        'SalesOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1076, 768)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "SalesOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POintOfSale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RepositoryItemTextEditQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtbsalesamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerPOSfrm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.Properities.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtremarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdicountperc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel2.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcustomerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmobileno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlHold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewhold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbgivenamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbbalanceamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopConSales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopConSales.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtMqty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsearch2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlBilling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditSalesRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionGift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
