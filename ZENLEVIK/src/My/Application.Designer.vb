Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZENLEVIK.frmHintergrund
        End Sub
    End Class
End Namespace
