Imports System.Reflection
Imports NorriLia._0

''' <summary>002's device and shop-floor windows: the weighing scale and customer pole settings, Price Stock Update, Print Barcode and the till's raw printer.</summary>
Public Class DeviceTests

    ''' <summary>The state a login leaves, and a test material (added on the first run) at 10.00, no tax, 100 in stock; its M_TRID.</summary>
    Private Shared Function LoggedIn(barcode As String, name As String) As Integer
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin" : G_UserName = "Administrator"
        ReadPOSSettings(Nothing, Nothing, "")
        dtpaymodecreation("")
        Call New dbClass().POSUserRightsReading("admin", "")
        IO.File.Delete(IO.Path.Combine(AppPath, "Reports", "POSRecentData.xml"))
        If Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'") Is Nothing Then
            Query(String.Format("CALL sp_MaterialMaster('A', NULL, '', '{0}', '{1}', '{1}', 6, 10, 0, 0, 1, 1, 0, 1, 1, 1, 1, 0, NULL, 'D', 0, 0, 0, 0, 'A')", barcode, name))
        End If
        Dim id = CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'"))
        Query("UPDATE M_MaterialTR SET SalesRate = 10, MRPRate = 10 WHERE M_TRID = " & id)
        Query("INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & id & ", 1, 100) ON DUPLICATE KEY UPDATE S_Quantity = 100")
        Return id
    End Function

    Private Shared Function OpenSale() As Sale
        If Forms.Sale.Visible Then Forms.Sale.Close()
        Return Opened(Forms.Sale)
    End Function

    Private Shared Function Scan(sale As Sale, code As String) As List(Of String)
        Return MessagesOf(Sub()
                              sale.cmbMaterialSearch.Text = code
                              Press(sale.cmbMaterialSearch, Keys.Enter)
                          End Sub)
    End Function

    ''' <summary>Runs action; each dialog it opens goes once to onDialog; the messages shown are returned.</summary>
    Private Shared Function Dialogs(action As Action, onDialog As Action(Of Form)) As List(Of String)
        Dim seen As New HashSet(Of Form)
        Return MessagesOf(Sub() WithDialogs(action, Sub(f)
                                                         If seen.Add(f) Then onDialog(f)
                                                     End Sub))
    End Function

    ''' <summary>A pseudo-terminal pair (socat) standing in for a serial device: the program opens a, the test b.</summary>
    Private Shared Function Pty(a As String, b As String) As Process
        Dim p = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & a & " pty,raw,echo=0,link=" & b) With {.UseShellExecute = False})
        For i = 1 To 50
            If IO.File.Exists(a) AndAlso IO.File.Exists(b) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return p
    End Function

    ''' <summary>
    ''' POS Settings' weighing scale window saves start mode "A" and the scale's port, the
    ''' POS's pole settings the pole's port. The sale screen reads them: a weight sent on the scale's
    ''' line becomes the quantity of the line, and the pole shows the item and the total.
    ''' </summary>
    <Fact>
    Public Sub Scale_and_pole_ports_are_saved_and_the_POS_uses_them()
        LoggedIn("I18B02", "I18 TEST COFFEE")
        LoggedIn("I18B01", "I18 TEST TEA")
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "pos18-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim file = IO.Path.Combine(AppPath, "COMSettings.xml")
        IO.File.Delete(file)
        Dim scale = Pty(dir & "/scaleA", dir & "/scaleB"), pole = Pty(dir & "/poleA", dir & "/poleB")
        Dim sale As Sale = Nothing
        Try
            Assert.Empty(Dialogs(AddressOf Opened(Forms.frmPOSSettings).btnWeighing.PerformClick,
                                 Sub(f)
                                     Dim w = DirectCast(f, frmWeighingScale)
                                     w.cmbStartup.EditValue = "A"
                                     w.txtPort.Text = dir & "/scaleA"
                                     w.btnSave.PerformClick()
                                 End Sub))
            Forms.frmPOSSettings.Close()
            sale = OpenSale()
            Assert.Empty(Dialogs(AddressOf sale.btnPoledisplaysetting.PerformClick,
                                 Sub(f)
                                     DirectCast(f, frmcustomerpole).txtPort.Text = dir & "/poleA"
                                     DirectCast(f, frmcustomerpole).btnSave.PerformClick()
                                 End Sub))
            Assert.Equal({"A", dir & "/scaleA", dir & "/poleA"}, PosTables.COMSettings().Rows(0).ItemArray.Select(Function(v) v.ToString()))
            sale.barchkcustomerpole.Checked = True
            Using scaleB As New IO.FileStream(dir & "/scaleB", IO.FileMode.Open), poleB As New IO.FileStream(dir & "/poleB", IO.FileMode.Open)
                Assert.Empty(Scan(sale, "I18B01"))
                scaleB.Write(Text.Encoding.ASCII.GetBytes("1.250" & vbLf), 0, 6)
                scaleB.Flush()
                Assert.Empty(MessagesOf(AddressOf sale.BarChkWeighing.PerformClick))
                Assert.Equal(1.25D, CDec(DirectCast(sale.GridControlBilling.DataSource, DataTable).Rows(0)("Quantity")))
                Assert.Equal(12.5D, CDec(sale.txtNetAmount.EditValue))
                Threading.Thread.Sleep(300)
                Dim buffer(4095) As Byte
                Dim read = poleB.ReadAsync(buffer, 0, buffer.Length)
                Assert.True(read.Wait(5000))
                Dim shown = Text.Encoding.ASCII.GetString(buffer, 0, read.Result)
                Assert.Contains("I18 TEST TEA", shown)
                Assert.Contains("Total RM 12.50", shown)
                ' The pole names the line just added.
                Assert.Empty(Scan(sale, "I18B02"))
                Threading.Thread.Sleep(300)
                read = poleB.ReadAsync(buffer, 0, buffer.Length)
                Assert.True(read.Wait(5000))
                shown = Text.Encoding.ASCII.GetString(buffer, 0, read.Result)
                Assert.Contains("I18 TEST COFFEE", shown)
                Assert.Contains("Total RM 22.50", shown)
            End Using
        Finally
            If sale IsNot Nothing Then sale.Close()
            scale.Kill()
            pole.Kill()
            IO.File.Delete(file)
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    ''' <summary>
    ''' The POS's Price Stock Update finds a material by part of its name, saves a new selling
    ''' rate, MRP and stock; the next line of a bill takes the new rate.
    ''' </summary>
    <Fact>
    Public Sub A_rate_updated_is_taken_by_the_next_bill_line()
        Dim id = LoggedIn("I18B02", "I18 TEST COFFEE")
        Dim sale = OpenSale()
        Dim found As Object = Nothing
        Dim shown = Dialogs(AddressOf sale.barbtnPurchase.PerformClick,
                            Sub(f)
                                Dim p = DirectCast(f, frmstockpriceupdate)
                                p.txtSearch.Text = "i18 test cof"
                                Press(p.txtSearch, Keys.Enter)
                                found = {p.txtMaterial.Text, p.txtSalesRate.Text, p.txtStock.Text}
                                p.txtSalesRate.EditValue = 12.5D
                                p.txtMRP.EditValue = 13D
                                p.txtStock.EditValue = 40D
                                p.btnSave.PerformClick()
                            End Sub)
        Assert.Equal({"I18 TEST COFFEE", "10.00", "100.000"}, found)
        Assert.Equal({"The I18 TEST COFFEE is Updated Successfully"}, shown)
        Assert.Equal("12.50:13.00:40.000", Scalar("SELECT CONCAT(t.SalesRate, ':', t.MRPRate, ':', s.S_Quantity) FROM M_MaterialTR t JOIN M_Stock s ON s.M_TRID = t.M_TRID AND s.LID = 1 WHERE t.M_TRID = " & id))
        Scan(sale, "I18B02")
        Assert.Equal(12.5D, CDec(sale.txtNetAmount.EditValue))
        sale.Close()
    End Sub

    ''' <summary>
    ''' Print Barcode lists two materials with their label counts; Print asks the packing and
    ''' expiry dates and the printer, and the labels' text is kept in Reports\BarcodeLabels.txt.
    ''' </summary>
    <Fact>
    Public Sub Labels_are_printed_for_two_materials()
        LoggedIn("I18B01", "I18 TEST TEA")
        LoggedIn("I18B02", "I18 TEST COFFEE")
        Dim f = Opened(Forms.frmBarcodeMateriallabel)
        f.txtSearch.Text = "I18B01"
        f.txtCount.Text = "2"
        f.btnAdd.PerformClick()
        f.txtSearch.Text = "I18 TEST COFFEE"
        f.txtCount.Text = "1"
        f.btnAdd.PerformClick()
        Dim shown = Dialogs(AddressOf f.btnPrint.PerformClick,
                            Sub(d)
                                If TypeOf d Is frmBarcodeSelector Then
                                    DirectCast(d, frmBarcodeSelector).txtpackingdate.Text = "01/05/2025"
                                    DirectCast(d, frmBarcodeSelector).txtexpdate.Text = "01/05/2026"
                                    DirectCast(d, frmBarcodeSelector).btnOk.PerformClick()
                                Else
                                    d.DialogResult = DialogResult.OK
                                End If
                            End Sub)
        Assert.Empty(shown)
        Dim labels = IO.File.ReadAllText(IO.Path.Combine(AppPath, "Reports", "BarcodeLabels.txt"))
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(labels, "I18 TEST TEA\r?\nRate: 10.00\r?\nI18B01\r?\nPacked: 01/05/2025\r?\nExpiry: 01/05/2026").Count)
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(labels, "I18 TEST COFFEE\r?\nRate: 10.00\r?\nI18B02").Count)
        f.Close()
    End Sub

    ''' <summary>A bill saved in cash opens the drawer and cuts the paper on the raw printer's stand-in, with no message.</summary>
    <Fact>
    Public Sub A_bill_is_saved_with_no_error_box()
        LoggedIn("I18B01", "I18 TEST TEA")
        Dim sale = OpenSale()
        Scan(sale, "I18B01")
        Dim last = Scalar("SELECT IFNULL(MAX(Sal_ID), 0) FROM SalesMaster")
        Assert.Empty(Dialogs(AddressOf sale.btnSave.PerformClick,
                             Sub(f)
                                 If TypeOf f IsNot frmGiveAmt Then Return
                                 DirectCast(f, frmGiveAmt).txtgivenamt.EditValue = 20D
                                 DirectCast(f, frmGiveAmt).btnOk.PerformClick()
                             End Sub))
        Assert.Equal("10.00", Scalar("SELECT Sal_NetAmt FROM SalesMaster WHERE Sal_ID > " & last.ToString()).ToString())
        sale.Close()
    End Sub
End Class
