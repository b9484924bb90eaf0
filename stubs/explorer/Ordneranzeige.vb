' Stand-in for the Windows file manager explorer.exe, which this machine lacks; the script explorer.exe
' beside it starts it. ZENLEVIK calls "explorer.exe /n,/e,<folder>"; this opens a window titled with
' the folder that lists its subfolders and files, and writes the same list to standard output.
Imports System.IO
Imports System.Windows.Forms

Module Ordneranzeige

    Sub Main(ByVal args() As String)
        Dim ordner As String = String.Join(" ", args)
        If ordner.StartsWith("/n,/e,") Then ordner = ordner.Substring(6)
        ordner = ordner.Replace("\", "/")
        Dim liste As New ListBox With {.Dock = DockStyle.Fill}
        If Directory.Exists(ordner) Then
            For Each eintrag As String In Directory.GetFileSystemEntries(ordner)
                liste.Items.Add(Path.GetFileName(eintrag))
                Console.WriteLine(eintrag)
            Next
        Else
            liste.Items.Add("Ordner nicht gefunden")
            Console.WriteLine("Ordner nicht gefunden: " & ordner)
        End If
        Dim fenster As New Form With {.Text = ordner, .Width = 500, .Height = 400}
        fenster.Controls.Add(liste)
        Application.Run(fenster)
    End Sub

End Module
