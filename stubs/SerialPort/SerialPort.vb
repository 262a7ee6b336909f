' Stand-in for System.IO.Ports.SerialPort (System.dll) in 002, whose weighing scale and customer pole
' are serial ports. Mono's own SerialPort can't open a pseudo-terminal on Linux (opening, it reads the
' modem lines, which a pty refuses), and a pseudo-terminal pair (socat) is what stands in for each
' device here. Only what 002 calls: the device file PortName names is opened as it is set up (speed
' and parity stay as the device has them), text lines are read and text is written, each within its
' timeout. Compiled into 002 as linked source; Global keeps the part's root namespace off it.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits Component

        Private stream As FileStream
        Private received As String = ""

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property PortName As String = "COM1"
        ''' <summary>Milliseconds ReadLine waits for data; -1 waits for ever.</summary>
        Public Property ReadTimeout As Integer = -1
        ''' <summary>Milliseconds Write waits for the device to take data; -1 waits for ever.</summary>
        Public Property WriteTimeout As Integer = -1

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return stream IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            stream = New FileStream(PortName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
            received = ""
        End Sub

        Public Sub Close()
            If stream IsNot Nothing Then stream.Dispose()
            stream = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The text up to the next line feed (not included).</summary>
        Public Function ReadLine() As String
            Dim buffer(255) As Byte
            Do While received.IndexOf(ControlChars.Lf) < 0
                WaitFor(PollIn, ReadTimeout)
                Dim count = stream.Read(buffer, 0, buffer.Length)
                If count = 0 Then Throw New IOException("The device has gone.")
                received &= Text.Encoding.ASCII.GetString(buffer, 0, count)
            Loop
            Dim line = received.Substring(0, received.IndexOf(ControlChars.Lf))
            received = received.Substring(line.Length + 1)
            Return line
        End Function

        Public Sub Write(text As String)
            WaitFor(PollOut, WriteTimeout)
            Dim bytes = Global.System.Text.Encoding.ASCII.GetBytes(text)
            stream.Write(bytes, 0, bytes.Length)
            stream.Flush()
        End Sub

        ' The device is waited for with poll (libc), so a silent scale or a pole that takes nothing
        ' ends in a TimeoutException, as with a real port, and no read is left waiting once it is closed.
        Private Const PollIn As Short = 1
        Private Const PollOut As Short = 4

        <StructLayout(LayoutKind.Sequential)>
        Private Structure PollFd
            Public Fd As Integer
            Public Events As Short
            Public REvents As Short
        End Structure

        <DllImport("libc", EntryPoint:="poll", SetLastError:=True)>
        Private Shared Function Poll(ByRef fds As PollFd, count As ULong, timeout As Integer) As Integer
        End Function

        Private Sub WaitFor(events As Short, timeout As Integer)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim fd As New PollFd With {.Fd = CInt(stream.SafeFileHandle.DangerousGetHandle()), .Events = events}
            If Poll(fd, 1, timeout) = 0 Then Throw New TimeoutException("The operation has timed out.")
        End Sub
    End Class
End Namespace
