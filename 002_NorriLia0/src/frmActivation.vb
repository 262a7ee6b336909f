Imports System.Data.SqlClient

''' <summary>
''' Runs a DevExpress activation wizard that registers this machine either as a trial or under a
''' licence held in a SQL database. On load it reads the computer name, disk serial and install date
''' through the clsRegisterKey helper `c`. The radio group sets trial mode and the checkbox sets
''' agreement; together they decide what the Next button does. A trial calls `generateRegistery`
''' with the trial flag set. A licensed activation first looks up the login's `lid` and licence
''' type, then calls `generateRegistery` and inserts a `POSL_M_System` row. Closing, cancelling or
''' finishing the wizard exits the whole application.
''' </summary>
Public Class frmActivation
    ''' <summary>
    ''' Set only by RadioGroup1. It picks the trial path on Next and makes every page change jump to
    ''' the completion page.
    ''' </summary>
    Private isTrial As Boolean
    Private isAgree As Boolean
    Private iLID As Integer
    ''' <summary>
    ''' Set True by ChkLicenseRights only when the installed systems already reach lCount. It is
    ''' reset to False at the start of each check.
    ''' </summary>
    Private isLicenseCompleted As Boolean
    ''' <summary>
    ''' sysName, hdd_serial and tDate are filled in Load and passed unchanged to every
    ''' generateRegistery call. chkRegistry overwrites tDate and hdd_serial with the values it
    ''' decrypts.
    ''' </summary>
    Private sysName As String
    Private hdd_serial As String
    Private tDate As String
    Private c As New clsRegisterKey

    Private scon As SqlHelper = New SqlHelper

    ''' <summary>
    ''' Because this handler exits the application, any close of the form also ends the process,
    ''' including the Me.Close calls in chkRegistry.
    ''' </summary>
    Private Sub frmActivation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Application.Exit()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, NorriLia._0.MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub WizardControl1_CancelClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        Try
            Application.Exit()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, NorriLia._0.MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub WizardControl1_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            Application.Exit()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, NorriLia._0.MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Decrypts the stored registry value and splits it on "-" into licence kind, date and disk
    ''' serial, then regenerates the registry entry for that kind. A missing key or fewer than three
    ''' fields throws, and the exception is shown in a message box.
    ''' </summary>
    Sub chkRegistry()
        Try
            Dim msg As String = String.Empty
            Dim getRegister() As String

            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\ralnovia\\v2", True)
            Dim val As String = regKey.GetValue("VelroRel License")
            Dim d_License As String = c.Decrypt(val)
            getRegister = d_License.Split("-")
            Dim s_license As String = getRegister(0)
            tDate = getRegister(1)
            hdd_serial = getRegister(2)
            Dim installedDate As String = c.getInstallDate
            isTrial = False
            ' Only a first field of exactly "T" counts as a trial. For example, "T-a-b" goes down
            ' the trial path, and any other prefix is handled as a full licence.
            If s_license = "T" Then
                If c.generateRegistery(sysName, hdd_serial, tDate, True, msg) = True Then
                    Me.Close()
                Else
                    Application.Exit()
                End If
            Else
                If c.generateRegistery(sysName, hdd_serial, tDate, False, msg) = True Then
                    Me.Close()
                Else
                    Application.Exit()
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, NorriLia._0.MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub WizardControl1_NextClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        Try
            ' On the welcome page, Next saves details only in trial mode. A licensed user goes on
            ' to WizardPage2 to enter credentials.
            If e.Page Is WelcomeWizardPage1 Then
                If isTrial Then
                    saveTrialDetails()
                End If
            ElseIf e.Page Is WizardPage2 Then
                ' Without agreement, a message is the only effect and nothing is saved.
                If isAgree = False Then
                    LabelControl5.Text = "Activation not completed." + System.Environment.NewLine + " Please Agree Terms of condition. If you feel any problem Please contact VelroRel Retail Software office"
                Else
                    saveActivateDetails(txtEmail.Text, txtpassword.Text, txtproductCode.Text)
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, NorriLia._0.MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value fits inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil. Nothing is returned as Nothing.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' A row is found only when the user ID, password and product code all match one joined login
    ''' and licence.
    ''' </summary>
    Sub ChkLicenseRights(ByVal userID As String, ByVal pwd As String, ByVal productCode As String)
        Try
            Dim sql As String = "Select a.userID,a.password,b.lKey,b.lid,b.lCount  from POSL_M_login as a INNER JOIN " _
     + " POSL_M_License as b ON a.lID =b.lID where a.userID ='" + SqlText(userID) + "' and a.password ='" + SqlText(pwd) + _
     "' and b.lKey ='" + SqlText(productCode) + "'"
            Dim dr As DataRow = scon.GetOneRow(sql)
            isLicenseCompleted = False
            If dr IsNot Nothing Then
                iLID = dr("lid").ToString
                ' Counts the machines already registered under this licence id.
                sql = "Select COUNT(*) as CountValue from POSL_M_System where LID =" + iLID.ToString
                Dim ik As Integer = scon.getOneValue(sql)
                If ik = 0 Then
                    lblLicenseInfo.Text = "Product code has validated."
                Else
                    ' For example, lCount 5 with 3 installed shows 2 remaining. With lCount 3 and
                    ' 3 installed, the licence is marked completed.
                    If (Integer.Parse(dr("lCount").ToString)) > ik Then
                        lblLicenseInfo.Text = "You have  Installed  " + dr("lCount").ToString + "  Licensed VelroRel Application " + Environment.NewLine + "Remaining License  has : " + Convert.ToString((Integer.Parse(dr("lCount").ToString)) - ik)
                    Else
                        isLicenseCompleted = True
                        LabelControl5.Text = "your have expired license rights."
                    End If
                End If
            End If
        Catch ex As Exception
            LabelControl5.Text = "Activation Rights Error :" + ex.Message.ToString
        End Try
    End Sub
    Sub saveTrialDetails()
        Try
            Dim msg As String = String.Empty
            If (c.generateRegistery(sysName, hdd_serial, tDate, True, msg) = False) Then
                LabelControl5.Text = (msg)
            Else
                LabelControl5.Text = (msg)
            End If
        Catch ex As Exception
            LabelControl5.Text = "Trial Activation Error :" + ex.Message.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Resolves the user's licence id, confirms the key belongs to it, then writes the registry
    ''' entry. The machine row is recorded only if that write succeeds.
    ''' </summary>
    Sub saveActivateDetails(ByVal userID As String, ByVal pwd As String, ByVal lKey As String)
        Try
            Dim msg As String = String.Empty
            Dim obj As String
            Dim strObj As String
            Dim sql As String = "Select lid from POSL_M_login where userID='" + SqlText(userID) + "' and password='" + SqlText(pwd) + "'"
            obj = scon.getOneValue(sql)
            ' The lid returned by the first query is placed unquoted into this query as a number.
            sql = "Select ltype from POSL_M_License where lid=" + obj + " and lKey='" + SqlText(lKey) + "' "
            strObj = scon.getOneValue(sql)
            ' An empty licence type means no matching key, so nothing is written and no message is
            ' set.
            If strObj <> "" Then
                If (c.generateRegistery(sysName, hdd_serial, tDate, False, msg) = False) Then
                    LabelControl5.Text = (msg)
                Else
                    LabelControl5.Text = (msg)
                    ' Records this machine with status 0, the server's current date as idate, and
                    ' an empty SysIP and udate.
                    sql = "INSERT INTO POSL_M_System(SysName,SysIP,idate,udate,status,LID,SysHDD) VALUES('" + SqlText(sysName) + "','',getdate(),'',0," + obj + ",'" + SqlText(hdd_serial) + "')"
                    scon.ExecuteNonQuery(sql)
                End If
            End If
        Catch ex As Exception
            LabelControl5.Text = "Activation Error :" + ex.Message.ToString
        End Try
    End Sub
    Private Sub RadioGroup1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroup1.EditValueChanged
        Dim stack As Object = RadioGroup1.EditValue
        ' A value of "T" selects trial mode; any other value selects licensed activation.
        If (stack.ToString = "T") Then
            isTrial = True
        Else
            isTrial = False
        End If
    End Sub
    Private Sub WizardControl1_SelectedPageChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging
        ' Trial mode or an exhausted licence redirects every page change to the completion page.
        If isTrial Then
            e.Page = CompletionWizardPage1
        ElseIf isLicenseCompleted Then
            e.Page = CompletionWizardPage1
        End If
    End Sub
    Private Sub chkIagree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIagree.CheckedChanged
        If chkIagree.Checked = True Then
            isAgree = True
        Else
            isAgree = False
        End If
    End Sub
    Private Sub frmActivation_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Machine identity is gathered here, before any wizard step that saves registry or
        ' database data uses it.
        sysName = c.getComputerName
        hdd_serial = c.getHardDiskSerialNo
        tDate = c.getInstallDate
    End Sub

End Class
