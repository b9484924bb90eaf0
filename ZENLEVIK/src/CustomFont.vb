Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports System.Drawing


Module CustomFont
    Dim _pfc As PrivateFontCollection = Nothing

    Public ReadOnly Property GetInstance(Size As Single, style As FontStyle) As Font
        Get

            If _pfc Is Nothing Then
                LoadFont()
            End If

            ' Every call returns a new Font that the caller owns and must dispose.
            Return New Font(_pfc.Families(0), Size, style)
        End Get
    End Property

    Private Sub LoadFont()
        Try
            ' Assigned before the copy, so if loading throws, _pfc stays set but empty, LoadFont
            ' is never retried and Families(0) then throws.
            _pfc = New PrivateFontCollection()


            'allocate memory to contain the font
            Dim fontMemPointer As IntPtr = Runtime.InteropServices.Marshal.AllocCoTaskMem(My.Resources.PRESDNTN.Length)

            Runtime.InteropServices.Marshal.Copy(My.Resources.PRESDNTN, 0, fontMemPointer, My.Resources.PRESDNTN.Length)

            'pass font to the font collection
            ' The collection reads the font from this memory for as long as it lives, which is the
            ' program's lifetime, so the memory is not freed.
            _pfc.AddMemoryFont(fontMemPointer, My.Resources.PRESDNTN.Length)
        Catch ex As Exception
        End Try

    End Sub

End Module
