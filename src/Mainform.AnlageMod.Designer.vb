Partial Class Mainform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Me.ButtonObjektbildLöschen.Size = New System.Drawing.Size(84, 30)
        Me.ButtonObjektbildLöschen.TabIndex = 14
        Me.ButtonObjektbildLöschen.Text = "Bild löschen"
        Me.ToolTip1.SetToolTip(Me.ButtonObjektbildLöschen, "Projektbild entfernen")
        Me.ButtonObjektbildLöschen.UseVisualStyleBackColor = False
        '
        'TextBoxObjektOrt
        '
        Me.TextBoxObjektOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxObjektOrt.Location = New System.Drawing.Point(123, 69)
        Me.TextBoxObjektOrt.Name = "TextBoxObjektOrt"
        Me.TextBoxObjektOrt.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxObjektOrt.TabIndex = 5
        '
        'ButtonObjektBild
        '
        Me.ButtonObjektBild.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonObjektBild.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonObjektBild.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonObjektBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonObjektBild.Location = New System.Drawing.Point(14, 101)
        Me.ButtonObjektBild.Name = "ButtonObjektBild"
        Me.ButtonObjektBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonObjektBild.Size = New System.Drawing.Size(84, 30)
        Me.ButtonObjektBild.TabIndex = 13
        Me.ButtonObjektBild.Text = "Bild laden"
        Me.ToolTip1.SetToolTip(Me.ButtonObjektBild, "Laden Sie ein Projektbild" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Format: jpg, png oder gif")
        Me.ButtonObjektBild.UseVisualStyleBackColor = False
        '
        'TextBoxObjektStrasse
        '
        Me.TextBoxObjektStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxObjektStrasse.Location = New System.Drawing.Point(123, 38)
        Me.TextBoxObjektStrasse.Name = "TextBoxObjektStrasse"
        Me.TextBoxObjektStrasse.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxObjektStrasse.TabIndex = 4
        '
        'LabelObjektOrt
        '
        Me.LabelObjektOrt.AutoSize = True
        Me.LabelObjektOrt.BackColor = System.Drawing.Color.Transparent
        Me.LabelObjektOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelObjektOrt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelObjektOrt.Location = New System.Drawing.Point(13, 71)
        Me.LabelObjektOrt.Name = "LabelObjektOrt"
        Me.LabelObjektOrt.Size = New System.Drawing.Size(54, 15)
        Me.LabelObjektOrt.TabIndex = 6
        Me.LabelObjektOrt.Text = "PLZ / Ort"
        '
        'LabelObjektStrasse
        '
        Me.LabelObjektStrasse.AutoSize = True
        Me.LabelObjektStrasse.BackColor = System.Drawing.Color.Transparent
        Me.LabelObjektStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelObjektStrasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelObjektStrasse.Location = New System.Drawing.Point(13, 41)
        Me.LabelObjektStrasse.Name = "LabelObjektStrasse"
        Me.LabelObjektStrasse.Size = New System.Drawing.Size(44, 15)
        Me.LabelObjektStrasse.TabIndex = 5
        Me.LabelObjektStrasse.Text = "Straße"
        '
        'LabelHeadObjektstandort
        '
        Me.LabelHeadObjektstandort.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadObjektstandort.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadObjektstandort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadObjektstandort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadObjektstandort.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        Me.LabelHeadObjektstandort.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadObjektstandort.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadObjektstandort.Name = "LabelHeadObjektstandort"
        Me.LabelHeadObjektstandort.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadObjektstandort.Size = New System.Drawing.Size(398, 22)
        Me.LabelHeadObjektstandort.TabIndex = 4
        Me.LabelHeadObjektstandort.Text = "Objektangaben"
        Me.LabelHeadObjektstandort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxObjektBild
        '
        Me.PictureBoxObjektBild.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBoxObjektBild.BackgroundImage = CType(resources.GetObject("PictureBoxObjektBild.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxObjektBild.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxObjektBild.Image = Global.Energieprofil.My.Resources.Resources.projektbild_01
        Me.PictureBoxObjektBild.Location = New System.Drawing.Point(123, 101)
        Me.PictureBoxObjektBild.MaximumSize = New System.Drawing.Size(250, 188)
        Me.PictureBoxObjektBild.Name = "PictureBoxObjektBild"
        Me.PictureBoxObjektBild.Size = New System.Drawing.Size(250, 188)
        Me.PictureBoxObjektBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxObjektBild.TabIndex = 9
        Me.PictureBoxObjektBild.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxObjektBild, "Aktuelles Projektbild" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "erscheint im Bericht")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageProjekt)
        Me.TabControl1.Controls.Add(Me.TabPageGebäude)
        Me.TabControl1.Controls.Add(Me.TabPageBauteile)
        Me.TabControl1.Controls.Add(Me.TabPageAnlage)
        Me.TabControl1.Controls.Add(Me.TabPageBauteilMod)
        Me.TabControl1.Controls.Add(Me.TabPageAnlageMod)
        Me.TabControl1.Controls.Add(Me.TabPageBewertung)
        Me.TabControl1.Controls.Add(Me.TabPageBerichte)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(100, 31)
        Me.TabControl1.Location = New System.Drawing.Point(0, 60)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(5, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(964, 602)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 2
        '
        'TabPageAnlageMod
        '
        Me.TabPageAnlageMod.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageAnlageMod.Controls.Add(Me.PanelmAnlageExpert)
        Me.TabPageAnlageMod.Controls.Add(Me.PanelWwContainer)
        Me.TabPageAnlageMod.Controls.Add(Me.PanelHzgContainer)
        Me.TabPageAnlageMod.Location = New System.Drawing.Point(4, 35)
        Me.TabPageAnlageMod.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageAnlageMod.Name = "TabPageAnlageMod"
        Me.TabPageAnlageMod.Size = New System.Drawing.Size(956, 563)
        Me.TabPageAnlageMod.TabIndex = 5
        Me.TabPageAnlageMod.Text = "Anlage-M"
        '
        'PanelmAnlageExpert
        '
        Me.PanelmAnlageExpert.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelmAnlageExpert.Controls.Add(Me.ButtonmAnlageIstLaden)
        Me.PanelmAnlageExpert.Controls.Add(Me.PanelmAnlageErgebnis)
        Me.PanelmAnlageExpert.Controls.Add(Me.ButtonAnlagemDrucken)
        Me.PanelmAnlageExpert.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelmAnlageExpert.Location = New System.Drawing.Point(0, 473)
        Me.PanelmAnlageExpert.Name = "PanelmAnlageExpert"
        Me.PanelmAnlageExpert.Size = New System.Drawing.Size(956, 90)
        Me.PanelmAnlageExpert.TabIndex = 4
        '
        'ButtonmAnlageIstLaden
        '
        Me.ButtonmAnlageIstLaden.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonmAnlageIstLaden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonmAnlageIstLaden.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonmAnlageIstLaden.Location = New System.Drawing.Point(12, 10)
        Me.ButtonmAnlageIstLaden.Name = "ButtonmAnlageIstLaden"
        Me.ButtonmAnlageIstLaden.Size = New System.Drawing.Size(122, 29)
        Me.ButtonmAnlageIstLaden.TabIndex = 25
        Me.ButtonmAnlageIstLaden.Text = "Ist-Zustand laden"
        Me.ButtonmAnlageIstLaden.UseVisualStyleBackColor = False
        '
        'PanelmAnlageErgebnis
        '
        Me.PanelmAnlageErgebnis.BackColor = System.Drawing.SystemColors.Control
        Me.PanelmAnlageErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelmAnlageErgebnis.Controls.Add(Me.LabelAnlageQemneu)
        Me.PanelmAnlageErgebnis.Controls.Add(Me.LabelmAnlagemVer)
        Me.PanelmAnlageErgebnis.Controls.Add(Me.LabelmAnlageQeWertist)
        Me.PanelmAnlageErgebnis.Controls.Add(Me.LabelAnlageQemist)
        Me.PanelmAnlageErgebnis.Controls.Add(Me.LabelAnlagemVerWert)
        Me.PanelmAnlageErgebnis.Controls.Add(Me.LabelmAnlageQeWertneu)
        Me.PanelmAnlageErgebnis.Location = New System.Drawing.Point(698, 10)
        Me.PanelmAnlageErgebnis.Name = "PanelmAnlageErgebnis"
        Me.PanelmAnlageErgebnis.Size = New System.Drawing.Size(235, 72)
        Me.PanelmAnlageErgebnis.TabIndex = 24
        '
        'LabelAnlageQemneu
        '
        Me.LabelAnlageQemneu.AutoSize = True
        Me.LabelAnlageQemneu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnlageQemneu.ForeColor = System.Drawing.Color.DimGray
        Me.LabelAnlageQemneu.Location = New System.Drawing.Point(3, 2)
        Me.LabelAnlageQemneu.Name = "LabelAnlageQemneu"
        Me.LabelAnlageQemneu.Size = New System.Drawing.Size(139, 15)
        Me.LabelAnlageQemneu.TabIndex = 12
        Me.LabelAnlageQemneu.Text = "Endenergiebedarf - Neu"
        '
        'LabelmAnlagemVer
        '
        Me.LabelmAnlagemVer.AutoSize = True
        Me.LabelmAnlagemVer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmAnlagemVer.ForeColor = System.Drawing.Color.DimGray
        Me.LabelmAnlagemVer.Location = New System.Drawing.Point(3, 34)
        Me.LabelmAnlagemVer.Name = "LabelmAnlagemVer"
        Me.LabelmAnlagemVer.Size = New System.Drawing.Size(77, 15)
        Me.LabelmAnlagemVer.TabIndex = 13
        Me.LabelmAnlagemVer.Text = "Veränderung"
        '
        'LabelmAnlageQeWertist
        '
        Me.LabelmAnlageQeWertist.AutoSize = True
        Me.LabelmAnlageQeWertist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmAnlageQeWertist.ForeColor = System.Drawing.Color.DimGray
        Me.LabelmAnlageQeWertist.Location = New System.Drawing.Point(144, 18)
        Me.LabelmAnlageQeWertist.Name = "LabelmAnlageQeWertist"
        Me.LabelmAnlageQeWertist.Size = New System.Drawing.Size(44, 15)
        Me.LabelmAnlageQeWertist.TabIndex = 19
        Me.LabelmAnlageQeWertist.Text = "Menge"
        Me.LabelmAnlageQeWertist.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelAnlageQemist
        '
        Me.LabelAnlageQemist.AutoSize = True
        Me.LabelAnlageQemist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnlageQemist.ForeColor = System.Drawing.Color.DimGray
        Me.LabelAnlageQemist.Location = New System.Drawing.Point(3, 18)
        Me.LabelAnlageQemist.Name = "LabelAnlageQemist"
        Me.LabelAnlageQemist.Size = New System.Drawing.Size(129, 15)
        Me.LabelAnlageQemist.TabIndex = 18
        Me.LabelAnlageQemist.Text = "Endenergiebedarf - Ist"
        '
        'LabelAnlagemVerWert
        '
        Me.LabelAnlagemVerWert.AutoSize = True
        Me.LabelAnlagemVerWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnlagemVerWert.ForeColor = System.Drawing.Color.DimGray
        Me.LabelAnlagemVerWert.Location = New System.Drawing.Point(144, 34)
        Me.LabelAnlagemVerWert.Name = "LabelAnlagemVerWert"
        Me.LabelAnlagemVerWert.Size = New System.Drawing.Size(58, 15)
        Me.LabelAnlagemVerWert.TabIndex = 16
        Me.LabelAnlagemVerWert.Text = "Zahl in %"
        '
        'LabelmAnlageQeWertneu
        '
        Me.LabelmAnlageQeWertneu.AutoSize = True
        Me.LabelmAnlageQeWertneu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmAnlageQeWertneu.ForeColor = System.Drawing.Color.DimGray
        Me.LabelmAnlageQeWertneu.Location = New System.Drawing.Point(144, 2)
        Me.LabelmAnlageQeWertneu.Name = "LabelmAnlageQeWertneu"
        Me.LabelmAnlageQeWertneu.Size = New System.Drawing.Size(44, 15)
        Me.LabelmAnlageQeWertneu.TabIndex = 17
        Me.LabelmAnlageQeWertneu.Text = "Menge"
        '
        'ButtonAnlagemDrucken
        '
        Me.ButtonAnlagemDrucken.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonAnlagemDrucken.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAnlagemDrucken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnlagemDrucken.Location = New System.Drawing.Point(559, 10)
        Me.ButtonAnlagemDrucken.Name = "ButtonAnlagemDrucken"
        Me.ButtonAnlagemDrucken.Size = New System.Drawing.Size(122, 29)
        Me.ButtonAnlagemDrucken.TabIndex = 23
        Me.ButtonAnlagemDrucken.Text = "Detailergebnisse"
        Me.ButtonAnlagemDrucken.UseVisualStyleBackColor = False
        '
        'PanelWwContainer
        '
        Me.PanelWwContainer.Controls.Add(Me.PanelmWasserÜbergabe)
        Me.PanelWwContainer.Controls.Add(Me.PanelmWasserSpeicherung)
        Me.PanelWwContainer.Controls.Add(Me.PanelmWasserVerteilung)
        Me.PanelWwContainer.Controls.Add(Me.PanelmWasserErzeuger)
        Me.PanelWwContainer.Location = New System.Drawing.Point(485, 20)
        Me.PanelWwContainer.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        Me.PanelWwContainer.Name = "PanelWwContainer"
        Me.PanelWwContainer.Size = New System.Drawing.Size(448, 413)
        Me.PanelWwContainer.TabIndex = 3
        '
        'PanelmWasserÜbergabe
        '
        Me.PanelmWasserÜbergabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmWasserÜbergabe.Controls.Add(Me.TextBoxmWWÜbergabeText)
        Me.PanelmWasserÜbergabe.Controls.Add(Me.LabelmWWÜbergabeTyp)
        Me.PanelmWasserÜbergabe.Controls.Add(Me.LabelmWWÜbergabe)
        Me.PanelmWasserÜbergabe.Location = New System.Drawing.Point(0, 289)
        Me.PanelmWasserÜbergabe.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmWasserÜbergabe.Name = "PanelmWasserÜbergabe"
        Me.PanelmWasserÜbergabe.Size = New System.Drawing.Size(448, 50)
        Me.PanelmWasserÜbergabe.TabIndex = 3
        '
        'TextBoxmWWÜbergabeText
        '
        Me.TextBoxmWWÜbergabeText.Enabled = False
        Me.TextBoxmWWÜbergabeText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxmWWÜbergabeText.Location = New System.Drawing.Point(168, 9)
        Me.TextBoxmWWÜbergabeText.Name = "TextBoxmWWÜbergabeText"
        Me.TextBoxmWWÜbergabeText.Size = New System.Drawing.Size(260, 21)
        Me.TextBoxmWWÜbergabeText.TabIndex = 2
        Me.TextBoxmWWÜbergabeText.Text = "n.V."
        '
        'LabelmWWÜbergabeTyp
        '
        Me.LabelmWWÜbergabeTyp.AutoSize = True
        Me.LabelmWWÜbergabeTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWÜbergabeTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWÜbergabeTyp.Location = New System.Drawing.Point(98, 10)
        Me.LabelmWWÜbergabeTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWÜbergabeTyp.Name = "LabelmWWÜbergabeTyp"
        Me.LabelmWWÜbergabeTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmWWÜbergabeTyp.TabIndex = 1
        Me.LabelmWWÜbergabeTyp.Text = "Typ"
        '
        'LabelmWWÜbergabe
        '
        Me.LabelmWWÜbergabe.AutoSize = True
        Me.LabelmWWÜbergabe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWÜbergabe.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmWWÜbergabe.Location = New System.Drawing.Point(5, 10)
        Me.LabelmWWÜbergabe.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWÜbergabe.Name = "LabelmWWÜbergabe"
        Me.LabelmWWÜbergabe.Size = New System.Drawing.Size(62, 15)
        Me.LabelmWWÜbergabe.TabIndex = 0
        Me.LabelmWWÜbergabe.Text = "Übergabe"
        '
        'PanelmWasserSpeicherung
        '
        Me.PanelmWasserSpeicherung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmWasserSpeicherung.Controls.Add(Me.TextBoxmWWSpeicherungTyp)
        Me.PanelmWasserSpeicherung.Controls.Add(Me.LabelmWWSpeicherungTyp)
        Me.PanelmWasserSpeicherung.Controls.Add(Me.LabelmWWSpeicherung)
        Me.PanelmWasserSpeicherung.Controls.Add(Me.CheckBoxmWWSpeicherAufstellort)
        Me.PanelmWasserSpeicherung.Location = New System.Drawing.Point(0, 338)
        Me.PanelmWasserSpeicherung.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmWasserSpeicherung.Name = "PanelmWasserSpeicherung"
        Me.PanelmWasserSpeicherung.Size = New System.Drawing.Size(448, 75)
        Me.PanelmWasserSpeicherung.TabIndex = 4
        '
        'TextBoxmWWSpeicherungTyp
        '
        Me.TextBoxmWWSpeicherungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxmWWSpeicherungTyp.Location = New System.Drawing.Point(168, 10)
        Me.TextBoxmWWSpeicherungTyp.Name = "TextBoxmWWSpeicherungTyp"
        Me.TextBoxmWWSpeicherungTyp.Size = New System.Drawing.Size(260, 21)
        Me.TextBoxmWWSpeicherungTyp.TabIndex = 2
        '
        'LabelmWWSpeicherungTyp
        '
        Me.LabelmWWSpeicherungTyp.AutoSize = True
        Me.LabelmWWSpeicherungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWSpeicherungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWSpeicherungTyp.Location = New System.Drawing.Point(98, 10)
        Me.LabelmWWSpeicherungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWSpeicherungTyp.Name = "LabelmWWSpeicherungTyp"
        Me.LabelmWWSpeicherungTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmWWSpeicherungTyp.TabIndex = 1
        Me.LabelmWWSpeicherungTyp.Text = "Typ"
        '
        'LabelmWWSpeicherung
        '
        Me.LabelmWWSpeicherung.AutoSize = True
        Me.LabelmWWSpeicherung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWSpeicherung.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmWWSpeicherung.Location = New System.Drawing.Point(5, 10)
        Me.LabelmWWSpeicherung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWSpeicherung.Name = "LabelmWWSpeicherung"
        Me.LabelmWWSpeicherung.Size = New System.Drawing.Size(79, 15)
        Me.LabelmWWSpeicherung.TabIndex = 0
        Me.LabelmWWSpeicherung.Text = "Speicherung"
        '
        'CheckBoxmWWSpeicherAufstellort
        '
        Me.CheckBoxmWWSpeicherAufstellort.AutoSize = True
        Me.CheckBoxmWWSpeicherAufstellort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxmWWSpeicherAufstellort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxmWWSpeicherAufstellort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxmWWSpeicherAufstellort.Location = New System.Drawing.Point(168, 37)
        Me.CheckBoxmWWSpeicherAufstellort.Name = "CheckBoxmWWSpeicherAufstellort"
        Me.CheckBoxmWWSpeicherAufstellort.Size = New System.Drawing.Size(259, 20)
        Me.CheckBoxmWWSpeicherAufstellort.TabIndex = 3
        Me.CheckBoxmWWSpeicherAufstellort.Text = "Speicher im beheizten Bereich aufgestellt"
        Me.CheckBoxmWWSpeicherAufstellort.UseVisualStyleBackColor = True
        '
        'PanelmWasserVerteilung
        '
        Me.PanelmWasserVerteilung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmWasserVerteilung.Controls.Add(Me.NumModWWVerteilungJahr)
        Me.PanelmWasserVerteilung.Controls.Add(Me.ComboBoxmWWVerteilungTyp)
        Me.PanelmWasserVerteilung.Controls.Add(Me.CheckBoxmWWVerteilungNachtragGedämmt)
        Me.PanelmWasserVerteilung.Controls.Add(Me.LabelmWWVerteilungTyp)
        Me.PanelmWasserVerteilung.Controls.Add(Me.LabelmWWVerteilung)
        Me.PanelmWasserVerteilung.Controls.Add(Me.LabelmWWVerteilungJahr)
        Me.PanelmWasserVerteilung.Location = New System.Drawing.Point(0, 195)
        Me.PanelmWasserVerteilung.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmWasserVerteilung.Name = "PanelmWasserVerteilung"
        Me.PanelmWasserVerteilung.Size = New System.Drawing.Size(448, 95)
        Me.PanelmWasserVerteilung.TabIndex = 2
        '
        'NumModWWVerteilungJahr
        '
        Me.NumModWWVerteilungJahr.BackColor = System.Drawing.SystemColors.Window
        Me.NumModWWVerteilungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumModWWVerteilungJahr.Location = New System.Drawing.Point(168, 40)
        Me.NumModWWVerteilungJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumModWWVerteilungJahr.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumModWWVerteilungJahr.Name = "NumModWWVerteilungJahr"
        Me.NumModWWVerteilungJahr.ReadOnly = True
        Me.NumModWWVerteilungJahr.Size = New System.Drawing.Size(74, 21)
        Me.NumModWWVerteilungJahr.TabIndex = 62
        Me.NumModWWVerteilungJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumModWWVerteilungJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'ComboBoxmWWVerteilungTyp
        '
        Me.ComboBoxmWWVerteilungTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmWWVerteilungTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmWWVerteilungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmWWVerteilungTyp.FormattingEnabled = True
        Me.ComboBoxmWWVerteilungTyp.Location = New System.Drawing.Point(168, 10)
        Me.ComboBoxmWWVerteilungTyp.Name = "ComboBoxmWWVerteilungTyp"
        Me.ComboBoxmWWVerteilungTyp.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmWWVerteilungTyp.TabIndex = 3
        '
        'CheckBoxmWWVerteilungNachtragGedämmt
        '
        Me.CheckBoxmWWVerteilungNachtragGedämmt.AutoSize = True
        Me.CheckBoxmWWVerteilungNachtragGedämmt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxmWWVerteilungNachtragGedämmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxmWWVerteilungNachtragGedämmt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxmWWVerteilungNachtragGedämmt.Location = New System.Drawing.Point(168, 67)
        Me.CheckBoxmWWVerteilungNachtragGedämmt.Name = "CheckBoxmWWVerteilungNachtragGedämmt"
        Me.CheckBoxmWWVerteilungNachtragGedämmt.Size = New System.Drawing.Size(262, 20)
        Me.CheckBoxmWWVerteilungNachtragGedämmt.TabIndex = 5
        Me.CheckBoxmWWVerteilungNachtragGedämmt.Text = "zugängl. Leitungen nachträglich gedämmt"
        Me.CheckBoxmWWVerteilungNachtragGedämmt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxmWWVerteilungNachtragGedämmt.UseVisualStyleBackColor = True
        '
        'LabelmWWVerteilungTyp
        '
        Me.LabelmWWVerteilungTyp.AutoSize = True
        Me.LabelmWWVerteilungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWVerteilungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWVerteilungTyp.Location = New System.Drawing.Point(97, 10)
        Me.LabelmWWVerteilungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWVerteilungTyp.Name = "LabelmWWVerteilungTyp"
        Me.LabelmWWVerteilungTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmWWVerteilungTyp.TabIndex = 1
        Me.LabelmWWVerteilungTyp.Text = "Typ"
        '
        'LabelmWWVerteilung
        '
        Me.LabelmWWVerteilung.AutoSize = True
        Me.LabelmWWVerteilung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWVerteilung.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmWWVerteilung.Location = New System.Drawing.Point(5, 10)
        Me.LabelmWWVerteilung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWVerteilung.Name = "LabelmWWVerteilung"
        Me.LabelmWWVerteilung.Size = New System.Drawing.Size(64, 15)
        Me.LabelmWWVerteilung.TabIndex = 0
        Me.LabelmWWVerteilung.Text = "Verteilung"
        '
        'LabelmWWVerteilungJahr
        '
        Me.LabelmWWVerteilungJahr.AutoSize = True
        Me.LabelmWWVerteilungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWVerteilungJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWVerteilungJahr.Location = New System.Drawing.Point(97, 40)
        Me.LabelmWWVerteilungJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWVerteilungJahr.Name = "LabelmWWVerteilungJahr"
        Me.LabelmWWVerteilungJahr.Size = New System.Drawing.Size(50, 15)
        Me.LabelmWWVerteilungJahr.TabIndex = 2
        Me.LabelmWWVerteilungJahr.Text = "Baujahr"
        '
        'PanelmWasserErzeuger
        '
        Me.PanelmWasserErzeuger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmWasserErzeuger.Controls.Add(Me.NumModWWErzeugerJahr)
        Me.PanelmWasserErzeuger.Controls.Add(Me.CheckBoxmWWErzeugerSolaranlage)
        Me.PanelmWasserErzeuger.Controls.Add(Me.ComboBoxmWWErzeugerArt)
        Me.PanelmWasserErzeuger.Controls.Add(Me.LabelmWWErzeugerArt)
        Me.PanelmWasserErzeuger.Controls.Add(Me.ComboBoxmWWErzeugerTyp)
        Me.PanelmWasserErzeuger.Controls.Add(Me.LabelHeadmWasser)
        Me.PanelmWasserErzeuger.Controls.Add(Me.LabelmWWErzeuger)
        Me.PanelmWasserErzeuger.Controls.Add(Me.LabelmWWErzeugerTyp)
        Me.PanelmWasserErzeuger.Controls.Add(Me.ComboBoxmWWErzeugerBrennstoff)
        Me.PanelmWasserErzeuger.Controls.Add(Me.LabelmWWErzeugerBrennstoff)
        Me.PanelmWasserErzeuger.Controls.Add(Me.LabelmWWErzeugerJahr)
        Me.PanelmWasserErzeuger.Location = New System.Drawing.Point(0, 0)
        Me.PanelmWasserErzeuger.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmWasserErzeuger.Name = "PanelmWasserErzeuger"
        Me.PanelmWasserErzeuger.Size = New System.Drawing.Size(448, 196)
        Me.PanelmWasserErzeuger.TabIndex = 1
        '
        'NumModWWErzeugerJahr
        '
        Me.NumModWWErzeugerJahr.BackColor = System.Drawing.SystemColors.Window
        Me.NumModWWErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumModWWErzeugerJahr.Location = New System.Drawing.Point(168, 90)
        Me.NumModWWErzeugerJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumModWWErzeugerJahr.Minimum = New Decimal(New Integer() {1960, 0, 0, 0})
        Me.NumModWWErzeugerJahr.Name = "NumModWWErzeugerJahr"
        Me.NumModWWErzeugerJahr.ReadOnly = True
        Me.NumModWWErzeugerJahr.Size = New System.Drawing.Size(74, 21)
        Me.NumModWWErzeugerJahr.TabIndex = 61
        Me.NumModWWErzeugerJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumModWWErzeugerJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'CheckBoxmWWErzeugerSolaranlage
        '
        Me.CheckBoxmWWErzeugerSolaranlage.AutoSize = True
        Me.CheckBoxmWWErzeugerSolaranlage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxmWWErzeugerSolaranlage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxmWWErzeugerSolaranlage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxmWWErzeugerSolaranlage.Location = New System.Drawing.Point(168, 61)
        Me.CheckBoxmWWErzeugerSolaranlage.Name = "CheckBoxmWWErzeugerSolaranlage"
        Me.CheckBoxmWWErzeugerSolaranlage.Size = New System.Drawing.Size(271, 20)
        Me.CheckBoxmWWErzeugerSolaranlage.TabIndex = 6
        Me.CheckBoxmWWErzeugerSolaranlage.Text = "mit Solaranlage für Warmwassererzeugung"
        Me.CheckBoxmWWErzeugerSolaranlage.UseVisualStyleBackColor = True
        '
        'ComboBoxmWWErzeugerArt
        '
        Me.ComboBoxmWWErzeugerArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmWWErzeugerArt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmWWErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmWWErzeugerArt.FormattingEnabled = True
        Me.ComboBoxmWWErzeugerArt.Items.AddRange(New Object() {"über Zentralheizung", "direkt beheizter Speicher", "Durchlauferhitzer"})
        Me.ComboBoxmWWErzeugerArt.Location = New System.Drawing.Point(168, 32)
        Me.ComboBoxmWWErzeugerArt.Name = "ComboBoxmWWErzeugerArt"
        Me.ComboBoxmWWErzeugerArt.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmWWErzeugerArt.TabIndex = 5
        '
        'LabelmWWErzeugerArt
        '
        Me.LabelmWWErzeugerArt.AutoSize = True
        Me.LabelmWWErzeugerArt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWErzeugerArt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWErzeugerArt.Location = New System.Drawing.Point(97, 32)
        Me.LabelmWWErzeugerArt.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWErzeugerArt.Name = "LabelmWWErzeugerArt"
        Me.LabelmWWErzeugerArt.Size = New System.Drawing.Size(21, 15)
        Me.LabelmWWErzeugerArt.TabIndex = 1
        Me.LabelmWWErzeugerArt.Text = "Art"
        '
        'ComboBoxmWWErzeugerTyp
        '
        Me.ComboBoxmWWErzeugerTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmWWErzeugerTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmWWErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmWWErzeugerTyp.FormattingEnabled = True
        Me.ComboBoxmWWErzeugerTyp.Location = New System.Drawing.Point(168, 61)
        Me.ComboBoxmWWErzeugerTyp.Name = "ComboBoxmWWErzeugerTyp"
        Me.ComboBoxmWWErzeugerTyp.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmWWErzeugerTyp.TabIndex = 7
        '
        'LabelHeadmWasser
        '
        Me.LabelHeadmWasser.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadmWasser.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadmWasser.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        Me.LabelHeadmWasser.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadmWasser.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadmWasser.Name = "LabelHeadmWasser"
        Me.LabelHeadmWasser.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadmWasser.Size = New System.Drawing.Size(446, 22)
        Me.LabelHeadmWasser.TabIndex = 0
        Me.LabelHeadmWasser.Text = "Warmwasseraufbereitung"
        Me.LabelHeadmWasser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelmWWErzeuger
        '
        Me.LabelmWWErzeuger.AutoSize = True
        Me.LabelmWWErzeuger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWErzeuger.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmWWErzeuger.Location = New System.Drawing.Point(5, 32)
        Me.LabelmWWErzeuger.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWErzeuger.Name = "LabelmWWErzeuger"
        Me.LabelmWWErzeuger.Size = New System.Drawing.Size(67, 15)
        Me.LabelmWWErzeuger.TabIndex = 0
        Me.LabelmWWErzeuger.Text = "Erzeugung"
        '
        'LabelmWWErzeugerTyp
        '
        Me.LabelmWWErzeugerTyp.AutoSize = True
        Me.LabelmWWErzeugerTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWErzeugerTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWErzeugerTyp.Location = New System.Drawing.Point(97, 61)
        Me.LabelmWWErzeugerTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWErzeugerTyp.Name = "LabelmWWErzeugerTyp"
        Me.LabelmWWErzeugerTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmWWErzeugerTyp.TabIndex = 2
        Me.LabelmWWErzeugerTyp.Text = "Typ"
        '
        'ComboBoxmWWErzeugerBrennstoff
        '
        Me.ComboBoxmWWErzeugerBrennstoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmWWErzeugerBrennstoff.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmWWErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmWWErzeugerBrennstoff.FormattingEnabled = True
        Me.ComboBoxmWWErzeugerBrennstoff.Location = New System.Drawing.Point(168, 117)
        Me.ComboBoxmWWErzeugerBrennstoff.Name = "ComboBoxmWWErzeugerBrennstoff"
        Me.ComboBoxmWWErzeugerBrennstoff.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmWWErzeugerBrennstoff.TabIndex = 9
        '
        'LabelmWWErzeugerBrennstoff
        '
        Me.LabelmWWErzeugerBrennstoff.AutoSize = True
        Me.LabelmWWErzeugerBrennstoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWErzeugerBrennstoff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWErzeugerBrennstoff.Location = New System.Drawing.Point(97, 117)
        Me.LabelmWWErzeugerBrennstoff.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWErzeugerBrennstoff.Name = "LabelmWWErzeugerBrennstoff"
        Me.LabelmWWErzeugerBrennstoff.Size = New System.Drawing.Size(63, 15)
        Me.LabelmWWErzeugerBrennstoff.TabIndex = 4
        Me.LabelmWWErzeugerBrennstoff.Text = "Brennstoff"
        '
        'LabelmWWErzeugerJahr
        '
        Me.LabelmWWErzeugerJahr.AutoSize = True
        Me.LabelmWWErzeugerJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmWWErzeugerJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmWWErzeugerJahr.Location = New System.Drawing.Point(97, 90)
        Me.LabelmWWErzeugerJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmWWErzeugerJahr.Name = "LabelmWWErzeugerJahr"
        Me.LabelmWWErzeugerJahr.Size = New System.Drawing.Size(50, 15)
        Me.LabelmWWErzeugerJahr.TabIndex = 3
        Me.LabelmWWErzeugerJahr.Text = "Baujahr"
        '
        'PanelHzgContainer
        '
        Me.PanelHzgContainer.Controls.Add(Me.PanelmHeizungSpeicherung)
        Me.PanelHzgContainer.Controls.Add(Me.PanelmHeizungÜbergabe)
        Me.PanelHzgContainer.Controls.Add(Me.PanelmHeizungVerteilung)
        Me.PanelHzgContainer.Controls.Add(Me.PanelmHeizungErzeuger)
        Me.PanelHzgContainer.Location = New System.Drawing.Point(15, 20)
        Me.PanelHzgContainer.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        Me.PanelHzgContainer.Name = "PanelHzgContainer"
        Me.PanelHzgContainer.Size = New System.Drawing.Size(450, 413)
        Me.PanelHzgContainer.TabIndex = 2
        '
        'PanelmHeizungSpeicherung
        '
        Me.PanelmHeizungSpeicherung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmHeizungSpeicherung.Controls.Add(Me.NumModHzgSpeicherungJahr)
        Me.PanelmHeizungSpeicherung.Controls.Add(Me.ComboBoxmHzgSpeicherungTyp)
        Me.PanelmHeizungSpeicherung.Controls.Add(Me.LabelmHZGSpeicherungTyp)
        Me.PanelmHeizungSpeicherung.Controls.Add(Me.LabelmHZGSpeicherungJahr)
        Me.PanelmHeizungSpeicherung.Controls.Add(Me.LabelmHZGSpeicherung)
        Me.PanelmHeizungSpeicherung.Location = New System.Drawing.Point(0, 338)
        Me.PanelmHeizungSpeicherung.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmHeizungSpeicherung.Name = "PanelmHeizungSpeicherung"
        Me.PanelmHeizungSpeicherung.Size = New System.Drawing.Size(450, 75)
        Me.PanelmHeizungSpeicherung.TabIndex = 4
        '
        'NumModHzgSpeicherungJahr
        '
        Me.NumModHzgSpeicherungJahr.BackColor = System.Drawing.SystemColors.Window
        Me.NumModHzgSpeicherungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumModHzgSpeicherungJahr.Location = New System.Drawing.Point(169, 40)
        Me.NumModHzgSpeicherungJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumModHzgSpeicherungJahr.Minimum = New Decimal(New Integer() {1960, 0, 0, 0})
        Me.NumModHzgSpeicherungJahr.Name = "NumModHzgSpeicherungJahr"
        Me.NumModHzgSpeicherungJahr.ReadOnly = True
        Me.NumModHzgSpeicherungJahr.Size = New System.Drawing.Size(74, 21)
        Me.NumModHzgSpeicherungJahr.TabIndex = 62
        Me.NumModHzgSpeicherungJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumModHzgSpeicherungJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'ComboBoxmHzgSpeicherungTyp
        '
        Me.ComboBoxmHzgSpeicherungTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmHzgSpeicherungTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmHzgSpeicherungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmHzgSpeicherungTyp.FormattingEnabled = True
        Me.ComboBoxmHzgSpeicherungTyp.Location = New System.Drawing.Point(169, 10)
        Me.ComboBoxmHzgSpeicherungTyp.Name = "ComboBoxmHzgSpeicherungTyp"
        Me.ComboBoxmHzgSpeicherungTyp.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmHzgSpeicherungTyp.TabIndex = 3
        '
        'LabelmHZGSpeicherungTyp
        '
        Me.LabelmHZGSpeicherungTyp.AutoSize = True
        Me.LabelmHZGSpeicherungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGSpeicherungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGSpeicherungTyp.Location = New System.Drawing.Point(98, 10)
        Me.LabelmHZGSpeicherungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGSpeicherungTyp.Name = "LabelmHZGSpeicherungTyp"
        Me.LabelmHZGSpeicherungTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmHZGSpeicherungTyp.TabIndex = 1
        Me.LabelmHZGSpeicherungTyp.Text = "Typ"
        '
        'LabelmHZGSpeicherungJahr
        '
        Me.LabelmHZGSpeicherungJahr.AutoSize = True
        Me.LabelmHZGSpeicherungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGSpeicherungJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGSpeicherungJahr.Location = New System.Drawing.Point(98, 40)
        Me.LabelmHZGSpeicherungJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGSpeicherungJahr.Name = "LabelmHZGSpeicherungJahr"
        Me.LabelmHZGSpeicherungJahr.Size = New System.Drawing.Size(50, 15)
        Me.LabelmHZGSpeicherungJahr.TabIndex = 2
        Me.LabelmHZGSpeicherungJahr.Text = "Baujahr"
        '
        'LabelmHZGSpeicherung
        '
        Me.LabelmHZGSpeicherung.AutoSize = True
        Me.LabelmHZGSpeicherung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGSpeicherung.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmHZGSpeicherung.Location = New System.Drawing.Point(5, 10)
        Me.LabelmHZGSpeicherung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGSpeicherung.Name = "LabelmHZGSpeicherung"
        Me.LabelmHZGSpeicherung.Size = New System.Drawing.Size(79, 15)
        Me.LabelmHZGSpeicherung.TabIndex = 0
        Me.LabelmHZGSpeicherung.Text = "Speicherung"
        '
        'PanelmHeizungÜbergabe
        '
        Me.PanelmHeizungÜbergabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmHeizungÜbergabe.Controls.Add(Me.ComboBoxmHzgÜbergabeTyp)
        Me.PanelmHeizungÜbergabe.Controls.Add(Me.LabelmHZGÜbergabeTyp)
        Me.PanelmHeizungÜbergabe.Controls.Add(Me.LabelmHZGÜbergabe)
        Me.PanelmHeizungÜbergabe.Location = New System.Drawing.Point(0, 289)
        Me.PanelmHeizungÜbergabe.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmHeizungÜbergabe.Name = "PanelmHeizungÜbergabe"
        Me.PanelmHeizungÜbergabe.Size = New System.Drawing.Size(450, 50)
        Me.PanelmHeizungÜbergabe.TabIndex = 3
        '
        'ComboBoxmHzgÜbergabeTyp
        '
        Me.ComboBoxmHzgÜbergabeTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmHzgÜbergabeTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmHzgÜbergabeTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxmHzgÜbergabeTyp.FormattingEnabled = True
        Me.ComboBoxmHzgÜbergabeTyp.Location = New System.Drawing.Point(169, 10)
        Me.ComboBoxmHzgÜbergabeTyp.Name = "ComboBoxmHzgÜbergabeTyp"
        Me.ComboBoxmHzgÜbergabeTyp.Size = New System.Drawing.Size(260, 23)
        Me.ComboBoxmHzgÜbergabeTyp.TabIndex = 2
        '
        'LabelmHZGÜbergabeTyp
        '
        Me.LabelmHZGÜbergabeTyp.AutoSize = True
        Me.LabelmHZGÜbergabeTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGÜbergabeTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelmHZGÜbergabeTyp.Location = New System.Drawing.Point(98, 10)
        Me.LabelmHZGÜbergabeTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGÜbergabeTyp.Name = "LabelmHZGÜbergabeTyp"
        Me.LabelmHZGÜbergabeTyp.Size = New System.Drawing.Size(25, 15)
        Me.LabelmHZGÜbergabeTyp.TabIndex = 1
        Me.LabelmHZGÜbergabeTyp.Text = "Typ"
        '
        'LabelmHZGÜbergabe
        '
        Me.LabelmHZGÜbergabe.AutoSize = True
        Me.LabelmHZGÜbergabe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmHZGÜbergabe.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelmHZGÜbergabe.Location = New System.Drawing.Point(5, 10)
        Me.LabelmHZGÜbergabe.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabelmHZGÜbergabe.Name = "LabelmHZGÜbergabe"
        Me.LabelmHZGÜbergabe.Size = New System.Drawing.Size(62, 15)
        Me.LabelmHZGÜbergabe.TabIndex = 0
        Me.LabelmHZGÜbergabe.Text = "Übergabe"
        '
        'PanelmHeizungVerteilung
        '
        Me.PanelmHeizungVerteilung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelmHeizungVerteilung.Controls.Add(Me.NumModHzgVerteilungJahr)
        Me.PanelmHeizungVerteilung.Controls.Add(Me.LabelmHZGVerteilungTyp)
        Me.PanelmHeizungVerteilung.Controls.Add(Me.TextBoxmHzgVerteilungTyp)
        Me.PanelmHeizungVerteilung.Controls.Add(Me.CheckBoxmHzgVerteilungNachtragGedämmt)
        Me.PanelmHeizungVerteilung.Controls.Add(Me.LabelmHZGVerteilungJahr)
        Me.PanelmHeizungVerteilung.Controls.Add(Me.LabelmHZGVerteilung)
        Me.PanelmHeizungVerteilung.Location = New System.Drawing.Point(0, 195)
        Me.PanelmHeizungVerteilung.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelmHeizungVerteilung.Name = "PanelmHeizungVerteilung"
        Me.PanelmHeizungVerteilung.Size = New System.Drawing.Size(450, 95)
        Me.PanelmHeizungVerteilung.TabIndex = 2
        '
        'NumModHzgVerteilungJahr
        '
        Me.NumModHzgVerteilungJahr.BackColor = System.Drawing.SystemColors.Window
        Me.NumModHzgVerteilungJahr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumModHzgVerteilungJahr.Location = New System.Drawing.Point(169, 38)
        Me.NumModHzgVerteilungJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumModHzgVerteilungJahr.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumModHzgVerteilungJahr.Name = "NumModHzgVerteilungJahr"
        Me.NumModHzgVerteilungJahr.ReadOnly = True
        Me.NumModHzgVerteilungJahr.Size = New System.Drawing.Size(74, 21)
        Me.NumModHzgVerteilungJahr.TabIndex = 61
        Me.NumModHzgVerteilungJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumModHzgVerteilungJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
        '
        'LabelmHZGVerteilungTyp
        '
        Me.LabelmHZGVerteilungTyp.AutoSize = True
        Me.LabelmHZGVerteilungTyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
