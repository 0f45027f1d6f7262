Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'LabelFEgwert
        '
        Me.LabelFEgwert.AutoSize = True
        Me.LabelFEgwert.BackColor = System.Drawing.Color.Transparent
        Me.LabelFEgwert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFEgwert.Location = New System.Drawing.Point(21, 15)
        Me.LabelFEgwert.Name = "LabelFEgwert"
        Me.LabelFEgwert.Size = New System.Drawing.Size(56, 15)
        Me.LabelFEgwert.TabIndex = 5
        Me.LabelFEgwert.Text = "g-Wert  ="
        '
        'NumericUpDownFEUWert
        '
        Me.NumericUpDownFEUWert.DecimalPlaces = 1
        Me.NumericUpDownFEUWert.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownFEUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownFEUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownFEUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownFEUWert.Name = "NumericUpDownFEUWert"
        Me.NumericUpDownFEUWert.ReadOnly = True
        Me.NumericUpDownFEUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownFEUWert.TabIndex = 46
        Me.NumericUpDownFEUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownFEUWert.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'TextBoxFEgwert
        '
        Me.TextBoxFEgwert.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxFEgwert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFEgwert.Enabled = False
        Me.TextBoxFEgwert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxFEgwert.Location = New System.Drawing.Point(61, 15)
        Me.TextBoxFEgwert.Name = "TextBoxFEgwert"
        Me.TextBoxFEgwert.ReadOnly = True
        Me.TextBoxFEgwert.Size = New System.Drawing.Size(42, 14)
        Me.TextBoxFEgwert.TabIndex = 4
        Me.TextBoxFEgwert.Text = "0,75"
        Me.TextBoxFEgwert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelBauteilFEKonstruktion
        '
        Me.PanelBauteilFEKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilFEKonstruktion.Controls.Add(Me.ComboBoxFEKonstruktion)
        Me.PanelBauteilFEKonstruktion.Location = New System.Drawing.Point(288, 0)
        Me.PanelBauteilFEKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilFEKonstruktion.Name = "PanelBauteilFEKonstruktion"
        Me.PanelBauteilFEKonstruktion.Size = New System.Drawing.Size(405, 45)
        Me.PanelBauteilFEKonstruktion.TabIndex = 105
        '
        'ComboBoxFEKonstruktion
        '
        Me.ComboBoxFEKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFEKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxFEKonstruktion.FormattingEnabled = True
        Me.ComboBoxFEKonstruktion.Items.AddRange(New Object() {"__________   AUS  TYPOLOGIE   ____________________", "Holzfenster, einfach verglast, bis 1983", "Holzfenster, Isolierverglasung, bis 1994", "Holzfenster, Isolierverglasung, ab 1995", "Alu- oder Stahlfenster, Isolierverglasung, ab 1958 bis 1994", "Alu- oder Stahlfenster, Isolierverglasung, ab 1995", "Kunststofffenster, Isolierverglasung, ab 1958 bis 1994", "Kunststofffenster, Isolierverglasung, ab 1995", "__________   FREI  DEFINIERBARE  FENSTER   _______", "Fenster mit 2-fach Wärmeschutzverglasung", "Fenster mit 2-fach Sonnenschutzverglasung", "Fenster mit 3-fach Isolierverglasung", "Fenster mit 3-fach Wärmeschutzverglasung"})
        Me.ComboBoxFEKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxFEKonstruktion.Name = "ComboBoxFEKonstruktion"
        Me.ComboBoxFEKonstruktion.Size = New System.Drawing.Size(373, 23)
        Me.ComboBoxFEKonstruktion.TabIndex = 44
        '
        'PanelBauteilBP
        '
        Me.PanelBauteilBP.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilBP.Controls.Add(Me.PanelBPLeer2)
        Me.PanelBauteilBP.Controls.Add(Me.PanelBPLeer)
        Me.PanelBauteilBP.Controls.Add(Me.PanelBauteilBPTyp)
        Me.PanelBauteilBP.Controls.Add(Me.PanelBauteilBPFläche)
        Me.PanelBauteilBP.Controls.Add(Me.PanelBauteilBPUWert)
        Me.PanelBauteilBP.Controls.Add(Me.PanelBauteilBPKonstruktion)
        Me.PanelBauteilBP.Controls.Add(Me.PanelBauteilBPNachtrag)
        Me.PanelBauteilBP.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilBP.Location = New System.Drawing.Point(0, 319)
        Me.PanelBauteilBP.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilBP.Name = "PanelBauteilBP"
        Me.PanelBauteilBP.Size = New System.Drawing.Size(956, 46)
        Me.PanelBauteilBP.TabIndex = 75
        '
        'PanelBPLeer2
        '
        Me.PanelBPLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBPLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelBPLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBPLeer2.Name = "PanelBPLeer2"
        Me.PanelBPLeer2.Size = New System.Drawing.Size(1000, 46)
        Me.PanelBPLeer2.TabIndex = 104
        '
        'PanelBPLeer
        '
        Me.PanelBPLeer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBPLeer.Location = New System.Drawing.Point(0, 0)
        Me.PanelBPLeer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBPLeer.Name = "PanelBPLeer"
        Me.PanelBPLeer.Size = New System.Drawing.Size(18, 46)
        Me.PanelBPLeer.TabIndex = 103
        '
        'PanelBauteilBPTyp
        '
        Me.PanelBauteilBPTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilBPTyp.Controls.Add(Me.PictureBoxBauteilBP)
        Me.PanelBauteilBPTyp.Controls.Add(Me.LabelBPName)
        Me.PanelBauteilBPTyp.Location = New System.Drawing.Point(18, 0)
        Me.PanelBauteilBPTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilBPTyp.Name = "PanelBauteilBPTyp"
        Me.PanelBauteilBPTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilBPTyp.TabIndex = 98
        '
        'PictureBoxBauteilBP
        '
        Me.PictureBoxBauteilBP.Image = My.Resources.Resources.bp
        Me.PictureBoxBauteilBP.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilBP.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxBauteilBP.Name = "PictureBoxBauteilBP"
        Me.PictureBoxBauteilBP.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilBP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilBP.TabIndex = 53
        Me.PictureBoxBauteilBP.TabStop = False
        '
        'LabelBPName
        '
        Me.LabelBPName.AutoSize = True
        Me.LabelBPName.BackColor = System.Drawing.Color.Transparent
        Me.LabelBPName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBPName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBPName.Location = New System.Drawing.Point(44, 19)
        Me.LabelBPName.Name = "LabelBPName"
        Me.LabelBPName.Size = New System.Drawing.Size(64, 14)
        Me.LabelBPName.TabIndex = 140
        Me.LabelBPName.Text = "Bodenplatte"
        '
        'PanelBauteilBPFläche
        '
        Me.PanelBauteilBPFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilBPFläche.Controls.Add(Me.NumBPFläche)
        Me.PanelBauteilBPFläche.Controls.Add(Me.LabelBPFläche)
        Me.PanelBauteilBPFläche.Location = New System.Drawing.Point(164, 0)
        Me.PanelBauteilBPFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilBPFläche.Name = "PanelBauteilBPFläche"
        Me.PanelBauteilBPFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilBPFläche.TabIndex = 99
        '
        'NumBPFläche
        '
        Me.NumBPFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumBPFläche.DecimalPlaces = 1
        Me.NumBPFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumBPFläche.Location = New System.Drawing.Point(13, 12)
        Me.NumBPFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumBPFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumBPFläche.Name = "NumBPFläche"
        Me.NumBPFläche.ReadOnly = True
        Me.NumBPFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumBPFläche.TabIndex = 142
        Me.NumBPFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumBPFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelBPFläche
        '
        Me.LabelBPFläche.AutoSize = True
        Me.LabelBPFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelBPFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBPFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelBPFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelBPFläche.Name = "LabelBPFläche"
        Me.LabelBPFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelBPFläche.TabIndex = 141
        Me.LabelBPFläche.Text = "m²"
        '
        'PanelBauteilBPUWert
        '
        Me.PanelBauteilBPUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilBPUWert.Controls.Add(Me.ComboBoxBPUWertTypologie)
        Me.PanelBauteilBPUWert.Controls.Add(Me.LabelBPUWertEinheit)
        Me.PanelBauteilBPUWert.Controls.Add(Me.NumericUpDownBPUWert)
        Me.PanelBauteilBPUWert.Location = New System.Drawing.Point(694, 0)
        Me.PanelBauteilBPUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilBPUWert.Name = "PanelBauteilBPUWert"
        Me.PanelBauteilBPUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilBPUWert.TabIndex = 102
        '
        'ComboBoxBPUWertTypologie
        '
        Me.ComboBoxBPUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBPUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxBPUWertTypologie.FormattingEnabled = True
        Me.ComboBoxBPUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxBPUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxBPUWertTypologie.Name = "ComboBoxBPUWertTypologie"
        Me.ComboBoxBPUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxBPUWertTypologie.TabIndex = 41
        '
        'LabelBPUWertEinheit
        '
        Me.LabelBPUWertEinheit.AutoSize = True
        Me.LabelBPUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelBPUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBPUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelBPUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelBPUWertEinheit.Name = "LabelBPUWertEinheit"
        Me.LabelBPUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelBPUWertEinheit.TabIndex = 145
        Me.LabelBPUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownBPUWert
        '
        Me.NumericUpDownBPUWert.DecimalPlaces = 2
        Me.NumericUpDownBPUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownBPUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownBPUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownBPUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownBPUWert.Name = "NumericUpDownBPUWert"
        Me.NumericUpDownBPUWert.ReadOnly = True
        Me.NumericUpDownBPUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownBPUWert.TabIndex = 42
        Me.NumericUpDownBPUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownBPUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilBPKonstruktion
        '
        Me.PanelBauteilBPKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilBPKonstruktion.Controls.Add(Me.ComboBoxBPKonstruktion)
        Me.PanelBauteilBPKonstruktion.Location = New System.Drawing.Point(288, 0)
        Me.PanelBauteilBPKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilBPKonstruktion.Name = "PanelBauteilBPKonstruktion"
        Me.PanelBauteilBPKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilBPKonstruktion.TabIndex = 100
        '
        'ComboBoxBPKonstruktion
        '
        Me.ComboBoxBPKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBPKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxBPKonstruktion.FormattingEnabled = True
        Me.ComboBoxBPKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxBPKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxBPKonstruktion.Name = "ComboBoxBPKonstruktion"
        Me.ComboBoxBPKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxBPKonstruktion.TabIndex = 38
        '
        'PanelBauteilBPNachtrag
        '
        Me.PanelBauteilBPNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilBPNachtrag.Controls.Add(Me.LabelBPNachtragMit)
        Me.PanelBauteilBPNachtrag.Controls.Add(Me.LabelBPNachtragProzent)
        Me.PanelBauteilBPNachtrag.Controls.Add(Me.NumericUpDownBPNachtragDicke)
        Me.PanelBauteilBPNachtrag.Controls.Add(Me.NumericUpDownBPNachtragAnteil)
        Me.PanelBauteilBPNachtrag.Controls.Add(Me.LabelBPNachtragCm)
        Me.PanelBauteilBPNachtrag.Location = New System.Drawing.Point(402, 0)
        Me.PanelBauteilBPNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilBPNachtrag.Name = "PanelBauteilBPNachtrag"
        Me.PanelBauteilBPNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilBPNachtrag.TabIndex = 101
        '
        'LabelBPNachtragMit
        '
        Me.LabelBPNachtragMit.AutoSize = True
        Me.LabelBPNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelBPNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBPNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelBPNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelBPNachtragMit.Name = "LabelBPNachtragMit"
        Me.LabelBPNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelBPNachtragMit.TabIndex = 142
        Me.LabelBPNachtragMit.Text = "mit"
        '
        'LabelBPNachtragProzent
        '
        Me.LabelBPNachtragProzent.AutoSize = True
        Me.LabelBPNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelBPNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBPNachtragProzent.Location = New System.Drawing.Point(200, 15)
        Me.LabelBPNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelBPNachtragProzent.Name = "LabelBPNachtragProzent"
        Me.LabelBPNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelBPNachtragProzent.TabIndex = 144
        Me.LabelBPNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownBPNachtragDicke
        '
        Me.NumericUpDownBPNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownBPNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownBPNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownBPNachtragDicke.Name = "NumericUpDownBPNachtragDicke"
        Me.NumericUpDownBPNachtragDicke.ReadOnly = True
        Me.NumericUpDownBPNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownBPNachtragDicke.TabIndex = 39
        Me.NumericUpDownBPNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownBPNachtragAnteil
        '
        Me.NumericUpDownBPNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownBPNachtragAnteil.Name = "NumericUpDownBPNachtragAnteil"
        Me.NumericUpDownBPNachtragAnteil.ReadOnly = True
        Me.NumericUpDownBPNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownBPNachtragAnteil.TabIndex = 40
        Me.NumericUpDownBPNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelBPNachtragCm
        '
        Me.LabelBPNachtragCm.AutoSize = True
        Me.LabelBPNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelBPNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBPNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelBPNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelBPNachtragCm.Name = "LabelBPNachtragCm"
        Me.LabelBPNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelBPNachtragCm.TabIndex = 143
        Me.LabelBPNachtragCm.Text = "cm   auf"
        '
        'PanelBauteilKW
        '
        Me.PanelBauteilKW.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilKW.Controls.Add(Me.PanelKWLeer2)
        Me.PanelBauteilKW.Controls.Add(Me.PanelKWLeer)
        Me.PanelBauteilKW.Controls.Add(Me.PanelBauteilKWTyp)
        Me.PanelBauteilKW.Controls.Add(Me.PanelBauteilKWFläche)
        Me.PanelBauteilKW.Controls.Add(Me.PanelBauteilKWUWert)
        Me.PanelBauteilKW.Controls.Add(Me.PanelBauteilKWKonstruktion)
        Me.PanelBauteilKW.Controls.Add(Me.PanelBauteilKWTypPanelBauteilKWNachtrag)
        Me.PanelBauteilKW.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilKW.Location = New System.Drawing.Point(0, 273)
        Me.PanelBauteilKW.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilKW.Name = "PanelBauteilKW"
        Me.PanelBauteilKW.Size = New System.Drawing.Size(956, 46)
        Me.PanelBauteilKW.TabIndex = 74
        '
        'PanelKWLeer2
        '
        Me.PanelKWLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKWLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelKWLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelKWLeer2.Name = "PanelKWLeer2"
        Me.PanelKWLeer2.Size = New System.Drawing.Size(1000, 46)
        Me.PanelKWLeer2.TabIndex = 99
        '
        'PanelKWLeer
        '
        Me.PanelKWLeer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKWLeer.Location = New System.Drawing.Point(0, 0)
        Me.PanelKWLeer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelKWLeer.Name = "PanelKWLeer"
        Me.PanelKWLeer.Size = New System.Drawing.Size(18, 46)
        Me.PanelKWLeer.TabIndex = 98
        '
        'PanelBauteilKWTyp
        '
        Me.PanelBauteilKWTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKWTyp.Controls.Add(Me.PictureBoxBauteilKW)
        Me.PanelBauteilKWTyp.Controls.Add(Me.LabelKWName)
        Me.PanelBauteilKWTyp.Location = New System.Drawing.Point(18, 0)
        Me.PanelBauteilKWTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilKWTyp.Name = "PanelBauteilKWTyp"
        Me.PanelBauteilKWTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilKWTyp.TabIndex = 93
        '
        'PictureBoxBauteilKW
        '
        Me.PictureBoxBauteilKW.Image = My.Resources.Resources.kw
        Me.PictureBoxBauteilKW.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilKW.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxBauteilKW.Name = "PictureBoxBauteilKW"
        Me.PictureBoxBauteilKW.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilKW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilKW.TabIndex = 53
        Me.PictureBoxBauteilKW.TabStop = False
        '
        'LabelKWName
        '
        Me.LabelKWName.AutoSize = True
        Me.LabelKWName.BackColor = System.Drawing.Color.Transparent
        Me.LabelKWName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKWName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKWName.Location = New System.Drawing.Point(44, 19)
        Me.LabelKWName.Name = "LabelKWName"
        Me.LabelKWName.Size = New System.Drawing.Size(62, 14)
        Me.LabelKWName.TabIndex = 134
        Me.LabelKWName.Text = "Kellerwand"
        '
        'PanelBauteilKWFläche
        '
        Me.PanelBauteilKWFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKWFläche.Controls.Add(Me.NumKWFläche)
        Me.PanelBauteilKWFläche.Controls.Add(Me.LabelKWFläche)
        Me.PanelBauteilKWFläche.Location = New System.Drawing.Point(164, 0)
        Me.PanelBauteilKWFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKWFläche.Name = "PanelBauteilKWFläche"
        Me.PanelBauteilKWFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilKWFläche.TabIndex = 94
        '
        'NumKWFläche
        '
        Me.NumKWFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumKWFläche.DecimalPlaces = 1
        Me.NumKWFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumKWFläche.Location = New System.Drawing.Point(13, 13)
        Me.NumKWFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumKWFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumKWFläche.Name = "NumKWFläche"
        Me.NumKWFläche.ReadOnly = True
        Me.NumKWFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumKWFläche.TabIndex = 136
        Me.NumKWFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumKWFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelKWFläche
        '
        Me.LabelKWFläche.AutoSize = True
        Me.LabelKWFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelKWFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKWFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelKWFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKWFläche.Name = "LabelKWFläche"
        Me.LabelKWFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelKWFläche.TabIndex = 135
        Me.LabelKWFläche.Text = "m²"
        '
        'PanelBauteilKWUWert
        '
        Me.PanelBauteilKWUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKWUWert.Controls.Add(Me.ComboBoxKWUWertTypologie)
        Me.PanelBauteilKWUWert.Controls.Add(Me.LabelKWUWertEinheit)
        Me.PanelBauteilKWUWert.Controls.Add(Me.NumericUpDownKWUWert)
        Me.PanelBauteilKWUWert.Location = New System.Drawing.Point(694, 0)
        Me.PanelBauteilKWUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKWUWert.Name = "PanelBauteilKWUWert"
        Me.PanelBauteilKWUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilKWUWert.TabIndex = 97
        '
        'ComboBoxKWUWertTypologie
        '
        Me.ComboBoxKWUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKWUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxKWUWertTypologie.FormattingEnabled = True
        Me.ComboBoxKWUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxKWUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxKWUWertTypologie.Name = "ComboBoxKWUWertTypologie"
        Me.ComboBoxKWUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxKWUWertTypologie.TabIndex = 35
        '
        'LabelKWUWertEinheit
        '
        Me.LabelKWUWertEinheit.AutoSize = True
        Me.LabelKWUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelKWUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKWUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelKWUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKWUWertEinheit.Name = "LabelKWUWertEinheit"
        Me.LabelKWUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelKWUWertEinheit.TabIndex = 139
        Me.LabelKWUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownKWUWert
        '
        Me.NumericUpDownKWUWert.DecimalPlaces = 2
        Me.NumericUpDownKWUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownKWUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownKWUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownKWUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownKWUWert.Name = "NumericUpDownKWUWert"
        Me.NumericUpDownKWUWert.ReadOnly = True
        Me.NumericUpDownKWUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownKWUWert.TabIndex = 36
        Me.NumericUpDownKWUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownKWUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilKWKonstruktion
        '
        Me.PanelBauteilKWKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKWKonstruktion.Controls.Add(Me.ComboBoxKWKonstruktion)
        Me.PanelBauteilKWKonstruktion.Location = New System.Drawing.Point(288, 0)
        Me.PanelBauteilKWKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKWKonstruktion.Name = "PanelBauteilKWKonstruktion"
        Me.PanelBauteilKWKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilKWKonstruktion.TabIndex = 95
        '
        'ComboBoxKWKonstruktion
        '
        Me.ComboBoxKWKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKWKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxKWKonstruktion.FormattingEnabled = True
        Me.ComboBoxKWKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxKWKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxKWKonstruktion.Name = "ComboBoxKWKonstruktion"
        Me.ComboBoxKWKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxKWKonstruktion.TabIndex = 32
        '
        'PanelBauteilKWTypPanelBauteilKWNachtrag
        '
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Controls.Add(Me.LabelKWNachtragMit)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Controls.Add(Me.LabelKWNachtragProzent)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Controls.Add(Me.NumericUpDownKWNachtragDicke)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Controls.Add(Me.NumericUpDownKWNachtragAnteil)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Controls.Add(Me.LabelKWNachtragCm)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Location = New System.Drawing.Point(402, 0)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Name = "PanelBauteilKWTypPanelBauteilKWNachtrag"
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.TabIndex = 96
        '
        'LabelKWNachtragMit
        '
        Me.LabelKWNachtragMit.AutoSize = True
        Me.LabelKWNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelKWNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKWNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelKWNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKWNachtragMit.Name = "LabelKWNachtragMit"
        Me.LabelKWNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelKWNachtragMit.TabIndex = 136
        Me.LabelKWNachtragMit.Text = "mit"
        '
        'LabelKWNachtragProzent
        '
        Me.LabelKWNachtragProzent.AutoSize = True
        Me.LabelKWNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelKWNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKWNachtragProzent.Location = New System.Drawing.Point(200, 15)
        Me.LabelKWNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKWNachtragProzent.Name = "LabelKWNachtragProzent"
        Me.LabelKWNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelKWNachtragProzent.TabIndex = 138
        Me.LabelKWNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownKWNachtragDicke
        '
        Me.NumericUpDownKWNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownKWNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownKWNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownKWNachtragDicke.Name = "NumericUpDownKWNachtragDicke"
        Me.NumericUpDownKWNachtragDicke.ReadOnly = True
        Me.NumericUpDownKWNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownKWNachtragDicke.TabIndex = 33
        Me.NumericUpDownKWNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownKWNachtragAnteil
        '
        Me.NumericUpDownKWNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownKWNachtragAnteil.Name = "NumericUpDownKWNachtragAnteil"
        Me.NumericUpDownKWNachtragAnteil.ReadOnly = True
        Me.NumericUpDownKWNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownKWNachtragAnteil.TabIndex = 34
        Me.NumericUpDownKWNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKWNachtragCm
        '
        Me.LabelKWNachtragCm.AutoSize = True
        Me.LabelKWNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelKWNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKWNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelKWNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKWNachtragCm.Name = "LabelKWNachtragCm"
        Me.LabelKWNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelKWNachtragCm.TabIndex = 137
        Me.LabelKWNachtragCm.Text = "cm   auf"
        '
        'PanelBauteilKD
        '
        Me.PanelBauteilKD.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilKD.Controls.Add(Me.PanelKDLeer2)
        Me.PanelBauteilKD.Controls.Add(Me.PanelKDLeer)
        Me.PanelBauteilKD.Controls.Add(Me.PanelBauteilKDTyp)
        Me.PanelBauteilKD.Controls.Add(Me.PanelBauteilKDFläche)
        Me.PanelBauteilKD.Controls.Add(Me.PanelBauteilKDUWert)
        Me.PanelBauteilKD.Controls.Add(Me.PanelBauteilKDKonstruktion)
        Me.PanelBauteilKD.Controls.Add(Me.PanelBauteilKDNachtrag)
        Me.PanelBauteilKD.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilKD.Location = New System.Drawing.Point(0, 227)
        Me.PanelBauteilKD.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilKD.Name = "PanelBauteilKD"
        Me.PanelBauteilKD.Size = New System.Drawing.Size(956, 46)
        Me.PanelBauteilKD.TabIndex = 73
        '
        'PanelKDLeer2
        '
        Me.PanelKDLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKDLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelKDLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelKDLeer2.Name = "PanelKDLeer2"
        Me.PanelKDLeer2.Size = New System.Drawing.Size(1000, 46)
        Me.PanelKDLeer2.TabIndex = 94
        '
        'PanelKDLeer
        '
        Me.PanelKDLeer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKDLeer.Location = New System.Drawing.Point(0, 0)
        Me.PanelKDLeer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelKDLeer.Name = "PanelKDLeer"
        Me.PanelKDLeer.Size = New System.Drawing.Size(18, 46)
        Me.PanelKDLeer.TabIndex = 93
        '
        'PanelBauteilKDTyp
        '
        Me.PanelBauteilKDTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKDTyp.Controls.Add(Me.PictureBoxBauteilKD)
        Me.PanelBauteilKDTyp.Controls.Add(Me.LabelKDName)
        Me.PanelBauteilKDTyp.Location = New System.Drawing.Point(18, 0)
        Me.PanelBauteilKDTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilKDTyp.Name = "PanelBauteilKDTyp"
        Me.PanelBauteilKDTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilKDTyp.TabIndex = 88
        '
        'PictureBoxBauteilKD
        '
        Me.PictureBoxBauteilKD.Image = My.Resources.Resources.kd
        Me.PictureBoxBauteilKD.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilKD.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxBauteilKD.Name = "PictureBoxBauteilKD"
        Me.PictureBoxBauteilKD.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilKD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilKD.TabIndex = 53
        Me.PictureBoxBauteilKD.TabStop = False
        '
        'LabelKDName
        '
        Me.LabelKDName.AutoSize = True
        Me.LabelKDName.BackColor = System.Drawing.Color.Transparent
        Me.LabelKDName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKDName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKDName.Location = New System.Drawing.Point(44, 19)
        Me.LabelKDName.Name = "LabelKDName"
        Me.LabelKDName.Size = New System.Drawing.Size(63, 14)
        Me.LabelKDName.TabIndex = 128
        Me.LabelKDName.Text = "Kellerdecke"
        '
        'PanelBauteilKDFläche
        '
        Me.PanelBauteilKDFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKDFläche.Controls.Add(Me.NumKDFläche)
        Me.PanelBauteilKDFläche.Controls.Add(Me.LabelKDFläche)
        Me.PanelBauteilKDFläche.Location = New System.Drawing.Point(164, 0)
        Me.PanelBauteilKDFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKDFläche.Name = "PanelBauteilKDFläche"
        Me.PanelBauteilKDFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilKDFläche.TabIndex = 89
        '
        'NumKDFläche
        '
        Me.NumKDFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumKDFläche.DecimalPlaces = 1
        Me.NumKDFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumKDFläche.Location = New System.Drawing.Point(13, 13)
        Me.NumKDFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumKDFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumKDFläche.Name = "NumKDFläche"
        Me.NumKDFläche.ReadOnly = True
        Me.NumKDFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumKDFläche.TabIndex = 130
        Me.NumKDFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumKDFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelKDFläche
        '
        Me.LabelKDFläche.AutoSize = True
        Me.LabelKDFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelKDFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKDFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelKDFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKDFläche.Name = "LabelKDFläche"
        Me.LabelKDFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelKDFläche.TabIndex = 129
        Me.LabelKDFläche.Text = "m²"
        '
        'PanelBauteilKDUWert
        '
        Me.PanelBauteilKDUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKDUWert.Controls.Add(Me.ComboBoxKDUWertTypologie)
        Me.PanelBauteilKDUWert.Controls.Add(Me.LabelKDUWertEinheit)
        Me.PanelBauteilKDUWert.Controls.Add(Me.NumericUpDownKDUWert)
        Me.PanelBauteilKDUWert.Location = New System.Drawing.Point(694, 0)
        Me.PanelBauteilKDUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKDUWert.Name = "PanelBauteilKDUWert"
        Me.PanelBauteilKDUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilKDUWert.TabIndex = 92
        '
        'ComboBoxKDUWertTypologie
        '
        Me.ComboBoxKDUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKDUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxKDUWertTypologie.FormattingEnabled = True
        Me.ComboBoxKDUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxKDUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxKDUWertTypologie.Name = "ComboBoxKDUWertTypologie"
        Me.ComboBoxKDUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxKDUWertTypologie.TabIndex = 29
        '
        'LabelKDUWertEinheit
        '
        Me.LabelKDUWertEinheit.AutoSize = True
        Me.LabelKDUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelKDUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKDUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelKDUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKDUWertEinheit.Name = "LabelKDUWertEinheit"
        Me.LabelKDUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelKDUWertEinheit.TabIndex = 133
        Me.LabelKDUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownKDUWert
        '
        Me.NumericUpDownKDUWert.DecimalPlaces = 2
        Me.NumericUpDownKDUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownKDUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownKDUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownKDUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownKDUWert.Name = "NumericUpDownKDUWert"
        Me.NumericUpDownKDUWert.ReadOnly = True
        Me.NumericUpDownKDUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownKDUWert.TabIndex = 30
        Me.NumericUpDownKDUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownKDUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilKDKonstruktion
        '
        Me.PanelBauteilKDKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKDKonstruktion.Controls.Add(Me.ComboBoxKDKonstruktion)
        Me.PanelBauteilKDKonstruktion.Location = New System.Drawing.Point(288, 0)
        Me.PanelBauteilKDKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKDKonstruktion.Name = "PanelBauteilKDKonstruktion"
        Me.PanelBauteilKDKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilKDKonstruktion.TabIndex = 90
        '
        'ComboBoxKDKonstruktion
        '
        Me.ComboBoxKDKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKDKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxKDKonstruktion.FormattingEnabled = True
        Me.ComboBoxKDKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxKDKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxKDKonstruktion.Name = "ComboBoxKDKonstruktion"
        Me.ComboBoxKDKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxKDKonstruktion.TabIndex = 26
        '
        'PanelBauteilKDNachtrag
        '
        Me.PanelBauteilKDNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilKDNachtrag.Controls.Add(Me.LabelKDNachtragMit)
        Me.PanelBauteilKDNachtrag.Controls.Add(Me.LabelKDNachtragProzent)
        Me.PanelBauteilKDNachtrag.Controls.Add(Me.NumericUpDownKDNachtragDicke)
        Me.PanelBauteilKDNachtrag.Controls.Add(Me.NumericUpDownKDNachtragAnteil)
        Me.PanelBauteilKDNachtrag.Controls.Add(Me.LabelKDNachtragCm)
        Me.PanelBauteilKDNachtrag.Location = New System.Drawing.Point(402, 0)
        Me.PanelBauteilKDNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilKDNachtrag.Name = "PanelBauteilKDNachtrag"
        Me.PanelBauteilKDNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilKDNachtrag.TabIndex = 91
        '
        'LabelKDNachtragMit
        '
        Me.LabelKDNachtragMit.AutoSize = True
        Me.LabelKDNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelKDNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKDNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelKDNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKDNachtragMit.Name = "LabelKDNachtragMit"
        Me.LabelKDNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelKDNachtragMit.TabIndex = 130
        Me.LabelKDNachtragMit.Text = "mit"
        '
        'LabelKDNachtragProzent
        '
        Me.LabelKDNachtragProzent.AutoSize = True
        Me.LabelKDNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelKDNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKDNachtragProzent.Location = New System.Drawing.Point(200, 15)
        Me.LabelKDNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKDNachtragProzent.Name = "LabelKDNachtragProzent"
    End Sub


End Class
