' Stand-in for one member of Visual Basic's run-time: My.Computer.FileSystem.DeleteFile(file,
' UIOption, RecycleOption). Under Mono that overload throws DirectoryNotFoundException for a file
' that exists, so it hands on to the four-argument overload, which works here (it deletes for
' good). Every other member is the run-time's own.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly m_FileSystem As New MyFileSystem

        Public Shadows ReadOnly Property FileSystem As MyFileSystem
            Get
                Return m_FileSystem
            End Get
        End Property
    End Class

    Friend Class MyFileSystem
        Inherits Microsoft.VisualBasic.FileIO.FileSystem

        Public Overloads Shared Sub DeleteFile(ByVal file As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption, ByVal recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            DeleteFile(file, showUI, recycle, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
        End Sub
    End Class
End Namespace
