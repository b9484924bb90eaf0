''' <summary>
''' Shows the product name as the window title and one centred label with the release version
''' filling the form.
''' </summary>
Public Class frmVersionsHistory
    Inherits System.Windows.Forms.Form

    Private Sub frmVersionsHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName
        Me.Controls.Add(New Label With {.Text = "Version " & Veröffentlichungsversion(), .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub

End Class
