Option Explicit On

Public Class frmSprachWahl
    ''' <summary>
    ''' Two-letter language code taken from the name of the radio button that last raised
    ''' CheckedChanged; it stays Nothing until one does.
    ''' </summary>
    Private idiom As String

    Private Sub rdb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_de.CheckedChanged, rdb_en.CheckedChanged, rdb_fr.CheckedChanged, rdb_es.CheckedChanged, rdb_it.CheckedChanged, rdb_zh.CheckedChanged
        ' The part of the control name after the underscore is the code, so "rdb_fr" gives "fr".
        idiom = Split(sender.name, "_")(1)
        SprachUmstellung()
    End Sub

    Private Sub SprachUmstellung()
        ' Every flag is first reset to its plain image so that only the chosen language ends up
        ' with its "_1" image.
        rdb_de.Image = My.Resources.ZENLEVIK.de
        rdb_en.Image = My.Resources.ZENLEVIK.en
        rdb_fr.Image = My.Resources.ZENLEVIK.fr
        rdb_es.Image = My.Resources.ZENLEVIK.es
        rdb_it.Image = My.Resources.ZENLEVIK.it
        rdb_zh.Image = My.Resources.ZENLEVIK.cn

        Select Case idiom
            Case "de"
                rdb_de.Image = My.Resources.ZENLEVIK.de_1
            Case "en"
                rdb_en.Image = My.Resources.ZENLEVIK.en_1
            Case "fr"
                rdb_fr.Image = My.Resources.ZENLEVIK.fr_1
            Case "es"
                rdb_es.Image = My.Resources.ZENLEVIK.es_1
            Case "it"
                rdb_it.Image = My.Resources.ZENLEVIK.it_1
            ' The code "zh" maps to the resources named "cn".
            Case "zh"
                rdb_zh.Image = My.Resources.ZENLEVIK.cn_1
        End Select

        ' OK becomes usable only once a language has been picked.
        btnOK.Enabled = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' The UI culture is switched first, then the code is stored and saved to the user
        ' settings.
        My.Application.ChangeUICulture(idiom)
        My.Settings.Sprache = idiom
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
