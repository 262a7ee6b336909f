' Stand-in for DevExpress.XtraRichEdit: the rich edit control is a WinForms RichTextBox whose text
' previews and prints through the XtraPrinting stand-ins (preview window, printer stand-in).
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraRichEdit

    Public Class RichEditControl
        Inherits RichTextBox

        ''' <summary>The document as printed: its plain text.</summary>
        Public Function GetRenderedText() As String
            Return Text
        End Function

        Public Sub ShowPrintPreview()
            TextPreviewForm.ShowPreviewDialog(Name, GetRenderedText())
        End Sub

        Public Sub Print()
            TextPrinter.Print(Name, GetRenderedText())
        End Sub
    End Class

End Namespace
