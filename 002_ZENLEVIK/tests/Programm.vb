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
End Module
