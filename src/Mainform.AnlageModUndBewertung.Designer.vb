Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        '
        'LabelmHZGVerteilungTyp
        '
        Me.LabelmHZGVerteilungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGVerteilungTyp.Location = New System.Drawing.Point(98, 10)
        Me.LabelmHZGVerteilungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGVerteilungTyp.Name = "LabelmHZGVerteilungTyp"
        Me.LabelmHZGVerteilungTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmHZGVerteilungTyp.TabIndex = 1
        Me.LabelmHZGVerteilungTyp.Text = "Typ"
        '
        'TextBoxmHzgVerteilungTyp
        '
        Me.TextBoxmHzgVerteilungTyp.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxmHzgVerteilungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxmHzgVerteilungTyp.Location = New System.Drawing.Point(169, 10)
        Me.TextBoxmHzgVerteilungTyp.Name = "TextBoxmHzgVerteilungTyp"
        Me.TextBoxmHzgVerteilungTyp.ReadOnly = True
        Me.TextBoxmHzgVerteilungTyp.Size = New System.Drawing.Size(260, 21)
        Me.TextBoxmHzgVerteilungTyp.TabIndex = 3
        '
        'CheckBoxmHzgVerteilungNachtragGedämmt
        '
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.AutoSize = True
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.Location = New System.Drawing.Point(169, 67)
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.Name = "CheckBoxmHzgVerteilungNachtragGedämmt"
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.Size = New System.Drawing.Size(262, 20)
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.TabIndex = 5
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.Text = "zugängl. Leitungen nachträglich gedämmt"
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxmHzgVerteilungNachtragGedämmt.UseVisualStyleBackColor = True
        '
        'LabelmHZGVerteilungJahr
        '
        Me.LabelmHZGVerteilungJahr.AutoSize = True
        Me.LabelmHZGVerteilungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGVerteilungJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGVerteilungJahr.Location = New System.Drawing.Point(98, 40)
        Me.LabelmHZGVerteilungJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGVerteilungJahr.Name = "LabelmHZGVerteilungJahr"
        Me.LabelmHZGVerteilungJahr.Size = New System.Drawing.Size(50, 15)
        Me.LabelmHZGVerteilungJahr.TabIndex = 2
        Me.LabelmHZGVerteilungJahr.Text = "Baujahr"
        '
        'LabelmHZGVerteilung
        '
        Me.LabelmHZGVerteilung.AutoSize = True
        Me.LabelmHZGVerteilung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGVerteilung.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmHZGVerteilung.Location = New System.Drawing.Point(5, 10)
        Me.LabelmHZGVerteilung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGVerteilung.Name = "LabelmHZGVerteilung"
        Me.LabelmHZGVerteilung.Size = New System.Drawing.Size(64, 15)
        Me.LabelmHZGVerteilung.TabIndex = 0
        Me.LabelmHZGVerteilung.Text = "Verteilung"
        '
        'PanelmHeizungErzeuger
        '
        Me.PanelmHeizungErzeuger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmHeizungErzeuger.Controls.Add(Me.NumModHzgErzeugerJahr)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.ComboBoxmHzgErzeugerTyp)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.LabelmHZGErzeugerTyp)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.CheckBoxmHzgZusatzheizung)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.ComboBoxmHzgErzeugerArt)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.LabelHeadmHeizung)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.LabelmHZGErzeugerArt)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.ComboBoxmHzgErzeugerBrennstoff)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.CheckBoxmHzgHeizkreis)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.LabelmHZGErzeugerBrennstoff)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.LabelmHZGErzeugerJahr)
        Me.PanelmHeizungErzeuger.Controls.Add(Me.LabelmHZGErzeuger)
        Me.PanelmHeizungErzeuger.Location = New System.Drawing.Point(0, 0)
        Me.PanelmHeizungErzeuger.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmHeizungErzeuger.Name = "PanelmHeizungErzeuger"
        Me.PanelmHeizungErzeuger.Size = New System.Drawing.Size(450, 196)
        Me.PanelmHeizungErzeuger.TabIndex = 1
        '
        'NumModHzgErzeugerJahr
        '
        Me.NumModHzgErzeugerJahr.BackColor = System.Drawing.SystemColors.Window
        Me.NumModHzgErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumModHzgErzeugerJahr.Location = New System.Drawing.Point(169, 90)
        Me.NumModHzgErzeugerJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumModHzgErzeugerJahr.Minimum = New Decimal(New Integer() {1960, 0, 0, 0})
        Me.NumModHzgErzeugerJahr.Name = "NumModHzgErzeugerJahr"
        Me.NumModHzgErzeugerJahr.ReadOnly = True
        Me.NumModHzgErzeugerJahr.Size = New System.Drawing.Size(74, 21)
        Me.NumModHzgErzeugerJahr.TabIndex = 60
        Me.NumModHzgErzeugerJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumModHzgErzeugerJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'ComboBoxmHzgErzeugerTyp
        '
        Me.ComboBoxmHzgErzeugerTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmHzgErzeugerTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmHzgErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmHzgErzeugerTyp.FormattingEnabled = True
        Me.ComboBoxmHzgErzeugerTyp.Location = New System.Drawing.Point(169, 61)
        Me.ComboBoxmHzgErzeugerTyp.Name = "ComboBoxmHzgErzeugerTyp"
        Me.ComboBoxmHzgErzeugerTyp.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmHzgErzeugerTyp.TabIndex = 6
        '
        'LabelmHZGErzeugerTyp
        '
        Me.LabelmHZGErzeugerTyp.AutoSize = True
        Me.LabelmHZGErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGErzeugerTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGErzeugerTyp.Location = New System.Drawing.Point(98, 61)
        Me.LabelmHZGErzeugerTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGErzeugerTyp.Name = "LabelmHZGErzeugerTyp"
        Me.LabelmHZGErzeugerTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmHZGErzeugerTyp.TabIndex = 2
        Me.LabelmHZGErzeugerTyp.Text = "Typ"
        '
        'CheckBoxmHzgZusatzheizung
        '
        Me.CheckBoxmHzgZusatzheizung.AutoSize = True
        Me.CheckBoxmHzgZusatzheizung.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxmHzgZusatzheizung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxmHzgZusatzheizung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxmHzgZusatzheizung.Location = New System.Drawing.Point(169, 168)
        Me.CheckBoxmHzgZusatzheizung.Name = "CheckBoxmHzgZusatzheizung"
        Me.CheckBoxmHzgZusatzheizung.Size = New System.Drawing.Size(219, 20)
        Me.CheckBoxmHzgZusatzheizung.TabIndex = 10
        Me.CheckBoxmHzgZusatzheizung.Text = "mit elektrischen Zusatzheizeinsatz"
        Me.CheckBoxmHzgZusatzheizung.UseVisualStyleBackColor = True
        '
        'ComboBoxmHzgErzeugerArt
        '
        Me.ComboBoxmHzgErzeugerArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmHzgErzeugerArt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmHzgErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmHzgErzeugerArt.FormattingEnabled = True
        Me.ComboBoxmHzgErzeugerArt.Items.AddRange(New Object() {"Zentralheizung", "Raumheizung"})
        Me.ComboBoxmHzgErzeugerArt.Location = New System.Drawing.Point(169, 32)
        Me.ComboBoxmHzgErzeugerArt.Name = "ComboBoxmHzgErzeugerArt"
        Me.ComboBoxmHzgErzeugerArt.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmHzgErzeugerArt.TabIndex = 5
        '
        'LabelHeadmHeizung
        '
        Me.LabelHeadmHeizung.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadmHeizung.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadmHeizung.Image = My.Resources.Resources.grau_label
        Me.LabelHeadmHeizung.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadmHeizung.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadmHeizung.Name = "LabelHeadmHeizung"
        Me.LabelHeadmHeizung.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadmHeizung.Size = New System.Drawing.Size(448, 22)
        Me.LabelHeadmHeizung.TabIndex = 0
        Me.LabelHeadmHeizung.Text = "Heizungsanlage"
        Me.LabelHeadmHeizung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelmHZGErzeugerArt
        '
        Me.LabelmHZGErzeugerArt.AutoSize = True
        Me.LabelmHZGErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGErzeugerArt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGErzeugerArt.Location = New System.Drawing.Point(98, 32)
        Me.LabelmHZGErzeugerArt.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGErzeugerArt.Name = "LabelmHZGErzeugerArt"
        Me.LabelmHZGErzeugerArt.Size = New System.Drawing.Size(21, 15)
        Me.LabelmHZGErzeugerArt.TabIndex = 1
        Me.LabelmHZGErzeugerArt.Text = "Art"
        '
        'ComboBoxmHzgErzeugerBrennstoff
        '
        Me.ComboBoxmHzgErzeugerBrennstoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmHzgErzeugerBrennstoff.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmHzgErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmHzgErzeugerBrennstoff.FormattingEnabled = True
        Me.ComboBoxmHzgErzeugerBrennstoff.Location = New System.Drawing.Point(169, 117)
        Me.ComboBoxmHzgErzeugerBrennstoff.Name = "ComboBoxmHzgErzeugerBrennstoff"
        Me.ComboBoxmHzgErzeugerBrennstoff.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmHzgErzeugerBrennstoff.TabIndex = 8
        '
        'CheckBoxmHzgHeizkreis
        '
        Me.CheckBoxmHzgHeizkreis.AutoSize = True
        Me.CheckBoxmHzgHeizkreis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxmHzgHeizkreis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxmHzgHeizkreis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxmHzgHeizkreis.Location = New System.Drawing.Point(169, 146)
        Me.CheckBoxmHzgHeizkreis.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.CheckBoxmHzgHeizkreis.Name = "CheckBoxmHzgHeizkreis"
        Me.CheckBoxmHzgHeizkreis.Size = New System.Drawing.Size(211, 20)
        Me.CheckBoxmHzgHeizkreis.TabIndex = 9
        Me.CheckBoxmHzgHeizkreis.Text = "mit Heizkreistemperatur 70/55°C"
        Me.CheckBoxmHzgHeizkreis.UseVisualStyleBackColor = True
        '
        'LabelmHZGErzeugerBrennstoff
        '
        Me.LabelmHZGErzeugerBrennstoff.AutoSize = True
        Me.LabelmHZGErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGErzeugerBrennstoff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGErzeugerBrennstoff.Location = New System.Drawing.Point(98, 117)
        Me.LabelmHZGErzeugerBrennstoff.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGErzeugerBrennstoff.Name = "LabelmHZGErzeugerBrennstoff"
        Me.LabelmHZGErzeugerBrennstoff.Size = New System.Drawing.Size(63, 15)
        Me.LabelmHZGErzeugerBrennstoff.TabIndex = 4
        Me.LabelmHZGErzeugerBrennstoff.Text = "Brennstoff"
        '
        'LabelmHZGErzeugerJahr
        '
        Me.LabelmHZGErzeugerJahr.AutoSize = True
        Me.LabelmHZGErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGErzeugerJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGErzeugerJahr.Location = New System.Drawing.Point(98, 90)
        Me.LabelmHZGErzeugerJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGErzeugerJahr.Name = "LabelmHZGErzeugerJahr"
        Me.LabelmHZGErzeugerJahr.Size = New System.Drawing.Size(50, 15)
        Me.LabelmHZGErzeugerJahr.TabIndex = 3
        Me.LabelmHZGErzeugerJahr.Text = "Baujahr"
        '
        'LabelmHZGErzeuger
        '
        Me.LabelmHZGErzeuger.AutoSize = True
        Me.LabelmHZGErzeuger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGErzeuger.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmHZGErzeuger.Location = New System.Drawing.Point(5, 32)
        Me.LabelmHZGErzeuger.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGErzeuger.Name = "LabelmHZGErzeuger"
        Me.LabelmHZGErzeuger.Size = New System.Drawing.Size(67, 15)
        Me.LabelmHZGErzeuger.TabIndex = 0
        Me.LabelmHZGErzeuger.Text = "Erzeugung"
        '
        'TabPageBewertung
        '
        Me.TabPageBewertung.AutoScroll = True
        Me.TabPageBewertung.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungSkalenSingle)
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungÖkologie)
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungAnlage)
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungGebäudehülle)
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungVerbrauch)
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungWirtschaft)
        Me.TabPageBewertung.Controls.Add(Me.PanelBewertungNavigation)
        Me.TabPageBewertung.Location = New System.Drawing.Point(4, 35)
        Me.TabPageBewertung.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.TabPageBewertung.Name = "TabPageBewertung"
        Me.TabPageBewertung.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBewertung.Size = New System.Drawing.Size(956, 563)
        Me.TabPageBewertung.TabIndex = 6
        Me.TabPageBewertung.Text = "Bewertung"
        '
        'PanelBewertungSkalenSingle
        '
        Me.PanelBewertungSkalenSingle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelBewertungSkalenSingle.Controls.Add(Me.PanelSkalaContainer)
        Me.PanelBewertungSkalenSingle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungSkalenSingle.Location = New System.Drawing.Point(3, 2313)
        Me.PanelBewertungSkalenSingle.Name = "PanelBewertungSkalenSingle"
        Me.PanelBewertungSkalenSingle.Size = New System.Drawing.Size(933, 520)
        Me.PanelBewertungSkalenSingle.TabIndex = 124
        Me.PanelBewertungSkalenSingle.Visible = False
        '
        'PanelSkalaContainer
        '
        Me.PanelSkalaContainer.AutoScroll = True
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleLiterHaus)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleKennzahlWw)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleKennzahlHzg)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleCo2)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleep)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleQp)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleQh)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleegHzg)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleegWw)
        Me.PanelSkalaContainer.Controls.Add(Me.PictureBoxSkalaSingleQe)
        Me.PanelSkalaContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSkalaContainer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelSkalaContainer.Location = New System.Drawing.Point(0, 0)
        Me.PanelSkalaContainer.Name = "PanelSkalaContainer"
        Me.PanelSkalaContainer.Size = New System.Drawing.Size(933, 500)
        Me.PanelSkalaContainer.TabIndex = 112
        '
        'PictureBoxSkalaSingleLiterHaus
        '
        Me.PictureBoxSkalaSingleLiterHaus.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleLiterHaus.Location = New System.Drawing.Point(557, 411)
        Me.PictureBoxSkalaSingleLiterHaus.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleLiterHaus.Name = "PictureBoxSkalaSingleLiterHaus"
        Me.PictureBoxSkalaSingleLiterHaus.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleLiterHaus.TabIndex = 102
        Me.PictureBoxSkalaSingleLiterHaus.TabStop = False
        Me.PictureBoxSkalaSingleLiterHaus.Visible = False
        '
        'PictureBoxSkalaSingleKennzahlWw
        '
        Me.PictureBoxSkalaSingleKennzahlWw.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleKennzahlWw.Location = New System.Drawing.Point(557, 313)
        Me.PictureBoxSkalaSingleKennzahlWw.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleKennzahlWw.Name = "PictureBoxSkalaSingleKennzahlWw"
        Me.PictureBoxSkalaSingleKennzahlWw.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleKennzahlWw.TabIndex = 101
        Me.PictureBoxSkalaSingleKennzahlWw.TabStop = False
        Me.PictureBoxSkalaSingleKennzahlWw.Visible = False
        '
        'PictureBoxSkalaSingleKennzahlHzg
        '
        Me.PictureBoxSkalaSingleKennzahlHzg.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleKennzahlHzg.Location = New System.Drawing.Point(557, 215)
        Me.PictureBoxSkalaSingleKennzahlHzg.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleKennzahlHzg.Name = "PictureBoxSkalaSingleKennzahlHzg"
        Me.PictureBoxSkalaSingleKennzahlHzg.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleKennzahlHzg.TabIndex = 100
        Me.PictureBoxSkalaSingleKennzahlHzg.TabStop = False
        Me.PictureBoxSkalaSingleKennzahlHzg.Visible = False
        '
        'PictureBoxSkalaSingleCo2
        '
        Me.PictureBoxSkalaSingleCo2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleCo2.Location = New System.Drawing.Point(557, 117)
        Me.PictureBoxSkalaSingleCo2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleCo2.Name = "PictureBoxSkalaSingleCo2"
        Me.PictureBoxSkalaSingleCo2.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleCo2.TabIndex = 96
        Me.PictureBoxSkalaSingleCo2.TabStop = False
        Me.PictureBoxSkalaSingleCo2.Visible = False
        '
        'PictureBoxSkalaSingleep
        '
        Me.PictureBoxSkalaSingleep.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleep.Location = New System.Drawing.Point(557, 19)
        Me.PictureBoxSkalaSingleep.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleep.Name = "PictureBoxSkalaSingleep"
        Me.PictureBoxSkalaSingleep.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleep.TabIndex = 95
        Me.PictureBoxSkalaSingleep.TabStop = False
        Me.PictureBoxSkalaSingleep.Visible = False
        '
        'PictureBoxSkalaSingleQp
        '
        Me.PictureBoxSkalaSingleQp.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleQp.Location = New System.Drawing.Point(19, 411)
        Me.PictureBoxSkalaSingleQp.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleQp.Name = "PictureBoxSkalaSingleQp"
        Me.PictureBoxSkalaSingleQp.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleQp.TabIndex = 94
        Me.PictureBoxSkalaSingleQp.TabStop = False
        Me.PictureBoxSkalaSingleQp.Visible = False
        '
        'PictureBoxSkalaSingleQh
        '
        Me.PictureBoxSkalaSingleQh.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleQh.Location = New System.Drawing.Point(19, 117)
        Me.PictureBoxSkalaSingleQh.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleQh.Name = "PictureBoxSkalaSingleQh"
        Me.PictureBoxSkalaSingleQh.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleQh.TabIndex = 93
        Me.PictureBoxSkalaSingleQh.TabStop = False
        Me.PictureBoxSkalaSingleQh.Visible = False
        '
        'PictureBoxSkalaSingleegHzg
        '
        Me.PictureBoxSkalaSingleegHzg.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleegHzg.Location = New System.Drawing.Point(19, 215)
        Me.PictureBoxSkalaSingleegHzg.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleegHzg.Name = "PictureBoxSkalaSingleegHzg"
        Me.PictureBoxSkalaSingleegHzg.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleegHzg.TabIndex = 83
        Me.PictureBoxSkalaSingleegHzg.TabStop = False
        Me.PictureBoxSkalaSingleegHzg.Visible = False
        '
        'PictureBoxSkalaSingleegWw
        '
        Me.PictureBoxSkalaSingleegWw.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleegWw.Location = New System.Drawing.Point(19, 313)
        Me.PictureBoxSkalaSingleegWw.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleegWw.Name = "PictureBoxSkalaSingleegWw"
        Me.PictureBoxSkalaSingleegWw.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleegWw.TabIndex = 84
        Me.PictureBoxSkalaSingleegWw.TabStop = False
        Me.PictureBoxSkalaSingleegWw.Visible = False
        '
        'PictureBoxSkalaSingleQe
        '
        Me.PictureBoxSkalaSingleQe.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaSingleQe.Location = New System.Drawing.Point(19, 19)
        Me.PictureBoxSkalaSingleQe.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaSingleQe.Name = "PictureBoxSkalaSingleQe"
        Me.PictureBoxSkalaSingleQe.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaSingleQe.TabIndex = 85
        Me.PictureBoxSkalaSingleQe.TabStop = False
        Me.PictureBoxSkalaSingleQe.Visible = False
        '
        'PanelBewertungÖkologie
        '
        Me.PanelBewertungÖkologie.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBewertungÖkologie.Controls.Add(Me.PanelÖkologieContainer)
        Me.PanelBewertungÖkologie.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungÖkologie.Location = New System.Drawing.Point(3, 1863)
        Me.PanelBewertungÖkologie.Name = "PanelBewertungÖkologie"
        Me.PanelBewertungÖkologie.Size = New System.Drawing.Size(933, 450)
        Me.PanelBewertungÖkologie.TabIndex = 123
        '
        'PanelÖkologieContainer
        '
        Me.PanelÖkologieContainer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelÖkologieContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelTitelErgebnisQp)
        Me.PanelÖkologieContainer.Controls.Add(Me.PictureBoxSkalaQp)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelErgebnismQp)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelErgebnisQp)
        Me.PanelÖkologieContainer.Controls.Add(Me.PictureBoxSkalaCo2)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelTitelErgebnisep)
        Me.PanelÖkologieContainer.Controls.Add(Me.PictureBoxSkalaep)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelErgebnismep)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelErgebnisep)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelTitelErgebnisCo2)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelErgebnismCo2)
        Me.PanelÖkologieContainer.Controls.Add(Me.LabelErgebnisCo2)
        Me.PanelÖkologieContainer.Location = New System.Drawing.Point(15, 1)
        Me.PanelÖkologieContainer.Name = "PanelÖkologieContainer"
        Me.PanelÖkologieContainer.Size = New System.Drawing.Size(912, 430)
        Me.PanelÖkologieContainer.TabIndex = 0
        '
        'LabelTitelErgebnisQp
        '
        Me.LabelTitelErgebnisQp.AutoSize = True
        Me.LabelTitelErgebnisQp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisQp.Location = New System.Drawing.Point(15, 20)
        Me.LabelTitelErgebnisQp.Name = "LabelTitelErgebnisQp"
        Me.LabelTitelErgebnisQp.Size = New System.Drawing.Size(145, 15)
        Me.LabelTitelErgebnisQp.TabIndex = 86
        Me.LabelTitelErgebnisQp.Text = "Primärenergiebedarf Qp"
        '
        'PictureBoxSkalaQp
        '
        Me.PictureBoxSkalaQp.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaQp.Location = New System.Drawing.Point(274, 20)
        Me.PictureBoxSkalaQp.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaQp.Name = "PictureBoxSkalaQp"
        Me.PictureBoxSkalaQp.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaQp.TabIndex = 61
        Me.PictureBoxSkalaQp.TabStop = False
        '
        'LabelErgebnismQp
        '
        Me.LabelErgebnismQp.AutoSize = True
        Me.LabelErgebnismQp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismQp.Location = New System.Drawing.Point(15, 54)
        Me.LabelErgebnismQp.Name = "LabelErgebnismQp"
        Me.LabelErgebnismQp.Size = New System.Drawing.Size(73, 14)
        Me.LabelErgebnismQp.TabIndex = 75
        Me.LabelErgebnismQp.Text = "Primärenergie"
        '
        'LabelErgebnisQp
        '
        Me.LabelErgebnisQp.AutoSize = True
        Me.LabelErgebnisQp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisQp.Location = New System.Drawing.Point(15, 38)
        Me.LabelErgebnisQp.Name = "LabelErgebnisQp"
        Me.LabelErgebnisQp.Size = New System.Drawing.Size(73, 14)
        Me.LabelErgebnisQp.TabIndex = 60
        Me.LabelErgebnisQp.Text = "Primärenergie"
        '
        'PictureBoxSkalaCo2
        '
        Me.PictureBoxSkalaCo2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaCo2.Location = New System.Drawing.Point(274, 216)
        Me.PictureBoxSkalaCo2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaCo2.Name = "PictureBoxSkalaCo2"
        Me.PictureBoxSkalaCo2.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaCo2.TabIndex = 72
        Me.PictureBoxSkalaCo2.TabStop = False
        '
        'LabelTitelErgebnisep
        '
        Me.LabelTitelErgebnisep.AutoSize = True
        Me.LabelTitelErgebnisep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisep.Location = New System.Drawing.Point(15, 118)
        Me.LabelTitelErgebnisep.Name = "LabelTitelErgebnisep"
        Me.LabelTitelErgebnisep.Size = New System.Drawing.Size(157, 15)
        Me.LabelTitelErgebnisep.TabIndex = 91
        Me.LabelTitelErgebnisep.Text = "Anlagenaufwandszahl (ep)"
        '
        'PictureBoxSkalaep
        '
        Me.PictureBoxSkalaep.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaep.Location = New System.Drawing.Point(274, 118)
        Me.PictureBoxSkalaep.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaep.Name = "PictureBoxSkalaep"
        Me.PictureBoxSkalaep.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaep.TabIndex = 70
        Me.PictureBoxSkalaep.TabStop = False
        '
        'LabelErgebnismep
        '
        Me.LabelErgebnismep.AutoSize = True
        Me.LabelErgebnismep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismep.Location = New System.Drawing.Point(15, 152)
        Me.LabelErgebnismep.Name = "LabelErgebnismep"
        Me.LabelErgebnismep.Size = New System.Drawing.Size(79, 14)
        Me.LabelErgebnismep.TabIndex = 80
        Me.LabelErgebnismep.Text = "Aufwandszahl"
        '
        'LabelErgebnisep
        '
        Me.LabelErgebnisep.AutoSize = True
        Me.LabelErgebnisep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisep.Location = New System.Drawing.Point(15, 136)
        Me.LabelErgebnisep.Name = "LabelErgebnisep"
        Me.LabelErgebnisep.Size = New System.Drawing.Size(79, 14)
        Me.LabelErgebnisep.TabIndex = 69
        Me.LabelErgebnisep.Text = "Aufwandszahl"
        '
        'LabelTitelErgebnisCo2
        '
        Me.LabelTitelErgebnisCo2.AutoSize = True
        Me.LabelTitelErgebnisCo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisCo2.Location = New System.Drawing.Point(15, 216)
        Me.LabelTitelErgebnisCo2.Name = "LabelTitelErgebnisCo2"
        Me.LabelTitelErgebnisCo2.Size = New System.Drawing.Size(93, 15)
        Me.LabelTitelErgebnisCo2.TabIndex = 92
        Me.LabelTitelErgebnisCo2.Text = "CO2 - Emission"
        '
        'LabelErgebnismCo2
        '
        Me.LabelErgebnismCo2.AutoSize = True
        Me.LabelErgebnismCo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismCo2.Location = New System.Drawing.Point(15, 250)
        Me.LabelErgebnismCo2.Name = "LabelErgebnismCo2"
        Me.LabelErgebnismCo2.Size = New System.Drawing.Size(28, 14)
        Me.LabelErgebnismCo2.TabIndex = 81
        Me.LabelErgebnismCo2.Text = "CO2"
        '
        'LabelErgebnisCo2
        '
        Me.LabelErgebnisCo2.AutoSize = True
        Me.LabelErgebnisCo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisCo2.Location = New System.Drawing.Point(15, 234)
        Me.LabelErgebnisCo2.Name = "LabelErgebnisCo2"
        Me.LabelErgebnisCo2.Size = New System.Drawing.Size(28, 14)
        Me.LabelErgebnisCo2.TabIndex = 71
        Me.LabelErgebnisCo2.Text = "CO2"
        '
        'PanelBewertungAnlage
        '
        Me.PanelBewertungAnlage.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBewertungAnlage.Controls.Add(Me.PanelAnlageContainer)
        Me.PanelBewertungAnlage.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungAnlage.Location = New System.Drawing.Point(3, 1413)
        Me.PanelBewertungAnlage.Name = "PanelBewertungAnlage"
        Me.PanelBewertungAnlage.Size = New System.Drawing.Size(933, 450)
        Me.PanelBewertungAnlage.TabIndex = 122
        '
        'PanelAnlageContainer
        '
        Me.PanelAnlageContainer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelAnlageContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAnlageContainer.Controls.Add(Me.LabelTitelKzHzg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelTitelKzWw)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnismKzHzg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnismKzWw)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnisKzHzg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnisKzWw)
        Me.PanelAnlageContainer.Controls.Add(Me.PictureBoxSkalaKennzahlHzg)
        Me.PanelAnlageContainer.Controls.Add(Me.PictureBoxSkalaKennzahlWw)
        Me.PanelAnlageContainer.Controls.Add(Me.PictureBoxSkalaegHzg)
        Me.PanelAnlageContainer.Controls.Add(Me.PictureBoxSkalaegWw)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnisHzgeg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnisWWeg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnismHzgeg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelErgebnismWWeg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelTitelErgebnisWweg)
        Me.PanelAnlageContainer.Controls.Add(Me.LabelTitelErgebnisHzgeg)
        Me.PanelAnlageContainer.Location = New System.Drawing.Point(15, 1)
        Me.PanelAnlageContainer.Name = "PanelAnlageContainer"
        Me.PanelAnlageContainer.Size = New System.Drawing.Size(912, 430)
        Me.PanelAnlageContainer.TabIndex = 0
        '
        'LabelTitelKzHzg
        '
        Me.LabelTitelKzHzg.AutoSize = True
        Me.LabelTitelKzHzg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelKzHzg.Location = New System.Drawing.Point(15, 216)
        Me.LabelTitelKzHzg.Name = "LabelTitelKzHzg"
        Me.LabelTitelKzHzg.Size = New System.Drawing.Size(220, 15)
        Me.LabelTitelKzHzg.TabIndex = 118
        Me.LabelTitelKzHzg.Text = "Effizienz und Ökologie Heizung (eg*fp)"
        '
        'LabelTitelKzWw
        '
        Me.LabelTitelKzWw.AutoSize = True
        Me.LabelTitelKzWw.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelKzWw.Location = New System.Drawing.Point(15, 314)
        Me.LabelTitelKzWw.Name = "LabelTitelKzWw"
        Me.LabelTitelKzWw.Size = New System.Drawing.Size(237, 15)
        Me.LabelTitelKzWw.TabIndex = 117
        Me.LabelTitelKzWw.Text = "Effizienz und Ökologie Wasser (eg,tw*fp)"
        '
        'LabelErgebnismKzHzg
        '
        Me.LabelErgebnismKzHzg.AutoSize = True
        Me.LabelErgebnismKzHzg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismKzHzg.Location = New System.Drawing.Point(15, 250)
        Me.LabelErgebnismKzHzg.Name = "LabelErgebnismKzHzg"
        Me.LabelErgebnismKzHzg.Size = New System.Drawing.Size(93, 14)
        Me.LabelErgebnismKzHzg.TabIndex = 116
        Me.LabelErgebnismKzHzg.Text = "Erzeuger Heizung"
        '
        'LabelErgebnismKzWw
        '
        Me.LabelErgebnismKzWw.AutoSize = True
        Me.LabelErgebnismKzWw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismKzWw.Location = New System.Drawing.Point(15, 348)
        Me.LabelErgebnismKzWw.Name = "LabelErgebnismKzWw"
        Me.LabelErgebnismKzWw.Size = New System.Drawing.Size(92, 14)
        Me.LabelErgebnismKzWw.TabIndex = 115
        Me.LabelErgebnismKzWw.Text = "Erzeuger Wasser"
        '
        'LabelErgebnisKzHzg
        '
        Me.LabelErgebnisKzHzg.AutoSize = True
        Me.LabelErgebnisKzHzg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisKzHzg.Location = New System.Drawing.Point(15, 234)
        Me.LabelErgebnisKzHzg.Name = "LabelErgebnisKzHzg"
        Me.LabelErgebnisKzHzg.Size = New System.Drawing.Size(93, 14)
        Me.LabelErgebnisKzHzg.TabIndex = 114
        Me.LabelErgebnisKzHzg.Text = "Erzeuger Heizung"
        '
        'LabelErgebnisKzWw
        '
        Me.LabelErgebnisKzWw.AutoSize = True
        Me.LabelErgebnisKzWw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisKzWw.Location = New System.Drawing.Point(15, 332)
        Me.LabelErgebnisKzWw.Name = "LabelErgebnisKzWw"
        Me.LabelErgebnisKzWw.Size = New System.Drawing.Size(92, 14)
        Me.LabelErgebnisKzWw.TabIndex = 113
        Me.LabelErgebnisKzWw.Text = "Erzeuger Wasser"
        '
        'PictureBoxSkalaKennzahlHzg
        '
        Me.PictureBoxSkalaKennzahlHzg.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaKennzahlHzg.Location = New System.Drawing.Point(274, 216)
        Me.PictureBoxSkalaKennzahlHzg.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaKennzahlHzg.Name = "PictureBoxSkalaKennzahlHzg"
        Me.PictureBoxSkalaKennzahlHzg.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaKennzahlHzg.TabIndex = 111
        Me.PictureBoxSkalaKennzahlHzg.TabStop = False
        '
        'PictureBoxSkalaKennzahlWw
        '
        Me.PictureBoxSkalaKennzahlWw.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaKennzahlWw.Location = New System.Drawing.Point(274, 314)
        Me.PictureBoxSkalaKennzahlWw.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaKennzahlWw.Name = "PictureBoxSkalaKennzahlWw"
        Me.PictureBoxSkalaKennzahlWw.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaKennzahlWw.TabIndex = 112
        Me.PictureBoxSkalaKennzahlWw.TabStop = False
        '
        'PictureBoxSkalaegHzg
        '
        Me.PictureBoxSkalaegHzg.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaegHzg.Location = New System.Drawing.Point(274, 20)
        Me.PictureBoxSkalaegHzg.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaegHzg.Name = "PictureBoxSkalaegHzg"
        Me.PictureBoxSkalaegHzg.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaegHzg.TabIndex = 91
        Me.PictureBoxSkalaegHzg.TabStop = False
        '
        'PictureBoxSkalaegWw
        '
        Me.PictureBoxSkalaegWw.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaegWw.Location = New System.Drawing.Point(274, 118)
        Me.PictureBoxSkalaegWw.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaegWw.Name = "PictureBoxSkalaegWw"
        Me.PictureBoxSkalaegWw.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaegWw.TabIndex = 93
        Me.PictureBoxSkalaegWw.TabStop = False
        '
        'LabelErgebnisHzgeg
        '
        Me.LabelErgebnisHzgeg.AutoSize = True
        Me.LabelErgebnisHzgeg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisHzgeg.Location = New System.Drawing.Point(15, 38)
        Me.LabelErgebnisHzgeg.Name = "LabelErgebnisHzgeg"
        Me.LabelErgebnisHzgeg.Size = New System.Drawing.Size(93, 14)
        Me.LabelErgebnisHzgeg.TabIndex = 90
        Me.LabelErgebnisHzgeg.Text = "Erzeuger Heizung"
        '
        'LabelErgebnisWWeg
        '
        Me.LabelErgebnisWWeg.AutoSize = True
        Me.LabelErgebnisWWeg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisWWeg.Location = New System.Drawing.Point(15, 136)
        Me.LabelErgebnisWWeg.Name = "LabelErgebnisWWeg"
        Me.LabelErgebnisWWeg.Size = New System.Drawing.Size(92, 14)
        Me.LabelErgebnisWWeg.TabIndex = 92
        Me.LabelErgebnisWWeg.Text = "Erzeuger Wasser"
        '
        'LabelErgebnismHzgeg
        '
        Me.LabelErgebnismHzgeg.AutoSize = True
        Me.LabelErgebnismHzgeg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismHzgeg.Location = New System.Drawing.Point(15, 54)
        Me.LabelErgebnismHzgeg.Name = "LabelErgebnismHzgeg"
        Me.LabelErgebnismHzgeg.Size = New System.Drawing.Size(93, 14)
        Me.LabelErgebnismHzgeg.TabIndex = 94
        Me.LabelErgebnismHzgeg.Text = "Erzeuger Heizung"
        '
        'LabelErgebnismWWeg
        '
        Me.LabelErgebnismWWeg.AutoSize = True
        Me.LabelErgebnismWWeg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismWWeg.Location = New System.Drawing.Point(15, 152)
        Me.LabelErgebnismWWeg.Name = "LabelErgebnismWWeg"
        Me.LabelErgebnismWWeg.Size = New System.Drawing.Size(92, 14)
        Me.LabelErgebnismWWeg.TabIndex = 95
        Me.LabelErgebnismWWeg.Text = "Erzeuger Wasser"
        '
        'LabelTitelErgebnisWweg
        '
        Me.LabelTitelErgebnisWweg.AutoSize = True
        Me.LabelTitelErgebnisWweg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisWweg.Location = New System.Drawing.Point(15, 118)
        Me.LabelTitelErgebnisWweg.Name = "LabelTitelErgebnisWweg"
        Me.LabelTitelErgebnisWweg.Size = New System.Drawing.Size(227, 15)
        Me.LabelTitelErgebnisWweg.TabIndex = 97
        Me.LabelTitelErgebnisWweg.Text = "Erzeugeraufwandszahl Wasser (eg,tw)"
        '
        'LabelTitelErgebnisHzgeg
        '
        Me.LabelTitelErgebnisHzgeg.AutoSize = True
        Me.LabelTitelErgebnisHzgeg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisHzgeg.Location = New System.Drawing.Point(15, 20)
        Me.LabelTitelErgebnisHzgeg.Name = "LabelTitelErgebnisHzgeg"
        Me.LabelTitelErgebnisHzgeg.Size = New System.Drawing.Size(210, 15)
        Me.LabelTitelErgebnisHzgeg.TabIndex = 96
        Me.LabelTitelErgebnisHzgeg.Text = "Erzeugeraufwandszahl Heizung (eg)"
        '
        'PanelBewertungGebäudehülle
        '
        Me.PanelBewertungGebäudehülle.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBewertungGebäudehülle.Controls.Add(Me.PanelGebäudehülleContainer)
        Me.PanelBewertungGebäudehülle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungGebäudehülle.Location = New System.Drawing.Point(3, 963)
        Me.PanelBewertungGebäudehülle.Name = "PanelBewertungGebäudehülle"
        Me.PanelBewertungGebäudehülle.Size = New System.Drawing.Size(933, 450)
        Me.PanelBewertungGebäudehülle.TabIndex = 121
        '
        'PanelGebäudehülleContainer
        '
        Me.PanelGebäudehülleContainer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelGebäudehülleContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGebäudehülleContainer.Controls.Add(Me.LabelTitelErgebnisQh)
        Me.PanelGebäudehülleContainer.Controls.Add(Me.LabelErgebnisQh)
        Me.PanelGebäudehülleContainer.Controls.Add(Me.PictureBoxSkalaQh)
        Me.PanelGebäudehülleContainer.Controls.Add(Me.LabelErgebnismQh)
        Me.PanelGebäudehülleContainer.Location = New System.Drawing.Point(15, 1)
        Me.PanelGebäudehülleContainer.Name = "PanelGebäudehülleContainer"
        Me.PanelGebäudehülleContainer.Size = New System.Drawing.Size(912, 430)
        Me.PanelGebäudehülleContainer.TabIndex = 0
        '
        'LabelTitelErgebnisQh
        '
        Me.LabelTitelErgebnisQh.AutoSize = True
        Me.LabelTitelErgebnisQh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisQh.Location = New System.Drawing.Point(15, 20)
        Me.LabelTitelErgebnisQh.Name = "LabelTitelErgebnisQh"
        Me.LabelTitelErgebnisQh.Size = New System.Drawing.Size(171, 15)
        Me.LabelTitelErgebnisQh.TabIndex = 90
        Me.LabelTitelErgebnisQh.Text = "Jahres-Heizwärmebedarf Qh"
        '
        'LabelErgebnisQh
        '
        Me.LabelErgebnisQh.AutoSize = True
        Me.LabelErgebnisQh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisQh.Location = New System.Drawing.Point(15, 38)
        Me.LabelErgebnisQh.Name = "LabelErgebnisQh"
        Me.LabelErgebnisQh.Size = New System.Drawing.Size(126, 14)
        Me.LabelErgebnisQh.TabIndex = 67
        Me.LabelErgebnisQh.Text = "Jahresheizwärmebedarf"
        '
        'PictureBoxSkalaQh
        '
        Me.PictureBoxSkalaQh.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaQh.Location = New System.Drawing.Point(274, 20)
        Me.PictureBoxSkalaQh.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaQh.Name = "PictureBoxSkalaQh"
        Me.PictureBoxSkalaQh.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaQh.TabIndex = 68
        Me.PictureBoxSkalaQh.TabStop = False
        '
        'LabelErgebnismQh
        '
        Me.LabelErgebnismQh.AutoSize = True
        Me.LabelErgebnismQh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismQh.Location = New System.Drawing.Point(15, 54)
        Me.LabelErgebnismQh.Name = "LabelErgebnismQh"
        Me.LabelErgebnismQh.Size = New System.Drawing.Size(126, 14)
        Me.LabelErgebnismQh.TabIndex = 79
        Me.LabelErgebnismQh.Text = "Jahresheizwärmebedarf"
        '
        'PanelBewertungVerbrauch
        '
        Me.PanelBewertungVerbrauch.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBewertungVerbrauch.Controls.Add(Me.PanelVerbrauchContainer)
        Me.PanelBewertungVerbrauch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungVerbrauch.Location = New System.Drawing.Point(3, 513)
        Me.PanelBewertungVerbrauch.Name = "PanelBewertungVerbrauch"
        Me.PanelBewertungVerbrauch.Size = New System.Drawing.Size(933, 450)
        Me.PanelBewertungVerbrauch.TabIndex = 120
        '
        'PanelVerbrauchContainer
        '
        Me.PanelVerbrauchContainer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelVerbrauchContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVerbrauchContainer.Controls.Add(Me.PictureBoxSkalaHeizkosten)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelTitelErgebnisHeizkosten)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelErgebnismHeizkosten)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelErgebnisHeizkosten)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelTitelErgebnisQe)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelTitelLiterHaus)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelErgebnismLiterHaus)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelErgebnisLiterHaus)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelErgebnismQe)
        Me.PanelVerbrauchContainer.Controls.Add(Me.LabelErgebnisQe)
        Me.PanelVerbrauchContainer.Controls.Add(Me.PictureBoxSkalaLiterHaus)
    End Sub

End Class
