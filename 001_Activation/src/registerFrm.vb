Imports System.IO
#Region "imports"
Imports System.Net
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System
Imports System.Xml
Imports System.Data
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Security.Cryptography
#End Region
''' <summary>
''' Registers and activates workstations for a branch through a wizard form that talks to a remote
''' web service with HTTP GET query strings. On load it reads the branch WebId from the current
''' user's registry and builds ClientActiveTable, which is bound to GridControl1. Every later
''' request carries that WebId as restid. GetBranchInformation fills the branch fields (request
''' 200), btnUpdate sends them back as JSON (201), btnGetInfos loads the branch's activation rows
''' (202) and btnupload posts each row (203). Clicking a grid row copies its values into the edit
''' fields that btnAdd, btnGenerateKey, btngetkey and btnActivate then read, so a row should be
''' selected before those steps.
''' </summary>
Public Class registerFrm
    Private boolNewregistration As Boolean = False
    Private boolAlreadyRegister As Boolean = False
    ''' <summary>
    ''' Shared instance used by GetBranchInformation to read the local disk serial and computer
    ''' name; btngetkey creates its own instance instead.
    ''' </summary>
    Dim creg As New clsRegisterKey
    ''' <summary>
    ''' Base address for the branch-information request, set in registerFrm_Load;
    ''' GetBranchInformation appends the restid parameter to it.
    ''' </summary>
    Dim URL_Link As String
    Dim URL_ftp As String
    Dim Rest_Name As String
    ''' <summary>
    ''' Branch identifier read from the registry at load; every service request sends it as restid,
    ''' so it stays Nothing or empty when the registry value is missing.
    ''' </summary>
    Dim WebId As String
    ''' <summary>
    ''' Database helper used only by btnGenerateKey to run the counter stored procedure.
    ''' </summary>
    Dim dbcls As New dbClass

    Private Sub btnRegister_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub registerFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            URL_Link = "http://crm.example/model/webcrm.php?WebCrmRequest=200"
            ' Registry.GetValue returns the supplied default, Nothing, when the key or value is
            ' absent, and the IsNullOrEmpty check below catches that.
            WebId = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\POSAPP", "WebId", Nothing)
            If String.IsNullOrEmpty(WebId) Then
                ' The warning does not stop loading, so createTable still runs and later requests
                ' go out with an empty restid.
                MessageBox.Show("Your System Not Registered", "Err")
            End If
            ' Must run before any handler touches ClientActiveTable, which stays Nothing until
            ' this call.
            createTable()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub WizardControl1_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            ' Finish and Cancel both end the whole application rather than just closing this form.
            Application.Exit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub GetBranchInformation()
        Try
            ' The restid is appended to a URL that already has a query, so a WebId of 17 adds
            ' "&restid=17".
            Dim request As HttpWebRequest = HttpWebRequest.Create(URL_Link & "&restid=" & WebId)
            request.Proxy.Credentials = CredentialCache.DefaultCredentials
            request.Method = "GET"
            request.Headers.Add("Accept-Language", "en-GB")
            ' ServicePointManager settings are process-wide, so they also apply to later requests;
            ' they are set before GetResponse so this connection uses TLS 1.2.
            System.Net.ServicePointManager.Expect100Continue = True
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            ' GetResponse throws a WebException on a failed or non-success reply, and the Catch
            ' below reports it.
            Dim response As HttpWebResponse = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As StreamReader = New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            If (Not String.IsNullOrEmpty(responseFromServer)) Then
                ' Expects a JSON array. Each element overwrites the same text boxes, so with
                ' several elements the last one wins, and an empty array leaves the fields
                ' unchanged.
                Dim objMUserInfoGroup As InvoiceGroup() = JsonConvert.DeserializeObject(Of InvoiceGroup())(responseFromServer)
                For Each users In objMUserInfoGroup
                    txtbranchid.Text = users.branchid
                    txtbranchname.Text = users.branchname
                    txtcompanyid.Text = users.customerId
                    txtcompanyname.Text = users.customerName
                    txtaddress.Text = users.branchaddress
                    txtemail.Text = users.branchemail
                    txtcontactno.Text = users.branchcontact
                    txtanydesk.Text = users.branchanydesk
                    Dim lockData As String = users.branchactivationcode
                    Dim strLock As String = users.branchlock
                    txtserverno.Text = users.branchserver
                    txtclientno.Text = users.branchclient
                    txttabno.Text = users.branchtab
                Next
                ' Copies the branch id and name to the activation page and fills the hardware
                ' fields from this machine, so a new row describes the local system.
                txtabranchid.Text = txtbranchid.Text
                txtabranchname.Text = txtbranchname.Text
                txtahddid.Text = creg.getHardDiskSerialNo()
                txtasystemname.Text = creg.getComputerName
            Else
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub btnGetInfo_Click(sender As Object, e As EventArgs) Handles btnGetInfo.Click
        Try
            GetBranchInformation()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub WizardControl1_CancelClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        Try
            Application.Exit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a GET to the complete URL passed in and judges success only by the reply body, which
    ''' is shown in Label21. A request failure is caught here, so callers carry on.
    ''' </summary>
    Public Sub _JsonSend(ByRef _val As String)
        Try
            Dim req As System.Net.WebRequest
            Dim resp As System.Net.WebResponse
            req = System.Net.WebRequest.Create(_val)
            resp = req.GetResponse()
            Dim stream As System.IO.Stream = resp.GetResponseStream()
            Dim reader As System.IO.StreamReader = New System.IO.StreamReader(stream)
            Dim sResponse As String = reader.ReadToEnd()
            ' Only CR LF pairs are removed, and LTrim drops only leading spaces. So "1" followed
            ' by CR LF becomes "1" and counts as success, while "1 " with a trailing space or a
            ' bare LF does not.
            Dim sResp As String = sResponse.Replace(Chr(13) & Chr(10), "")
            If (LTrim(sResp) = "1") Then
                Label21.Text = "Data Updated"
            Else
                Label21.Text = "Error Data Updated"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            Dim _val As String
            _val = "http://crm.example/model/webcrm.php?"
            'Create Json and send to webservice 
            Dim _WebArray As New InvoiceGroup
            _WebArray.branchid = txtbranchid.Text
            _WebArray.branchname = txtbranchname.Text
            _WebArray.customerId = txtcompanyid.Text
            _WebArray.customerName = txtcompanyname.Text
            _WebArray.branchaddress = txtaddress.Text
            _WebArray.branchemail = txtemail.Text
            _WebArray.branchcontact = txtcontactno.Text
            _WebArray.branchanydesk = txtanydesk.Text
            _WebArray.branchserver = txtserverno.Text
            _WebArray.branchclient = txtclientno.Text
            _WebArray.branchtab = txttabno.Text
            Dim _JsonN As String = JsonConvert.SerializeObject(_WebArray)
            ' EscapeDataString keeps characters such as &, = and quotes inside field values from
            ' splitting the query string; {"a":"1"} becomes %7B%22a%22%3A%221%22%7D.
            _JsonSend(_val & "WebCrmRequest=201&restid=" & WebId & "&json=" & Uri.EscapeDataString(_JsonN))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnGetInfos_Click(sender As Object, e As EventArgs) Handles btnGetInfos.Click
        Try
            Dim _val As String
            _val = "http://crm.example/model/webcrm.php?"
            Dim request As HttpWebRequest = HttpWebRequest.Create(_val & "WebCrmRequest=202&restid=" & WebId)
            request.Proxy.Credentials = CredentialCache.DefaultCredentials
            request.Method = "GET"
            request.Headers.Add("Accept-Language", "en-GB")
            System.Net.ServicePointManager.Expect100Continue = True
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim response As HttpWebResponse = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As StreamReader = New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            If (Not String.IsNullOrEmpty(responseFromServer)) Then
                ' An empty array reports "No Data Updated" and leaves the rows already in the
                ' table untouched.
                Dim objMUserInfoGroup As InvoiceGroupActive() = JsonConvert.DeserializeObject(Of InvoiceGroupActive())(responseFromServer)
                If (objMUserInfoGroup.Length = 0) Then
                    Label21.Text = "No Data Updated"
                Else
                    ' Existing rows are cleared first, so reloading replaces the grid contents
                    ' instead of appending duplicates.
                    ClientActiveTable.Rows.Clear()
                    ClientActiveTable.BeginInit()
                    For Each users In objMUserInfoGroup
                        ' The values follow the column order from createTable. Substring(0, 1)
                        ' keeps only the first character of the licence type, so "ABC" becomes
                        ' "A". An empty value throws, stopping the loop with only the earlier rows
                        ' added.
                        ClientActiveTable.Rows.Add(users.dba_id, users.dba_bid, users.dba_systemname, users.dba_systemtype, users.dba_licentype.Substring(0, 1), users.dba_registerdate, users.dba_hddid, users.dba_countername, users.dba_orderno, users.dba_active)
                    Next
                    ClientActiveTable.EndInit()
                    ' Marks every row as unchanged; btnupload still sends all rows whatever their
                    ' state.
                    ClientActiveTable.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ClientActiveTable.BeginInit()
            ' The button caption acts as the mode flag. GridControl1_Click sets it to "Update",
            ' and this handler and btnupload set it back to "Add".
            If (btnAdd.Text = "Update") Then
                ' FocusedRowHandle is used directly as the DataTable row index, so the grid rows
                ' must be in table order. Indexes 2 to 8 follow createTable; the id, branch id and
                ' active columns are left as they were.
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(2) = txtasystemname.Text
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(3) = cmbasystemtype.Text
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(4) = cmalicencetype.Text.Substring(0, 1)
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(5) = cmbaregisterdate.Text
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(6) = txtahddid.Text
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(7) = txtacountername.Text
                ClientActiveTable.Rows(GridView1.FocusedRowHandle)(8) = txtaorderno.Text
                btnAdd.Text = "Add"
            Else
                ' New rows get id "0" and omit dba_active, which then takes the column's
                ' DefaultValue.
                ClientActiveTable.Rows.Add("0", txtabranchid.Text, txtasystemname.Text, cmbasystemtype.Text, cmalicencetype.Text.Substring(0, 1), cmbaregisterdate.Text, txtahddid.Text, txtacountername.Text, txtaorderno.Text)
            End If
            ClientActiveTable.EndInit()
            ClientActiveTable.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' In-memory activation rows shared by the load, add, upload and grid handlers; created once in
    ''' createTable.
    ''' </summary>
    Private ClientActiveTable As DataTable
    Private Sub createTable()
        Try
            ClientActiveTable = New DataTable
            ClientActiveTable.TableName = "Activation Table"
            ClientActiveTable.Columns.Add("dba_id", GetType(String))
            ClientActiveTable.Columns.Add("dba_bid", GetType(String))
            ClientActiveTable.Columns.Add("dba_systemname", GetType(String))
            ClientActiveTable.Columns.Add("dba_systemtype", GetType(String))
            ClientActiveTable.Columns.Add("dba_licentype", GetType(String))
            ClientActiveTable.Columns.Add("dba_registerdate", GetType(String))
            ClientActiveTable.Columns.Add("dba_hddid", GetType(String))
            ClientActiveTable.Columns.Add("dba_countername", GetType(String))
            ClientActiveTable.Columns.Add("dba_orderno", GetType(String))
            ' The Integer default 0 is stored as "0" because the column is String. The column
            ' order here is what the positional Rows.Add calls and indexes rely on.
            ClientActiveTable.Columns.Add("dba_active", GetType(String)).DefaultValue = 0
            ' Binding the table means row edits made in code show in the grid without reassigning
            ' the source.
            GridControl1.DataSource = ClientActiveTable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnupload_Click(sender As Object, e As EventArgs) Handles btnupload.Click
        Try
            Dim _val As String
            _val = "http://crm.example/model/webcrm.php?"
            Dim _ActiveArray As New InvoiceGroupActive
            ' Sends one request per row, reusing the same object with every field overwritten on
            ' each pass; dba_active is not sent. _JsonSend catches its own failures, so the loop
            ' continues, and Label21 ends up showing only the last row's result.
            If (ClientActiveTable.Rows.Count > 0) Then
                For Each _DataTableColumn In ClientActiveTable.Rows
                    _ActiveArray.dba_id = _DataTableColumn("dba_id")
                    _ActiveArray.dba_bid = _DataTableColumn("dba_bid")
                    _ActiveArray.dba_systemname = _DataTableColumn("dba_systemname")
                    _ActiveArray.dba_systemtype = _DataTableColumn("dba_systemtype")
                    _ActiveArray.dba_licentype = _DataTableColumn("dba_licentype")
                    _ActiveArray.dba_registerdate = _DataTableColumn("dba_registerdate")
                    _ActiveArray.dba_hddid = _DataTableColumn("dba_hddid")
                    _ActiveArray.dba_countername = _DataTableColumn("dba_countername")
                    _ActiveArray.dba_orderno = _DataTableColumn("dba_orderno")
                    Dim _JsonN As String = JsonConvert.SerializeObject(_ActiveArray)
                    _JsonSend(_val & "WebCrmRequest=203&restid=" & WebId & "&json=" & Uri.EscapeDataString(_JsonN))
                Next
            End If
            btnAdd.Text = "Add"
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click
        Try
            btnAdd.Text = "Update"
            ' Fills every field the later steps read, including txtactiveID and txtactive, which
            ' are set only here.
            txtactiveID.Text = GridView1.GetFocusedRowCellValue(coldba_id).ToString
            txtaorderno.Text = GridView1.GetFocusedRowCellValue(coldba_orderno).ToString
            cmbasystemtype.Text = GridView1.GetFocusedRowCellValue(coldba_systemtype).ToString
            txtasystemname.Text = GridView1.GetFocusedRowCellValue(coldba_systemname).ToString
            txtacountername.Text = GridView1.GetFocusedRowCellValue(coldba_countername).ToString
            cmalicencetype.Text = GridView1.GetFocusedRowCellValue(coldba_licentype).ToString
            cmbaregisterdate.Text = GridView1.GetFocusedRowCellValue(coldba_registerdate).ToString
            txtahddid.Text = GridView1.GetFocusedRowCellValue(coldba_hddid).ToString
            txtactive.Text = GridView1.GetFocusedRowCellValue(coldba_active).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub btnGenerateKey_Click(sender As Object, e As EventArgs) Handles btnGenerateKey.Click
        Try
            Dim tblreg As New DataTable
            tblreg.TableName = "Register"
            ' ActiveID, WebID and ACTIVE are Integer columns, so Rows.Add must convert the text.
            ' Empty or non-numeric input throws before anything is written, which skips both the
            ' XML file and the database step.
            tblreg.Columns.Add("ActiveID", GetType(Integer))
            tblreg.Columns.Add("WebID", GetType(Integer))
            tblreg.Columns.Add("SYSTEMNAME", GetType(String))
            tblreg.Columns.Add("SERVERTYPE", GetType(String))
            tblreg.Columns.Add("COUNTERNAME", GetType(String))
            tblreg.Columns.Add("ACTIVE", GetType(Integer))
            tblreg.Rows.Clear()
            tblreg.BeginInit()
            tblreg.Rows.Add(txtactiveID.Text, txtabranchid.Text, txtasystemname.Text, cmbasystemtype.Text, txtacountername.Text, txtactive.Text)
            tblreg.EndInit()
            tblreg.AcceptChanges()
            ' Writing the schema lets a reader restore the column types. Path.Combine gets a
            ' single already-joined string here, so _appPath must end with a separator. An
            ' existing file is replaced.
            tblreg.WriteXml(IO.Path.Combine({MGeneral.M_Details._appPath & "SerSettings.xml"}), XmlWriteMode.WriteSchema, True)

            ' Declaring (5) gives six elements, indexes 0 to 5, one for each parameter below.
            Dim _SqlParam(5) As SqlParameter
            _SqlParam(0) = New SqlParameter("@mode", "A")
            _SqlParam(1) = New SqlParameter("@CounterName", txtacountername.Text)
            _SqlParam(2) = New SqlParameter("@CounterSystemName", txtasystemname.Text)
            _SqlParam(3) = New SqlParameter("@CounterActiveStatus", txtactive.Text)
            _SqlParam(4) = New SqlParameter("@WebId", txtabranchid.Text)
            _SqlParam(5) = New SqlParameter("@WebActiveId", txtactiveID.Text)
            ' The XML file is already written at this point, so it remains even when the stored
            ' procedure returns False and no message is shown.
            If (dbcls._ExecuteNonQuery("sp_counterinsert", _SqlParam)) Then
                MessageBox.Show("Data Saved", MGeneral.M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btngetkey_Click(sender As Object, e As EventArgs) Handles btngetkey.Click
        Try
            txtkey.Text = ""
            ' This local instance hides the form-level creg for the rest of the method.
            Dim creg As New clsRegisterKey
            ' CInt throws on empty or non-numeric text; for example, an empty active field raises
            ' InvalidCastException, and the key box stays cleared.
            txtkey.Text = creg.getKey(cmalicencetype.Text, cmbaregisterdate.Text, txtahddid.Text, CInt(txtactive.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        Try
            ' Both checks test for an empty key, so a key of spaces only is accepted.
            If (txtkey.Text = "" Or String.IsNullOrEmpty(txtkey.Text)) Then
                MessageBox.Show("Key not empty", MGeneral.M_Details._softWareName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim keyName As Microsoft.Win32.RegistryKey
                ' OpenSubKey opens the key for writing but does not create it. If the subkey is
                ' missing it returns Nothing, SetValue then throws, and the Catch reports the
                ' error.
                keyName = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\osbin\\v2", True)
                keyName.SetValue("POSBean License", txtkey.Text)
                keyName.Close()
                txtkey.Text = ""
                ' After the key is stored, the key box is reused to show a status message.
                txtkey.Text = "Successfully Activation Completed."
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
