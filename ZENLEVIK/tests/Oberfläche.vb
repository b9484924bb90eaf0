Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program itself does, and
''' answers the dialogs they open (message boxes, input boxes, the program's own dialogs) with the
''' answers a test has queued, in order. Each dialog seen is recorded as "caption | text".
''' </summary>
Friend Module Oberfläche
    Private ziel As Control
    Private ReadOnly antworten As New Queue(Of Action(Of Form))
    Private ReadOnly beantwortet As New HashSet(Of Form)
    Public ReadOnly Dialoge As New List(Of String)
    Private unerwartet As String

    Private Sub Starten()
        If ziel IsNot Nothing Then Exit Sub
        Dim bereit As New ManualResetEvent(False)
        Dim faden As New Thread(Sub()
                                    ziel = New Control()
                                    Dim griff As IntPtr = ziel.Handle
                                    Dim uhr As New Windows.Forms.Timer With {.Interval = 150}
                                    AddHandler uhr.Tick, AddressOf Beantworten
                                    uhr.Start()
                                    bereit.Set()
                                    Application.Run()
                                End Sub)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Ausführen(AddressOf Aufräumen)
        faden.SetApartmentState(ApartmentState.STA)
        faden.IsBackground = True
        faden.Start()
        bereit.WaitOne()
    End Sub

    ''' <summary>Runs the action on the form thread and waits for it; its exception is rethrown.</summary>
    Public Sub Ausführen(ByVal aktion As Action)
        Starten()
        Dim fehler As Exception = Nothing
        ziel.Invoke(Sub()
                        Try
                            aktion()
                        Catch ex As Exception
                            fehler = ex
                        End Try
                    End Sub)
        If fehler IsNot Nothing Then Throw New InvalidOperationException(fehler.ToString(), fehler)
        If unerwartet IsNot Nothing Then
            Dim text As String = unerwartet
            unerwartet = Nothing
            Throw New InvalidOperationException("Unerwarteter Dialog: " & text)
        End If
    End Sub

    Public Function Ausführen(Of T)(ByVal funktion As Func(Of T)) As T
        Dim ergebnis As T
        Ausführen(Sub() ergebnis = funktion())
        Return ergebnis
    End Function

    ''' <summary>Queues an answer for the next dialog that opens.</summary>
    Public Sub Antwort(ByVal handlung As Action(Of Form))
        SyncLock antworten
            antworten.Enqueue(handlung)
        End SyncLock
    End Sub

    ''' <summary>Queues a plain answer: the text for an input box, then the dialog's result.</summary>
    Public Sub Antwort(ByVal ergebnis As DialogResult, Optional ByVal eingabe As String = Nothing)
        Antwort(Sub(f)
                    If eingabe IsNot Nothing Then Steuerelemente(f).OfType(Of TextBox)().First().Text = eingabe
                    f.DialogResult = ergebnis
                End Sub)
    End Sub

    Public Function OffeneAntworten() As Integer
        SyncLock antworten
            Return antworten.Count
        End SyncLock
    End Function

    ''' <summary>Lets the form thread run for the given time, so that timers and dialogs get their turn.</summary>
    Public Sub Warten(ByVal millisekunden As Integer)
        Ausführen(Sub()
                      Dim ende As Date = Now.AddMilliseconds(millisekunden)
                      While Now < ende
                          Application.DoEvents()
                          Thread.Sleep(20)
                      End While
                  End Sub)
    End Sub

    Public Function Steuerelemente(ByVal wurzel As Control) As IEnumerable(Of Control)
        Dim alle As New List(Of Control)
        For Each kind As Control In wurzel.Controls
            alle.Add(kind)
            alle.AddRange(Steuerelemente(kind))
        Next
        Return alle
    End Function

    ''' <summary>
    ''' Disposes the program's forms, the open ones and the default instances never shown, so that no
    ''' form is left to a finalizer when the test domain unloads (Mono's tool strip fails there).
    ''' </summary>
    Public Sub Aufräumen()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim formulare As Object = Global.ZENLEVIK.My.MyProject.Forms
        For Each feld As Reflection.FieldInfo In formulare.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim f As Form = TryCast(feld.GetValue(formulare), Form)
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub

    Private Sub Beantworten(ByVal sender As Object, ByVal e As EventArgs)
        ' a dialog shown again (a default instance) is a new dialog
        beantwortet.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse beantwortet.Contains(f) Then Continue For
            beantwortet.Add(f)
            ' A common dialog (file, print) shows the same form again on its next ShowDialog.
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then beantwortet.Remove(f)
            Dim feld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim text As String = If(feld IsNot Nothing, CStr(feld.GetValue(f)), String.Join(" ", Steuerelemente(f).OfType(Of Label)().Select(Function(l) l.Text)))
            Dialoge.Add(f.Text & " | " & text)
            Dim handlung As Action(Of Form) = Nothing
            SyncLock antworten
                If antworten.Count > 0 Then handlung = antworten.Dequeue()
            End SyncLock
            If handlung Is Nothing Then
                unerwartet = f.Text & " | " & text
                f.DialogResult = DialogResult.Cancel
            Else
                handlung(f)
            End If
        Next
    End Sub
End Module
