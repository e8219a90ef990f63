''' <summary>
''' Implements a plain-text editor around RichTextBox1, where menu and button handlers rewrite its
''' whole text (replace, case change, sort, drop blank or duplicate lines, filter lines containing
''' txtMarking) or color matches inside it. Several line-based commands share one round trip: the
''' text is written to eddi.tmp in the startup folder through file number 1, read back line by line
''' into ListBox1 or a List, edited, and joined again with CRLF. Because each result is assigned
''' through Text, all color and underline formatting is lost. Such only marks matching ListBox1 rows
''' as selected, and its callers read that selection afterwards. MouseMove keeps the word under the
''' pointer in lblStatus, and MouseDown looks that word up in config_opts.txt. Load restores five
''' options with GetSetting under "MiroLin"/"Optionen", and Closing saves the same five keys.
''' </summary>
Public Class Form1
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' SendWait sends Ctrl+C to whichever control has focus and waits until it has been
        ' processed, so the copy happens before the handler returns.
        SendKeys.SendWait("^c")
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        ' The paste has to be finished before Unformat rebuilds Text from plain lines, which
        ' strips any formatting the pasted content brought in.
        SendKeys.SendWait("^v")
        Unformat()
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click

        ' Only s is used; Start receives the column from the helper but is overwritten with a
        ' character index below.
        Dim s As Integer, Start As Integer, Stop_Renamed As Integer

        GetLineAndColumnFromRTFBoxText(Me.RichTextBox1, s, Start)

        Dim line As Integer
        ' The helper returns a 1-based line, and GetFirstCharIndexFromLine expects a 0-based one.
        line = s - 1

        With Me.RichTextBox1
            Start = .GetFirstCharIndexFromLine(line)
            ' A negative index means the line does not exist, so there is nothing to delete.
            If Start < 0 Then _
            Exit Sub

            ' The range runs up to the first character of the next line, so the line break goes
            ' too and the line disappears completely. On the last line there is no next line (-1),
            ' so the range ends at TextLength. Example: in "ab\ncd" with the caret in "cd", s=2,
            ' line=1, Start=3, Stop=5, which leaves "ab\n".
            Stop_Renamed = .GetFirstCharIndexFromLine(line + 1)
            If Stop_Renamed = -1 Then _
            Stop_Renamed = .TextLength

            .SelectionStart = Start
            .SelectionLength = Stop_Renamed - Start

            .SelectedText = ""
        End With

    End Sub

    Private Sub RichTextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseDown

        Dim s As Integer, Start As Integer

        GetLineAndColumnFromRTFBoxText(Me.RichTextBox1, s, Start)
        ' Both values are 1-based and come from the caret position, not from the mouse
        ' coordinates.
        Zeilennummer.Text = "Zeile: " & s
        Spaltennummer.Text = "Spalte: " & Start
        GroupMark.Visible = False
        GroupOptionen.Visible = False
        ' lblStatus holds the word the MouseMove handler last found under the pointer, so the
        ' lookup term is the word that was clicked on.
        txtWord.Text = lblStatus.Text

        ' The lookup panel is hidden first, and ErklaerSuch shows it again only if it finds a
        ' match.
        txtErklaer.Visible = False
        ErklaerExit.Visible = False
        txtWord.Visible = False
        Dim Datei As String
        Datei = System.AppDomain.CurrentDomain.BaseDirectory

        ' The lookup runs only when the option is checked, a word is present, and config_opts.txt
        ' sits in the application base directory.
        If CheckErklaer.Checked = True And txtWord.Text <> "" Then
            If System.IO.File.Exists(Datei & "config_opts.txt") Then
                ErklaerSuch()
            Else
                'tue nix
            End If
        End If

    End Sub

    Sub ErklaerSuch()
        Dim pfad As String
        pfad = System.AppDomain.CurrentDomain.BaseDirectory

        Dim fs1 As New System.IO.FileStream(pfad & "config_opts.txt", IO.FileMode.Open, IO.FileAccess.Read)
        Dim reader As New System.IO.StreamReader(fs1, System.Text.Encoding.Default)
        While Not reader.EndOfStream
            Dim line As String
            line = reader.ReadLine()
            If line.Contains(txtWord.Text) Then
                txtErklaer.Visible = True
                ErklaerExit.Visible = True
                txtWord.Visible = True
                txtErklaer.Text = line & vbCrLf & reader.ReadLine & vbCrLf & reader.ReadLine & vbCrLf & reader.ReadLine & vbCrLf & reader.ReadLine & vbCrLf & reader.ReadLine & vbCrLf & reader.ReadLine
                Exit While
            End If
        End While
        ' Closing the reader also closes fs1.
        reader.Close()
    End Sub

    ''' <summary>
    ''' Line is the 0-based line of SelectionStart plus one. Column is the caret's offset from the
    ''' first character of its line plus one. Example: in "ab\ncd" with the caret at index 4, Line=2
    ''' and Column=4-3+1=2.
    ''' </summary>
    Private Sub GetLineAndColumnFromRTFBoxText(ByVal rtf As System.Windows.Forms.RichTextBox, ByRef Line As Integer, ByRef Column As Integer)
        With rtf
            Dim indexPosOnText As Integer
            indexPosOnText = .SelectionStart
            Line = .GetLineFromCharIndex(indexPosOnText) + 1
            Column = indexPosOnText - .GetFirstCharIndexOfCurrentLine + 1

        End With
    End Sub
    Private Sub AlleLeerzeilenLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleLeerzeilenLöschenToolStripMenuItem.Click

        Dim builder As New System.Text.StringBuilder()
        ' Lines that are empty or contain only whitespace are dropped. AppendLine adds a line
        ' break after each kept line, so "a", "  ", "b" becomes "a\r\nb\r\n", and text that is
        ' entirely blank becomes empty.
        For Each line As String In Me.RichTextBox1.Lines
            If line.Trim().Length > 0 Then
                builder.AppendLine(line)
            End If
        Next
        Me.RichTextBox1.Text = builder.ToString()

    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click

        SaveFileDialog1.Filter = "txt(*.txt)| *.txt"
        ' With And, both conditions are evaluated, but ShowDialog still runs only once. A
        ' cancelled dialog fails the DialogResult test.
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK And Not SaveFileDialog1.FileName = "" Then
            ' Output mode creates or truncates the file. File number 1 is shared with the
            ' temp-file routines, and each of them closes it straight after writing, so the number
            ' is free again.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
            PrintLine(1, RichTextBox1.Text)
            FileClose(1)
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.RichTextBox1.Text = "_"
        RichTextBox1.Text = ""

        Dim fName As String
        ' Command holds the raw command-line argument. Mid drops its first and last character,
        ' expecting a quoted path: "x.txt" with quotes (7 chars) gives Mid(…,2,5) = x.txt. The
        ' length test keeps the Mid length at 1 or more.
        If Command.Length > 2 Then
            fName = Mid(Command, 2, Len(Command) - 2)
            RichTextBox1.Text = System.IO.File.ReadAllText(fName, System.Text.Encoding.Default)

        End If

        ' GetSetting returns strings, which are converted back to Boolean for Checked. Closing
        ' stores them with CStr as "True"/"False", so the values round-trip.
        CheckErklaer.Checked = GetSetting("MiroLin", "Optionen", "CheckErklaer.Checked", True)
        CheckURL.Checked = GetSetting("MiroLin", "Optionen", "CheckURL.Checked", False)
        txtMarking.Text = GetSetting("MiroLin", "Optionen", "txtMarking.Text", "Suchtext")
        txtReplace.Text = GetSetting("MiroLin", "Optionen", "txtReplace.Text", "Ersetztext")
        ' lblStartVerz holds the folder the open dialog last used.
        lblStartVerz.Text = GetSetting("MiroLin", "Optionen", "lblStartVerz.Text", Application.StartupPath)

    End Sub
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' These five keys must match the ones read in Form1_Load. A key saved here but not read
        ' there is never restored.
        SaveSetting("MiroLin", "Optionen", "CheckErklaer.Checked", CStr(CheckErklaer.Checked))
        SaveSetting("MiroLin", "Optionen", "CheckURL.Checked", CStr(CheckURL.Checked))
        SaveSetting("MiroLin", "Optionen", "txtMarking.Text", txtMarking.Text)
        SaveSetting("MiroLin", "Optionen", "txtReplace.Text", txtReplace.Text)
        SaveSetting("MiroLin", "Optionen", "lblStartVerz.Text", lblStartVerz.Text)
    End Sub
    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        lblHeight.Text = Me.Size.Width
        lblWidth.Text = Me.Size.Height

        ' RichTextBox1 fills the form from its own position, leaving 30 px on the right and the
        ' status strip plus 40 px at the bottom. Example: a form 800 px wide with the box at X=10
        ' gives a width of 760.
        RichTextBox1.Width = Me.Size.Width - RichTextBox1.Location.X - 30
        RichTextBox1.Height = Me.Size.Height - RichTextBox1.Location.Y - StatusStrip1.Height - 40
    End Sub
    Private Sub cmdMarkNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarkNow.Click
        'mit darstellung
        Dim Suchtext As String = "Hallo"
        Dim start As Integer = 0
        ' Unformat runs first so marks from an earlier search are removed before new ones are
        ' applied.
        Unformat()

        Suchtext = txtMarking.Text

        ' The empty check is needed because IndexOf with an empty string returns start itself, so
        ' start would never advance. IndexOf(string, int) compares culture-sensitively.
        Do While Suchtext <> "" AndAlso RichTextBox1.Text.IndexOf(Suchtext, start) >= 0

            RichTextBox1.SelectionStart = RichTextBox1.Text.IndexOf(Suchtext, start)
            RichTextBox1.SelectionLength = Suchtext.Length
            RichTextBox1.SelectionColor = System.Drawing.Color.Red
            Unterstreichen()
            ' Searching resumes after the match, so matches never overlap. "aa" in "aaaa" is
            ' marked at 0 and 2.
            start = RichTextBox1.Text.IndexOf(Suchtext, start) + Suchtext.Length

        Loop
        GroupMark.Visible = False

    End Sub


    ''' <summary>
    ''' Runs on cmdSearchDelete. Every line containing txtMarking is replaced by an empty line, so
    ''' the line count stays the same. Example: "a1","b","a2" with "a" becomes "","b","".
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchDelete.Click
        ListBox1.Items.Clear()

        Dim fs1 As IO.FileStream
        Dim reader As System.IO.StreamReader
        Dim dateiname As String
        Dim zeile As Integer

        ' Adds a backslash only when the startup path lacks one (as at a drive root), so exactly
        ' one separator precedes the file name.
        If Mid(Application.StartupPath, Len(Application.StartupPath), 1) = "\" Then
            dateiname = Application.StartupPath & "eddi.tmp"
        Else
            dateiname = Application.StartupPath & "\" & "eddi.tmp"
        End If
        ' PrintLine appends a line break after the text, so reading it back always yields at least
        ' one line, even when the text is empty. That is why Items.Item(0) exists when the text is
        ' rebuilt.
        FileOpen(1, dateiname, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        PrintLine(1, RichTextBox1.Text)
        FileClose(1)

        fs1 = New IO.FileStream(dateiname, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        reader = New System.IO.StreamReader(fs1, System.Text.Encoding.Default)
        ' Reading starts at the beginning of the file that was just written, and Peek returns -1
        ' once everything has been read.
        reader.BaseStream.Seek(0, IO.SeekOrigin.Begin)
        Do While reader.Peek() > -1
            ListBox1.Items.Add(reader.ReadLine())
        Loop
        reader.Close()
        fs1.Close()
        'nun sind in listbox1 sämtliche Ziele gemerkt!

        Such()

        For zeile = 0 To ListBox1.Items.Count - 1
            ' The selection set by Such is the only record of which rows matched.
            If ListBox1.GetSelected(zeile) = True Then
                ListBox1.Items.Item(zeile) = ""
            End If
        Next

        'ListBox1 wieder in RichTextBoxeintragen
        RichTextBox1.Clear()
        zeile = 0
        ' The first row is assigned alone so the CRLF separators go only between rows and no extra
        ' line is added at the start.
        RichTextBox1.Text = ListBox1.Items.Item(zeile)
        For zeile = 1 To ListBox1.Items.Count - 1
            RichTextBox1.Text = RichTextBox1.Text + vbCrLf + ListBox1.Items.Item(zeile)
        Next
        ListBox1.Items.Clear()

    End Sub
    ''' <summary>
    ''' Selects each ListBox1 row whose text contains txtMarking (InStr, 1-based) and deselects
    ''' every other row. With an empty txtMarking, InStr returns 1, so every row is selected. The
    ''' selection state is the only output callers use.
    ''' </summary>
    Sub Such()

        Dim i As Integer = 0
        Dim I2 As Integer = 0
        Dim VeCounter As Integer
        Dim Sucheindeutig As String
        VeCounter = ListBox1.Items.Count - 1

        For I2 = 0 To VeCounter
            Sucheindeutig = ListBox1.Items.Item(I2)
            If InStr(1, Sucheindeutig, txtMarking.Text) > 0 Then

                ListBox1.SetSelected(I2, True)
                i = i + 1

            Else
                ListBox1.SetSelected(I2, False)
            End If
        Next I2
    End Sub

    ''' <summary>
    ''' Runs on cmdSearchOnly. It keeps the text of matching lines and empties every other line, so
    ''' line positions are preserved. Example: "a1","b","a2" with "a" becomes "a1","","a2".
    ''' </summary>
    Private Sub cmdSearchDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchOnly.Click

        ListBox1.Items.Clear()


        Dim fs1 As IO.FileStream
        Dim reader As System.IO.StreamReader
        Dim dateiname As String
        Dim zeile As Integer

        If Mid(Application.StartupPath, Len(Application.StartupPath), 1) = "\" Then
            dateiname = Application.StartupPath & "eddi.tmp"
        Else
            dateiname = Application.StartupPath & "\" & "eddi.tmp"
        End If
        FileOpen(1, dateiname, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        PrintLine(1, RichTextBox1.Text)
        FileClose(1)


        fs1 = New IO.FileStream(dateiname, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        reader = New System.IO.StreamReader(fs1, System.Text.Encoding.Default)
        reader.BaseStream.Seek(0, IO.SeekOrigin.Begin)
        Do While reader.Peek() > -1
            ListBox1.Items.Add(reader.ReadLine())
        Loop
        reader.Close()
        fs1.Close()
        'nun sind in listbox1 sämtliche Ziele gemerkt!

        Such()
        For zeile = 0 To ListBox1.Items.Count - 1
            If ListBox1.GetSelected(zeile) = True Then
                ' ListBox2 is empty on entry because every routine that fills it clears it before
                ' returning.
                ListBox2.Items.Add(ListBox1.Items.Item(zeile))
            Else
                ListBox2.Items.Add("")
            End If
        Next

        'ListBox1 wieder in RichTextBoxeintragen
        RichTextBox1.Clear()
        zeile = 0
        RichTextBox1.Text = ListBox2.Items.Item(zeile)
        For zeile = 1 To ListBox2.Items.Count - 1
            RichTextBox1.Text = RichTextBox1.Text + vbCrLf + ListBox2.Items.Item(zeile)
        Next
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()


    End Sub

    ''' <summary>
    ''' String.Replace compares ordinally, so the match is case-sensitive and every occurrence is
    ''' replaced. An empty txtMarking makes Replace throw ArgumentException.
    ''' </summary>
    Private Sub cmdReplaceNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplaceNow.Click
        'ersetzen
        RichTextBox1.Text = RichTextBox1.Text.Replace(txtMarking.Text, txtReplace.Text)

    End Sub

    Private Sub cmdSRExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSRExit.Click
        GroupMark.Visible = False
    End Sub

    Private Sub cmdTABSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTABSearch.Click
        ' Appends a literal tab to the search text so tab characters can be matched. Select puts
        ' focus back into the box so typing continues after it.
        txtMarking.Text = txtMarking.Text & vbTab
        txtMarking.Select()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        txtReplace.Text = txtReplace.Text & vbTab
        txtReplace.Select()
    End Sub

    Private Sub cmdKommaPunkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKommaPunkt.Click
        ' Converts every comma in the whole text, not just the selection, and the Text assignment
        ' drops all formatting.
        RichTextBox1.Text = RichTextBox1.Text.Replace(",", ".")
    End Sub

    Private Sub cmdPunktKomma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPunktKomma.Click
        RichTextBox1.Text = RichTextBox1.Text.Replace(".", ",")
    End Sub
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Undo()
    End Sub

    Private Sub cmdOptExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptExit.Click
        GroupOptionen.Visible = False
    End Sub

    Private Sub cmdBlau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlau.Click
        RichTextBox1.BackColor = System.Drawing.Color.DarkBlue
        RichTextBox1.ForeColor = System.Drawing.Color.Cyan
        GroupOptionen.Visible = False
    End Sub

    Private Sub cmdWeiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeiss.Click
        RichTextBox1.BackColor = System.Drawing.Color.White
        RichTextBox1.ForeColor = System.Drawing.Color.Black
        GroupOptionen.Visible = False
    End Sub

    Private Sub cmdBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlack.Click
        RichTextBox1.BackColor = System.Drawing.Color.Black
        RichTextBox1.ForeColor = System.Drawing.Color.WhiteSmoke
        GroupOptionen.Visible = False
    End Sub

    Private Sub SpeichernToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem3.Click
        SaveFileDialog1.Filter = "txt(*.txt)| *.txt"
        ' Same save as SpeichernToolStripMenuItem_Click, but also reports success in lblStatus.
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK And Not SaveFileDialog1.FileName = "" Then
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
            PrintLine(1, RichTextBox1.Text)
            FileClose(1)
            lblStatus.Text = "Datei wurde gespeichert"
        End If

    End Sub

    Private Sub SpeichernToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem2.Click
        Dim myStream As System.IO.Stream
        Dim openFile1 As New System.Windows.Forms.OpenFileDialog()
        ' The start folder is re-read from the saved settings, not from the label. If that folder
        ' no longer exists, the startup path is used.
        lblStartVerz.Text = GetSetting("MiroLin", "Optionen", "lblStartVerz.Text", Application.StartupPath)
        If System.IO.Directory.Exists(lblStartVerz.Text) Then
            'OK
        Else
            lblStartVerz.Text = Application.StartupPath
        End If
        With openFile1
            .InitialDirectory = lblStartVerz.Text
            .Filter = "txt files (*.txt;*.pro;*.bat)|*.txt;*.pro;*.bat|pro files (*.pro)|*.pro|All files (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' The stream from OpenFile only confirms the file could be opened. The content is
                ' loaded by name with ReadAllText in the ANSI code page, and the stream is closed
                ' afterwards.
                myStream = .OpenFile()
                Dim adresse As String
                adresse = System.IO.Path.GetDirectoryName(.FileName)
                ' The chosen folder goes into lblStartVerz, which Closing persists, so the next
                ' session opens there.
                lblStartVerz.Text = adresse
                Dim dateiname As String
                dateiname = System.IO.Path.GetFileName(.FileName)
                ToolStripStatusLabel1.Text = dateiname


                If Not (myStream Is Nothing) Then
                    ' Hier wird die Datei bearbeitet
                    Me.Text = .FileName
                    RichTextBox1.Text = System.IO.File.ReadAllText(.FileName, System.Text.Encoding.Default)
                    myStream.Close()
                End If
            End If
        End With
    End Sub

    Private Sub EXITToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXITToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' DetectUrls follows CheckURL on each text change, so toggling the option takes effect at
        ' the next edit.
        If CheckURL.Checked = True Then
            RichTextBox1.DetectUrls = True
        End If
        If CheckURL.Checked = False Then
            RichTextBox1.DetectUrls = False
        End If


    End Sub

    Private Sub Richtextbox1_Mouseover(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseMove
        ' The result is kept in lblStatus, where MouseDown picks it up as the lookup word.
        lblStatus.Text = GetWordUnderMouse(RichTextBox1, e.X - 2, e.Y)

    End Sub

    Private Sub cmdUnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnter.Click
        Unterstreichen()

    End Sub

    Sub Unterstreichen()
        ' SelectionFont is Nothing when the selection spans several fonts, and in that case
        ' nothing changes.
        If RichTextBox1.SelectionFont Is Nothing = False Then
            Dim Currfont As System.Drawing.Font = RichTextBox1.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle
            ' A bold selection becomes Regular, and anything else gets Underline as its only
            ' style. The old style is replaced rather than combined, so italic, for example, is
            ' dropped.
            If RichTextBox1.SelectionFont.Bold Then
                newFontStyle = FontStyle.Regular

            Else
                newFontStyle = FontStyle.Underline

            End If
            RichTextBox1.SelectionFont = New Font(Currfont.FontFamily, Currfont.Size, newFontStyle)

        End If

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Unformat()
    End Sub
    ''' <summary>
    ''' Rebuilds Text from its own lines by the temp-file round trip, which removes every color and
    ''' font change while keeping the line content and order. The rows are copied to ListBox2
    ''' whatever Such selects. Refresh repaints the box afterwards.
    ''' </summary>
    Sub Unformat()
        'Rucksetzen der Formatierung
        ListBox1.Items.Clear()

        Dim fs1 As IO.FileStream
        Dim reader As System.IO.StreamReader
        Dim dateiname As String
        Dim zeile As Integer

        If Mid(Application.StartupPath, Len(Application.StartupPath), 1) = "\" Then
            dateiname = Application.StartupPath & "eddi.tmp"
        Else
            dateiname = Application.StartupPath & "\" & "eddi.tmp"
        End If
        FileOpen(1, dateiname, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        PrintLine(1, RichTextBox1.Text)
        FileClose(1)

        fs1 = New IO.FileStream(dateiname, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        reader = New System.IO.StreamReader(fs1, System.Text.Encoding.Default)
        reader.BaseStream.Seek(0, IO.SeekOrigin.Begin)
        Do While reader.Peek() > -1
            ListBox1.Items.Add(reader.ReadLine())
        Loop
        reader.Close()
        fs1.Close()
        'nun sind in listbox1 sämtliche Ziele gemerkt (Reihenfolge gegeben)!

        Such()
        For zeile = 0 To ListBox1.Items.Count - 1
            ListBox2.Items.Add(ListBox1.Items.Item(zeile))
        Next

        'ListBox1 wieder in RichTextBoxeintragen
        RichTextBox1.Clear()
        zeile = 0
        RichTextBox1.Text = ListBox2.Items.Item(zeile)
        For zeile = 1 To ListBox2.Items.Count - 1
            RichTextBox1.Text = RichTextBox1.Text + vbCrLf + ListBox2.Items.Item(zeile)
        Next
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        RichTextBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Keeps the first occurrence of each item in its original order. Example: ["b","a","b"]
    ''' becomes ["b","a"]. For strings, the dictionary's default comparer is case-sensitive.
    ''' </summary>
    Function DeleteDoublicates(Of Type)(ByVal oList As List(Of Type)) As List(Of Type)

        Dim newList As New List(Of Type) 'new list keeps unique items only
        Dim dict As New Dictionary(Of Type, Type) 'dictionary allow only unique keys

        With dict
            For Each tItem As Type In oList
                If Not .ContainsKey(tItem) Then 'we want to add only unique items in the dictionary
                    .Add(tItem, Nothing) 'we don't need value
                    newList.Add(tItem) 'if the key is unique then the item is considered unique too
                End If
            Next
        End With

        Return newList
    End Function

    Private Sub AllesMarkierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllesMarkierenToolStripMenuItem.Click
        RichTextBox1.SelectionStart = 0
        RichTextBox1.SelectionLength = RichTextBox1.TextLength
    End Sub

    ''' <summary>
    ''' Tokens are colored in the order listed, so a later token overrides the color of an earlier
    ''' one where their characters overlap. As in highlighter, only the visible part of the text is
    ''' colored.
    ''' </summary>
    Private Sub cmdProE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProE.Click
        lblStatus.Text = "Pro/E Formatierung angewendet"
        highlighter("mapkey", Color.IndianRed)
        highlighter("\", Color.IndianRed)
        highlighter("!", Color.Cyan)
        highlighter("@PAUSE_FOR_SCREEN_PICK", Color.CornflowerBlue)
        highlighter(";", Color.DarkGreen)
        highlighter("~ Select", Color.DarkCyan)
        highlighter("~ Close", Color.DarkCyan)
        highlighter("~ Command", Color.DarkCyan)
        highlighter("~ Move", Color.DarkCyan)
        highlighter("~ Open", Color.DarkCyan)
        highlighter("~ Activate", Color.DarkCyan)
        highlighter(" yes", Color.Cyan)
        highlighter(" no", Color.DeepPink)
        highlighter("~ Update", Color.DarkCyan)
        highlighter("~ Timer", Color.DarkCyan)
        highlighter("`UI Desktop`", Color.Cyan)
    End Sub
    ''' <summary>
    ''' Colors occurrences of sucheNach that start between the first and last visible characters.
    ''' The bounds come from the characters at the top-left and bottom-right corners of the client
    ''' area. A match starting just before endIndex is colored in full, even where it runs past the
    ''' visible area. Each caller passes a non-empty token; an empty one would leave startIndex
    ''' where it is.
    ''' </summary>
    Sub highlighter(ByVal sucheNach As String, ByVal Farbe As Color)
        Dim startIndex As Integer = 0, endIndex As Integer = 0
        Dim start, endOfVis As Long
        With Me.RichTextBox1

            'Get Start and End Visible chars (NOTE: This depends on Richtextbox Multiline which should only be True)
            start = .GetCharIndexFromPosition(.ClientRectangle.Location)
            Dim Pos = .ClientRectangle.Location
            Pos.Offset(New Point(.ClientRectangle.Width, .ClientRectangle.Height))
            endOfVis = .GetCharIndexFromPosition(Pos)

            startIndex = start
            endIndex = endOfVis

            'Proceed
            Do While Me.RichTextBox1.Text.IndexOf(sucheNach, startIndex) >= 0 AndAlso Me.RichTextBox1.Text.IndexOf(sucheNach, startIndex) <= endIndex

                Me.RichTextBox1.SelectionStart = Me.RichTextBox1.Text.IndexOf(sucheNach, startIndex)
                Me.RichTextBox1.SelectionLength = sucheNach.Length
                Me.RichTextBox1.SelectionColor = Farbe
                ' Searching resumes after the match, as in cmdMarkNow_Click.
                startIndex = Me.RichTextBox1.Text.IndexOf(sucheNach, startIndex) + sucheNach.Length

            Loop

        End With
    End Sub

    Private Sub OptionenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem1.Click
        ' The options and mark panels are kept mutually exclusive, so opening one hides the other.
        GroupOptionen.Top = 60
        GroupOptionen.Visible = True
        GroupOptionen.Left = 120
        GroupOptionen.Visible = True
        GroupMark.Visible = False
    End Sub

    Private Sub GROSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GROSSToolStripMenuItem.Click
        ' ToUpper uses the current culture and rewrites the whole text, dropping formatting.
        RichTextBox1.Text = RichTextBox1.Text.ToUpper
    End Sub

    Private Sub KLEINToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KLEINToolStripMenuItem.Click
        RichTextBox1.Text = RichTextBox1.Text.ToLower
    End Sub

    Private Sub cmdSearch_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        GroupMark.Top = 60
        GroupMark.Left = 150
        ' The mark panel is toggled. When it opens, the current selection is copied into
        ' txtMarking as the search text.
        If GroupMark.Visible = True Then
            GroupMark.Visible = False
        Else
            GroupMark.Visible = True
            txtMarking.Text = RichTextBox1.SelectedText


        End If

        GroupOptionen.Visible = False
    End Sub

    Private Sub cmdDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelAll.Click
        RichTextBox1.Clear()
    End Sub

    Private Sub cmdLeerz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeerz.Click
        Dim builder As New System.Text.StringBuilder()
        For Each line As String In Me.RichTextBox1.Lines
            If line.Trim().Length > 0 Then
                builder.AppendLine(line)
            End If
        Next
        Me.RichTextBox1.Text = builder.ToString()
    End Sub
    Private Sub cmdSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSort.Click
        ' CR and LF are separate separators with None, so every line break produces an entry and a
        ' trailing line break gives an empty entry. Array.Sort compares culture-sensitively and
        ' places empty entries first. Example: "b\na" becomes "a\r\nb\r\n", and sorting that again
        ' puts an empty line at the top.
        Dim Results() As String = RichTextBox1.Text.Split(New String() {vbCr, vbLf}, StringSplitOptions.None)

        Array.Sort(Results)

        RichTextBox1.Text = String.Empty

        For Each s As String In Results
            ' Each entry is followed by CRLF, so the result always ends with a line break.
            RichTextBox1.Text &= s & vbCrLf
        Next
    End Sub

    Private Sub UndoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        RichTextBox1.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub cmdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        Form2.Show()
        GroupMark.Visible = False
    End Sub

    Function GetWordUnderMouse(ByRef Rtf As RichTextBox, ByVal X As Integer, ByVal Y As Integer) As String

        ' Any runtime error is skipped, and the function then returns whatever it had assigned so
        ' far, which is "" unless the final Mid succeeded.
        On Error Resume Next

        Dim i%, s%, e%
        Dim pos As Point
        Dim pStr$, text$

        pos.X = X
        pos.Y = Y

        GetWordUnderMouse = ""

        With Rtf
            s = Len(.Text)
            text = .Text

            ' When the hit is the first character (i=0), the outer If is skipped and the result
            ' stays "".
            i = .GetCharIndexFromPosition(pos)

            ' GetCharIndexFromPosition is 0-based and Mid is 1-based, so the backward scan starts
            ' one character left of the hit character and the forward scan on it.
            If i > 0 Then

                For e = i To 1 Step -1

                    pStr = Mid(text, e, 1)

                    ' Only the If that tests for LF decides s: after an LF the start moves one
                    ' past it, otherwise s stays on the delimiter or on 1, and the final Trim
                    ' removes a leading space. Example: in "ab cd" with the pointer on "d" (i=4),
                    ' the scan stops at e=3 (the space), so s=3. The forward loop reaches e=5=Len,
                    ' so i=6, and Mid(text,3,3)=" cd" trims to "cd".
                    If pStr = " " Or pStr = Chr(10) Or pStr = Chr(13) Or pStr = vbCrLf Or e = 1 Then

                        If pStr = Chr(13) Or pStr = vbCrLf Then
                            s = e + 2
                        Else
                            s = e
                        End If

                        If pStr = vbLf Then
                            s = e + 1
                        Else
                            s = e
                        End If

                        Exit For


                    End If
                Next

                ' The forward scan stops at the next space, CR, LF or the last character. i
                ' becomes one past that point, so i - s is the length to cut.
                For e = i + 1 To Len(text)
                    If Mid(text, e, 1) = " " Or Mid(text, e, 1) = Chr(13) Or Mid(text, e, 1) = Chr(10) Or e = Len(text) Then
                        i = e + 1
                        Exit For
                    End If
                Next
                ' This keeps the length given to Mid from going negative.
                If Not i < s Then
                    GetWordUnderMouse = Mid(text, s, i - s).Trim()
                End If
            End If
        End With
    End Function


    Private Sub ErklaerExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErklaerExit.Click
        txtErklaer.Visible = False
        ErklaerExit.Visible = False
        txtWord.Visible = False
    End Sub

    Private Sub ErklHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErklHelp.Click
        MsgBox("Wenn sich die Datei config_opts.txt im selben Verzeichnis wie das Programm befindet, so wird diese nach dem angeklickten Begriff durchsucht und zeigt die Fundstelle an. In diese Datei kann jeder beliebige Text eingegeben werden, der nützlich erscheint um einen Begriff zu erklären. Fehlt die Datei wird diese Funktion nicht ausgeführt.")

    End Sub

    ''' <summary>
    ''' Uses the same temp-file round trip as Unformat, collects the lines in l, and keeps only the
    ''' first occurrence of each. Repeated blank lines count as duplicates too: "a","","b","","a"
    ''' becomes "a","","b".
    ''' </summary>
    Private Sub DoppelteZeilenLöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoppelteZeilenLöschenToolStripMenuItem1.Click
        Dim fs1 As IO.FileStream
        Dim reader As System.IO.StreamReader
        Dim dateiname As String
        Dim zeile As Integer
        Dim l As New List(Of String)

        l.Clear()

        If Mid(Application.StartupPath, Len(Application.StartupPath), 1) = "\" Then
            dateiname = Application.StartupPath & "eddi.tmp"
        Else
            dateiname = Application.StartupPath & "\" & "eddi.tmp"
        End If
        FileOpen(1, dateiname, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        PrintLine(1, RichTextBox1.Text)
        FileClose(1)


        fs1 = New IO.FileStream(dateiname, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        reader = New System.IO.StreamReader(fs1, System.Text.Encoding.Default)
        reader.BaseStream.Seek(0, IO.SeekOrigin.Begin)
        Do While reader.Peek() > -1
            l.Add(reader.ReadLine())
        Loop
        reader.Close()
        fs1.Close()

        l = Me.DeleteDoublicates(Of String)(l)
        RichTextBox1.Clear()
        zeile = 0
        ' l always holds at least one entry because PrintLine wrote a trailing line break, so l(0)
        ' exists even for empty text.
        RichTextBox1.Text = l(zeile)
        For zeile = 1 To l.Count - 1
            RichTextBox1.Text = RichTextBox1.Text & vbCrLf & l(zeile)
        Next

        RichTextBox1.Refresh()

    End Sub

End Class
