' Stand-in for Windows Script Host's WScript.Shell, which CreateObject("WScript.Shell") makes;
' only the members that Form1.Button12_Click calls. On this machine a shortcut is saved as an
' executable launcher that starts TargetPath in WorkingDirectory.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WshShell
    Public Function ExpandEnvironmentStrings(ByVal text As String) As String
        Return Environment.ExpandEnvironmentVariables(text)
    End Function

    Public Function CreateShortcut(ByVal path As String) As WshShortcut
        Return New WshShortcut With {.FullName = path}
    End Function
End Class

Public Class WshShortcut
    Public Property FullName As String
    Public Property TargetPath As String
    Public Property WorkingDirectory As String
    Public Property WindowStyle As Integer

    Public Sub Save()
        IO.File.WriteAllText(LocalPath(FullName), "#!/bin/sh" & vbLf & "cd '" & LocalPath(WorkingDirectory) & "' && exec '" & LocalPath(TargetPath) & "'" & vbLf)
        Shell("chmod +x """ & LocalPath(FullName) & """", AppWinStyle.Hide, True)
    End Sub

    ' The paths come with Windows separators; the launcher and chmod need this machine's.
    Private Shared Function LocalPath(ByVal path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function
End Class
