' Stand-in for the serial temperature logger (8 channels, 9600 baud 8N1), which this machine lacks.
' logger.sh puts it behind a pseudo-terminal. It answers the commands that ZENLEVIK sends, without line
' ends: "(R?)" with the serial number, "(n?)" (n = 0 to 7) with the reading of channel n + 1 in tenths
' of a degree, anything else with "ERROR". The readings come from a text file with one temperature in
' °C per line for channels 1 to 8, read anew for each command, so a tester can edit it while it runs.
Imports System.Globalization
Imports System.IO

Module Logger

    Sub Main(ByVal args() As String)
        Dim werteDatei As String = If(args.Length > 0, args(0), "werte.txt")
        Dim serienNummer As String = If(args.Length > 1, args(1), "RM82-0001")
        Dim befehl As String = ""
        Dim zeichen As Integer = Console.In.Read()
        While zeichen <> -1
            befehl &= ChrW(zeichen)
            If ChrW(zeichen) = "("c Then befehl = "("
            If ChrW(zeichen) = ")"c Then
                Console.Out.Write(Antwort(befehl, werteDatei, serienNummer))
                Console.Out.Flush()
                befehl = ""
            End If
            zeichen = Console.In.Read()
        End While
    End Sub

    Function Antwort(ByVal befehl As String, ByVal werteDatei As String, ByVal serienNummer As String) As String
        If befehl = "(R?)" Then Return serienNummer
        If befehl.Length = 4 AndAlso befehl(1) >= "0"c AndAlso befehl(1) <= "7"c AndAlso befehl(2) = "?"c Then
            Dim werte() As String = File.ReadAllLines(werteDatei)
            Dim kanal As Integer = AscW(befehl(1)) - AscW("0"c)
            Dim wert As Decimal
            If kanal < werte.Length AndAlso Decimal.TryParse(werte(kanal).Trim(), NumberStyles.Number, CultureInfo.InvariantCulture, wert) Then
                Return CStr(CInt(wert * 10))
            End If
        End If
        Return "ERROR"
    End Function

End Module
