''' <summary>
''' The "Day Book" window that the main menu's Day Book item opens. Its callers only show it.
''' </summary>
Public Class DaybookReport
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Day Book"
    End Sub
End Class
