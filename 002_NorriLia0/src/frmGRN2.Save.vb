' Saves or updates a goods-received note from the form's grids. The save button handler first
' commits pending grid edits and asks for confirmation. It then checks the GRN number, each line's
' prices and the bill amount. The sign of the line purchase rates decides between a purchase and a
' purchase return, and therefore which stored procedure name goes to SaveGRN or UpdateGRN. SaveGRN
' flattens the detail lines, payments and other expenses into colon-separated strings, each record
' ending in "]". After a successful run, ClearText empties the shared tables and, through
' ItemStatus and AccountStatus, disables the buttons and resets AppSettings.ACType and the form
' title.
Imports DevExpress.XtraEditors

Partial Public Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub barbtnsaveGRN_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsaveGRN.ItemClick
        Try
            ' Commits the cell being edited into the bound tables before anything reads them;
            ' without this, the last typed value would be missing from validation and from the
            ' saved strings.
            GridViewGRN.CloseEditor()
            GridControlGRN.Update()
            dtGRNHdr.AcceptChanges()
            GridViewGRN.UpdateCurrentRow()

            ' Any answer other than Yes leaves every table untouched.
            If XtraMessageBox.Show("Are you sure to Save?", Version, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub

            VGridControlGRNDetails.Update()

            If VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0) = "" Then
                MDIForm.AlertControl1.Show(Me, Version, "Please Enter the GRNNo", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If

            ' CheckPurcSaleValue writes its validation message straight into Errstr, and Errstr is
            ' also passed here as the ByRef argument, so either kind of failure leaves its text in
            ' Errstr for the alert.
            If CheckPurcSaleValue(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, Version, Errstr, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If

            ' Compares the bill amount entered in the first details row with the computed header
            ' net amount; for example BillAmt 1000 against PHDR_NETAMT 980 shows a balance of 20,
            ' and only a No answer stops the save.
            If dtGRNDetails.Rows(0)("BillAmt") <> dtGRNHdr.Rows(0)("PHDR_NETAMT") Then
                If XtraMessageBox.Show("Bill Amount is not Correct Please Check" & Environment.NewLine & _
                                       "          Are You Sure to Save?" & Environment.NewLine & Environment.NewLine & _
                                       "Orginal Bill Amount : " & dtGRNDetails.Rows(0)("BillAmt") & Environment.NewLine & _
                                       "Total Bill Amount :" & dtGRNHdr.Rows(0)("PHDR_NETAMT") & Environment.NewLine & _
                                       "Balance Amount :" & dtGRNDetails.Rows(0)("BillAmt") - dtGRNHdr.Rows(0)("PHDR_NETAMT"), _
                                       Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            End If

            ' These queries are deferred and run again on each Any call. A row with a rate of
            ' exactly 0 falls in neither set, so when all rates are zero no branch below saves
            ' anything.
            Dim prow1 = From DataRow1 In dtGRNDtl _
                        Where DataRow1.Field(Of Decimal)("PDTL_PURCHASERATE") < 0
            Dim prow2 = From DataRow1 In dtGRNDtl _
                        Where DataRow1.Field(Of Decimal)("PDTL_PURCHASERATE") > 0

            If barbtnsaveGRN.Caption = "Save" Then
                ' Negative purchase rates mark return lines and positive ones mark purchase lines.
                ' A mix of both is refused, but the handler still goes on to ClearText afterwards.
                If prow2.Any And prow1.Any Then
                    XtraMessageBox.Show(Me, "you can't save or update in purchase entry and purchase return in both ", Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf prow1.Any And Not prow2.Any Then
                    ' Marks the document as a return, which makes SaveGRN skip its positive net
                    ' amount check; nothing in this handler sets the flag back to False.
                    PurchcaseReturn = True
                    LayoutControlGroup1.AppearanceGroup.BackColor = Color.Red
                    ' A False result means SaveGRN has already shown its own message, so the
                    ' handler exits without clearing the form.
                    If SaveGRN("[sp_purchasereturn_insert]") = True Then
                        MDIForm.AlertControl1.Show(Me, Version, "Successfully Saved.", MDIForm.ImageCollection1.Images(1))
                        barbtnsaveGRN.Caption = "Save"
                    Else
                        Exit Sub
                    End If
                ElseIf prow2.Any And Not prow1.Any Then
                    If SaveGRN("[sp_purchasehdr_insert]") = True Then
                        MDIForm.AlertControl1.Show(Me, Version, "Successfully Saved.", MDIForm.ImageCollection1.Images(1))
                        barbtnsaveGRN.Caption = "Save"
                    Else
                        Exit Sub
                    End If
                End If
            ElseIf barbtnsaveGRN.Caption = "Update" Then
                If prow2.Any And prow1.Any Then
                    XtraMessageBox.Show(Me, "you can't save or update in purchase entry and purchase return in both ", Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf prow1.Any And Not prow2.Any Then
                    ' Update path mirrors the save path, using the update procedures and the same
                    ' return marking.
                    PurchcaseReturn = True
                    LayoutControlGroup1.AppearanceGroup.BackColor = Color.Red
                    If UpdateGRN("[sp_purchasereturn_update]", Nothing) = False Then Exit Sub
                    MDIForm.AlertControl1.Show(Me, Version, "Successfully Updated.", MDIForm.ImageCollection1.Images(1))
                    barbtnsaveGRN.Caption = "Save"
                ElseIf prow2.Any And Not prow1.Any Then
                    If UpdateGRN("[sp_purchasehdr_update]", Nothing) = False Then Exit Sub
                    MDIForm.AlertControl1.Show(Me, Version, "Successfully Updated.", MDIForm.ImageCollection1.Images(1))
                    barbtnsaveGRN.Caption = "Save"
                End If
            End If

            ' Reached whenever no branch exited early, so the entered data is discarded after each
            ' successful save or update.
            If ClearText(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, Version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Empties the detail, header and expense tables and resets the caption, so the next click is
    ''' treated as a fresh save; it then disables the buttons through ItemStatus.
    ''' </summary>
    Private Function ClearText(ByRef ErrorMsg As String) As Boolean
        Try
            dtGRNDetails.Rows.Clear()
            dtGRNDtl.Rows.Clear()
            dtGRNHdr.Rows.Clear()

            dtoHeader.Rows.Clear()
            GridControlGRN.Update()
            barbtnsaveGRN.Caption = "Save"

            If ItemStatus(False, ErrorMsg) = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Enables or disables the save, delete and clear buttons together. It then forces ACType to 0
    ''' before AccountStatus toggles it, so a successful call always ends with ACType 1 and the
    ''' title "GRN".
    ''' </summary>
    Private Function ItemStatus(ByVal St As Boolean, ByRef ErrorMsg As String) As Boolean
        Try
            barbtnsaveGRN.Enabled = St
            barbtnDeleteGRN.Enabled = St
            barbtnClearGRN.Enabled = St
            AppSettings.ACType = 0
            If AccountStatus(ErrorMsg) = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try


    End Function

    Private Function AccountStatus(ByRef ErrorMsg As String) As Boolean
        Try
            If AppSettings.ACType = 0 Then
                AppSettings.ACType = 1
                Me.Text = "GRN"
            Else
                AppSettings.ACType = 0
                Me.Text = "GRN(Purchase Entry)"
            End If
            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Stops at the first line where the sale rate is below the purchase rate, or where the cost is
    ''' above the sale rate. For example, purchase 50 and sale 45 fail the first test, while
    ''' purchase 40, cost 48 and sale 45 fail the second. An empty table passes.
    ''' </summary>
    Private Function CheckPurcSaleValue(ByRef ErrorMsg As String) As Boolean
        Try
            For Each dataRow1 As DataRow In dtGRNDtl.Rows
                If dataRow1("PDTL_SALERATE") < dataRow1("PDTL_PURCHASERATE") Then
                    Errstr = "Please Check the Purchase Price and Sales Price " & Environment.NewLine & "Barcode No :" & dataRow1("MBarcode")
                    Return False
                ElseIf dataRow1("PDTL_COSTPRICE") > dataRow1("PDTL_SALERATE") Then
                    Errstr = "Please Check the Cost and Sales Price " & Environment.NewLine & "Barcode No :" & dataRow1("MBarcode")
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Function SaveGRN(ByVal SPName As String, Optional ByVal dtpay As DataTable = Nothing) As Boolean
        Try
            ' Marks the detail rows unchanged before they are read; only the values are used from
            ' here on.
            dtGRNDtl.AcceptChanges()

            Dim sw As String = String.Empty
            Dim otherexp As String = String.Empty
            Dim paymode As String = String.Empty
            Dim mobile As String = String.Empty

            Dim RewardPoints As Decimal = Decimal.Zero
            Dim barcode As String = String.Empty

            ' Ordinary purchases with a net amount of zero or less are rejected; returns skip this
            ' check.
            If PurchcaseReturn = False Then ' its not purchase Return
                If dtGRNHdr.Rows(0)("PHDR_NETAMT") <= 0 Then
                    XtraMessageBox.Show("Kindly Check the Purchase Total Amount.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            For Each drow As DataRow In dtGRNDtl.Rows

                ' Lines with M_TRID of zero or less are left out of the string without warning.
                If drow("M_TRID") > 0 Then
                    barcode = drow("MBarcode")
                    Dim query = From stockRow In _DataSet.Tables(1)
                                Where stockRow.Field(Of String)("MBarcode") = barcode

                    ' Each sent line's barcode must exist in the second table of _DataSet; one
                    ' unknown barcode aborts the whole save.
                    If query.Any Then
                        ' Appends twenty fields, each followed by ":", and closes the record with
                        ' "]", giving for example "12:50:2:100:...:]" per line.
                        sw &= drow("M_TRID") & ":" & drow("PDTL_PURCHASERATE") & ":" _
                        & drow("PDTL_PURCHASEQTY") & ":" & drow("PDTL_PURCHASEAMT") & ":" _
                        & drow("PDTL_TAXID") & ":" & drow("PDTL_TAX") & ":" & drow("PDTL_TAXTYPE") & ":" _
                        & drow("PDTL_DISCP") & ":" & drow("PDTL_DISCAMT") & ":" & drow("PDTL_NETAMT") & ":" _
                        & drow("PDTL_COSTPRICE") & ":" & drow("PDTL_SALERATE") & ":" & drow("PDTL_MARGIN") & ":" & drow("PDTL_STAUTS") & ":" & drow("PDTL_COMID") & ":" _
                        & drow("PDTL_LOCID") & ":" & drow("PDTL_MACHINEID") & ":" & drow("PDTL_TAXAMT") & ":" & drow("PDTL_WHOLESALERATE") & ":" & drow("PDTL_GROSSAMT") & ":]"
                    Else
                        XtraMessageBox.Show("This " & drow("Barcode") & " is not Exists" & Environment.NewLine _
                                            & "Please Check.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If

                End If

            Next


            ' Without a payment table, one payment record covers the whole net amount, with mode
            ' "1" when PurchaseDefaultPaymode is set and "2" otherwise. For a net of 980 that
            ' gives "1:980:]".
            If dtpay Is Nothing Then
                If AppSettings.PurchaseDefaultPaymode = True Then
                    paymode = "1" + ":" & dtGRNHdr.Rows(0)("PHDR_NETAMT") & ":]"
                Else
                    paymode = "2" + ":" & dtGRNHdr.Rows(0)("PHDR_NETAMT") & ":]"
                    ' Only the non-default mode, and the payment-table path, send the supplier's
                    ' display text as the account name; the default mode leaves it empty.
                    mobile = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
                End If
            Else
                For Each drow As DataRow In dtpay.Rows
                    ' Payment rows with an amount of zero or less are skipped.
                    If drow("Amt") > 0 Then
                        paymode &= drow("PMO_ID") & ":" & drow("Amt") & ":]"
                    End If
                Next
                mobile = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
            End If

            For Each expRow As DataRow In dtoHeader.Rows
                ' Each other-expense row becomes "Header:Amt:]" and the rows are joined end to
                ' end.
                otherexp &= expRow("Header") & ":" & expRow("Amt") & ":]"
            Next

            ' Declares indexes 0 to 20, so all 21 slots below are filled.
            Dim pram(20) As SqlClient.SqlParameter
            pram(0) = New SqlClient.SqlParameter("@PHDR_GRNNo", VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0))
            pram(1) = New SqlClient.SqlParameter("@PHDR_BillNo", VGridControlGRNDetails.GetCellValue(EditorRowBillNo, 0))
            pram(2) = New SqlClient.SqlParameter("@PHDR_PurchaseDate", VGridControlGRNDetails.GetCellValue(EditorRowGRNDate, 0))
            pram(3) = New SqlClient.SqlParameter("@PHDR_SupplierID", VGridControlGRNDetails.GetCellValue(EditorRowSupplierName, 0))
            pram(4) = New SqlClient.SqlParameter("@Customer", sw)
            pram(5) = New SqlClient.SqlParameter("@Paymodetxt", paymode)
            pram(6) = New SqlClient.SqlParameter("@OtherExptxt", otherexp)
            pram(7) = New SqlClient.SqlParameter("@accountname", mobile)
            pram(8) = New SqlClient.SqlParameter("@PHDR_NETAMT", dtGRNHdr.Rows(0)("PHDR_NETAMT"))
            pram(9) = New SqlClient.SqlParameter("@PHDR_GRNDATE", dtGRNHdr.Rows(0)("PHDR_GRNDATE"))
            pram(10) = New SqlClient.SqlParameter("@PHDR_GIVENAMT", VGridControlGRNDetails.GetCellValue(rowBasicamt, 0))
            pram(11) = New SqlClient.SqlParameter("@PHDR_BILLDISCPER", VGridControlGRNDetails.GetCellValue(rowdiscper, 0))
            pram(12) = New SqlClient.SqlParameter("@PHDR_BILLDISCAMT", VGridControlGRNDetails.GetCellValue(rowdiscamt, 0))
            pram(13) = New SqlClient.SqlParameter("@PHDR_BASICAMT", VGridControlGRNDetails.GetCellValue(EditorRowBillAmount, 0))
            pram(14) = New SqlClient.SqlParameter("@PHDR_ACTYPE", AppSettings.ACType)
            pram(15) = New SqlClient.SqlParameter("@PHDR_SHIFTNO", "0")
            pram(16) = New SqlClient.SqlParameter("@PHDR_DAYNO", "0")
            pram(17) = New SqlClient.SqlParameter("@PHDR_USERID", G_StID)
            pram(18) = New SqlClient.SqlParameter("@PHDR_COMID", G_COID)
            pram(19) = New SqlClient.SqlParameter("@PHDR_LOCID", G_LID)
            pram(20) = New SqlClient.SqlParameter("@PHDR_MACHINEID", "0")

            ' Any database error goes to the Catch below, which shows the message and returns
            ' False, so the caller keeps the form's data.
            clsdb._ExecuteNonQuery(SPName, pram)


            Return True
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try

    End Function
End Class
