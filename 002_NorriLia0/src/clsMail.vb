''' <summary>
''' Mails the shift close laid out for mail (Reports\DotMatrix_shiftcloseMail.txt). No mail server
''' is set up for the shop, so the message is dropped as an .eml file into Mail\ under the program's
''' folder (the mail stand-in).
''' </summary>
Public Class clsMail
    Public Function sendMailShiftDosMode(ByVal shift As String, ByVal dosMode As Boolean) As Boolean
        Dim body = IO.File.ReadAllText(clsDotMatrixPrinter.ReportFile("DotMatrix_shiftcloseMail"))
        Dim folder = IO.Path.Combine(MGeneral.M_Details._appPath, "Mail")
        IO.Directory.CreateDirectory(folder)
        Using client As New Net.Mail.SmtpClient With {.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = folder}
            Using message As New Net.Mail.MailMessage("pos@localhost", "shop@localhost", "Shift Close " & shift, body)
                message.IsBodyHtml = Not dosMode
                client.Send(message)
            End Using
        End Using
        Return True
    End Function
End Class
