Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'LabelKDNachtragProzent
        '
        Me.LabelKDNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelKDNachtragProzent.TabIndex = 132
        Me.LabelKDNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownKDNachtragDicke
        '
        Me.NumericUpDownKDNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownKDNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownKDNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownKDNachtragDicke.Name = "NumericUpDownKDNachtragDicke"
        Me.NumericUpDownKDNachtragDicke.ReadOnly = True
        Me.NumericUpDownKDNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownKDNachtragDicke.TabIndex = 27
        Me.NumericUpDownKDNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownKDNachtragAnteil
        '
        Me.NumericUpDownKDNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownKDNachtragAnteil.Name = "NumericUpDownKDNachtragAnteil"
        Me.NumericUpDownKDNachtragAnteil.ReadOnly = True
        Me.NumericUpDownKDNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownKDNachtragAnteil.TabIndex = 28
        Me.NumericUpDownKDNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKDNachtragCm
        '
        Me.LabelKDNachtragCm.AutoSize = True
        Me.LabelKDNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelKDNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKDNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelKDNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKDNachtragCm.Name = "LabelKDNachtragCm"
        Me.LabelKDNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelKDNachtragCm.TabIndex = 131
        Me.LabelKDNachtragCm.Text = "cm   auf"
        '
        'PanelBauteilAW
        '
        Me.PanelBauteilAW.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilAW.Controls.Add(Me.PanelAWLeer2)
        Me.PanelBauteilAW.Controls.Add(Me.PanelBauteilAWTyp)
        Me.PanelBauteilAW.Controls.Add(Me.PanelAWLeer)
        Me.PanelBauteilAW.Controls.Add(Me.PanelBauteilAWUWert)
        Me.PanelBauteilAW.Controls.Add(Me.PanelBauteilAWFläche)
        Me.PanelBauteilAW.Controls.Add(Me.PanelBauteilAWNachtrag)
        Me.PanelBauteilAW.Controls.Add(Me.PanelBauteilAWKonstruktion)
        Me.PanelBauteilAW.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilAW.Location = New System.Drawing.Point(0, 180)
        Me.PanelBauteilAW.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilAW.Name = "PanelBauteilAW"
        Me.PanelBauteilAW.Size = New System.Drawing.Size(956, 47)
        Me.PanelBauteilAW.TabIndex = 72
        '
        'PanelAWLeer2
        '
        Me.PanelAWLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelAWLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelAWLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelAWLeer2.Name = "PanelAWLeer2"
        Me.PanelAWLeer2.Size = New System.Drawing.Size(1000, 47)
        Me.PanelAWLeer2.TabIndex = 84
        '
        'PanelBauteilAWTyp
        '
        Me.PanelBauteilAWTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilAWTyp.Controls.Add(Me.PictureBoxBauteilAW)
        Me.PanelBauteilAWTyp.Controls.Add(Me.LabelAWName)
        Me.PanelBauteilAWTyp.Location = New System.Drawing.Point(18, 1)
        Me.PanelBauteilAWTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilAWTyp.Name = "PanelBauteilAWTyp"
        Me.PanelBauteilAWTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilAWTyp.TabIndex = 83
        '
        'PictureBoxBauteilAW
        '
        Me.PictureBoxBauteilAW.Image = Global.Energieprofil.My.Resources.Resources.aw
        Me.PictureBoxBauteilAW.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilAW.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxBauteilAW.Name = "PictureBoxBauteilAW"
        Me.PictureBoxBauteilAW.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilAW.TabIndex = 53
        Me.PictureBoxBauteilAW.TabStop = False
        '
        'LabelAWName
        '
        Me.LabelAWName.AutoSize = True
        Me.LabelAWName.BackColor = System.Drawing.Color.Transparent
        Me.LabelAWName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAWName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAWName.Location = New System.Drawing.Point(44, 19)
        Me.LabelAWName.Name = "LabelAWName"
        Me.LabelAWName.Size = New System.Drawing.Size(68, 14)
        Me.LabelAWName.TabIndex = 122
        Me.LabelAWName.Text = "Außenwand"
        '
        'PanelAWLeer
        '
        Me.PanelAWLeer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelAWLeer.Location = New System.Drawing.Point(0, 0)
        Me.PanelAWLeer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelAWLeer.Name = "PanelAWLeer"
        Me.PanelAWLeer.Size = New System.Drawing.Size(18, 47)
        Me.PanelAWLeer.TabIndex = 88
        '
        'PanelBauteilAWUWert
        '
        Me.PanelBauteilAWUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilAWUWert.Controls.Add(Me.ComboBoxAWUWertTypologie)
        Me.PanelBauteilAWUWert.Controls.Add(Me.LabelAWUWertEinheit)
        Me.PanelBauteilAWUWert.Controls.Add(Me.NumericUpDownAWUWert)
        Me.PanelBauteilAWUWert.Location = New System.Drawing.Point(694, 1)
        Me.PanelBauteilAWUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilAWUWert.Name = "PanelBauteilAWUWert"
        Me.PanelBauteilAWUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilAWUWert.TabIndex = 87
        '
        'ComboBoxAWUWertTypologie
        '
        Me.ComboBoxAWUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAWUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxAWUWertTypologie.FormattingEnabled = True
        Me.ComboBoxAWUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxAWUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxAWUWertTypologie.Name = "ComboBoxAWUWertTypologie"
        Me.ComboBoxAWUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxAWUWertTypologie.TabIndex = 23
        '
        'LabelAWUWertEinheit
        '
        Me.LabelAWUWertEinheit.AutoSize = True
        Me.LabelAWUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelAWUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAWUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelAWUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelAWUWertEinheit.Name = "LabelAWUWertEinheit"
        Me.LabelAWUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelAWUWertEinheit.TabIndex = 127
        Me.LabelAWUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownAWUWert
        '
        Me.NumericUpDownAWUWert.DecimalPlaces = 2
        Me.NumericUpDownAWUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownAWUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownAWUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownAWUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownAWUWert.Name = "NumericUpDownAWUWert"
        Me.NumericUpDownAWUWert.ReadOnly = True
        Me.NumericUpDownAWUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownAWUWert.TabIndex = 24
        Me.NumericUpDownAWUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownAWUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilAWFläche
        '
        Me.PanelBauteilAWFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilAWFläche.Controls.Add(Me.NumAWFläche)
        Me.PanelBauteilAWFläche.Controls.Add(Me.LabelWandFläche)
        Me.PanelBauteilAWFläche.Location = New System.Drawing.Point(164, 1)
        Me.PanelBauteilAWFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilAWFläche.Name = "PanelBauteilAWFläche"
        Me.PanelBauteilAWFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilAWFläche.TabIndex = 84
        '
        'NumAWFläche
        '
        Me.NumAWFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumAWFläche.DecimalPlaces = 1
        Me.NumAWFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumAWFläche.Location = New System.Drawing.Point(13, 12)
        Me.NumAWFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumAWFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumAWFläche.Name = "NumAWFläche"
        Me.NumAWFläche.ReadOnly = True
        Me.NumAWFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumAWFläche.TabIndex = 124
        Me.NumAWFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumAWFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelWandFläche
        '
        Me.LabelWandFläche.AutoSize = True
        Me.LabelWandFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelWandFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelWandFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelWandFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelWandFläche.Name = "LabelWandFläche"
        Me.LabelWandFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelWandFläche.TabIndex = 123
        Me.LabelWandFläche.Text = "m²"
        '
        'PanelBauteilAWNachtrag
        '
        Me.PanelBauteilAWNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilAWNachtrag.Controls.Add(Me.LabelAWNachtragMit)
        Me.PanelBauteilAWNachtrag.Controls.Add(Me.LabelAWNachtragProzent)
        Me.PanelBauteilAWNachtrag.Controls.Add(Me.NumericUpDownAWNachtragDicke)
        Me.PanelBauteilAWNachtrag.Controls.Add(Me.NumericUpDownAWNachtragAnteil)
        Me.PanelBauteilAWNachtrag.Controls.Add(Me.LabelAWNachtragCm)
        Me.PanelBauteilAWNachtrag.Location = New System.Drawing.Point(402, 1)
        Me.PanelBauteilAWNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilAWNachtrag.Name = "PanelBauteilAWNachtrag"
        Me.PanelBauteilAWNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilAWNachtrag.TabIndex = 86
        '
        'LabelAWNachtragMit
        '
        Me.LabelAWNachtragMit.AutoSize = True
        Me.LabelAWNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelAWNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAWNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelAWNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelAWNachtragMit.Name = "LabelAWNachtragMit"
        Me.LabelAWNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelAWNachtragMit.TabIndex = 124
        Me.LabelAWNachtragMit.Text = "mit"
        '
        'LabelAWNachtragProzent
        '
        Me.LabelAWNachtragProzent.AutoSize = True
        Me.LabelAWNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelAWNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAWNachtragProzent.Location = New System.Drawing.Point(200, 15)
        Me.LabelAWNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelAWNachtragProzent.Name = "LabelAWNachtragProzent"
        Me.LabelAWNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelAWNachtragProzent.TabIndex = 126
        Me.LabelAWNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownAWNachtragDicke
        '
        Me.NumericUpDownAWNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownAWNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownAWNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownAWNachtragDicke.Name = "NumericUpDownAWNachtragDicke"
        Me.NumericUpDownAWNachtragDicke.ReadOnly = True
        Me.NumericUpDownAWNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownAWNachtragDicke.TabIndex = 21
        Me.NumericUpDownAWNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownAWNachtragAnteil
        '
        Me.NumericUpDownAWNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownAWNachtragAnteil.Name = "NumericUpDownAWNachtragAnteil"
        Me.NumericUpDownAWNachtragAnteil.ReadOnly = True
        Me.NumericUpDownAWNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownAWNachtragAnteil.TabIndex = 22
        Me.NumericUpDownAWNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAWNachtragCm
        '
        Me.LabelAWNachtragCm.AutoSize = True
        Me.LabelAWNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelAWNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAWNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelAWNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelAWNachtragCm.Name = "LabelAWNachtragCm"
        Me.LabelAWNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelAWNachtragCm.TabIndex = 125
        Me.LabelAWNachtragCm.Text = "cm   auf"
        '
        'PanelBauteilAWKonstruktion
        '
        Me.PanelBauteilAWKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilAWKonstruktion.Controls.Add(Me.ComboBoxAWKonstruktion)
        Me.PanelBauteilAWKonstruktion.Location = New System.Drawing.Point(288, 1)
        Me.PanelBauteilAWKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilAWKonstruktion.Name = "PanelBauteilAWKonstruktion"
        Me.PanelBauteilAWKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilAWKonstruktion.TabIndex = 85
        '
        'ComboBoxAWKonstruktion
        '
        Me.ComboBoxAWKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAWKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxAWKonstruktion.FormattingEnabled = True
        Me.ComboBoxAWKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxAWKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxAWKonstruktion.Name = "ComboBoxAWKonstruktion"
        Me.ComboBoxAWKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxAWKonstruktion.TabIndex = 20
        '
        'PanelBauteilOGD
        '
        Me.PanelBauteilOGD.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilOGD.Controls.Add(Me.PanelOGDLeer2)
        Me.PanelBauteilOGD.Controls.Add(Me.PanelBauteilOGDTyp)
        Me.PanelBauteilOGD.Controls.Add(Me.PanelBauteilOGDFläche)
        Me.PanelBauteilOGD.Controls.Add(Me.PanelOGDLerr)
        Me.PanelBauteilOGD.Controls.Add(Me.PanelBauteilOGDUWert)
        Me.PanelBauteilOGD.Controls.Add(Me.PanelBauteilOGDKonstruktion)
        Me.PanelBauteilOGD.Controls.Add(Me.PanelBauteilOGDNachtrag)
        Me.PanelBauteilOGD.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilOGD.Location = New System.Drawing.Point(0, 134)
        Me.PanelBauteilOGD.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilOGD.Name = "PanelBauteilOGD"
        Me.PanelBauteilOGD.Size = New System.Drawing.Size(956, 46)
        Me.PanelBauteilOGD.TabIndex = 71
        '
        'PanelOGDLeer2
        '
        Me.PanelOGDLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelOGDLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelOGDLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelOGDLeer2.Name = "PanelOGDLeer2"
        Me.PanelOGDLeer2.Size = New System.Drawing.Size(1000, 46)
        Me.PanelOGDLeer2.TabIndex = 84
        '
        'PanelBauteilOGDTyp
        '
        Me.PanelBauteilOGDTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilOGDTyp.Controls.Add(Me.PictureBoxBauteilOGD)
        Me.PanelBauteilOGDTyp.Controls.Add(Me.LabelOGDName)
        Me.PanelBauteilOGDTyp.Location = New System.Drawing.Point(18, 1)
        Me.PanelBauteilOGDTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilOGDTyp.Name = "PanelBauteilOGDTyp"
        Me.PanelBauteilOGDTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilOGDTyp.TabIndex = 78
        '
        'PictureBoxBauteilOGD
        '
        Me.PictureBoxBauteilOGD.Image = Global.Energieprofil.My.Resources.Resources.ogd
        Me.PictureBoxBauteilOGD.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilOGD.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxBauteilOGD.Name = "PictureBoxBauteilOGD"
        Me.PictureBoxBauteilOGD.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilOGD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilOGD.TabIndex = 53
        Me.PictureBoxBauteilOGD.TabStop = False
        '
        'LabelOGDName
        '
        Me.LabelOGDName.AutoSize = True
        Me.LabelOGDName.BackColor = System.Drawing.Color.Transparent
        Me.LabelOGDName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOGDName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOGDName.Location = New System.Drawing.Point(44, 19)
        Me.LabelOGDName.Name = "LabelOGDName"
        Me.LabelOGDName.Size = New System.Drawing.Size(77, 14)
        Me.LabelOGDName.TabIndex = 116
        Me.LabelOGDName.Text = "oberste Decke"
        '
        'PanelBauteilOGDFläche
        '
        Me.PanelBauteilOGDFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilOGDFläche.Controls.Add(Me.NumOGDFläche)
        Me.PanelBauteilOGDFläche.Controls.Add(Me.LabelOGDFläche)
        Me.PanelBauteilOGDFläche.Location = New System.Drawing.Point(164, 1)
        Me.PanelBauteilOGDFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilOGDFläche.Name = "PanelBauteilOGDFläche"
        Me.PanelBauteilOGDFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilOGDFläche.TabIndex = 79
        '
        'NumOGDFläche
        '
        Me.NumOGDFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumOGDFläche.DecimalPlaces = 1
        Me.NumOGDFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumOGDFläche.Location = New System.Drawing.Point(13, 12)
        Me.NumOGDFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumOGDFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumOGDFläche.Name = "NumOGDFläche"
        Me.NumOGDFläche.ReadOnly = True
        Me.NumOGDFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumOGDFläche.TabIndex = 118
        Me.NumOGDFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumOGDFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelOGDFläche
        '
        Me.LabelOGDFläche.AutoSize = True
        Me.LabelOGDFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelOGDFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOGDFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelOGDFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelOGDFläche.Name = "LabelOGDFläche"
        Me.LabelOGDFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelOGDFläche.TabIndex = 117
        Me.LabelOGDFläche.Text = "m²"
        '
        'PanelOGDLerr
        '
        Me.PanelOGDLerr.BackColor = System.Drawing.SystemColors.Control
        Me.PanelOGDLerr.Location = New System.Drawing.Point(0, 0)
        Me.PanelOGDLerr.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelOGDLerr.Name = "PanelOGDLerr"
        Me.PanelOGDLerr.Size = New System.Drawing.Size(18, 46)
        Me.PanelOGDLerr.TabIndex = 83
        '
        'PanelBauteilOGDUWert
        '
        Me.PanelBauteilOGDUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilOGDUWert.Controls.Add(Me.ComboBoxOGDUWertTypologie)
        Me.PanelBauteilOGDUWert.Controls.Add(Me.LabelOGDUWertEinheit)
        Me.PanelBauteilOGDUWert.Controls.Add(Me.NumericUpDownOGDUWert)
        Me.PanelBauteilOGDUWert.Location = New System.Drawing.Point(694, 1)
        Me.PanelBauteilOGDUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilOGDUWert.Name = "PanelBauteilOGDUWert"
        Me.PanelBauteilOGDUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilOGDUWert.TabIndex = 82
        '
        'ComboBoxOGDUWertTypologie
        '
        Me.ComboBoxOGDUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOGDUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxOGDUWertTypologie.FormattingEnabled = True
        Me.ComboBoxOGDUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxOGDUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxOGDUWertTypologie.Name = "ComboBoxOGDUWertTypologie"
        Me.ComboBoxOGDUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxOGDUWertTypologie.TabIndex = 17
        '
        'LabelOGDUWertEinheit
        '
        Me.LabelOGDUWertEinheit.AutoSize = True
        Me.LabelOGDUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelOGDUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOGDUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelOGDUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelOGDUWertEinheit.Name = "LabelOGDUWertEinheit"
        Me.LabelOGDUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelOGDUWertEinheit.TabIndex = 121
        Me.LabelOGDUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownOGDUWert
        '
        Me.NumericUpDownOGDUWert.DecimalPlaces = 2
        Me.NumericUpDownOGDUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownOGDUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownOGDUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownOGDUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownOGDUWert.Name = "NumericUpDownOGDUWert"
        Me.NumericUpDownOGDUWert.ReadOnly = True
        Me.NumericUpDownOGDUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownOGDUWert.TabIndex = 18
        Me.NumericUpDownOGDUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownOGDUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilOGDKonstruktion
        '
        Me.PanelBauteilOGDKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilOGDKonstruktion.Controls.Add(Me.ComboBoxOGDKonstruktion)
        Me.PanelBauteilOGDKonstruktion.Location = New System.Drawing.Point(288, 1)
        Me.PanelBauteilOGDKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilOGDKonstruktion.Name = "PanelBauteilOGDKonstruktion"
        Me.PanelBauteilOGDKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilOGDKonstruktion.TabIndex = 80
        '
        'ComboBoxOGDKonstruktion
        '
        Me.ComboBoxOGDKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOGDKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxOGDKonstruktion.FormattingEnabled = True
        Me.ComboBoxOGDKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxOGDKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxOGDKonstruktion.Name = "ComboBoxOGDKonstruktion"
        Me.ComboBoxOGDKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxOGDKonstruktion.TabIndex = 14
        '
        'PanelBauteilOGDNachtrag
        '
        Me.PanelBauteilOGDNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilOGDNachtrag.Controls.Add(Me.LabelOGDNachtragMit)
        Me.PanelBauteilOGDNachtrag.Controls.Add(Me.LabelOGDNachtragProzent)
        Me.PanelBauteilOGDNachtrag.Controls.Add(Me.NumericUpDownOGDNachtragDicke)
        Me.PanelBauteilOGDNachtrag.Controls.Add(Me.NumericUpDownOGDNachtragAnteil)
        Me.PanelBauteilOGDNachtrag.Controls.Add(Me.LabelOGDNachtragCm)
        Me.PanelBauteilOGDNachtrag.Location = New System.Drawing.Point(402, 1)
        Me.PanelBauteilOGDNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilOGDNachtrag.Name = "PanelBauteilOGDNachtrag"
        Me.PanelBauteilOGDNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilOGDNachtrag.TabIndex = 81
        '
        'LabelOGDNachtragMit
        '
        Me.LabelOGDNachtragMit.AutoSize = True
        Me.LabelOGDNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelOGDNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOGDNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelOGDNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelOGDNachtragMit.Name = "LabelOGDNachtragMit"
        Me.LabelOGDNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelOGDNachtragMit.TabIndex = 118
        Me.LabelOGDNachtragMit.Text = "mit"
        '
        'LabelOGDNachtragProzent
        '
        Me.LabelOGDNachtragProzent.AutoSize = True
        Me.LabelOGDNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelOGDNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOGDNachtragProzent.Location = New System.Drawing.Point(200, 15)
        Me.LabelOGDNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelOGDNachtragProzent.Name = "LabelOGDNachtragProzent"
        Me.LabelOGDNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelOGDNachtragProzent.TabIndex = 120
        Me.LabelOGDNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownOGDNachtragDicke
        '
        Me.NumericUpDownOGDNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownOGDNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownOGDNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownOGDNachtragDicke.Name = "NumericUpDownOGDNachtragDicke"
        Me.NumericUpDownOGDNachtragDicke.ReadOnly = True
        Me.NumericUpDownOGDNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownOGDNachtragDicke.TabIndex = 15
        Me.NumericUpDownOGDNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownOGDNachtragAnteil
        '
        Me.NumericUpDownOGDNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownOGDNachtragAnteil.Name = "NumericUpDownOGDNachtragAnteil"
        Me.NumericUpDownOGDNachtragAnteil.ReadOnly = True
        Me.NumericUpDownOGDNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownOGDNachtragAnteil.TabIndex = 16
        Me.NumericUpDownOGDNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelOGDNachtragCm
        '
        Me.LabelOGDNachtragCm.AutoSize = True
        Me.LabelOGDNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelOGDNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOGDNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelOGDNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelOGDNachtragCm.Name = "LabelOGDNachtragCm"
        Me.LabelOGDNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelOGDNachtragCm.TabIndex = 119
        Me.LabelOGDNachtragCm.Text = "cm   auf"
        '
        'PanelBauteilSD
        '
        Me.PanelBauteilSD.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilSD.Controls.Add(Me.PanelSDLeer2)
        Me.PanelBauteilSD.Controls.Add(Me.PanelBauteilSDTyp)
        Me.PanelBauteilSD.Controls.Add(Me.PanelBauteilSDFläche)
        Me.PanelBauteilSD.Controls.Add(Me.PanelSDLeer)
        Me.PanelBauteilSD.Controls.Add(Me.PanelBauteilSDUWert)
        Me.PanelBauteilSD.Controls.Add(Me.PanelBauteilSDKonstruktion)
        Me.PanelBauteilSD.Controls.Add(Me.PanelBauteilSDNachtrag)
        Me.PanelBauteilSD.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBauteilSD.Location = New System.Drawing.Point(0, 88)
        Me.PanelBauteilSD.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilSD.Name = "PanelBauteilSD"
        Me.PanelBauteilSD.Size = New System.Drawing.Size(956, 46)
        Me.PanelBauteilSD.TabIndex = 70
        '
        'PanelSDLeer2
        '
        Me.PanelSDLeer2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelSDLeer2.Location = New System.Drawing.Point(934, 0)
        Me.PanelSDLeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSDLeer2.Name = "PanelSDLeer2"
        Me.PanelSDLeer2.Size = New System.Drawing.Size(1000, 46)
        Me.PanelSDLeer2.TabIndex = 79
        '
        'PanelBauteilSDTyp
        '
        Me.PanelBauteilSDTyp.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilSDTyp.Controls.Add(Me.PictureBoxBauteilSD)
        Me.PanelBauteilSDTyp.Controls.Add(Me.LabelSDName)
        Me.PanelBauteilSDTyp.Location = New System.Drawing.Point(18, 1)
        Me.PanelBauteilSDTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBauteilSDTyp.Name = "PanelBauteilSDTyp"
        Me.PanelBauteilSDTyp.Size = New System.Drawing.Size(145, 45)
        Me.PanelBauteilSDTyp.TabIndex = 73
        '
        'PictureBoxBauteilSD
        '
        Me.PictureBoxBauteilSD.Image = Global.Energieprofil.My.Resources.Resources.da
        Me.PictureBoxBauteilSD.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBauteilSD.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PictureBoxBauteilSD.Name = "PictureBoxBauteilSD"
        Me.PictureBoxBauteilSD.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxBauteilSD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBauteilSD.TabIndex = 53
        Me.PictureBoxBauteilSD.TabStop = False
        '
        'LabelSDName
        '
        Me.LabelSDName.AutoSize = True
        Me.LabelSDName.BackColor = System.Drawing.Color.Transparent
        Me.LabelSDName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSDName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSDName.Location = New System.Drawing.Point(44, 19)
        Me.LabelSDName.Name = "LabelSDName"
        Me.LabelSDName.Size = New System.Drawing.Size(32, 14)
        Me.LabelSDName.TabIndex = 110
        Me.LabelSDName.Text = "Dach"
        '
        'PanelBauteilSDFläche
        '
        Me.PanelBauteilSDFläche.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilSDFläche.Controls.Add(Me.NumSDFläche)
        Me.PanelBauteilSDFläche.Controls.Add(Me.LabelSDFläche)
        Me.PanelBauteilSDFläche.Location = New System.Drawing.Point(164, 1)
        Me.PanelBauteilSDFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilSDFläche.Name = "PanelBauteilSDFläche"
        Me.PanelBauteilSDFläche.Size = New System.Drawing.Size(123, 45)
        Me.PanelBauteilSDFläche.TabIndex = 74
        '
        'NumSDFläche
        '
        Me.NumSDFläche.BackColor = System.Drawing.SystemColors.Window
        Me.NumSDFläche.DecimalPlaces = 1
        Me.NumSDFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumSDFläche.Location = New System.Drawing.Point(13, 12)
        Me.NumSDFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumSDFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumSDFläche.Name = "NumSDFläche"
        Me.NumSDFläche.ReadOnly = True
        Me.NumSDFläche.Size = New System.Drawing.Size(70, 21)
        Me.NumSDFläche.TabIndex = 112
        Me.NumSDFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumSDFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelSDFläche
        '
        Me.LabelSDFläche.AutoSize = True
        Me.LabelSDFläche.BackColor = System.Drawing.Color.Transparent
        Me.LabelSDFläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSDFläche.Location = New System.Drawing.Point(86, 15)
        Me.LabelSDFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelSDFläche.Name = "LabelSDFläche"
        Me.LabelSDFläche.Size = New System.Drawing.Size(22, 15)
        Me.LabelSDFläche.TabIndex = 111
        Me.LabelSDFläche.Text = "m²"
        '
        'PanelSDLeer
        '
        Me.PanelSDLeer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelSDLeer.Location = New System.Drawing.Point(0, 0)
        Me.PanelSDLeer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSDLeer.Name = "PanelSDLeer"
        Me.PanelSDLeer.Size = New System.Drawing.Size(18, 46)
        Me.PanelSDLeer.TabIndex = 78
        '
        'PanelBauteilSDUWert
        '
        Me.PanelBauteilSDUWert.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilSDUWert.Controls.Add(Me.ComboBoxSDUWertTypologie)
        Me.PanelBauteilSDUWert.Controls.Add(Me.LabelSDUWertEinheit)
        Me.PanelBauteilSDUWert.Controls.Add(Me.NumericUpDownSDUWert)
        Me.PanelBauteilSDUWert.Location = New System.Drawing.Point(694, 1)
        Me.PanelBauteilSDUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilSDUWert.Name = "PanelBauteilSDUWert"
        Me.PanelBauteilSDUWert.Size = New System.Drawing.Size(240, 45)
        Me.PanelBauteilSDUWert.TabIndex = 77
        '
        'ComboBoxSDUWertTypologie
        '
        Me.ComboBoxSDUWertTypologie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSDUWertTypologie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxSDUWertTypologie.FormattingEnabled = True
        Me.ComboBoxSDUWertTypologie.Items.AddRange(New Object() {"Typologie", "berechnet"})
        Me.ComboBoxSDUWertTypologie.Location = New System.Drawing.Point(21, 12)
        Me.ComboBoxSDUWertTypologie.Name = "ComboBoxSDUWertTypologie"
        Me.ComboBoxSDUWertTypologie.Size = New System.Drawing.Size(87, 23)
        Me.ComboBoxSDUWertTypologie.TabIndex = 11
        '
        'LabelSDUWertEinheit
        '
        Me.LabelSDUWertEinheit.AutoSize = True
        Me.LabelSDUWertEinheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelSDUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSDUWertEinheit.Location = New System.Drawing.Point(186, 14)
        Me.LabelSDUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelSDUWertEinheit.Name = "LabelSDUWertEinheit"
        Me.LabelSDUWertEinheit.Size = New System.Drawing.Size(44, 15)
        Me.LabelSDUWertEinheit.TabIndex = 115
        Me.LabelSDUWertEinheit.Text = "W/m²K"
        '
        'NumericUpDownSDUWert
        '
        Me.NumericUpDownSDUWert.DecimalPlaces = 2
        Me.NumericUpDownSDUWert.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownSDUWert.Location = New System.Drawing.Point(133, 12)
        Me.NumericUpDownSDUWert.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownSDUWert.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDownSDUWert.Name = "NumericUpDownSDUWert"
        Me.NumericUpDownSDUWert.ReadOnly = True
        Me.NumericUpDownSDUWert.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownSDUWert.TabIndex = 12
        Me.NumericUpDownSDUWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSDUWert.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'PanelBauteilSDKonstruktion
        '
        Me.PanelBauteilSDKonstruktion.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilSDKonstruktion.Controls.Add(Me.ComboBoxSDKonstruktion)
        Me.PanelBauteilSDKonstruktion.Location = New System.Drawing.Point(288, 1)
        Me.PanelBauteilSDKonstruktion.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilSDKonstruktion.Name = "PanelBauteilSDKonstruktion"
        Me.PanelBauteilSDKonstruktion.Size = New System.Drawing.Size(113, 45)
        Me.PanelBauteilSDKonstruktion.TabIndex = 75
        '
        'ComboBoxSDKonstruktion
        '
        Me.ComboBoxSDKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSDKonstruktion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxSDKonstruktion.FormattingEnabled = True
        Me.ComboBoxSDKonstruktion.Items.AddRange(New Object() {"massiv", "leicht"})
        Me.ComboBoxSDKonstruktion.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxSDKonstruktion.Name = "ComboBoxSDKonstruktion"
        Me.ComboBoxSDKonstruktion.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxSDKonstruktion.TabIndex = 8
        '
        'PanelBauteilSDNachtrag
        '
        Me.PanelBauteilSDNachtrag.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilSDNachtrag.Controls.Add(Me.LabelSDNachtragMit)
        Me.PanelBauteilSDNachtrag.Controls.Add(Me.LabelSDNachtragProzent)
        Me.PanelBauteilSDNachtrag.Controls.Add(Me.NumericUpDownSDNachtragDicke)
        Me.PanelBauteilSDNachtrag.Controls.Add(Me.NumericUpDownSDNachtragAnteil)
        Me.PanelBauteilSDNachtrag.Controls.Add(Me.LabelSDNachtragCm)
        Me.PanelBauteilSDNachtrag.Location = New System.Drawing.Point(402, 1)
        Me.PanelBauteilSDNachtrag.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBauteilSDNachtrag.Name = "PanelBauteilSDNachtrag"
        Me.PanelBauteilSDNachtrag.Size = New System.Drawing.Size(291, 45)
        Me.PanelBauteilSDNachtrag.TabIndex = 76
        '
        'LabelSDNachtragMit
        '
        Me.LabelSDNachtragMit.AutoSize = True
        Me.LabelSDNachtragMit.BackColor = System.Drawing.Color.Transparent
        Me.LabelSDNachtragMit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSDNachtragMit.Location = New System.Drawing.Point(16, 15)
        Me.LabelSDNachtragMit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelSDNachtragMit.Name = "LabelSDNachtragMit"
        Me.LabelSDNachtragMit.Size = New System.Drawing.Size(24, 15)
        Me.LabelSDNachtragMit.TabIndex = 112
        Me.LabelSDNachtragMit.Text = "mit"
        '
        'LabelSDNachtragProzent
        '
        Me.LabelSDNachtragProzent.AutoSize = True
        Me.LabelSDNachtragProzent.BackColor = System.Drawing.Color.Transparent
        Me.LabelSDNachtragProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSDNachtragProzent.Location = New System.Drawing.Point(200, 15)
        Me.LabelSDNachtragProzent.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelSDNachtragProzent.Name = "LabelSDNachtragProzent"
        Me.LabelSDNachtragProzent.Size = New System.Drawing.Size(79, 15)
        Me.LabelSDNachtragProzent.TabIndex = 114
        Me.LabelSDNachtragProzent.Text = "% der Fläche"
        '
        'NumericUpDownSDNachtragDicke
        '
        Me.NumericUpDownSDNachtragDicke.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSDNachtragDicke.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownSDNachtragDicke.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSDNachtragDicke.Name = "NumericUpDownSDNachtragDicke"
        Me.NumericUpDownSDNachtragDicke.ReadOnly = True
        Me.NumericUpDownSDNachtragDicke.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownSDNachtragDicke.TabIndex = 9
        Me.NumericUpDownSDNachtragDicke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownSDNachtragAnteil
        '
        Me.NumericUpDownSDNachtragAnteil.Location = New System.Drawing.Point(147, 12)
        Me.NumericUpDownSDNachtragAnteil.Name = "NumericUpDownSDNachtragAnteil"
        Me.NumericUpDownSDNachtragAnteil.ReadOnly = True
        Me.NumericUpDownSDNachtragAnteil.Size = New System.Drawing.Size(48, 21)
        Me.NumericUpDownSDNachtragAnteil.TabIndex = 10
        Me.NumericUpDownSDNachtragAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSDNachtragCm
        '
        Me.LabelSDNachtragCm.AutoSize = True
        Me.LabelSDNachtragCm.BackColor = System.Drawing.Color.Transparent
        Me.LabelSDNachtragCm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSDNachtragCm.Location = New System.Drawing.Point(91, 14)
        Me.LabelSDNachtragCm.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelSDNachtragCm.Name = "LabelSDNachtragCm"
        Me.LabelSDNachtragCm.Size = New System.Drawing.Size(50, 15)
        Me.LabelSDNachtragCm.TabIndex = 113
        Me.LabelSDNachtragCm.Text = "cm   auf"
    End Sub

End Class
