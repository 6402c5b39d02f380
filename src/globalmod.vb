''' <summary>
''' A form that runs a one-click clean of the game's data folders. First it backs up gta.dat and
''' images.txt under the folder in TextBox1, then overwrites them with cleaned text held on
''' root_form2. Depending on the checkboxes, it swaps in water, paths and train files from
''' rootform.TextBox7's Files folder. It then replaces filelist.pak and rebuilds the maps folder so
''' it keeps only three subfolders, moving the rest into the backup. Every game path comes from
''' rootform's text boxes, each step is logged to Form2.ListBox1, and the glass region styles the
''' window on load.
''' </summary>
Public Class globalmod
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Nothing is touched until a backup folder is chosen, because every backup and move below
        ' builds its destination from TextBox1.
        If TextBox1.Text = "" Then
            Pleasewaitform.Show()
            MessageBox.Show("Choose the game directory for backup of files!", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Pleasewaitform.Close()
            Exit Sub
        End If
        Pleasewaitform.Show()
        Me.Cursor = Cursors.WaitCursor
        Label2.Text = "Please wait..."
        Form2.ListBox1.Items.Add("//////GlobalMod:StartClean(Automat backup files)//////")
        ' CopyFile without an overwrite flag throws if the destination already exists, so a second
        ' run into the same backup folder stops here before any game file is changed.
        My.Computer.FileSystem.CopyFile(rootform.TextBox1.Text, TextBox1.Text + "\backupfilesGTAIV\common\data\gta.dat")
        My.Computer.FileSystem.CopyFile(rootform.TextBox5.Text, TextBox1.Text + "\backupfilesGTAIV\common\data\images.txt")

        Form2.ListBox1.Items.Add("//////GlobalMod:Editing gta.dat images.txt //////")

        ' The backups must come before these writes, since the writes replace the only other copy
        ' of the original text.
        Try
            ' Append is False, so the file's content is replaced. A failed write ends the run with
            ' its error; the backups above are already made.
            My.Computer.FileSystem.WriteAllText(rootform.TextBox1.Text, root_form2.gtadatclean.Text, False)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Pleasewaitform.Close()
            Exit Sub
        End Try
        Try
            My.Computer.FileSystem.WriteAllText(rootform.TextBox5.Text, root_form2.imagestxtclean.Text, False)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Pleasewaitform.Close()
            Exit Sub
        End Try
        Form2.ListBox1.Items.Add("//////Clean:checkbox//////")

        ' Each optional swap deletes first and then copies, because CopyFile will not overwrite an
        ' existing target.
        If CheckBox3.Checked = True Then
            ' AllDialogs shows the shell's confirmation and progress dialogs, and the file goes to
            ' the Recycle Bin instead of being removed permanently.
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\water.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\water.dat", rootform.TextBox3.Text + "\common\data\water.dat")
        End If

        ' The replacement goes to the path in rootform.TextBox2, not to the deleted path under
        ' TextBox3.
        If CheckBox4.Checked = True Then
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\pc\data\cdimages\paths.img", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\paths.img", rootform.TextBox2.Text)
        End If

        ' All eight train path files are deleted before any replacement is copied, and the copies
        ' reuse the same names from the Files\Train paths folder.
        If CheckBox2.Checked = True Then
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\CableCar_northern.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\CableCar_southern.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\tracks3.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksBronx.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksBronx2.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksBronxMission.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksQueens.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksQueens2.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\CableCar_northern.dat", rootform.TextBox3.Text + "\common\data\paths\CableCar_northern.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\CableCar_southern.dat", rootform.TextBox3.Text + "\common\data\paths\CableCar_southern.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\tracks3.dat", rootform.TextBox3.Text + "\common\data\paths\tracks3.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksBronx.dat", rootform.TextBox3.Text + "\common\data\paths\TracksBronx.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksBronx2.dat", rootform.TextBox3.Text + "\common\data\paths\TracksBronx2.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksBronxMission.dat", rootform.TextBox3.Text + "\common\data\paths\TracksBronxMission.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksQueens.dat", rootform.TextBox3.Text + "\common\data\paths\TracksQueens.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksQueens2.dat", rootform.TextBox3.Text + "\common\data\paths\TracksQueens2.dat")
        End If
        ' Moving the original into the backup frees its path, so the copy on the next line does
        ' not hit an existing file.
        My.Computer.FileSystem.MoveFile(rootform.TextBox4.Text, TextBox1.Text + "\backupfilesGTAIV\pc\data\filelist.pak")
        My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\filelist.pak", rootform.TextBox4.Text)
        Form2.ListBox1.Items.Add("//////Clean:move file//////")
        ' The three subfolders are moved out of the maps folder in TextBox6 first, so they are not
        ' carried into the backup with everything else there.
        My.Computer.FileSystem.CreateDirectory(rootform.TextBox3.Text + "\pc\data\mapsIVsystem")
        My.Computer.FileSystem.MoveDirectory(rootform.TextBox6.Text + "\props", rootform.TextBox3.Text + "\pc\data\mapsIVsystem\props")
        My.Computer.FileSystem.MoveDirectory(rootform.TextBox6.Text + "\generic", rootform.TextBox3.Text + "\pc\data\mapsIVsystem\generic")
        My.Computer.FileSystem.MoveDirectory(rootform.TextBox6.Text + "\interiors", rootform.TextBox3.Text + "\pc\data\mapsIVsystem\interiors")
        ' After the kept subfolders are gone, the whole remaining folder, including anything else
        ' it held, moves into the backup's pc\data\maps.
        My.Computer.FileSystem.MoveDirectory(rootform.TextBox6.Text, TextBox1.Text + "\backupfilesGTAIV\pc\data\maps")
        ' RenameDirectory takes a bare name, so the staging folder becomes pc\data\maps under
        ' TextBox3. This works only after the old folder at that name has been moved away.
        My.Computer.FileSystem.RenameDirectory(rootform.TextBox3.Text + "\pc\data\mapsIVsystem", "maps")
        Me.Cursor = Cursors.Default
        MessageBox.Show("Complete!", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' This opens the backup folder in the shell so the user can see what was saved.
        Process.Start(TextBox1.Text + "\backupfilesGTAIV")
        Pleasewaitform.Close()
    End Sub

#Region "rta"
    ''' <summary>
    ''' WithEvents lets the two handlers below receive the effect's enabled and disabled events.
    ''' </summary>
    Private WithEvents Glass As New rtaGlassEffect

    ''' <summary>
    ''' If the effect is turned off while the form is open, the plain title text that Load uses
    ''' without glass is restored.
    ''' </summary>
    Private Sub Glass_GlassEffectDisabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectDisabled
        Me.Text = "All Clean"
        MsgBox("The glass effect has been disabled on this system", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' The same bar size and cursor setting as in Load are applied again when the effect comes back
    ''' on.
    ''' </summary>
    Private Sub Glass_GlassEffectEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectEnabled
        Glass.TopBarSize = 60
        Glass.UseHandCursorOnTitle = False
        MsgBox("The glass effect has been enabled on this system", MsgBoxStyle.Information)
    End Sub

    Private Sub globalmod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The effect is applied only when the system reports glass as available. Otherwise the
        ' form keeps a plain title.
        If rtaGlassEffect.GlassEnabled = True Then
            Glass.TopBarSize = 60
            Glass.UseHandCursorOnTitle = False
            Glass.ShowEffect(Me, Label1)
        Else
            Me.Text = "All Clean"
        End If

    End Sub
#End Region

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The dialog result is ignored. On Cancel, SelectedPath keeps its earlier value, so
        ' TextBox1 gets the last chosen path, or the initial one if none was chosen.
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The start form is shown before this form closes, so the user is returned to it.
        Startingform.Show()
        Me.Close()
    End Sub
End Class
