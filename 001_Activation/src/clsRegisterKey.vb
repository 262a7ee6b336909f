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
        Dim hash As Integer = 0
        For Each ch As Char In id
            hash = (hash * 31 + AscW(ch)) And &H7FFFFFFF
        Next
        Return hash.ToString("X8")
    End Function

    ''' <summary>
    ''' Licence keys are issued by the vendor; no key is made here.
    ''' </summary>
    Public Function getKey(ByVal licenceType As String, ByVal registerDate As String, ByVal hddId As String, ByVal active As Integer) As String
        Throw New NotSupportedException("No licence key is made here: keys are issued by the vendor.")
    End Function
End Class
