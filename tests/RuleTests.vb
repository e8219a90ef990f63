''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
<TestFixture>
Public Class RuleTests
    Private ReadOnly Erklaer As String = AppDomain.CurrentDomain.BaseDirectory & "config_opts.txt"

    <TearDown> Sub Done()
        CloseAll()
        IO.File.Delete(Erklaer)
    End Sub

    ''' <summary>
    ''' "abc" and "xb" contain "b" and are selected, while "q" is not; an empty term occurs in every
    ''' string, so all three get selected.
    ''' </summary>
    <Test> Sub Such_SelectsLinesHoldingTheTermAnywhere_AndEveryLineForAnEmptyTerm()
        Dim f = Start()
        f.ListBox1.Items.AddRange({"abc", "xb", "q"})
        f.txtMarking.Text = "b"
        f.Such()
        Assert.That({f.ListBox1.GetSelected(0), f.ListBox1.GetSelected(1), f.ListBox1.GetSelected(2)}, [Is].EqualTo({True, True, False}))
        f.txtMarking.Text = ""
        f.Such()
        Assert.That(f.ListBox1.SelectedIndices.Count, [Is].EqualTo(3))
    End Sub

    ''' <summary>
    ''' In "b aaa b" the b's sit at 0 and 6 and the a's at 2 to 4; the second mark must clear the
    ''' red b's and colour "aa" at 2, and the overlapping match at 3 leaves index 4 plain.
    ''' </summary>
    <Test> Sub Mark_ClearsEarlierMarks_AndSkipsOverlaps()
        Dim f = Start()
        f.RichTextBox1.Text = "b aaa b"
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = "b"
        f.cmdMarkNow.PerformClick()
        f.cmdSearch.PerformClick()
        f.txtMarking.Text = "aa"
        f.cmdMarkNow.PerformClick()
        Assert.That(ColorAt(f, 0, 1), [Is].Not.EqualTo(Color.Red.ToArgb()))
        Assert.That(ColorAt(f, 2, 2), [Is].EqualTo(Color.Red.ToArgb()))
        Assert.That(ColorAt(f, 4, 1), [Is].Not.EqualTo(Color.Red.ToArgb()))
    End Sub

    <Test> Sub Sort_SplitsCrAndLfApart()
        Dim f = Start()
        f.RichTextBox1.Text = "b" & vbCrLf & "a"
        f.cmdSort.PerformClick()
        ' The CRLF between b and a is expected to yield an extra empty line, which sorts first.
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo(vbCrLf & "a" & vbCrLf & "b" & vbCrLf))
    End Sub

    <Test> Sub DeleteDoublicates_KeepsTheFirstEmptyLine()
        ' The second empty string is dropped just like the second "a", and the first of each keeps
        ' its place.
        Dim result = Start().DeleteDoublicates(Of String)(New List(Of String) From {"a", "", "b", "", "a"})
        Assert.That(result, [Is].EqualTo({"a", "", "b"}))
    End Sub

    <Test> Sub DeleteCaretLine_OnTheLastLine()
        Dim f = Start()
        f.RichTextBox1.Text = "a" & vbLf & "b"
        ' Index 3 is the end of a LF b, so the caret is on the last line; that line is emptied and
        ' the LF before it stays.
        f.RichTextBox1.Select(3, 0)
        f.ClearToolStripMenuItem.PerformClick()
        Assert.That(f.RichTextBox1.Text, [Is].EqualTo("a" & vbLf))
    End Sub

    <Test> Sub Underline_TurnsABoldSelectionRegular()
        Dim f = Start()
        f.RichTextBox1.Text = "fett"
        f.RichTextBox1.SelectAll()
        f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font, FontStyle.Bold)
        f.cmdUnter.PerformClick()
        Assert.That(f.RichTextBox1.SelectionFont.Style, [Is].EqualTo(FontStyle.Regular))
    End Sub

    <Test> Sub SearchPanel_EmptySelectionClearsTheTerm_AndSecondClickCloses()
        Dim f = Start()
        f.txtMarking.Text = "alt"
        f.RichTextBox1.Select(0, 0)
        ' With nothing selected the old term is cleared, not kept, and a second click on the same
        ' button closes the panel.
        f.cmdSearch.PerformClick()
        Assert.That(f.txtMarking.Text, [Is].Empty)
        f.cmdSearch.PerformClick()
        Assert.That(f.GroupMark.Visible, [Is].False)
    End Sub

    <Test> Sub Open_FallsBackToTheProgramFolderWhenTheStartFolderIsGone()
        SaveSetting("MiroLin", "Optionen", "lblStartVerz.Text", "/nicht/vorhanden")
        Dim f = Start()
        WhenShown(Sub() Form.ActiveForm.CancelButton.PerformClick())
        f.SpeichernToolStripMenuItem2.PerformClick()
        Assert.That(f.lblStartVerz.Text, [Is].EqualTo(Application.StartupPath))
    End Sub

    <Test> Sub ErklaerSuch_MatchNearTheEndShowsFewerLines()
        IO.File.WriteAllText(Erklaer, "a" & vbCrLf & "ziel" & vbCrLf & "b" & vbCrLf)
        Dim f = Start()
        f.txtWord.Text = "ziel"
        f.ErklaerSuch()
        ' "ziel" is the second of three lines, so only "b" follows; Space(5) with each space
        ' replaced gives the five CRLFs expected in place of missing lines.
        Assert.That(f.txtErklaer.Text, [Is].EqualTo("ziel" & vbCrLf & "b" & Replace(Space(5), " ", vbCrLf)))
    End Sub

    <Test> Sub Erklaerbaer_ShowsNothingWhenOffOrFileMissing()
        IO.File.WriteAllText(Erklaer, "mapkey" & vbCrLf)
        Dim f = Start()
        f.RichTextBox1.Text = "mapkey"
        f.CheckErklaer.Checked = False
        Mouse(f, "OnMouseMove", 2)
        Mouse(f, "OnMouseDown", 2)
        Assert.That(f.txtErklaer.Visible, [Is].False)
        f.CheckErklaer.Checked = True
        IO.File.Delete(Erklaer)
        Mouse(f, "OnMouseDown", 2)
        Assert.That(f.txtErklaer.Visible, [Is].False)
    End Sub

    <Test> Sub GetWordUnderMouse_AtALineStartAndEnd_AndAtTheFirstCharacter()
        Dim f = Start()
        f.RichTextBox1.Text = "ab" & vbLf & "cd ef"
        Dim p = f.RichTextBox1.GetPositionFromCharIndex(3)
        ' Adding 1 to X and 3 to Y lands inside the character: index 3 is "c", which starts the
        ' second line, and index 1 is "b", which ends the first; both give the whole word.
        Assert.That(f.GetWordUnderMouse(f.RichTextBox1, p.X + 1, p.Y + 3), [Is].EqualTo("cd"))
        p = f.RichTextBox1.GetPositionFromCharIndex(1)
        Assert.That(f.GetWordUnderMouse(f.RichTextBox1, p.X + 1, p.Y + 3), [Is].EqualTo("ab"))
        ' Point (1, 1), near the box's top-left corner, is expected to give an empty string.
        Assert.That(f.GetWordUnderMouse(f.RichTextBox1, 1, 1), [Is].Empty)
    End Sub
End Class
