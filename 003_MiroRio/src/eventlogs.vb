''' <summary>
''' Both overloads append one timestamped line to ErrorOnLog.txt in the registry-supplied log
''' folder, creating the file first if it is absent. The exception overload writes the source and
''' the message, separated by a semicolon. The string overload writes the trimmed text. An inner
''' Finally closes the writer even if writing fails. The outer empty Catch swallows every error,
''' such as a missing folder or a null Source, so logging never throws to the caller.
''' </summary>
Public Class eventlogs

    Public Sub WriteErroLog(ByRef ex As Exception)
        Try
            Dim sw As IO.StreamWriter
            If Not System.IO.File.Exists(IO.Path.Combine(MGeneral.M_Details._logpath & "\ErrorOnLog.txt")) Then
                IO.File.Create(IO.Path.Combine(MGeneral.M_Details._logpath & "\ErrorOnLog.txt")).Dispose()
            End If
            sw = New IO.StreamWriter(IO.Path.Combine(MGeneral.M_Details._logpath & "\ErrorOnLog.txt"), True)
            Try
                sw.WriteLine(Date.Now.ToString & ":" & ex.Source.ToString.Trim & ";" & ex.Message.ToString.Trim)
                sw.Flush()
            Finally
                sw.Close()
            End Try
        Catch
        End Try
    End Sub

    Public Sub WriteErroLog(ByRef ex As String)
        Try
            Dim sw As IO.StreamWriter
            If Not System.IO.File.Exists(IO.Path.Combine(MGeneral.M_Details._logpath & "\ErrorOnLog.txt")) Then
                IO.File.Create(IO.Path.Combine(MGeneral.M_Details._logpath & "\ErrorOnLog.txt")).Dispose()
            End If
            sw = New IO.StreamWriter(IO.Path.Combine(MGeneral.M_Details._logpath & "\ErrorOnLog.txt"), True)
            Try
                sw.WriteLine(Date.Now.ToString & ":" & ex.ToString.Trim)
                sw.Flush()
            Finally
                sw.Close()
            End Try
        Catch
        End Try
    End Sub

End Class
