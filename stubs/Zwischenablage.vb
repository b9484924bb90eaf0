' Stand-in for the clipboard members of My.Computer that fail under Mono: there GetImage returns
' Nothing after SetImage in the same program, and other programs can't paste an image that Mono put
' on the system clipboard. SetImage keeps a copy, which GetImage hands back, and puts the copy on the
' system clipboard as a PNG through xclip (Debian's package), which serves it to other programs.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Clipboard As New Zwischenablage
    End Class

    Friend Class Zwischenablage
        Private Shared bild As System.Drawing.Image

        Public Sub SetImage(ByVal image As System.Drawing.Image)
            bild = New System.Drawing.Bitmap(image)
            Dim datei As String = System.IO.Path.GetTempFileName()
            bild.Save(datei, System.Drawing.Imaging.ImageFormat.Png)
            Dim xclip As New Process
            xclip.StartInfo = New ProcessStartInfo("xclip", "-selection clipboard -t image/png -i " & datei) With {.UseShellExecute = False}
            xclip.Start()
            xclip.WaitForExit()
            System.IO.File.Delete(datei)
        End Sub

        Public Function GetImage() As System.Drawing.Image
            Return bild
        End Function

        Public Sub Clear()
            bild = Nothing
            System.Windows.Forms.Clipboard.Clear()
        End Sub
    End Class
End Namespace
