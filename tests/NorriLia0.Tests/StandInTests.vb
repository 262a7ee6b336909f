Imports DevExpress.XtraWizard
Imports NorriLia._0

''' <summary>The control stand-ins show what the library's controls show (a lookup's tax in frmGRN3 is in PurchaseTests).</summary>
Public Class StandInTests

    <Fact>
    Public Sub The_activation_wizards_result_is_shown_whole()
        Using f As New frmActivation
            ' Next on the licence page without agreeing to the terms.
            Invoke(f, "WizardControl1_NextClick", f.WizardControl1, New WizardCommandButtonClickEventArgs(f.WizardPage2))
            Dim result = f.LabelControl5
            Assert.StartsWith("Activation not completed.", result.Text)
            ' The label is as large as its two lines need.
            Assert.Equal(result.GetPreferredSize(Drawing.Size.Empty), result.Size)
        End Using
    End Sub
End Class
