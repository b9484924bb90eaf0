' Stand-in for the Windows shell's COM library Shell32, which does not exist on Linux. It holds only
' the members that frmSetup.CreateShortcut calls; a saved link is a text file with one line for each
' of its fields.
Namespace Global.Shell32

    Public Class Shell
        Public Function [NameSpace](ByVal dir As Object) As Folder
            Return New Folder(CStr(dir))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly pfad As String

        Friend Sub New(ByVal pfad As String)
            Me.pfad = pfad
        End Sub

        Public Function Items() As FolderItems
            Return New FolderItems(pfad)
        End Function
    End Class

    Public Class FolderItems
        Private ReadOnly pfad As String

        Friend Sub New(ByVal pfad As String)
            Me.pfad = pfad
        End Sub

        Public Function Item(ByVal name As Object) As FolderItem
            Return New FolderItem(System.IO.Path.Combine(pfad, CStr(name)))
        End Function
    End Class

    Public Class FolderItem
        Private ReadOnly datei As String

        Friend Sub New(ByVal datei As String)
            Me.datei = datei
        End Sub

        Public ReadOnly Property GetLink() As ShellLinkObject
            Get
                Return New ShellLinkObject(datei)
            End Get
        End Property
    End Class

    Public Class ShellLinkObject
        Private ReadOnly datei As String
        Public Property Arguments As String = ""
        Public Property Description As String = ""
        Public Property WorkingDirectory As String = ""
        Public Property Path As String = ""

        Friend Sub New(ByVal datei As String)
            Me.datei = datei
        End Sub

        Public Sub Save()
            System.IO.File.WriteAllLines(datei, {"Path=" & Path, "Arguments=" & Arguments, "Description=" & Description, "WorkingDirectory=" & WorkingDirectory})
        End Sub
    End Class
End Namespace
