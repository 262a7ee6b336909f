' Sets up the main MDI ribbon window with the saved skin and version caption, lets one ribbon
' button toggle a hidden panel, and opens the staff profile form inside this window.
Imports System.Windows.Forms.Application
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Starts False to match the constructor hiding bkstcontrol, so the first click shows the
    ''' panel.
    ''' </summary>
    Dim bkstacontrolbool As Boolean = False
    Dim dbcls As New dbClass
    Public caption As String = "Settings"
    Public Sub New()
        InitializeComponent()
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(Me.RibbonGalleryBarItem1, True)
        ' Setting the default look and feel applies the stored skin to every DevExpress control
        ' that follows it.
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = My.Settings.ApplicationSkinName

        Me.bkstcontrol.Hide()
        Me.Text = Version
        txtSoftwareversion.Caption = Version

    End Sub

    Private Sub bbtnmypos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnmypos.ItemClick
        Try
            ' The visibility and the flag always change together, so each click reverses the last
            ' one.
            If bkstacontrolbool = False Then
                Me.bkstcontrol.Show()
                bkstacontrolbool = True
            Else
                Me.bkstcontrol.Hide()
                bkstacontrolbool = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bbtnexit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub bbtnStaffProfile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnemployeeprofile.ItemClick
        Try
            ' Setting MdiParent before Show makes the form open as a child of this window, and any
            ' failure is reported in a message box titled with Version.
            frmstaffcreation.MdiParent = Me
            frmstaffcreation.Text = "Stafff Profile"
            frmstaffcreation.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
