' Fills the form's lookup combos from installed printers and the three tables returned by the
' POSSetting_Load procedure, then sets the controls from two sources: caption/value rows in
' MCaluation.POSSettingsdt and properties on MGeneral.POSSettings. On update, that table is
' cleared and rebuilt from the controls, the matching MGeneral settings are set from the same
' controls, and the table is written to an XML file under MGeneral.AppPath. Several radio groups
' use 0 for True and 1 for False, and load and save must keep that mapping. The other buttons open
' related dialogs and a report designer.
Imports System.Drawing.Printing

Public Class frmPOSSettings
    Private _DataSet As DataSet
    ''' <summary>
    ''' Holds the three result tables of POSSetting_Load; table 1 is also searched during load to
    ''' turn a saved LID and COID pair into a company row.
    ''' </summary>
    Private _DS As DataSet
    Private ReadOnly dbcls As New dbClass()
    Private errstr As String = String.Empty
    ''' <summary>
    ''' Returns True when loading finishes; on any exception it puts the message in ErrorMsg and
    ''' returns False, and controls set before the failure keep their values.
    ''' </summary>
    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            For Each v As String In PrinterSettings.InstalledPrinters
                cmbprinterName.Properties.Items.Add(v)
            Next
            _DS = New DataSet
            ' The tables are used by position: 0 holds banks, 1 companies or locations, 2
            ' counters, so the procedure must return them in that order.
            _DS = dbcls._sqlDataAdapter("[POSSetting_Load]", Nothing)

            cmbBankName.Properties.DataSource = _DS.Tables(0)
            cmbBankName.Properties.DisplayMember = "Head_Name"
            cmbBankName.Properties.ValueMember = "H_code"

            cmbcompany.Properties.DataSource = _DS.Tables(1)
            cmbcompany.Properties.DisplayMember = "LocationName"
            cmbcompany.Properties.ValueMember = "SNo"

            cmbcounterName.Properties.DataSource = _DS.Tables(2)
            cmbcounterName.Properties.DisplayMember = "CounterName"
            cmbcounterName.Properties.ValueMember = "CounterID"
            ' When there is no settings table, the combos keep their data sources but no saved
            ' selection is applied.
            If MCaluation.POSSettingsdt IsNot Nothing Then
                ' Each query is deferred, so testing Any and then reading item (0) enumerates the
                ' rows again; only the first row with a given caption is used.
                Dim BID = From dtrow In MCaluation.POSSettingsdt Where dtrow.Item("Caption") = "LID"
                Dim CID = From dtrow In MCaluation.POSSettingsdt Where dtrow.Item("Caption") = "COID"
                Dim HID = From dtrow In MCaluation.POSSettingsdt Where dtrow.Item("Caption") = "BNID"
                Dim PRTID = From dtrow In MCaluation.POSSettingsdt Where dtrow.Item("Caption") = "PrinterType"
                Dim MBIDdt = From dtrow In MCaluation.POSSettingsdt Where dtrow.Item("Caption") = "MultiBilling"

                ' The radio value 0 stands for True; btnUpdate_Click maps it back the same way.
                If MGeneral.POSSettings.CustomerSelectionWindow = True Then
                    RadioCustomerWindow.EditValue = 0
                Else
                    RadioCustomerWindow.EditValue = 1
                End If
                If MGeneral.POSSettings.PrinterDialog = True Then
                    RdgPrinterDialog.EditValue = 0
                Else
                    RdgPrinterDialog.EditValue = 1
                End If
                cmbprinterName.Text = MGeneral.POSSettings.DefaultPrinterName
                ' The enum is stored as its integer; btnUpdate_Click maps 0, 1 and 2 back to
                ' SaveonBill, Eachitem and None.
                RadioSalesman.EditValue = Convert.ToInt32(MGeneral.POSSettings.SalesManWindow)

                Dim BillingPointID As Integer = 0
                Dim CompanyID As Integer = 0
                ' The integer 0 becomes the string "0", the same value used below when no BNID row
                ' exists.
                Dim H_code As String = 0

                ' A missing or DBNull value leaves the ID at 0, which usually matches no company
                ' row below.
                If BID.Any AndAlso Not IsDBNull(BID(0).Item("Value")) Then BillingPointID = BID(0).Item("Value")
                If CID.Any AndAlso Not IsDBNull(CID(0).Item("Value")) Then CompanyID = CID(0).Item("Value")
                If HID.Any Then
                    H_code = HID(0).Item("Value")
                    cmbBankName.EditValue = H_code
                Else
                    cmbBankName.EditValue = "0"
                End If
                ' The company combo is keyed by SNo, but the settings keep only LID and COID, so
                ' the row matching both is looked up; for example, saved LID 3 and COID 2 select
                ' the SNo of the row whose LID is 3 and COID is 2. With no match the combo is set
                ' to 0.
                Dim CompanyNamedt = From dtrow In _DS.Tables(1) Where dtrow.Item("LID") = BillingPointID AndAlso dtrow.Item("COID") = CompanyID
                If CompanyNamedt.Any Then cmbcompany.EditValue = CompanyNamedt(0).Item("SNo") Else cmbcompany.EditValue = 0
                If PRTID.Any Then cmbprintertype.EditValue = Convert.ToInt32(PRTID(0).Item("Value")) Else cmbprintertype.EditValue = 0
                ' Without a MultiBilling row the radio defaults to 1.
                If MBIDdt.Any Then RdioMultiBilling.EditValue = Convert.ToInt32(MBIDdt(0).Item("Value")) Else RdioMultiBilling.EditValue = 1

                Dim GivenAmt = From dtrow In MCaluation.POSSettingsdt Where dtrow.Item("Caption") = "GivenAmt"
                ' A missing or null GivenAmt leaves the radio at its designer value.
                If GivenAmt.Any AndAlso Not IsDBNull(GivenAmt(0).Item("Value")) Then RGGivenAmount.EditValue = Convert.ToInt32(GivenAmt(0).Item("Value"))

                ' These values come from MGeneral.POSSettings rather than from the caption rows.
                RadioCustomerAutocode.EditValue = MGeneral.POSSettings.CustomerAutoCode
                RdoHomeDelivery.EditValue = MGeneral.POSSettings.HomeDeliveryPaymode
                cmbcounterName.EditValue = MGeneral.POSSettings.CounterID
                ChkSplitBarcodeEnable.EditValue = MGeneral.POSSettings.BarcodeSplit
                txtSplitCharacter.EditValue = MGeneral.POSSettings.BarcodeSplitChar
                RdoBarcodeSplitStartEnd.EditValue = MGeneral.POSSettings.BarcodeSplitStartEnd
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub frmPOSSettings_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            ' _LoadMethod reports its own errors through errstr, so this handler only shows the
            ' text.
            If _LoadMethod(errstr) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' Nothing is changed unless the user answers Yes.
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are You Sure to Update the Settings?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The rows are cleared so that each caption is added exactly once; the load code
                ' reads only the first row per caption.
                MCaluation.POSSettingsdt.Rows.Clear()
                ' COID and LID are read from the selected company row, the reverse of the SNo
                ' lookup in _LoadMethod.
                Dim CompanyID = cmbcompany.GetColumnValue("COID")
                Dim BillingPointID = cmbcompany.GetColumnValue("LID")
                Dim H_code = cmbBankName.EditValue
                MGeneral._PrinterType = cmbprintertype.EditValue
                ' Each Add passes caption then value, so the table's first two columns must be in
                ' that order.
                MCaluation.POSSettingsdt.Rows.Add("COID", CompanyID)
                MCaluation.POSSettingsdt.Rows.Add("LID", BillingPointID)
                MCaluation.POSSettingsdt.Rows.Add("BNID", H_code)
                MCaluation.POSSettingsdt.Rows.Add("PrinterType", cmbprintertype.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("GivenAmt", RGGivenAmount.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("CustomerWindow", RadioCustomerWindow.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("SalesManWindow", RadioSalesman.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("PrinterDialog", RdgPrinterDialog.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("DefaultPrinterName", cmbprinterName.Text)
                ' POSFindMode and RegionalLanguage have no control here; their current values are
                ' copied so the rewritten table still holds them.
                MCaluation.POSSettingsdt.Rows.Add("POSFindMode", MGeneral.POSSettings.POSFindMode)
                MCaluation.POSSettingsdt.Rows.Add("MultiBilling", RdioMultiBilling.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("CustomerAutoCode", RadioCustomerAutocode.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("RegionalLanguage", MGeneral.POSSettings.RegionalLanguage)
                MCaluation.POSSettingsdt.Rows.Add("BarcodeSplit", ChkSplitBarcodeEnable.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("BarcodeSplitChar", txtSplitCharacter.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("BarcodeSplitStartEnd", RdoBarcodeSplitStartEnd.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("HomeDeliveryPaymode", RdoHomeDelivery.EditValue)
                MCaluation.POSSettingsdt.Rows.Add("CounterID", cmbcounterName.EditValue)
                MGeneral.POSSettings.DefaultPrinterName = cmbprinterName.Text
                ' A GivenAmount value of 0 means YES; any other value means NO.
                If RGGivenAmount.EditValue = 0 Then
                    MGeneral._GiveAmt = MGeneral.GiveAmt.YES
                Else
                    MGeneral._GiveAmt = MGeneral.GiveAmt.NO
                End If
                If RadioCustomerWindow.EditValue = 0 Then
                    MGeneral.POSSettings.CustomerSelectionWindow = True
                Else
                    MGeneral.POSSettings.CustomerSelectionWindow = False
                End If
                ' A value outside 0 to 2 leaves SalesManWindow unchanged.
                If RadioSalesman.EditValue = 0 Then
                    MGeneral.POSSettings.SalesManWindow = MGeneral.SalesManSelection.SaveonBill
                ElseIf RadioSalesman.EditValue = 1 Then
                    MGeneral.POSSettings.SalesManWindow = MGeneral.SalesManSelection.Eachitem
                ElseIf RadioSalesman.EditValue = 2 Then
                    MGeneral.POSSettings.SalesManWindow = MGeneral.SalesManSelection.None
                End If
                If RdgPrinterDialog.EditValue = 0 Then
                    MGeneral.POSSettings.PrinterDialog = True
                Else
                    MGeneral.POSSettings.PrinterDialog = False
                End If
                ' Any non-zero value is stored as 1.
                If RdioMultiBilling.EditValue = 0 Then
                    MGeneral.POSSettings.MultiBilling = 0
                Else
                    MGeneral.POSSettings.MultiBilling = 1
                End If
                MGeneral.POSSettings.CustomerAutoCode = RadioCustomerAutocode.EditValue
                MGeneral.POSSettings.BarcodeSplit = ChkSplitBarcodeEnable.EditValue
                MGeneral.POSSettings.BarcodeSplitChar = txtSplitCharacter.EditValue
                MGeneral.POSSettings.BarcodeSplitStartEnd = RdoBarcodeSplitStartEnd.EditValue
                MGeneral.POSSettings.HomeDeliveryPaymode = RdoHomeDelivery.EditValue
                MGeneral.POSSettings.CounterID = cmbcounterName.EditValue
                MGeneral.POSSettings.CounterName = cmbcounterName.Text

                ' The file is written only after the in-memory settings are changed. If writing
                ' fails, those changes stay in memory, the error is shown, and the success message
                ' is skipped. WriteSchema stores the column types with the rows, and the path is
                ' joined with a backslash.
                MCaluation.POSSettingsdt.WriteXml(MGeneral.AppPath & "\POSSettingsdt.xml", XmlWriteMode.WriteSchema, True)
                DevExpress.XtraEditors.XtraMessageBox.Show("Updated Successfully.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnWeighing_Click(sender As System.Object, e As System.EventArgs) Handles btnWeighing.Click
        Try
            ' Any exception from opening the dialog is shown to the user.
            frmWeighingScale.ShowDialog()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtncustomerpolesettings_Click(sender As System.Object, e As System.EventArgs) Handles barbtncustomerpolesettings.Click
        Try
            ' Any exception from this dialog is caught and discarded without a message.
            frmcustomerpole.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' Show opens the designer without blocking, so this form stays usable while it is
            ' open.
            frmReportDesign.Show()
        Catch ex As Exception

        End Try
    End Sub
End Class
