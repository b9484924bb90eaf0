' Stand-in for the clipboard members of My.Computer that fail under Mono, where GetImage returns
' Nothing after SetImage in the same program. SetImage keeps a copy and puts that copy on the system
' clipboard (the caller disposes its image, and Mono reads it when another program asks); GetImage
' hands the copy back when the system clipboard gives none.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Clipboard As New Zwischenablage
    End Class

    Friend Class Zwischenablage
        Private Shared bild As System.Drawing.Image

        Public Sub SetImage(ByVal image As System.Drawing.Image)
            bild = New System.Drawing.Bitmap(image)
            System.Windows.Forms.Clipboard.SetImage(bild)
        End Sub

        Public Function GetImage() As System.Drawing.Image
            Dim systemBild As System.Drawing.Image = System.Windows.Forms.Clipboard.GetImage()
            Return If(systemBild, bild)
        End Function

        Public Sub Clear()
            bild = Nothing
            System.Windows.Forms.Clipboard.Clear()
        End Sub
    End Class
End Namespace
