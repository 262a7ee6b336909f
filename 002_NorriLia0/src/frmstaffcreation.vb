''' <summary>
''' The "Staff Profile" window that the main menu's Staff Profile item opens. Its callers only show it.
''' </summary>
Public Class frmstaffcreation
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Staff Profile"
    End Sub
End Class
