''' <summary>
''' Startup form that finds the game folder, loads its gta.dat and images.txt into the main form's
''' lists, and fills the file list used for deleting files before handing control to Form1. The Load
''' handler keeps all derived paths in rootform text boxes: TextBox7 is the program folder, TextBox3
''' the game folder, and TextBox1, 2, 4, 5 and 6 are built from TextBox3. Those boxes are read by
''' the later steps of Load and by the other forms. The game folder comes from Files\propitesdir.txt
''' when present, otherwise from a folder dialog, and is written back to that file. Search then
''' walks the maps folder recursively to collect map files.
''' </summary>
Public Class Startingform
    ''' <summary>
    ''' Reader for gta.dat; it is opened and closed within the Load handler only.
    ''' </summary>
    Dim gtadat As System.IO.StreamReader
    '/////////////////////////////////
    Dim Dirs() As String
    ''' <summary>
    ''' Result of the latest GetFiles call in Search; it is overwritten at each folder visited.
    ''' </summary>
    Dim files() As String
    ''' <summary>
    ''' Loop variable of Search kept as a field, so recursive calls reassign it; it is only read to
    ''' pass the next folder down.
    ''' </summary>
    Dim cdir As String

    ''' <summary>
    ''' Adds every file in fold matching mask to deletefile.ListBox1, then recurses into each
    ''' subfolder, so the whole tree below fold is covered. For example, maps\a\x.wpl and
    ''' maps\a\b\y.wpl are both listed.
    ''' </summary>
    Private Sub Search(ByVal fold As String, ByVal mask As String)
        ' Clearing Dirs first matters: if GetFiles throws, Dirs stays Nothing and the recursion
        ' below is skipped for this folder.
        Dirs = Nothing
        ' Any error is swallowed. If GetFiles fails, nothing from this folder is listed. If only
        ' GetDirectories fails, this folder's files stay listed but its subfolders are not
        ' visited.
        Try

            files = System.IO.Directory.GetFiles(fold, mask)

            ' Results accumulate across calls and are never cleared here, so each Search call
            ' appends to what earlier calls found.
            deletefile.ListBox1.Items.AddRange(files)
            ' Only direct children are fetched; depth comes from the recursion below, not from the
            ' search option.
            Dirs = System.IO.Directory.GetDirectories(fold, "*", System.IO.SearchOption.TopDirectoryOnly)

        Catch ex As Exception

        End Try
        ' Dirs is a shared field that each inner call resets. The For Each takes its array once at
        ' the start, so the outer loop still walks its own folder's children.
        If (Dirs IsNot Nothing) Then
            For Each cdir In Dirs
                Search(cdir, mask)
            Next

        End If
    End Sub
    '/////////////////////////
    Private Sub Startingform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '/////////////////
        Form2.ListBox1.Items.Add("//////Starting program:Directory program//////")
        ' The program folder becomes the base for every Files\ path below.
        rootform.TextBox7.Text = My.Computer.FileSystem.CurrentDirectory
        '//////////////////////////////////
        '/////////////////////
        Form2.ListBox1.Items.Add("//////Starting program:Directory 'Files'//////")
        ' Files\paths.img in the program folder acts as the check that the Files folder exists;
        ' without it the program closes both this form and Form1.
        If (System.IO.File.Exists(rootform.TextBox7.Text & "\Files\paths.img") = True) Then
            Me.Show()
            Label1.Text = "Directory game"
        Else
            MessageBox.Show("Не найдена папка Files", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Form1.Close()
            Exit Sub
        End If
        '/////////////'''''''''
        Form2.ListBox1.Items.Add("//////Starting program:propitesdir.txt//////")
        ' A saved game folder exists only after an earlier run or a dialog choice; the language
        ' file is read only inside this branch.
        If (System.IO.File.Exists(rootform.TextBox7.Text & "\Files\propitesdir.txt") = True) Then
            '///////
            Dim gtadir As System.IO.StreamReader
            gtadir = New System.IO.StreamReader(rootform.TextBox7.Text & "\Files\propitesdir.txt")
            ' ReadToEnd keeps everything in the file, including any trailing line break, which
            ' would end up in every path built from TextBox3. WriteAllText below writes the path
            ' with no line break, so files written by the program read back unchanged.
            rootform.TextBox3.Text = gtadir.ReadToEnd
            gtadir.Close()

            ' GTAIV.exe is the test that the saved folder is really the game folder; if it is
            ' missing, the user is asked again.
            If (System.IO.File.Exists(rootform.TextBox3.Text & "\GTAIV.exe") = True) Then
                ' All five paths are built from the game folder, for example D:\Game gives
                ' D:\Game\common\data\gta.dat and D:\Game\pc\data\maps\.
                rootform.TextBox1.Text = rootform.TextBox3.Text & "\common\data\gta.dat"
                rootform.TextBox2.Text = rootform.TextBox3.Text & "\pc\data\cdimages\paths.img"
                rootform.TextBox4.Text = rootform.TextBox3.Text & "\pc\data\filelist.pak"
                rootform.TextBox5.Text = rootform.TextBox3.Text & "\common\data\images.txt"
                rootform.TextBox6.Text = rootform.TextBox3.Text & "\pc\data\maps\"
            Else
                ' If the dialog is cancelled, SelectedPath keeps its previous value, which may be
                ' empty; the empty case is handled by the second prompt below.
                Form1.FolderBrowserDialog1.ShowDialog()
                rootform.TextBox3.Text = Form1.FolderBrowserDialog1.SelectedPath
                Try
                    ' Overwrites the saved folder with the new choice. A write failure is ignored,
                    ' so the user is simply asked again on the next start.
                    My.Computer.FileSystem.WriteAllText(rootform.TextBox7.Text & "\Files\propitesdir.txt", rootform.TextBox3.Text, False)

                Catch ex As Exception

                End Try
                rootform.TextBox1.Text = rootform.TextBox3.Text & "\common\data\gta.dat"
                rootform.TextBox2.Text = rootform.TextBox3.Text & "\pc\data\cdimages\paths.img"
                rootform.TextBox4.Text = rootform.TextBox3.Text & "\pc\data\filelist.pak"
                rootform.TextBox5.Text = rootform.TextBox3.Text & "\common\data\images.txt"
                rootform.TextBox6.Text = rootform.TextBox3.Text & "\pc\data\maps\"

                ' One retry when no folder was chosen. If it is also empty, the paths become bare
                ' suffixes such as \common\data\gta.dat and the GTAIV.exe check further down
                ' fails.
                If (rootform.TextBox3.Text = "") Then
                    Form1.FolderBrowserDialog1.ShowDialog()
                    rootform.TextBox3.Text = Form1.FolderBrowserDialog1.SelectedPath
                    Try
                        My.Computer.FileSystem.WriteAllText(rootform.TextBox7.Text & "\Files\propitesdir.txt", rootform.TextBox3.Text, False)

                    Catch ex As Exception

                    End Try
                    rootform.TextBox1.Text = rootform.TextBox3.Text & "\common\data\gta.dat"
                    rootform.TextBox2.Text = rootform.TextBox3.Text & "\pc\data\cdimages\paths.img"
                    rootform.TextBox4.Text = rootform.TextBox3.Text & "\pc\data\filelist.pak"
                    rootform.TextBox5.Text = rootform.TextBox3.Text & "\common\data\images.txt"
                    rootform.TextBox6.Text = rootform.TextBox3.Text & "\pc\data\maps\"
                End If
            End If
        '///////////////.....................
        Form2.ListBox1.Items.Add("//////Starting program:languages.txt//////")
        ' Languages.txt is opened without an existence check, so a missing file throws from Load.
        Dim languages As System.IO.StreamReader
        languages = New System.IO.StreamReader(rootform.TextBox7.Text & "\Files\Languages.txt")
        rootform.TextBox8.Text = languages.ReadToEnd
        languages.Close()
        ' The comparison is exact and case-sensitive. Text with a trailing line break or other
        ' spacing matches neither language, and the designer captions stay.
        If (rootform.TextBox8.Text = "Russian") Then
            '///////////
            Form1.ПроверитьНаНаличиеОбновленийToolStripMenuItem.Text = "Проверить обновления"
            Form1.ЭнциклопедияМоддингаRUToolStripMenuItem.Text = "Енциклопедия моддинга (RU)"
            Form1.Button12.Text = "Запустить GTA IV"
            Form1.ПомощьToolStripMenuItem.Text = "Помощь:"
            Form1.GroupBox1.Text = "О программе"
            Form1.GroupBox3.Text = "Добавление\Редактирование строк"
            Form1.ЯзыкиLanguagesToolStripMenuItem.Text = "Языки\Languages"
            Form1.RUSToolStripMenuItem.Text = "RUS"
            Form1.РусскийRussianToolStripMenuItem.Text = "Русский\Russian"
            Form1.АнглийскийEnglishToolStripMenuItem.Text = "Английский\English"
            Form1.Button3.Text = "Новая строка"
            Form1.Button8.Text = "Удалить строку"
            Form1.Button5.Text = "Новая строка"
            Form1.Button6.Text = "Ред. строку"
            Form1.Button2.Text = "Сохранить изменения"
            Form1.Label1.Text = "Форумы>>>"
            Form1.Button1.Text = "Удаление файлов(beta)"
            Form1.TabPage3.Text = "Дополнительно"
            Form1.Button9.Text = "Очистить SCO-скрипты (Function in 1.8.3)"
            ' The long About text and Label7 are copied from hidden controls on root_form2 instead
            ' of being set inline.
            Form1.TextAbout1.Text = root_form2.TextAbout1RUS.Text
            Form1.Label7.Text = root_form2.Label7RUS.Text
            deletefile.Text = "Удаление файлов(Beta)"
            deletefile.ОбновитьСписокToolStripMenuItem.Text = "Обновить список"
            deletefile.ВСписокудалитьToolStripMenuItem.Text = "В список 'удалить'"
            deletefile.УдалитьВыбранныеФайлыToolStripMenuItem.Text = "Удалить"
            Form1.LinkLabel1.Text = "История развития программы"
            deletefile.GroupBox1.Text = "Список файлов карты"
            deletefile.GroupBox2.Text = "Удалить"
            Form1.Label5.Text = "Функции в разработке - >>"
            Form1.НастройкиToolStripMenuItem1.Text = "Настройки"
            Form1.МенюToolStripMenuItem.Text = "Меню"
            Form1.Label2.Text = "Позиция"
            '////////////
        End If
        ' Only the English branch also sets the captions on globalmod; with Russian, those keep
        ' their designer text.
        If (rootform.TextBox8.Text = "English") Then
            Form1.ПроверитьНаНаличиеОбновленийToolStripMenuItem.Text = "Check for updates"
            Form1.ЭнциклопедияМоддингаRUToolStripMenuItem.Text = "encyclopedia of modding(EN)"
            Form1.Button12.Text = "Load GTA IV"
            Form1.ПомощьToolStripMenuItem.Text = "Help:"
            Form1.НастройкиToolStripMenuItem1.Text = "Setting"
            Form1.GroupBox1.Text = "About Map cleaner for GTA IV"
            Form1.GroupBox3.Text = "New\Edit line"
            Form1.RUSToolStripMenuItem.Text = "ENG"

            Form1.ЯзыкиLanguagesToolStripMenuItem.Text = "Languages\Языки"
            Form1.РусскийRussianToolStripMenuItem.Text = "Russian\Русский"
            Form1.АнглийскийEnglishToolStripMenuItem.Text = "English\Английский"
            Form1.Button3.Text = "New line"
            Form1.Button8.Text = "Delete line"
            Form1.Button5.Text = "New line"
            Form1.Button6.Text = "Edit line"
            Form1.Button2.Text = "Save changes"
            Form1.Label1.Text = "Forums>>>"
            Form1.Button1.Text = "Delete files(beta)"
            Form1.TabPage3.Text = "Additionally"
            Form1.Button9.Text = "Clean SCO-scripts (Function in 1.8.3)"
            Form1.TextAbout1.Text = root_form2.Label1.Text
            Form1.Label7.Text = root_form2.Label2.Text
            deletefile.Text = "Delete files(Beta)"


            Form1.LinkLabel1.Text = "History program"


            deletefile.ОбновитьСписокToolStripMenuItem.Text = "Update list"
            deletefile.ВСписокудалитьToolStripMenuItem.Text = "In list 'Delete'"
            deletefile.УдалитьВыбранныеФайлыToolStripMenuItem.Text = "Delete"
            deletefile.GroupBox1.Text = "list of files"
            deletefile.GroupBox2.Text = "Delete"
            Form1.Label5.Text = "The developing functions>>>>"

            Form1.Label2.Text = "Position"
            Form1.МенюToolStripMenuItem.Text = "Menu"
            globalmod.CheckBox1.Text = "Clean SCO Scripts"
            globalmod.CheckBox2.Text = "Clean Train Path"
            globalmod.CheckBox3.Text = "Clean water.dat"
            globalmod.CheckBox4.Text = "Clean paths.img"
            globalmod.CheckBox5.Text = "Clean Ped Spawn"
            globalmod.GroupBox1.Text = "Flags"
            globalmod.Label1.Text = "Note: program automatically clean and delete useless files"
            globalmod.Button1.Text = "Clean"

        End If
        '///////////////.....................
    Else
        ' First run with no saved folder: the game folder comes straight from the dialog.
        Form1.FolderBrowserDialog1.ShowDialog()
        ' The progress bar reaches 25 only on this path; the other path starts at 50.
        ProgressBar1.Value = 25
        rootform.TextBox1.Text = Form1.FolderBrowserDialog1.SelectedPath & "\common\data\gta.dat"
        rootform.TextBox2.Text = Form1.FolderBrowserDialog1.SelectedPath & "\pc\data\cdimages\paths.img"
        rootform.TextBox3.Text = Form1.FolderBrowserDialog1.SelectedPath
        rootform.TextBox4.Text = Form1.FolderBrowserDialog1.SelectedPath & "\pc\data\filelist.pak"
        rootform.TextBox5.Text = Form1.FolderBrowserDialog1.SelectedPath & "\common\data\images.txt"
        rootform.TextBox6.Text = Form1.FolderBrowserDialog1.SelectedPath & "\pc\data\maps\"
        Try
            ' Saves the choice for the next start, even when it is empty; write errors are
            ' ignored.
            My.Computer.FileSystem.WriteAllText(rootform.TextBox7.Text & "\Files\propitesdir.txt", rootform.TextBox3.Text, False)
            
        Catch ex As Exception

        End Try
        ' An empty choice means the user cancelled. Form2 is shown and this form closed, but Load
        ' keeps running to the GTAIV.exe check below.
        If (rootform.TextBox3.Text = "") Then
            MessageBox.Show("Не выбрана директория игры! Ошибка приложения!", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form2.Show()
            Me.Close()
            ' Points TextBox1 and TextBox5 at Files\filelist.pak in the program folder instead of
            ' the game's gta.dat and images.txt.
            rootform.TextBox1.Text = rootform.TextBox7.Text & "\Files\filelist.pak"
            rootform.TextBox5.Text = rootform.TextBox7.Text & "\Files\filelist.pak"
        Else
            Me.Show()
        End If
        '///////////////....
        End If
        '////////////////////////////////
        Form2.ListBox1.Items.Add("//////Starting program:Reading gta.dat, images.txt//////")
        ' Every branch above ends up here with TextBox3 set. The game lists are loaded only when
        ' the executable is found; otherwise the program closes.
        If (System.IO.File.Exists(rootform.TextBox3.Text & "\GTAIV.exe") = True) Then
            ' Passes the game folder to the settings form.
            Nastroiki.TextBox1.Text = rootform.TextBox3.Text
            Me.Show()
            Label1.Text = "Reading gta.dat"
            gtadat = New System.IO.StreamReader(rootform.TextBox1.Text)

            ' Peek returns -1 at end of stream, so every line of gta.dat, blank or comment,
            ' becomes one list item in file order.
            While gtadat.Peek() > -1
                Form1.CheckedListBox1.Items.Add(gtadat.ReadLine())
            End While
            gtadat.Close()
            ' Newly added items start unchecked, so flipping each one leaves every loaded line
            ' checked; items already in the list beforehand would be inverted instead.
            For i As Integer = 0 To Form1.CheckedListBox1.Items.Count - 1
                Form1.CheckedListBox1.SetItemChecked(i, Not Form1.CheckedListBox1.GetItemChecked(i))
            Next
            '///////////////////////
            Label1.Text = "Reading images.txt"
            Dim imagestxt As System.IO.StreamReader
            '/////////////////////
            imagestxt = New System.IO.StreamReader(rootform.TextBox5.Text)
            ' Each line of images.txt becomes one item of Form1.ListBox1, with no filtering of
            ' blank or comment lines.
            While imagestxt.Peek() > -1
                Form1.ListBox1.Items.Add(imagestxt.ReadLine())
            End While
            imagestxt.Close()
            '////////////////////////////
            Form1.Button2.Enabled = True
            ' Only Save starts enabled; the add, delete and edit buttons start disabled.
            Form1.Button3.Enabled = False
            Form1.Button8.Enabled = False
            Form1.Button6.Enabled = False
            Form1.Button5.Enabled = False
            '////////////////////
            ProgressBar1.Value = 50
            Label1.Text = "Get the file list"
            ' Remove deletes only the first item equal to its argument and does nothing when none
            ' is left. Each call therefore strips one blank line, and blank lines beyond the
            ' number of calls stay in the list.
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            ' Removes gta.dat's fixed header lines, one occurrence per call, so the checked list
            ' holds mostly the data entries.
            ProgressBar1.Value = 75
            Form1.CheckedListBox1.Items.Remove("#")
            Form1.CheckedListBox1.Items.Remove("# Load IDEs first, then the models and after that the IPLs")
            Form1.CheckedListBox1.Items.Remove("#")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("#IMG ASSETS.IMG")
            Form1.CheckedListBox1.Items.Remove("#")
            Form1.CheckedListBox1.Items.Remove("IMGLIST common:/data/images.txt")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("#  Water")
            Form1.CheckedListBox1.Items.Remove("#")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("WATER common:/DATA/WATER.DAT common:/DATA/WATERLOW.DAT")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("#")
            Form1.CheckedListBox1.Items.Remove("# Object types")
            Form1.CheckedListBox1.Items.Remove("#")
            Form1.CheckedListBox1.Items.Remove("IDE common:/DATA/gtxd.IDE")
            Form1.CheckedListBox1.Items.Remove("")
            Form1.CheckedListBox1.Items.Remove("#props files")
            '///////////////////////////////////
            Label1.Text = "Get the file list"
            ' The same fixed header lines go into rootform.ListBox1 in a fixed order, keeping the
            ' header apart from the editable entries in Form1.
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
            Label1.Text = "Get the file list"

            '/////////////////////////////////
            Search(rootform.TextBox6.Text, "*.IDE")
            ' Three passes over the maps folder, one per extension, all appending to the same
            ' deletefile list: first IDE files, then images, then wpl files.
            Search(rootform.TextBox6.Text, "*.img")
            Search(rootform.TextBox6.Text, "*.wpl")
            '////////////////////////////}..........................

        Else
            ' Without the game executable the program closes this form, Form1 and Selectform, and
            ' exits before Form1 is shown.
            MessageBox.Show("Не найден GTAIV.exe!", "Map cleaner RAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Form1.Close()
            Selectform.Close()
            Exit Sub
        End If
        ' Form1 is shown only when GTAIV.exe was found; the error paths above return first.
        Form1.Show()
        ' Closing the startup form after Form1 is shown hands control to the main window.
        Me.Close()
    End Sub
End Class
