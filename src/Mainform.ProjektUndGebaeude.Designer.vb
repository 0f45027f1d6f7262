Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        '
        'TrackBarGebäudeTyp
        '
        Me.TrackBarGebäudeTyp.LargeChange = 1
        Me.TrackBarGebäudeTyp.Location = New System.Drawing.Point(28, 117)
        Me.TrackBarGebäudeTyp.Maximum = 2
        Me.TrackBarGebäudeTyp.Name = "TrackBarGebäudeTyp"
        Me.TrackBarGebäudeTyp.Size = New System.Drawing.Size(198, 45)
        Me.TrackBarGebäudeTyp.TabIndex = 8
        Me.TrackBarGebäudeTyp.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarGebäudeTyp.Value = 1
        '
        'PictureBoxMittelhaus
        '
        Me.PictureBoxMittelhaus.Image = CType(resources.GetObject("PictureBoxMittelhaus.Image"), System.Drawing.Image)
        Me.PictureBoxMittelhaus.Location = New System.Drawing.Point(190, 36)
        Me.PictureBoxMittelhaus.Name = "PictureBoxMittelhaus"
        Me.PictureBoxMittelhaus.Size = New System.Drawing.Size(46, 46)
        Me.PictureBoxMittelhaus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMittelhaus.TabIndex = 7
        Me.PictureBoxMittelhaus.TabStop = False
        '
        'PictureBoxEndhaus
        '
        Me.PictureBoxEndhaus.Image = CType(resources.GetObject("PictureBoxEndhaus.Image"), System.Drawing.Image)
        Me.PictureBoxEndhaus.Location = New System.Drawing.Point(109, 46)
        Me.PictureBoxEndhaus.Name = "PictureBoxEndhaus"
        Me.PictureBoxEndhaus.Size = New System.Drawing.Size(36, 36)
        Me.PictureBoxEndhaus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxEndhaus.TabIndex = 6
        Me.PictureBoxEndhaus.TabStop = False
        '
        'PictureBoxFreistehendesHaus
        '
        Me.PictureBoxFreistehendesHaus.Image = CType(resources.GetObject("PictureBoxFreistehendesHaus.Image"), System.Drawing.Image)
        Me.PictureBoxFreistehendesHaus.Location = New System.Drawing.Point(27, 51)
        Me.PictureBoxFreistehendesHaus.Name = "PictureBoxFreistehendesHaus"
        Me.PictureBoxFreistehendesHaus.Size = New System.Drawing.Size(28, 31)
        Me.PictureBoxFreistehendesHaus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFreistehendesHaus.TabIndex = 5
        Me.PictureBoxFreistehendesHaus.TabStop = False
        '
        'LabelHeadGebäudetyp
        '
        Me.LabelHeadGebäudetyp.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadGebäudetyp.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadGebäudetyp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadGebäudetyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadGebäudetyp.Image = My.Resources.Resources.grau_label
        Me.LabelHeadGebäudetyp.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadGebäudetyp.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadGebäudetyp.Name = "LabelHeadGebäudetyp"
        Me.LabelHeadGebäudetyp.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadGebäudetyp.Size = New System.Drawing.Size(253, 22)
        Me.LabelHeadGebäudetyp.TabIndex = 42
        Me.LabelHeadGebäudetyp.Text = "Gebäudetyp"
        Me.LabelHeadGebäudetyp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLuftdichheit
        '
        Me.PanelLuftdichheit.BackColor = System.Drawing.SystemColors.Control
        Me.PanelLuftdichheit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLuftdichheit.Controls.Add(Me.PictureBoxMitDichtheitsprüfung)
        Me.PanelLuftdichheit.Controls.Add(Me.PictureBoxOhneDichtheitsprüfung)
        Me.PanelLuftdichheit.Controls.Add(Me.PictureBoxOffensichtlichUndicht)
        Me.PanelLuftdichheit.Controls.Add(Me.LabelGebäudeLuftdichtheit)
        Me.PanelLuftdichheit.Controls.Add(Me.TrackBarGebäudeLuftdichtheit)
        Me.PanelLuftdichheit.Controls.Add(Me.LabelHeadLuftdicht)
        Me.PanelLuftdichheit.Location = New System.Drawing.Point(15, 255)
        Me.PanelLuftdichheit.Margin = New System.Windows.Forms.Padding(10)
        Me.PanelLuftdichheit.Name = "PanelLuftdichheit"
        Me.PanelLuftdichheit.Size = New System.Drawing.Size(280, 215)
        Me.PanelLuftdichheit.TabIndex = 25
        '
        'PictureBoxMitDichtheitsprüfung
        '
        Me.PictureBoxMitDichtheitsprüfung.Image = My.Resources.Resources.l3
        Me.PictureBoxMitDichtheitsprüfung.Location = New System.Drawing.Point(209, 36)
        Me.PictureBoxMitDichtheitsprüfung.Name = "PictureBoxMitDichtheitsprüfung"
        Me.PictureBoxMitDichtheitsprüfung.Size = New System.Drawing.Size(32, 50)
        Me.PictureBoxMitDichtheitsprüfung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMitDichtheitsprüfung.TabIndex = 53
        Me.PictureBoxMitDichtheitsprüfung.TabStop = False
        '
        'PictureBoxOhneDichtheitsprüfung
        '
        Me.PictureBoxOhneDichtheitsprüfung.Image = My.Resources.Resources.l2
        Me.PictureBoxOhneDichtheitsprüfung.Location = New System.Drawing.Point(124, 36)
        Me.PictureBoxOhneDichtheitsprüfung.Name = "PictureBoxOhneDichtheitsprüfung"
        Me.PictureBoxOhneDichtheitsprüfung.Size = New System.Drawing.Size(42, 50)
        Me.PictureBoxOhneDichtheitsprüfung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOhneDichtheitsprüfung.TabIndex = 52
        Me.PictureBoxOhneDichtheitsprüfung.TabStop = False
        '
        'PictureBoxOffensichtlichUndicht
        '
        Me.PictureBoxOffensichtlichUndicht.Image = My.Resources.Resources.l1
        Me.PictureBoxOffensichtlichUndicht.Location = New System.Drawing.Point(39, 36)
        Me.PictureBoxOffensichtlichUndicht.Name = "PictureBoxOffensichtlichUndicht"
        Me.PictureBoxOffensichtlichUndicht.Size = New System.Drawing.Size(42, 50)
        Me.PictureBoxOffensichtlichUndicht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOffensichtlichUndicht.TabIndex = 51
        Me.PictureBoxOffensichtlichUndicht.TabStop = False
        '
        'LabelGebäudeLuftdichtheit
        '
        Me.LabelGebäudeLuftdichtheit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelGebäudeLuftdichtheit.BackColor = System.Drawing.Color.Transparent
        Me.LabelGebäudeLuftdichtheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGebäudeLuftdichtheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGebäudeLuftdichtheit.Location = New System.Drawing.Point(24, 132)
        Me.LabelGebäudeLuftdichtheit.Name = "LabelGebäudeLuftdichtheit"
        Me.LabelGebäudeLuftdichtheit.Size = New System.Drawing.Size(222, 18)
        Me.LabelGebäudeLuftdichtheit.TabIndex = 50
        Me.LabelGebäudeLuftdichtheit.Text = "Ergebnis"
        Me.LabelGebäudeLuftdichtheit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGebäudeLuftdichtheit.UseCompatibleTextRendering = True
        '
        'TrackBarGebäudeLuftdichtheit
        '
        Me.TrackBarGebäudeLuftdichtheit.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarGebäudeLuftdichtheit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarGebäudeLuftdichtheit.LargeChange = 1
        Me.TrackBarGebäudeLuftdichtheit.Location = New System.Drawing.Point(39, 97)
        Me.TrackBarGebäudeLuftdichtheit.Maximum = 2
        Me.TrackBarGebäudeLuftdichtheit.Name = "TrackBarGebäudeLuftdichtheit"
        Me.TrackBarGebäudeLuftdichtheit.Size = New System.Drawing.Size(198, 45)
        Me.TrackBarGebäudeLuftdichtheit.TabIndex = 7
        Me.TrackBarGebäudeLuftdichtheit.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarGebäudeLuftdichtheit.Value = 1
        '
        'LabelHeadLuftdicht
        '
        Me.LabelHeadLuftdicht.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadLuftdicht.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadLuftdicht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadLuftdicht.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadLuftdicht.Image = My.Resources.Resources.grau_label
        Me.LabelHeadLuftdicht.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadLuftdicht.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadLuftdicht.Name = "LabelHeadLuftdicht"
        Me.LabelHeadLuftdicht.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadLuftdicht.Size = New System.Drawing.Size(278, 22)
        Me.LabelHeadLuftdicht.TabIndex = 41
        Me.LabelHeadLuftdicht.Text = "Luftdichtheit der Gebäudehülle"
        Me.LabelHeadLuftdicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGrundriss
        '
        Me.PanelGrundriss.BackColor = System.Drawing.SystemColors.Control
        Me.PanelGrundriss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGrundriss.Controls.Add(Me.PictureBoxKompakt)
        Me.PanelGrundriss.Controls.Add(Me.PictureBoxKomplex)
        Me.PanelGrundriss.Controls.Add(Me.LabelGebäudeGrundriss)
        Me.PanelGrundriss.Controls.Add(Me.TrackBarGebäudeGrundriss)
        Me.PanelGrundriss.Controls.Add(Me.LabelHeadGrundriss)
        Me.PanelGrundriss.Location = New System.Drawing.Point(590, 20)
        Me.PanelGrundriss.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.PanelGrundriss.Name = "PanelGrundriss"
        Me.PanelGrundriss.Size = New System.Drawing.Size(255, 215)
        Me.PanelGrundriss.TabIndex = 27
        '
        'PictureBoxKompakt
        '
        Me.PictureBoxKompakt.Image = My.Resources.Resources.g3
        Me.PictureBoxKompakt.Location = New System.Drawing.Point(13, 36)
        Me.PictureBoxKompakt.Name = "PictureBoxKompakt"
        Me.PictureBoxKompakt.Size = New System.Drawing.Size(66, 75)
        Me.PictureBoxKompakt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKompakt.TabIndex = 53
        Me.PictureBoxKompakt.TabStop = False
        '
        'PictureBoxKomplex
        '
        Me.PictureBoxKomplex.Image = My.Resources.Resources.g1
        Me.PictureBoxKomplex.Location = New System.Drawing.Point(127, 36)
        Me.PictureBoxKomplex.Name = "PictureBoxKomplex"
        Me.PictureBoxKomplex.Size = New System.Drawing.Size(108, 74)
        Me.PictureBoxKomplex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKomplex.TabIndex = 49
        Me.PictureBoxKomplex.TabStop = False
        '
        'LabelGebäudeGrundriss
        '
        Me.LabelGebäudeGrundriss.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelGebäudeGrundriss.BackColor = System.Drawing.Color.Transparent
        Me.LabelGebäudeGrundriss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGebäudeGrundriss.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGebäudeGrundriss.Location = New System.Drawing.Point(13, 152)
        Me.LabelGebäudeGrundriss.Name = "LabelGebäudeGrundriss"
        Me.LabelGebäudeGrundriss.Size = New System.Drawing.Size(222, 18)
        Me.LabelGebäudeGrundriss.TabIndex = 52
        Me.LabelGebäudeGrundriss.Text = "ErgebnisGrundriss"
        Me.LabelGebäudeGrundriss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGebäudeGrundriss.UseCompatibleTextRendering = True
        '
        'TrackBarGebäudeGrundriss
        '
        Me.TrackBarGebäudeGrundriss.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarGebäudeGrundriss.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarGebäudeGrundriss.LargeChange = 1
        Me.TrackBarGebäudeGrundriss.Location = New System.Drawing.Point(30, 117)
        Me.TrackBarGebäudeGrundriss.Maximum = 1
        Me.TrackBarGebäudeGrundriss.Name = "TrackBarGebäudeGrundriss"
        Me.TrackBarGebäudeGrundriss.Size = New System.Drawing.Size(198, 45)
        Me.TrackBarGebäudeGrundriss.TabIndex = 9
        Me.TrackBarGebäudeGrundriss.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarGebäudeGrundriss.Value = 1
        '
        'LabelHeadGrundriss
        '
        Me.LabelHeadGrundriss.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadGrundriss.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadGrundriss.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadGrundriss.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadGrundriss.Image = My.Resources.Resources.grau_label
        Me.LabelHeadGrundriss.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadGrundriss.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadGrundriss.Name = "LabelHeadGrundriss"
        Me.LabelHeadGrundriss.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadGrundriss.Size = New System.Drawing.Size(253, 22)
        Me.LabelHeadGrundriss.TabIndex = 43
        Me.LabelHeadGrundriss.Text = "Grundriss"
        Me.LabelHeadGrundriss.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelKeller
        '
        Me.PanelKeller.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKeller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelKeller.Controls.Add(Me.LabelKellerTeilbeheizt)
        Me.PanelKeller.Controls.Add(Me.NumericUpDownKellerTeilbeheizung)
        Me.PanelKeller.Controls.Add(Me.PictureBoxKellerUnbeheizt)
        Me.PanelKeller.Controls.Add(Me.PictureBoxKellerOhne)
        Me.PanelKeller.Controls.Add(Me.LabelGebäudeKeller)
        Me.PanelKeller.Controls.Add(Me.PictureBoxKellerVollbeheizt)
        Me.PanelKeller.Controls.Add(Me.TrackBarGebäudeKeller)
        Me.PanelKeller.Controls.Add(Me.PictureBoxKellerTeilbeheizt)
        Me.PanelKeller.Controls.Add(Me.LabelHeadKeller)
        Me.PanelKeller.Location = New System.Drawing.Point(590, 255)
        Me.PanelKeller.Margin = New System.Windows.Forms.Padding(10)
        Me.PanelKeller.Name = "PanelKeller"
        Me.PanelKeller.Size = New System.Drawing.Size(255, 215)
        Me.PanelKeller.TabIndex = 29
        '
        'LabelKellerTeilbeheizt
        '
        Me.LabelKellerTeilbeheizt.AutoSize = True
        Me.LabelKellerTeilbeheizt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKellerTeilbeheizt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKellerTeilbeheizt.Location = New System.Drawing.Point(217, 135)
        Me.LabelKellerTeilbeheizt.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.LabelKellerTeilbeheizt.Name = "LabelKellerTeilbeheizt"
        Me.LabelKellerTeilbeheizt.Size = New System.Drawing.Size(18, 15)
        Me.LabelKellerTeilbeheizt.TabIndex = 55
        Me.LabelKellerTeilbeheizt.Text = "%"
        '
        'NumericUpDownKellerTeilbeheizung
        '
        Me.NumericUpDownKellerTeilbeheizung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownKellerTeilbeheizung.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownKellerTeilbeheizung.Location = New System.Drawing.Point(170, 133)
        Me.NumericUpDownKellerTeilbeheizung.Maximum = New Decimal(New Integer() {95, 0, 0, 0})
        Me.NumericUpDownKellerTeilbeheizung.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownKellerTeilbeheizung.Name = "NumericUpDownKellerTeilbeheizung"
        Me.NumericUpDownKellerTeilbeheizung.ReadOnly = True
        Me.NumericUpDownKellerTeilbeheizung.Size = New System.Drawing.Size(42, 21)
        Me.NumericUpDownKellerTeilbeheizung.TabIndex = 14
        Me.NumericUpDownKellerTeilbeheizung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownKellerTeilbeheizung.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PictureBoxKellerUnbeheizt
        '
        Me.PictureBoxKellerUnbeheizt.Image = My.Resources.Resources.k2
        Me.PictureBoxKellerUnbeheizt.Location = New System.Drawing.Point(70, 36)
        Me.PictureBoxKellerUnbeheizt.Name = "PictureBoxKellerUnbeheizt"
        Me.PictureBoxKellerUnbeheizt.Size = New System.Drawing.Size(51, 50)
        Me.PictureBoxKellerUnbeheizt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKellerUnbeheizt.TabIndex = 48
        Me.PictureBoxKellerUnbeheizt.TabStop = False
        '
        'PictureBoxKellerOhne
        '
        Me.PictureBoxKellerOhne.Image = My.Resources.Resources.k1
        Me.PictureBoxKellerOhne.Location = New System.Drawing.Point(13, 36)
        Me.PictureBoxKellerOhne.Name = "PictureBoxKellerOhne"
        Me.PictureBoxKellerOhne.Size = New System.Drawing.Size(51, 43)
        Me.PictureBoxKellerOhne.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKellerOhne.TabIndex = 47
        Me.PictureBoxKellerOhne.TabStop = False
        '
        'LabelGebäudeKeller
        '
        Me.LabelGebäudeKeller.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelGebäudeKeller.BackColor = System.Drawing.Color.Transparent
        Me.LabelGebäudeKeller.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGebäudeKeller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGebäudeKeller.Location = New System.Drawing.Point(13, 132)
        Me.LabelGebäudeKeller.Name = "LabelGebäudeKeller"
        Me.LabelGebäudeKeller.Size = New System.Drawing.Size(222, 18)
        Me.LabelGebäudeKeller.TabIndex = 54
        Me.LabelGebäudeKeller.Text = "Ergebnis"
        Me.LabelGebäudeKeller.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGebäudeKeller.UseCompatibleTextRendering = True
        '
        'PictureBoxKellerVollbeheizt
        '
        Me.PictureBoxKellerVollbeheizt.Image = CType(resources.GetObject("PictureBoxKellerVollbeheizt.Image"), System.Drawing.Image)
        Me.PictureBoxKellerVollbeheizt.Location = New System.Drawing.Point(184, 36)
        Me.PictureBoxKellerVollbeheizt.Name = "PictureBoxKellerVollbeheizt"
        Me.PictureBoxKellerVollbeheizt.Size = New System.Drawing.Size(51, 50)
        Me.PictureBoxKellerVollbeheizt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKellerVollbeheizt.TabIndex = 10
        Me.PictureBoxKellerVollbeheizt.TabStop = False
        '
        'TrackBarGebäudeKeller
        '
        Me.TrackBarGebäudeKeller.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarGebäudeKeller.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarGebäudeKeller.LargeChange = 1
        Me.TrackBarGebäudeKeller.Location = New System.Drawing.Point(28, 97)
        Me.TrackBarGebäudeKeller.Maximum = 3
        Me.TrackBarGebäudeKeller.Name = "TrackBarGebäudeKeller"
        Me.TrackBarGebäudeKeller.Size = New System.Drawing.Size(198, 45)
        Me.TrackBarGebäudeKeller.TabIndex = 13
        Me.TrackBarGebäudeKeller.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarGebäudeKeller.Value = 1
        '
        'PictureBoxKellerTeilbeheizt
        '
        Me.PictureBoxKellerTeilbeheizt.Image = CType(resources.GetObject("PictureBoxKellerTeilbeheizt.Image"), System.Drawing.Image)
        Me.PictureBoxKellerTeilbeheizt.Location = New System.Drawing.Point(127, 36)
        Me.PictureBoxKellerTeilbeheizt.Name = "PictureBoxKellerTeilbeheizt"
        Me.PictureBoxKellerTeilbeheizt.Size = New System.Drawing.Size(51, 50)
        Me.PictureBoxKellerTeilbeheizt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKellerTeilbeheizt.TabIndex = 9
        Me.PictureBoxKellerTeilbeheizt.TabStop = False
        '
        'LabelHeadKeller
        '
        Me.LabelHeadKeller.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadKeller.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadKeller.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadKeller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadKeller.Image = My.Resources.Resources.grau_label
        Me.LabelHeadKeller.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadKeller.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadKeller.Name = "LabelHeadKeller"
        Me.LabelHeadKeller.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadKeller.Size = New System.Drawing.Size(253, 22)
        Me.LabelHeadKeller.TabIndex = 45
        Me.LabelHeadKeller.Text = "Keller"
        Me.LabelHeadKeller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageProjekt
        '
        Me.TabPageProjekt.AutoScroll = True
        Me.TabPageProjekt.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageProjekt.Controls.Add(Me.DataGridView1)
        Me.TabPageProjekt.Controls.Add(Me.PanelBerechnungsmodus)
        Me.TabPageProjekt.Controls.Add(Me.PanelProjekt)
        Me.TabPageProjekt.Controls.Add(Me.PanelEmpfänger)
        Me.TabPageProjekt.Controls.Add(Me.PanelObjekt)
        Me.TabPageProjekt.Location = New System.Drawing.Point(4, 35)
        Me.TabPageProjekt.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPageProjekt.Name = "TabPageProjekt"
        Me.TabPageProjekt.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageProjekt.Size = New System.Drawing.Size(956, 563)
        Me.TabPageProjekt.TabIndex = 0
        Me.TabPageProjekt.Text = "Projekt"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(15, 573)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(820, 262)
        Me.DataGridView1.TabIndex = 9
        Me.DataGridView1.Visible = False
        '
        'PanelBerechnungsmodus
        '
        Me.PanelBerechnungsmodus.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBerechnungsmodus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusRandbedingungen)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusHinweis)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusAnlagenbewertungAnzeige)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusAnlagenbewertung)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusHeizwärmebedarfAnzeige)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusHeizwärmebedarf)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusTypologieKennwerteAnzeige)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusProgrammversion)
        Me.PanelBerechnungsmodus.Controls.Add(Me.ComboBoxBerechnungsmodus)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusEnevAnzeige)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelHeadBerechnungsmodus)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusBauteianforderung)
        Me.PanelBerechnungsmodus.Controls.Add(Me.LabelStatusTypologieKennwerte)
        Me.PanelBerechnungsmodus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelBerechnungsmodus.Location = New System.Drawing.Point(15, 180)
        Me.PanelBerechnungsmodus.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.PanelBerechnungsmodus.Name = "PanelBerechnungsmodus"
        Me.PanelBerechnungsmodus.Size = New System.Drawing.Size(400, 368)
        Me.PanelBerechnungsmodus.TabIndex = 7
        '
        'LabelStatusRandbedingungen
        '
        Me.LabelStatusRandbedingungen.AutoSize = True
        Me.LabelStatusRandbedingungen.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusRandbedingungen.Location = New System.Drawing.Point(13, 148)
        Me.LabelStatusRandbedingungen.Name = "LabelStatusRandbedingungen"
        Me.LabelStatusRandbedingungen.Size = New System.Drawing.Size(347, 15)
        Me.LabelStatusRandbedingungen.TabIndex = 18
        Me.LabelStatusRandbedingungen.Text = "aktuelle Randbedingungen für den Berechnungsmodus 2009:"
        '
        'LabelStatusHinweis
        '
        Me.LabelStatusHinweis.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusHinweis.Location = New System.Drawing.Point(13, 41)
        Me.LabelStatusHinweis.Name = "LabelStatusHinweis"
        Me.LabelStatusHinweis.Size = New System.Drawing.Size(360, 50)
        Me.LabelStatusHinweis.TabIndex = 17
        Me.LabelStatusHinweis.Text = "Das Projekt unterliegt nachfolgendem Berechnungsmodus bzw. dessen Randbedingungen" & _
            ". Durch Modusauswahl können die Randbedingungen für die Berechnung geändert werd" & _
            "en." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelStatusAnlagenbewertungAnzeige
        '
        Me.LabelStatusAnlagenbewertungAnzeige.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusAnlagenbewertungAnzeige.Location = New System.Drawing.Point(150, 229)
        Me.LabelStatusAnlagenbewertungAnzeige.Name = "LabelStatusAnlagenbewertungAnzeige"
        Me.LabelStatusAnlagenbewertungAnzeige.Size = New System.Drawing.Size(223, 21)
        Me.LabelStatusAnlagenbewertungAnzeige.TabIndex = 16
        Me.LabelStatusAnlagenbewertungAnzeige.Text = "Tabellenverfahren DIN 4701-10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelStatusAnlagenbewertung
        '
        Me.LabelStatusAnlagenbewertung.AutoSize = True
        Me.LabelStatusAnlagenbewertung.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusAnlagenbewertung.Location = New System.Drawing.Point(13, 229)
        Me.LabelStatusAnlagenbewertung.Name = "LabelStatusAnlagenbewertung"
        Me.LabelStatusAnlagenbewertung.Size = New System.Drawing.Size(110, 15)
        Me.LabelStatusAnlagenbewertung.TabIndex = 15
        Me.LabelStatusAnlagenbewertung.Text = "Anlagenbewertung"
        '
        'LabelStatusHeizwärmebedarfAnzeige
        '
        Me.LabelStatusHeizwärmebedarfAnzeige.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusHeizwärmebedarfAnzeige.Location = New System.Drawing.Point(150, 183)
        Me.LabelStatusHeizwärmebedarfAnzeige.Name = "LabelStatusHeizwärmebedarfAnzeige"
        Me.LabelStatusHeizwärmebedarfAnzeige.Size = New System.Drawing.Size(223, 37)
        Me.LabelStatusHeizwärmebedarfAnzeige.TabIndex = 14
        Me.LabelStatusHeizwärmebedarfAnzeige.Text = "Heizperiodenbilanz-Verfahren für Wohngebäude im Bestand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelStatusHeizwärmebedarf
        '
        Me.LabelStatusHeizwärmebedarf.AutoSize = True
        Me.LabelStatusHeizwärmebedarf.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusHeizwärmebedarf.Location = New System.Drawing.Point(13, 183)
        Me.LabelStatusHeizwärmebedarf.Name = "LabelStatusHeizwärmebedarf"
        Me.LabelStatusHeizwärmebedarf.Size = New System.Drawing.Size(104, 15)
        Me.LabelStatusHeizwärmebedarf.TabIndex = 13
        Me.LabelStatusHeizwärmebedarf.Text = "Heizwärmebedarf"
        '
        'LabelStatusTypologieKennwerteAnzeige
        '
        Me.LabelStatusTypologieKennwerteAnzeige.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusTypologieKennwerteAnzeige.Location = New System.Drawing.Point(150, 259)
        Me.LabelStatusTypologieKennwerteAnzeige.Name = "LabelStatusTypologieKennwerteAnzeige"
        Me.LabelStatusTypologieKennwerteAnzeige.Size = New System.Drawing.Size(223, 50)
        Me.LabelStatusTypologieKennwerteAnzeige.TabIndex = 12
        Me.LabelStatusTypologieKennwerteAnzeige.Text = "Bekanntmachung der Regeln zur Datenaufnahme und Datenverwendung im Wohngebäudebes" & _
            "tand, 30.07.2009" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelStatusProgrammversion
        '
        Me.LabelStatusProgrammversion.AutoSize = True
        Me.LabelStatusProgrammversion.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusProgrammversion.Location = New System.Drawing.Point(13, 109)
        Me.LabelStatusProgrammversion.Name = "LabelStatusProgrammversion"
        Me.LabelStatusProgrammversion.Size = New System.Drawing.Size(120, 15)
        Me.LabelStatusProgrammversion.TabIndex = 10
        Me.LabelStatusProgrammversion.Text = "Berechnungsmodus"
        '
        'ComboBoxBerechnungsmodus
        '
        Me.ComboBoxBerechnungsmodus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBerechnungsmodus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxBerechnungsmodus.FormattingEnabled = True
        Me.ComboBoxBerechnungsmodus.Location = New System.Drawing.Point(150, 106)
        Me.ComboBoxBerechnungsmodus.Name = "ComboBoxBerechnungsmodus"
        Me.ComboBoxBerechnungsmodus.Size = New System.Drawing.Size(223, 23)
        Me.ComboBoxBerechnungsmodus.TabIndex = 7
        '
        'LabelStatusEnevAnzeige
        '
        Me.LabelStatusEnevAnzeige.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusEnevAnzeige.Location = New System.Drawing.Point(150, 318)
        Me.LabelStatusEnevAnzeige.Name = "LabelStatusEnevAnzeige"
        Me.LabelStatusEnevAnzeige.Size = New System.Drawing.Size(223, 37)
        Me.LabelStatusEnevAnzeige.TabIndex = 11
        Me.LabelStatusEnevAnzeige.Text = "EnEV xxxx - bei Änderungen an Wohngebäuden im Bestand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelHeadBerechnungsmodus
        '
        Me.LabelHeadBerechnungsmodus.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBerechnungsmodus.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadBerechnungsmodus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBerechnungsmodus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBerechnungsmodus.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBerechnungsmodus.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadBerechnungsmodus.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadBerechnungsmodus.Name = "LabelHeadBerechnungsmodus"
        Me.LabelHeadBerechnungsmodus.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadBerechnungsmodus.Size = New System.Drawing.Size(398, 22)
        Me.LabelHeadBerechnungsmodus.TabIndex = 5
        Me.LabelHeadBerechnungsmodus.Text = "Projekt - Berechnungsmodus"
        Me.LabelHeadBerechnungsmodus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelStatusBauteianforderung
        '
        Me.LabelStatusBauteianforderung.AutoSize = True
        Me.LabelStatusBauteianforderung.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusBauteianforderung.Location = New System.Drawing.Point(13, 318)
        Me.LabelStatusBauteianforderung.Name = "LabelStatusBauteianforderung"
        Me.LabelStatusBauteianforderung.Size = New System.Drawing.Size(126, 15)
        Me.LabelStatusBauteianforderung.TabIndex = 8
        Me.LabelStatusBauteianforderung.Text = "Bauteilanforderungen"
        '
        'LabelStatusTypologieKennwerte
        '
        Me.LabelStatusTypologieKennwerte.AutoSize = True
        Me.LabelStatusTypologieKennwerte.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatusTypologieKennwerte.Location = New System.Drawing.Point(13, 259)
        Me.LabelStatusTypologieKennwerte.Name = "LabelStatusTypologieKennwerte"
        Me.LabelStatusTypologieKennwerte.Size = New System.Drawing.Size(122, 15)
        Me.LabelStatusTypologieKennwerte.TabIndex = 9
        Me.LabelStatusTypologieKennwerte.Text = "Typologie-Kennwerte"
        '
        'PanelProjekt
        '
        Me.PanelProjekt.BackColor = System.Drawing.SystemColors.Control
        Me.PanelProjekt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelProjekt.Controls.Add(Me.TextBoxProjektVariante)
        Me.PanelProjekt.Controls.Add(Me.LabelProjektVariante)
        Me.PanelProjekt.Controls.Add(Me.TextBoxProjektName)
        Me.PanelProjekt.Controls.Add(Me.LabelProjektName)
        Me.PanelProjekt.Controls.Add(Me.DateTimePickerEstellt)
        Me.PanelProjekt.Controls.Add(Me.LabelProjektErstellt)
        Me.PanelProjekt.Controls.Add(Me.LabelHeadProjekt)
        Me.PanelProjekt.Location = New System.Drawing.Point(15, 20)
        Me.PanelProjekt.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.PanelProjekt.Name = "PanelProjekt"
        Me.PanelProjekt.Size = New System.Drawing.Size(400, 140)
        Me.PanelProjekt.TabIndex = 4
        '
        'TextBoxProjektVariante
        '
        Me.TextBoxProjektVariante.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProjektVariante.Location = New System.Drawing.Point(123, 69)
        Me.TextBoxProjektVariante.Name = "TextBoxProjektVariante"
        Me.TextBoxProjektVariante.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxProjektVariante.TabIndex = 2
        '
        'LabelProjektVariante
        '
        Me.LabelProjektVariante.AutoSize = True
        Me.LabelProjektVariante.BackColor = System.Drawing.Color.Transparent
        Me.LabelProjektVariante.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelProjektVariante.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjektVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProjektVariante.Location = New System.Drawing.Point(13, 71)
        Me.LabelProjektVariante.Name = "LabelProjektVariante"
        Me.LabelProjektVariante.Size = New System.Drawing.Size(51, 15)
        Me.LabelProjektVariante.TabIndex = 12
        Me.LabelProjektVariante.Text = "Variante"
        Me.ToolTip1.SetToolTip(Me.LabelProjektVariante, "Bezeichnung für den Fall, dass Sie ein Projekt mit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unterschiedlichen Energiesp" & _
                "armaßnahmen (Varianten)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "berechnen wollen.")
        '
        'TextBoxProjektName
        '
        Me.TextBoxProjektName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProjektName.Location = New System.Drawing.Point(123, 39)
        Me.TextBoxProjektName.MaxLength = 20
        Me.TextBoxProjektName.Name = "TextBoxProjektName"
        Me.TextBoxProjektName.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxProjektName.TabIndex = 1
        '
        'LabelProjektName
        '
        Me.LabelProjektName.AutoSize = True
        Me.LabelProjektName.BackColor = System.Drawing.Color.Transparent
        Me.LabelProjektName.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelProjektName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjektName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProjektName.Location = New System.Drawing.Point(13, 41)
        Me.LabelProjektName.Name = "LabelProjektName"
        Me.LabelProjektName.Size = New System.Drawing.Size(78, 15)
        Me.LabelProjektName.TabIndex = 10
        Me.LabelProjektName.Text = "Bezeichnung"
        Me.ToolTip1.SetToolTip(Me.LabelProjektName, "Geben Sie dem Projekt einen Namen.")
        '
        'DateTimePickerEstellt
        '
        Me.DateTimePickerEstellt.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerEstellt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerEstellt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerEstellt.Location = New System.Drawing.Point(123, 99)
        Me.DateTimePickerEstellt.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DateTimePickerEstellt.MinDate = New Date(2012, 1, 1, 0, 0, 0, 0)
        Me.DateTimePickerEstellt.Name = "DateTimePickerEstellt"
        Me.DateTimePickerEstellt.Size = New System.Drawing.Size(123, 21)
        Me.DateTimePickerEstellt.TabIndex = 3
        '
        'LabelProjektErstellt
        '
        Me.LabelProjektErstellt.AutoSize = True
        Me.LabelProjektErstellt.BackColor = System.Drawing.Color.Transparent
        Me.LabelProjektErstellt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjektErstellt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProjektErstellt.Location = New System.Drawing.Point(13, 101)
        Me.LabelProjektErstellt.Name = "LabelProjektErstellt"
        Me.LabelProjektErstellt.Size = New System.Drawing.Size(65, 15)
        Me.LabelProjektErstellt.TabIndex = 5
        Me.LabelProjektErstellt.Text = "erstellt am"
        '
        'LabelHeadProjekt
        '
        Me.LabelHeadProjekt.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadProjekt.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadProjekt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadProjekt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadProjekt.Image = My.Resources.Resources.grau_label
        Me.LabelHeadProjekt.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadProjekt.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadProjekt.Name = "LabelHeadProjekt"
        Me.LabelHeadProjekt.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadProjekt.Size = New System.Drawing.Size(398, 22)
        Me.LabelHeadProjekt.TabIndex = 4
        Me.LabelHeadProjekt.Text = "Projektangaben"
        Me.LabelHeadProjekt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelEmpfänger
        '
        Me.PanelEmpfänger.BackColor = System.Drawing.SystemColors.Control
        Me.PanelEmpfänger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEmpfänger.Controls.Add(Me.ComboBoxEmpfängerAnrede)
        Me.PanelEmpfänger.Controls.Add(Me.TextBoxEmpfängerTelefon)
        Me.PanelEmpfänger.Controls.Add(Me.LabelEmpfängerTelefon)
        Me.PanelEmpfänger.Controls.Add(Me.TextBoxEmpfängerOrt)
        Me.PanelEmpfänger.Controls.Add(Me.TextBoxEmpfängerStrasse)
        Me.PanelEmpfänger.Controls.Add(Me.LabelEmpfängerOrt)
        Me.PanelEmpfänger.Controls.Add(Me.LabelEmpfängerStrasse)
        Me.PanelEmpfänger.Controls.Add(Me.TextBoxEmpfängerName)
        Me.PanelEmpfänger.Controls.Add(Me.LabelEmpfängerName)
        Me.PanelEmpfänger.Controls.Add(Me.LabelEmpfängerAnrede)
        Me.PanelEmpfänger.Controls.Add(Me.LabelHeadEmpfänger)
        Me.PanelEmpfänger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEmpfänger.Location = New System.Drawing.Point(435, 350)
        Me.PanelEmpfänger.Margin = New System.Windows.Forms.Padding(10)
        Me.PanelEmpfänger.Name = "PanelEmpfänger"
        Me.PanelEmpfänger.Size = New System.Drawing.Size(400, 198)
        Me.PanelEmpfänger.TabIndex = 6
        '
        'ComboBoxEmpfängerAnrede
        '
        Me.ComboBoxEmpfängerAnrede.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEmpfängerAnrede.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxEmpfängerAnrede.FormattingEnabled = True
        Me.ComboBoxEmpfängerAnrede.ItemHeight = 15
        Me.ComboBoxEmpfängerAnrede.Items.AddRange(New Object() {"Herr", "Frau", "Herr und Frau", "Eheleute", "Familie", "Firma"})
        Me.ComboBoxEmpfängerAnrede.Location = New System.Drawing.Point(123, 36)
        Me.ComboBoxEmpfängerAnrede.Name = "ComboBoxEmpfängerAnrede"
        Me.ComboBoxEmpfängerAnrede.Size = New System.Drawing.Size(250, 23)
        Me.ComboBoxEmpfängerAnrede.TabIndex = 7
        '
        'TextBoxEmpfängerTelefon
        '
        Me.TextBoxEmpfängerTelefon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmpfängerTelefon.Location = New System.Drawing.Point(123, 159)
        Me.TextBoxEmpfängerTelefon.Name = "TextBoxEmpfängerTelefon"
        Me.TextBoxEmpfängerTelefon.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxEmpfängerTelefon.TabIndex = 10
        '
        'LabelEmpfängerTelefon
        '
        Me.LabelEmpfängerTelefon.AutoSize = True
        Me.LabelEmpfängerTelefon.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmpfängerTelefon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmpfängerTelefon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEmpfängerTelefon.Location = New System.Drawing.Point(13, 162)
        Me.LabelEmpfängerTelefon.Name = "LabelEmpfängerTelefon"
        Me.LabelEmpfängerTelefon.Size = New System.Drawing.Size(47, 15)
        Me.LabelEmpfängerTelefon.TabIndex = 14
        Me.LabelEmpfängerTelefon.Text = "Telefon"
        '
        'TextBoxEmpfängerOrt
        '
        Me.TextBoxEmpfängerOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmpfängerOrt.Location = New System.Drawing.Point(123, 129)
        Me.TextBoxEmpfängerOrt.Name = "TextBoxEmpfängerOrt"
        Me.TextBoxEmpfängerOrt.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxEmpfängerOrt.TabIndex = 9
        '
        'TextBoxEmpfängerStrasse
        '
        Me.TextBoxEmpfängerStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmpfängerStrasse.Location = New System.Drawing.Point(123, 99)
        Me.TextBoxEmpfängerStrasse.Name = "TextBoxEmpfängerStrasse"
        Me.TextBoxEmpfängerStrasse.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxEmpfängerStrasse.TabIndex = 8
        '
        'LabelEmpfängerOrt
        '
        Me.LabelEmpfängerOrt.AutoSize = True
        Me.LabelEmpfängerOrt.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmpfängerOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmpfängerOrt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEmpfängerOrt.Location = New System.Drawing.Point(13, 132)
        Me.LabelEmpfängerOrt.Name = "LabelEmpfängerOrt"
        Me.LabelEmpfängerOrt.Size = New System.Drawing.Size(54, 15)
        Me.LabelEmpfängerOrt.TabIndex = 11
        Me.LabelEmpfängerOrt.Text = "PLZ / Ort"
        '
        'LabelEmpfängerStrasse
        '
        Me.LabelEmpfängerStrasse.AutoSize = True
        Me.LabelEmpfängerStrasse.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmpfängerStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmpfängerStrasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEmpfängerStrasse.Location = New System.Drawing.Point(13, 102)
        Me.LabelEmpfängerStrasse.Name = "LabelEmpfängerStrasse"
        Me.LabelEmpfängerStrasse.Size = New System.Drawing.Size(44, 15)
        Me.LabelEmpfängerStrasse.TabIndex = 10
        Me.LabelEmpfängerStrasse.Text = "Straße"
        '
        'TextBoxEmpfängerName
        '
        Me.TextBoxEmpfängerName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmpfängerName.Location = New System.Drawing.Point(123, 68)
        Me.TextBoxEmpfängerName.Name = "TextBoxEmpfängerName"
        Me.TextBoxEmpfängerName.Size = New System.Drawing.Size(250, 21)
        Me.TextBoxEmpfängerName.TabIndex = 7
        '
        'LabelEmpfängerName
        '
        Me.LabelEmpfängerName.AutoSize = True
        Me.LabelEmpfängerName.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmpfängerName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmpfängerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEmpfängerName.Location = New System.Drawing.Point(13, 70)
        Me.LabelEmpfängerName.Name = "LabelEmpfängerName"
        Me.LabelEmpfängerName.Size = New System.Drawing.Size(41, 15)
        Me.LabelEmpfängerName.TabIndex = 6
        Me.LabelEmpfängerName.Text = "Name"
        '
        'LabelEmpfängerAnrede
        '
        Me.LabelEmpfängerAnrede.AutoSize = True
        Me.LabelEmpfängerAnrede.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmpfängerAnrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmpfängerAnrede.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEmpfängerAnrede.Location = New System.Drawing.Point(13, 39)
        Me.LabelEmpfängerAnrede.Name = "LabelEmpfängerAnrede"
        Me.LabelEmpfängerAnrede.Size = New System.Drawing.Size(46, 15)
        Me.LabelEmpfängerAnrede.TabIndex = 5
        Me.LabelEmpfängerAnrede.Text = "Anrede"
        '
        'LabelHeadEmpfänger
        '
        Me.LabelHeadEmpfänger.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadEmpfänger.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeadEmpfänger.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadEmpfänger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadEmpfänger.Image = My.Resources.Resources.grau_label
        Me.LabelHeadEmpfänger.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeadEmpfänger.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadEmpfänger.Name = "LabelHeadEmpfänger"
        Me.LabelHeadEmpfänger.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadEmpfänger.Size = New System.Drawing.Size(398, 22)
        Me.LabelHeadEmpfänger.TabIndex = 4
        Me.LabelHeadEmpfänger.Text = "Beratungsempfänger"
        Me.LabelHeadEmpfänger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelObjekt
        '
        Me.PanelObjekt.BackColor = System.Drawing.SystemColors.Control
        Me.PanelObjekt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelObjekt.Controls.Add(Me.ButtonObjektbildLöschen)
        Me.PanelObjekt.Controls.Add(Me.TextBoxObjektOrt)
        Me.PanelObjekt.Controls.Add(Me.ButtonObjektBild)
        Me.PanelObjekt.Controls.Add(Me.TextBoxObjektStrasse)
        Me.PanelObjekt.Controls.Add(Me.LabelObjektOrt)
        Me.PanelObjekt.Controls.Add(Me.LabelObjektStrasse)
        Me.PanelObjekt.Controls.Add(Me.LabelHeadObjektstandort)
        Me.PanelObjekt.Controls.Add(Me.PictureBoxObjektBild)
        Me.PanelObjekt.Location = New System.Drawing.Point(435, 20)
        Me.PanelObjekt.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.PanelObjekt.Name = "PanelObjekt"
        Me.PanelObjekt.Size = New System.Drawing.Size(400, 310)
        Me.PanelObjekt.TabIndex = 5
        '
        'ButtonObjektbildLöschen
        '
        Me.ButtonObjektbildLöschen.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonObjektbildLöschen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonObjektbildLöschen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonObjektbildLöschen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonObjektbildLöschen.Location = New System.Drawing.Point(14, 259)
        Me.ButtonObjektbildLöschen.Name = "ButtonObjektbildLöschen"
        Me.ButtonObjektbildLöschen.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
