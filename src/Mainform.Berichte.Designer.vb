Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        '
        'RadioButtonBewertungWi
        '
        Me.RadioButtonBewertungWi.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBewertungWi.Location = New System.Drawing.Point(747, 20)
        Me.RadioButtonBewertungWi.Name = "RadioButtonBewertungWi"
        Me.RadioButtonBewertungWi.Size = New System.Drawing.Size(180, 30)
        Me.RadioButtonBewertungWi.TabIndex = 4
        Me.RadioButtonBewertungWi.TabStop = True
        Me.RadioButtonBewertungWi.Text = "Wirtschaftlichkeit"
        Me.RadioButtonBewertungWi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBewertungWi.UseVisualStyleBackColor = True
        '
        'RadioButtonBewertungÖk
        '
        Me.RadioButtonBewertungÖk.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBewertungÖk.Location = New System.Drawing.Point(564, 20)
        Me.RadioButtonBewertungÖk.Name = "RadioButtonBewertungÖk"
        Me.RadioButtonBewertungÖk.Size = New System.Drawing.Size(180, 30)
        Me.RadioButtonBewertungÖk.TabIndex = 3
        Me.RadioButtonBewertungÖk.TabStop = True
        Me.RadioButtonBewertungÖk.Text = "Ökologie"
        Me.RadioButtonBewertungÖk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBewertungÖk.UseVisualStyleBackColor = True
        '
        'RadioButtonBewertungVe
        '
        Me.RadioButtonBewertungVe.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBewertungVe.Checked = True
        Me.RadioButtonBewertungVe.Location = New System.Drawing.Point(15, 20)
        Me.RadioButtonBewertungVe.Name = "RadioButtonBewertungVe"
        Me.RadioButtonBewertungVe.Size = New System.Drawing.Size(180, 30)
        Me.RadioButtonBewertungVe.TabIndex = 0
        Me.RadioButtonBewertungVe.TabStop = True
        Me.RadioButtonBewertungVe.Text = "Verbrauch"
        Me.RadioButtonBewertungVe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBewertungVe.UseVisualStyleBackColor = True
        '
        'RadioButtonBewertungAn
        '
        Me.RadioButtonBewertungAn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBewertungAn.Location = New System.Drawing.Point(381, 20)
        Me.RadioButtonBewertungAn.Name = "RadioButtonBewertungAn"
        Me.RadioButtonBewertungAn.Size = New System.Drawing.Size(180, 30)
        Me.RadioButtonBewertungAn.TabIndex = 2
        Me.RadioButtonBewertungAn.TabStop = True
        Me.RadioButtonBewertungAn.Text = "Anlage"
        Me.RadioButtonBewertungAn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBewertungAn.UseVisualStyleBackColor = True
        '
        'RadioButtonBewertungGe
        '
        Me.RadioButtonBewertungGe.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBewertungGe.Location = New System.Drawing.Point(198, 20)
        Me.RadioButtonBewertungGe.Name = "RadioButtonBewertungGe"
        Me.RadioButtonBewertungGe.Size = New System.Drawing.Size(180, 30)
        Me.RadioButtonBewertungGe.TabIndex = 1
        Me.RadioButtonBewertungGe.TabStop = True
        Me.RadioButtonBewertungGe.Text = "Gebäudehülle"
        Me.RadioButtonBewertungGe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBewertungGe.UseVisualStyleBackColor = True
        '
        'TabPageBerichte
        '
        Me.TabPageBerichte.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonBerichtErstellen)
        Me.TabPageBerichte.Controls.Add(Me.PictureBoxDetailberichtmod)
        Me.TabPageBerichte.Controls.Add(Me.PictureBoxEigenerBericht)
        Me.TabPageBerichte.Controls.Add(Me.PictureBoxBeratungsbericht)
        Me.TabPageBerichte.Controls.Add(Me.PictureBoxDetailbericht)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonBrennstoffdatenmod)
        Me.TabPageBerichte.Controls.Add(Me.LabelHeadDetailberichtemod)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonHPVerfahrenmod)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonDetailberichtmod)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonAnlagenbewertungmod)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonEnergiebilanzmod)
        Me.TabPageBerichte.Controls.Add(Me.ButtonEigeneBerichte)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonBrennstoffdaten)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonEnergieCheck)
        Me.TabPageBerichte.Controls.Add(Me.LabelHeadEigeneBerichte)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonGebäudeCheck)
        Me.TabPageBerichte.Controls.Add(Me.LabelHeadBerichte)
        Me.TabPageBerichte.Controls.Add(Me.LabelHeadDetailberichte)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonEigenerBericht)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonHPVerfahren)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonDetailbericht)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonAnlagenbewertung)
        Me.TabPageBerichte.Controls.Add(Me.RadioButtonEnergiebilanz)
        Me.TabPageBerichte.Controls.Add(Me.ButtonDruckvorschau)
        Me.TabPageBerichte.Controls.Add(Me.LabelFrameDetail)
        Me.TabPageBerichte.Controls.Add(Me.LabelFrameBerichte)
        Me.TabPageBerichte.Controls.Add(Me.LabelFrameEigen)
        Me.TabPageBerichte.Controls.Add(Me.LabelFrameDetailmod)
        Me.TabPageBerichte.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageBerichte.Location = New System.Drawing.Point(4, 35)
        Me.TabPageBerichte.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageBerichte.Name = "TabPageBerichte"
        Me.TabPageBerichte.Size = New System.Drawing.Size(956, 563)
        Me.TabPageBerichte.TabIndex = 7
        Me.TabPageBerichte.Text = "Berichte"
        '
        'RadioButtonBerichtErstellen
        '
        Me.RadioButtonBerichtErstellen.AutoSize = True
        Me.RadioButtonBerichtErstellen.Location = New System.Drawing.Point(591, 84)
        Me.RadioButtonBerichtErstellen.Name = "RadioButtonBerichtErstellen"
        Me.RadioButtonBerichtErstellen.Size = New System.Drawing.Size(187, 19)
        Me.RadioButtonBerichtErstellen.TabIndex = 13
        Me.RadioButtonBerichtErstellen.Text = "Eigenen Bericht erstellen"
        Me.RadioButtonBerichtErstellen.UseVisualStyleBackColor = True
        '
        'PictureBoxDetailberichtmod
        '
        Me.PictureBoxDetailberichtmod.Image = My.Resources.Resources.detailbericht
        Me.PictureBoxDetailberichtmod.Location = New System.Drawing.Point(506, 207)
        Me.PictureBoxDetailberichtmod.Name = "PictureBoxDetailberichtmod"
        Me.PictureBoxDetailberichtmod.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxDetailberichtmod.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxDetailberichtmod.TabIndex = 22
        Me.PictureBoxDetailberichtmod.TabStop = False
        '
        'PictureBoxEigenerBericht
        '
        Me.PictureBoxEigenerBericht.Image = My.Resources.Resources.eigenerbericht
        Me.PictureBoxEigenerBericht.Location = New System.Drawing.Point(506, 55)
        Me.PictureBoxEigenerBericht.Name = "PictureBoxEigenerBericht"
        Me.PictureBoxEigenerBericht.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxEigenerBericht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxEigenerBericht.TabIndex = 23
        Me.PictureBoxEigenerBericht.TabStop = False
        '
        'PictureBoxBeratungsbericht
        '
        Me.PictureBoxBeratungsbericht.Image = My.Resources.Resources.beratungsbericht
        Me.PictureBoxBeratungsbericht.Location = New System.Drawing.Point(30, 55)
        Me.PictureBoxBeratungsbericht.Name = "PictureBoxBeratungsbericht"
        Me.PictureBoxBeratungsbericht.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxBeratungsbericht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBeratungsbericht.TabIndex = 20
        Me.PictureBoxBeratungsbericht.TabStop = False
        '
        'PictureBoxDetailbericht
        '
        Me.PictureBoxDetailbericht.Image = My.Resources.Resources.detailbericht
        Me.PictureBoxDetailbericht.Location = New System.Drawing.Point(30, 207)
        Me.PictureBoxDetailbericht.Name = "PictureBoxDetailbericht"
        Me.PictureBoxDetailbericht.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxDetailbericht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxDetailbericht.TabIndex = 21
        Me.PictureBoxDetailbericht.TabStop = False
        '
        'RadioButtonBrennstoffdatenmod
        '
        Me.RadioButtonBrennstoffdatenmod.AutoSize = True
        Me.RadioButtonBrennstoffdatenmod.Location = New System.Drawing.Point(591, 292)
        Me.RadioButtonBrennstoffdatenmod.Name = "RadioButtonBrennstoffdatenmod"
        Me.RadioButtonBrennstoffdatenmod.Size = New System.Drawing.Size(121, 19)
        Me.RadioButtonBrennstoffdatenmod.TabIndex = 10
        Me.RadioButtonBrennstoffdatenmod.Text = "Brennstoffdaten"
        Me.RadioButtonBrennstoffdatenmod.UseVisualStyleBackColor = True
        '
        'LabelHeadDetailberichtemod
        '
        Me.LabelHeadDetailberichtemod.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadDetailberichtemod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadDetailberichtemod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadDetailberichtemod.Image = My.Resources.Resources.grau_label
        Me.LabelHeadDetailberichtemod.Location = New System.Drawing.Point(492, 173)
        Me.LabelHeadDetailberichtemod.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadDetailberichtemod.Name = "LabelHeadDetailberichtemod"
        Me.LabelHeadDetailberichtemod.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadDetailberichtemod.Size = New System.Drawing.Size(448, 22)
        Me.LabelHeadDetailberichtemod.TabIndex = 18
        Me.LabelHeadDetailberichtemod.Text = "Detailberichte - Modernisierung"
        Me.LabelHeadDetailberichtemod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButtonHPVerfahrenmod
        '
        Me.RadioButtonHPVerfahrenmod.AutoSize = True
        Me.RadioButtonHPVerfahrenmod.Location = New System.Drawing.Point(591, 208)
        Me.RadioButtonHPVerfahrenmod.Name = "RadioButtonHPVerfahrenmod"
        Me.RadioButtonHPVerfahrenmod.Size = New System.Drawing.Size(160, 19)
        Me.RadioButtonHPVerfahrenmod.TabIndex = 7
        Me.RadioButtonHPVerfahrenmod.TabStop = True
        Me.RadioButtonHPVerfahrenmod.Text = "Heizperiodenverfahren"
        Me.RadioButtonHPVerfahrenmod.UseVisualStyleBackColor = True
        '
        'RadioButtonDetailberichtmod
        '
        Me.RadioButtonDetailberichtmod.AutoSize = True
        Me.RadioButtonDetailberichtmod.Location = New System.Drawing.Point(591, 320)
        Me.RadioButtonDetailberichtmod.Name = "RadioButtonDetailberichtmod"
        Me.RadioButtonDetailberichtmod.Size = New System.Drawing.Size(107, 19)
        Me.RadioButtonDetailberichtmod.TabIndex = 11
        Me.RadioButtonDetailberichtmod.Text = "Detailbericht"
        Me.RadioButtonDetailberichtmod.UseVisualStyleBackColor = True
        '
        'RadioButtonAnlagenbewertungmod
        '
        Me.RadioButtonAnlagenbewertungmod.AutoSize = True
        Me.RadioButtonAnlagenbewertungmod.Location = New System.Drawing.Point(591, 236)
        Me.RadioButtonAnlagenbewertungmod.Name = "RadioButtonAnlagenbewertungmod"
        Me.RadioButtonAnlagenbewertungmod.Size = New System.Drawing.Size(127, 19)
        Me.RadioButtonAnlagenbewertungmod.TabIndex = 8
        Me.RadioButtonAnlagenbewertungmod.Text = "Anlagenbewertung"
        Me.RadioButtonAnlagenbewertungmod.UseVisualStyleBackColor = True
        '
        'RadioButtonEnergiebilanzmod
        '
        Me.RadioButtonEnergiebilanzmod.AutoSize = True
        Me.RadioButtonEnergiebilanzmod.Location = New System.Drawing.Point(591, 264)
        Me.RadioButtonEnergiebilanzmod.Name = "RadioButtonEnergiebilanzmod"
        Me.RadioButtonEnergiebilanzmod.Size = New System.Drawing.Size(107, 19)
        Me.RadioButtonEnergiebilanzmod.TabIndex = 9
        Me.RadioButtonEnergiebilanzmod.Text = "Energiebilanz"
        Me.RadioButtonEnergiebilanzmod.UseVisualStyleBackColor = True
        '
        'ButtonEigeneBerichte
        '
        Me.ButtonEigeneBerichte.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonEigeneBerichte.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonEigeneBerichte.Location = New System.Drawing.Point(826, 110)
        Me.ButtonEigeneBerichte.Name = "ButtonEigeneBerichte"
        Me.ButtonEigeneBerichte.Size = New System.Drawing.Size(100, 29)
        Me.ButtonEigeneBerichte.TabIndex = 14
        Me.ButtonEigeneBerichte.Text = "Hilfe"
        Me.ButtonEigeneBerichte.UseVisualStyleBackColor = False
        '
        'RadioButtonBrennstoffdaten
        '
        Me.RadioButtonBrennstoffdaten.AutoSize = True
        Me.RadioButtonBrennstoffdaten.Location = New System.Drawing.Point(115, 292)
        Me.RadioButtonBrennstoffdaten.Name = "RadioButtonBrennstoffdaten"
        Me.RadioButtonBrennstoffdaten.Size = New System.Drawing.Size(121, 19)
        Me.RadioButtonBrennstoffdaten.TabIndex = 5
        Me.RadioButtonBrennstoffdaten.Text = "Brennstoffdaten"
        Me.RadioButtonBrennstoffdaten.UseVisualStyleBackColor = True
        '
        'RadioButtonEnergieCheck
        '
        Me.RadioButtonEnergieCheck.AutoSize = True
        Me.RadioButtonEnergieCheck.Location = New System.Drawing.Point(115, 84)
        Me.RadioButtonEnergieCheck.Name = "RadioButtonEnergieCheck"
        Me.RadioButtonEnergieCheck.Size = New System.Drawing.Size(107, 19)
        Me.RadioButtonEnergieCheck.TabIndex = 1
        Me.RadioButtonEnergieCheck.Text = "Energie-Check"
        Me.RadioButtonEnergieCheck.UseVisualStyleBackColor = True
        '
        'LabelHeadEigeneBerichte
        '
        Me.LabelHeadEigeneBerichte.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadEigeneBerichte.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadEigeneBerichte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadEigeneBerichte.Image = My.Resources.Resources.grau_label
        Me.LabelHeadEigeneBerichte.Location = New System.Drawing.Point(492, 21)
        Me.LabelHeadEigeneBerichte.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadEigeneBerichte.Name = "LabelHeadEigeneBerichte"
        Me.LabelHeadEigeneBerichte.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadEigeneBerichte.Size = New System.Drawing.Size(448, 22)
        Me.LabelHeadEigeneBerichte.TabIndex = 19
        Me.LabelHeadEigeneBerichte.Text = "Eigene Berichte"
        Me.LabelHeadEigeneBerichte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButtonGebäudeCheck
        '
        Me.RadioButtonGebäudeCheck.AutoSize = True
        Me.RadioButtonGebäudeCheck.Checked = True
        Me.RadioButtonGebäudeCheck.Location = New System.Drawing.Point(115, 56)
        Me.RadioButtonGebäudeCheck.Name = "RadioButtonGebäudeCheck"
        Me.RadioButtonGebäudeCheck.Size = New System.Drawing.Size(107, 19)
        Me.RadioButtonGebäudeCheck.TabIndex = 0
        Me.RadioButtonGebäudeCheck.TabStop = True
        Me.RadioButtonGebäudeCheck.Text = "Gebäude-Check"
        Me.RadioButtonGebäudeCheck.UseVisualStyleBackColor = True
        '
        'LabelHeadBerichte
        '
        Me.LabelHeadBerichte.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadBerichte.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBerichte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBerichte.Image = My.Resources.Resources.grau_label
        Me.LabelHeadBerichte.Location = New System.Drawing.Point(16, 21)
        Me.LabelHeadBerichte.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadBerichte.Name = "LabelHeadBerichte"
        Me.LabelHeadBerichte.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadBerichte.Size = New System.Drawing.Size(448, 22)
        Me.LabelHeadBerichte.TabIndex = 16
        Me.LabelHeadBerichte.Text = "Beratungsberichte"
        Me.LabelHeadBerichte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHeadDetailberichte
        '
        Me.LabelHeadDetailberichte.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelHeadDetailberichte.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadDetailberichte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadDetailberichte.Image = My.Resources.Resources.grau_label
        Me.LabelHeadDetailberichte.Location = New System.Drawing.Point(16, 173)
        Me.LabelHeadDetailberichte.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelHeadDetailberichte.Name = "LabelHeadDetailberichte"
        Me.LabelHeadDetailberichte.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelHeadDetailberichte.Size = New System.Drawing.Size(448, 22)
        Me.LabelHeadDetailberichte.TabIndex = 17
        Me.LabelHeadDetailberichte.Text = "Detailberichte - Ist-Zustand"
        Me.LabelHeadDetailberichte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButtonEigenerBericht
        '
        Me.RadioButtonEigenerBericht.AutoSize = True
        Me.RadioButtonEigenerBericht.Location = New System.Drawing.Point(591, 56)
        Me.RadioButtonEigenerBericht.Name = "RadioButtonEigenerBericht"
        Me.RadioButtonEigenerBericht.Size = New System.Drawing.Size(167, 19)
        Me.RadioButtonEigenerBericht.TabIndex = 12
        Me.RadioButtonEigenerBericht.TabStop = True
        Me.RadioButtonEigenerBericht.Text = "Eigenen Bericht öffnen"
        Me.RadioButtonEigenerBericht.UseVisualStyleBackColor = True
        '
        'RadioButtonHPVerfahren
        '
        Me.RadioButtonHPVerfahren.AutoSize = True
        Me.RadioButtonHPVerfahren.Location = New System.Drawing.Point(115, 208)
        Me.RadioButtonHPVerfahren.Name = "RadioButtonHPVerfahren"
        Me.RadioButtonHPVerfahren.Size = New System.Drawing.Size(160, 19)
        Me.RadioButtonHPVerfahren.TabIndex = 2
        Me.RadioButtonHPVerfahren.TabStop = True
        Me.RadioButtonHPVerfahren.Text = "Heizperiodenverfahren"
        Me.RadioButtonHPVerfahren.UseVisualStyleBackColor = True
        '
        'RadioButtonDetailbericht
        '
        Me.RadioButtonDetailbericht.AutoSize = True
        Me.RadioButtonDetailbericht.Location = New System.Drawing.Point(115, 320)
        Me.RadioButtonDetailbericht.Name = "RadioButtonDetailbericht"
        Me.RadioButtonDetailbericht.Size = New System.Drawing.Size(107, 19)
        Me.RadioButtonDetailbericht.TabIndex = 6
        Me.RadioButtonDetailbericht.Text = "Detailbericht"
        Me.RadioButtonDetailbericht.UseVisualStyleBackColor = True
        '
        'RadioButtonAnlagenbewertung
        '
        Me.RadioButtonAnlagenbewertung.AutoSize = True
        Me.RadioButtonAnlagenbewertung.Location = New System.Drawing.Point(115, 236)
        Me.RadioButtonAnlagenbewertung.Name = "RadioButtonAnlagenbewertung"
        Me.RadioButtonAnlagenbewertung.Size = New System.Drawing.Size(127, 19)
        Me.RadioButtonAnlagenbewertung.TabIndex = 3
        Me.RadioButtonAnlagenbewertung.Text = "Anlagenbewertung"
        Me.RadioButtonAnlagenbewertung.UseVisualStyleBackColor = True
        '
        'RadioButtonEnergiebilanz
        '
        Me.RadioButtonEnergiebilanz.AutoSize = True
        Me.RadioButtonEnergiebilanz.Location = New System.Drawing.Point(115, 264)
        Me.RadioButtonEnergiebilanz.Name = "RadioButtonEnergiebilanz"
        Me.RadioButtonEnergiebilanz.Size = New System.Drawing.Size(107, 19)
        Me.RadioButtonEnergiebilanz.TabIndex = 4
        Me.RadioButtonEnergiebilanz.Text = "Energiebilanz"
        Me.RadioButtonEnergiebilanz.UseVisualStyleBackColor = True
        '
        'ButtonDruckvorschau
        '
        Me.ButtonDruckvorschau.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonDruckvorschau.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonDruckvorschau.Location = New System.Drawing.Point(811, 384)
        Me.ButtonDruckvorschau.Name = "ButtonDruckvorschau"
        Me.ButtonDruckvorschau.Size = New System.Drawing.Size(130, 29)
        Me.ButtonDruckvorschau.TabIndex = 15
        Me.ButtonDruckvorschau.Text = "Vorschau"
        Me.ButtonDruckvorschau.UseVisualStyleBackColor = False
        '
        'LabelFrameDetail
        '
        Me.LabelFrameDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFrameDetail.Location = New System.Drawing.Point(15, 172)
        Me.LabelFrameDetail.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        Me.LabelFrameDetail.Name = "LabelFrameDetail"
        Me.LabelFrameDetail.Size = New System.Drawing.Size(450, 192)
        Me.LabelFrameDetail.TabIndex = 25
        '
        'LabelFrameBerichte
        '
        Me.LabelFrameBerichte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFrameBerichte.Location = New System.Drawing.Point(15, 20)
        Me.LabelFrameBerichte.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        Me.LabelFrameBerichte.Name = "LabelFrameBerichte"
        Me.LabelFrameBerichte.Size = New System.Drawing.Size(450, 132)
        Me.LabelFrameBerichte.TabIndex = 24
        '
        'LabelFrameEigen
        '
        Me.LabelFrameEigen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFrameEigen.Location = New System.Drawing.Point(491, 20)
        Me.LabelFrameEigen.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        Me.LabelFrameEigen.Name = "LabelFrameEigen"
        Me.LabelFrameEigen.Size = New System.Drawing.Size(450, 132)
        Me.LabelFrameEigen.TabIndex = 27
        '
        'LabelFrameDetailmod
        '
        Me.LabelFrameDetailmod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFrameDetailmod.Location = New System.Drawing.Point(491, 172)
        Me.LabelFrameDetailmod.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
        Me.LabelFrameDetailmod.Name = "LabelFrameDetailmod"
        Me.LabelFrameDetailmod.Size = New System.Drawing.Size(450, 192)
        Me.LabelFrameDetailmod.TabIndex = 26
        '
        'CheckBoxVerbrauchsAbgleich
        '
        Me.CheckBoxVerbrauchsAbgleich.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxVerbrauchsAbgleich.AutoSize = True
        Me.CheckBoxVerbrauchsAbgleich.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.CheckBoxVerbrauchsAbgleich.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxVerbrauchsAbgleich.ForeColor = System.Drawing.Color.SteelBlue
        Me.CheckBoxVerbrauchsAbgleich.Location = New System.Drawing.Point(786, 10)
        Me.CheckBoxVerbrauchsAbgleich.Name = "CheckBoxVerbrauchsAbgleich"
        Me.CheckBoxVerbrauchsAbgleich.Size = New System.Drawing.Size(166, 19)
        Me.CheckBoxVerbrauchsAbgleich.TabIndex = 3
        Me.CheckBoxVerbrauchsAbgleich.Text = "mit Verbrauchsabgleich"
        Me.CheckBoxVerbrauchsAbgleich.UseVisualStyleBackColor = False
        '
        'LabelProjektbezeichnung
        '
        Me.LabelProjektbezeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.LabelProjektbezeichnung.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProjektbezeichnung.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelProjektbezeichnung.Location = New System.Drawing.Point(12, 8)
        Me.LabelProjektbezeichnung.Name = "LabelProjektbezeichnung"
        Me.LabelProjektbezeichnung.Size = New System.Drawing.Size(560, 24)
        Me.LabelProjektbezeichnung.TabIndex = 4
        Me.LabelProjektbezeichnung.Text = "Projektbezeichnung"
        '
        'LabelVariante
        '
        Me.LabelVariante.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.LabelVariante.ForeColor = System.Drawing.Color.DimGray
        Me.LabelVariante.Location = New System.Drawing.Point(13, 36)
        Me.LabelVariante.Name = "LabelVariante"
        Me.LabelVariante.Size = New System.Drawing.Size(430, 18)
        Me.LabelVariante.TabIndex = 5
        Me.LabelVariante.Text = "Variante"
        '
        'LabelVersion
        '
        Me.LabelVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.LabelVersion.ForeColor = System.Drawing.Color.DimGray
        Me.LabelVersion.Location = New System.Drawing.Point(452, 36)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(500, 15)
        Me.LabelVersion.TabIndex = 6
        Me.LabelVersion.Text = "Energieprofil - Wohngebäude im Bestand"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBoxMenüTitel
        '
        Me.PictureBoxMenüTitel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PictureBoxMenüTitel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxMenüTitel.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxMenüTitel.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxMenüTitel.Name = "PictureBoxMenüTitel"
        Me.PictureBoxMenüTitel.Size = New System.Drawing.Size(964, 60)
        Me.PictureBoxMenüTitel.TabIndex = 7
        Me.PictureBoxMenüTitel.TabStop = False
        '
        'Mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 662)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CheckBoxVerbrauchsAbgleich)
        Me.Controls.Add(Me.LabelProjektbezeichnung)
        Me.Controls.Add(Me.LabelVariante)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.PictureBoxMenüTitel)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Energieprofil"
        Me.TabPageBauteilMod.ResumeLayout(False)
        Me.Panelmdicht.ResumeLayout(False)
        Me.Panelmdicht1.ResumeLayout(False)
        Me.Panelmdicht1.PerformLayout()
        CType(Me.PictureBoxmdicht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmdicht3.ResumeLayout(False)
        Me.Panelmdicht3.PerformLayout()
        Me.PanelBauteilmExpert.ResumeLayout(False)
        Me.PanelBauteilmErgebnis.ResumeLayout(False)
        Me.PanelBauteilmErgebnis.PerformLayout()
        Me.Panelmfe.ResumeLayout(False)
        Me.Panelmfe5.ResumeLayout(False)
        Me.Panelmfe5.PerformLayout()
        Me.Panelmfe1.ResumeLayout(False)
        Me.Panelmfe1.PerformLayout()
        CType(Me.PictureBoxmfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmfe2.ResumeLayout(False)
        Me.Panelmfe2.PerformLayout()
        Me.Panelmfe4.ResumeLayout(False)
        Me.Panelmfe4.PerformLayout()
        Me.Panelmfe3.ResumeLayout(False)
        Me.Panelmbp.ResumeLayout(False)
        Me.Panelmbp5.ResumeLayout(False)
        Me.Panelmbp5.PerformLayout()
        Me.Panelmbp1.ResumeLayout(False)
        Me.Panelmbp1.PerformLayout()
        CType(Me.PictureBoxmbp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmbp2.ResumeLayout(False)
        Me.Panelmbp2.PerformLayout()
        Me.Panelmbp4.ResumeLayout(False)
        Me.Panelmbp4.PerformLayout()
        Me.Panelmbp3.ResumeLayout(False)
        Me.Panelmbp3.PerformLayout()
        CType(Me.NumericUpDownmbp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmkw.ResumeLayout(False)
        Me.Panelmkw5.ResumeLayout(False)
        Me.Panelmkw5.PerformLayout()
        Me.Panelmkw1.ResumeLayout(False)
        Me.Panelmkw1.PerformLayout()
        CType(Me.PictureBoxmkw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmkw2.ResumeLayout(False)
        Me.Panelmkw2.PerformLayout()
        Me.Panelmkw4.ResumeLayout(False)
        Me.Panelmkw4.PerformLayout()
        Me.Panelmkw3.ResumeLayout(False)
        Me.Panelmkw3.PerformLayout()
        CType(Me.NumericUpDownmkw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmkd.ResumeLayout(False)
        Me.Panelmkd5.ResumeLayout(False)
        Me.Panelmkd5.PerformLayout()
        Me.Panelmkd1.ResumeLayout(False)
        Me.Panelmkd1.PerformLayout()
        CType(Me.PictureBoxmkd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmkd2.ResumeLayout(False)
        Me.Panelmkd2.PerformLayout()
        Me.Panelmkd4.ResumeLayout(False)
        Me.Panelmkd4.PerformLayout()
        Me.Panelmkd3.ResumeLayout(False)
        Me.Panelmkd3.PerformLayout()
        CType(Me.NumericUpDownmkd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmaw.ResumeLayout(False)
        Me.Panelmaw5.ResumeLayout(False)
        Me.Panelmaw5.PerformLayout()
        Me.Panelmaw1.ResumeLayout(False)
        Me.Panelmaw1.PerformLayout()
        CType(Me.PictureBoxmaw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmaw4.ResumeLayout(False)
        Me.Panelmaw4.PerformLayout()
        Me.Panelmaw2.ResumeLayout(False)
        Me.Panelmaw2.PerformLayout()
        Me.Panelmaw3.ResumeLayout(False)
        Me.Panelmaw3.PerformLayout()
        CType(Me.NumericUpDownmaw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmod.ResumeLayout(False)
        Me.Panelmod5.ResumeLayout(False)
        Me.Panelmod5.PerformLayout()
        Me.Panelmod1.ResumeLayout(False)
        Me.Panelmod1.PerformLayout()
        CType(Me.PictureBoxmod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmod2.ResumeLayout(False)
        Me.Panelmod2.PerformLayout()
        Me.Panelmod4.ResumeLayout(False)
        Me.Panelmod4.PerformLayout()
        Me.Panelmod3.ResumeLayout(False)
        Me.Panelmod3.PerformLayout()
        CType(Me.NumericUpDownmod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmsd.ResumeLayout(False)
        Me.Panelmsd5.ResumeLayout(False)
        Me.Panelmsd5.PerformLayout()
        Me.Panelmsd1.ResumeLayout(False)
        Me.Panelmsd1.PerformLayout()
        CType(Me.PictureBoxmsd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmsd2.ResumeLayout(False)
        Me.Panelmsd2.PerformLayout()
        Me.Panelmsd4.ResumeLayout(False)
        Me.Panelmsd4.PerformLayout()
        Me.Panelmsd3.ResumeLayout(False)
        Me.Panelmsd3.PerformLayout()
        CType(Me.NumericUpDownmsd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmfd.ResumeLayout(False)
        Me.Panelmfd5.ResumeLayout(False)
        Me.Panelmfd5.PerformLayout()
        Me.Panelmfd1.ResumeLayout(False)
        Me.Panelmfd1.PerformLayout()
        CType(Me.PictureBoxmfd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmfd2.ResumeLayout(False)
        Me.Panelmfd2.PerformLayout()
        Me.Panelmfd4.ResumeLayout(False)
        Me.Panelmfd4.PerformLayout()
        Me.Panelmfd3.ResumeLayout(False)
        Me.Panelmfd3.PerformLayout()
        CType(Me.NumericUpDownmfd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelmBauteilHeadline.ResumeLayout(False)
        Me.TabPageAnlage.ResumeLayout(False)
        Me.PanelAnlageExpert.ResumeLayout(False)
        Me.PanelAnlageErgebnis.ResumeLayout(False)
        Me.PanelAnlageErgebnis.PerformLayout()
        CType(Me.PictureBoxAnlageExpert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWasser.ResumeLayout(False)
        Me.PanelWasserÜbergabe.ResumeLayout(False)
        Me.PanelWasserÜbergabe.PerformLayout()
        Me.PanelWasserSpeicherung.ResumeLayout(False)
        Me.PanelWasserSpeicherung.PerformLayout()
        Me.PanelWasserVerteilung.ResumeLayout(False)
        Me.PanelWasserVerteilung.PerformLayout()
        CType(Me.NumWWVerteilungJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWasserErzeuger.ResumeLayout(False)
        Me.PanelWasserErzeuger.PerformLayout()
        CType(Me.NumWWErzeugerJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeizung.ResumeLayout(False)
        Me.PanelHeizungSpeicherung.ResumeLayout(False)
        Me.PanelHeizungSpeicherung.PerformLayout()
        CType(Me.NumHzgSpeicherungJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeizungÜbergabe.ResumeLayout(False)
        Me.PanelHeizungÜbergabe.PerformLayout()
        Me.PanelHeizungVerteilung.ResumeLayout(False)
        Me.PanelHeizungVerteilung.PerformLayout()
        CType(Me.NumHzgVerteilungJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeizungErzeuger.ResumeLayout(False)
        Me.PanelHeizungErzeuger.PerformLayout()
        CType(Me.NumHzgErzeugerJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageBauteile.ResumeLayout(False)
        Me.PanelBauteilExpert.ResumeLayout(False)
        Me.PanelBauteilExpert.PerformLayout()
        Me.PanelBauteilErgebnis.ResumeLayout(False)
        Me.PanelBauteilErgebnis.PerformLayout()
        CType(Me.PictureBoxBauteilExpert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilFE.ResumeLayout(False)
        Me.PanelBauteilFETyp.ResumeLayout(False)
        Me.PanelBauteilFETyp.PerformLayout()
        CType(Me.PictureBoxBauteilFE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilFEFläche.ResumeLayout(False)
        Me.PanelBauteilFEFläche.PerformLayout()
        CType(Me.NumFEFläche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilFEUWert.ResumeLayout(False)
        Me.PanelBauteilFEUWert.PerformLayout()
        CType(Me.NumericUpDownFEUWert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilFEKonstruktion.ResumeLayout(False)
        Me.PanelBauteilBP.ResumeLayout(False)
        Me.PanelBauteilBPTyp.ResumeLayout(False)
        Me.PanelBauteilBPTyp.PerformLayout()
        CType(Me.PictureBoxBauteilBP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilBPFläche.ResumeLayout(False)
        Me.PanelBauteilBPFläche.PerformLayout()
        CType(Me.NumBPFläche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilBPUWert.ResumeLayout(False)
        Me.PanelBauteilBPUWert.PerformLayout()
        CType(Me.NumericUpDownBPUWert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilBPKonstruktion.ResumeLayout(False)
        Me.PanelBauteilBPNachtrag.ResumeLayout(False)
        Me.PanelBauteilBPNachtrag.PerformLayout()
        CType(Me.NumericUpDownBPNachtragDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBPNachtragAnteil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilKW.ResumeLayout(False)
        Me.PanelBauteilKWTyp.ResumeLayout(False)
        Me.PanelBauteilKWTyp.PerformLayout()
        CType(Me.PictureBoxBauteilKW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilKWFläche.ResumeLayout(False)
        Me.PanelBauteilKWFläche.PerformLayout()
        CType(Me.NumKWFläche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilKWUWert.ResumeLayout(False)
        Me.PanelBauteilKWUWert.PerformLayout()
        CType(Me.NumericUpDownKWUWert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilKWKonstruktion.ResumeLayout(False)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.ResumeLayout(False)
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.PerformLayout()
        CType(Me.NumericUpDownKWNachtragDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKWNachtragAnteil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilKD.ResumeLayout(False)
        Me.PanelBauteilKDTyp.ResumeLayout(False)
        Me.PanelBauteilKDTyp.PerformLayout()
        CType(Me.PictureBoxBauteilKD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBauteilKDFläche.ResumeLayout(False)
        Me.PanelBauteilKDFläche.PerformLayout()
        CType(Me.NumKDFläche, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
