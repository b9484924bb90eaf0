' A Windows Forms updater that shows a localized prompt and, when Start is clicked, replaces
' ZENLEVIK's manifest and executable with the copies in the upd subfolder, then relaunches it.
' Load shows the prompt with geStartet still False. The Start click sets geStartet, switches the
' label to the waiting text, then runs upDateRM. Every file path is built from pfad.
Imports System.Threading
Imports System.IO
Imports System.Diagnostics

Public Class frmZENLEVIK_AutoUpdate
    ''' <summary>
    ''' The application folder with a trailing separator; update sources live under its upd
    ''' subfolder.
    ''' </summary>
    Dim pfad As String = My.Application.Info.DirectoryPath & Path.DirectorySeparatorChar
    ''' <summary>
    ''' Chooses between the "press Start" text (False) and the "please wait" text (True) in
    ''' anzeigenSprache.
    ''' </summary>
    Dim geStartet As Boolean = False

    Private Sub frmZENLEVIK_AutoUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Cursor = Cursors.AppStarting
        anzeigenSprache()
    End Sub ' frmZENLEVIK_AutoUpdate_Load

    Private Sub frmZENLEVIK_AutoUpdate_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub anzeigenSprache()
        Dim ci As String = Thread.CurrentThread.CurrentCulture.Name

        ' Only these four exact culture names set the label; any other culture leaves the label
        ' text unchanged.
        Select Case ci
            Case "de-DE"
                Me.lblAnzeige.Text = IIf(geStartet = True, "Bitte haben Sie einen Moment Geduld während das Update durchgeführt wird.", "Klicken Sie ""Start"", um den Updatevorgang zu starten.")

            Case "en-EN"
                Me.lblAnzeige.Text = IIf(geStartet = True, "Please wait a moment - update in progress.", "Press ""Start"" to start the update-process.")

            Case "fr-FR"
                Me.lblAnzeige.Text = IIf(geStartet = True, "S'il vous plaît patienter un instant pendant la mise à jour est effectuée.", "Cliquez sur ""Start"" pour lancer l'actualisation.")

            Case "es-ES"
                Me.lblAnzeige.Text = IIf(geStartet = True, "Por favor, espere un momento mientras se realiza la actualización.", "Haga clic en ""Start"" para iniciar la actualización.")

        End Select
    End Sub ' anzeigenSprache

    Private Sub upDateRM()
        Me.lblAnzeige.Visible = True
        Dim Prozesse() As Process = Process.GetProcesses()
        'Alle Prozesse durchlaufen
        For i As Integer = 0 To Prozesse.Length - 1
            Dim p As Process = Prozesse(i)
            ' Matches the program or its Visual Studio host process; if neither is running, no
            ' files are replaced.
            If p.ProcessName = "ZENLEVIK.vshost" Or p.ProcessName = "ZENLEVIK" Then
                ' The running program keeps ZENLEVIK.exe locked, so it is killed before its files are
                ' replaced.
                p.Kill()
                ' The manifest and the executable each have their own Try, so a failed manifest
                ' swap does not stop the executable swap; errors appear with the target path as
                ' caption.
                Try
                    System.IO.File.Delete(pfad & "\ZENLEVIK.exe.manifest")
                    System.IO.File.Copy(pfad & "\upd\[Update]ZENLEVIK.exe.manifest", pfad & "ZENLEVIK.exe.manifest")
                    System.IO.File.Delete(pfad & "\upd\[Update]ZENLEVIK.exe.manifest")
                Catch ex As Exception
                    MessageBox.Show(ex.Message, pfad & "ZENLEVIK.exe.manifest")
                End Try

                ' Kill does not wait for the process to exit, so the one-second pause gives it
                ' time to release ZENLEVIK.exe, while DoEvents keeps the form repainting.
                Application.DoEvents()
                System.Threading.Thread.Sleep(1000)
                Application.DoEvents()
                Try
                    System.IO.File.Delete(pfad & "\ZENLEVIK.exe")
                    System.IO.File.Copy(pfad & "\upd\[Update]ZENLEVIK.exe", pfad & "ZENLEVIK.exe")
                    System.IO.File.Delete(pfad & "\upd\[Update]ZENLEVIK.exe")
                Catch ex As Exception
                    MessageBox.Show(ex.Message, pfad & "ZENLEVIK.exe")
                End Try
                ' Written after both swaps whether or not they succeeded, holding the current
                ' local time.
                System.IO.File.WriteAllText(pfad & "update.txt", Now.ToString)
                p = New Process
                p.StartInfo.FileName = pfad & "ZENLEVIK.exe"

                p.Start()
                ' Leaves the loop after the first match, so the program is relaunched only once.
                Exit Sub
            End If
        Next
    End Sub ' upDateRM

    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click
        ' Set before anzeigenSprache so the label shows the waiting text before the blocking
        ' update runs on the UI thread.
        geStartet = True
        anzeigenSprache()
        upDateRM()
    End Sub ' btnStart_Click

End Class
