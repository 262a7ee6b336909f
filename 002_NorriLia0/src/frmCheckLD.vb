' Checks a license value stored under the current user's registry and opens the activation dialog
' when it is missing or fails validation. The stored value is decrypted by clsRegisterKey and
' split on hyphens into a key type, a date and a serial. These, together with the computer name,
' are passed to generateRegistery. A key type of "T" sets the shared isTrial flag first.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports System.IO.Ports
Public Class frmCheckLD
    Private Sub frmCheckLD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            chkRegistryKey()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    Public Sub chkRegistryKey()
        Try
            Dim rk As New clsRegisterKey()
            Dim software As String = String.Empty
            Dim result As Boolean = True
            Dim prodName As String = rk.getComputerName()
            Dim sn As String = rk.getHardDiskSerialNo()
            Dim rDate As String = rk.getInstallDate()
            ' Returns Nothing when the subkey is absent, which is treated as never activated.
            Dim microsoftRegistry As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ralnovia\\v2", True)
            If microsoftRegistry Is Nothing Then
                frmActivation.ShowDialog()
            Else
                Dim keyCurrent As String = rk.Decrypt(CStr(microsoftRegistry.GetValue("POSBean License")))
                ' A decrypted "T-abc-123" yields activeKey "T", rDate "abc" and sn "123". With
                ' fewer than three parts, indexing throws and the message appears below.
                Dim splitData As String() = keyCurrent.Split("-"c)
                Dim activeKey As String = splitData(0)
                rDate = splitData(1)
                sn = splitData(2)
                Dim [cDate] As String = rk.getInstallDate()

                ' Reset on every call so a non-trial key clears any earlier trial state.
                isTrial = False
                If activeKey = "T" Then
                    isTrial = True
                End If
                If isTrial = True Then
                    ' The two calls differ only in the trial flag passed.
                    If rk.generateRegistery(prodName, sn, rDate, True, software) = False Then
                        result = False
                    End If
                Else
                    If rk.generateRegistery(prodName, sn, rDate, False, software) = False Then
                        result = False
                    End If
                End If
                ' The form closes after the activation dialog returns, whatever its outcome.
                If result = False Then
                    frmActivation.ShowDialog()
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
End Class
