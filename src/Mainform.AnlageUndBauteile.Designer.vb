Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generiert
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'LabelWWErzeugerArt
        '
        LabelWWErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelWWErzeugerArt.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWErzeugerArt.Location = New System.Drawing.Point(97, 32)
        LabelWWErzeugerArt.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelWWErzeugerArt.Name = "LabelWWErzeugerArt"
        LabelWWErzeugerArt.Size = New System.Drawing.Size(21, 15)
        LabelWWErzeugerArt.TabIndex = 1
        LabelWWErzeugerArt.Text = "Art"
        '
        'ComboBoxWWErzeugerTyp
        '
        ComboBoxWWErzeugerTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxWWErzeugerTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxWWErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxWWErzeugerTyp.FormattingEnabled = True
        ComboBoxWWErzeugerTyp.Location = New System.Drawing.Point(168, 61)
        ComboBoxWWErzeugerTyp.Name = "ComboBoxWWErzeugerTyp"
        ComboBoxWWErzeugerTyp.Size = New System.Drawing.Size(260, 23)
        ComboBoxWWErzeugerTyp.TabIndex = 7
        '
        'LabelHeadWasser
        '
        LabelHeadWasser.BackColor = System.Drawing.SystemColors.ScrollBar
        LabelHeadWasser.Dock = System.Windows.Forms.DockStyle.Top
        LabelHeadWasser.Image = My.Resources.Resources.grau_label
        LabelHeadWasser.Location = New System.Drawing.Point(0, 0)
        LabelHeadWasser.Margin = New System.Windows.Forms.Padding(0)
        LabelHeadWasser.Name = "LabelHeadWasser"
        LabelHeadWasser.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        LabelHeadWasser.Size = New System.Drawing.Size(446, 22)
        LabelHeadWasser.TabIndex = 0
        LabelHeadWasser.Text = "Warmwasseraufbereitung"
        LabelHeadWasser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelWWErzeuger
        '
        LabelWWErzeuger.AutoSize = True
        LabelWWErzeuger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelWWErzeuger.ForeColor = System.Drawing.Color.SteelBlue
        LabelWWErzeuger.Location = New System.Drawing.Point(5, 32)
        LabelWWErzeuger.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelWWErzeuger.Name = "LabelWWErzeuger"
        LabelWWErzeuger.Size = New System.Drawing.Size(67, 15)
        LabelWWErzeuger.TabIndex = 0
        LabelWWErzeuger.Text = "Erzeugung"
        '
        'LabelWWErzeugerTyp
        '
        LabelWWErzeugerTyp.AutoSize = True
        LabelWWErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelWWErzeugerTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWErzeugerTyp.Location = New System.Drawing.Point(97, 61)
        LabelWWErzeugerTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelWWErzeugerTyp.Name = "LabelWWErzeugerTyp"
        LabelWWErzeugerTyp.Size = New System.Drawing.Size(25, 15)
        LabelWWErzeugerTyp.TabIndex = 2
        LabelWWErzeugerTyp.Text = "Typ"
        '
        'ComboBoxWWErzeugerBrennstoff
        '
        ComboBoxWWErzeugerBrennstoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxWWErzeugerBrennstoff.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxWWErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxWWErzeugerBrennstoff.FormattingEnabled = True
        ComboBoxWWErzeugerBrennstoff.Location = New System.Drawing.Point(168, 117)
        ComboBoxWWErzeugerBrennstoff.Name = "ComboBoxWWErzeugerBrennstoff"
        ComboBoxWWErzeugerBrennstoff.Size = New System.Drawing.Size(260, 23)
        ComboBoxWWErzeugerBrennstoff.TabIndex = 9
        '
        'LabelWWErzeugerBrennstoff
        '
        LabelWWErzeugerBrennstoff.AutoSize = True
        LabelWWErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelWWErzeugerBrennstoff.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWErzeugerBrennstoff.Location = New System.Drawing.Point(97, 117)
        LabelWWErzeugerBrennstoff.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelWWErzeugerBrennstoff.Name = "LabelWWErzeugerBrennstoff"
        LabelWWErzeugerBrennstoff.Size = New System.Drawing.Size(63, 15)
        LabelWWErzeugerBrennstoff.TabIndex = 4
        LabelWWErzeugerBrennstoff.Text = "Brennstoff"
        '
        'LabelWWErzeugerJahr
        '
        LabelWWErzeugerJahr.AutoSize = True
        LabelWWErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelWWErzeugerJahr.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWErzeugerJahr.Location = New System.Drawing.Point(97, 90)
        LabelWWErzeugerJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelWWErzeugerJahr.Name = "LabelWWErzeugerJahr"
        LabelWWErzeugerJahr.Size = New System.Drawing.Size(50, 15)
        LabelWWErzeugerJahr.TabIndex = 3
        LabelWWErzeugerJahr.Text = "Baujahr"
        '
        'PanelHeizung
        '
        PanelHeizung.Controls.Add(PanelHeizungSpeicherung)
        PanelHeizung.Controls.Add(PanelHeizungÜbergabe)
        PanelHeizung.Controls.Add(PanelHeizungVerteilung)
        PanelHeizung.Controls.Add(PanelHeizungErzeuger)
        PanelHeizung.Location = New System.Drawing.Point(15, 20)
        PanelHeizung.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        PanelHeizung.Name = "PanelHeizung"
        PanelHeizung.Size = New System.Drawing.Size(450, 413)
        PanelHeizung.TabIndex = 0
        '
        'PanelHeizungSpeicherung
        '
        PanelHeizungSpeicherung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelHeizungSpeicherung.Controls.Add(NumHzgSpeicherungJahr)
        PanelHeizungSpeicherung.Controls.Add(ComboBoxHzgSpeicherungTyp)
        PanelHeizungSpeicherung.Controls.Add(LabelHZGSpeicherungTyp)
        PanelHeizungSpeicherung.Controls.Add(LabelHZGSpeicherungJahr)
        PanelHeizungSpeicherung.Controls.Add(LabelHZGSpeicherung)
        PanelHeizungSpeicherung.Location = New System.Drawing.Point(0, 338)
        PanelHeizungSpeicherung.Margin = New System.Windows.Forms.Padding(0)
        PanelHeizungSpeicherung.Name = "PanelHeizungSpeicherung"
        PanelHeizungSpeicherung.Size = New System.Drawing.Size(450, 75)
        PanelHeizungSpeicherung.TabIndex = 4
        '
        'NumHzgSpeicherungJahr
        '
        NumHzgSpeicherungJahr.BackColor = System.Drawing.SystemColors.Window
        NumHzgSpeicherungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumHzgSpeicherungJahr.Location = New System.Drawing.Point(169, 40)
        NumHzgSpeicherungJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        NumHzgSpeicherungJahr.Minimum = New Decimal(New Integer() {1960, 0, 0, 0})
        NumHzgSpeicherungJahr.Name = "NumHzgSpeicherungJahr"
        NumHzgSpeicherungJahr.ReadOnly = True
        NumHzgSpeicherungJahr.Size = New System.Drawing.Size(74, 21)
        NumHzgSpeicherungJahr.TabIndex = 61
        NumHzgSpeicherungJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHzgSpeicherungJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'ComboBoxHzgSpeicherungTyp
        '
        ComboBoxHzgSpeicherungTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxHzgSpeicherungTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxHzgSpeicherungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxHzgSpeicherungTyp.FormattingEnabled = True
        ComboBoxHzgSpeicherungTyp.Location = New System.Drawing.Point(169, 10)
        ComboBoxHzgSpeicherungTyp.Name = "ComboBoxHzgSpeicherungTyp"
        ComboBoxHzgSpeicherungTyp.Size = New System.Drawing.Size(260, 23)
        ComboBoxHzgSpeicherungTyp.TabIndex = 3
        '
        'LabelHZGSpeicherungTyp
        '
        LabelHZGSpeicherungTyp.AutoSize = True
        LabelHZGSpeicherungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGSpeicherungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGSpeicherungTyp.Location = New System.Drawing.Point(98, 10)
        LabelHZGSpeicherungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGSpeicherungTyp.Name = "LabelHZGSpeicherungTyp"
        LabelHZGSpeicherungTyp.Size = New System.Drawing.Size(25, 15)
        LabelHZGSpeicherungTyp.TabIndex = 1
        LabelHZGSpeicherungTyp.Text = "Typ"
        '
        'LabelHZGSpeicherungJahr
        '
        LabelHZGSpeicherungJahr.AutoSize = True
        LabelHZGSpeicherungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGSpeicherungJahr.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGSpeicherungJahr.Location = New System.Drawing.Point(98, 40)
        LabelHZGSpeicherungJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGSpeicherungJahr.Name = "LabelHZGSpeicherungJahr"
        LabelHZGSpeicherungJahr.Size = New System.Drawing.Size(50, 15)
        LabelHZGSpeicherungJahr.TabIndex = 2
        LabelHZGSpeicherungJahr.Text = "Baujahr"
        '
        'LabelHZGSpeicherung
        '
        LabelHZGSpeicherung.AutoSize = True
        LabelHZGSpeicherung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGSpeicherung.ForeColor = System.Drawing.Color.SteelBlue
        LabelHZGSpeicherung.Location = New System.Drawing.Point(5, 10)
        LabelHZGSpeicherung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGSpeicherung.Name = "LabelHZGSpeicherung"
        LabelHZGSpeicherung.Size = New System.Drawing.Size(79, 15)
        LabelHZGSpeicherung.TabIndex = 0
        LabelHZGSpeicherung.Text = "Speicherung"
        '
        'PanelHeizungÜbergabe
        '
        PanelHeizungÜbergabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelHeizungÜbergabe.Controls.Add(ComboBoxHzgÜbergabeTyp)
        PanelHeizungÜbergabe.Controls.Add(LabelHZGÜbergabeTyp)
        PanelHeizungÜbergabe.Controls.Add(LabelHZGÜbergabe)
        PanelHeizungÜbergabe.Location = New System.Drawing.Point(0, 289)
        PanelHeizungÜbergabe.Margin = New System.Windows.Forms.Padding(0)
        PanelHeizungÜbergabe.Name = "PanelHeizungÜbergabe"
        PanelHeizungÜbergabe.Size = New System.Drawing.Size(450, 50)
        PanelHeizungÜbergabe.TabIndex = 3
        '
        'ComboBoxHzgÜbergabeTyp
        '
        ComboBoxHzgÜbergabeTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxHzgÜbergabeTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxHzgÜbergabeTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxHzgÜbergabeTyp.FormattingEnabled = True
        ComboBoxHzgÜbergabeTyp.Location = New System.Drawing.Point(169, 10)
        ComboBoxHzgÜbergabeTyp.Name = "ComboBoxHzgÜbergabeTyp"
        ComboBoxHzgÜbergabeTyp.Size = New System.Drawing.Size(260, 23)
        ComboBoxHzgÜbergabeTyp.TabIndex = 2
        '
        'LabelHZGÜbergabeTyp
        '
        LabelHZGÜbergabeTyp.AutoSize = True
        LabelHZGÜbergabeTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGÜbergabeTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGÜbergabeTyp.Location = New System.Drawing.Point(98, 10)
        LabelHZGÜbergabeTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGÜbergabeTyp.Name = "LabelHZGÜbergabeTyp"
        LabelHZGÜbergabeTyp.Size = New System.Drawing.Size(25, 15)
        LabelHZGÜbergabeTyp.TabIndex = 1
        LabelHZGÜbergabeTyp.Text = "Typ"
        '
        'LabelHZGÜbergabe
        '
        LabelHZGÜbergabe.AutoSize = True
        LabelHZGÜbergabe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGÜbergabe.ForeColor = System.Drawing.Color.SteelBlue
        LabelHZGÜbergabe.Location = New System.Drawing.Point(5, 10)
        LabelHZGÜbergabe.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGÜbergabe.Name = "LabelHZGÜbergabe"
        LabelHZGÜbergabe.Size = New System.Drawing.Size(62, 15)
        LabelHZGÜbergabe.TabIndex = 0
        LabelHZGÜbergabe.Text = "Übergabe"
        '
        'PanelHeizungVerteilung
        '
        PanelHeizungVerteilung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelHeizungVerteilung.Controls.Add(NumHzgVerteilungJahr)
        PanelHeizungVerteilung.Controls.Add(LabelHZGVerteilungTyp)
        PanelHeizungVerteilung.Controls.Add(TextBoxHzgVerteilungTyp)
        PanelHeizungVerteilung.Controls.Add(CheckBoxHzgVerteilungNachtragGedämmt)
        PanelHeizungVerteilung.Controls.Add(LabelHZGVerteilungJahr)
        PanelHeizungVerteilung.Controls.Add(LabelHZGVerteilung)
        PanelHeizungVerteilung.Location = New System.Drawing.Point(0, 195)
        PanelHeizungVerteilung.Margin = New System.Windows.Forms.Padding(0)
        PanelHeizungVerteilung.Name = "PanelHeizungVerteilung"
        PanelHeizungVerteilung.Size = New System.Drawing.Size(450, 95)
        PanelHeizungVerteilung.TabIndex = 2
        '
        'NumHzgVerteilungJahr
        '
        NumHzgVerteilungJahr.BackColor = System.Drawing.SystemColors.Window
        NumHzgVerteilungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumHzgVerteilungJahr.Location = New System.Drawing.Point(169, 38)
        NumHzgVerteilungJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        NumHzgVerteilungJahr.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        NumHzgVerteilungJahr.Name = "NumHzgVerteilungJahr"
        NumHzgVerteilungJahr.ReadOnly = True
        NumHzgVerteilungJahr.Size = New System.Drawing.Size(74, 21)
        NumHzgVerteilungJahr.TabIndex = 60
        NumHzgVerteilungJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHzgVerteilungJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'LabelHZGVerteilungTyp
        '
        LabelHZGVerteilungTyp.AutoSize = True
        LabelHZGVerteilungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGVerteilungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGVerteilungTyp.Location = New System.Drawing.Point(98, 10)
        LabelHZGVerteilungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGVerteilungTyp.Name = "LabelHZGVerteilungTyp"
        LabelHZGVerteilungTyp.Size = New System.Drawing.Size(25, 15)
        LabelHZGVerteilungTyp.TabIndex = 1
        LabelHZGVerteilungTyp.Text = "Typ"
        '
        'TextBoxHzgVerteilungTyp
        '
        TextBoxHzgVerteilungTyp.BackColor = System.Drawing.SystemColors.Window
        TextBoxHzgVerteilungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxHzgVerteilungTyp.Location = New System.Drawing.Point(169, 10)
        TextBoxHzgVerteilungTyp.Name = "TextBoxHzgVerteilungTyp"
        TextBoxHzgVerteilungTyp.ReadOnly = True
        TextBoxHzgVerteilungTyp.Size = New System.Drawing.Size(260, 21)
        TextBoxHzgVerteilungTyp.TabIndex = 3
        '
        'CheckBoxHzgVerteilungNachtragGedämmt
        '
        CheckBoxHzgVerteilungNachtragGedämmt.AutoSize = True
        CheckBoxHzgVerteilungNachtragGedämmt.FlatStyle = System.Windows.Forms.FlatStyle.System
        CheckBoxHzgVerteilungNachtragGedämmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxHzgVerteilungNachtragGedämmt.ForeColor = System.Drawing.SystemColors.ControlText
        CheckBoxHzgVerteilungNachtragGedämmt.Location = New System.Drawing.Point(169, 67)
        CheckBoxHzgVerteilungNachtragGedämmt.Name = "CheckBoxHzgVerteilungNachtragGedämmt"
        CheckBoxHzgVerteilungNachtragGedämmt.Size = New System.Drawing.Size(262, 20)
        CheckBoxHzgVerteilungNachtragGedämmt.TabIndex = 5
        CheckBoxHzgVerteilungNachtragGedämmt.Text = "zugängl. Leitungen nachträglich gedämmt"
        CheckBoxHzgVerteilungNachtragGedämmt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        CheckBoxHzgVerteilungNachtragGedämmt.UseVisualStyleBackColor = True
        '
        'LabelHZGVerteilungJahr
        '
        LabelHZGVerteilungJahr.AutoSize = True
        LabelHZGVerteilungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGVerteilungJahr.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGVerteilungJahr.Location = New System.Drawing.Point(98, 40)
        LabelHZGVerteilungJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGVerteilungJahr.Name = "LabelHZGVerteilungJahr"
        LabelHZGVerteilungJahr.Size = New System.Drawing.Size(50, 15)
        LabelHZGVerteilungJahr.TabIndex = 2
        LabelHZGVerteilungJahr.Text = "Baujahr"
        '
        'LabelHZGVerteilung
        '
        LabelHZGVerteilung.AutoSize = True
        LabelHZGVerteilung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGVerteilung.ForeColor = System.Drawing.Color.SteelBlue
        LabelHZGVerteilung.Location = New System.Drawing.Point(5, 10)
        LabelHZGVerteilung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGVerteilung.Name = "LabelHZGVerteilung"
        LabelHZGVerteilung.Size = New System.Drawing.Size(64, 15)
        LabelHZGVerteilung.TabIndex = 0
        LabelHZGVerteilung.Text = "Verteilung"
        '
        'PanelHeizungErzeuger
        '
        PanelHeizungErzeuger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelHeizungErzeuger.Controls.Add(NumHzgErzeugerJahr)
        PanelHeizungErzeuger.Controls.Add(ComboBoxHzgErzeugerTyp)
        PanelHeizungErzeuger.Controls.Add(LabelHZGErzeugerTyp)
        PanelHeizungErzeuger.Controls.Add(CheckBoxHzgZusatzheizung)
        PanelHeizungErzeuger.Controls.Add(ComboBoxHzgErzeugerArt)
        PanelHeizungErzeuger.Controls.Add(LabelHeadHeizung)
        PanelHeizungErzeuger.Controls.Add(LabelHZGErzeugerArt)
        PanelHeizungErzeuger.Controls.Add(ComboBoxHzgErzeugerBrennstoff)
        PanelHeizungErzeuger.Controls.Add(CheckBoxHzgHeizkreis)
        PanelHeizungErzeuger.Controls.Add(LabelHZGErzeugerBrennstoff)
        PanelHeizungErzeuger.Controls.Add(LabelHZGErzeugerJahr)
        PanelHeizungErzeuger.Controls.Add(LabelHZGErzeuger)
        PanelHeizungErzeuger.Location = New System.Drawing.Point(0, 0)
        PanelHeizungErzeuger.Margin = New System.Windows.Forms.Padding(0)
        PanelHeizungErzeuger.Name = "PanelHeizungErzeuger"
        PanelHeizungErzeuger.Size = New System.Drawing.Size(450, 196)
        PanelHeizungErzeuger.TabIndex = 1
        '
        'NumHzgErzeugerJahr
        '
        NumHzgErzeugerJahr.BackColor = System.Drawing.SystemColors.Window
        NumHzgErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumHzgErzeugerJahr.Location = New System.Drawing.Point(169, 90)
        NumHzgErzeugerJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        NumHzgErzeugerJahr.Minimum = New Decimal(New Integer() {1960, 0, 0, 0})
        NumHzgErzeugerJahr.Name = "NumHzgErzeugerJahr"
        NumHzgErzeugerJahr.ReadOnly = True
        NumHzgErzeugerJahr.Size = New System.Drawing.Size(74, 21)
        NumHzgErzeugerJahr.TabIndex = 59
        NumHzgErzeugerJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHzgErzeugerJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'ComboBoxHzgErzeugerTyp
        '
        ComboBoxHzgErzeugerTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxHzgErzeugerTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxHzgErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxHzgErzeugerTyp.FormattingEnabled = True
        ComboBoxHzgErzeugerTyp.Location = New System.Drawing.Point(169, 61)
        ComboBoxHzgErzeugerTyp.Name = "ComboBoxHzgErzeugerTyp"
        ComboBoxHzgErzeugerTyp.Size = New System.Drawing.Size(260, 23)
        ComboBoxHzgErzeugerTyp.TabIndex = 6
        '
        'LabelHZGErzeugerTyp
        '
        LabelHZGErzeugerTyp.AutoSize = True
        LabelHZGErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGErzeugerTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGErzeugerTyp.Location = New System.Drawing.Point(98, 61)
        LabelHZGErzeugerTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGErzeugerTyp.Name = "LabelHZGErzeugerTyp"
        LabelHZGErzeugerTyp.Size = New System.Drawing.Size(25, 15)
        LabelHZGErzeugerTyp.TabIndex = 2
        LabelHZGErzeugerTyp.Text = "Typ"
        '
        'CheckBoxHzgZusatzheizung
        '
        CheckBoxHzgZusatzheizung.AutoSize = True
        CheckBoxHzgZusatzheizung.FlatStyle = System.Windows.Forms.FlatStyle.System
        CheckBoxHzgZusatzheizung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxHzgZusatzheizung.ForeColor = System.Drawing.SystemColors.ControlText
        CheckBoxHzgZusatzheizung.Location = New System.Drawing.Point(169, 168)
        CheckBoxHzgZusatzheizung.Name = "CheckBoxHzgZusatzheizung"
        CheckBoxHzgZusatzheizung.Size = New System.Drawing.Size(219, 20)
        CheckBoxHzgZusatzheizung.TabIndex = 10
        CheckBoxHzgZusatzheizung.Text = "mit elektrischen Zusatzheizeinsatz"
        CheckBoxHzgZusatzheizung.UseVisualStyleBackColor = True
        '
        'ComboBoxHzgErzeugerArt
        '
        ComboBoxHzgErzeugerArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxHzgErzeugerArt.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxHzgErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxHzgErzeugerArt.FormattingEnabled = True
        ComboBoxHzgErzeugerArt.Items.AddRange(New Object() {"Zentralheizung", "Raumheizung"})
        ComboBoxHzgErzeugerArt.Location = New System.Drawing.Point(169, 32)
        ComboBoxHzgErzeugerArt.Name = "ComboBoxHzgErzeugerArt"
        ComboBoxHzgErzeugerArt.Size = New System.Drawing.Size(260, 23)
        ComboBoxHzgErzeugerArt.TabIndex = 5
        '
        'LabelHeadHeizung
        '
        LabelHeadHeizung.BackColor = System.Drawing.SystemColors.ScrollBar
        LabelHeadHeizung.Dock = System.Windows.Forms.DockStyle.Top
        LabelHeadHeizung.Image = My.Resources.Resources.grau_label
        LabelHeadHeizung.Location = New System.Drawing.Point(0, 0)
        LabelHeadHeizung.Margin = New System.Windows.Forms.Padding(0)
        LabelHeadHeizung.Name = "LabelHeadHeizung"
        LabelHeadHeizung.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        LabelHeadHeizung.Size = New System.Drawing.Size(448, 22)
        LabelHeadHeizung.TabIndex = 0
        LabelHeadHeizung.Text = "Heizungsanlage"
        LabelHeadHeizung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHZGErzeugerArt
        '
        LabelHZGErzeugerArt.AutoSize = True
        LabelHZGErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGErzeugerArt.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGErzeugerArt.Location = New System.Drawing.Point(98, 32)
        LabelHZGErzeugerArt.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGErzeugerArt.Name = "LabelHZGErzeugerArt"
        LabelHZGErzeugerArt.Size = New System.Drawing.Size(21, 15)
        LabelHZGErzeugerArt.TabIndex = 1
        LabelHZGErzeugerArt.Text = "Art"
        '
        'ComboBoxHzgErzeugerBrennstoff
        '
        ComboBoxHzgErzeugerBrennstoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxHzgErzeugerBrennstoff.FlatStyle = System.Windows.Forms.FlatStyle.System
        ComboBoxHzgErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxHzgErzeugerBrennstoff.FormattingEnabled = True
        ComboBoxHzgErzeugerBrennstoff.Location = New System.Drawing.Point(169, 117)
        ComboBoxHzgErzeugerBrennstoff.Name = "ComboBoxHzgErzeugerBrennstoff"
        ComboBoxHzgErzeugerBrennstoff.Size = New System.Drawing.Size(260, 23)
        ComboBoxHzgErzeugerBrennstoff.TabIndex = 8
        '
        'CheckBoxHzgHeizkreis
        '
        CheckBoxHzgHeizkreis.AutoSize = True
        CheckBoxHzgHeizkreis.FlatStyle = System.Windows.Forms.FlatStyle.System
        CheckBoxHzgHeizkreis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxHzgHeizkreis.ForeColor = System.Drawing.SystemColors.ControlText
        CheckBoxHzgHeizkreis.Location = New System.Drawing.Point(169, 146)
        CheckBoxHzgHeizkreis.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        CheckBoxHzgHeizkreis.Name = "CheckBoxHzgHeizkreis"
        CheckBoxHzgHeizkreis.Size = New System.Drawing.Size(211, 20)
        CheckBoxHzgHeizkreis.TabIndex = 9
        CheckBoxHzgHeizkreis.Text = "mit Heizkreistemperatur 70/55°C"
        CheckBoxHzgHeizkreis.UseVisualStyleBackColor = True
        '
        'LabelHZGErzeugerBrennstoff
        '
        LabelHZGErzeugerBrennstoff.AutoSize = True
        LabelHZGErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGErzeugerBrennstoff.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGErzeugerBrennstoff.Location = New System.Drawing.Point(98, 117)
        LabelHZGErzeugerBrennstoff.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGErzeugerBrennstoff.Name = "LabelHZGErzeugerBrennstoff"
        LabelHZGErzeugerBrennstoff.Size = New System.Drawing.Size(63, 15)
        LabelHZGErzeugerBrennstoff.TabIndex = 4
        LabelHZGErzeugerBrennstoff.Text = "Brennstoff"
        '
        'LabelHZGErzeugerJahr
        '
        LabelHZGErzeugerJahr.AutoSize = True
        LabelHZGErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGErzeugerJahr.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHZGErzeugerJahr.Location = New System.Drawing.Point(98, 90)
        LabelHZGErzeugerJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGErzeugerJahr.Name = "LabelHZGErzeugerJahr"
        LabelHZGErzeugerJahr.Size = New System.Drawing.Size(50, 15)
        LabelHZGErzeugerJahr.TabIndex = 3
        LabelHZGErzeugerJahr.Text = "Baujahr"
        '
        'LabelHZGErzeuger
        '
        LabelHZGErzeuger.AutoSize = True
        LabelHZGErzeuger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelHZGErzeuger.ForeColor = System.Drawing.Color.SteelBlue
        LabelHZGErzeuger.Location = New System.Drawing.Point(5, 32)
        LabelHZGErzeuger.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        LabelHZGErzeuger.Name = "LabelHZGErzeuger"
        LabelHZGErzeuger.Size = New System.Drawing.Size(67, 15)
        LabelHZGErzeuger.TabIndex = 0
        LabelHZGErzeuger.Text = "Erzeugung"
        '
        'TabPageBauteile
        '
        TabPageBauteile.BackColor = System.Drawing.SystemColors.Control
        TabPageBauteile.Controls.Add(PanelBauteilExpert)
        TabPageBauteile.Controls.Add(PanelBauteilFE)
        TabPageBauteile.Controls.Add(PanelBauteilBP)
        TabPageBauteile.Controls.Add(PanelBauteilKW)
        TabPageBauteile.Controls.Add(PanelBauteilKD)
        TabPageBauteile.Controls.Add(PanelBauteilAW)
        TabPageBauteile.Controls.Add(PanelBauteilOGD)
        TabPageBauteile.Controls.Add(PanelBauteilSD)
        TabPageBauteile.Controls.Add(PanelBauteilFD)
        TabPageBauteile.Controls.Add(PanelBauteilHeadline)
        TabPageBauteile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPageBauteile.Location = New System.Drawing.Point(4, 35)
        TabPageBauteile.Margin = New System.Windows.Forms.Padding(0)
        TabPageBauteile.Name = "TabPageBauteile"
        TabPageBauteile.Size = New System.Drawing.Size(956, 563)
        TabPageBauteile.TabIndex = 2
        TabPageBauteile.Text = "Bauteile"
        '
        'PanelBauteilExpert
        '
        PanelBauteilExpert.BackColor = System.Drawing.SystemColors.ScrollBar
        PanelBauteilExpert.Controls.Add(PanelBauteilErgebnis)
        PanelBauteilExpert.Controls.Add(ButtonBauteilDrucken)
        PanelBauteilExpert.Controls.Add(PictureBoxBauteilExpert)
        PanelBauteilExpert.Controls.Add(CheckBoxBauteilflächeIwu)
        PanelBauteilExpert.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelBauteilExpert.Location = New System.Drawing.Point(0, 473)
        PanelBauteilExpert.Margin = New System.Windows.Forms.Padding(0)
        PanelBauteilExpert.Name = "PanelBauteilExpert"
        PanelBauteilExpert.Size = New System.Drawing.Size(956, 90)
        PanelBauteilExpert.TabIndex = 77
        '
        'PanelBauteilErgebnis
        '
        PanelBauteilErgebnis.BackColor = System.Drawing.SystemColors.Control
        PanelBauteilErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        PanelBauteilErgebnis.Controls.Add(LabelBauteilQh)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilVe)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilQhWert)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilAh)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilAnWert)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilAhWert)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilAn)
        PanelBauteilErgebnis.Controls.Add(LabelBauteilVeWert)
        PanelBauteilErgebnis.Location = New System.Drawing.Point(698, 10)
        PanelBauteilErgebnis.Name = "PanelBauteilErgebnis"
        PanelBauteilErgebnis.Size = New System.Drawing.Size(235, 72)
        PanelBauteilErgebnis.TabIndex = 41
        '
        'LabelBauteilQh
        '
        LabelBauteilQh.AutoSize = True
        LabelBauteilQh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilQh.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilQh.Location = New System.Drawing.Point(3, 2)
        LabelBauteilQh.Name = "LabelBauteilQh"
        LabelBauteilQh.Size = New System.Drawing.Size(104, 15)
        LabelBauteilQh.TabIndex = 32
        LabelBauteilQh.Text = "Heizwärmebedarf"
        '
        'LabelBauteilVe
        '
        LabelBauteilVe.AutoSize = True
        LabelBauteilVe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilVe.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilVe.Location = New System.Drawing.Point(4, 34)
        LabelBauteilVe.Name = "LabelBauteilVe"
        LabelBauteilVe.Size = New System.Drawing.Size(111, 15)
        LabelBauteilVe.TabIndex = 24
        LabelBauteilVe.Text = "beheiztes Volumen"
        '
        'LabelBauteilQhWert
        '
        LabelBauteilQhWert.AutoSize = True
        LabelBauteilQhWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilQhWert.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilQhWert.Location = New System.Drawing.Point(137, 2)
        LabelBauteilQhWert.Name = "LabelBauteilQhWert"
        LabelBauteilQhWert.Size = New System.Drawing.Size(44, 15)
        LabelBauteilQhWert.TabIndex = 37
        LabelBauteilQhWert.Text = "Menge"
        '
        'LabelBauteilAh
        '
        LabelBauteilAh.AutoSize = True
        LabelBauteilAh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilAh.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilAh.Location = New System.Drawing.Point(4, 50)
        LabelBauteilAh.Name = "LabelBauteilAh"
        LabelBauteilAh.Size = New System.Drawing.Size(62, 15)
        LabelBauteilAh.TabIndex = 25
        LabelBauteilAh.Text = "Hüllfläche"
        '
        'LabelBauteilAnWert
        '
        LabelBauteilAnWert.AutoSize = True
        LabelBauteilAnWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilAnWert.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilAnWert.Location = New System.Drawing.Point(137, 18)
        LabelBauteilAnWert.Name = "LabelBauteilAnWert"
        LabelBauteilAnWert.Size = New System.Drawing.Size(44, 15)
        LabelBauteilAnWert.TabIndex = 35
        LabelBauteilAnWert.Text = "Menge"
        '
        'LabelBauteilAhWert
        '
        LabelBauteilAhWert.AutoSize = True
        LabelBauteilAhWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilAhWert.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilAhWert.Location = New System.Drawing.Point(137, 50)
        LabelBauteilAhWert.Name = "LabelBauteilAhWert"
        LabelBauteilAhWert.Size = New System.Drawing.Size(44, 15)
        LabelBauteilAhWert.TabIndex = 26
        LabelBauteilAhWert.Text = "Menge"
        '
        'LabelBauteilAn
        '
        LabelBauteilAn.AutoSize = True
        LabelBauteilAn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilAn.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilAn.Location = New System.Drawing.Point(3, 18)
        LabelBauteilAn.Name = "LabelBauteilAn"
        LabelBauteilAn.Size = New System.Drawing.Size(113, 15)
        LabelBauteilAn.TabIndex = 34
        LabelBauteilAn.Text = "Gebäudenutzfläche"
        '
        'LabelBauteilVeWert
        '
        LabelBauteilVeWert.AutoSize = True
        LabelBauteilVeWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelBauteilVeWert.ForeColor = System.Drawing.Color.DimGray
        LabelBauteilVeWert.Location = New System.Drawing.Point(137, 34)
        LabelBauteilVeWert.Name = "LabelBauteilVeWert"
        LabelBauteilVeWert.Size = New System.Drawing.Size(31, 15)
        LabelBauteilVeWert.TabIndex = 27
        LabelBauteilVeWert.Text = "Zahl"
        '
        'ButtonBauteilDrucken
        '
        ButtonBauteilDrucken.BackColor = System.Drawing.SystemColors.Control
        ButtonBauteilDrucken.FlatStyle = System.Windows.Forms.FlatStyle.System
        ButtonBauteilDrucken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBauteilDrucken.Location = New System.Drawing.Point(559, 10)
        ButtonBauteilDrucken.Name = "ButtonBauteilDrucken"
        ButtonBauteilDrucken.Size = New System.Drawing.Size(122, 29)
        ButtonBauteilDrucken.TabIndex = 40
        ButtonBauteilDrucken.Text = "Detailergebnisse"
        ButtonBauteilDrucken.UseVisualStyleBackColor = False
        '
        'PictureBoxBauteilExpert
        '
        PictureBoxBauteilExpert.Image = My.Resources.Resources.h1
        PictureBoxBauteilExpert.Location = New System.Drawing.Point(18, 10)
        PictureBoxBauteilExpert.Name = "PictureBoxBauteilExpert"
        PictureBoxBauteilExpert.Size = New System.Drawing.Size(40, 40)
        PictureBoxBauteilExpert.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBoxBauteilExpert.TabIndex = 3
        PictureBoxBauteilExpert.TabStop = False
        '
        'CheckBoxBauteilflächeIwu
        '
        CheckBoxBauteilflächeIwu.AutoSize = True
        CheckBoxBauteilflächeIwu.BackColor = System.Drawing.Color.Transparent
        CheckBoxBauteilflächeIwu.Checked = True
        CheckBoxBauteilflächeIwu.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBoxBauteilflächeIwu.FlatStyle = System.Windows.Forms.FlatStyle.System
        CheckBoxBauteilflächeIwu.Location = New System.Drawing.Point(64, 10)
        CheckBoxBauteilflächeIwu.Name = "CheckBoxBauteilflächeIwu"
        CheckBoxBauteilflächeIwu.Size = New System.Drawing.Size(200, 20)
        CheckBoxBauteilflächeIwu.TabIndex = 2
        CheckBoxBauteilflächeIwu.Text = "mit statistischen Bauteiflächen"
        ToolTip1.SetToolTip(CheckBoxBauteilflächeIwu, "Das statischtisch abgesicherte Verfahren vom IWU kann alternativ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zur Bestimmung der Bauteilflächen gewählt werden.")
        CheckBoxBauteilflächeIwu.UseVisualStyleBackColor = False
        '
        'PanelBauteilFE
        '
        PanelBauteilFE.BackColor = System.Drawing.SystemColors.ScrollBar
        PanelBauteilFE.Controls.Add(PanelFELeer2)
        PanelBauteilFE.Controls.Add(PanelFELeer)
        PanelBauteilFE.Controls.Add(PanelBauteilFETyp)
        PanelBauteilFE.Controls.Add(PanelBauteilFEFläche)
        PanelBauteilFE.Controls.Add(PanelBauteilFEUWert)
        PanelBauteilFE.Controls.Add(PanelBauteilFEKonstruktion)
        PanelBauteilFE.Dock = System.Windows.Forms.DockStyle.Top
        PanelBauteilFE.Location = New System.Drawing.Point(0, 365)
        PanelBauteilFE.Margin = New System.Windows.Forms.Padding(0)
        PanelBauteilFE.Name = "PanelBauteilFE"
        PanelBauteilFE.Size = New System.Drawing.Size(956, 46)
        PanelBauteilFE.TabIndex = 76
        '
        'PanelFELeer2
        '
        PanelFELeer2.BackColor = System.Drawing.SystemColors.Control
        PanelFELeer2.Location = New System.Drawing.Point(934, 0)
        PanelFELeer2.Margin = New System.Windows.Forms.Padding(0)
        PanelFELeer2.Name = "PanelFELeer2"
        PanelFELeer2.Size = New System.Drawing.Size(1000, 46)
        PanelFELeer2.TabIndex = 108
        '
        'PanelFELeer
        '
        PanelFELeer.BackColor = System.Drawing.SystemColors.Control
        PanelFELeer.Location = New System.Drawing.Point(0, 0)
        PanelFELeer.Margin = New System.Windows.Forms.Padding(0)
        PanelFELeer.Name = "PanelFELeer"
        PanelFELeer.Size = New System.Drawing.Size(18, 46)
        PanelFELeer.TabIndex = 107
        '
        'PanelBauteilFETyp
        '
        PanelBauteilFETyp.BackColor = System.Drawing.SystemColors.Control
        PanelBauteilFETyp.Controls.Add(PictureBoxBauteilFE)
        PanelBauteilFETyp.Controls.Add(LabelFEName)
        PanelBauteilFETyp.Location = New System.Drawing.Point(18, 0)
        PanelBauteilFETyp.Margin = New System.Windows.Forms.Padding(0)
        PanelBauteilFETyp.Name = "PanelBauteilFETyp"
        PanelBauteilFETyp.Size = New System.Drawing.Size(145, 45)
        PanelBauteilFETyp.TabIndex = 103
        '
        'PictureBoxBauteilFE
        '
        PictureBoxBauteilFE.Image = My.Resources.Resources.fe
        PictureBoxBauteilFE.Location = New System.Drawing.Point(0, 0)
        PictureBoxBauteilFE.Margin = New System.Windows.Forms.Padding(0)
        PictureBoxBauteilFE.Name = "PictureBoxBauteilFE"
        PictureBoxBauteilFE.Size = New System.Drawing.Size(40, 45)
        PictureBoxBauteilFE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        PictureBoxBauteilFE.TabIndex = 53
        PictureBoxBauteilFE.TabStop = False
        '
        'LabelFEName
        '
        LabelFEName.AutoSize = True
        LabelFEName.BackColor = System.Drawing.Color.Transparent
        LabelFEName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelFEName.ForeColor = System.Drawing.SystemColors.ControlText
        LabelFEName.Location = New System.Drawing.Point(44, 19)
        LabelFEName.Name = "LabelFEName"
        LabelFEName.Size = New System.Drawing.Size(44, 14)
        LabelFEName.TabIndex = 146
        LabelFEName.Text = "Fenster"
        '
        'PanelBauteilFEFläche
        '
        PanelBauteilFEFläche.BackColor = System.Drawing.SystemColors.Control
        PanelBauteilFEFläche.Controls.Add(NumFEFläche)
        PanelBauteilFEFläche.Controls.Add(LabelFEFläche)
        PanelBauteilFEFläche.Location = New System.Drawing.Point(164, 0)
        PanelBauteilFEFläche.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        PanelBauteilFEFläche.Name = "PanelBauteilFEFläche"
        PanelBauteilFEFläche.Size = New System.Drawing.Size(123, 45)
        PanelBauteilFEFläche.TabIndex = 104
        '
        'NumFEFläche
        '
        NumFEFläche.BackColor = System.Drawing.SystemColors.Window
        NumFEFläche.DecimalPlaces = 1
        NumFEFläche.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumFEFläche.Location = New System.Drawing.Point(13, 12)
        NumFEFläche.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumFEFläche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumFEFläche.Name = "NumFEFläche"
        NumFEFläche.ReadOnly = True
        NumFEFläche.Size = New System.Drawing.Size(70, 21)
        NumFEFläche.TabIndex = 148
        NumFEFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFEFläche.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelFEFläche
        '
        LabelFEFläche.AutoSize = True
        LabelFEFläche.BackColor = System.Drawing.Color.Transparent
        LabelFEFläche.ForeColor = System.Drawing.SystemColors.ControlText
        LabelFEFläche.Location = New System.Drawing.Point(86, 15)
        LabelFEFläche.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        LabelFEFläche.Name = "LabelFEFläche"
        LabelFEFläche.Size = New System.Drawing.Size(22, 15)
        LabelFEFläche.TabIndex = 147
        LabelFEFläche.Text = "m²"
        '
        'PanelBauteilFEUWert
        '
        PanelBauteilFEUWert.BackColor = System.Drawing.SystemColors.Control
        PanelBauteilFEUWert.Controls.Add(LabelFEUWertEinheit)
        PanelBauteilFEUWert.Controls.Add(LabelFEgwert)
        PanelBauteilFEUWert.Controls.Add(NumericUpDownFEUWert)
        PanelBauteilFEUWert.Controls.Add(TextBoxFEgwert)
        PanelBauteilFEUWert.Location = New System.Drawing.Point(694, 0)
        PanelBauteilFEUWert.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        PanelBauteilFEUWert.Name = "PanelBauteilFEUWert"
        PanelBauteilFEUWert.Size = New System.Drawing.Size(240, 45)
        PanelBauteilFEUWert.TabIndex = 106
        '
        'LabelFEUWertEinheit
        '
        LabelFEUWertEinheit.AutoSize = True
        LabelFEUWertEinheit.BackColor = System.Drawing.Color.Transparent
        LabelFEUWertEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        LabelFEUWertEinheit.Location = New System.Drawing.Point(186, 14)
        LabelFEUWertEinheit.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        LabelFEUWertEinheit.Name = "LabelFEUWertEinheit"
        LabelFEUWertEinheit.Size = New System.Drawing.Size(44, 15)
        LabelFEUWertEinheit.TabIndex = 148
        LabelFEUWertEinheit.Text = "W/m²K"
    End Sub

End Class
