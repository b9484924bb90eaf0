Imports System.Net.NetworkInformation

Module Globale
    Public pfad As String = System.Windows.Forms.Application.StartupPath        ' aktuellen Arbeitspfad ermitteln
    Public KanalZeiger As Short

    ' ich mache hier jetzt aus dieser Konstanten eine Variable, die ermittelt wird aus Solltemp und Max-Temp-Raum:
    Public RG_Offset As Integer = My.Settings.LaborTemp - 20


    Public ÜSichtOffen As Boolean = False
    Public HintergrundGeLaden As Boolean = False

    ''' <summary>
    ''' The file name carries the month as yyMM, giving one log file per month. The value is fixed
    ''' once, when the module is first used, so a run that goes past a month end keeps writing to
    ''' the earlier month's file.
    ''' </summary>
    Public logFile As String = My.Application.Info.DirectoryPath & "\settings\ereignisse_" & Format(Today, "yyMM") & ".lgf"
    Public externeDaten As Boolean = False
    Public ExternDatei As String
    Public NeuerName As String
    Public DirektStart As Boolean = False
    Public ComPortError As Boolean = False


    ''' <summary>
    ''' Returns the version from the manifest next to the exe, as text. It falls back to the
    ''' assembly version when the file is missing or unreadable, the tag is not found, or no closing
    ''' quote follows.
    ''' </summary>
    Function Veröffentlichungsversion() As String
    ' In ClickOnce-Anwendungen ist die Projekt-Eigenschaft "Version" beim Veröffentlichungszeitpunkt festgelegt. Eine mögliche
    ' Nebenversion wird zur 4. Ziffer der Versionsnummer dazuaddiert. Aus irgendeinem Grunde wird aber unter My.Application.Info.
    ' die originale Anwendungs-Versionsnummer angezeigt, nicht aber die durch die Veröffentlichung hochgesetzte VersionsNummer der
    ' *.*VERö*-Edition.
    ' Um die tatsächlich aktuelle VersionsNummer zu bestimmen, kann aber ein Blick in die ZENLEVIK.manifest-Datei nützlich sein. Dort wird der
    ' Eintrag von <asmv1:*assemblyIdentity version="xx.xx.xx.xx"*...*> ausgewertet, und zwar aus dem Verzeichnis der Anwendungsdaten,
    ' nicht aber aus dem Quellverzeichnis!
    ' Rückgabe: die momentan aktuelle und laufende Veröffentlichungs-Versionsnummer
    ' Rückgabe als String!

        ' 1. das hier ermittelte
        Dim sVersion As String
        ' 2. manifestDatei mit Pfad
        Dim sDatei As String
        ' 3. manifesttext
        Dim sText As String
        ' 4. direkt bei ZENLEVIK: Version="
        Dim iStart As Integer
        ' 5. nach iStart die Kommata
        Dim iAnf As Integer
        Dim iEnd As Integer
        ' 6. Offset für "abweichende" Exe-Namen
        Dim iOffset As Short
        Dim oInfo As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        oInfo = My.Application.Info

        With oInfo
            sVersion = .Version.ToString
            sDatei = .DirectoryPath & "\" & .AssemblyName & ".exe.manifest"
        End With

        If Not My.Computer.FileSystem.FileExists(sDatei) Then
            Veröffentlichungsversion = sVersion
            Exit Function
        End If

        Try
            sText = My.Computer.FileSystem.ReadAllText(sDatei)
        Catch ex As Exception
            Veröffentlichungsversion = sVersion
            Exit Function
        End Try

        iOffset = 0
        ' First looks for the form where the version attribute comes right after the tag name.
        iStart = sText.IndexOf("asmv1:assemblyIdentity version=")

        ' Hinweis: ist der Assembly-Name nicht identisch zum Exe-Namen, muss die Prozedur angepasst werden!
        If iStart = -1 Then
            iStart = sText.IndexOf("asmv1:assemblyIdentity name=""ZENLEVIK.exe"" version=")
            ' The match text puts the closing quote of name="ZENLEVIK.exe" at index 41 and "version"
            ' at 43. An offset of 42 moves the quote search past the name's quotes. A different
            ' exe name changes these lengths.
            iOffset = 42
        End If

        If iStart = -1 Then
            Veröffentlichungsversion = sVersion
            Exit Function
        End If

        iStart += iOffset
        iAnf = sText.IndexOf("""", iStart)
        iEnd = sText.IndexOf("""", iAnf + 1)
        ' IndexOf returns -1 when no closing quote follows, which is below iAnf.
        If iEnd < iAnf Then
            Veröffentlichungsversion = sVersion
            Exit Function
        End If

        Veröffentlichungsversion = sText.Substring(iAnf + 1, iEnd - iAnf - 1)

    End Function

    ''' <summary>
    ''' Any exception from Send, such as an unresolvable name or no network, gives False, and so
    ''' does a reply without success, such as a timeout.
    ''' </summary>
    Function glob_TestInternetVerbindung()

        ' Funktion zur Prüfung, ob der WEB-Server des Herstellers erreichbar ist
        ' Versuch, eine Verbindung aufzunehmen!
        ' =========================================================================

        Dim InternetPing As New Ping

        Try                                             ' zur Anmeldung vom Debugger "zulassen" lassen
            Return InternetPing.Send("musterfirma.example").Status = IPStatus.Success   ' falls Verbindung geklappt hat
        Catch Fehler As Exception
            Return False
        Finally
            InternetPing.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' A missing file gives False. When the exclusive open succeeds, the function falls off its
    ''' end, so the Boolean default False is returned.
    ''' </summary>
    Public Function globFileInUse(ByVal sFile As String) As Boolean

        Dim fil As Short

        If System.IO.File.Exists(sFile) Then                ' Wenn der Pfad gefunden wurde...

            Try

                fil = CShort(FreeFile())

                ' With ReadWrite access and LockReadWrite sharing, the open fails while any other
                ' handle is open on the file. A read-only file also fails here and is reported as
                ' in use.
                FileOpen(fil, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                ' Closed straight away so the check itself leaves no lock behind.
                FileClose(fil)

            Catch              ' Fehler: die Datei ist anderweitig geöffnet oä.
                Return True                     ' also "Datei in Benutzung"

            End Try

        Else

            Return False

        End If

    End Function

    Public Function PrevInstance() As Boolean
        ' SCHNELLTEST, ob mehr als eine Instanz von ZENLEVIK läuft
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            PrevInstance = True
        Else
            PrevInstance = False
        End If
    End Function

End Module
