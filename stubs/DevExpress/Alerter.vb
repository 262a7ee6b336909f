' Stand-in for DevExpress.XtraBars.Alerter: an alert is a small window near a screen corner that closes by itself.
Namespace DevExpress.XtraBars.Alerter

    Public Enum AlertFormLocation
        BottomRight
        TopLeft
    End Enum

    Public Enum AlertFormShowingEffect
        FadeIn
        SlideVertical
    End Enum

    ''' <summary>Shows alert windows: caption as title, the text and image inside, gone after AutoFormDelay ms.</summary>
    Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property AutoFormDelay As Integer = 7000
        Public Property FormLocation As AlertFormLocation
        Public Property FormShowingEffect As AlertFormShowingEffect

        Public Sub Show(owner As Form, caption As String, text As String)
            Show(owner, caption, text, Nothing)
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String, image As Image)
            Dim f As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False,
                .TopMost = True, .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 110), .Name = "AlertForm"}
            Dim lbl As New Label With {.Text = text, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(6)}
            f.Controls.Add(lbl)
            If image IsNot Nothing Then
                f.Controls.Add(New PictureBox With {.Image = image, .Dock = DockStyle.Left, .Width = image.Width + 12, .SizeMode = PictureBoxSizeMode.CenterImage})
            End If
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = If(FormLocation = AlertFormLocation.TopLeft, area.Location,
                            New Point(area.Right - f.Width, area.Bottom - f.Height))
            f.Show()
            ' Mono ticks no WinForms timer while paints wait in the queue, so the delay runs on a
            ' thread-pool timer and the close is posted to the alert's own thread.
            Dim t As New Threading.Timer(Sub()
                                             Try
                                                 If Not f.IsDisposed Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                                             Catch ex As InvalidOperationException
                                             End Try
                                         End Sub, Nothing, Math.Max(1, AutoFormDelay), Threading.Timeout.Infinite)
            AddHandler f.FormClosed, Sub() t.Dispose()
        End Sub
    End Class

End Namespace
