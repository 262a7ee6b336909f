Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Newtonsoft.Json

''' <summary>
''' Startup lock form. It reads the WebId from the registry and fetches that branch's record from
''' the web service, then fills the text boxes with it. It checks the decrypted activation code
''' against this machine's drive serial and the registration date, and opens the sales form only if
''' every check passes. btnUpdate sends the edited record back to the service.
''' </summary>
Public Class frmlock
    Dim URL_Link, URL_ftp As String
    Dim Rest_Name, WebId As String
    Dim LocalUrlLink, LocalUrlftp As String
    Dim RequestId As Integer = 0
    Dim dbcls As New M_CONNECTs
    Dim eLog As New eventlogs
    Dim _ErrMsg As String
    Dim _logPath As String
    Dim enDecrpt As New encryDecry
    Dim mcalCls As New mCalculation
    Dim strMsg As String
    ''' <summary>
    ''' Log buffer that updateStr appends timestamped lines to; it is created in code rather than
    ''' through the designer.
    ''' </summary>
    Dim richtext As New RichTextBox
    ''' <summary>
    ''' systemactive holds branchlock from the last fetched record, so btnUpdate can send the lock
    ''' state back unchanged.
    ''' </summary>
    Dim errMsg, systemactive As String
    ''' <summary>
    ''' Shape of one record in the service's JSON. Json.NET binds fields to these properties by name
    ''' when reading, and writes them out under these exact names.
    ''' </summary>
    Public Class InvoiceGroup
        Public Property branchid As String
        Public Property customerId As String
        Public Property customerName As String
        Public Property branchname As String
        Public Property branchaddress As String
        Public Property branchemail As String
        Public Property branchcontact As String
        Public Property branchanydesk As String
        Public Property branchserver As String
        Public Property branchclient As String
        Public Property branchtab As String
        Public Property branchlock As String
        Public Property branchactivationcode As String
        Public Property branchstatus As String
        Public Property branchmessage As String
    End Class
    Private Sub btnRegister_Click(sender As Object, e As EventArgs)
        Try

            MessageBox.Show("Please Contact EvvaTra 0100000000")

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each call adds one line in the form "time: text". The ByRef argument is never modified.
    ''' </summary>
    Public Sub updateStr(ByRef str As String)
        Try
            strMsg = Now.ToString & ": " & str & vbNewLine
            richtext.AppendText(strMsg.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' If any process with the given name exists, this kills every one whose name contains it and
    ''' returns True. It returns False when none exist or when listing or killing throws. The name
    ''' is passed without the .exe extension.
    ''' </summary>
    Private Function Running(ByRef GetProcessesByName As String) As Boolean
        Try
            If Process.GetProcessesByName(GetProcessesByName).Count > 0 Then
                errMsg = "Application Already Open"
                Dim processName As String = GetProcessesByName
                For Each p As Process In Process.GetProcessesByName(processName)
                    If p.ProcessName.Contains(processName) Then
                        p.Kill()
                    End If
                Next
                Return True
            Else
                Return False    'not running
            End If
        Catch n As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs only from frmlock_Load, since it has no Handles clause. Any exception is caught and
    ''' dropped, leaving the form as it was.
    ''' </summary>
    Private Sub btnGet_Click(sender As Object, e As EventArgs)
        Try

            Dim _registerdate As String = enDecrpt.deCry(M_Details._registerDate)

            ' URL_Link already carries the "?WebCrmRequest=200" query, so restid is added with
            ' "&".
            Dim HttpWReq1 As System.Net.WebRequest = System.Net.WebRequest.Create(URL_Link & "&restid=" + WebId)
            HttpWReq1.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
            HttpWReq1.Method = "GET"
            HttpWReq1.Headers.Add("Accept-Language", "en-GB")
            ' These ServicePointManager settings are process-wide and must be in place before
            ' GetResponse opens the connection.
            System.Net.ServicePointManager.Expect100Continue = True
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            Dim HttpWResp1 As System.Net.WebResponse = HttpWReq1.GetResponse()
            Dim resStream1 As System.IO.Stream = HttpWResp1.GetResponseStream()
            Dim reader1 As New System.IO.StreamReader(resStream1)
            Dim strRes1 As String = reader1.ReadToEnd
            If Not String.IsNullOrEmpty(strRes1) Then
                ' The body must be a JSON array. Each element overwrites the same text boxes and
                ' M_Details fields, so with several records the last one wins. An empty array
                ' changes nothing.
                Dim array = JsonConvert.DeserializeObject(Of InvoiceGroup())(strRes1)
                For Each a As InvoiceGroup In array
                    txtbranchid.Text = a.branchid
                    txtbranchname.Text = a.branchname
                    txtcompanyid.Text = a.customerId
                    txtcompanyname.Text = a.customerName
                    txtaddress.Text = a.branchaddress
                    txtemail.Text = a.branchemail
                    txtcontact.Text = a.branchcontact
                    txtanydesk.Text = a.branchanydesk
                    txtactivationcod.Text = a.branchactivationcode
                    systemactive = a.branchlock
                    M_Details._systemLock = systemactive
                    M_Details._popMessage = a.branchmessage
                Next
                ' A blank code or "0" counts as missing. The label explains this and verification
                ' never runs.
                If Not String.IsNullOrEmpty(txtactivationcod.Text) AndAlso txtactivationcod.Text <> "0" Then
                Else
                    Label1.Text = "Activation Not Found Contact Admin"
                    Exit Sub
                End If
                Dim chck As Boolean
                ' timer_trick reads the code from txtactivationcod, which was filled in just
                ' above.
                chck = timer_trick()

                ' On failure the named companion processes are killed. The If around that call has
                ' no body, so its result is ignored.
                If chck = False Then
                    updateStr("Verficaton Failed")
                    If Running("EvvaTraQrSystem") = False Then
                    End If
                Else
                    ' Uses the VB default instance of the sales form, so the same form object is
                    ' shown each time.
                    Me.Hide()
                    Dim hs As New frmOnlineSalesKrmstk
                    frmOnlineSalesKrmstk.Show()

                End If
            Else
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Verifies the activation code and returns True only if every check passes. A blank code skips
    ''' all checks and returns True. btnGet_Click already rejects blank and "0" codes before calling
    ''' this.
    ''' </summary>
    Function timer_trick() As Boolean
        Try
            Dim ser_str, d_ser, MainHD, cur_HD As String
            Dim Decide As String
            Dim datesplit As String
            Dim trialDate As Date
            Dim cur_date As String
            M_Details._activationCode = txtactivationcod.Text
            'Decry first

            If M_Details._activationCode.Length > 0 Then
                ' The decrypted text must split into at least six parts in this order: server,
                ' client, main drive serial, client drive serial, activation type, expiry days.
                ' Too few parts, or a non-numeric sixth part, throws and ends in False.
                Dim resulteDecpt As String = enDecrpt.deCry(M_Details._activationCode)


                Dim spl() As String = mcalCls.SplitString(resulteDecpt)
                Dim dete As String
                MGeneral._decryptCode._deCodeServer = spl(0).ToString
                MGeneral._decryptCode._deCodeClient = spl(1).ToString
                MGeneral._decryptCode._deCodeMainHD = spl(2).ToString
                MGeneral._decryptCode._deCodeClienHd = spl(3).ToString
                MGeneral._decryptCode._deCodeActivation = spl(4).ToString
                MGeneral._decryptCode._deCodeExpireDays = CInt(spl(5).ToString)
                ' If the registration date fails to decrypt or parse, the exception also leads to
                ' False.
                dete = enDecrpt.deCry(M_Details._registerDate)
                trialDate = Date.Parse(dete)
                ' The main and client serials in the code must differ.
                If MGeneral._decryptCode._deCodeMainHD = MGeneral._decryptCode._deCodeClienHd Then
                    updateStr("Activation falied for CLID=MAID same..Please Contact Drateto System")
                    Return False
                End If
                ' The code is bound to one machine: the client serial must equal this machine's
                ' drive serial.
                cur_HD = mcalCls.GetDriveSerialNumber()
                If MGeneral._decryptCode._deCodeClienHd = cur_HD Then 'Server Client Num get By that
                    updateStr(MGeneral._decryptCode._deCodeServer)
                    updateStr("Activation Code Being Verified..")
                Else
                    updateStr(MGeneral._decryptCode._deCodeServer)
                    updateStr("Activation falied for server Pc..Please Contact Drateto System")
                    Return False
                End If
                ' The main serial must match this fixed literal exactly.
                If MGeneral._decryptCode._deCodeMainHD <> "<MAIN_HD_KEY>" Then
                    updateStr("Activation Failed MainHd")
                    Return False
                Else
                    updateStr("Activation MainHd Verified")

                    Decide = MGeneral._decryptCode._deCodeActivation

                    ' Any activation type other than "Trial" or "Enterprise" skips the date checks
                    ' and reaches Return True.
                    Select Case Decide
                        Case "Trial"

                            Dim trialDays As Integer
                            ' Counts whole days from registration to now. Example: registered 10
                            ' days ago with 30 expiry days gives 10 <= 30, so it passes and logs
                            ' 10 - 30 = -20. At 31 days it fails.
                            trialDays = CInt(DateDiff(DateInterval.Day, trialDate, Date.Now))
                            If trialDays <= MGeneral._decryptCode._deCodeExpireDays Then
                                updateStr("Your Trail Days" & CStr(trialDays - MGeneral._decryptCode._deCodeExpireDays))
                            Else
                                updateStr("Your Trail Version Expired")
                                Return False
                            End If
                        Case "Enterprise"

                            Dim trialDays As Integer
                            ' This passes only when the count is 0 or less, meaning the
                            ' registration date is today or later. Registered yesterday gives 1,
                            ' so it fails.
                            trialDays = CInt(DateDiff(DateInterval.Day, trialDate, Date.Now))
                            If trialDays <= 0 Then
                                updateStr("Your Enterprise Days" & CStr(trialDays - MGeneral._decryptCode._deCodeExpireDays))
                            Else
                                updateStr("Your Enterprise Version Expired")
                                Return False
                            End If
                    End Select


                End If



            Else


            End If
            ' Reached once every applicable check has passed, or when the code is blank.
            Return True

        Catch ex As Exception

            Return False
        End Try
    End Function
    Private Sub frmlock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        URL_Link = "https://crm.posvendor.example/model/webcrm.php?WebCrmRequest=200"
        ' Registry.GetValue returns Nothing when the key or value is absent, which the check below
        ' treats the same as empty.
        WebId = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\POSAPP", "WebId", Nothing)
        If String.IsNullOrEmpty(WebId) Then
            MessageBox.Show("Your System Not Registered", "Err")
        Else
            btnGet_Click(Nothing, Nothing)
        End If
        ' The WebId is written to the log even when it is empty.
        eLog.WriteErroLog(WebId)
    End Sub
    ''' <summary>
    ''' Kills the named companion processes first, then ends the whole application. Running's result
    ''' is ignored.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            If Running("EvvaTraQrSystem") = False Then
            End If
            Application.Exit()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a record from the text boxes and sends it as request 201. Fields that are never set
    ''' here, such as branchserver, branchstatus and branchmessage, serialize as null.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            Dim urllink = "https://crm.posvendor.example/model/webcrm.php?"

            Dim GetLocalInvoice As New InvoiceGroup()
            GetLocalInvoice.branchid = txtbranchid.Text
            GetLocalInvoice.branchname = txtbranchname.Text
            GetLocalInvoice.customerId = txtcompanyid.Text
            GetLocalInvoice.customerName = txtcompanyname.Text
            GetLocalInvoice.branchaddress = txtaddress.Text
            GetLocalInvoice.branchemail = txtemail.Text
            GetLocalInvoice.branchcontact = txtcontact.Text
            GetLocalInvoice.branchanydesk = txtanydesk.Text


            GetLocalInvoice.branchactivationcode = txtactivationcod.Text

            GetLocalInvoice.branchlock = systemactive
            Dim Json As String = JsonConvert.SerializeObject(GetLocalInvoice)

            ' The whole JSON goes in the query string, escaped with Uri.EscapeDataString so that
            ' characters like & and = cannot break the URL.
            _JsonSend(urllink & "WebCrmRequest=201" & "&restid=" + WebId + "&json=" + Uri.EscapeDataString(Json))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends a GET (WebRequest's default method) and treats a body of "1" as success. Any other
    ''' body, or any exception, shows the error label.
    ''' </summary>
    Public Sub _JsonSend(ByRef _val As String)
        Try
            Dim HttpWReq As System.Net.WebRequest = System.Net.WebRequest.Create(_val)
            ' Must be set before GetResponse for TLS 1.2 to apply to this request.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim strRes As String
            Using HttpWResp As System.Net.WebResponse = HttpWReq.GetResponse()
                Dim resStream As System.IO.Stream = HttpWResp.GetResponseStream()
                Using reader As New System.IO.StreamReader(resStream)
                    strRes = reader.ReadToEnd
                End Using
            End Using
            ' Line breaks are removed and LTrim strips leading spaces, so " 1" plus a newline
            ' becomes "1". A trailing space such as "1 " does not match.
            Dim str As String = strRes.Replace(vbNewLine, "")
            If LTrim(str) = "1" Then
                Label1.Text = "Data Updated"
            Else
                Label1.Text = "Error Data Updated"
            End If
        Catch ex As Exception
            eLog.WriteErroLog(ex.Message)
            Label1.Text = "Error Data Updated"
        End Try
    End Sub
End Class
