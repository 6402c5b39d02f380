<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

' One test a job (J1-J8), each through the program's own forms as they are joined from
' Startingform on, then the rules and error paths that the jobs rest on.
Public Class JobTests
    ''' <summary>
    ''' Casts each list box item to String so that Assert.Equal compares the items in order with a
    ''' string array; an item that is not a String makes the cast throw.
    ''' </summary>
    Private Shared Function Lines(ByVal items As IEnumerable) As String()
        Return items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' With "English" stored, start reads gta.dat after its header into the checked list with every
    ''' line ticked, reads images.txt into ListBox1, lists the map files, labels Form1 in English
    ''' and shows the game folder that propitesdir.txt names.
    ''' </summary>
    <Fact>
    Public Sub StartLoadsTheGameListsInTheStoredLanguage()
        Using folder As New ProgramFolder
            File.WriteAllText(Path.Combine(folder.Program, "Files", "Languages.txt"), "English")
            folder.Start()
            Dim editor = App.Forms.Form1
            Assert.True(editor.Visible)
            Assert.Equal({"IDE pc:/data/maps/props/a.ide", "IPL pc:/data/maps/manhat/m.wpl"}, Lines(editor.CheckedListBox1.Items))
            Assert.Equal(2, editor.CheckedListBox1.CheckedItems.Count)
            Assert.Equal({"pc:/data/maps/props/a.img", "pc:/data/maps/manhat/m.img"}, Lines(editor.ListBox1.Items))
            ' The listed paths may use either separator, so the name is cut after the last one of
            ' both; the ordinal sort makes the check independent of listing order, and readme.txt
            ' in manhat is expected to be left out.
            Dim mapFiles = Lines(App.Forms.deletefile.ListBox1.Items).Select(Function(file) file.Substring(file.LastIndexOfAny({"/"c, "\"c}) + 1))
            Assert.Equal({"a.IDE", "g.img", "i.wpl", "m.img", "m.wpl"}, mapFiles.OrderBy(Function(name) name, StringComparer.Ordinal))
            Assert.Equal("Load GTA IV", editor.Button12.Text)
            Assert.Equal("Delete files(Beta)", App.Forms.deletefile.Text)
            Assert.Equal(folder.Game, App.Forms.Nastroiki.TextBox1.Text)
            Assert.Contains("//////Starting program:Reading gta.dat, images.txt//////", Lines(App.Forms.Form2.ListBox1.Items))
        End Using
    End Sub

    ''' <summary>
    ''' Each case uses a fresh folder with one part removed, and the messages are checked in the
    ''' order the timer caught them.
    ''' </summary>
    <Fact>
    Public Sub StartReportsEachMissingPart()
        Using folder As New ProgramFolder
            File.Delete(Path.Combine(folder.Program, "Files", "paths.img"))
            folder.Start()
            Assert.Equal({"Не найдена папка Files"}, folder.Messages)
            ' The propitesdir.txt log line is absent, so the missing paths.img ends start before
            ' the game folder is read and Form1 is never shown.
            Assert.DoesNotContain("//////Starting program:propitesdir.txt//////", Lines(App.Forms.Form2.ListBox1.Items))
            Assert.False(App.Forms.Form1.Visible)
        End Using
        Using folder As New ProgramFolder
            File.Delete(Path.Combine(folder.Program, "Files", "propitesdir.txt"))
            folder.Start()
            ' Without propitesdir.txt both messages appear in this order, and start stops with
            ' Form2 visible and nothing loaded into the checked list.
            Assert.Equal({"Не выбрана директория игры! Ошибка приложения!", "Не найден GTAIV.exe!"}, folder.Messages)
            Assert.True(App.Forms.Form2.Visible)
            Assert.Empty(App.Forms.Form1.CheckedListBox1.Items)
        End Using
        Using folder As New ProgramFolder
            File.Delete(folder.GamePath("GTAIV.exe"))
            folder.Start()
            Assert.Equal({"Не найден GTAIV.exe!"}, folder.Messages)
            Assert.False(App.Forms.Form1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub GtaDatLinesAreAddedAndEdited()
        Using folder As New ProgramFolder
            folder.Start()
            Dim editor = App.Forms.Form1
            ' New line stays disabled while TextBox1 is empty.
            Assert.False(editor.Button5.Enabled)
            ' No row clicked yet: New line puts the line at the top, Edit line has nothing to edit.
            editor.TextBox1.Text = "IPL pc:/data/maps/manhat/m.wpl"
            ' No row is selected, so New line inserts at index 0 and Edit line changes nothing:
            ' [m, a, m].
            editor.Button5.PerformClick()
            editor.Button6.PerformClick()
            Assert.Equal({"IPL pc:/data/maps/manhat/m.wpl", "IDE pc:/data/maps/props/a.ide", "IPL pc:/data/maps/manhat/m.wpl"}, Lines(editor.CheckedListBox1.Items))
            ' The clicked row is the one edited, not an equal line above it.
            editor.CheckedListBox1.SelectedIndex = 2
            ' Setting SelectedIndex alone is not enough here; the list's Click copies the row into
            ' TextBox1 and its index into TextBox3.
            ProgramFolder.Click(editor.CheckedListBox1)
            Assert.Equal("IPL pc:/data/maps/manhat/m.wpl", editor.TextBox1.Text)
            Assert.Equal("2", editor.TextBox3.Text)
            editor.TextBox1.Text = "IPL pc:/data/maps/manhat/n.wpl"
            ' Edit replaces the row at the stored index 2, not the first equal line at index 0:
            ' [m, a, m] becomes [m, a, n].
            editor.Button6.PerformClick()
            editor.CheckedListBox1.SelectedIndex = 1
            ProgramFolder.Click(editor.CheckedListBox1)
            editor.TextBox1.Text = "IDE pc:/data/maps/new.ide"
            ' With row 1 clicked, New line inserts at index 1 and pushes a.ide down: [m, new, a,
            ' n].
            editor.Button5.PerformClick()
            Assert.Equal({"IPL pc:/data/maps/manhat/m.wpl", "IDE pc:/data/maps/new.ide", "IDE pc:/data/maps/props/a.ide", "IPL pc:/data/maps/manhat/n.wpl"}, Lines(editor.CheckedListBox1.Items))
            ' New and edited lines are ticked, so the save keeps them.
            Assert.Contains("IDE pc:/data/maps/new.ide", Lines(editor.CheckedListBox1.CheckedItems))
            Assert.Contains("IPL pc:/data/maps/manhat/n.wpl", Lines(editor.CheckedListBox1.CheckedItems))
            ' Clearing TextBox1 disables both New line and Edit line.
            editor.TextBox1.Text = ""
            Assert.False(editor.Button5.Enabled)
            Assert.False(editor.Button6.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ImagesTxtLinesAreAddedAndDeleted()
        Using folder As New ProgramFolder
            folder.Start()
            Dim editor = App.Forms.Form1
            editor.TabControl1.SelectedTab = editor.TabPage2
            ' Selecting row 1 of the images list copies its text into TextBox7.
            editor.ListBox1.SelectedIndex = 1
            Assert.Equal("pc:/data/maps/manhat/m.img", editor.TextBox7.Text)
            editor.TextBox7.Text = "pc:/data/maps/new.img"
            ' Button3 inserts before the selected row 1: [a, m] becomes [a, new, m].
            editor.Button3.PerformClick()
            Assert.Equal({"pc:/data/maps/props/a.img", "pc:/data/maps/new.img", "pc:/data/maps/manhat/m.img"}, Lines(editor.ListBox1.Items))
            editor.ListBox1.SelectedIndex = 0
            ' Button8 removes the selected row 0, which leaves [new, m].
            editor.Button8.PerformClick()
            Assert.Equal({"pc:/data/maps/new.img", "pc:/data/maps/manhat/m.img"}, Lines(editor.ListBox1.Items))
            ' The delete left no row selected: a new line goes to the top.
            editor.TextBox7.Text = "pc:/data/maps/top.img"
            editor.Button3.PerformClick()
            Assert.Equal({"pc:/data/maps/top.img", "pc:/data/maps/new.img", "pc:/data/maps/manhat/m.img"}, Lines(editor.ListBox1.Items))
            editor.TextBox7.Text = ""
            ' With TextBox7 empty, both the add and the delete buttons are disabled.
            Assert.False(editor.Button3.Enabled)
            Assert.False(editor.Button8.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' The first gta.dat line is unticked and the water flag set, so a save should drop a.ide and
    ''' copy the program's own water.dat over the game's.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheTickedLinesAndTheFlaggedWaterDat()
        Using folder As New ProgramFolder
            File.WriteAllText(Path.Combine(folder.Program, "Files", "water.dat"), "clean water")
            folder.Start()
            Dim editor = App.Forms.Form1
            editor.CheckedListBox1.SetItemChecked(0, False)
            editor.WaterdatToolStripMenuItem.PerformClick()
            ' A step that fails after the lists were renamed puts them back, and the next save works.
            Dim gtaDat = File.ReadAllText(folder.GamePath("common/data/gta.dat"))
            ' Deleting the game's water.dat makes the save fail after the lists were renamed to
            ' gtaold.dat and imagesold.dat; gta.dat must come back byte for byte and images.txt
            ' must still exist.
            File.Delete(folder.GamePath("common/data/water.dat"))
            editor.Button2.PerformClick()
            Assert.Equal(gtaDat, File.ReadAllText(folder.GamePath("common/data/gta.dat")))
            Assert.True(File.Exists(folder.GamePath("common/data/images.txt")))
            ' The failure yields exactly one message, and it names water.dat.
            Assert.Contains("water.dat", folder.Messages.Single())
            folder.Messages.Clear()
            folder.WriteGame("common/data/water.dat", "game's water")
            editor.Button2.PerformClick()
            ' The saved gta.dat is the header plus only the ticked line; the unticked a.ide line
            ' is gone.
            Assert.Equal(ProgramFolder.Header.Concat({"IPL pc:/data/maps/manhat/m.wpl"}), File.ReadAllLines(folder.GamePath("common/data/gta.dat")))
            Assert.Equal({"pc:/data/maps/props/a.img", "pc:/data/maps/manhat/m.img"}, File.ReadAllLines(folder.GamePath("common/data/images.txt")))
            ' A successful save removes the renamed old copies.
            Assert.False(File.Exists(folder.GamePath("common/data/gtaold.dat")))
            Assert.False(File.Exists(folder.GamePath("common/data/imagesold.dat")))
            Assert.Equal("clean water", File.ReadAllText(folder.GamePath("common/data/water.dat")))
            ' Both messages of a successful save are caught, in this order.
            Assert.Equal({"Delete old files!", "Изменения сохранены"}, folder.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Each menu item toggles one clean flag; water is clicked twice, so it ends unticked and the
    ''' game's water.dat must stay as it was.
    ''' </summary>
    <Fact>
    Public Sub SaveReplacesOnlyTheFilesWhoseCleanFlagIsTicked()
        Using folder As New ProgramFolder
            folder.Start()
            Dim editor = App.Forms.Form1
            editor.TrainPathsToolStripMenuItem.PerformClick()
            editor.FilelistpakToolStripMenuItem.PerformClick()
            editor.PathsimgToolStripMenuItem.PerformClick()
            editor.WaterdatToolStripMenuItem.PerformClick()
            editor.WaterdatToolStripMenuItem.PerformClick()
            editor.Button2.PerformClick()
            For Each name In ProgramFolder.TrainPaths
                ' Every file with its flag ticked is left empty after the save.
                Assert.Equal("", File.ReadAllText(folder.GamePath("common/data/paths/" & name & ".dat")))
            Next
            Assert.Equal("", File.ReadAllText(folder.GamePath("pc/data/filelist.pak")))
            Assert.Equal("", File.ReadAllText(folder.GamePath("pc/data/cdimages/paths.img")))
            Assert.Equal("game's common/data/water.dat", File.ReadAllText(folder.GamePath("common/data/water.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub LanguageRelabelsTheFormsAndIsStored()
        Using folder As New ProgramFolder
            folder.Start()
            Dim editor = App.Forms.Form1
            Dim stored = Path.Combine(folder.Program, "Files", "Languages.txt")
            ' Each language item writes its name to Languages.txt and relabels Form1 and globalmod
            ' at once, without a restart.
            editor.АнглийскийEnglishToolStripMenuItem.PerformClick()
            Assert.Equal("English", File.ReadAllText(stored))
            Assert.Equal("Save changes", editor.Button2.Text)
            Assert.Equal("Clean", App.Forms.globalmod.Button1.Text)
            editor.РусскийRussianToolStripMenuItem.PerformClick()
            Assert.Equal("Russian", File.ReadAllText(stored))
            Assert.Equal("Сохранить изменения", editor.Button2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CompleteCleanBacksUpAndKeepsTheSystemMaps()
        Using folder As New ProgramFolder
            folder.Start()
            Dim editor = App.Forms.Form1
            editor.TabControl1.SelectedTab = editor.TabPage3
            ' Button4 on the third tab opens globalmod titled "All Clean"; its TextBox1 takes the
            ' backup folder and the three check boxes pick what is cleaned.
            editor.Button4.PerformClick()
            Dim cleaner = App.Forms.globalmod
            Assert.True(cleaner.Visible)
            Assert.Equal("All Clean", cleaner.Text)
            Dim backup = Path.Combine(folder.Root, "backup")
            cleaner.TextBox1.Text = backup
            cleaner.CheckBox2.Checked = True
            cleaner.CheckBox3.Checked = True
            cleaner.CheckBox4.Checked = True
            cleaner.Button1.PerformClick()
            Assert.Equal({"Complete!"}, folder.Messages)
            ' The backup folder is handed to the desktop opener, which runs as a separate process,
            ' so LinesWhenWritten waits for the first line of the opener's record.
            Assert.Equal({Path.Combine(backup, "backupfilesGTAIV")}, ProgramFolder.LinesWhenWritten(folder.Opened, 1))
            ' Both lists are rewritten with the clean texts that root_form2 holds.
            Assert.Equal(App.Forms.root_form2.gtadatclean.Text, File.ReadAllText(folder.GamePath("common/data/gta.dat")))
            Assert.Equal(App.Forms.root_form2.imagestxtclean.Text, File.ReadAllText(folder.GamePath("common/data/images.txt")))
            For Each name In ProgramFolder.TrainPaths.Select(Function(train) "common/data/paths/" & train & ".dat").Concat({"common/data/water.dat", "pc/data/cdimages/paths.img", "pc/data/filelist.pak"})
                Assert.Equal("", File.ReadAllText(folder.GamePath(name)))
            Next
            Dim saved = Path.Combine(backup, "backupfilesGTAIV")
            ' The backup keeps the game's files under the same relative paths, including the old
            ' gta.dat, filelist.pak and the map file m.wpl.
            Assert.StartsWith("#" & vbCrLf & "# Load IDEs", File.ReadAllText(Path.Combine(saved, "common", "data", "gta.dat")))
            Assert.Equal("game's pc/data/filelist.pak", File.ReadAllText(Path.Combine(saved, "pc", "data", "filelist.pak")))
            Assert.True(File.Exists(Path.Combine(saved, "pc", "data", "maps", "manhat", "m.wpl")))
            ' Of the map folders only generic, interiors and props remain; manhat is removed,
            ' while a.IDE inside props is kept.
            Assert.Equal({"generic", "interiors", "props"}, Directory.GetDirectories(folder.GamePath("pc/data/maps")).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d))
            Assert.True(File.Exists(folder.GamePath("pc/data/maps/props/a.IDE")))
        End Using
    End Sub

    ''' <summary>
    ''' Without a backup folder, Button1 only shows its message: the map files and gta.dat stay
    ''' untouched, and Button3 returns to Form1 with its two lines.
    ''' </summary>
    <Fact>
    Public Sub CompleteCleanWithoutABackupFolderDoesNothing()
        Using folder As New ProgramFolder
            folder.Start()
            Dim editor = App.Forms.Form1
            editor.TabControl1.SelectedTab = editor.TabPage3
            editor.Button4.PerformClick()
            Dim cleaner = App.Forms.globalmod
            cleaner.Button1.PerformClick()
            Assert.Equal({"Choose the game directory for backup of files!"}, folder.Messages)
            Assert.True(File.Exists(folder.GamePath("pc/data/maps/manhat/m.wpl")))
            Assert.StartsWith("#" & vbCrLf & "# Load IDEs", File.ReadAllText(folder.GamePath("common/data/gta.dat")))
            cleaner.Button3.PerformClick()
            Assert.True(App.Forms.Form1.Visible)
            Assert.Equal(2, App.Forms.Form1.CheckedListBox1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CompleteCleanStopsWhenAListCannotBeWritten()
        For Each list In {"common/data/gta.dat", "common/data/images.txt"}
            ' The read-only stream with FileShare.Read blocks writing to one list; it opens after
            ' the folder is built and, as Using disposes in reverse order, closes before the
            ' folder's Dispose deletes Root.
            Using folder As New ProgramFolder, locked As New FileStream(folder.GamePath(list), FileMode.Open, FileAccess.Read, FileShare.Read)
                folder.Start()
                App.Forms.Form1.TabControl1.SelectedTab = App.Forms.Form1.TabPage3
                App.Forms.Form1.Button4.PerformClick()
                Dim cleaner = App.Forms.globalmod
                cleaner.TextBox1.Text = Path.Combine(folder.Root, "backup")
                cleaner.Button1.PerformClick()
                ' Exactly one message appears, the completion message is absent, manhat still
                ' exists and the wait form is hidden, so a failed list write ends the clean before
                ' the maps are removed.
                Assert.Single(folder.Messages)
                Assert.DoesNotContain("Complete!", folder.Messages)
                Assert.True(File.Exists(folder.GamePath("pc/data/maps/manhat/m.wpl")))
                Assert.False(App.Forms.Pleasewaitform.Visible)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub UpdateCheckWithoutTheServerSaysSo()
        Using folder As New ProgramFolder
            folder.Start()
            ' Help > Check for updates is disabled in the designer; enabled here to reach its path.
            Dim check = App.Forms.Form1.ПроверитьНаНаличиеОбновленийToolStripMenuItem
            ' The test expects the program's message for an update server that can't be reached.
            check.Enabled = True
            check.PerformClick()
            Assert.Equal({"Сервер обновления недоступен или не работает!"}, folder.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LaunchCreatesTheShortcutOnceAndStartsTheGame()
        Using folder As New ProgramFolder
            ' The test output's LaunchGTAIV.exe is copied into the game folder; judging by its
            ' asserted log, each run writes a line stating where it was started.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LaunchGTAIV.exe"), folder.GamePath("LaunchGTAIV.exe"))
            folder.Start()
            App.Forms.Form1.Button12.PerformClick()
            ' The first click makes Launch.lnk in the program folder, and the second click finds
            ' it there.
            Assert.True(File.Exists(Path.Combine(folder.Program, "Launch.lnk")))
            App.Forms.Form1.Button12.PerformClick()
            ' The launcher runs apart from the test, so the two lines are awaited; one line per
            ' click, each started in the game folder, shows that both clicks run the game with
            ' that working directory.
            Dim log = ProgramFolder.LinesWhenWritten(folder.GamePath("LaunchGTAIV.log"), 2)
            Assert.Equal(2, log.Length)
            Assert.All(log, Sub(line) Assert.StartsWith("LaunchGTAIV.exe started in " & folder.Game, line))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAndHistoryOpenAsDialogs()
        Using folder As New ProgramFolder
            folder.Start()
            ' The settings item and LinkLabel1 open modal dialogs; Answer records their names in
            ' this order and closes them, and the menu also logs a line to Form2.
            App.Forms.Form1.НастройкиToolStripMenuItem1.PerformClick()
            ProgramFolder.ClickLink(App.Forms.Form1.LinkLabel1)
            Assert.Equal({"Nastroiki", "Istoria"}, folder.Dialogs)
            Assert.Contains("//////Menu:OpenSetting//////", Lines(App.Forms.Form2.ListBox1.Items))
        End Using
    End Sub

    <Fact>
    Public Sub GameFolderAndLinksGoToTheDesktopInTheStoredLanguage()
        Using folder As New ProgramFolder
            File.WriteAllText(Path.Combine(folder.Program, "Files", "Languages.txt"), "English")
            folder.Start()
            Dim editor = App.Forms.Form1
            editor.ОткрытьПапкуСGTAToolStripMenuItem.PerformClick()
            ' The game folder, LinkLabel2 and the encyclopedia item all go through the desktop
            ' opener, which the BROWSER script records; with English stored, the encyclopedia item
            ' is expected to open the second address.
            ProgramFolder.ClickLink(editor.LinkLabel2)
            editor.ЭнциклопедияМоддингаRUToolStripMenuItem.PerformClick()
            ' The three openers run as separate processes and may finish in any order, so the
            ' recorded lines are sorted ordinally before comparing.
            Assert.Equal({folder.Game, "http://www.gtaforums.com/index.php?showtopic=500655&st=0&#entry1061069031", "http://www.gtamodding.com/index.php?title=Main_Page"},
                         ProgramFolder.LinesWhenWritten(folder.Opened, 3).OrderBy(Function(line) line, StringComparer.Ordinal))
        End Using
    End Sub
End Class
