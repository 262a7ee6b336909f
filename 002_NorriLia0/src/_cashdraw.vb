' Sends raw byte strings straight to a Windows print spooler queue to open a receipt printer's
' cash drawer or cut its paper. RawPrinter declares winspool.drv entry points and a DOC_INFO_1
' layout. PrintRaw calls them in the order the spooler requires: open printer, start document,
' start page, write, end page, end document, close. OpenCashdrawer and _paperCut each build a
' short escape sequence and pass it to PrintRaw with the printer name from
' MGeneral.POSSettings.DefaultPrinterName, ignoring its result.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Module _cashdraw
    Public Class RawPrinter

        ' Arsitektur printer RAW Siap Di Gunakan
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
        Public Structure DOCINFO
            ''' <summary>
            ''' Field order must match the Win32 DOC_INFO_1 layout (document name, output file, data
            ''' type), because StartDocPrinter is called with level 1 and reads these fields in
            ''' sequence as wide-string pointers.
            ''' </summary>
            <MarshalAs(UnmanagedType.LPWStr)> Public pDocName As String
            ''' <summary>
            ''' PrintRaw leaves this as Nothing, so it marshals as a null pointer and output goes to
            ''' the printer rather than to a file.
            ''' </summary>
            <MarshalAs(UnmanagedType.LPWStr)> Public pOutputFile As String
            <MarshalAs(UnmanagedType.LPWStr)> Public pDataType As String
        End Structure

        ''' <summary>
        ''' These imports use the W entry points with Unicode marshalling where the API has them.
        ''' SetLastError lets a caller read Marshal.GetLastWin32Error after a False return.
        ''' </summary>
        <DllImport("winspool.drv", EntryPoint:="OpenPrinterW", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function OpenPrinter(ByVal printerName As String, ByRef hPrinter As IntPtr, ByVal printerDefaults As Int32) As Boolean
        End Function

        <DllImport("winspool.drv", EntryPoint:="ClosePrinter", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        <DllImport("winspool.drv", EntryPoint:="StartDocPrinterW", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Int32, ByRef documentInfo As DOCINFO) As Boolean
        End Function

        <DllImport("winspool.drv", EntryPoint:="EndDocPrinter", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        <DllImport("winspool.drv", EntryPoint:="StartPagePrinter", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        <DllImport("winspool.drv", EntryPoint:="EndPagePrinter", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' The buffer is an unmanaged pointer rather than a byte array, so PrintRaw can pass memory
        ''' it allocated itself; bytesWritten receives how many bytes the spooler accepted.
        ''' </summary>
        <DllImport("winspool.drv", EntryPoint:="WritePrinter", _
            SetLastError:=True, _
            CharSet:=CharSet.Unicode, _
        ExactSpelling:=True, _
        CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal buffer As IntPtr, ByVal bufferLength As Int32, ByRef bytesWritten As Int32) As Boolean
        End Function

        ' Input adalah sebagai berikut :
        ' Nama Printer. Gunakan Enumerasi PrinterSettings.InstalledPrinters.
        ' Reference Untuk : System.Drawing.Printing;
        ' Data yang ingin dikirim

        Public Shared Function PrintRaw(ByVal printerName As String, ByVal origString As String) As Boolean
            ' Filled by OpenPrinter and passed to every later spooler call.
            Dim hPrinter As IntPtr
            Dim pd As New DOCINFO
            'Karena Printer di Lempar Kata (Bukan Byte) Maka dibutuhkan  : Jumlah byte yang dibutuhkan olah Buffer
            Dim derpOutLenght As Int32 = origString.Length
            ' Points to the ANSI copy of origString. The character count above serves as the byte
            ' length because StringToCoTaskMemAnsi writes one byte per character for these ASCII
            ' control strings. The Finally block frees it on every exit path.
            Dim pBytes As IntPtr
            Dim dwCount As Int32

            ' Ubah Data ke Tipe Unmanaged (Pointer)
            ' Menggunakan Method Bawaan Dari Object System.Runtime.InteropServices.Marshal
            pBytes = Marshal.StringToCoTaskMemAnsi(origString)
            ' Upload Data Document
            pd.pDocName = "OpenDrawer"
            ' RAW makes the spooler hand the bytes to the device unchanged, so escape codes act as
            ' printer commands instead of being rendered as text.
            pd.pDataType = "RAW"

            'Tahap 1 - Mencari Printer dan Buka Koneksi Ke Printer
            'Tahap 2 - Open Printing RAW 
            'Tahap 3 - Mulai Print
            Try
                ' The 0 passes a null defaults pointer. On failure no handle exists, so the method
                ' returns before ClosePrinter; the Finally block still frees pBytes.
                If Not OpenPrinter(printerName, hPrinter, 0) Then Return False
                ' Starts False, so a failed StartDocPrinter or StartPagePrinter makes the method
                ' report failure.
                Dim ok As Boolean = False
                If StartDocPrinter(hPrinter, 1, pd) Then
                    If StartPagePrinter(hPrinter) Then
                        'Tulis Data ke Printer
                        ok = WritePrinter(hPrinter, pBytes, derpOutLenght, dwCount)
                        ' EndPagePrinter runs first so the page is closed even after a failed
                        ' write, and AndAlso ok keeps that failure in the result. Example: write
                        ' False, end True gives False.
                        ok = EndPagePrinter(hPrinter) AndAlso ok
                    End If

                    ' Same pattern: the document is ended whenever it was started, and ok stays
                    ' True only if every step succeeded.
                    ok = EndDocPrinter(hPrinter) AndAlso ok
                End If
                ' Jangan Lupa Untuk Menutup Koneksi Printer
                ClosePrinter(hPrinter)
                Return ok
            Catch ex As Exception
                ' Exceptions are shown to the user in a message box and turned into a False result
                ' instead of propagating.
                MsgBox("Error occurred: " & ex.ToString)
                Return False
            Finally
                'Cegah Bocor dan MisAction
                Marshal.FreeCoTaskMem(pBytes)
            End Try
        End Function

        ''' <summary>
        ''' Sends only when BukaCash is True. The PrintRaw result is discarded, so a failed drawer
        ''' kick is not visible to the caller.
        ''' </summary>
        Public Sub OpenCashdrawer(ByRef BukaCash As Boolean)
            If BukaCash = True Then
                Dim Drawer As Byte()
                ' ESC, then 'p', then three parameter characters, sent as one raw string through
                ' PrintRaw.
                Dim DrawerKick = "" & Chr(27) & "p" & "0" & "@" & "@"
                Dim printerName = MGeneral.POSSettings.DefaultPrinterName
                PrintRaw(printerName, DrawerKick)
                Drawer = New Byte() {27, 112, 0, 25, 250}
            End If
        End Sub

        ''' <summary>
        ''' Follows the same flow as OpenCashdrawer: nothing is sent unless ActivatePapercut is
        ''' True, and the PrintRaw result is discarded.
        ''' </summary>
        Public Sub _paperCut(ByRef ActivatePapercut As Boolean)
            If ActivatePapercut = True Then
                ' ESC followed by 'm'; the ANSI conversion in PrintRaw turns each character into
                ' one byte.
                Dim PotongKertasEpson = Chr(27) & "m"
                Dim namaprinter = MGeneral.POSSettings.DefaultPrinterName
                PrintRaw(namaprinter, PotongKertasEpson)
            End If
        End Sub

    End Class
End Module
