Public Class frmInfo

    Private Sub frmInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Resources.Logo_neu
        lblProdukt.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & Veröffentlichungsversion()
        lblCopyright.Text = My.Application.Info.Copyright
        btnSchließen.Text = My.Resources.ZENLEVIK.InfoBTNSchließen
    End Sub

    Private Sub btnSchließen_Click(sender As Object, e As EventArgs) Handles btnSchließen.Click
        Me.Close()
    End Sub

End Class
