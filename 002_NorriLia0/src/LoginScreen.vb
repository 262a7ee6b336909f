' Login form that checks the license and counter registration when it loads, then fills the
' company list. The login button runs the table and setting checks, verifies credentials through
' dbClass.LoginCheck, stores the staff, company and location in shared globals, and shows MDIForm.
' The load handler calls chkRegistryKey before _checkCouterRegister and LoadMethod. Helper
' routines start the upload process and count client copies in the current session.
Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Imports System.Threading
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors.Controls
Imports System.Diagnostics


Public Class LoginScreen
    ''' <summary>
    ''' The single database helper used by both LoadMethod and btnLogin_Click.
    ''' </summary>
    Private ReadOnly dbcls As New dbClass()
    Public txtID As Integer = 0
    Const caption = "Mypos Login"
    Dim CloseFlag As Boolean = False
    ''' <summary>
    ''' Filled by reference from _checkCouterRegister, LoadMethod and AdmApply, while btnLogin_Click
    ''' declares a local of the same name for LoginCheck.
    ''' </summary>
    Dim ErrorMessage As String = String.Empty
    Private info As New ProcessStartInfo


    Public Sub New()
        InitializeComponent()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        ' Blocks the UI thread for three seconds after the skins are applied and before the form
        ' appears.
        System.Threading.Thread.Sleep(3000)
    End Sub

    Public Sub chkRegistryKey()
        Try
            Dim regKey As New clsRegisterKey
            Dim _licenseStr As String = String.Empty
            Dim licSuccess As Boolean = True
            Dim ds As New DataSet
            ' The settings file is optional; when present, only the first row of its first table
            ' is read, by column position 0 to 5, so the column order in the XML matters, and a
            ' file with no rows throws into the outer catch.
            If System.IO.File.Exists(MGeneral.M_Details._appPath + "\LayOut\SerSettings.xml") Then
                ds.ReadXml(MGeneral.M_Details._appPath + "\LayOut\SerSettings.xml")
                RegistrationDetails._activeId = ds.Tables(0).Rows(0)(0).ToString()
                RegistrationDetails._webId = ds.Tables(0).Rows(0)(1).ToString()
                RegistrationDetails._localPcname = ds.Tables(0).Rows(0)(2).ToString()
                RegistrationDetails._serverClient = ds.Tables(0).Rows(0)(3).ToString()
                RegistrationDetails._counterName = ds.Tables(0).Rows(0)(4).ToString()
                RegistrationDetails._counterActive = ds.Tables(0).Rows(0)(5).ToString()
            End If
            ' For a license that decrypts and splits into enough parts, installDate and hdSerialNo
            ' are replaced below by the license's own fields before generateRegistery runs; only
            ' cpuId comes from this machine.
            Dim cpuId As String = regKey.getComputerName
            Dim hdSerialNo As String = regKey.getHardDiskSerialNo()
            Dim installDate As String = regKey.getInstallDate()

            ' The key is opened writable; when it is missing the activation dialog is shown and
            ' none of the license checks run.
            Dim key As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ralnovia\\v2", True)
            If key Is Nothing Then
                frmActivation.ShowDialog()
            Else
                Dim lic() As String = Nothing
                ' A failed decrypt or a missing value leaves lic as Nothing, so it counts as an
                ' invalid license rather than raising an error.
                Try
                    Dim licKey As String = regKey.Decrypt(key.GetValue("VelroRel License"))
                    lic = licKey.Split("-"c)
                Catch exLic As Exception
                    lic = Nothing
                End Try

                ' The decrypted text must split on "-" into at least three parts; for example
                ' "T-a-b" gives trial flag "T", install date "a" and serial "b", while "T-a"
                ' fails.
                If lic Is Nothing OrElse lic.Length < 3 Then
                    licSuccess = False
                Else
                    Dim trialVersion As String = lic(0)
                    installDate = lic(1)
                    hdSerialNo = lic(2)
                    Dim getDate As String = regKey.getInstallDate()
                    isTrial = False
                    If (trialVersion = "T") Then
                        isTrial = True

                        MDIForm.txttimer.Caption = "Trial Version"
                    End If

                    ' The Boolean argument selects trial or full handling in generateRegistery,
                    ' and a False result in either mode marks the license as failed.
                    If (isTrial) Then
                        If (Not (regKey.generateRegistery(cpuId, hdSerialNo, installDate, True, _licenseStr))) Then
                            licSuccess = False
                        End If
                    Else
                        If (Not (regKey.generateRegistery(cpuId, hdSerialNo, installDate, False, _licenseStr))) Then
                            licSuccess = False
                        End If
                    End If
                End If
                If (Not (licSuccess)) Then

                    ' The login form is closed once the activation dialog returns, whatever
                    ' happened inside the dialog.
                    frmActivation.ShowDialog()
                    Me.Close()

                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when exactly one process has this name; otherwise it kills every match and
    ''' returns False, so with zero copies nothing is killed and with duplicates all of them end,
    ''' and _processStart then launches one.
    ''' </summary>
    Private Function Running(ByRef GetProcessesByName As String) As Boolean
        Try
            Dim result As Integer = Process.GetProcessesByName(GetProcessesByName).Count()
            If result = 1 Then : Return True : Else
                Dim ProcessName As String = GetProcessesByName
                For Each proc As Process In Process.GetProcessesByName(ProcessName)
                    If proc.ProcessName.Contains(ProcessName) Then
                        proc.Kill() 'Kill process
                    End If
                Next
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
       
    End Function

    ''' <summary>
    ''' Counts processes with this name in the caller's session only, so copies run by other users
    ''' do not count; two or more, or any exception, returns False.
    ''' </summary>
    Public Function SingleInstanceByMultipleUSer(ByRef GetProcessesByName As String) As Boolean
        Try
            Dim result As Integer = 0
            Dim CurrentProcessName = GetProcessesByName
            Dim sessionId As Integer = Process.GetCurrentProcess().SessionId
            For Each proc In Process.GetProcesses()
                If proc.SessionId = sessionId And proc.ProcessName = CurrentProcessName Then
                    result = result + 1
                End If
            Next
            If result > 1 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Sub _processStart()
        Try
            ' Starts the upload helper only if it is not already the single running copy and its
            ' executable exists in the application folder.
            If Not Running("OnlineSalesUpload") Then
                If System.IO.File.Exists(MGeneral.M_Details._appPath + "OnlineSalesUpload.exe") Then
                    info.FileName = MGeneral.M_Details._appPath + "OnlineSalesUpload.exe"
                    info.WorkingDirectory = MGeneral.M_Details._appPath
                    Process.Start(info)
                End If
            End If
            ' Exits when another MyposClient is already running in this session.
            If Not SingleInstanceByMultipleUSer("MyposClient") Then
                Application.Exit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Try
            Dim captionText As String = String.Empty
            ' A failed table check only raises an alert, and AdmApply runs only when the check
            ' passes; neither failure stops the login that follows.
            If Not TableCreation() Then
                MDIForm.AlertControl1.Show(Me, Version, "Calc Setting is Corrupted Please Set Again", MDIForm.ImageCollection1.Images(0))
            Else
                If Not AdmApply(Me.ErrorMessage) Then XtraMessageBox.Show(Me.ErrorMessage, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Set before the credentials are checked, so it keeps the typed ID even when the login
            ' is rejected.
            G_UserID = txtUserID.EditValue
            Dim ErrorMessage As String = String.Empty
            Dim EmpName As String = String.Empty
            Dim ds As New DataSet

            ' On success LoginCheck fills ds, and row 0 supplies the staff ID and name.
            If Not dbcls.LoginCheck(txtUserID.EditValue, txtPassword.EditValue, ds, 1, ErrorMessage) Then
                XtraMessageBox.Show(ErrorMessage, Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPassword.Focus()
                Exit Sub
            Else
                G_StID = ds.Tables(0).Rows(0).Item("St_ID")
                G_UserName = ds.Tables(0).Rows(0).Item("St_StaffName")
                ' When the company selector is hidden, the company defaults to 1 and POSCaption
                ' and G_LID keep their previous values.
                If LayoutControlItemCompany.IsHidden Then
                    G_COID = 1
                Else
                    G_COID = cmbcompany.GetSelectedDataRow()("COID")
                    POSCaption = cmbcompany.GetSelectedDataRow()("CompanyName") & Environment.NewLine & cmbcompany.Text
                    G_LID = cmbcompany.GetSelectedDataRow()("LID")
                End If
            End If
            ' The form is hidden, not closed, so it stays alive behind MDIForm.
            Me.Hide()
            MDIForm.Show()
            MDIForm.BarStaticItemcompanyName.Caption = "Company: " & cmbcompany.GetColumnValue("CompanyName")
            MDIForm.TxtLoactionName.Caption = "Location: " & cmbcompany.GetColumnValue("LocationName")
            MDIForm.barusername.Caption = "User Login: " & G_UserName

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
       

    End Sub

    ''' <summary>
    ''' End stops the process at once without running form closing events.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub

    ''' <summary>
    ''' Calls the stored procedure with no parameters, binds its first table to the company combo,
    ''' and hands the DataSet back through ds; any failure is returned as message text and False.
    ''' </summary>
    Private Function LoadMethod(ByRef ErrorMsg As String, ByRef ds As DataSet) As Boolean
        Try
            Dim dsMain As New DataSet
            dsMain = dbcls._sqlDataAdapter("PosLoginLoad", Nothing)

            ds = dsMain

            cmbcompany.Properties.DataSource = dsMain.Tables(0)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Sub LoginScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The online activation check runs only when an internet connection is found.
            If MGeneral.CheckForInternetConnection Then
                MGeneral.webCheckActive()
            End If
            chkRegistryKey()
            ' Application.Exit returns to this handler, so the steps below still run after the
            ' message.
            If Not MGeneral._checkCouterRegister(ErrorMessage) Then
                MessageBox.Show(Me, ErrorMessage, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Application.Exit()
            End If
            MGeneral.exeStatus = 1
            Dim ds As New DataSet
            ' With no company data the process ends with End.
            If Not LoadMethod(ErrorMessage, ds) Then
                XtraMessageBox.Show(ErrorMessage, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End If
            Me.Text = "Administrator Login(" & Version & ")"
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
      
    End Sub

End Class
