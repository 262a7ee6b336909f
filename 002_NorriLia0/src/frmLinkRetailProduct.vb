' Lets the user view a product next to its linked product and save edits to the linked product's
' code, name, rates and quantity. The main product's code, barcode and name come in through the
' ShowDialog overload. On load, the company's material list is fetched into _DataSet and the main
' key is looked up there, then GetMeterial details fill the main fields. The main record's
' LinkM_Trid drives a second lookup of the same kind, which fills the link fields, and Enter in
' either search box repeats the matching chain. _DataSet, _dsM, _M_Trid, Barcode and Errstr are
' shared by both chains, so the link lookup overwrites what the main lookup left, and Update sends
' the link fields to a stored procedure and then clears the form.
Imports NorriLia._0.MGeneral
Imports DevExpress.XtraEditors

Public Class frmLinkRetailProduct
    ''' <summary>
    ''' MainItemCode, MainBarcode and MainProduct hold the ShowDialog arguments until the Load
    ''' handler copies them into the main fields.
    ''' </summary>
    Dim MainItemCode As String
    Dim MainBarcode As String
    Dim MainProduct As String
    Dim linkItemCode As String
    Dim linkItemBarcode As String
    Dim linkItemName As String
    Dim linkCost As Double = 0
    Dim linkSale As Double = 0
    Dim linkwholesale As Double = 0
    Dim linkQty As Double = 0
    ''' <summary>
    ''' Material list for the company from GRN_Load3; both lookup functions search its first table,
    ''' so loadLinkData or loadLinkData1 must fill it before either lookup runs.
    ''' </summary>
    Private _DataSet As DataSet
    Dim clsdb As New dbClass
    ''' <summary>
    ''' Details of one material from GetMeterial; each lookup replaces it, so once the main lookup
    ''' has gone on to the link lookup it holds the link item's rows.
    ''' </summary>
    Private _dsM As DataSet
    ''' <summary>
    ''' Lookup key left by SplitManualQty and then passed to the Get_product_info functions; both
    ''' search boxes share it.
    ''' </summary>
    Dim Barcode As String = String.Empty
    Dim Errstr As String = String.Empty
    ''' <summary>
    ''' M_TRID of the last row matched in _DataSet; after a link lookup it is the link material id
    ''' that is shown on the form and saved by Update.
    ''' </summary>
    Private _M_Trid As Integer = 0
    ''' <summary>
    ''' The values are stored before MyBase.ShowDialog because the Load handler that reads them runs
    ''' during that call.
    ''' </summary>
    Public Sub ShowDialog(ByVal _mainitemCode As String, ByVal _mainBarcode As String, ByVal _mainproduct As String)
        MainItemCode = _mainitemCode
        MainBarcode = _mainBarcode
        MainProduct = _mainproduct
        MyBase.ShowDialog()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            clear()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the main and link fields; the link cost, sales, wholesale and quantity editors go
    ''' back to 0 rather than empty.
    ''' </summary>
    Private Sub clear()
        Try
            txtmainitemcode.Text = ""
            cmbMaterialSearch1.Text = ""
            lblproductname.Text = ""

            txtlinkcode.Text = ""
            txtlinkproduct.Text = ""
            cmbMaterialSearch2.EditValue = ""
            txtlinkcost.EditValue = 0
            txtlinksales.EditValue = 0
            txtlinkwholesale.EditValue = 0
            txtlinkqty.EditValue = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmLinkRetailProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtmainitemcode.Text = MainItemCode
            cmbMaterialSearch1.Text = MainBarcode
            lblproductname.Text = MainProduct
            ' Runs the whole chain from the main barcode: main lookup, then the linked item
            ' through GetMatDetails.
            loadLinkData()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub loadLinkData()
        Try
            ' The list is fetched again on each call, so Enter in the main box also sees rows
            ' added since the form opened.
            _DataSet = New DataSet
            Dim ArParam(0) As SqlClient.SqlParameter
            ArParam(0) = New SqlClient.SqlParameter("@COID", G_COID)
            _DataSet = clsdb._sqlDataAdapter("GRN_Load3", ArParam)

            Dim _Barcode = cmbMaterialSearch1.Text
            ' A setting of 1 matches the box text against MN_ID, and any other value matches it
            ' against MBarcode.
            If POSSettings.ProductCodeVSName = 1 Then
                SplitManualQty(_Barcode, 1, Barcode)
                If Not Get_product_info(Barcode, 1, "ItemCode", Errstr) Then
                    ' On a failed lookup the main box is emptied and focused so the user can type
                    ' again; the lookup has already shown its own message.
                    cmbMaterialSearch1.Text = ""
                    cmbMaterialSearch1.Focus()
                    cmbMaterialSearch1.EditValue = Nothing
                End If
            Else
                SplitManualQty(_Barcode, 1, Barcode)
                If Not Get_product_info(Barcode, 1, "BarcodeSplitQty", Errstr) Then
                    cmbMaterialSearch1.Text = ""
                    cmbMaterialSearch1.Focus()
                    cmbMaterialSearch1.EditValue = Nothing
                End If
            End If
           
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Same steps as loadLinkData, but reads the second box and starts at the link lookup, so only
    ''' the link side changes and failures clear the second box.
    ''' </summary>
    Private Sub loadLinkData1()
        Try
            _DataSet = New DataSet
            Dim ArParam(0) As SqlClient.SqlParameter
            ArParam(0) = New SqlClient.SqlParameter("@COID", G_COID)
            _DataSet = clsdb._sqlDataAdapter("GRN_Load3", ArParam)

            Dim _Barcode = cmbMaterialSearch2.Text
            If POSSettings.ProductCodeVSName = 1 Then
                SplitManualQty(_Barcode, 1, Barcode)
                If Not Get_product_info1(Barcode, 1, "ItemCode", Errstr) Then
                    cmbMaterialSearch2.Text = ""
                    cmbMaterialSearch2.Focus()
                    cmbMaterialSearch2.EditValue = Nothing
                End If
            Else
                SplitManualQty(_Barcode, 1, Barcode)
                If Not Get_product_info1(Barcode, 1, "BarcodeSplitQty", Errstr) Then
                    cmbMaterialSearch2.Text = ""
                    cmbMaterialSearch2.Focus()
                    cmbMaterialSearch2.EditValue = Nothing
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbMaterialSearch1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbMaterialSearch1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Only Enter starts a lookup; an empty box shows a prompt instead.
                If Not cmbMaterialSearch1.EditValue = Nothing Then
                    loadLinkData()
                Else
                    Errstr = "Please Enter Barcode"
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Matches the key case-insensitively and takes the first matching row's M_TRID; for example,
    ''' in ItemCode mode "a100" finds a row whose MN_ID is "A100". Returns False on a Nothing key, a
    ''' miss, a Nothing GetMeterial result, a failed GetMatDetails, or any exception (silently). It
    ''' returns True when GetMeterial gives zero rows, and then no field changes.
    ''' </summary>
    Public Function Get_product_info(ByRef _productCode As String, ByRef itemQty As Decimal, ByRef _Mode As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim js As String = _productCode
            If js Is Nothing Then Return False
            Dim foundRows As IEnumerable(Of DataRow)

            If _Mode = "BarcodeSplitQty" Then
                foundRows = From dtrow In _DataSet.Tables(0)
                            Where String.Equals(CStr(dtrow("MBarcode")), js, StringComparison.CurrentCultureIgnoreCase)
                If Not foundRows.Any Then
                    cmbMaterialSearch1.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" + Environment.NewLine + "Kindly Refresh(F5) the Windows and Try Again."
                    XtraMessageBox.Show(ErrorMsg, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' With duplicate barcodes the first row wins.
                _M_Trid = foundRows(0)("M_TRID")
            ElseIf _Mode = "ItemCode" Then
                js = _productCode
                foundRows = From dtrow In _DataSet.Tables(0)
                            Where String.Equals(CStr(dtrow("MN_ID")), js, StringComparison.CurrentCultureIgnoreCase)
                If Not foundRows.Any Then
                    cmbMaterialSearch1.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" + Environment.NewLine + "Kindly Refresh(F5) the Windows and Try Again."
                    XtraMessageBox.Show(ErrorMsg, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                _M_Trid = foundRows(0)("M_TRID")
            End If

            ' Called with quantity 1 from loadLinkData; the result replaces _dsM, which
            ' GetMatDetails reads.
            _dsM = clsdb.GetMeterial(_M_Trid, 1, itemQty)
            If _dsM IsNot Nothing Then
                If _dsM.Tables(0).Rows.Count > 0 Then
                    ' GetMatDetails returns False when the main record has a zero link id, so this
                    ' message reports missing link data after the main fields are already filled.
                    If Not GetMatDetails(Errstr, 0) Then
                        Errstr = " No BarCode Data Found"
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            Else
                ErrorMsg = "Error Find on Error in OnSearch." + Environment.NewLine + "Please Check it."
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Always reads row 0 of _dsM, whatever rowindex is, and fills the main fields before trying
    ''' the linked item.
    ''' </summary>
    Private Function GetMatDetails(ByRef ErrorMsg As String, ByVal rowindex As Integer) As Boolean
        Try
            If _dsM IsNot Nothing AndAlso _dsM.Tables(0).Rows.Count > 0 Then

                txtmainitemcode.Text = _dsM.Tables(0).Rows(0)("MN_ID")
                lblproductname.Text = _dsM.Tables(0).Rows(0)("MaterialName")
                cmbMaterialSearch1.EditValue = _dsM.Tables(0).Rows(0)("MBarcode")
                
                ' LinkM_Trid names the linked material; its text becomes the key for the second
                ' lookup and is matched against MN_ID or MBarcode according to the mode, not
                ' against M_TRID.
                Dim _linkmaterialId = _dsM.Tables(0).Rows(0)("LinkM_Trid")
                If (_linkmaterialId = 0 OrElse String.IsNullOrWhiteSpace(CStr(_linkmaterialId))) Then
                    Return False
                End If

                Dim _linkItemCode As String = _linkmaterialId
                If POSSettings.ProductCodeVSName = 1 Then
                    SplitManualQty(_linkItemCode, 1, Barcode)
                    ' A failed link lookup clears the main search box, not the second one, and
                    ' this function still returns True.
                    If Not Get_product_info1(Barcode, 1, "ItemCode", Errstr) Then
                        cmbMaterialSearch1.Text = ""
                        cmbMaterialSearch1.Focus()
                        cmbMaterialSearch1.EditValue = Nothing
                    End If
                Else
                    SplitManualQty(_linkItemCode, 1, Barcode)
                    If Not Get_product_info1(Barcode, 1, "BarcodeSplitQty", Errstr) Then
                        cmbMaterialSearch1.Text = ""
                        cmbMaterialSearch1.Focus()
                        cmbMaterialSearch1.EditValue = Nothing
                    End If
                End If
                Return True
            Else
                ErrorMsg = "No Data."
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Mirror of Get_product_info for the link side: a miss clears cmbMaterialSearch2, and a match
    ''' fills the link fields through GetMatDetails1. It replaces _dsM and _M_Trid, so when
    ''' GetMatDetails calls it, both then describe the link item.
    ''' </summary>
    Public Function Get_product_info1(ByRef _productCode As String, ByRef itemQty As Decimal, ByRef _Mode As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim js As String = _productCode
            If js Is Nothing Then Return False
            Dim foundRows As IEnumerable(Of DataRow)

            If _Mode = "BarcodeSplitQty" Then
                foundRows = From dtrow In _DataSet.Tables(0)
                            Where String.Equals(CStr(dtrow("MBarcode")), js, StringComparison.CurrentCultureIgnoreCase)
                If Not foundRows.Any Then
                    cmbMaterialSearch2.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" + Environment.NewLine + "Kindly Refresh(F5) the Windows and Try Again."
                    XtraMessageBox.Show(ErrorMsg, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                _M_Trid = foundRows(0)("M_TRID")
            ElseIf _Mode = "ItemCode" Then
                js = _productCode
                foundRows = From dtrow In _DataSet.Tables(0)
                            Where String.Equals(CStr(dtrow("MN_ID")), js, StringComparison.CurrentCultureIgnoreCase)
                If Not foundRows.Any Then
                    cmbMaterialSearch2.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" + Environment.NewLine + "Kindly Refresh(F5) the Windows and Try Again."
                    XtraMessageBox.Show(ErrorMsg, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                _M_Trid = foundRows(0)("M_TRID")
            End If

            _dsM = clsdb.GetMeterial(_M_Trid, 1, itemQty)
            If _dsM IsNot Nothing Then
                If _dsM.Tables(0).Rows.Count > 0 Then
                    ' Passes the matched M_TRID so it is displayed and later sent back as @M_TRID;
                    ' a failure shows Errstr, which GetMatDetails1 set.
                    If Not GetMatDetails1(Errstr, _M_Trid) Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            Else
                ErrorMsg = "Error Find on Error in OnSearch." + Environment.NewLine + "Please Check it."
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the link item's code, name, barcode, rates and stock quantity from row 0 of _dsM into
    ''' the editors; txtlinkmaterialId takes _matID, which Update converts back to an integer.
    ''' </summary>
    Private Function GetMatDetails1(ByRef ErrorMsg As String, ByVal _matID As Integer) As Boolean
        Try
            If _dsM IsNot Nothing AndAlso _dsM.Tables(0).Rows.Count > 0 Then
                txtlinkmaterialId.Text = _matID
                txtlinkcode.Text = _dsM.Tables(0).Rows(0)("MN_ID")
                txtlinkproduct.Text = _dsM.Tables(0).Rows(0)("MaterialName")
                cmbMaterialSearch2.EditValue = _dsM.Tables(0).Rows(0)("MBarcode")
                txtlinkcost.EditValue = _dsM.Tables(0).Rows(0)("PurchaseRate")
                txtlinksales.EditValue = _dsM.Tables(0).Rows(0)("SalesRate")
                txtlinkwholesale.EditValue = _dsM.Tables(0).Rows(0)("WholesaleRate")
                txtlinkqty.EditValue = _dsM.Tables(0).Rows(0)("s_quantity")

                Return True
            Else
                ErrorMsg = "No Data."
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' A loaded link item is required; txtlinkcode is filled only by GetMatDetails1 and
            ' emptied by clear.
            If txtlinkcode.Text = String.Empty Then
                Errstr = "Please Enter the Barcode Code"
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbMaterialSearch2.Focus()
                Exit Sub
            End If

            ' Thirteen parameters, indexes 0 to 12.
            Dim ArParms(12) As SqlClient.SqlParameter
            ArParms(0) = New SqlClient.SqlParameter("@mode", "U")
            ' The id of the link item whose details are shown in the link fields.
            ArParms(1) = New SqlClient.SqlParameter("@M_TRID", CInt(txtlinkmaterialId.Text))
            ' If txtlinkmaterialId is empty or not numeric, CInt above throws and the empty Catch
            ' ends the handler with nothing saved and no message.
            ArParms(2) = New SqlClient.SqlParameter("@MN_ID", txtlinkcode.Text)
            ArParms(3) = New SqlClient.SqlParameter("@MBarcode", cmbMaterialSearch2.Text)
            ArParms(4) = New SqlClient.SqlParameter("@ItemName", txtlinkproduct.Text)
            ' The product name is sent both as ItemName and as PrintName.
            ArParms(5) = New SqlClient.SqlParameter("@PrintName", txtlinkproduct.Text)
            ' Rates go as the editors' text, so the database parameter does the numeric
            ' conversion.
            ArParms(6) = New SqlClient.SqlParameter("@PurchaseRate", txtlinkcost.Text)
            ArParms(7) = New SqlClient.SqlParameter("@SalesRate", txtlinksales.Text)
            ArParms(8) = New SqlClient.SqlParameter("@WholesaleRate", txtlinkwholesale.Text)
            ' FixedRate receives the wholesale rate.
            ArParms(9) = New SqlClient.SqlParameter("@FixedRate", txtlinkwholesale.Text)
            ' Company and location are sent as the constant 1.
            ArParms(10) = New SqlClient.SqlParameter("@COID", 1)
            ArParms(11) = New SqlClient.SqlParameter("@LOID", 1)
            ' MinQty takes the quantity shown from s_quantity, passed as the editor's value rather
            ' than its text.
            ArParms(12) = New SqlClient.SqlParameter("@MinQty", txtlinkqty.EditValue)

            Dim exc As Boolean = clsdb._ExecuteNonQuery("[sp_MaterialMaster_LinkUpdate]", ArParms)
            ' The success alert uses image 1 of the main form's image collection, and the failure
            ' alert uses image 0.
            If exc = True Then
                MDIForm.AlertControl1.Show(Me, Version, String.Format("The {0} is Saved Successfully", cmbMaterialSearch2.Text), MDIForm.ImageCollection1.Images(1))
            Else
                MDIForm.AlertControl1.Show(Me, Version, String.Format("The {0} is Saved Falied", cmbMaterialSearch2.Text), MDIForm.ImageCollection1.Images(0))
            End If
            ' Runs after either outcome, so a failed save also clears the entered values.
            clear()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbMaterialSearch2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbMaterialSearch2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter in the link box reruns only the link lookup, leaving the main fields as
                ' they are.
                If Not cmbMaterialSearch2.EditValue = Nothing Then
                    loadLinkData1()
                Else
                    Errstr = "Please Enter Barcode"
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
