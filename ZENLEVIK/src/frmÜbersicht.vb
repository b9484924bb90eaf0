Imports System
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports vb = Microsoft.VisualBasic
Imports System.IO.Ports
Imports Microsoft.Win32
Imports Shell32

Imports PdfSharp
Imports PdfSharp.Drawing

Partial Public Class frmÜbersicht
    Inherits System.Windows.Forms.Form

    Private geLaden As Boolean = False
    Private tagesWechsel As Boolean = False
    Dim abBruch As Boolean = False
    Private ZeitZähler As Integer = 0
    ''' <summary>
    ''' In Visual Basic (8) is the upper bound, so this array and the two below each hold nine
    ''' entries, indices 0 to 8.
    ''' </summary>
    Private AbleseWert(8) As Decimal
    Private Alarm(8) As Boolean

    Private maxSpeicher(8) As Decimal

    Private PortError As Int16 = 0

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
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form's cleanup still runs even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt

End Class
