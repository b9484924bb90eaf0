''' <summary>
''' Fills the startup-hint dialog's texts from resources, preloads its checkbox from the
''' ZeigeStartHinweis setting, and saves the choice when OK is clicked.
''' </summary>
Public Class frmNeuStartHinweis

  Private Sub frmNeuStartHinweis_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    Me.Text = My.Resources.ZENLEVIK.NeuStartHinweisCaption
    Me.lblHinweis.Text = My.Resources.ZENLEVIK.NeuStartHinweisLblHinweisText
    Me.lblHinweisText.Text = My.Resources.ZENLEVIK.NeuStartHinweisLblHinweisTextText
    Me.chkHinweisAus.Text = My.Resources.ZENLEVIK.NeusStartHinweisChkHinweisAusText

    ' Centers the checkbox on the outer form width, e.g. form 400, checkbox 120 gives Left 140.
    Me.chkHinweisAus.Left = CInt(Me.Width / 2 - Me.chkHinweisAus.Width / 2)
    ' The checkbox means "hide", so it is the inverse of ZeigeStartHinweis.
    Me.chkHinweisAus.Checked = Not My.Settings.ZeigeStartHinweis

  End Sub

  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

    ' Inverted back on OK, so the checkbox state only reaches the settings through this button.
    My.Settings.ZeigeStartHinweis = Not Me.chkHinweisAus.Checked
    My.Settings.Save()

  End Sub
End Class
