Partial Class PrintFormEdit

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintFormEdit))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.PanelProgressbar = New System.Windows.Forms.Panel()
        Me.ProgressBarReplace = New System.Windows.Forms.ProgressBar()
        Me.TextControlPrintFormEdit = New TXTextControl.TextControl()
        Me.ContextMenuText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KopierenKontextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusschneidenKontextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinfügenKontextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RulerBarVerticalPrintFormEdit = New TXTextControl.RulerBar()
        Me.RulerBarHorizontalPrintFormEdit = New TXTextControl.RulerBar()
        Me.ButtonBarPrintFormEdit = New TXTextControl.ButtonBar()
        Me.StatusBar1 = New TXTextControl.StatusBar()
        Me.ToolStripPrintFormEdit = New System.Windows.Forms.ToolStrip()
        Me.NeuToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ÖffnenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.SpeichernToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SpeichernAsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PDFToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SeiteEinrichtenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AusschneidenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.KopierenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EinfügenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RedoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PageBreakToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SelectAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FindToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReplaceToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.FontDialogToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AbsatzDialogToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabDialogToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NumberDialogToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.EinfügenTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpalteLinksEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpalteRechtsEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeileObenEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeileUntenEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpalteLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeileLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZellenVerbindenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZellenTeilenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleTeilenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleTeilenÜberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleTeilenUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleMarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeileMarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpalteMarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZelleMarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.EigenschaftenTabelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrafikToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.BildEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.EigenschaftenBildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuImage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KopierenBildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusschneidenBildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinfügenBildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EigenschaftenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.PanelProgressbar.SuspendLayout()
        Me.ContextMenuText.SuspendLayout()
        Me.ToolStripPrintFormEdit.SuspendLayout()
        Me.ContextMenuImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.PanelProgressbar)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.TextControlPrintFormEdit)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.RulerBarVerticalPrintFormEdit)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.RulerBarHorizontalPrintFormEdit)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ButtonBarPrintFormEdit)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusBar1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1008, 680)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1008, 705)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStripPrintFormEdit)
        '
        'PanelProgressbar
        '
        Me.PanelProgressbar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelProgressbar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelProgressbar.Controls.Add(Me.ProgressBarReplace)
        Me.PanelProgressbar.Location = New System.Drawing.Point(304, 310)
        Me.PanelProgressbar.Name = "PanelProgressbar"
        Me.PanelProgressbar.Size = New System.Drawing.Size(400, 60)
        Me.PanelProgressbar.TabIndex = 6
        Me.PanelProgressbar.Visible = False
        '
        'ProgressBarReplace
        '
        Me.ProgressBarReplace.Location = New System.Drawing.Point(20, 18)
        Me.ProgressBarReplace.Name = "ProgressBarReplace"
        Me.ProgressBarReplace.Size = New System.Drawing.Size(358, 23)
        Me.ProgressBarReplace.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarReplace.TabIndex = 0
        '
        'TextControlPrintFormEdit
        '
        Me.TextControlPrintFormEdit.ContextMenuStrip = Me.ContextMenuText
        Me.TextControlPrintFormEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControlPrintFormEdit.EditMode = TXTextControl.EditMode.ReadAndSelect
        Me.TextControlPrintFormEdit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextControlPrintFormEdit.Location = New System.Drawing.Point(25, 53)
        Me.TextControlPrintFormEdit.Name = "TextControlPrintFormEdit"
        Me.TextControlPrintFormEdit.Size = New System.Drawing.Size(983, 605)
        Me.TextControlPrintFormEdit.TabIndex = 0
        '
        'ContextMenuText
        '
        Me.ContextMenuText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KopierenKontextToolStripMenuItem, Me.AusschneidenKontextToolStripMenuItem, Me.EinfügenKontextToolStripMenuItem})
        Me.ContextMenuText.Name = "ContextMenuText"
        Me.ContextMenuText.Size = New System.Drawing.Size(145, 70)
        '
        'KopierenKontextToolStripMenuItem
        '
        Me.KopierenKontextToolStripMenuItem.Name = "KopierenKontextToolStripMenuItem"
        Me.KopierenKontextToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.KopierenKontextToolStripMenuItem.Text = "Kopieren"
        '
        'AusschneidenKontextToolStripMenuItem
        '
        Me.AusschneidenKontextToolStripMenuItem.Name = "AusschneidenKontextToolStripMenuItem"
        Me.AusschneidenKontextToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.AusschneidenKontextToolStripMenuItem.Text = "Ausschneiden"
        '
        'EinfügenKontextToolStripMenuItem
        '
        Me.EinfügenKontextToolStripMenuItem.Name = "EinfügenKontextToolStripMenuItem"
        Me.EinfügenKontextToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.EinfügenKontextToolStripMenuItem.Text = "Einfügen"
        '
        'RulerBarVerticalPrintFormEdit
        '
        Me.RulerBarVerticalPrintFormEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBarVerticalPrintFormEdit.Location = New System.Drawing.Point(0, 53)
        Me.RulerBarVerticalPrintFormEdit.Name = "RulerBarVerticalPrintFormEdit"
        Me.RulerBarVerticalPrintFormEdit.Size = New System.Drawing.Size(25, 605)
        Me.RulerBarVerticalPrintFormEdit.TabIndex = 2
        Me.RulerBarVerticalPrintFormEdit.Visible = False
        '
        'RulerBarHorizontalPrintFormEdit
        '
        Me.RulerBarHorizontalPrintFormEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBarHorizontalPrintFormEdit.Location = New System.Drawing.Point(0, 28)
        Me.RulerBarHorizontalPrintFormEdit.Name = "RulerBarHorizontalPrintFormEdit"
        Me.RulerBarHorizontalPrintFormEdit.Size = New System.Drawing.Size(1008, 25)
        Me.RulerBarHorizontalPrintFormEdit.TabIndex = 3
        Me.RulerBarHorizontalPrintFormEdit.Visible = False
        '
        'ButtonBarPrintFormEdit
        '
        Me.ButtonBarPrintFormEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBarPrintFormEdit.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBarPrintFormEdit.Name = "ButtonBarPrintFormEdit"
        Me.ButtonBarPrintFormEdit.Size = New System.Drawing.Size(1008, 28)
        Me.ButtonBarPrintFormEdit.TabIndex = 4
        Me.ButtonBarPrintFormEdit.Visible = False
        '
        'StatusBar1
        '
        Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar1.Location = New System.Drawing.Point(0, 658)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusBar1.TabIndex = 5
        '
        'ToolStripPrintFormEdit
        '
        Me.ToolStripPrintFormEdit.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripPrintFormEdit.Enabled = False
        Me.ToolStripPrintFormEdit.Stretch = True
        Me.ToolStripPrintFormEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripButton, Me.ÖffnenToolStripButton, Me.ToolStripSeparator10, Me.SpeichernToolStripButton, Me.SpeichernAsToolStripButton, Me.PDFToolStripButton, Me.DruckenToolStripButton, Me.SeiteEinrichtenToolStripButton, Me.toolStripSeparator, Me.AusschneidenToolStripButton, Me.KopierenToolStripButton, Me.EinfügenToolStripButton, Me.toolStripSeparator1, Me.UndoToolStripButton, Me.RedoToolStripButton, Me.ToolStripSeparator2, Me.PageBreakToolStripButton, Me.SelectAllToolStripButton, Me.FindToolStripButton, Me.ReplaceToolStripButton, Me.ToolStripSeparator9, Me.FontDialogToolStripButton, Me.AbsatzDialogToolStripButton, Me.TabDialogToolStripButton, Me.NumberDialogToolStripButton, Me.ToolStripSeparator3, Me.TableToolStripDropDownButton, Me.GrafikToolStripDropDownButton})
        Me.ToolStripPrintFormEdit.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPrintFormEdit.Name = "ToolStripPrintFormEdit"
        Me.ToolStripPrintFormEdit.Size = New System.Drawing.Size(1002, 25)
        Me.ToolStripPrintFormEdit.TabIndex = 0
        '
        'NeuToolStripButton
        '
        Me.NeuToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NeuToolStripButton.Enabled = False
        Me.NeuToolStripButton.Name = "NeuToolStripButton"
        Me.NeuToolStripButton.Size = New System.Drawing.Size(29, 22)
        Me.NeuToolStripButton.Text = "Neu"
        Me.NeuToolStripButton.ToolTipText = "Neu"
        '
        'ÖffnenToolStripButton
        '
        Me.ÖffnenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ÖffnenToolStripButton.Enabled = False
        Me.ÖffnenToolStripButton.Name = "ÖffnenToolStripButton"
        Me.ÖffnenToolStripButton.Size = New System.Drawing.Size(50, 22)
        Me.ÖffnenToolStripButton.Text = "Öffnen"
        Me.ÖffnenToolStripButton.ToolTipText = "Öffnen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'SpeichernToolStripButton
        '
        Me.SpeichernToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SpeichernToolStripButton.Enabled = False
        Me.SpeichernToolStripButton.Name = "SpeichernToolStripButton"
        Me.SpeichernToolStripButton.Size = New System.Drawing.Size(71, 22)
        Me.SpeichernToolStripButton.Text = "Speichern"
        Me.SpeichernToolStripButton.ToolTipText = "Speichern"
        '
        'SpeichernAsToolStripButton
        '
        Me.SpeichernAsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SpeichernAsToolStripButton.Name = "SpeichernAsToolStripButton"
        Me.SpeichernAsToolStripButton.Size = New System.Drawing.Size(113, 22)
        Me.SpeichernAsToolStripButton.Text = "Speichern unter"
        Me.SpeichernAsToolStripButton.ToolTipText = "Speichern unter"
        '
        'PDFToolStripButton
        '
        Me.PDFToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PDFToolStripButton.Name = "PDFToolStripButton"
        Me.PDFToolStripButton.Size = New System.Drawing.Size(29, 22)
        Me.PDFToolStripButton.Text = "PDF"
        Me.PDFToolStripButton.ToolTipText = "PDF"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Size = New System.Drawing.Size(57, 22)
        Me.DruckenToolStripButton.Text = "Drucken"
        Me.DruckenToolStripButton.ToolTipText = "Drucken"
        '
        'SeiteEinrichtenToolStripButton
        '
        Me.SeiteEinrichtenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SeiteEinrichtenToolStripButton.Name = "SeiteEinrichtenToolStripButton"
        Me.SeiteEinrichtenToolStripButton.Size = New System.Drawing.Size(120, 22)
        Me.SeiteEinrichtenToolStripButton.Text = "Seite einrichten"
        Me.SeiteEinrichtenToolStripButton.ToolTipText = "Seite einrichten"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'AusschneidenToolStripButton
        '
        Me.AusschneidenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AusschneidenToolStripButton.Name = "AusschneidenToolStripButton"
        Me.AusschneidenToolStripButton.Size = New System.Drawing.Size(92, 22)
        Me.AusschneidenToolStripButton.Text = "Ausschneiden"
        Me.AusschneidenToolStripButton.ToolTipText = "Ausschneiden"
        '
        'KopierenToolStripButton
        '
        Me.KopierenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.KopierenToolStripButton.Name = "KopierenToolStripButton"
        Me.KopierenToolStripButton.Size = New System.Drawing.Size(64, 22)
        Me.KopierenToolStripButton.Text = "Kopieren"
        Me.KopierenToolStripButton.ToolTipText = "Kopieren"
        '
        'EinfügenToolStripButton
        '
        Me.EinfügenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EinfügenToolStripButton.Name = "EinfügenToolStripButton"
        Me.EinfügenToolStripButton.Size = New System.Drawing.Size(64, 22)
        Me.EinfügenToolStripButton.Text = "Einfügen"
        Me.EinfügenToolStripButton.ToolTipText = "Einfügen"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'UndoToolStripButton
        '
        Me.UndoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.UndoToolStripButton.Name = "UndoToolStripButton"
        Me.UndoToolStripButton.Size = New System.Drawing.Size(78, 22)
        Me.UndoToolStripButton.Text = "Rückgängig"
        Me.UndoToolStripButton.ToolTipText = "Rückgängig"
        '
        'RedoToolStripButton
        '
        Me.RedoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RedoToolStripButton.Name = "RedoToolStripButton"
        Me.RedoToolStripButton.Size = New System.Drawing.Size(85, 22)
        Me.RedoToolStripButton.Text = "Wiederholen"
        Me.RedoToolStripButton.ToolTipText = "Wiederholen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'PageBreakToolStripButton
        '
        Me.PageBreakToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PageBreakToolStripButton.Name = "PageBreakToolStripButton"
        Me.PageBreakToolStripButton.Size = New System.Drawing.Size(99, 22)
        Me.PageBreakToolStripButton.Text = "Seitenumbruch"
        Me.PageBreakToolStripButton.ToolTipText = "Seitenumbruch"
        '
        'SelectAllToolStripButton
        '
        Me.SelectAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SelectAllToolStripButton.Name = "SelectAllToolStripButton"
        Me.SelectAllToolStripButton.Size = New System.Drawing.Size(113, 22)
        Me.SelectAllToolStripButton.Text = "Alles markieren"
        Me.SelectAllToolStripButton.ToolTipText = "Alles markieren"
        '
        'FindToolStripButton
        '
        Me.FindToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FindToolStripButton.Name = "FindToolStripButton"
        Me.FindToolStripButton.Size = New System.Drawing.Size(50, 22)
        Me.FindToolStripButton.Text = "Suchen"
        Me.FindToolStripButton.ToolTipText = "Suchen"
        '
        'ReplaceToolStripButton
        '
        Me.ReplaceToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ReplaceToolStripButton.Name = "ReplaceToolStripButton"
        Me.ReplaceToolStripButton.Size = New System.Drawing.Size(64, 22)
        Me.ReplaceToolStripButton.Text = "Ersetzen"
        Me.ReplaceToolStripButton.ToolTipText = "Ersetzen"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'FontDialogToolStripButton
        '
        Me.FontDialogToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FontDialogToolStripButton.Name = "FontDialogToolStripButton"
        Me.FontDialogToolStripButton.Size = New System.Drawing.Size(57, 22)
        Me.FontDialogToolStripButton.Text = "Schrift"
        Me.FontDialogToolStripButton.ToolTipText = "Schrift"
        '
        'AbsatzDialogToolStripButton
        '
        Me.AbsatzDialogToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AbsatzDialogToolStripButton.Name = "AbsatzDialogToolStripButton"
        Me.AbsatzDialogToolStripButton.Size = New System.Drawing.Size(50, 22)
        Me.AbsatzDialogToolStripButton.Text = "Absatz"
        Me.AbsatzDialogToolStripButton.ToolTipText = "Absatz"
        '
        'TabDialogToolStripButton
        '
        Me.TabDialogToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TabDialogToolStripButton.Name = "TabDialogToolStripButton"
        Me.TabDialogToolStripButton.Size = New System.Drawing.Size(85, 22)
        Me.TabDialogToolStripButton.Text = "Tabulatoren"
        Me.TabDialogToolStripButton.ToolTipText = "Tabulatoren"
        '
        'NumberDialogToolStripButton
        '
        Me.NumberDialogToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NumberDialogToolStripButton.Name = "NumberDialogToolStripButton"
        Me.NumberDialogToolStripButton.Size = New System.Drawing.Size(78, 22)
        Me.NumberDialogToolStripButton.Text = "Aufzählung"
        Me.NumberDialogToolStripButton.ToolTipText = "Aufzählung"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TableToolStripDropDownButton
        '
        Me.TableToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinfügenTableToolStripMenuItem, Me.LöschenTableToolStripMenuItem, Me.ToolStripSeparator4, Me.ZellenVerbindenToolStripMenuItem, Me.ZellenTeilenToolStripMenuItem, Me.TabelleTeilenToolStripMenuItem, Me.ToolStripSeparator5, Me.MarkierenToolStripMenuItem, Me.ToolStripSeparator6, Me.EigenschaftenTabelleToolStripMenuItem})
        Me.TableToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TableToolStripDropDownButton.Name = "TableToolStripDropDownButton"
        Me.TableToolStripDropDownButton.Size = New System.Drawing.Size(57, 22)
        Me.TableToolStripDropDownButton.Text = "Tabelle"
        Me.TableToolStripDropDownButton.ToolTipText = "Tabelle"
        '
        'EinfügenTableToolStripMenuItem
        '
        Me.EinfügenTableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelleEinfügenToolStripMenuItem, Me.SpalteLinksEinfügenToolStripMenuItem, Me.SpalteRechtsEinfügenToolStripMenuItem, Me.ZeileObenEinfügenToolStripMenuItem, Me.ZeileUntenEinfügenToolStripMenuItem})
        Me.EinfügenTableToolStripMenuItem.Name = "EinfügenTableToolStripMenuItem"
        Me.EinfügenTableToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EinfügenTableToolStripMenuItem.Text = "Einfügen"
        '
        'TabelleEinfügenToolStripMenuItem
        '
        Me.TabelleEinfügenToolStripMenuItem.Name = "TabelleEinfügenToolStripMenuItem"
        Me.TabelleEinfügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TabelleEinfügenToolStripMenuItem.Text = "Tabelle"
        '
        'SpalteLinksEinfügenToolStripMenuItem
        '
        Me.SpalteLinksEinfügenToolStripMenuItem.Name = "SpalteLinksEinfügenToolStripMenuItem"
        Me.SpalteLinksEinfügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SpalteLinksEinfügenToolStripMenuItem.Text = "Spalte links"
        '
        'SpalteRechtsEinfügenToolStripMenuItem
        '
        Me.SpalteRechtsEinfügenToolStripMenuItem.Name = "SpalteRechtsEinfügenToolStripMenuItem"
        Me.SpalteRechtsEinfügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SpalteRechtsEinfügenToolStripMenuItem.Text = "Spalte rechts"
        '
        'ZeileObenEinfügenToolStripMenuItem
        '
        Me.ZeileObenEinfügenToolStripMenuItem.Name = "ZeileObenEinfügenToolStripMenuItem"
        Me.ZeileObenEinfügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZeileObenEinfügenToolStripMenuItem.Text = "Zeile oberhalb"
        '
        'ZeileUntenEinfügenToolStripMenuItem
        '
        Me.ZeileUntenEinfügenToolStripMenuItem.Name = "ZeileUntenEinfügenToolStripMenuItem"
        Me.ZeileUntenEinfügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZeileUntenEinfügenToolStripMenuItem.Text = "Zeile unterhalb"
        '
        'LöschenTableToolStripMenuItem
        '
        Me.LöschenTableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelleLöschenToolStripMenuItem, Me.SpalteLöschenToolStripMenuItem, Me.ZeileLöschenToolStripMenuItem})
        Me.LöschenTableToolStripMenuItem.Name = "LöschenTableToolStripMenuItem"
        Me.LöschenTableToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LöschenTableToolStripMenuItem.Text = "Löschen"
        '
        'TabelleLöschenToolStripMenuItem
        '
        Me.TabelleLöschenToolStripMenuItem.Name = "TabelleLöschenToolStripMenuItem"
        Me.TabelleLöschenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TabelleLöschenToolStripMenuItem.Text = "Tabelle"
        '
        'SpalteLöschenToolStripMenuItem
        '
        Me.SpalteLöschenToolStripMenuItem.Name = "SpalteLöschenToolStripMenuItem"
        Me.SpalteLöschenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SpalteLöschenToolStripMenuItem.Text = "Spalte"
        '
        'ZeileLöschenToolStripMenuItem
        '
        Me.ZeileLöschenToolStripMenuItem.Name = "ZeileLöschenToolStripMenuItem"
        Me.ZeileLöschenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZeileLöschenToolStripMenuItem.Text = "Zeile"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'ZellenVerbindenToolStripMenuItem
        '
        Me.ZellenVerbindenToolStripMenuItem.Name = "ZellenVerbindenToolStripMenuItem"
        Me.ZellenVerbindenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZellenVerbindenToolStripMenuItem.Text = "Zellen verbinden"
        '
        'ZellenTeilenToolStripMenuItem
        '
        Me.ZellenTeilenToolStripMenuItem.Name = "ZellenTeilenToolStripMenuItem"
        Me.ZellenTeilenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZellenTeilenToolStripMenuItem.Text = "Zellen teilen"
        '
        'TabelleTeilenToolStripMenuItem
        '
        Me.TabelleTeilenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelleTeilenÜberToolStripMenuItem, Me.TabelleTeilenUnterToolStripMenuItem})
        Me.TabelleTeilenToolStripMenuItem.Name = "TabelleTeilenToolStripMenuItem"
        Me.TabelleTeilenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TabelleTeilenToolStripMenuItem.Text = "Tabelle teilen"
        '
        'TabelleTeilenÜberToolStripMenuItem
        '
        Me.TabelleTeilenÜberToolStripMenuItem.Name = "TabelleTeilenÜberToolStripMenuItem"
        Me.TabelleTeilenÜberToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TabelleTeilenÜberToolStripMenuItem.Text = "oberhalb der Zeile"
        '
        'TabelleTeilenUnterToolStripMenuItem
        '
        Me.TabelleTeilenUnterToolStripMenuItem.Name = "TabelleTeilenUnterToolStripMenuItem"
        Me.TabelleTeilenUnterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TabelleTeilenUnterToolStripMenuItem.Text = "unterhalb der Zeile"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(177, 6)
        '
        'MarkierenToolStripMenuItem
        '
        Me.MarkierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelleMarkierenToolStripMenuItem, Me.ZeileMarkierenToolStripMenuItem, Me.SpalteMarkierenToolStripMenuItem, Me.ZelleMarkierenToolStripMenuItem})
        Me.MarkierenToolStripMenuItem.Name = "MarkierenToolStripMenuItem"
        Me.MarkierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MarkierenToolStripMenuItem.Text = "Markieren"
        '
        'TabelleMarkierenToolStripMenuItem
        '
        Me.TabelleMarkierenToolStripMenuItem.Name = "TabelleMarkierenToolStripMenuItem"
        Me.TabelleMarkierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TabelleMarkierenToolStripMenuItem.Text = "Tabelle"
        '
        'ZeileMarkierenToolStripMenuItem
        '
        Me.ZeileMarkierenToolStripMenuItem.Name = "ZeileMarkierenToolStripMenuItem"
        Me.ZeileMarkierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZeileMarkierenToolStripMenuItem.Text = "Zeile"
        '
        'SpalteMarkierenToolStripMenuItem
        '
        Me.SpalteMarkierenToolStripMenuItem.Name = "SpalteMarkierenToolStripMenuItem"
        Me.SpalteMarkierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SpalteMarkierenToolStripMenuItem.Text = "Spalte"
        '
        'ZelleMarkierenToolStripMenuItem
        '
        Me.ZelleMarkierenToolStripMenuItem.Name = "ZelleMarkierenToolStripMenuItem"
        Me.ZelleMarkierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZelleMarkierenToolStripMenuItem.Text = "Zelle"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(177, 6)
        '
        'EigenschaftenTabelleToolStripMenuItem
        '
        Me.EigenschaftenTabelleToolStripMenuItem.Name = "EigenschaftenTabelleToolStripMenuItem"
        Me.EigenschaftenTabelleToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EigenschaftenTabelleToolStripMenuItem.Text = "Eigenschaften..."
        '
        'GrafikToolStripDropDownButton
        '
        Me.GrafikToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BildEinfügenToolStripMenuItem, Me.ToolStripSeparator8, Me.EigenschaftenBildToolStripMenuItem})
        Me.GrafikToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GrafikToolStripDropDownButton.Name = "GrafikToolStripDropDownButton"
        Me.GrafikToolStripDropDownButton.Size = New System.Drawing.Size(50, 22)
        Me.GrafikToolStripDropDownButton.Text = "Grafik"
        Me.GrafikToolStripDropDownButton.ToolTipText = "Grafik"
        '
        'BildEinfügenToolStripMenuItem
        '
        Me.BildEinfügenToolStripMenuItem.Name = "BildEinfügenToolStripMenuItem"
        Me.BildEinfügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BildEinfügenToolStripMenuItem.Text = "Grafik einfügen..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'EigenschaftenBildToolStripMenuItem
        '
        Me.EigenschaftenBildToolStripMenuItem.Name = "EigenschaftenBildToolStripMenuItem"
        Me.EigenschaftenBildToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EigenschaftenBildToolStripMenuItem.Text = "Eigenschaften..."
        '
        'ContextMenuImage
        '
        Me.ContextMenuImage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KopierenBildToolStripMenuItem, Me.AusschneidenBildToolStripMenuItem, Me.EinfügenBildToolStripMenuItem, Me.ToolStripSeparator7, Me.EigenschaftenToolStripMenuItem})
        Me.ContextMenuImage.Name = "ContextMenuImage"
        Me.ContextMenuImage.Size = New System.Drawing.Size(149, 98)
        '
        'KopierenBildToolStripMenuItem
        '
        Me.KopierenBildToolStripMenuItem.Name = "KopierenBildToolStripMenuItem"
        Me.KopierenBildToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.KopierenBildToolStripMenuItem.Text = "Kopieren"
        '
        'AusschneidenBildToolStripMenuItem
        '
        Me.AusschneidenBildToolStripMenuItem.Name = "AusschneidenBildToolStripMenuItem"
        Me.AusschneidenBildToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AusschneidenBildToolStripMenuItem.Text = "Ausschneiden"
        '
        'EinfügenBildToolStripMenuItem
        '
        Me.EinfügenBildToolStripMenuItem.Name = "EinfügenBildToolStripMenuItem"
        Me.EinfügenBildToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.EinfügenBildToolStripMenuItem.Text = "Einfügen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(145, 6)
        '
        'EigenschaftenToolStripMenuItem
        '
        Me.EigenschaftenToolStripMenuItem.Name = "EigenschaftenToolStripMenuItem"
        Me.EigenschaftenToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.EigenschaftenToolStripMenuItem.Text = "Eigenschaften..."
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Richtext (*.rtf)|*.rtf"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Richtext (*.rtf)|*.rtf"
        '
        'PrintFormEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 705)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "PrintFormEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Textverarbeitung"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.PanelProgressbar.ResumeLayout(False)
        Me.ContextMenuText.ResumeLayout(False)
        Me.ToolStripPrintFormEdit.ResumeLayout(False)
        Me.ToolStripPrintFormEdit.PerformLayout()
        Me.ContextMenuImage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
