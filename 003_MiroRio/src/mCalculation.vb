' Provides GST and percentage arithmetic, rounding to the nearest 0.05, and hardware identifiers
' read through WMI and the Scripting runtime. It also splits strings on hyphens and loads
' DataTables from XML files in the Split folder under the application directory. Most methods
' catch exceptions and return a fallback value instead of throwing. The only state is the two
' table fields, and each read call replaces its field with a new table.
Imports System
Imports System.Data
Public Class mCalculation

    Dim _TempreturnMoreTable As DataTable
    Dim _TempreturnWorkTable As DataTable

    ''' <summary>
    ''' The return type is undeclared, so the Decimal result comes back as Object; the Catch returns
    ''' False instead.
    ''' </summary>
    Function _ReturnGst(ByRef GstType As Integer, ByRef GstValue As Double, ByRef Amount As Double)
        Dim _tempGstPerc As Double
        Dim _tempGstCalc As Decimal
        Try
            _tempGstCalc = 0.0
            _tempGstPerc = GstValue

            Select Case GstType
                Case 0
                    _tempGstCalc = (Amount * GstValue) / 100.0
                    ' Inclusive case: Amount already contains the tax, so the tax part is
                    ' extracted. For example, 110 at 10 gives a divisor of 1.1, and 110 - 100 =
                    ' 10.
                    _tempGstPerc = _tempGstPerc / 100 + 1
                    _tempGstCalc = Amount - Amount / _tempGstPerc
                Case 1
                    'Exclusive
                    _tempGstPerc = _tempGstPerc / 100.0
                    ' Exclusive case: the tax is added on top, so 100 at 10 gives 10.
                    _tempGstCalc = Amount * _tempGstPerc

                ' Type 2 means no tax; any other type also leaves the result at 0.
                Case 2
                    _tempGstCalc = 0.0
            End Select

            Return _tempGstCalc
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function _ReturnPercentage(ByRef _PercentageValue As Double)
        Try
            ' Converts a whole percentage to a fraction, e.g. 15 becomes 0.15.
            Dim CalculatedPercentage = _PercentageValue / 100
            Return CalculatedPercentage
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function _ReturnPercentageForAmount(ByRef _PercentageAmount As Double, ByRef GrossAmt As Double)
        Try
            ' Returns the amount as a fraction of the gross, e.g. 20 of 200 gives 0.1. Division of
            ' Doubles by zero yields Infinity or NaN rather than an exception, so the Catch does
            ' not catch it.
            Dim CalculatedPercentage = _PercentageAmount / GrossAmt
            Return CalculatedPercentage
        Catch ex As Exception
            Return 0
        End Try
    End Function


    Public Function _RoundOff(ByRef AMT As Decimal) As Decimal
        Try
            Dim _tempTick As Double = 0.0
            ' Doubling, rounding to one decimal, then halving snaps to the nearest 0.05. For
            ' example, 12.34 becomes 24.68, then 24.7, then 12.35. Decimal Math.Round uses
            ' banker's rounding, so 12.325 becomes 24.65, then 24.6, then 12.30.
            _tempTick = Math.Round(AMT * 2, 1) / 2
            Return _tempTick
        Catch ex As Exception
            Return 0.0
        End Try
    End Function


    'System Serial Number 
    Private Function SystemSerialNumber() As String
        Dim objWMIService As Object
        Dim objItems As Object = Nothing
        Dim objItem As Object
        Dim strSerialNumber As String
        objWMIService = GetObject("WinMgmts:")
        strSerialNumber = ""
        objItems = objWMIService.InstancesOf("Win32_BaseBoard")

        For Each objItem In objItems
            ' Each baseboard's serial is prefixed with ", ", and the first two characters are
            ' stripped afterwards, giving a comma-separated list.
            strSerialNumber = strSerialNumber & (", " & objItem.SerialNumber)
        Next
        If (strSerialNumber.Length > 0) Then
            strSerialNumber = strSerialNumber.Substring(2)
        End If
        Return strSerialNumber
    End Function

    'CpuId

    Private Function CpuId() As String  'get the cpu id of this PC
        Dim strComputer As String
        Dim objWMIService As Object
        Dim colItems As Object
        Dim objItem As Object
        Dim strCpuId As String
        strComputer = "."
        objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & strComputer & "\root\cimv2")
        colItems = objWMIService.ExecQuery("Select * from Win32_Processor")
        strCpuId = ""
        For Each objItem In colItems
            ' Joins every processor's ProcessorId the same way as SystemSerialNumber.
            strCpuId = strCpuId + ", " & objItem.ProcessorId
        Next

        If (strCpuId.Length > 0) Then
            strCpuId = strCpuId.Substring(2)
        End If
        Return strCpuId
    End Function

    'Get the Main Drive Serial Number
    Public Function GetDriveSerialNumber() As String
        Dim fs As Object
        Dim d As Object
        Dim RetVar As Integer
        fs = CreateObject("Scripting.FileSystemObject")
        ' Takes the volume that holds the application's startup folder.
        d = fs.GetDrive(fs.GetDriveName(Application.StartupPath))

        With d
            If .IsReady Then
                RetVar = .SerialNumber
            Else
                RetVar = -1
            End If
        End With
        ' "X2" formats in hexadecimal with at least two digits; a drive that is not ready yields
        ' -1, shown as FFFFFFFF.
        Return RetVar.ToString("X2")
    End Function
    'Split function
    Function SplitString(ByRef slStrng As String) As String()
        Dim mySplit As String()
        Dim _STyleS As String = ""
        _STyleS = slStrng
        ' For example, "A-B-C" gives three elements; a string with no hyphen gives a single
        ' element holding the whole string.
        mySplit = _STyleS.Split("-"c)

        Return mySplit

    End Function

    Public Function _readTableMore() As DataTable
        Try

            _TempreturnMoreTable = New DataTable
            ' If the file is absent, an empty table with no columns is returned. If ReadXml
            ' throws, the Catch returns the same table in whatever state it reached.
            If IO.File.Exists(MGeneral.M_Details._appPath & "Split\" & "OriMore.xml") Then
                _TempreturnMoreTable.ReadXml(MGeneral.M_Details._appPath & "Split\" & "OriMore.xml")
                Return _TempreturnMoreTable
            End If

            Return _TempreturnMoreTable

        Catch ex As Exception
            Return _TempreturnMoreTable
        End Try
    End Function

    Public Function _readTableWorking() As DataTable
        Try
            _TempreturnWorkTable = New DataTable
            ' Same pattern for WorkingTable.xml, using its own field so the two loaders do not
            ' overwrite each other's table.
            If IO.File.Exists(MGeneral.M_Details._appPath & "Split\" & "WorkingTable.xml") Then
                _TempreturnWorkTable.ReadXml(MGeneral.M_Details._appPath & "Split\" & "WorkingTable.xml")
                Return _TempreturnWorkTable
            End If

            Return _TempreturnWorkTable

        Catch ex As Exception
            Return _TempreturnWorkTable
        End Try
    End Function

End Class
