<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoppelteZeilenLöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleLeerzeilenLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllesMarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GROSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KLEINToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Zeilennummer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Spaltennummer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStartVerz = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupMark = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdTABSearch = New System.Windows.Forms.Button()
        Me.cmdSRExit = New System.Windows.Forms.Button()
        Me.cmdReplaceNow = New System.Windows.Forms.Button()
        Me.txtReplace = New System.Windows.Forms.TextBox()
        Me.cmdSearchOnly = New System.Windows.Forms.Button()
        Me.cmdMarkNow = New System.Windows.Forms.Button()
        Me.cmdSearchDelete = New System.Windows.Forms.Button()
        Me.txtMarking = New System.Windows.Forms.TextBox()
        Me.cmdPunktKomma = New System.Windows.Forms.Button()
        Me.cmdKommaPunkt = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.GroupOptionen = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ErklHelp = New System.Windows.Forms.Button()
        Me.CheckErklaer = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckURL = New System.Windows.Forms.CheckBox()
        Me.cmdBlack = New System.Windows.Forms.Button()
        Me.cmdWeiss = New System.Windows.Forms.Button()
        Me.cmdBlau = New System.Windows.Forms.Button()
        Me.cmdOptExit = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SpeichernToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EXITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdUnter = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdProE = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdDelAll = New System.Windows.Forms.Button()
        Me.cmdLeerz = New System.Windows.Forms.Button()
        Me.cmdSort = New System.Windows.Forms.Button()
        Me.cmdInfo = New System.Windows.Forms.Button()
        Me.txtWord = New System.Windows.Forms.TextBox()
        Me.ErklaerExit = New System.Windows.Forms.Button()
        Me.txtErklaer = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupMark.SuspendLayout()
        Me.GroupOptionen.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.BackColor = System.Drawing.Color.Navy
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 64)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(741, 344)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasteToolStripMenuItem, Me.CopyToolStripMenuItem, Me.ClearToolStripMenuItem, Me.DoppelteZeilenLöschenToolStripMenuItem1, Me.AlleLeerzeilenLöschenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.AllesMarkierenToolStripMenuItem, Me.GROSSToolStripMenuItem, Me.KLEINToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 202)
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ClearToolStripMenuItem.Text = "Zeile löschen"
        '
        'DoppelteZeilenLöschenToolStripMenuItem1
        '
        Me.DoppelteZeilenLöschenToolStripMenuItem1.Name = "DoppelteZeilenLöschenToolStripMenuItem1"
        Me.DoppelteZeilenLöschenToolStripMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.DoppelteZeilenLöschenToolStripMenuItem1.Text = "doppelte Zeilen löschen"
        '
        'AlleLeerzeilenLöschenToolStripMenuItem
        '
        Me.AlleLeerzeilenLöschenToolStripMenuItem.Name = "AlleLeerzeilenLöschenToolStripMenuItem"
        Me.AlleLeerzeilenLöschenToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AlleLeerzeilenLöschenToolStripMenuItem.Text = "Leerzeilen löschen"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'AllesMarkierenToolStripMenuItem
        '
        Me.AllesMarkierenToolStripMenuItem.Name = "AllesMarkierenToolStripMenuItem"
        Me.AllesMarkierenToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AllesMarkierenToolStripMenuItem.Text = "alles markieren"
        '
        'GROSSToolStripMenuItem
        '
        Me.GROSSToolStripMenuItem.Name = "GROSSToolStripMenuItem"
        Me.GROSSToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.GROSSToolStripMenuItem.Text = "GROSSBUCHSTABEN"
        '
        'KLEINToolStripMenuItem
        '
        Me.KLEINToolStripMenuItem.Name = "KLEINToolStripMenuItem"
        Me.KLEINToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.KLEINToolStripMenuItem.Text = "kleinbuchstaben"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Zeilennummer, Me.Spaltennummer, Me.lblStartVerz, Me.ToolStripStatusLabel1, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 438)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(769, 28)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "Status"
        '
        'Zeilennummer
        '
        Me.Zeilennummer.BackColor = System.Drawing.SystemColors.Control
        Me.Zeilennummer.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Zeilennummer.Name = "Zeilennummer"
        Me.Zeilennummer.Size = New System.Drawing.Size(36, 23)
        Me.Zeilennummer.Text = "Zeile"
        '
        'Spaltennummer
        '
        Me.Spaltennummer.BackColor = System.Drawing.SystemColors.Control
        Me.Spaltennummer.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Spaltennummer.Name = "Spaltennummer"
        Me.Spaltennummer.Size = New System.Drawing.Size(43, 23)
        Me.Spaltennummer.Text = "Spalte"
        '
        'lblStartVerz
        '
        Me.lblStartVerz.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStartVerz.Name = "lblStartVerz"
        Me.lblStartVerz.Size = New System.Drawing.Size(106, 23)
        Me.lblStartVerz.Text = "Arbeitsverzeichnis"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(64, 23)
        Me.ToolStripStatusLabel1.Text = "Dateiname"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.lblStatus.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(41, 23)
        Me.lblStatus.Text = "Status"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupMark
        '
        Me.GroupMark.Controls.Add(Me.Button1)
        Me.GroupMark.Controls.Add(Me.cmdTABSearch)
        Me.GroupMark.Controls.Add(Me.cmdSRExit)
        Me.GroupMark.Controls.Add(Me.cmdReplaceNow)
        Me.GroupMark.Controls.Add(Me.txtReplace)
        Me.GroupMark.Controls.Add(Me.cmdSearchOnly)
        Me.GroupMark.Controls.Add(Me.cmdMarkNow)
        Me.GroupMark.Controls.Add(Me.cmdSearchDelete)
        Me.GroupMark.Controls.Add(Me.txtMarking)
        Me.GroupMark.Location = New System.Drawing.Point(120, 154)
        Me.GroupMark.Name = "GroupMark"
        Me.GroupMark.Size = New System.Drawing.Size(249, 227)
        Me.GroupMark.TabIndex = 10
        Me.GroupMark.TabStop = False
        Me.GroupMark.Text = "suchen"
        Me.GroupMark.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button1.Location = New System.Drawing.Point(133, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 25)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "TAB"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdTABSearch
        '
        Me.cmdTABSearch.Image = CType(resources.GetObject("cmdTABSearch.Image"), System.Drawing.Image)
        Me.cmdTABSearch.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdTABSearch.Location = New System.Drawing.Point(12, 19)
        Me.cmdTABSearch.Name = "cmdTABSearch"
        Me.cmdTABSearch.Size = New System.Drawing.Size(53, 25)
        Me.cmdTABSearch.TabIndex = 18
        Me.cmdTABSearch.Text = "TAB"
        Me.cmdTABSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTABSearch.UseVisualStyleBackColor = True
        '
        'cmdSRExit
        '
        Me.cmdSRExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSRExit.Image = CType(resources.GetObject("cmdSRExit.Image"), System.Drawing.Image)
        Me.cmdSRExit.Location = New System.Drawing.Point(211, 190)
        Me.cmdSRExit.Name = "cmdSRExit"
        Me.cmdSRExit.Size = New System.Drawing.Size(29, 25)
        Me.cmdSRExit.TabIndex = 17
        Me.cmdSRExit.UseVisualStyleBackColor = False
        '
        'cmdReplaceNow
        '
        Me.cmdReplaceNow.Location = New System.Drawing.Point(133, 75)
        Me.cmdReplaceNow.Name = "cmdReplaceNow"
        Me.cmdReplaceNow.Size = New System.Drawing.Size(107, 46)
        Me.cmdReplaceNow.TabIndex = 14
        Me.cmdReplaceNow.Text = "Ersetzen"
        Me.cmdReplaceNow.UseVisualStyleBackColor = True
        '
        'txtReplace
        '
        Me.txtReplace.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReplace.Location = New System.Drawing.Point(133, 50)
        Me.txtReplace.Name = "txtReplace"
        Me.txtReplace.Size = New System.Drawing.Size(107, 20)
        Me.txtReplace.TabIndex = 15
        Me.txtReplace.Text = "Ersatztext"
        '
        'cmdSearchOnly
        '
        Me.cmdSearchOnly.Location = New System.Drawing.Point(12, 157)
        Me.cmdSearchOnly.Name = "cmdSearchOnly"
        Me.cmdSearchOnly.Size = New System.Drawing.Size(228, 24)
        Me.cmdSearchOnly.TabIndex = 13
        Me.cmdSearchOnly.Text = "nur Zeilen mit Suchtext behalten"
        Me.cmdSearchOnly.UseVisualStyleBackColor = True
        '
        'cmdMarkNow
        '
        Me.cmdMarkNow.Location = New System.Drawing.Point(12, 75)
        Me.cmdMarkNow.Name = "cmdMarkNow"
        Me.cmdMarkNow.Size = New System.Drawing.Size(112, 46)
        Me.cmdMarkNow.TabIndex = 8
        Me.cmdMarkNow.Text = "Suchen"
        Me.cmdMarkNow.UseVisualStyleBackColor = True
        '
        'cmdSearchDelete
        '
        Me.cmdSearchDelete.Location = New System.Drawing.Point(12, 127)
        Me.cmdSearchDelete.Name = "cmdSearchDelete"
        Me.cmdSearchDelete.Size = New System.Drawing.Size(228, 24)
        Me.cmdSearchDelete.TabIndex = 12
        Me.cmdSearchDelete.Text = "Zeilen mit Suchtext  löschen"
        Me.cmdSearchDelete.UseVisualStyleBackColor = True
        '
        'txtMarking
        '
        Me.txtMarking.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarking.Location = New System.Drawing.Point(12, 50)
        Me.txtMarking.Name = "txtMarking"
        Me.txtMarking.Size = New System.Drawing.Size(112, 20)
        Me.txtMarking.TabIndex = 9
        Me.txtMarking.Text = "der"
        '
        'cmdPunktKomma
        '
        Me.cmdPunktKomma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPunktKomma.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPunktKomma.Image = CType(resources.GetObject("cmdPunktKomma.Image"), System.Drawing.Image)
        Me.cmdPunktKomma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPunktKomma.Location = New System.Drawing.Point(366, 30)
        Me.cmdPunktKomma.Name = "cmdPunktKomma"
        Me.cmdPunktKomma.Size = New System.Drawing.Size(48, 28)
        Me.cmdPunktKomma.TabIndex = 21
        Me.cmdPunktKomma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdPunktKomma.UseVisualStyleBackColor = True
        '
        'cmdKommaPunkt
        '
        Me.cmdKommaPunkt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdKommaPunkt.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKommaPunkt.Image = CType(resources.GetObject("cmdKommaPunkt.Image"), System.Drawing.Image)
        Me.cmdKommaPunkt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdKommaPunkt.Location = New System.Drawing.Point(311, 30)
        Me.cmdKommaPunkt.Name = "cmdKommaPunkt"
        Me.cmdKommaPunkt.Size = New System.Drawing.Size(49, 28)
        Me.cmdKommaPunkt.TabIndex = 20
        Me.cmdKommaPunkt.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdKommaPunkt.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 72)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(82, 95)
        Me.ListBox1.TabIndex = 11
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(120, 72)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox2.Size = New System.Drawing.Size(78, 95)
        Me.ListBox2.TabIndex = 12
        Me.ListBox2.Visible = False
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(92, 314)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(38, 13)
        Me.lblHeight.TabIndex = 13
        Me.lblHeight.Text = "Height"
        Me.lblHeight.Visible = False
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(141, 314)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(35, 13)
        Me.lblWidth.TabIndex = 14
        Me.lblWidth.Text = "Width"
        Me.lblWidth.Visible = False
        '
        'GroupOptionen
        '
        Me.GroupOptionen.BackColor = System.Drawing.SystemColors.Control
        Me.GroupOptionen.Controls.Add(Me.Label1)
        Me.GroupOptionen.Controls.Add(Me.PictureBox2)
        Me.GroupOptionen.Controls.Add(Me.ErklHelp)
        Me.GroupOptionen.Controls.Add(Me.CheckErklaer)
        Me.GroupOptionen.Controls.Add(Me.Label2)
        Me.GroupOptionen.Controls.Add(Me.CheckURL)
        Me.GroupOptionen.Controls.Add(Me.cmdBlack)
        Me.GroupOptionen.Controls.Add(Me.cmdWeiss)
        Me.GroupOptionen.Controls.Add(Me.cmdBlau)
        Me.GroupOptionen.Controls.Add(Me.cmdOptExit)
        Me.GroupOptionen.Location = New System.Drawing.Point(388, 204)
        Me.GroupOptionen.Name = "GroupOptionen"
        Me.GroupOptionen.Size = New System.Drawing.Size(172, 193)
        Me.GroupOptionen.TabIndex = 16
        Me.GroupOptionen.TabStop = False
        Me.GroupOptionen.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.24!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 21)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "'s Editor"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(52, 25)
        Me.PictureBox2.TabIndex = 29
        Me.PictureBox2.TabStop = False
        '
        'ErklHelp
        '
        Me.ErklHelp.Location = New System.Drawing.Point(96, 105)
        Me.ErklHelp.Name = "ErklHelp"
        Me.ErklHelp.Size = New System.Drawing.Size(59, 24)
        Me.ErklHelp.TabIndex = 28
        Me.ErklHelp.Text = "?"
        Me.ErklHelp.UseVisualStyleBackColor = True
        '
        'CheckErklaer
        '
        Me.CheckErklaer.AutoSize = True
        Me.CheckErklaer.Location = New System.Drawing.Point(9, 109)
        Me.CheckErklaer.Name = "CheckErklaer"
        Me.CheckErklaer.Size = New System.Drawing.Size(68, 17)
        Me.CheckErklaer.TabIndex = 27
        Me.CheckErklaer.Text = "Erklärbär"
        Me.CheckErklaer.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Farben:"
        '
        'CheckURL
        '
        Me.CheckURL.AutoSize = True
        Me.CheckURL.Location = New System.Drawing.Point(9, 135)
        Me.CheckURL.Name = "CheckURL"
        Me.CheckURL.Size = New System.Drawing.Size(105, 17)
        Me.CheckURL.TabIndex = 22
        Me.CheckURL.Text = "URL umwandeln"
        Me.CheckURL.UseVisualStyleBackColor = True
        '
        'cmdBlack
        '
        Me.cmdBlack.BackColor = System.Drawing.Color.Black
        Me.cmdBlack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdBlack.Location = New System.Drawing.Point(6, 77)
        Me.cmdBlack.Name = "cmdBlack"
        Me.cmdBlack.Size = New System.Drawing.Size(66, 27)
        Me.cmdBlack.TabIndex = 21
        Me.cmdBlack.Text = "Schwarz"
        Me.cmdBlack.UseVisualStyleBackColor = False
        '
        'cmdWeiss
        '
        Me.cmdWeiss.BackColor = System.Drawing.SystemColors.Window
        Me.cmdWeiss.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWeiss.Location = New System.Drawing.Point(76, 44)
        Me.cmdWeiss.Name = "cmdWeiss"
        Me.cmdWeiss.Size = New System.Drawing.Size(66, 27)
        Me.cmdWeiss.TabIndex = 20
        Me.cmdWeiss.Text = "Weiss"
        Me.cmdWeiss.UseVisualStyleBackColor = False
        '
        'cmdBlau
        '
        Me.cmdBlau.BackColor = System.Drawing.Color.Navy
        Me.cmdBlau.ForeColor = System.Drawing.Color.Cyan
        Me.cmdBlau.Location = New System.Drawing.Point(6, 44)
        Me.cmdBlau.Name = "cmdBlau"
        Me.cmdBlau.Size = New System.Drawing.Size(66, 27)
        Me.cmdBlau.TabIndex = 19
        Me.cmdBlau.Text = "Blau"
        Me.cmdBlau.UseVisualStyleBackColor = False
        '
        'cmdOptExit
        '
        Me.cmdOptExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOptExit.Image = CType(resources.GetObject("cmdOptExit.Image"), System.Drawing.Image)
        Me.cmdOptExit.Location = New System.Drawing.Point(126, 162)
        Me.cmdOptExit.Name = "cmdOptExit"
        Me.cmdOptExit.Size = New System.Drawing.Size(29, 25)
        Me.cmdOptExit.TabIndex = 18
        Me.cmdOptExit.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernToolStripMenuItem1, Me.OptionenToolStripMenuItem1, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(769, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SpeichernToolStripMenuItem1
        '
        Me.SpeichernToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernToolStripMenuItem2, Me.SpeichernToolStripMenuItem3, Me.EXITToolStripMenuItem})
        Me.SpeichernToolStripMenuItem1.Name = "SpeichernToolStripMenuItem1"
        Me.SpeichernToolStripMenuItem1.Size = New System.Drawing.Size(46, 20)
        Me.SpeichernToolStripMenuItem1.Text = "Datei"
        '
        'SpeichernToolStripMenuItem2
        '
        Me.SpeichernToolStripMenuItem2.Image = CType(resources.GetObject("SpeichernToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem2.Name = "SpeichernToolStripMenuItem2"
        Me.SpeichernToolStripMenuItem2.Size = New System.Drawing.Size(126, 22)
        Me.SpeichernToolStripMenuItem2.Text = "Öffnen"
        '
        'SpeichernToolStripMenuItem3
        '
        Me.SpeichernToolStripMenuItem3.Image = CType(resources.GetObject("SpeichernToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem3.Name = "SpeichernToolStripMenuItem3"
        Me.SpeichernToolStripMenuItem3.Size = New System.Drawing.Size(126, 22)
        Me.SpeichernToolStripMenuItem3.Text = "Speichern"
        '
        'EXITToolStripMenuItem
        '
        Me.EXITToolStripMenuItem.Image = CType(resources.GetObject("EXITToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EXITToolStripMenuItem.Name = "EXITToolStripMenuItem"
        Me.EXITToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.EXITToolStripMenuItem.Text = "EXIT"
        '
        'OptionenToolStripMenuItem1
        '
        Me.OptionenToolStripMenuItem1.Name = "OptionenToolStripMenuItem1"
        Me.OptionenToolStripMenuItem1.Size = New System.Drawing.Size(69, 20)
        Me.OptionenToolStripMenuItem1.Text = "Optionen"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'cmdUnter
        '
        Me.cmdUnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.92!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnter.Location = New System.Drawing.Point(420, 30)
        Me.cmdUnter.Name = "cmdUnter"
        Me.cmdUnter.Size = New System.Drawing.Size(48, 28)
        Me.cmdUnter.TabIndex = 19
        Me.cmdUnter.Text = "u"
        Me.cmdUnter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdUnter.UseVisualStyleBackColor = True
        '
        'cmdRefresh
        '
        Me.cmdRefresh.BackColor = System.Drawing.Color.Navy
        Me.cmdRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdRefresh.Location = New System.Drawing.Point(609, 30)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(69, 28)
        Me.cmdRefresh.TabIndex = 20
        Me.cmdRefresh.Text = "unformat"
        Me.cmdRefresh.UseVisualStyleBackColor = False
        '
        'cmdProE
        '
        Me.cmdProE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdProE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProE.Image = CType(resources.GetObject("cmdProE.Image"), System.Drawing.Image)
        Me.cmdProE.Location = New System.Drawing.Point(518, 30)
        Me.cmdProE.Name = "cmdProE"
        Me.cmdProE.Size = New System.Drawing.Size(85, 28)
        Me.cmdProE.TabIndex = 23
        Me.cmdProE.UseVisualStyleBackColor = False
        '
        'cmdSearch
        '
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSearch.Location = New System.Drawing.Point(87, 30)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(69, 28)
        Me.cmdSearch.TabIndex = 24
        Me.cmdSearch.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Replace"
        Me.cmdSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'cmdDelAll
        '
        Me.cmdDelAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelAll.Image = CType(resources.GetObject("cmdDelAll.Image"), System.Drawing.Image)
        Me.cmdDelAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDelAll.Location = New System.Drawing.Point(12, 30)
        Me.cmdDelAll.Name = "cmdDelAll"
        Me.cmdDelAll.Size = New System.Drawing.Size(69, 28)
        Me.cmdDelAll.TabIndex = 25
        Me.cmdDelAll.Text = "Alles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Löschen"
        Me.cmdDelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdDelAll.UseVisualStyleBackColor = True
        '
        'cmdLeerz
        '
        Me.cmdLeerz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLeerz.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeerz.Image = CType(resources.GetObject("cmdLeerz.Image"), System.Drawing.Image)
        Me.cmdLeerz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLeerz.Location = New System.Drawing.Point(236, 30)
        Me.cmdLeerz.Name = "cmdLeerz"
        Me.cmdLeerz.Size = New System.Drawing.Size(69, 28)
        Me.cmdLeerz.TabIndex = 26
        Me.cmdLeerz.Text = "Leerzeilen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen"
        Me.cmdLeerz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdLeerz.UseVisualStyleBackColor = True
        '
        'cmdSort
        '
        Me.cmdSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSort.Image = CType(resources.GetObject("cmdSort.Image"), System.Drawing.Image)
        Me.cmdSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSort.Location = New System.Drawing.Point(162, 30)
        Me.cmdSort.Name = "cmdSort"
        Me.cmdSort.Size = New System.Drawing.Size(69, 28)
        Me.cmdSort.TabIndex = 28
        Me.cmdSort.Text = "sortieren"
        Me.cmdSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSort.UseVisualStyleBackColor = True
        '
        'cmdInfo
        '
        Me.cmdInfo.BackColor = System.Drawing.Color.White
        Me.cmdInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfo.Image = CType(resources.GetObject("cmdInfo.Image"), System.Drawing.Image)
        Me.cmdInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdInfo.Location = New System.Drawing.Point(684, 30)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.Size = New System.Drawing.Size(69, 28)
        Me.cmdInfo.TabIndex = 29
        Me.cmdInfo.Text = "Info"
        Me.cmdInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdInfo.UseVisualStyleBackColor = False
        '
        'txtWord
        '
        Me.txtWord.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtWord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWord.Location = New System.Drawing.Point(492, 65)
        Me.txtWord.Name = "txtWord"
        Me.txtWord.Size = New System.Drawing.Size(211, 20)
        Me.txtWord.TabIndex = 30
        Me.txtWord.Visible = False
        '
        'ErklaerExit
        '
        Me.ErklaerExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ErklaerExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ErklaerExit.Image = CType(resources.GetObject("ErklaerExit.Image"), System.Drawing.Image)
        Me.ErklaerExit.Location = New System.Drawing.Point(457, 64)
        Me.ErklaerExit.Name = "ErklaerExit"
        Me.ErklaerExit.Size = New System.Drawing.Size(29, 22)
        Me.ErklaerExit.TabIndex = 32
        Me.ErklaerExit.UseVisualStyleBackColor = False
        Me.ErklaerExit.Visible = False
        '
        'txtErklaer
        '
        Me.txtErklaer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtErklaer.Font = New System.Drawing.Font("Cambria", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErklaer.Location = New System.Drawing.Point(457, 91)
        Me.txtErklaer.Multiline = True
        Me.txtErklaer.Name = "txtErklaer"
        Me.txtErklaer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtErklaer.Size = New System.Drawing.Size(246, 268)
        Me.txtErklaer.TabIndex = 31
        Me.txtErklaer.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 466)
        Me.Controls.Add(Me.txtWord)
        Me.Controls.Add(Me.txtErklaer)
        Me.Controls.Add(Me.cmdInfo)
        Me.Controls.Add(Me.cmdPunktKomma)
        Me.Controls.Add(Me.cmdDelAll)
        Me.Controls.Add(Me.cmdKommaPunkt)
        Me.Controls.Add(Me.cmdSort)
        Me.Controls.Add(Me.cmdLeerz)
        Me.Controls.Add(Me.GroupMark)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.ErklaerExit)
        Me.Controls.Add(Me.cmdProE)
        Me.Controls.Add(Me.GroupOptionen)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.cmdUnter)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "MiroLin"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupMark.ResumeLayout(False)
        Me.GroupMark.PerformLayout()
        Me.GroupOptionen.ResumeLayout(False)
        Me.GroupOptionen.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Zeilennummer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Spaltennummer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AlleLeerzeilenLöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupMark As System.Windows.Forms.GroupBox
    Friend WithEvents cmdMarkNow As System.Windows.Forms.Button
    Friend WithEvents txtMarking As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdSearchDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSearchOnly As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents cmdReplaceNow As System.Windows.Forms.Button
    Friend WithEvents txtReplace As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdSRExit As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdTABSearch As System.Windows.Forms.Button
    Friend WithEvents lblStartVerz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents cmdPunktKomma As System.Windows.Forms.Button
    Friend WithEvents cmdKommaPunkt As System.Windows.Forms.Button
    Friend WithEvents GroupOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SpeichernToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdOptExit As System.Windows.Forms.Button
    Friend WithEvents cmdBlau As System.Windows.Forms.Button
    Friend WithEvents cmdWeiss As System.Windows.Forms.Button
    Friend WithEvents cmdBlack As System.Windows.Forms.Button
    Friend WithEvents SpeichernToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EXITToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckURL As System.Windows.Forms.CheckBox
    Friend WithEvents cmdUnter As System.Windows.Forms.Button
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents AllesMarkierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdProE As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OptionenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GROSSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KLEINToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdDelAll As System.Windows.Forms.Button
    Friend WithEvents cmdLeerz As System.Windows.Forms.Button
    Friend WithEvents cmdSort As System.Windows.Forms.Button
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdInfo As System.Windows.Forms.Button
    Friend WithEvents txtWord As System.Windows.Forms.TextBox
    Friend WithEvents ErklaerExit As System.Windows.Forms.Button
    Friend WithEvents CheckErklaer As System.Windows.Forms.CheckBox
    Friend WithEvents ErklHelp As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents DoppelteZeilenLöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtErklaer As System.Windows.Forms.TextBox

End Class
