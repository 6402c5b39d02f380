Imports System.Reflection

' One try of the program as a user makes it: a program folder holding the build's Files\ with
' propitesdir.txt naming a game folder, and that game folder. The program is started from
' Startingform, and while a test runs a timer answers each message box (keeping its text), cancels
' each folder dialog and closes each other dialog (keeping its name). BROWSER names a script that
' records what the desktop's opener (xdg-open) hands it.
Public Class ProgramFolder
    Implements IDisposable

    Public Shared ReadOnly Header As String() = {"#", "# Load IDEs first, then the models and after that the IPLs", "#", "", "#IMG ASSETS.IMG",
        "IMGLIST common:/data/images.txt", "#", "", "#  Water", "#", "", "WATER common:/DATA/WATER.DAT common:/DATA/WATERLOW.DAT", "",
        "#", "# Object types", "#", "IDE common:/DATA/gtxd.IDE", "", "#props files", ""}
    Public Shared ReadOnly TrainPaths As String() = {"CableCar_northern", "CableCar_southern", "tracks3", "TracksBronx", "TracksBronx2",
        "TracksBronxMission", "TracksQueens", "TracksQueens2"}

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "mapcleaner-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Program As String = Path.Combine(Root, "program")
    Public ReadOnly Game As String = Path.Combine(Root, "game")
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Dialogs As New List(Of String)
    Public ReadOnly Opened As String = Path.Combine(Root, "opened.txt")
    Private ReadOnly Answerer As New Timer With {.Interval = 50}

    Public Sub New()
        FileIO.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Files"), Path.Combine(Program, "Files"))
        File.WriteAllText(Path.Combine(Program, "Files", "propitesdir.txt"), Game)
        For Each name In {"GTAIV.exe", "common/data/water.dat", "pc/data/filelist.pak", "pc/data/cdimages/paths.img",
                          "pc/data/maps/props/a.IDE", "pc/data/maps/generic/g.img", "pc/data/maps/interiors/i.wpl",
                          "pc/data/maps/manhat/m.img", "pc/data/maps/manhat/m.wpl", "pc/data/maps/manhat/readme.txt"}
            WriteGame(name, "game's " & name)
        Next
        For Each name In TrainPaths
            WriteGame("common/data/paths/" & name & ".dat", "game's " & name)
        Next
        WriteGame("common/data/gta.dat", String.Join(vbCrLf, Header) & vbCrLf & "IDE pc:/data/maps/props/a.ide" & vbCrLf & "IPL pc:/data/maps/manhat/m.wpl" & vbCrLf)
        WriteGame("common/data/images.txt", "pc:/data/maps/props/a.img" & vbCrLf & "pc:/data/maps/manhat/m.img" & vbCrLf)
        Dim browser = Path.Combine(Root, "browser")
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Opened & "'" & vbLf)
        Shell("chmod +x """ & browser & """", AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Directory.SetCurrentDirectory(Program)
        AddHandler Answerer.Tick, AddressOf Answer
        Answerer.Start()
    End Sub

    Public Sub WriteGame(ByVal name As String, ByVal text As String)
        Directory.CreateDirectory(Path.GetDirectoryName(GamePath(name)))
        File.WriteAllText(GamePath(name), text)
    End Sub

    Public Function GamePath(ByVal name As String) As String
        Return Path.Combine(Game, name)
    End Function

    ' Starts the program as its My.Application does, with every form new.
    Public Sub Start()
        For Each form In GetType(App.MyForms).GetProperties()
            form.SetValue(App.Forms, Nothing)
        Next
        App.Forms.Startingform.Show()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case form.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
                    form.Close()
                Case "DialogForm"
                    form.Close()
                Case Else
                    If form.Modal Then
                        Dialogs.Add(form.Name)
                        form.Close()
                    End If
            End Select
        Next
    End Sub

    ' Raises a control's Click as a mouse click on it does.
    Public Shared Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Raises a link label's LinkClicked as a click on its link does.
    Public Shared Sub ClickLink(ByVal label As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(label, {New LinkLabelLinkClickedEventArgs(label.Links(0))})
    End Sub

    ' The lines of a file that a program started apart from the test writes, once there are count.
    Public Shared Function LinesWhenWritten(ByVal file As String, ByVal count As Integer) As String()
        Dim waited = Stopwatch.StartNew()
        While (Not IO.File.Exists(file) OrElse IO.File.ReadAllLines(file).Length < count) AndAlso waited.Elapsed.TotalSeconds < 10
            Threading.Thread.Sleep(100)
        End While
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), {})
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Root, True)
    End Sub
End Class
