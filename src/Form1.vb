' Main window of a list editor for gta.dat and images.txt. Choosing a folder fills the rootform
' path boxes and loads gta.dat into a checked list, so that load has to run before saving: it
' enables Button2 and sets the paths Button2 renames, writes and restores. The checked list and
' the form's ListBox1 (images.txt lines) are edited through the TextBox1/TextBox3 and
' TextBox7/TextBox2 pairs that the click handlers fill. Button2 then builds both files under the
' folder in rootform.TextBox7 and copies them over the originals. Other handlers switch interface
' language, check for updates, start the game through a shortcut and open helper forms.
Imports System.IO
Public Class Form1
    Private Sub testostatki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' On Error Resume Next continues after any failed statement, so a cancelled dialog and an
        ' unreadable gta.dat each end the load before the lines that depend on them.
        On Error Resume Next
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        On Error Resume Next
        ' Every path comes from the chosen folder: choosing a folder G gives
        ' G\common\data\gta.dat, G\pc\data\cdimages\paths.img, G itself, G\pc\data\filelist.pak
        ' and G\common\data\images.txt. Button2's restore relies on gta.dat and images.txt sitting
        ' in TextBox3 + "\common\data".
        rootform.TextBox1.Text = FolderBrowserDialog1.SelectedPath + "\common\data\gta.dat"
        rootform.TextBox2.Text = FolderBrowserDialog1.SelectedPath + "\pc\data\cdimages\paths.img"
        rootform.TextBox3.Text = FolderBrowserDialog1.SelectedPath
        rootform.TextBox4.Text = FolderBrowserDialog1.SelectedPath + "\pc\data\filelist.pak"
        rootform.TextBox5.Text = FolderBrowserDialog1.SelectedPath + "\common\data\images.txt"
        On Error Resume Next
        ' gtadat is opened and closed within this handler only, so no reader stays open between
        ' loads.
        gtadat = New StreamReader(rootform.TextBox1.Text)
        If Err.Number <> 0 Then Exit Sub
        ' The clear comes after the error check, so a folder without a readable gta.dat leaves the
        ' previously loaded list in place.
        CheckedListBox1.Items.Clear()
        ' Peek returns -1 at end of stream, so each line, blank and comment lines included,
        ' becomes one list item in file order.
        Do While gtadat.Peek > -1
            CheckedListBox1.Items.Add(gtadat.ReadLine())
        Loop
        gtadat.Close()
        ' Saving and editing are enabled once a list exists, because Button2 uses the paths that
        ' were set above.
        Button2.Enabled = True
        ToolStripProgressBar1.Enabled = True
        Button6.Enabled = True
        On Error Resume Next
        ' The list was cleared before the load and its lines come in unchecked, so the flip marks
        ' them all as kept.
        For N As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(N, Not CheckedListBox1.GetItemChecked(N))
        Next N
    End Sub

    ''' <summary>
    ''' The reader serves the load handler, and the two writers serve Button2. Each is opened and
    ''' closed inside one handler.
    ''' </summary>
    Dim gtadat As StreamReader
    Dim gtadatper As StreamWriter
    Dim imagestxt As StreamWriter
    ''' <summary>
    ''' Builds a new gta.dat from a fixed header followed by the checked lines in list order. It
    ''' writes that file and images.txt under rootform.TextBox7\Files, optionally swaps in the
    ''' replacement data files, copies the new lists over the originals, and then recycles the
    ''' renamed originals. A step that fails between the renames and the copy back puts the renamed
    ''' originals back and shows its error, so neither list is lost.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Form2.ListBox1 collects a trace of actions: each handler adds a marker line before it
        ' does its work.
        Form2.ListBox1.Items.Add("//////Clean:Start cleaned//////")
        ToolStripProgressBar2.Value = 5
        ' The list is rebuilt from empty on each save, so the fixed header appears once. Its
        ' IMGLIST line names common:/data/images.txt, the file this save rewrites from ListBox1.
        rootform.ListBox1.Items.Clear()
        rootform.ListBox1.Items.Add("#")
        rootform.ListBox1.Items.Add("# Load IDEs first, then the models and after that the IPLs")
        rootform.ListBox1.Items.Add("#")
        rootform.ListBox1.Items.Add("")
        rootform.ListBox1.Items.Add("#IMG ASSETS.IMG")
        rootform.ListBox1.Items.Add("IMGLIST common:/data/images.txt")
        rootform.ListBox1.Items.Add("#")
        rootform.ListBox1.Items.Add("")
        rootform.ListBox1.Items.Add("#  Water")
        rootform.ListBox1.Items.Add("#")
        rootform.ListBox1.Items.Add("")
        rootform.ListBox1.Items.Add("WATER common:/DATA/WATER.DAT common:/DATA/WATERLOW.DAT")
        rootform.ListBox1.Items.Add("")
        rootform.ListBox1.Items.Add("#")
        rootform.ListBox1.Items.Add("# Object types")
        rootform.ListBox1.Items.Add("#")
        rootform.ListBox1.Items.Add("IDE common:/DATA/gtxd.IDE")
        rootform.ListBox1.Items.Add("")
        rootform.ListBox1.Items.Add("#props files")
        rootform.ListBox1.Items.Add("")
        Dim i As Integer
        ' CheckedItems keeps list order and leaves out unchecked rows: with rows A (checked), B
        ' (unchecked), C (checked), the file gets the header, then A, then C.
        For i = 0 To CheckedListBox1.CheckedItems.Count - 1
            rootform.ListBox1.Items.Add(CheckedListBox1.CheckedItems(i))
        Next i
        ToolStripProgressBar2.Value = 20
        Form2.ListBox1.Items.Add("//////Clean:gtaold, imegesold//////")
        ' This rename comes before the Try, so if it throws, the Catch below does not run and
        ' nothing else in this method has been done yet.
        My.Computer.FileSystem.RenameFile(rootform.TextBox1.Text, "gtaold.dat")
        Try
        ' RenameFile takes a bare name, so both originals stay in common\data as gtaold.dat and
        ' imagesold.dat, which is where the Catch and the final deletes look for them.
        My.Computer.FileSystem.RenameFile(rootform.TextBox5.Text, "imagesold.dat")
        ToolStripProgressBar2.Value = 40
        ' Both new files are first written under TextBox7\Files. StreamWriter replaces any earlier
        ' gtaper.dat, and the game folder is not touched until the copies further down.
        gtadatper = New StreamWriter(rootform.TextBox7.Text + "\Files\gtaper.dat")
        Dim n As Integer
        For n = 0 To rootform.ListBox1.Items.Count - 1
            gtadatper.WriteLine(rootform.ListBox1.Items(n))
        Next n
        gtadatper.Close()
        imagestxt = New StreamWriter(rootform.TextBox7.Text + "\Files\imagesedit.txt")
        Dim y As Integer
        ' This is the form's own ListBox1, the images.txt lines edited through Button3 and
        ' Button8, not rootform.ListBox1.
        For y = 0 To ListBox1.Items.Count - 1
            imagestxt.WriteLine(ListBox1.Items(y))
        Next y
        imagestxt.Close()
        Form2.ListBox1.Items.Add("//////Clean:checkbox//////")
        ' Each optional swap is governed by a menu item's check mark, which its Click handler
        ' further down flips, so the user picks the swaps before saving.
        If FilelistpakToolStripMenuItem.Checked = True Then
            ' Each swap deletes before copying, because CopyFile will not overwrite. AllDialogs
            ' lets the user confirm, and cancelling throws, which ends the save in the Catch below.
            My.Computer.FileSystem.DeleteFile(rootform.TextBox4.Text, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\filelist.pak", rootform.TextBox4.Text)
        End If
        If WaterdatToolStripMenuItem.Checked = True Then
            ToolStripProgressBar2.Value = 50
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\water.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\water.dat", rootform.TextBox3.Text + "\common\data\water.dat")
        End If
        ToolStripProgressBar2.Value = 65
        If PathsimgToolStripMenuItem.Checked = True Then
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\pc\data\cdimages\paths.img", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            ' TextBox2 holds the same paths.img path that was deleted on the line above, because
            ' both derive from the chosen folder.
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\paths.img", rootform.TextBox2.Text)
        End If
        ToolStripProgressBar2.Value = 70
        ' All eight track files are recycled before any copy starts, so if a copy throws, the
        ' files not yet copied stay absent. The Catch puts back only gta.dat and images.txt.
        If TrainPathsToolStripMenuItem.Checked = True Then
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\CableCar_northern.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\CableCar_southern.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\tracks3.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksBronx.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksBronx2.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksBronxMission.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksQueens.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\paths\TracksQueens2.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            ToolStripProgressBar2.Value = 75
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\CableCar_northern.dat", rootform.TextBox3.Text + "\common\data\paths\CableCar_northern.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\CableCar_southern.dat", rootform.TextBox3.Text + "\common\data\paths\CableCar_southern.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\tracks3.dat", rootform.TextBox3.Text + "\common\data\paths\tracks3.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksBronx.dat", rootform.TextBox3.Text + "\common\data\paths\TracksBronx.dat")
            ToolStripProgressBar2.Value = 80
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksBronx2.dat", rootform.TextBox3.Text + "\common\data\paths\TracksBronx2.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksBronxMission.dat", rootform.TextBox3.Text + "\common\data\paths\TracksBronxMission.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksQueens.dat", rootform.TextBox3.Text + "\common\data\paths\TracksQueens.dat")
            My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\Train paths\TracksQueens2.dat", rootform.TextBox3.Text + "\common\data\paths\TracksQueens2.dat")
        End If
        ToolStripProgressBar2.Value = 90
        Form2.ListBox1.Items.Add("//////Clean:copyfile//////")
        ' CopyFile without overwrite succeeds here because the renames earlier in this method
        ' moved gta.dat and images.txt out of the way.
        My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\gtaper.dat", rootform.TextBox1.Text)
        My.Computer.FileSystem.CopyFile(rootform.TextBox7.Text + "\Files\imagesedit.txt", rootform.TextBox5.Text)
        Catch ex As Exception
            ' Overwrite is set because, if the images copy failed, gta.dat may already have been
            ' written by the copy before it, and the original must replace it.
            My.Computer.FileSystem.MoveFile(rootform.TextBox3.Text + "\common\data\gtaold.dat", rootform.TextBox1.Text, True)
            ' The move back happens only when images.txt is missing. If the second rename itself
            ' failed, images.txt is still in place and imagesold.dat does not exist, so this step
            ' is skipped.
            If Not File.Exists(rootform.TextBox5.Text) Then My.Computer.FileSystem.MoveFile(rootform.TextBox3.Text + "\common\data\imagesold.dat", rootform.TextBox5.Text)
            ToolStripProgressBar2.Value = 0
            MessageBox.Show(ex.Message, "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ToolStripProgressBar2.Value = 95
        Form2.ListBox1.Items.Add("//////Clean:Deleteoldfiles//////")
        MessageBox.Show("Delete old files!", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ' ThrowException makes cancelling the recycle confirmation raise an exception. This part
        ' lies outside the Try, so the completion message and progress reset after it do not run.
        My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\gtaold.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
        My.Computer.FileSystem.DeleteFile(rootform.TextBox3.Text + "\common\data\imagesold.dat", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
        Form2.ListBox1.Items.Add("//////Clean:Complete//////")
        ToolStripProgressBar2.Value = 100
        MessageBox.Show("Изменения сохранены", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The bar goes back to 0 after the success message, as the Catch does on failure, so the
        ' next save starts from an empty bar.
        ToolStripProgressBar2.Value = 0
    End Sub

    ''' <summary>
    ''' Adding and editing a gta.dat line need text to insert, so both buttons follow whether
    ''' TextBox1 is empty.
    ''' </summary>
    Private Sub textBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Then
            Button5.Enabled = False
        Else
            Button5.Enabled = True
        End If
        If TextBox1.Text = "" Then
            Button6.Enabled = False
        Else
            Button6.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Edit removes the row at the index in TextBox3, the row that was clicked, then inserts
    ''' TextBox1 there, ticked, so the edited line is saved. With no row clicked (an empty index, or
    ''' -1) there is nothing to edit.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Form2.ListBox1.Items.Add("//////gta.dat:EditItem//////")
        If TextBox3.Text = "" Or TextBox3.Text = "-1" Then Exit Sub
        CheckedListBox1.Items.RemoveAt(TextBox3.Text)
        CheckedListBox1.Items.Insert(TextBox3.Text, TextBox1.Text)
        CheckedListBox1.SetItemChecked(TextBox3.Text, True)
    End Sub
    Private Sub RootformToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rootform.Show()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form2.ListBox1.Items.Add("//////gta.dat:NewItem//////")
        ' With no row clicked the position is empty (or -1), and the new line goes to the top.
        CheckedListBox1.Items.Insert(Math.Max(Val(TextBox3.Text), 0), TextBox1.Text)
        ' Val reads the same text as the line above, so the check goes on the row just inserted.
        ' With index 3 the new line becomes row 3, the old rows from 3 onward move down one, and
        ' row 3 is checked.
        CheckedListBox1.SetItemChecked(Math.Max(Val(TextBox3.Text), 0), True)
    End Sub

    ''' <summary>
    ''' CheckOnClick is on, so this click also toggles the row's check. TextBox3 gets the index as
    ''' text, which Button5 and Button6 convert back to an integer. TextBox4 keeps the original text.
    ''' </summary>
    Private Sub CheckedListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBox1.Click
        ' Clicking below the last row leaves nothing selected: TextBox1 becomes empty and TextBox3
        ' becomes "-1", which Button6 refuses and Button5 treats as the top.
        TextBox1.Text = CheckedListBox1.SelectedItem
        TextBox3.Text = CheckedListBox1.SelectedIndex
        TextBox4.Text = CheckedListBox1.SelectedItem
        Form2.ListBox1.Items.Add("//////gta.dat:SelectItem//////")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        deletefile.Show()
    End Sub
    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rootform.Show()
    End Sub

    ''' <summary>
    ''' TextBox7 receives the selected images.txt line and TextBox2 its index as text. Button3
    ''' inserts at that index and Button8 removes by that text.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        TextBox7.Text = ListBox1.SelectedItem
        TextBox2.Text = ListBox1.SelectedIndex
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Items.Remove matches by value, so if equal lines exist the first one goes. If TextBox7
        ' was edited to text that is not in the list, nothing is removed.
        ListBox1.Items.Remove(TextBox7.Text)
        Form2.ListBox1.Items.Add("//////images.txt:DeleteItem//////")
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form2.ListBox1.Items.Add("//////images.txt:NewItem//////")
        ' Inserting at the selected index places the new line above the selected one; with no row
        ' selected (an empty index, or -1 after a delete) it goes to the top.
        ListBox1.Items.Insert(Math.Max(Val(TextBox2.Text), 0), TextBox7.Text)
    End Sub

    ''' <summary>
    ''' Both images.txt buttons need a line of text, so they follow whether TextBox7 is empty.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text = "" Then
            Button3.Enabled = False
        Else
            Button3.Enabled = True
        End If
        If TextBox7.Text = "" Then
            Button8.Enabled = False
        Else
            Button8.Enabled = True
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' deletefile and Istoria are default instances that can stay open on their own, so they
        ' are closed together with this form.
        deletefile.Close()
        Istoria.Close()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Istoria.ShowDialog()
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Process.Start with a web address hands it to the shell, which opens it in the default
        ' browser. The other link handlers work the same way.
        System.Diagnostics.Process.Start("http://gtamaps.net/forum/index.php?showtopic=14212")
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://forums.gtamodding.ru/index.php?showtopic=2885")
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form2.ListBox1.Items.Add("//////Additionally:OpenClean fo rglobal mod//////")
        ' globalmod is shown before this form closes, and closing runs Form1_FormClosing, which
        ' also closes deletefile and Istoria.
        globalmod.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets Russian captions on this form and on the default instances of deletefile and globalmod.
    ''' Setting RUSToolStripMenuItem to "RUS" is what the encyclopedia handler tests to choose its
    ''' site.
    ''' </summary>
    Private Sub РусскийRussianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles РусскийRussianToolStripMenuItem.Click
        ПроверитьНаНаличиеОбновленийToolStripMenuItem.Text = "Проверить обновления"
        ЭнциклопедияМоддингаRUToolStripMenuItem.Text = "Енциклопедия моддинга (RU)"
        Form2.ListBox1.Items.Add("//////Languages:Russian//////")
        Button12.Text = "Запустить GTA IV"
        ПомощьToolStripMenuItem.Text = "Помощь:"
        GroupBox1.Text = "О программе"
        GroupBox3.Text = "Добавление\Редактирование строк"
        ЯзыкиLanguagesToolStripMenuItem.Text = "Языки\Languages"
        RUSToolStripMenuItem.Text = "RUS"
        РусскийRussianToolStripMenuItem.Text = "Русский\Russian"
        АнглийскийEnglishToolStripMenuItem.Text = "Английский\English"
        Button3.Text = "Новая строка"
        Button8.Text = "Удалить строку"
        Button5.Text = "Новая строка"
        Button6.Text = "Ред. строку"
        Button2.Text = "Сохранить изменения"
        Label1.Text = "Форумы>>>"
        Label2.Text = "Позиция"
        Button1.Text = "Удаление файлов(beta)"
        TabPage3.Text = "Дополнительно"
        Button9.Text = "Очистить SCO-скрипты (Function in 1.8.3)"
        ' The long About texts come from root_form2 controls rather than literals: the
        ' RUS-suffixed ones here, and Label1/Label2 in the English handler.
        TextAbout1.Text = root_form2.TextAbout1RUS.Text
        Label7.Text = root_form2.Label7RUS.Text
        deletefile.Text = "Удаление файлов(Beta)"
        deletefile.ОбновитьСписокToolStripMenuItem.Text = "Обновить список"
        deletefile.ВСписокудалитьToolStripMenuItem.Text = "В список 'удалить'"
        deletefile.УдалитьВыбранныеФайлыToolStripMenuItem.Text = "Удалить"
        LinkLabel1.Text = "История развития программы"
        deletefile.GroupBox1.Text = "Список файлов карты"
        deletefile.GroupBox2.Text = "Удалить"
        Label5.Text = "Функции в разработке - >>"
        НастройкиToolStripMenuItem1.Text = "Настройки"
        МенюToolStripMenuItem.Text = "Меню"
        globalmod.CheckBox1.Text = "Очистка SCO-скриптов"
        globalmod.CheckBox2.Text = "Очистка Train paths"
        globalmod.CheckBox3.Text = "Очистка water.dat"
        globalmod.CheckBox4.Text = "Очистка paths.img"
        globalmod.CheckBox5.Text = "Очистка Ped Spawn"
        globalmod.GroupBox1.Text = "Флажки:"
        globalmod.Label1.Text = "Примечание: программа автоматически очистит файлы и сделает бекап"
        globalmod.Button1.Text = "Очистить"
        'русский
        rootform.TextBox8.Text = "Russian"
        ' The choice is kept in rootform.TextBox8 and written, replacing the file's contents, to
        ' Files\Languages.txt. A failed write is ignored, so the captions still change when that
        ' folder is missing.
        Try
            My.Computer.FileSystem.WriteAllText(rootform.TextBox7.Text + "\Files\Languages.txt", rootform.TextBox8.Text, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the Russian handler with English captions, and sets RUSToolStripMenuItem to "ENG",
    ''' which sends the encyclopedia item to the English site.
    ''' </summary>
    Private Sub АнглийскийEnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АнглийскийEnglishToolStripMenuItem.Click
        ПроверитьНаНаличиеОбновленийToolStripMenuItem.Text = "Check for updates"
        ЭнциклопедияМоддингаRUToolStripMenuItem.Text = "encyclopedia of modding(EN)"
        Form2.ListBox1.Items.Add("//////Languages:English//////")
        Button12.Text = "Load GTA IV"
        ПомощьToolStripMenuItem.Text = "Help:"
        НастройкиToolStripMenuItem1.Text = "Setting"
        GroupBox1.Text = "About Map cleaner for GTA IV"
        GroupBox3.Text = "New\Edit Line"
        RUSToolStripMenuItem.Text = "ENG"
        ЯзыкиLanguagesToolStripMenuItem.Text = "Languages\Языки"
        РусскийRussianToolStripMenuItem.Text = "Russian\Русский"
        АнглийскийEnglishToolStripMenuItem.Text = "English\Английский"
        Button3.Text = "New line"
        Button8.Text = "Delete line"
        Button5.Text = "New line"
        Button6.Text = "Edit line"
        Button2.Text = "Save changes"
        Label1.Text = "Forums>>>"
        Label2.Text = "Position"
        Label5.Text = "Functions in development->"
        Button1.Text = "Delete files(beta)"
        TabPage3.Text = "Additionally"
        Button9.Text = "Clean SCO-scripts (Function in 1.8.3)"
        TextAbout1.Text = root_form2.Label1.Text
        Label7.Text = root_form2.Label2.Text
        deletefile.Text = "Delete files(Beta)"
        LinkLabel1.Text = "History program"
        deletefile.ОбновитьСписокToolStripMenuItem.Text = "Update list"
        deletefile.ВСписокудалитьToolStripMenuItem.Text = "In list 'Delete'"
        deletefile.УдалитьВыбранныеФайлыToolStripMenuItem.Text = "Delete"
        deletefile.GroupBox1.Text = "list of files"
        deletefile.GroupBox2.Text = "Delete"
        МенюToolStripMenuItem.Text = "Menu"
        globalmod.CheckBox1.Text = "Clean SCO Scripts"
        globalmod.CheckBox2.Text = "Clean Train Path"
        globalmod.CheckBox3.Text = "Clean water.dat"
        globalmod.CheckBox4.Text = "Clean paths.img"
        globalmod.CheckBox5.Text = "Clean Ped Spawn"
        globalmod.GroupBox1.Text = "Flags"
        globalmod.Label1.Text = "Note: program automatically clean and delete useless files"
        globalmod.Button1.Text = "Clean"
        'english
        rootform.TextBox8.Text = "English"
        Try
            My.Computer.FileSystem.WriteAllText(rootform.TextBox7.Text + "\Files\Languages.txt", rootform.TextBox8.Text, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Flips the check mark that Button2 reads to decide whether water.dat is replaced from
    ''' TextBox7\Files.
    ''' </summary>
    Private Sub WaterdatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaterdatToolStripMenuItem.Click
        If WaterdatToolStripMenuItem.Checked = False Then
            WaterdatToolStripMenuItem.Checked = True
        Else
            WaterdatToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Flips the mark that makes Button2 replace paths.img.
    ''' </summary>
    Private Sub PathsimgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PathsimgToolStripMenuItem.Click
        If PathsimgToolStripMenuItem.Checked = False Then
            PathsimgToolStripMenuItem.Checked = True
        Else
            PathsimgToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Flips the mark that makes Button2 replace the eight track files from Files\Train paths.
    ''' </summary>
    Private Sub TrainPathsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrainPathsToolStripMenuItem.Click
        If TrainPathsToolStripMenuItem.Checked = False Then
            TrainPathsToolStripMenuItem.Checked = True
        Else
            TrainPathsToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Flips the mark that makes Button2 replace filelist.pak.
    ''' </summary>
    Private Sub FilelistpakToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilelistpakToolStripMenuItem.Click
        If FilelistpakToolStripMenuItem.Checked = False Then
            FilelistpakToolStripMenuItem.Checked = True
        Else
            FilelistpakToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub PedspawnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PedspawnToolStripMenuItem.Click
        If PedspawnToolStripMenuItem.Checked = False Then
            PedspawnToolStripMenuItem.Checked = True
        Else
            PedspawnToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this form waits until the settings window closes.
    ''' </summary>
    Private Sub НастройкиToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НастройкиToolStripMenuItem1.Click
        Form2.ListBox1.Items.Add("//////Menu:OpenSetting//////")
        Nastroiki.ShowDialog()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.gtaforums.com/index.php?showtopic=500655&st=0&#entry1061069031")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(Button1, "Чтобы обновить программу, запустите её в режиме администратора")
        ' The settings form's TextBox1 is read once, at load, so a later change there does not
        ' update TextBox6.
        TextBox6.Text = Nastroiki.TextBox1.Text + "\pc\"
    End Sub

    Private Sub СозданиеПлощадкиДляГлобальногоМодаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СозданиеПлощадкиДляГлобальногоМодаToolStripMenuItem.Click
        ' Same switch to globalmod as Button4, without the trace line.
        globalmod.Show()
        Me.Close()
    End Sub

    Private Sub DeleteFilesBetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFilesBetaToolStripMenuItem.Click
        deletefile.Show()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("http://gtamaps.net/forum/index.php?act=attach&type=post&id=351870")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://forums.gtamodding.ru/index.php?act=attach&type=post&id=437")
    End Sub

    Private Sub ЭнциклопедияМоддингаRUToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЭнциклопедияМоддингаRUToolStripMenuItem.Click
        ' The menu caption doubles as the language flag: the Russian handler sets it to "RUS" and
        ' the English one to "ENG".
        If RUSToolStripMenuItem.Text = "RUS" Then
            System.Diagnostics.Process.Start("http://www.gtamodding.ru/")
        Else
            System.Diagnostics.Process.Start("http://www.gtamodding.com/index.php?title=Main_Page")
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Form2.ListBox1.Items.Add("//////Starting GTA IV:Starting GTA IV//////")
        ' Once Launch.lnk exists it is started as it is, so a game folder chosen later does not
        ' change its target.
        If File.Exists(rootform.TextBox7.Text + "\Launch.lnk") = True Then
            System.Diagnostics.Process.Start(rootform.TextBox7.Text + "\Launch.lnk")
        Else
            Form2.ListBox1.Items.Add("//////Starting GTA IV:Creating Shortcut//////")
            Dim sLinkFile, ws
            ' ws and sLinkFile have no type, so WScript.Shell is used through late binding and its
            ' members are resolved at run time.
            ws = CreateObject("WScript.Shell")
            sLinkFile = ws.CreateShortcut(rootform.TextBox7.Text + "\Launch.lnk")
            With sLinkFile
                .TargetPath = ws.ExpandEnvironmentStrings(rootform.TextBox3.Text + "\LaunchGTAIV.exe")
                ' The working directory is the game folder, so the launcher starts with that
                ' folder as its current directory.
                .WorkingDirectory = ws.ExpandEnvironmentStrings(rootform.TextBox3.Text)
                .WindowStyle = 4
                .Save()
            End With
            System.Diagnostics.Process.Start(rootform.TextBox7.Text + "\Launch.lnk")
        End If
    End Sub

    ''' <summary>
    ''' Any old copy is deleted first, because DownloadFile without overwrite throws when the
    ''' destination exists. The whole file text must equal one of three strings exactly, so a
    ''' trailing newline, or a server that can't be reached, falls through to the error message.
    ''' </summary>
    Private Sub ПроверитьНаНаличиеОбновленийToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПроверитьНаНаличиеОбновленийToolStripMenuItem.Click
        Form2.ListBox1.Items.Add("//////Проверка обновлений//////")
        If File.Exists(rootform.TextBox7.Text + "\CleanerIVVersion.txt") = True Then
            Kill(rootform.TextBox7.Text + "\CleanerIVVersion.txt")
        End If
        Try
        My.Computer.Network.DownloadFile("http://updates.example/mapcleaner/Map cleaner for GTA IV, GTA EFLC Update/CleanerIVVersion.txt", rootform.TextBox7.Text + "\CleanerIVVersion.txt")
        Dim readfilecom As New StreamReader(rootform.TextBox7.Text + "\CleanerIVVersion.txt")
        rootform.VPTextBox.Text = readfilecom.ReadToEnd
        readfilecom.Close()
        Catch ex As Exception
            ' No server or no network: no version text, as for an unknown answer.
            rootform.VPTextBox.Text = ""
        End Try
        ' The downloaded text picks one of three branches. Empty text from a failed download
        ' matches none and reaches the error message.
        If rootform.VPTextBox.Text = "Map cleaner for GTA IV 1.8.2 Version 09.06.2012" Then
            Updateform.Label2.Text = "Map cleaner for GTA IV 1.8.2 Version 09.06.2012"
            Updateform.Label1.Text = "У вас стоит последняя версия программы!"
            Updateform.ShowDialog()
        ElseIf rootform.VPTextBox.Text = "Map cleaner for GTA IV 1.8.2 Update" Then
            If File.Exists(rootform.TextBox7.Text + "\CleanerIVupdate.txt") = True Then
                Kill(rootform.TextBox7.Text + "\CleanerIVupdate.txt")
            End If
            ' This second download is outside the Try, so its exceptions are not turned into the
            ' error message below.
            My.Computer.Network.DownloadFile("http://updates.example/mapcleaner/Map cleaner for GTA IV, GTA EFLC Update/CleanerIVupdate.txt", rootform.TextBox7.Text + "\CleanerIVupdate.txt")
            Dim readfiledob As New StreamReader(rootform.TextBox7.Text + "\CleanerIVupdate.txt")
            rootform.UpdateTextBox.Text = readfiledob.ReadToEnd
            readfiledob.Close()
            Updateform.Label2.Text = "Map cleaner for GTA IV 1.8.2 Update"
            Updateform.Label1.Text = "Новое обновление для программы Map cleaner for GTA IV"
            Updateform.ShowDialog()
            ' After the update dialog closes, this form closes as well, in this branch and in the
            ' new-version one.
            Me.Close()
        ElseIf rootform.VPTextBox.Text = "Map cleaner for GTA IV New Version 1.8.3" Then
            Updateform.Label2.Text = "Map cleaner for GTA IV New Version"
            Updateform.Label1.Text = "Новая версия программы"
            Updateform.ShowDialog()
            Me.Close()
        Else
            MessageBox.Show("Сервер обновления недоступен или не работает!", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ОткрытьПапкуСGTAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОткрытьПапкуСGTAToolStripMenuItem.Click
        ' Passing a folder path to Process.Start opens that folder through the shell.
        System.Diagnostics.Process.Start(rootform.TextBox3.Text)
    End Sub

    ''' <summary>
    ''' Same check as the update menu item, except that an unknown or empty answer shows no message
    ''' at all: the two inner Ifs have no Else.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Form2.ListBox1.Items.Add("//////Проверка обновлений//////")
        If File.Exists(rootform.TextBox7.Text + "\CleanerIVVersion.txt") = True Then
            Kill(rootform.TextBox7.Text + "\CleanerIVVersion.txt")
        End If
        Try
        My.Computer.Network.DownloadFile("http://updates.example/mapcleaner/Map cleaner for GTA IV, GTA EFLC Update/CleanerIVVersion.txt", rootform.TextBox7.Text + "\CleanerIVVersion.txt")
        Dim readfilecom As New StreamReader(rootform.TextBox7.Text + "\CleanerIVVersion.txt")
        rootform.VPTextBox.Text = readfilecom.ReadToEnd
        readfilecom.Close()
        Catch ex As Exception
            ' No server or no network: no version text, as for an unknown answer.
            rootform.VPTextBox.Text = ""
        End Try
        If rootform.VPTextBox.Text = "Map cleaner for GTA IV 1.8.2 Version 09.06.2012" Then
            Updateform.Label2.Text = "Map cleaner for GTA IV 1.8.2 Version 09.06.2012"
            Updateform.Label1.Text = "У вас стоит последняя версия программы!"
            Updateform.ShowDialog()
        Else
            ' The two inner tests are separate Ifs, but the text can match at most one of them, so
            ' at most one dialog is shown.
            If rootform.VPTextBox.Text = "Map cleaner for GTA IV 1.8.2 Update" Then
                If File.Exists(rootform.TextBox7.Text + "\CleanerIVupdate.txt") = True Then
                    Kill(rootform.TextBox7.Text + "\CleanerIVupdate.txt")
                End If
                My.Computer.Network.DownloadFile("http://updates.example/mapcleaner/Map cleaner for GTA IV, GTA EFLC Update/CleanerIVupdate.txt", rootform.TextBox7.Text + "\CleanerIVupdate.txt")
                Dim readfiledob As New StreamReader(rootform.TextBox7.Text + "\CleanerIVupdate.txt")
                rootform.UpdateTextBox.Text = readfiledob.ReadToEnd
                readfiledob.Close()
                Updateform.Label2.Text = "Map cleaner for GTA IV 1.8.2 Update"
                Updateform.Label1.Text = "Новое обновление для программы Map cleaner for GTA IV"
                Updateform.ShowDialog()
                Me.Close()
            End If
            If rootform.VPTextBox.Text = "Map cleaner for GTA IV New Version 1.8.3" Then
                Updateform.Label2.Text = "Map cleaner for GTA IV New Version"
                Updateform.Label1.Text = "Новая версия программы"
                Updateform.ShowDialog()
                Me.Close()
            End If
        End If
    End Sub
End Class
