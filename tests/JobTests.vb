''' <summary>One short test for each job of MiroLin, through Form1 as the program joins it.</summary>
<TestFixture>
Public Class JobTests
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "MiroLin.Tests")
    ''' <summary>
    ''' Path of config_opts.txt beside the running binaries; J25 writes it and Done deletes it after
    ''' every test, so a missing file is the normal state.
    ''' </summary>
    Private ReadOnly Erklaer As String = AppDomain.CurrentDomain.BaseDirectory & "config_opts.txt"

    ''' <summary>
    ''' Deleting recursively and then recreating leaves the scratch folder existing and empty at the
    ''' start of each test, whatever an earlier run left in it.
    ''' </summary>
    <SetUp> Sub Prepare()
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        IO.Directory.CreateDirectory(Folder)
    End Sub

    ''' <summary>
    ''' File.Delete raises no error for an absent file, so tests that never wrote config_opts.txt
    ''' still tear down without failing.
    ''' </summary>
    <TearDown> Sub Done()
        CloseAll()
        IO.File.Delete(Erklaer)
    End Sub

    ''' <summary>
    ''' SaveSetting stores text under MiroLin/Optionen with keys named after control and property;
    ''' the values stay stored after the test, and a fresh form is expected to read them back.
    ''' </summary>
    <Test> Sub J01_StartRestoresSavedOptions()
        SaveSetting("MiroLin", "Optionen", "CheckURL.Checked", "True")
        SaveSetting("MiroLin", "Optionen", "txtMarking.Text", "gesucht")
        Dim f = Start()
        Assert.That(f.Visible)
        Assert.That(f.CheckURL.Checked)
        Assert.That(f.txtMarking.Text, [Is].EqualTo("gesucht"))
    End Sub

    <Test> Sub J02_OpensTheFileGivenOnTheCommandLine()
        ' Element 0 of GetCommandLineArgs is the executable, so element 1 is the single quoted
        ' path the test program is started with; the quotes are trimmed, and without that argument
        ' this line throws.
        Dim path = Environment.GetCommandLineArgs()(1).Trim(""""c)
        Assert.That(Start().RichTextBox1.Text, [Is].EqualTo(IO.File.ReadAllText(path)))
        ' Opening for read and write throws an IOException if loading left a handle open that
        ' denies writing, so this checks that the file was released.
        IO.File.Open(path, IO.FileMode.Open, IO.FileAccess.ReadWrite).Close()
    End Sub

    <Test> Sub J03_OpenMenuLoadsFileFromTheStartFolder()
        IO.File.WriteAllText(IO.Path.Combine(Folder, "open.txt"), "geladen")
        SaveSetting("MiroLin", "Optionen", "lblStartVerz.Text", Folder)
        Dim f = Start()
        ' Answer has to come before the click because PerformClick blocks in the modal dialog's
        ' message loop; the timer fires inside that loop about 800 ms later, types the bare name
        ' and accepts.
        Answer("open.txt")
        f.SpeichernToolStripMenuItem2.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("geladen"))
        Assert.That(f.ToolStripStatusLabel1.Text, [Is].EqualTo("open.txt"))
        Assert.That(f.Text, [Is].EqualTo(IO.Path.Combine(Folder, "open.txt")))
        Assert.That(f.lblStartVerz.Text, [Is].EqualTo(Folder))
        IO.File.WriteAllText(IO.Path.Combine(Folder, "open.txt"), "frei")
    End Sub

    <Test> Sub J04_SaveFromMenuAndContextMenu()
        Dim f = Start()
        ' The box holds no line break, yet the saved file is expected to end with CRLF.
        f.RichTextBox1.Text = "gespeichert"
        Answer(IO.Path.Combine(Folder, "menu.txt"))
        f.SpeichernToolStripMenuItem3.PerformClick()
        Assert.That(IO.File.ReadAllText(IO.Path.Combine(Folder, "menu.txt")), [Is].EqualTo("gespeichert" & vbCrLf))
        Assert.That(f.lblStatus.Text, [Is].EqualTo("Datei wurde gespeichert"))
        Answer(IO.Path.Combine(Folder, "kontext.txt"))
        f.SpeichernToolStripMenuItem.PerformClick()
        Assert.That(IO.File.ReadAllText(IO.Path.Combine(Folder, "kontext.txt")), [Is].EqualTo("gespeichert" & vbCrLf))
        f.RichTextBox1.Text = "verworfen"
        ' Clearing the status first lets the last assertion show that a cancelled save leaves it
        ' untouched.
        f.lblStatus.Text = ""
        For Each item In {f.SpeichernToolStripMenuItem, f.SpeichernToolStripMenuItem3}
            ' A new timer for each click: each PerformClick blocks until its own dialog closes, so
            ' each timer cancels exactly the dialog its click opened.
            WhenShown(Sub() Form.ActiveForm.CancelButton.PerformClick())
            item.PerformClick()
        Next
        Assert.That(IO.File.ReadAllText(IO.Path.Combine(Folder, "kontext.txt")), [Is].EqualTo("gespeichert" & vbCrLf))
        Assert.That(f.lblStatus.Text, [Is].Empty)
    End Sub

    ''' <summary>
    ''' The stored values differ from those typed in, so the second form can only show "neu" and
    ''' unchecked if closing through EXIT saved them.
    ''' </summary>
    <Test> Sub J05_ExitSavesOptionsForTheNextStart()
        SaveSetting("MiroLin", "Optionen", "txtReplace.Text", "alt")
        SaveSetting("MiroLin", "Optionen", "CheckErklaer.Checked", "True")
        Dim f = Start()
        f.txtReplace.Text = "neu"
        f.CheckErklaer.Checked = False
        f.EXITToolStripMenuItem.PerformClick()
        Assert.That(f.IsDisposed)
        Dim g = Start()
        Assert.That(g.txtReplace.Text, [Is].EqualTo("neu"))
        Assert.That(g.CheckErklaer.Checked, [Is].False)
    End Sub

    <Test> Sub J06_SearchPanelOpensWithSelectionTabsAndCloses()
        Dim f = Start()
        f.RichTextBox1.Text = "eins zwei"
        ' Select(5, 4) covers characters 5 to 8 of "eins zwei", which is "zwei".
        f.RichTextBox1.Select(5, 4)
        f.cmdSearch.PerformClick()
        Assert.That(f.GroupMark.Visible)
        Assert.That(f.txtMarking.Text, [Is].EqualTo("zwei"))
        f.txtReplace.Text = "drei"
        f.cmdTABSearch.PerformClick()
        f.Button1.PerformClick()
        Assert.That(f.txtMarking.Text, [Is].EqualTo("zwei" & vbTab))
        Assert.That(f.txtReplace.Text, [Is].EqualTo("drei" & vbTab))
        f.cmdSRExit.PerformClick()
        Assert.That(f.GroupMark.Visible, [Is].False)
    End Sub

    ''' <summary>
    ''' The 10 000 ms timeout fails the test instead of letting it hang if marking never returns,
    ''' including the empty-term run at the end.
    ''' </summary>
    <Test, Timeout(10000)> Sub J07_MarkColoursAndUnderlinesEveryOccurrence()
        Dim f = Start()
        ' "der a der" holds "der" at 0 and 6 and "a" at 4; only the two whole occurrences must
        ' turn red.
        f.RichTextBox1.Text = "der a der"
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = "der"
        f.cmdMarkNow.PerformClick()
        For Each i In {0, 6}
            Assert.That(ColorAt(f, i, 3), [Is].EqualTo(Color.Red.ToArgb()))
            ' ColorAt left the occurrence selected, so SelectionFont reads the same three
            ' characters.
            Assert.That(f.RichTextBox1.SelectionFont.Underline)
        Next
        Assert.That(ColorAt(f, 4, 1), [Is].Not.EqualTo(Color.Red.ToArgb()))
        Assert.That(f.GroupMark.Visible, [Is].False)
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = ""
        f.cmdMarkNow.PerformClick()
        ' An empty term is expected to remove the earlier red at index 0 and mark nothing new.
        Assert.That(ColorAt(f, 0, 3), [Is].Not.EqualTo(Color.Red.ToArgb()))
    End Sub

    <Test> Sub J08_ReplaceEveryOccurrence()
        Dim f = Start()
        f.RichTextBox1.Text = "a-b-a"
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = "a"
        f.txtReplace.Text = "c"
        f.cmdReplaceNow.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("c-b-c"))
    End Sub

    <Test> Sub J09_BlankLinesHoldingTheTerm()
        Dim f = Start()
        f.RichTextBox1.Text = "x1" & vbLf & "y" & vbLf & "x2"
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = "x"
        f.cmdSearchDelete.PerformClick()
        ' Matching lines are emptied, not removed, so the count stays at three and later lines
        ' keep their positions.
        Assert.That(f.RichTextBox1.Lines, [Is].EqualTo({"", "y", ""}))
    End Sub

    <Test> Sub J10_KeepOnlyLinesHoldingTheTerm()
        Dim f = Start()
        f.RichTextBox1.Text = "x1" & vbLf & "y" & vbLf & "x2"
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = "x"
        f.cmdSearchOnly.PerformClick()
        Assert.That(f.RichTextBox1.Lines, [Is].EqualTo({"x1", "", "x2"}))
    End Sub

    <Test> Sub J11_ClearAllText()
        Dim f = Start()
        f.RichTextBox1.Text = "weg"
        f.cmdDelAll.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].Empty)
    End Sub

    <Test> Sub J12_SortLines()
        Dim f = Start()
        f.RichTextBox1.Text = "b" & vbLf & "c" & vbLf & "a"
        f.cmdSort.PerformClick()
        ' The sorted lines are rejoined with CRLF after every line, the last one included: "b",
        ' "c", "a" gives a CRLF b CRLF c CRLF.
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("a" & vbCrLf & "b" & vbCrLf & "c" & vbCrLf))
    End Sub

    <Test> Sub J13_DeleteEmptyLinesFromToolbarAndContextMenu()
        Dim f = Start()
        For Each item In New Action() {AddressOf f.cmdLeerz.PerformClick, AddressOf f.AlleLeerzeilenLöschenToolStripMenuItem.PerformClick}
            f.RichTextBox1.Text = "a" & vbLf & vbLf & "  " & vbLf & " b"
            item()
            ' The empty line and the spaces-only line both go, " b" keeps its leading space, and
            ' the final empty entry shows the text ends with a line break.
            Assert.That(f.RichTextBox1.Lines, [Is].EqualTo({"a", " b", ""}))
        Next
    End Sub

    <Test> Sub J14_CommaToPointAndBack()
        Dim f = Start()
        f.RichTextBox1.Text = "1,5 2,5"
        f.cmdKommaPunkt.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("1.5 2.5"))
        f.cmdPunktKomma.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("1,5 2,5"))
    End Sub

    <Test> Sub J15_UnderlineTheSelection()
        Dim f = Start()
        f.RichTextBox1.Text = "ab cd"
        f.RichTextBox1.Select(0, 2)
        f.cmdUnter.PerformClick()
        Assert.That(f.RichTextBox1.SelectionFont.Underline)
        f.RichTextBox1.Select(3, 2)
        Assert.That(f.RichTextBox1.SelectionFont.Underline, [Is].False)
    End Sub

    <Test> Sub J16_ProEColouring()
        Dim f = Start()
        ' Indices: "mapkey" 0 to 5, ";" at 8, LF at 9, "~ Select" 10 to 17, LF at 23, and " no" 27
        ' to 29.
        f.RichTextBox1.Text = "mapkey a;" & vbLf & "~ Select `x`;" & vbLf & "foo no"
        f.cmdProE.PerformClick()
        Assert.That(f.lblStatus.Text, [Is].EqualTo("Pro/E Formatierung angewendet"))
        Assert.That(ColorAt(f, 0, 6), [Is].EqualTo(Color.IndianRed.ToArgb()))
        Assert.That(ColorAt(f, 8, 1), [Is].EqualTo(Color.DarkGreen.ToArgb()))
        Assert.That(ColorAt(f, 10, 8), [Is].EqualTo(Color.DarkCyan.ToArgb()))
        Assert.That(ColorAt(f, 27, 3), [Is].EqualTo(Color.DeepPink.ToArgb()))
    End Sub

    <Test> Sub J17_UnformatRemovesColouring()
        Dim f = Start()
        f.RichTextBox1.Text = "mapkey a" & vbLf & "b"
        f.cmdProE.PerformClick()
        ' cmdRefresh is expected to return every character to ForeColor and to rejoin the lines
        ' with CRLF, though they were set with LF.
        f.cmdRefresh.PerformClick()
        Assert.That(ColorAt(f, 0, 6), [Is].EqualTo(f.RichTextBox1.ForeColor.ToArgb()))
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("mapkey a" & vbCrLf & "b"))
    End Sub

    <Test> Sub J18_InfoWindow()
        Start().cmdInfo.PerformClick()
        Assert.That(Application.OpenForms.Cast(Of Form).Any(Function(w) TypeOf w Is Form2 AndAlso w.Visible AndAlso w.Text = "Info"))
    End Sub

    <Test> Sub J19_CopyAndPasteWithoutFormatting()
        Dim f = Start()
        f.Activate()
        f.RichTextBox1.Focus()
        f.RichTextBox1.Text = "abc"
        f.RichTextBox1.Select(0, 3)
        f.RichTextBox1.SelectionColor = Color.Red
        f.CopyToolStripMenuItem.PerformClick()
        f.RichTextBox1.Select(3, 0)
        f.PasteToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Lines(0), [Is].EqualTo("abcabc"))
        ' All six characters, including the three made red before copying, are expected in
        ' ForeColor after the paste.
        Assert.That(ColorAt(f, 0, 6), [Is].EqualTo(f.RichTextBox1.ForeColor.ToArgb()))
    End Sub

    <Test> Sub J20_DeleteTheCaretLine()
        Dim f = Start()
        f.RichTextBox1.Text = "a" & vbLf & "b" & vbLf & "c"
        ' In a LF b LF c, index 3 is the LF closing line "b", so the caret sits on that line,
        ' which is removed.
        f.RichTextBox1.Select(3, 0)
        f.ClearToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Lines, [Is].EqualTo({"a", "c"}))
    End Sub

    <Test> Sub J21_DeleteDuplicateLines()
        Dim f = Start()
        f.RichTextBox1.Text = "a" & vbLf & "b" & vbLf & "a" & vbLf & "c"
        f.DoppelteZeilenLöschenToolStripMenuItem1.PerformClick()
        Assert.That(f.RichTextBox1.Lines, [Is].EqualTo({"a", "b", "c"}))
    End Sub

    <Test> Sub J22_SelectAllUpperAndLowerCase()
        Dim f = Start()
        f.RichTextBox1.Text = "Ab"
        f.AllesMarkierenToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.SelectedText, [Is].EqualTo("Ab"))
        f.GROSSToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("AB"))
        f.KLEINToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("ab"))
    End Sub

    <Test> Sub J23_UndoAndRedo()
        Dim f = Start()
        f.RichTextBox1.Text = "x"
        f.RichTextBox1.Select(1, 0)
        ' Assigning SelectedText is a single undoable edit from "x" to "xy"; Undo and Redo move
        ' between those states.
        f.RichTextBox1.SelectedText = "y"
        f.UndoToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("x"))
        f.RedoToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("xy"))
    End Sub

    <Test> Sub J24_OptionsPanel()
        Dim f = Start()
        ' Each pair is a scheme button and the BackColor it must set; because every scheme button
        ' also closes the panel, the menu item reopens it on each pass.
        For Each scheme In {Tuple.Create(f.cmdBlau, Color.DarkBlue), Tuple.Create(f.cmdWeiss, Color.White), Tuple.Create(f.cmdBlack, Color.Black)}
            f.OptionenToolStripMenuItem1.PerformClick()
            Assert.That(f.GroupOptionen.Visible)
            scheme.Item1.PerformClick()
            Assert.That(f.RichTextBox1.BackColor, [Is].EqualTo(scheme.Item2))
            Assert.That(f.GroupOptionen.Visible, [Is].False)
        Next
        f.OptionenToolStripMenuItem1.PerformClick()
        f.CheckURL.Checked = True
        f.RichTextBox1.Text = "www.example.org"
        Assert.That(f.RichTextBox1.DetectUrls)
        Dim help As String = Nothing
        ' The timer records the type name of the form that is active while help is up, then
        ' accepts it so the click can return.
        WhenShown(Sub()
                      help = Form.ActiveForm.GetType().Name
                      Form.ActiveForm.AcceptButton.PerformClick()
                  End Sub)
        f.ErklHelp.PerformClick()
        Assert.That(help, [Is].EqualTo("MessageBoxForm"))
        f.cmdOptExit.PerformClick()
        Assert.That(f.GroupOptionen.Visible, [Is].False)
    End Sub

    <Test> Sub J25_ErklaerbaerExplainsTheClickedWord()
        IO.File.WriteAllText(Erklaer, "eins" & vbCrLf & "mapkey: Tastenkürzel" & vbCrLf & "zwei" & vbCrLf)
        Dim f = Start()
        f.CheckErklaer.Checked = True
        f.RichTextBox1.Text = "x mapkey y"
        ' Index 4 lies inside "mapkey" (characters 2 to 7); a move and then a press are raised
        ' there, as a real click would bring.
        Mouse(f, "OnMouseMove", 4)
        Mouse(f, "OnMouseDown", 4)
        Assert.That(f.txtErklaer.Visible)
        Assert.That(f.txtWord.Text, [Is].EqualTo("mapkey"))
        Assert.That(f.txtErklaer.Text, Does.StartWith("mapkey: Tastenkürzel" & vbCrLf & "zwei" & vbCrLf))
        f.ErklaerExit.PerformClick()
        Assert.That(f.txtErklaer.Visible Or f.ErklaerExit.Visible Or f.txtWord.Visible, [Is].False)
    End Sub

    <Test> Sub J26_StatusBarShowsCaretAndWordUnderPointer()
        Dim f = Start()
        f.RichTextBox1.Text = "ab" & vbLf & "cd efg"
        f.RichTextBox1.Select(4, 0)
        Mouse(f, "OnMouseMove", 7)
        Mouse(f, "OnMouseDown", 4)
        ' The caret at index 4 is one character into the second line, so line and column, counted
        ' from 1, read 2 and 2; index 7 is inside "efg".
        Assert.That(f.Zeilennummer.Text, [Is].EqualTo("Zeile: 2"))
        Assert.That(f.Spaltennummer.Text, [Is].EqualTo("Spalte: 2"))
        Assert.That(f.lblStatus.Text, [Is].EqualTo("efg"))
    End Sub

    <Test> Sub J27_TextBoxFollowsTheWindowSize()
        Dim f = Start()
        f.Size = New Size(600, 400)
        Application.DoEvents()
        ' The box is expected to keep 30 pixels to the right edge, and 40 plus the status strip
        ' height below it.
        Assert.That(f.RichTextBox1.Width, [Is].EqualTo(f.Width - f.RichTextBox1.Left - 30))
        Assert.That(f.RichTextBox1.Height, [Is].EqualTo(f.Height - f.RichTextBox1.Top - f.StatusStrip1.Height - 40))
    End Sub
End Class
