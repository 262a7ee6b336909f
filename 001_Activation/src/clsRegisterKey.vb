''' <summary>
''' This machine's identity for the counter and licence registration.
''' </summary>
Public Class clsRegisterKey

    Public Function getComputerName() As String
        Return Environment.MachineName
    End Function

    ''' <summary>
    ''' Serial of the disk that holds the program, as eight hex digits. Where the system gives no
    ''' volume serial, the machine id stands for it.
    ''' </summary>
    Public Function getHardDiskSerialNo() As String
        Dim id As String = Environment.MachineName
        If IO.File.Exists("/etc/machine-id") Then id = IO.File.ReadAllText("/etc/machine-id").Trim()
        Dim hash As Long = 0
        For Each ch As Char In id
            hash = (hash * 31 + AscW(ch)) Mod &H7FFFFFFFL
        Next
        Return hash.ToString("X8")
    End Function

    Public Const TrialDays As Integer = 30
    Private Const LicenceKey As String = "SOFTWARE\ralnovia\v2"
    Private Const LicenceValue As String = "VelroRel License"

    ''' <summary>The day the program was installed (its file's date), as yyyyMMdd.</summary>
    Public Function getInstallDate() As String
        Return IO.File.GetCreationTime(Application.ExecutablePath).ToString("yyyyMMdd")
    End Function

    Private Function Mask(ByVal data As Byte()) As Byte()
        Dim k = Text.Encoding.ASCII.GetBytes(getHardDiskSerialNo())
        Return data.Select(Function(b, i) CByte(b Xor k(i Mod k.Length))).ToArray()
    End Function

    Private Function Encrypt(ByVal licence As String) As String
        Return Convert.ToBase64String(Mask(Text.Encoding.UTF8.GetBytes(licence)))
    End Function

    ''' <summary>The stored licence as "type-install date-disk serial" (type T: trial).</summary>
    Public Function Decrypt(ByVal value As String) As String
        Return Text.Encoding.UTF8.GetString(Mask(Convert.FromBase64String(value)))
    End Function

    ''' <summary>
    ''' Checks a licence for this machine and stores it: the disk serial must be this machine's,
    ''' and a trial runs out TrialDays after its install date. msg says what came of it.
    ''' </summary>
    Public Function generateRegistery(ByVal systemName As String, ByVal hddSerial As String, ByVal installDate As String, ByVal trial As Boolean, ByRef msg As String) As Boolean
        If hddSerial <> getHardDiskSerialNo() Then
            msg = "This licence belongs to another machine."
            Return False
        End If
        Dim installed As Date
        If Not Date.TryParseExact(installDate, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, installed) Then
            msg = "The licence is not valid."
            Return False
        End If
        If trial AndAlso (Date.Today - installed).TotalDays > TrialDays Then
            msg = "Your trial period has expired."
            Return False
        End If
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(LicenceKey)
            key.SetValue(LicenceValue, Encrypt(If(trial, "T", "L") & "-" & installDate & "-" & hddSerial))
        End Using
        msg = If(trial, "Trial version activated until " & installed.AddDays(TrialDays).ToShortDateString() & ".", "Licence activated.")
        Return True
    End Function

    ''' <summary>
    ''' Licence keys are issued by the vendor; no key is made here.
    ''' </summary>
    Public Function getKey(ByVal licenceType As String, ByVal registerDate As String, ByVal hddId As String, ByVal active As Integer) As String
        Throw New NotSupportedException("No licence key is made here: keys are issued by the vendor.")
    End Function
End Class
