' Scans a product barcode and shows that product's name and price, and a timer clears the display
' again. On load the form fills _DataSet from the LoadPOS procedure for the current company and
' location. Each Enter in the barcode box looks the scanned code up in that table's MBarcode
' column to get M_TRID. It then loads the material through clsdb.GetMeterial into _dsM and copies
' its name and SalesRate onto the labels. The lookup table is refetched after every scan, so a
' lookup depends on load having filled it first.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public Class frmScanProduct
    Dim clsdb As New dbClass
    Private _dsM As DataSet
    Dim Barcode As String = String.Empty
    Dim Errstr As String = String.Empty
    ''' <summary>
    ''' M_TRID of the last matched barcode, kept between scans and passed to GetMeterial.
    ''' </summary>
    Private _M_Trid As Integer = 0
    Private str As String

    Private Sub txtbarcode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtbarcode.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter ends a scan; other keys only type into the box.
                str = txtbarcode.Text
                MGeneral.SplitManualQty(str, 1, Barcode)
                ' Quantity 1 and mode BarcodeSplitQty are fixed here, so the barcode lookup always
                ' runs; a failure message comes back in Errstr and is shown before the box is
                ' cleared.
                If Not Get_product_info(Barcode, 1, "BarcodeSplitQty", Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
                txtbarcode.Text = ""

                ' Refetched after every scan, whether it succeeded or not, so the next lookup sees
                ' current barcodes.
                _DataSet = New DataSet
                Dim sParam1(1) As SqlParameter
                sParam1(0) = New SqlParameter("@COID", MGeneral.G_COID)
                sParam1(1) = New SqlParameter("@LID", MGeneral.G_LID)
                _DataSet = clsdb._sqlDataAdapter("LoadPOS", sParam1)


            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Wipes whatever the last scan showed and returns focus to the box for the next scan;
            ' exceptions are swallowed so a failed tick does not surface an error.
            txtbarcode.Text = ""
            txtbarcode.Focus()
            lblprice.Text = "0.00"
            lblproductname.Text = "Product Name "
            lblTime.Text = Date.Now

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a matching material row was found and its details reached the labels.
    ''' </summary>
    Function Get_product_info(ByRef _productCode As String, ByRef itemQty As Decimal, ByRef _Mode As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim _matCode As String = _productCode
            If _matCode Is Nothing Then

                Return False
            End If
            '1  Find material against _productCode
            If _Mode = "BarcodeSplitQty" Then
                ' Case is ignored, so a scanned "ab12" matches a stored "AB12".
                Dim queryData = From data In _DataSet.Tables(0)
                                Where String.Equals(CStr(data("MBarcode")), _matCode, StringComparison.CurrentCultureIgnoreCase)

                If Not queryData.Any Then


                    txtbarcode.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" & Environment.NewLine & "Kindly Refresh(F5) the Windows and Try Again."
                    Return False
                End If
                ' If several rows share the barcode, the first match wins.
                _M_Trid = queryData(0)("M_TRID")
            End If

            _dsM = clsdb.GetMeterial(_M_Trid, 1, itemQty)

            If Not _dsM Is Nothing Then
                If _dsM.Tables(0).Rows.Count > 0 Then

                    ' Every failure sets ErrorMsg and returns False; the caller shows it.
                    If Not GetMatDetails(Errstr, 0) Then
                        Errstr = " No BarCode Data Found"

                        Return False
                    End If

                Else
                    ' GetMeterial returned an empty table, so the labels go back to their blank
                    ' state.
                    lblprice.Text = "0.00"
                    lblproductname.Text = "Product Name "
                    ErrorMsg = " No BarCode Data Found"
                    Return False
                End If
            Else
                ErrorMsg = "Error Find on Error in OnSearch." & Environment.NewLine & "Please Check it."
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Function GetMatDetails(ByRef ErrorMsg As String, ByVal _matID As Integer) As Boolean
        Try
            ' Only the first row of _dsM is shown.
            If Not _dsM Is Nothing AndAlso _dsM.Tables(0).Rows.Count > 0 Then
                lblproductname.Text = _dsM.Tables(0).Rows(0)("MaterialName")
                Dim _Price As Decimal = _dsM.Tables(0).Rows(0)("SalesRate")
                ' Two decimals and no group separator: 1234.5 shows as "RM 1234.50".
                lblprice.Text = "RM " & _Price.ToString("###0.00")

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
    Dim _DataSet As DataSet
    Private Sub frmScanProduct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If IO.File.Exists(M_Details._appPath & "mypos.jpg") Then
                ' The image is copied into a new Bitmap and the original is disposed, so the jpg
                ' file is not held open while the form shows it.
                Using img As Image = Image.FromFile(M_Details._appPath & "mypos.jpg")
                    pictbox.Image = New Bitmap(img)
                End Using
            End If
            _DataSet = New DataSet
            Dim sParam1(1) As SqlParameter
            sParam1(0) = New SqlParameter("@COID", MGeneral.G_COID)
            sParam1(1) = New SqlParameter("@LID", MGeneral.G_LID)
            _DataSet = clsdb._sqlDataAdapter("LoadPOS", sParam1)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub frmScanProduct_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Frees the bitmap copy made at load.
        If pictbox.Image IsNot Nothing Then
            pictbox.Image.Dispose()
            pictbox.Image = Nothing
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
