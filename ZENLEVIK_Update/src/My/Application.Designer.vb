Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZENLEVIK_Update.frmZENLEVIK_AutoUpdate
        End Sub
    End Class
End Namespace
