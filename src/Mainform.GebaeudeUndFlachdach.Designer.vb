Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        '
        'PanelBauteilFD
        '
        Me.PanelBauteilFD.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilFD.Controls.Add(Me.PanelFDLeer2)
        Me.PanelBauteilFD.Controls.Add(Me.PanelFDLeer)
        Me.PanelBauteilFD.Controls.Add(Me.PanelBauteilFlachdachTyp)
        Me.PanelBauteilFD.Controls.Add(Me.PanelBauteilFlachdachFläche)
        Me.PanelBauteilFD.Controls.Add(Me.PanelBauteilFlachdachUWert)
        Me.PanelBauteilFD.Controls.Add(Me.PanelBauteilFlachdachKonstruktion)
        Me.PanelBauteilFD.Controls.Add(Me.PanelBauteilFlachdachNachtrag)
        Me.PanelBauteilFD.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilFD.Location = New System.Drawing.Point(0, 42)
        Me.PanelBauteilFD.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilFD.Name = "PanelBauteilFD"
        Me.PanelBauteilFD.Size = New System.Drawing.Size(956, 46)
        Me.PanelBauteilFD.TabIndex = 69
        '
        'PanelFDLeer2
        '
        Me.PanelFDLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelFDLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelFDLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFDLeer2.Name = "PanelFDLeer2"
        Me.PanelFDLeer2.Size = New System.Drawing.Size(1000, 46)
        Me.PanelFDLeer2.TabIndex = 74
        '
        'PanelFDLeer
        '
        Me.PanelFDLeer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelFDLeer.Location = New System.Drawing.Point(0, 0)
        Me.PanelFDLeer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFDLeer.Name = "PanelFDLeer"
        Me.PanelFDLeer.Size = New System.Drawing.Size(18, 46)
        Me.PanelFDLeer.TabIndex = 73
        '
        'PanelBauteilFlachdachTyp
        '
        Me.PanelBauteilFlachdachTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilFlachdachTyp.Controls.Add(Me.PictureBoxBauteilFD)
        Me.PanelBauteilFlachdachTyp.Controls.Add(Me.LabelFDName)
        Me.PanelBauteilFlachdachTyp.Location = New System.Drawing.Point(18, 1)
        Me.PanelBauteilFlachdachTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilFlachdachTyp.Name = "PanelBauteilFlachdachTyp"
        Me.PanelBauteilFlachdachTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilFlachdachTyp.TabIndex = 68
        '
        'PictureBoxBauteilFD
        '
        Me.PictureBoxBauteilFD.Image = My.Resources.Resources.fd
        Me.PictureBoxBauteilFD.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilFD.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxBauteilFD.Name = "PictureBoxBauteilFD"
        Me.PictureBoxBauteilFD.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilFD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilFD.TabIndex = 52
        Me.PictureBoxBauteilFD.TabStop = False
        '
        'LabelFDName
        '
        Me.LabelFDName.AutoSize = True
        Me.LabelFDName.BackColor = System.Drawing.Color.Transparent
        Me.LabelFDName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFDName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFDName.Location = New System.Drawing.Point(44, 19)
        Me.LabelFDName.Name = "LabelFDName"
        Me.LabelFDName.Size = New System.Drawing.Size(57, 14)
        Me.LabelFDName.TabIndex = 104
        Me.LabelFDName.Text = "Flachdach"
        '
        'PanelBauteilFlachdachFläche
        '
        Me.PanelBauteilFlachdachFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilFlachdachFläche.Controls.Add(Me.NumFDFläche)
        Me.PanelBauteilFlachdachFläche.Controls.Add(Me.LabelFDFläche)
        Me.PanelBauteilFlachdachFläche.Location = New System.Drawing.Point(164, 1)
        Me.PanelBauteilFlachdachFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilFlachdachFläche.Name = "PanelBauteilFlachdachFläche"
        Me.PanelBauteilFlachdachFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilFlachdachFläche.TabIndex = 69
        '
        'NumFDFläche
        '
        Me.NumFDFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumFDFläche.DecimalPlaces = 1
        Me.NumFDFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumFDFläche.Location = New System.Drawing.Point(13, 12)
        Me.NumFDFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumFDFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumFDFläche.Name = "NumFDFläche"
        Me.NumFDFläche.ReadOnly = True
        Me.NumFDFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumFDFläche.TabIndex = 106
        Me.NumFDFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFDFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelFDFläche
        '
        Me.LabelFDFläche.AutoSize = True
        Me.LabelFDFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelFDFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFDFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelFDFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelFDFläche.Name = "LabelFDFläche"
        Me.LabelFDFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelFDFläche.TabIndex = 105
        Me.LabelFDFläche.Text = "m²"
        '
        'PanelBauteilFlachdachUWert
        '
        Me.PanelBauteilFlachdachUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilFlachdachUWert.Controls.Add(Me.ComboBoxFDUWertTypologie)
        Me.PanelBauteilFlachdachUWert.Controls.Add(Me.LabelFDUWertEinheit)
        Me.PanelBauteilFlachdachUWert.Controls.Add(Me.NumericUpDownFDUWert)
        Me.PanelBauteilFlachdachUWert.Location = New System.Drawing.Point(694, 1)
        Me.PanelBauteilFlachdachUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilFlachdachUWert.Name = "PanelBauteilFlachdachUWert"
        Me.PanelBauteilFlachdachUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilFlachdachUWert.TabIndex = 72
        '
        'ComboBoxFDUWertTypologie
        '
        Me.ComboBoxFDUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFDUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxFDUWertTypologie.FormattingEnabled = True
        Me.ComboBoxFDUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxFDUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxFDUWertTypologie.Name = "ComboBoxFDUWertTypologie"
        Me.ComboBoxFDUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxFDUWertTypologie.TabIndex = 5
        '
        'LabelFDUWertEinheit
        '
        Me.LabelFDUWertEinheit.AutoSize = True
        Me.LabelFDUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelFDUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFDUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelFDUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelFDUWertEinheit.Name = "LabelFDUWertEinheit"
        Me.LabelFDUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelFDUWertEinheit.TabIndex = 109
        Me.LabelFDUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownFDUWert
        '
        Me.NumericUpDownFDUWert.DecimalPlaces = 2
        Me.NumericUpDownFDUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownFDUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownFDUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownFDUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownFDUWert.Name = "NumericUpDownFDUWert"
        Me.NumericUpDownFDUWert.ReadOnly = True
        Me.NumericUpDownFDUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownFDUWert.TabIndex = 6
        Me.NumericUpDownFDUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownFDUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilFlachdachKonstruktion
        '
        Me.PanelBauteilFlachdachKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilFlachdachKonstruktion.Controls.Add(Me.ComboBoxFDKonstruktion)
        Me.PanelBauteilFlachdachKonstruktion.Location = New System.Drawing.Point(288, 1)
        Me.PanelBauteilFlachdachKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilFlachdachKonstruktion.Name = "PanelBauteilFlachdachKonstruktion"
        Me.PanelBauteilFlachdachKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilFlachdachKonstruktion.TabIndex = 70
        '
        'ComboBoxFDKonstruktion
        '
        Me.ComboBoxFDKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFDKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxFDKonstruktion.FormattingEnabled = True
        Me.ComboBoxFDKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxFDKonstruktion.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxFDKonstruktion.Name = "ComboBoxFDKonstruktion"
        Me.ComboBoxFDKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxFDKonstruktion.TabIndex = 2
        '
        'PanelBauteilFlachdachNachtrag
        '
        Me.PanelBauteilFlachdachNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilFlachdachNachtrag.Controls.Add(Me.LabelFDNachtragMit)
        Me.PanelBauteilFlachdachNachtrag.Controls.Add(Me.LabelFDNachtragProzent)
        Me.PanelBauteilFlachdachNachtrag.Controls.Add(Me.NumericUpDownFDNachtragDicke)
        Me.PanelBauteilFlachdachNachtrag.Controls.Add(Me.NumericUpDownFDNachtragAnteil)
        Me.PanelBauteilFlachdachNachtrag.Controls.Add(Me.LabelFDNachtragCm)
        Me.PanelBauteilFlachdachNachtrag.Location = New System.Drawing.Point(402, 1)
        Me.PanelBauteilFlachdachNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilFlachdachNachtrag.Name = "PanelBauteilFlachdachNachtrag"
        Me.PanelBauteilFlachdachNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilFlachdachNachtrag.TabIndex = 71
        '
        'LabelFDNachtragMit
        '
        Me.LabelFDNachtragMit.AutoSize = True
        Me.LabelFDNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelFDNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFDNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelFDNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelFDNachtragMit.Name = "LabelFDNachtragMit"
        Me.LabelFDNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelFDNachtragMit.TabIndex = 106
        Me.LabelFDNachtragMit.Text = "mit"
        '
        'LabelFDNachtragProzent
        '
        Me.LabelFDNachtragProzent.AutoSize = True
        Me.LabelFDNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelFDNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFDNachtragProzent.Location = New System.Drawing.Point(200, 14)
        Me.LabelFDNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelFDNachtragProzent.Name = "LabelFDNachtragProzent"
        Me.LabelFDNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelFDNachtragProzent.TabIndex = 108
        Me.LabelFDNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownFDNachtragDicke
        '
        Me.NumericUpDownFDNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownFDNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownFDNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownFDNachtragDicke.Name = "NumericUpDownFDNachtragDicke"
        Me.NumericUpDownFDNachtragDicke.ReadOnly = True
        Me.NumericUpDownFDNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownFDNachtragDicke.TabIndex = 3
        Me.NumericUpDownFDNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownFDNachtragAnteil
        '
        Me.NumericUpDownFDNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownFDNachtragAnteil.Name = "NumericUpDownFDNachtragAnteil"
        Me.NumericUpDownFDNachtragAnteil.ReadOnly = True
        Me.NumericUpDownFDNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownFDNachtragAnteil.TabIndex = 4
        Me.NumericUpDownFDNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelFDNachtragCm
        '
        Me.LabelFDNachtragCm.AutoSize = True
        Me.LabelFDNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelFDNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFDNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelFDNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelFDNachtragCm.Name = "LabelFDNachtragCm"
        Me.LabelFDNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelFDNachtragCm.TabIndex = 107
        Me.LabelFDNachtragCm.Text = "cm   auf"
        '
        'PanelBauteilHeadline
        '
        Me.PanelBauteilHeadline.Controls.Add(Me.LabelHeadBauteilName)
        Me.PanelBauteilHeadline.Controls.Add(Me.LabelHeadBauteilUWert)
        Me.PanelBauteilHeadline.Controls.Add(Me.LabelHeadBauteilFläche)
        Me.PanelBauteilHeadline.Controls.Add(Me.LabelHeadBauteilNachtrag)
        Me.PanelBauteilHeadline.Controls.Add(Me.LabelHeadBauteilKonstruktion)
        Me.PanelBauteilHeadline.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilHeadline.Location = New System.Drawing.Point(0, 0)
        Me.PanelBauteilHeadline.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilHeadline.Name = "PanelBauteilHeadline"
        Me.PanelBauteilHeadline.Size = New System.Drawing.Size(956, 42)
        Me.PanelBauteilHeadline.TabIndex = 68
        '
        'LabelHeadBauteilName
        '
        Me.LabelHeadBauteilName.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBauteilName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBauteilName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBauteilName.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBauteilName.Location = New System.Drawing.Point(18, 20)
        Me.LabelHeadBauteilName.Margin = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.LabelHeadBauteilName.Name = "LabelHeadBauteilName"
        Me.LabelHeadBauteilName.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.LabelHeadBauteilName.Size = New System.Drawing.Size(145, 22)
        Me.LabelHeadBauteilName.TabIndex = 153
        Me.LabelHeadBauteilName.Text = "Bauteil"
        Me.LabelHeadBauteilName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeadBauteilUWert
        '
        Me.LabelHeadBauteilUWert.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBauteilUWert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBauteilUWert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBauteilUWert.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBauteilUWert.Location = New System.Drawing.Point(694, 20)
        Me.LabelHeadBauteilUWert.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
        Me.LabelHeadBauteilUWert.Name = "LabelHeadBauteilUWert"
        Me.LabelHeadBauteilUWert.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.LabelHeadBauteilUWert.Size = New System.Drawing.Size(240, 22)
        Me.LabelHeadBauteilUWert.TabIndex = 152
        Me.LabelHeadBauteilUWert.Text = "U-Wert"
        Me.LabelHeadBauteilUWert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeadBauteilFläche
        '
        Me.LabelHeadBauteilFläche.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBauteilFläche.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBauteilFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBauteilFläche.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBauteilFläche.Location = New System.Drawing.Point(164, 20)
        Me.LabelHeadBauteilFläche.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
        Me.LabelHeadBauteilFläche.Name = "LabelHeadBauteilFläche"
        Me.LabelHeadBauteilFläche.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.LabelHeadBauteilFläche.Size = New System.Drawing.Size(123, 22)
        Me.LabelHeadBauteilFläche.TabIndex = 149
        Me.LabelHeadBauteilFläche.Text = "Fläche"
        Me.LabelHeadBauteilFläche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeadBauteilNachtrag
        '
        Me.LabelHeadBauteilNachtrag.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBauteilNachtrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBauteilNachtrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBauteilNachtrag.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBauteilNachtrag.Location = New System.Drawing.Point(402, 20)
        Me.LabelHeadBauteilNachtrag.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
        Me.LabelHeadBauteilNachtrag.Name = "LabelHeadBauteilNachtrag"
        Me.LabelHeadBauteilNachtrag.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.LabelHeadBauteilNachtrag.Size = New System.Drawing.Size(291, 22)
        Me.LabelHeadBauteilNachtrag.TabIndex = 151
        Me.LabelHeadBauteilNachtrag.Text = "nachträglich gedämmt"
        Me.LabelHeadBauteilNachtrag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeadBauteilKonstruktion
        '
        Me.LabelHeadBauteilKonstruktion.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBauteilKonstruktion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBauteilKonstruktion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBauteilKonstruktion.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBauteilKonstruktion.Location = New System.Drawing.Point(288, 20)
        Me.LabelHeadBauteilKonstruktion.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
        Me.LabelHeadBauteilKonstruktion.Name = "LabelHeadBauteilKonstruktion"
        Me.LabelHeadBauteilKonstruktion.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.LabelHeadBauteilKonstruktion.Size = New System.Drawing.Size(113, 22)
        Me.LabelHeadBauteilKonstruktion.TabIndex = 150
        Me.LabelHeadBauteilKonstruktion.Text = "Konstruktion"
        Me.LabelHeadBauteilKonstruktion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageGebäude
        '
        Me.TabPageGebäude.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageGebäude.Controls.Add(Me.PanelDach)
        Me.TabPageGebäude.Controls.Add(Me.PanelGrunddaten)
        Me.TabPageGebäude.Controls.Add(Me.PanelGebäudetyp)
        Me.TabPageGebäude.Controls.Add(Me.PanelLuftdichheit)
        Me.TabPageGebäude.Controls.Add(Me.PanelGrundriss)
        Me.TabPageGebäude.Controls.Add(Me.PanelKeller)
        Me.TabPageGebäude.Location = New System.Drawing.Point(4, 35)
        Me.TabPageGebäude.Name = "TabPageGebäude"
        Me.TabPageGebäude.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageGebäude.Size = New System.Drawing.Size(956, 563)
        Me.TabPageGebäude.TabIndex = 1
        Me.TabPageGebäude.Text = "Gebäude"
        '
        'PanelDach
        '
        Me.PanelDach.BackColor = System.Drawing.SystemColors.Control
        Me.PanelDach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDach.Controls.Add(Me.LabelDachTeilbeheizt)
        Me.PanelDach.Controls.Add(Me.NumericUpDownDachTeilbeheizung)
        Me.PanelDach.Controls.Add(Me.PictureBoxDachVollbeheizt)
        Me.PanelDach.Controls.Add(Me.PictureBoxFlachdach)
        Me.PanelDach.Controls.Add(Me.CheckBoxGebäudeGauben)
        Me.PanelDach.Controls.Add(Me.LabelGebäudeDach)
        Me.PanelDach.Controls.Add(Me.TrackBarGebäudeDach)
        Me.PanelDach.Controls.Add(Me.PictureBoxDachUnbeheizt)
        Me.PanelDach.Controls.Add(Me.PictureBoxDachTeilbeheizt)
        Me.PanelDach.Controls.Add(Me.LabelHeadDach)
        Me.PanelDach.Location = New System.Drawing.Point(315, 255)
        Me.PanelDach.Margin = New System.Windows.Forms.Padding(10)
        Me.PanelDach.Name = "PanelDach"
        Me.PanelDach.Size = New System.Drawing.Size(255, 215)
        Me.PanelDach.TabIndex = 28
        '
        'LabelDachTeilbeheizt
        '
        Me.LabelDachTeilbeheizt.AutoSize = True
        Me.LabelDachTeilbeheizt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDachTeilbeheizt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDachTeilbeheizt.Location = New System.Drawing.Point(218, 135)
        Me.LabelDachTeilbeheizt.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelDachTeilbeheizt.Name = "LabelDachTeilbeheizt"
        Me.LabelDachTeilbeheizt.Size = New System.Drawing.Size(18, 15)
        Me.LabelDachTeilbeheizt.TabIndex = 54
        Me.LabelDachTeilbeheizt.Text = "%"
        '
        'NumericUpDownDachTeilbeheizung
        '
        Me.NumericUpDownDachTeilbeheizung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownDachTeilbeheizung.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownDachTeilbeheizung.Location = New System.Drawing.Point(171, 133)
        Me.NumericUpDownDachTeilbeheizung.Maximum = New Decimal(New Integer() {95, 0, 0, 0})
        Me.NumericUpDownDachTeilbeheizung.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownDachTeilbeheizung.Name = "NumericUpDownDachTeilbeheizung"
        Me.NumericUpDownDachTeilbeheizung.ReadOnly = True
        Me.NumericUpDownDachTeilbeheizung.Size = New System.Drawing.Size(42, 21)
        Me.NumericUpDownDachTeilbeheizung.TabIndex = 11
        Me.NumericUpDownDachTeilbeheizung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownDachTeilbeheizung.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PictureBoxDachVollbeheizt
        '
        Me.PictureBoxDachVollbeheizt.Image = My.Resources.Resources.d4
        Me.PictureBoxDachVollbeheizt.Location = New System.Drawing.Point(185, 36)
        Me.PictureBoxDachVollbeheizt.Name = "PictureBoxDachVollbeheizt"
        Me.PictureBoxDachVollbeheizt.Size = New System.Drawing.Size(51, 50)
        Me.PictureBoxDachVollbeheizt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDachVollbeheizt.TabIndex = 51
        Me.PictureBoxDachVollbeheizt.TabStop = False
        '
        'PictureBoxFlachdach
        '
        Me.PictureBoxFlachdach.Image = My.Resources.Resources.d1
        Me.PictureBoxFlachdach.Location = New System.Drawing.Point(14, 57)
        Me.PictureBoxFlachdach.Name = "PictureBoxFlachdach"
        Me.PictureBoxFlachdach.Size = New System.Drawing.Size(51, 29)
        Me.PictureBoxFlachdach.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFlachdach.TabIndex = 50
        Me.PictureBoxFlachdach.TabStop = False
        '
        'CheckBoxGebäudeGauben
        '
        Me.CheckBoxGebäudeGauben.AutoSize = True
        Me.CheckBoxGebäudeGauben.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxGebäudeGauben.Cursor = System.Windows.Forms.Cursors.Help
        Me.CheckBoxGebäudeGauben.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxGebäudeGauben.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxGebäudeGauben.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxGebäudeGauben.Location = New System.Drawing.Point(145, 185)
        Me.CheckBoxGebäudeGauben.Name = "CheckBoxGebäudeGauben"
        Me.CheckBoxGebäudeGauben.Size = New System.Drawing.Size(104, 20)
        Me.CheckBoxGebäudeGauben.TabIndex = 12
        Me.CheckBoxGebäudeGauben.Text = "mit Gaube(n)"
        Me.ToolTip1.SetToolTip(Me.CheckBoxGebäudeGauben, "... in der beheizten Zone")
        Me.CheckBoxGebäudeGauben.UseVisualStyleBackColor = False
        '
        'LabelGebäudeDach
        '
        Me.LabelGebäudeDach.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelGebäudeDach.BackColor = System.Drawing.Color.Transparent
        Me.LabelGebäudeDach.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGebäudeDach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGebäudeDach.Location = New System.Drawing.Point(13, 133)
        Me.LabelGebäudeDach.Name = "LabelGebäudeDach"
        Me.LabelGebäudeDach.Size = New System.Drawing.Size(222, 18)
        Me.LabelGebäudeDach.TabIndex = 53
        Me.LabelGebäudeDach.Text = "Ergebnis"
        Me.LabelGebäudeDach.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGebäudeDach.UseCompatibleTextRendering = True
        '
        'TrackBarGebäudeDach
        '
        Me.TrackBarGebäudeDach.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarGebäudeDach.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarGebäudeDach.LargeChange = 1
        Me.TrackBarGebäudeDach.Location = New System.Drawing.Point(28, 98)
        Me.TrackBarGebäudeDach.Maximum = 3
        Me.TrackBarGebäudeDach.Name = "TrackBarGebäudeDach"
        Me.TrackBarGebäudeDach.Size = New System.Drawing.Size(198, 45)
        Me.TrackBarGebäudeDach.TabIndex = 10
        Me.TrackBarGebäudeDach.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarGebäudeDach.Value = 1
        '
        'PictureBoxDachUnbeheizt
        '
        Me.PictureBoxDachUnbeheizt.Image = CType(resources.GetObject("PictureBoxDachUnbeheizt.Image"), System.Drawing.Image)
        Me.PictureBoxDachUnbeheizt.Location = New System.Drawing.Point(71, 36)
        Me.PictureBoxDachUnbeheizt.Name = "PictureBoxDachUnbeheizt"
        Me.PictureBoxDachUnbeheizt.Size = New System.Drawing.Size(51, 50)
        Me.PictureBoxDachUnbeheizt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDachUnbeheizt.TabIndex = 9
        Me.PictureBoxDachUnbeheizt.TabStop = False
        '
        'PictureBoxDachTeilbeheizt
        '
        Me.PictureBoxDachTeilbeheizt.Image = CType(resources.GetObject("PictureBoxDachTeilbeheizt.Image"), System.Drawing.Image)
        Me.PictureBoxDachTeilbeheizt.Location = New System.Drawing.Point(128, 36)
        Me.PictureBoxDachTeilbeheizt.Name = "PictureBoxDachTeilbeheizt"
        Me.PictureBoxDachTeilbeheizt.Size = New System.Drawing.Size(51, 50)
        Me.PictureBoxDachTeilbeheizt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDachTeilbeheizt.TabIndex = 7
        Me.PictureBoxDachTeilbeheizt.TabStop = False
        '
        'LabelHeadDach
        '
        Me.LabelHeadDach.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadDach.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadDach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadDach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadDach.Image = My.Resources.Resources.grau_label
        Me.LabelHeadDach.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadDach.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadDach.Name = "LabelHeadDach"
        Me.LabelHeadDach.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadDach.Size = New System.Drawing.Size(253, 22)
        Me.LabelHeadDach.TabIndex = 44
        Me.LabelHeadDach.Text = "Dach"
        Me.LabelHeadDach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGrunddaten
        '
        Me.PanelGrunddaten.BackColor = System.Drawing.SystemColors.Control
        Me.PanelGrunddaten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelGrunddaten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGrunddaten.Controls.Add(Me.NumGrunddatenRaumhöhe)
        Me.PanelGrunddaten.Controls.Add(Me.NumGrunddatenWohnfläche)
        Me.PanelGrunddaten.Controls.Add(Me.NumGrunddatenWohneinheit)
        Me.PanelGrunddaten.Controls.Add(Me.NumGrunddatenGeschosse)
        Me.PanelGrunddaten.Controls.Add(Me.NumGrunddatenBaujahr)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenWohnflächeM2)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenRaumhöheM)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenRaumhöhe)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenWohneinheiten)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenGeschosse)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenBaujahr)
        Me.PanelGrunddaten.Controls.Add(Me.LabelGrunddatenWohnfläche)
        Me.PanelGrunddaten.Controls.Add(Me.LabelHeadGrunddaten)
        Me.PanelGrunddaten.Location = New System.Drawing.Point(15, 20)
        Me.PanelGrunddaten.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.PanelGrunddaten.Name = "PanelGrunddaten"
        Me.PanelGrunddaten.Size = New System.Drawing.Size(280, 215)
        Me.PanelGrunddaten.TabIndex = 24
        '
        'NumGrunddatenRaumhöhe
        '
        Me.NumGrunddatenRaumhöhe.BackColor = System.Drawing.SystemColors.Window
        Me.NumGrunddatenRaumhöhe.DecimalPlaces = 2
        Me.NumGrunddatenRaumhöhe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumGrunddatenRaumhöhe.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumGrunddatenRaumhöhe.Location = New System.Drawing.Point(167, 154)
        Me.NumGrunddatenRaumhöhe.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumGrunddatenRaumhöhe.Minimum = New Decimal(New Integer() {21, 0, 0, 65536})
        Me.NumGrunddatenRaumhöhe.Name = "NumGrunddatenRaumhöhe"
        Me.NumGrunddatenRaumhöhe.ReadOnly = True
        Me.NumGrunddatenRaumhöhe.Size = New System.Drawing.Size(74, 21)
        Me.NumGrunddatenRaumhöhe.TabIndex = 62
        Me.NumGrunddatenRaumhöhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumGrunddatenRaumhöhe.Value = New Decimal(New Integer() {235, 0, 0, 131072})
        '
        'NumGrunddatenWohnfläche
        '
        Me.NumGrunddatenWohnfläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumGrunddatenWohnfläche.DecimalPlaces = 1
        Me.NumGrunddatenWohnfläche.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumGrunddatenWohnfläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumGrunddatenWohnfläche.Location = New System.Drawing.Point(167, 124)
        Me.NumGrunddatenWohnfläche.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.NumGrunddatenWohnfläche.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumGrunddatenWohnfläche.Name = "NumGrunddatenWohnfläche"
        Me.NumGrunddatenWohnfläche.Size = New System.Drawing.Size(74, 21)
        Me.NumGrunddatenWohnfläche.TabIndex = 61
        Me.NumGrunddatenWohnfläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumGrunddatenWohnfläche.Value = New Decimal(New Integer() {130, 0, 0, 0})
        '
        'NumGrunddatenWohneinheit
        '
        Me.NumGrunddatenWohneinheit.BackColor = System.Drawing.SystemColors.Window
        Me.NumGrunddatenWohneinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumGrunddatenWohneinheit.Location = New System.Drawing.Point(167, 95)
        Me.NumGrunddatenWohneinheit.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumGrunddatenWohneinheit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumGrunddatenWohneinheit.Name = "NumGrunddatenWohneinheit"
        Me.NumGrunddatenWohneinheit.ReadOnly = True
        Me.NumGrunddatenWohneinheit.Size = New System.Drawing.Size(74, 21)
        Me.NumGrunddatenWohneinheit.TabIndex = 60
        Me.NumGrunddatenWohneinheit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumGrunddatenWohneinheit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumGrunddatenGeschosse
        '
        Me.NumGrunddatenGeschosse.BackColor = System.Drawing.SystemColors.Window
        Me.NumGrunddatenGeschosse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumGrunddatenGeschosse.Location = New System.Drawing.Point(167, 66)
        Me.NumGrunddatenGeschosse.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumGrunddatenGeschosse.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumGrunddatenGeschosse.Name = "NumGrunddatenGeschosse"
        Me.NumGrunddatenGeschosse.ReadOnly = True
        Me.NumGrunddatenGeschosse.Size = New System.Drawing.Size(74, 21)
        Me.NumGrunddatenGeschosse.TabIndex = 59
        Me.NumGrunddatenGeschosse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumGrunddatenGeschosse.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumGrunddatenBaujahr
        '
        Me.NumGrunddatenBaujahr.BackColor = System.Drawing.SystemColors.Window
        Me.NumGrunddatenBaujahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumGrunddatenBaujahr.Location = New System.Drawing.Point(167, 36)
        Me.NumGrunddatenBaujahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumGrunddatenBaujahr.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumGrunddatenBaujahr.Name = "NumGrunddatenBaujahr"
        Me.NumGrunddatenBaujahr.ReadOnly = True
        Me.NumGrunddatenBaujahr.Size = New System.Drawing.Size(74, 21)
        Me.NumGrunddatenBaujahr.TabIndex = 58
        Me.NumGrunddatenBaujahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumGrunddatenBaujahr.Value = New Decimal(New Integer() {1975, 0, 0, 0})
        '
        'LabelGrunddatenWohnflächeM2
        '
        Me.LabelGrunddatenWohnflächeM2.AutoSize = True
        Me.LabelGrunddatenWohnflächeM2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenWohnflächeM2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenWohnflächeM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenWohnflächeM2.Location = New System.Drawing.Point(242, 126)
        Me.LabelGrunddatenWohnflächeM2.Name = "LabelGrunddatenWohnflächeM2"
        Me.LabelGrunddatenWohnflächeM2.Size = New System.Drawing.Size(22, 15)
        Me.LabelGrunddatenWohnflächeM2.TabIndex = 56
        Me.LabelGrunddatenWohnflächeM2.Text = "m²"
        '
        'LabelGrunddatenRaumhöheM
        '
        Me.LabelGrunddatenRaumhöheM.AutoSize = True
        Me.LabelGrunddatenRaumhöheM.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenRaumhöheM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenRaumhöheM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenRaumhöheM.Location = New System.Drawing.Point(242, 156)
        Me.LabelGrunddatenRaumhöheM.Name = "LabelGrunddatenRaumhöheM"
        Me.LabelGrunddatenRaumhöheM.Size = New System.Drawing.Size(18, 15)
        Me.LabelGrunddatenRaumhöheM.TabIndex = 55
        Me.LabelGrunddatenRaumhöheM.Text = "m"
        '
        'LabelGrunddatenRaumhöhe
        '
        Me.LabelGrunddatenRaumhöhe.AutoSize = True
        Me.LabelGrunddatenRaumhöhe.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenRaumhöhe.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelGrunddatenRaumhöhe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenRaumhöhe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenRaumhöhe.Location = New System.Drawing.Point(13, 156)
        Me.LabelGrunddatenRaumhöhe.Name = "LabelGrunddatenRaumhöhe"
        Me.LabelGrunddatenRaumhöhe.Size = New System.Drawing.Size(101, 15)
        Me.LabelGrunddatenRaumhöhe.TabIndex = 53
        Me.LabelGrunddatenRaumhöhe.Text = "lichte Raumhöhe"
        Me.ToolTip1.SetToolTip(Me.LabelGrunddatenRaumhöhe, "gemessen von Oberkante Fußboden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bis Un" & _
        "terkante Decke")
        '
        'LabelGrunddatenWohneinheiten
        '
        Me.LabelGrunddatenWohneinheiten.AutoSize = True
        Me.LabelGrunddatenWohneinheiten.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenWohneinheiten.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenWohneinheiten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenWohneinheiten.Location = New System.Drawing.Point(13, 97)
        Me.LabelGrunddatenWohneinheiten.Name = "LabelGrunddatenWohneinheiten"
        Me.LabelGrunddatenWohneinheiten.Size = New System.Drawing.Size(132, 15)
        Me.LabelGrunddatenWohneinheiten.TabIndex = 52
        Me.LabelGrunddatenWohneinheiten.Text = "Anzahl  Wohneinheiten"
        '
        'LabelGrunddatenGeschosse
        '
        Me.LabelGrunddatenGeschosse.AutoSize = True
        Me.LabelGrunddatenGeschosse.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenGeschosse.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelGrunddatenGeschosse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenGeschosse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenGeschosse.Location = New System.Drawing.Point(13, 68)
        Me.LabelGrunddatenGeschosse.Name = "LabelGrunddatenGeschosse"
        Me.LabelGrunddatenGeschosse.Size = New System.Drawing.Size(120, 15)
        Me.LabelGrunddatenGeschosse.TabIndex = 51
        Me.LabelGrunddatenGeschosse.Text = "beheizte Geschosse"
        Me.ToolTip1.SetToolTip(Me.LabelGrunddatenGeschosse, "Anzahl der Geschosse" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ohne Dach und Keller")
        '
        'LabelGrunddatenBaujahr
        '
        Me.LabelGrunddatenBaujahr.AutoSize = True
        Me.LabelGrunddatenBaujahr.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenBaujahr.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelGrunddatenBaujahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenBaujahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenBaujahr.Location = New System.Drawing.Point(13, 38)
        Me.LabelGrunddatenBaujahr.Name = "LabelGrunddatenBaujahr"
        Me.LabelGrunddatenBaujahr.Size = New System.Drawing.Size(50, 15)
        Me.LabelGrunddatenBaujahr.TabIndex = 50
        Me.LabelGrunddatenBaujahr.Text = "Baujahr"
        Me.ToolTip1.SetToolTip(Me.LabelGrunddatenBaujahr, "Erstmalige Fertigstellung")
        '
        'LabelGrunddatenWohnfläche
        '
        Me.LabelGrunddatenWohnfläche.AutoSize = True
        Me.LabelGrunddatenWohnfläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelGrunddatenWohnfläche.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrunddatenWohnfläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGrunddatenWohnfläche.Location = New System.Drawing.Point(13, 126)
        Me.LabelGrunddatenWohnfläche.Name = "LabelGrunddatenWohnfläche"
        Me.LabelGrunddatenWohnfläche.Size = New System.Drawing.Size(121, 15)
        Me.LabelGrunddatenWohnfläche.TabIndex = 54
        Me.LabelGrunddatenWohnfläche.Text = "beheizte Wohnfläche"
        '
        'LabelHeadGrunddaten
        '
        Me.LabelHeadGrunddaten.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadGrunddaten.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadGrunddaten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadGrunddaten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadGrunddaten.Image = My.Resources.Resources.grau_label
        Me.LabelHeadGrunddaten.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadGrunddaten.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadGrunddaten.Name = "LabelHeadGrunddaten"
        Me.LabelHeadGrunddaten.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadGrunddaten.Size = New System.Drawing.Size(278, 22)
        Me.LabelHeadGrunddaten.TabIndex = 40
        Me.LabelHeadGrunddaten.Text = "Grunddaten"
        Me.LabelHeadGrunddaten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGebäudetyp
        '
        Me.PanelGebäudetyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelGebäudetyp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGebäudetyp.Controls.Add(Me.LabelGebäudeTyp)
        Me.PanelGebäudetyp.Controls.Add(Me.TrackBarGebäudeTyp)
        Me.PanelGebäudetyp.Controls.Add(Me.PictureBoxMittelhaus)
        Me.PanelGebäudetyp.Controls.Add(Me.PictureBoxEndhaus)
        Me.PanelGebäudetyp.Controls.Add(Me.PictureBoxFreistehendesHaus)
        Me.PanelGebäudetyp.Controls.Add(Me.LabelHeadGebäudetyp)
        Me.PanelGebäudetyp.Location = New System.Drawing.Point(315, 20)
        Me.PanelGebäudetyp.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.PanelGebäudetyp.Name = "PanelGebäudetyp"
        Me.PanelGebäudetyp.Size = New System.Drawing.Size(255, 215)
        Me.PanelGebäudetyp.TabIndex = 26
        '
        'LabelGebäudeTyp
        '
        Me.LabelGebäudeTyp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelGebäudeTyp.BackColor = System.Drawing.Color.Transparent
        Me.LabelGebäudeTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGebäudeTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGebäudeTyp.Location = New System.Drawing.Point(26, 152)
        Me.LabelGebäudeTyp.Name = "LabelGebäudeTyp"
        Me.LabelGebäudeTyp.Size = New System.Drawing.Size(209, 18)
        Me.LabelGebäudeTyp.TabIndex = 51
        Me.LabelGebäudeTyp.Text = "ErgebnisGebäudetyp"
        Me.LabelGebäudeTyp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGebäudeTyp.UseCompatibleTextRendering = True
        '
        'TrackBarGebäudeTyp
        '
        Me.TrackBarGebäudeTyp.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarGebäudeTyp.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

End Class
