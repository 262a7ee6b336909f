' Provides calculation and machine-identification helpers: GST amounts, percentages, rounding to
' 0.05, hardware identifiers read through late-bound WMI and the Scripting runtime, and loading of
' two XML files into DataTables. _ReturnGst and the two percentage functions declare no return
' type, so they return Object, and their Catch blocks return False or 0 instead of raising. Each
' table reader replaces its private field with a fresh table on every call and returns that same
' instance.
Imports System.IO

Public Class mCalculation
#Region "GST"
    Private _TempreturnMoreTable As DataTable
    Private _TempreturnWorkTable As DataTable
    ''' <summary>
    ''' GstType selects the formula: 0 extracts the tax already contained in Amount, 1 applies the
    ''' rate to Amount, and 2 gives zero. Any other value matches no Case and returns 0.
    ''' </summary>
    Public Function _ReturnGst(ByRef GstType As Integer, ByRef GstValue As Double, ByRef Amount As Double)
        Try
            Dim Tempvalue As Decimal = 0
            Dim TempGst As Double = GstValue
            Select Case GstType
                'GST EXCLSUIVE.
                Case 0
                    Tempvalue = Amount * GstValue / 100
                    TempGst = (TempGst / 100) + 1
                    ' Divides out the rate to get the pre-tax base and returns the difference; for
                    ' Amount 110 at 10% the divisor is 1.1, the base is 100 and the tax is 10.
                    Tempvalue = Amount - (Amount / TempGst)
                Case 1
                    'GST INCLUSIVE.
                    TempGst = TempGst / 100
                    ' For Amount 100 at 10%, the result is 100 * 0.1 = 10.
                    Tempvalue = Amount * TempGst
                Case 2
                    'NO GST.
                    Tempvalue = 0
            End Select

            Return Tempvalue
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region


#Region "Percentage"
    Public Function _ReturnPercentage(ByRef _PercentageValue As Double)
        Try
            ' Turns a percentage into a multiplier, so 15 gives 0.15.
            Dim TotPercentage As Double = _PercentageValue / 100
            Return TotPercentage
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function _ReturnPercentageForAmount(ByRef _PercentageAmount As Double, ByRef GrossAmt As Double)
        Try
            ' Gives the share of GrossAmt, so 25 of 200 is 0.125. With Double operands, a zero
            ' GrossAmt yields infinity or NaN rather than reaching the Catch.
            Dim TotPercentage As Double = _PercentageAmount / GrossAmt
            Return TotPercentage
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function _RoundOff(ByRef AMT As Decimal) As Decimal
        Try
            Dim Value As Double = 0
            ' Rounds to the nearest 0.05: 12.37 doubles to 24.74, rounds to 24.7 and halves to
            ' 12.35. Math.Round on a Decimal rounds ties to even, so 12.375 gives 12.4.
            Value = Math.Round(AMT * 2, 1) / 2
            Return Value
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Gets the local computer's motherboard serial number.
    ''' </summary>
    ''' <returns>The serial number.</returns>
    Private Function SystemSerialNumber() As String

        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object   ' Win32_BaseBoard
        Dim strItems As String = ""

        ' Binds to WMI on the local machine, and each Win32_BaseBoard instance contributes its
        ' SerialNumber.
        objWMIService = GetObject("WinMgmts:")

        objItems = objWMIService.InstancesOf("Win32_BaseBoard")

        For Each objItem In objItems
            strItems &= ", " & objItem.SerialNumber
        Next

        ' Each value was prefixed with a comma and a space, so dropping the first two characters
        ' leaves a comma-separated list. With no instances the result is empty.
        If strItems.Length > 0 Then strItems = strItems.Substring(2)

        Return strItems

    End Function

    ''' <summary>
    ''' Gets the processor's ID.
    ''' </summary>
    Private Function CpuId() As String
        Dim strServer As String = "."
        ' Follows the same pattern as the board query, but against root\cimv2 on the local machine
        ' with impersonation, collecting ProcessorId values.
        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & strServer & "\root\cimv2")
        Dim objItems As Object = objWMIService.ExecQuery("Select * from Win32_Processor")
        Dim objItem As Object
        Dim strItems As String = ""

        For Each objItem In objItems
            strItems = strItems & ", " & objItem.ProcessorId
        Next

        If strItems.Length > 0 Then strItems = strItems.Substring(2)

        Return strItems

    End Function

    ''' <summary>
    ''' Returns the volume serial number of the drive the application runs from.
    ''' </summary>
    Public Function GetDriveSerialNumber() As String
        Dim serialNumber As Integer

        Dim fso As Object = CreateObject("Scripting.FileSystemObject")

        ' Resolves the drive of the application's startup folder and reads that drive's volume
        ' serial.
        Dim drive As Object = fso.GetDrive(fso.GetDriveName(Application.StartupPath))

        If drive.IsReady Then
            serialNumber = drive.SerialNumber
        Else
            serialNumber = -1
        End If

        drive = Nothing
        ' Formats as hexadecimal with at least two digits; a drive that is not ready gives -1,
        ' which formats as FFFFFFFF.
        Return serialNumber.ToString("X2") 'Convert decimal to hexadecimal notation.
    End Function

    Public Function SplitString(ByRef slStrng As String) As String()
        Dim _Slstr As String = ""
        _Slstr = slStrng
        ' Splits on each hyphen, so "A-B-C" becomes three elements and a string without hyphens
        ' becomes one element.
        Dim SLstp() As String = _Slstr.Split("-")
        Return SLstp
    End Function

    Public Function _readTableMore() As System.Data.DataTable
        Try
            ' A missing file returns the new empty table. The path is built by plain
            ' concatenation, so _appPath must end with a separator.
            _TempreturnMoreTable = New DataTable
            If File.Exists(MGeneral.M_Details._appPath & "Split\OriMore.xml") Then
                _TempreturnMoreTable.ReadXml(MGeneral.M_Details._appPath & "Split\OriMore.xml")
                Return _TempreturnMoreTable
            Else
                Return _TempreturnMoreTable
            End If
        Catch ex As Exception
            Return _TempreturnMoreTable
        End Try
    End Function

    Public Function _readTableWorking() As System.Data.DataTable
        Try
            ' Works like the reader above, but for WorkingTable.xml, and keeps its result in its
            ' own field.
            _TempreturnWorkTable = New DataTable
            If File.Exists(MGeneral.M_Details._appPath & "Split\WorkingTable.xml") Then
                _TempreturnWorkTable.ReadXml(MGeneral.M_Details._appPath & "Split\WorkingTable.xml")
                Return _TempreturnWorkTable
            Else
                Return _TempreturnWorkTable
            End If
        Catch ex As Exception
            Return _TempreturnWorkTable
        End Try
    End Function

End Class
