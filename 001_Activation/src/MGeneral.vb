' Holds application-wide settings as shared fields, most of them read from the current user's
' SOFTWARE\POSAPP registry key. Other code reads them directly, for example dbClass uses the
' software name as the caption of its error boxes.
Imports System
Imports System.Deployment
Imports System.Reflection


Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Win32

Module MGeneral
    ''' <summary>
    ''' The structure is only a container: its members are Shared, so they are reached as
    ''' M_Details._field without an instance, and they are set once, when one of them is first used,
    ''' so later registry edits are not seen until the program restarts.
    ''' </summary>
    Public Structure M_Details
        ''' <summary>
        ''' Used by dbClass as the title of every error message box it shows.
        ''' </summary>
        Public Shared _softWareName As String = "AT1.0.0.2 P1 2309"
        Public Shared _appPath As String = AppDomain.CurrentDomain.BaseDirectory
        ''' <summary>
        ''' Each registry field opens HKCU\SOFTWARE\POSAPP afresh and reads one named value, and a
        ''' value that is not present gives Nothing.
        ''' </summary>
        Public Shared _WebId As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("WebId")
        Public Shared _logPath As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("LogPath")
        Public Shared _dbStatus As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("DB")
        Public Shared _asemblyName As String = My.Application.Info.AssemblyName
        Public Shared _activationCode As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("ActivationCode")
        Public Shared _registerDate As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("RegisterDate")
        Public Shared _severclient As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("ServerClient")
        Public Shared _dataBasName As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("DataBase")
        Public Shared _shopName As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("Rest_Name")
        Public Shared _Conn As String = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("Conn")
    End Structure

End Module
