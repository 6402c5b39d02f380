' Stand-in for System.Diagnostics.Process.Start(fileName), the one member of Process that the
' program calls. Under this Mono, Process.Start of a web address or a folder finds xdg-open and then
' gives up (Win32Exception), a fault of Mono's shell execute. Visual Basic takes this class over the
' framework's of the same name, so each call reaches it: a file that exists (Launch.lnk) is run as a
' program, anything else (a web address, a folder) goes to xdg-open, the desktop's opener.
Namespace Global.System.Diagnostics
    Friend NotInheritable Class Process
        Public Shared Sub Start(ByVal fileName As String)
            Dim target = fileName.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If IO.File.Exists(target) Then
                Shell("""" & target & """", AppWinStyle.NormalFocus)
            Else
                Shell("xdg-open """ & target & """", AppWinStyle.NormalFocus)
            End If
        End Sub
    End Class
End Namespace
