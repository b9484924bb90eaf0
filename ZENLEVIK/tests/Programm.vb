Imports System.IO
Imports ZENLEVIK

''' <summary>Fresh settings for a test, and the main window opened as the program opens it.</summary>
Friend Module Programm
    Public ReadOnly Property Einstellungen As Global.ZENLEVIK.My.MySettings
        Get
            Return Global.ZENLEVIK.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Closes the program's forms and gives default settings of a program already set up (no first
    ''' start), single instance off (the test runner is not the program), data under the application
    ''' title "Tests"; or, not reset, the settings as saved, as a new start reads them.
    ''' </summary>
    Public Sub Grundeinstellungen(Optional ByVal zurücksetzen As Boolean = True)
        Ausführen(AddressOf Aufräumen)
        If Not zurücksetzen Then
            Einstellungen.Reload()
            Exit Sub
        End If
        With Einstellungen
            ' Mono's Reset sets back only the settings read so far in this process.
            For Each eigenschaft As System.Configuration.SettingsProperty In .Properties
                Dim gelesen As Object = .Item(eigenschaft.Name)
            Next
            .Reset()
            .NeuStart = False
            .EinzelInstanz = False
            .AnwendungsTitel = "Tests"
            .Save()
        End With
    End Sub

    Public Function Formulare() As Global.ZENLEVIK.My.MyProject.MyForms
        Return Global.ZENLEVIK.My.MyProject.Forms
    End Function

    ''' <summary>Shows the main window, whose Load opens the overview, and returns it.</summary>
    Public Function Hauptfenster() As frmHintergrund
        Return Ausführen(Function()
                             Dim f As frmHintergrund = Formulare.frmHintergrund
                             f.Show()
                             Application.DoEvents()
                             Return f
                         End Function)
    End Function

    ''' <summary>Runs a routine that is not public (a timer's or a control's On… method, or the form's own).</summary>
    Public Sub Aufrufen(ByVal ziel As Object, ByVal methode As String, ParamArray argumente() As Object)
        ziel.GetType().GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ziel, argumente)
    End Sub

    Public ReadOnly Wurzel As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Programm).Assembly.Location), "../../../../.."))

    ''' <summary>Runs xdotool on the tests' display and returns what it prints; it may take 20 s at most.</summary>
    Public Function Xdotool(ByVal argumente As String, Optional ByVal prüfen As Boolean = True) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        If Not p.WaitForExit(20000) Then p.Kill()
        Assert.True(Not prüfen OrElse p.HasExited AndAlso p.ExitCode = 0, "xdotool " & argumente)
        Return p.StandardOutput.ReadToEnd().Trim()
    End Function

    ''' <summary>Waits until a message box (a window without a title) is the active window, and answers it with Enter.</summary>
    Public Sub MeldungBestätigen()
        Dim ende As Date = Now.AddSeconds(20)
        While Xdotool("getactivewindow getwindowname", False) <> "" AndAlso Now < ende
            Threading.Thread.Sleep(500)
        End While
        Xdotool("key Return")
    End Sub

    ''' <summary>
    ''' Runs the xdotool commands (mouse clicks; %1 is the window) on the visible window of that title, once
    ''' it has stood for half a second: Mono may replace a window just after showing it. xdotool's pattern
    ''' matches no letter beyond ASCII with ".", so such letters are matched by "[^ ]*".
    ''' </summary>
    Public Sub Fenster(ByVal titel As String, ByVal befehle As String)
        Dim ende As Date = Now.AddSeconds(20)
        Dim muster As String = Text.RegularExpressions.Regex.Replace(titel, "[^\x00-\x7F]+", "[^ ]*")
        Dim suche As Func(Of String) = Function() Xdotool("search --onlyvisible --name """ & muster & """", False).Split(CChar(vbLf)).First()
        Do
            Dim fenster As String = suche()
            Threading.Thread.Sleep(500)
            If fenster <> "" AndAlso fenster = suche() Then
                If befehle <> "" Then Xdotool(befehle.Replace("%1", fenster), False)
                Exit Sub
            End If
        Loop While Now < ende
        Assert.Fail("Fenster " & titel)
    End Sub
End Module
