' Runs a delegate on a control's UI thread and holds process-wide settings in shared structure
' fields. Several of these settings are read from the current user's SOFTWARE\POSAPP registry key,
' alongside the machine name and application paths. Because the fields are Shared, every caller
' reads and writes one copy. Registry values are loaded by the field initializers rather than by
' any method call.
Imports Microsoft.Win32
Module MGeneral


    Public Sub Invoke(ByVal control As System.Windows.Forms.Control, ByVal action As Action)
        If control.InvokeRequired Then
            ' Control.Invoke blocks the calling thread until the action has finished on the
            ' control's thread.
            control.Invoke(DirectCast(Sub() action(), MethodInvoker))
        Else
            ' Already on the control's thread, so the action runs directly.
            action()
        End If


    End Sub

    Public Structure M_Details
        Public Shared Version As String = "Ver 1.0.0.7"
        Public Shared _PCNAME As String = Environment.MachineName
        ''' <summary>
        ''' GetValue returns Nothing when the named value is absent, which leaves the field as
        ''' Nothing rather than an empty string.
        ''' </summary>
        Public Shared _logpath As String = Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("LogPath")
        Public Shared _WebId As String = Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("WebId")
        ''' <summary>
        ''' _appPath and _currentPath both hold BaseDirectory, which ends with a path separator;
        ''' mCalculation relies on this when it appends "Split\".
        ''' </summary>
        Public Shared _appPath As String = AppDomain.CurrentDomain.BaseDirectory
        Public Shared _Asem As String = My.Application.Info.AssemblyName
        Public Shared _currentPath As String = AppDomain.CurrentDomain.BaseDirectory
        Public Shared _activationCode As String = ""
        Public Shared _systemLock As String = ""
        Public Shared _popMessage As String = ""
        Public Shared _registerDate As String = Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("RegisterDate")
        Public Shared _conn As String = Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("Conn")

    End Structure

    Public Structure RegistrationDetails
        Public Shared _machineId As String = ""
        Public Shared _localPcname As String = ""
        Public Shared _serverClient As String = ""
        Public Shared _active As String = ""
        Public Shared _localcompname As String
    End Structure

    ''' <summary>
    ''' These fields have no initializers, so the strings start as Nothing and the integer starts at
    ''' 0.
    ''' </summary>
    Public Structure _decryptCode
        Public Shared _deCodeServer As String
        Public Shared _deCodeClient As String
        Public Shared _deCodeMainHD As String
        Public Shared _deCodeClienHd As String
        Public Shared _deCodeActivation As String
        Public Shared _deCodeExpireDays As Integer
    End Structure
End Module
