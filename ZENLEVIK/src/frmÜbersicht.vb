Partial Public Class frmÜbersicht
    Private geLaden As Boolean = False
    Private tagesWechsel As Boolean = False
    Dim abBruch As Boolean = False
    Private ZeitZähler As Integer = 0
    ''' <summary>
    ''' With an upper bound of 8, AbleseWert, Alarm and maxSpeicher each hold nine entries, indices
    ''' 0 through 8.
    ''' </summary>
    Private AbleseWert(8) As Decimal
    Private Alarm(8) As Boolean

    Private maxSpeicher(8) As Decimal

    Private PortError As Int16 = 0

    ''' <summary>
    ''' The bitmap is read from the resources once, when the form object is built.
    ''' </summary>
    Private mImage As Image = My.Resources.ZENLEVIK.mBitmap

    Private meinPfad As String = My.Application.Info.DirectoryPath
    Private ändereSettings As Boolean = False

    Private ComPortAlarm As Boolean = False
    Private startZähler As Int16 = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the components throws, and
        ' components are only disposed on an explicit Dispose, not from the finalizer.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt

End Class
