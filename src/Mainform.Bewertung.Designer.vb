Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()

        '
        'PanelVerbrauchContainer
        '
        Me.PanelVerbrauchContainer.Controls.Add(Me.PictureBoxSkalaQe)
        Me.PanelVerbrauchContainer.Location = New System.Drawing.Point(15, 1)
        Me.PanelVerbrauchContainer.Name = "PanelVerbrauchContainer"
        Me.PanelVerbrauchContainer.Size = New System.Drawing.Size(912, 430)
        Me.PanelVerbrauchContainer.TabIndex = 0
        '
        'PictureBoxSkalaHeizkosten
        '
        Me.PictureBoxSkalaHeizkosten.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaHeizkosten.Location = New System.Drawing.Point(274, 118)
        Me.PictureBoxSkalaHeizkosten.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaHeizkosten.Name = "PictureBoxSkalaHeizkosten"
        Me.PictureBoxSkalaHeizkosten.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaHeizkosten.TabIndex = 115
        Me.PictureBoxSkalaHeizkosten.TabStop = False
        '
        'LabelTitelErgebnisHeizkosten
        '
        Me.LabelTitelErgebnisHeizkosten.AutoSize = True
        Me.LabelTitelErgebnisHeizkosten.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisHeizkosten.Location = New System.Drawing.Point(15, 118)
        Me.LabelTitelErgebnisHeizkosten.Name = "LabelTitelErgebnisHeizkosten"
        Me.LabelTitelErgebnisHeizkosten.Size = New System.Drawing.Size(167, 15)
        Me.LabelTitelErgebnisHeizkosten.TabIndex = 114
        Me.LabelTitelErgebnisHeizkosten.Text = "Jahres-Heizkosten (Wärme)"
        '
        'LabelErgebnismHeizkosten
        '
        Me.LabelErgebnismHeizkosten.AutoSize = True
        Me.LabelErgebnismHeizkosten.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismHeizkosten.Location = New System.Drawing.Point(15, 152)
        Me.LabelErgebnismHeizkosten.Name = "LabelErgebnismHeizkosten"
        Me.LabelErgebnismHeizkosten.Size = New System.Drawing.Size(82, 14)
        Me.LabelErgebnismHeizkosten.TabIndex = 113
        Me.LabelErgebnismHeizkosten.Text = "Preissteigerung"
        '
        'LabelErgebnisHeizkosten
        '
        Me.LabelErgebnisHeizkosten.AutoSize = True
        Me.LabelErgebnisHeizkosten.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisHeizkosten.Location = New System.Drawing.Point(15, 136)
        Me.LabelErgebnisHeizkosten.Name = "LabelErgebnisHeizkosten"
        Me.LabelErgebnisHeizkosten.Size = New System.Drawing.Size(107, 14)
        Me.LabelErgebnisHeizkosten.TabIndex = 112
        Me.LabelErgebnisHeizkosten.Text = "aktuelle Kosten ohne"
        '
        'LabelTitelErgebnisQe
        '
        Me.LabelTitelErgebnisQe.AutoSize = True
        Me.LabelTitelErgebnisQe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelErgebnisQe.Location = New System.Drawing.Point(15, 216)
        Me.LabelTitelErgebnisQe.Name = "LabelTitelErgebnisQe"
        Me.LabelTitelErgebnisQe.Size = New System.Drawing.Size(143, 15)
        Me.LabelTitelErgebnisQe.TabIndex = 87
        Me.LabelTitelErgebnisQe.Text = "Endenergie (Wärme) Qe"
        Me.LabelTitelErgebnisQe.Visible = False
        '
        'LabelTitelLiterHaus
        '
        Me.LabelTitelLiterHaus.AutoSize = True
        Me.LabelTitelLiterHaus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitelLiterHaus.Location = New System.Drawing.Point(15, 20)
        Me.LabelTitelLiterHaus.Name = "LabelTitelLiterHaus"
        Me.LabelTitelLiterHaus.Size = New System.Drawing.Size(172, 15)
        Me.LabelTitelLiterHaus.TabIndex = 111
        Me.LabelTitelLiterHaus.Text = "äquivalenter Heizölverbrauch"
        '
        'LabelErgebnismLiterHaus
        '
        Me.LabelErgebnismLiterHaus.AutoSize = True
        Me.LabelErgebnismLiterHaus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismLiterHaus.Location = New System.Drawing.Point(15, 54)
        Me.LabelErgebnismLiterHaus.Name = "LabelErgebnismLiterHaus"
        Me.LabelErgebnismLiterHaus.Size = New System.Drawing.Size(58, 14)
        Me.LabelErgebnismLiterHaus.TabIndex = 108
        Me.LabelErgebnismLiterHaus.Text = "Verbrauch"
        '
        'LabelErgebnisLiterHaus
        '
        Me.LabelErgebnisLiterHaus.AutoSize = True
        Me.LabelErgebnisLiterHaus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisLiterHaus.Location = New System.Drawing.Point(15, 38)
        Me.LabelErgebnisLiterHaus.Name = "LabelErgebnisLiterHaus"
        Me.LabelErgebnisLiterHaus.Size = New System.Drawing.Size(58, 14)
        Me.LabelErgebnisLiterHaus.TabIndex = 105
        Me.LabelErgebnisLiterHaus.Text = "Verbrauch"
        '
        'LabelErgebnismQe
        '
        Me.LabelErgebnismQe.AutoSize = True
        Me.LabelErgebnismQe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnismQe.Location = New System.Drawing.Point(15, 250)
        Me.LabelErgebnismQe.Name = "LabelErgebnismQe"
        Me.LabelErgebnismQe.Size = New System.Drawing.Size(61, 14)
        Me.LabelErgebnismQe.TabIndex = 76
        Me.LabelErgebnismQe.Text = "Endenergie"
        Me.LabelErgebnismQe.Visible = False
        '
        'LabelErgebnisQe
        '
        Me.LabelErgebnisQe.AutoSize = True
        Me.LabelErgebnisQe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisQe.Location = New System.Drawing.Point(15, 234)
        Me.LabelErgebnisQe.Name = "LabelErgebnisQe"
        Me.LabelErgebnisQe.Size = New System.Drawing.Size(61, 14)
        Me.LabelErgebnisQe.TabIndex = 62
        Me.LabelErgebnisQe.Text = "Endenergie"
        Me.LabelErgebnisQe.Visible = False
        '
        'PictureBoxSkalaLiterHaus
        '
        Me.PictureBoxSkalaLiterHaus.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaLiterHaus.Location = New System.Drawing.Point(274, 20)
        Me.PictureBoxSkalaLiterHaus.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaLiterHaus.Name = "PictureBoxSkalaLiterHaus"
        Me.PictureBoxSkalaLiterHaus.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaLiterHaus.TabIndex = 99
        Me.PictureBoxSkalaLiterHaus.TabStop = False
        '
        'PictureBoxSkalaQe
        '
        Me.PictureBoxSkalaQe.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSkalaQe.Location = New System.Drawing.Point(274, 216)
        Me.PictureBoxSkalaQe.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.PictureBoxSkalaQe.Name = "PictureBoxSkalaQe"
        Me.PictureBoxSkalaQe.Size = New System.Drawing.Size(520, 75)
        Me.PictureBoxSkalaQe.TabIndex = 74
        Me.PictureBoxSkalaQe.TabStop = False
        Me.PictureBoxSkalaQe.Visible = False
        '
        'PanelBewertungWirtschaft
        '
        Me.PanelBewertungWirtschaft.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBewertungWirtschaft.Controls.Add(Me.PanelWirtschaftContainer)
        Me.PanelBewertungWirtschaft.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungWirtschaft.Location = New System.Drawing.Point(3, 63)
        Me.PanelBewertungWirtschaft.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBewertungWirtschaft.Name = "PanelBewertungWirtschaft"
        Me.PanelBewertungWirtschaft.Size = New System.Drawing.Size(933, 450)
        Me.PanelBewertungWirtschaft.TabIndex = 119
        '
        'PanelWirtschaftContainer
        '
        Me.PanelWirtschaftContainer.AutoScroll = True
        Me.PanelWirtschaftContainer.BackColor = System.Drawing.SystemColors.Control
        Me.PanelWirtschaftContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelErgebnis3)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelDaten1)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelErgebnis2)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelErgebnis1)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelKapital2)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelKapital1)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelKosten2)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelErgebnis4)
        Me.PanelWirtschaftContainer.Controls.Add(Me.PanelKosten1)
        Me.PanelWirtschaftContainer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelWirtschaftContainer.Location = New System.Drawing.Point(15, 1)
        Me.PanelWirtschaftContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelWirtschaftContainer.Name = "PanelWirtschaftContainer"
        Me.PanelWirtschaftContainer.Size = New System.Drawing.Size(912, 430)
        Me.PanelWirtschaftContainer.TabIndex = 113
        '
        'PanelErgebnis3
        '
        Me.PanelErgebnis3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelErgebnis3.Controls.Add(Me.LabelErgebnisBewertung)
        Me.PanelErgebnis3.Controls.Add(Me.LabelErgebnisAm)
        Me.PanelErgebnis3.Controls.Add(Me.LabelErgebnisAmWert)
        Me.PanelErgebnis3.Location = New System.Drawing.Point(615, 153)
        Me.PanelErgebnis3.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelErgebnis3.Name = "PanelErgebnis3"
        Me.PanelErgebnis3.Size = New System.Drawing.Size(280, 182)
        Me.PanelErgebnis3.TabIndex = 16
        '
        'LabelErgebnisBewertung
        '
        Me.LabelErgebnisBewertung.Location = New System.Drawing.Point(8, 13)
        Me.LabelErgebnisBewertung.Name = "LabelErgebnisBewertung"
        Me.LabelErgebnisBewertung.Size = New System.Drawing.Size(267, 95)
        Me.LabelErgebnisBewertung.TabIndex = 17
        Me.LabelErgebnisBewertung.Text = "Bewertung"
        '
        'LabelErgebnisAm
        '
        Me.LabelErgebnisAm.AutoSize = True
        Me.LabelErgebnisAm.Location = New System.Drawing.Point(8, 130)
        Me.LabelErgebnisAm.Name = "LabelErgebnisAm"
        Me.LabelErgebnisAm.Size = New System.Drawing.Size(115, 15)
        Me.LabelErgebnisAm.TabIndex = 14
        Me.LabelErgebnisAm.Text = "Amortisationsdauer"
        '
        'LabelErgebnisAmWert
        '
        Me.LabelErgebnisAmWert.Location = New System.Drawing.Point(139, 130)
        Me.LabelErgebnisAmWert.Name = "LabelErgebnisAmWert"
        Me.LabelErgebnisAmWert.Size = New System.Drawing.Size(71, 15)
        Me.LabelErgebnisAmWert.TabIndex = 13
        Me.LabelErgebnisAmWert.Text = "Jahre"
        Me.LabelErgebnisAmWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelDaten1
        '
        Me.PanelDaten1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDaten1.Controls.Add(Me.LabelDatenTrMa)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenTrMaWert)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenBz)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenBzWert)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenHead)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenTr)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenTrWert)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenHKNeu)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenHkNeuWert)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenHkIst)
        Me.PanelDaten1.Controls.Add(Me.LabelDatenHkIstWert)
        Me.PanelDaten1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelDaten1.Location = New System.Drawing.Point(315, 225)
        Me.PanelDaten1.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelDaten1.Name = "PanelDaten1"
        Me.PanelDaten1.Size = New System.Drawing.Size(280, 154)
        Me.PanelDaten1.TabIndex = 7
        '
        'LabelDatenTrMa
        '
        Me.LabelDatenTrMa.AutoSize = True
        Me.LabelDatenTrMa.Location = New System.Drawing.Point(8, 103)
        Me.LabelDatenTrMa.Name = "LabelDatenTrMa"
        Me.LabelDatenTrMa.Size = New System.Drawing.Size(208, 15)
        Me.LabelDatenTrMa.TabIndex = 45
        Me.LabelDatenTrMa.Text = "Preissteigerung für Maßnahmen p.a."
        '
        'LabelDatenTrMaWert
        '
        Me.LabelDatenTrMaWert.Location = New System.Drawing.Point(222, 103)
        Me.LabelDatenTrMaWert.Name = "LabelDatenTrMaWert"
        Me.LabelDatenTrMaWert.Size = New System.Drawing.Size(40, 15)
        Me.LabelDatenTrMaWert.TabIndex = 44
        Me.LabelDatenTrMaWert.Text = "2 %"
        Me.LabelDatenTrMaWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatenBz
        '
        Me.LabelDatenBz.AutoSize = True
        Me.LabelDatenBz.Location = New System.Drawing.Point(8, 125)
        Me.LabelDatenBz.Name = "LabelDatenBz"
        Me.LabelDatenBz.Size = New System.Drawing.Size(181, 15)
        Me.LabelDatenBz.TabIndex = 11
        Me.LabelDatenBz.Text = "Nutzungsdauer für Maßnahmen"
        '
        'LabelDatenBzWert
        '
        Me.LabelDatenBzWert.Location = New System.Drawing.Point(162, 125)
        Me.LabelDatenBzWert.Name = "LabelDatenBzWert"
        Me.LabelDatenBzWert.Size = New System.Drawing.Size(100, 15)
        Me.LabelDatenBzWert.TabIndex = 10
        Me.LabelDatenBzWert.Text = "Jahre"
        Me.LabelDatenBzWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatenHead
        '
        Me.LabelDatenHead.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelDatenHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelDatenHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDatenHead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDatenHead.Image = My.Resources.Resources.grau_label
        Me.LabelDatenHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelDatenHead.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelDatenHead.Name = "LabelDatenHead"
        Me.LabelDatenHead.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelDatenHead.Size = New System.Drawing.Size(278, 22)
        Me.LabelDatenHead.TabIndex = 43
        Me.LabelDatenHead.Text = "Ausgangsdaten"
        Me.LabelDatenHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDatenTr
        '
        Me.LabelDatenTr.AutoSize = True
        Me.LabelDatenTr.Location = New System.Drawing.Point(8, 81)
        Me.LabelDatenTr.Name = "LabelDatenTr"
        Me.LabelDatenTr.Size = New System.Drawing.Size(160, 15)
        Me.LabelDatenTr.TabIndex = 13
        Me.LabelDatenTr.Text = "Energiepreissteigerung p.a."
        '
        'LabelDatenTrWert
        '
        Me.LabelDatenTrWert.Location = New System.Drawing.Point(162, 81)
        Me.LabelDatenTrWert.Name = "LabelDatenTrWert"
        Me.LabelDatenTrWert.Size = New System.Drawing.Size(100, 15)
        Me.LabelDatenTrWert.TabIndex = 12
        Me.LabelDatenTrWert.Text = "%"
        Me.LabelDatenTrWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatenHKNeu
        '
        Me.LabelDatenHKNeu.AutoSize = True
        Me.LabelDatenHKNeu.Location = New System.Drawing.Point(8, 59)
        Me.LabelDatenHKNeu.Name = "LabelDatenHKNeu"
        Me.LabelDatenHKNeu.Size = New System.Drawing.Size(144, 15)
        Me.LabelDatenHKNeu.TabIndex = 11
        Me.LabelDatenHKNeu.Text = "Jahres-Heizkosten (Neu)"
        '
        'LabelDatenHkNeuWert
        '
        Me.LabelDatenHkNeuWert.Location = New System.Drawing.Point(165, 59)
        Me.LabelDatenHkNeuWert.Name = "LabelDatenHkNeuWert"
        Me.LabelDatenHkNeuWert.Size = New System.Drawing.Size(97, 15)
        Me.LabelDatenHkNeuWert.TabIndex = 10
        Me.LabelDatenHkNeuWert.Text = "Euro"
        Me.LabelDatenHkNeuWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatenHkIst
        '
        Me.LabelDatenHkIst.AutoSize = True
        Me.LabelDatenHkIst.Location = New System.Drawing.Point(8, 37)
        Me.LabelDatenHkIst.Name = "LabelDatenHkIst"
        Me.LabelDatenHkIst.Size = New System.Drawing.Size(134, 15)
        Me.LabelDatenHkIst.TabIndex = 11
        Me.LabelDatenHkIst.Text = "Jahres-Heizkosten (Ist)"
        '
        'LabelDatenHkIstWert
        '
        Me.LabelDatenHkIstWert.Location = New System.Drawing.Point(168, 37)
        Me.LabelDatenHkIstWert.Name = "LabelDatenHkIstWert"
        Me.LabelDatenHkIstWert.Size = New System.Drawing.Size(94, 15)
        Me.LabelDatenHkIstWert.TabIndex = 10
        Me.LabelDatenHkIstWert.Text = "Euro"
        Me.LabelDatenHkIstWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelErgebnis2
        '
        Me.PanelErgebnis2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelErgebnis2.Controls.Add(Me.LabelErgebnisÜb)
        Me.PanelErgebnis2.Controls.Add(Me.LabelErgebnisUbWert)
        Me.PanelErgebnis2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelErgebnis2.Location = New System.Drawing.Point(615, 109)
        Me.PanelErgebnis2.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelErgebnis2.Name = "PanelErgebnis2"
        Me.PanelErgebnis2.Size = New System.Drawing.Size(280, 45)
        Me.PanelErgebnis2.TabIndex = 6
        '
        'LabelErgebnisÜb
        '
        Me.LabelErgebnisÜb.AutoSize = True
        Me.LabelErgebnisÜb.Location = New System.Drawing.Point(22, 15)
        Me.LabelErgebnisÜb.Name = "LabelErgebnisÜb"
        Me.LabelErgebnisÜb.Size = New System.Drawing.Size(75, 15)
        Me.LabelErgebnisÜb.TabIndex = 11
        Me.LabelErgebnisÜb.Text = "Überschuss"
        '
        'LabelErgebnisUbWert
        '
        Me.LabelErgebnisUbWert.Location = New System.Drawing.Point(153, 15)
        Me.LabelErgebnisUbWert.Name = "LabelErgebnisUbWert"
        Me.LabelErgebnisUbWert.Size = New System.Drawing.Size(105, 15)
        Me.LabelErgebnisUbWert.TabIndex = 10
        Me.LabelErgebnisUbWert.Text = "Euro"
        Me.LabelErgebnisUbWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelErgebnis1
        '
        Me.PanelErgebnis1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelErgebnis1.Controls.Add(Me.LabelErgebnisHead)
        Me.PanelErgebnis1.Controls.Add(Me.LabelErgebnisKk)
        Me.PanelErgebnis1.Controls.Add(Me.LabelErgebnisKkWert)
        Me.PanelErgebnis1.Controls.Add(Me.LabelErgebnisHkE)
        Me.PanelErgebnis1.Controls.Add(Me.LabelErgebnisHkEWert)
        Me.PanelErgebnis1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelErgebnis1.Location = New System.Drawing.Point(615, 20)
        Me.PanelErgebnis1.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelErgebnis1.Name = "PanelErgebnis1"
        Me.PanelErgebnis1.Size = New System.Drawing.Size(280, 90)
        Me.PanelErgebnis1.TabIndex = 5
        '
        'LabelErgebnisHead
        '
        Me.LabelErgebnisHead.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelErgebnisHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelErgebnisHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErgebnisHead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelErgebnisHead.Image = My.Resources.Resources.grau_label
        Me.LabelErgebnisHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelErgebnisHead.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelErgebnisHead.Name = "LabelErgebnisHead"
        Me.LabelErgebnisHead.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelErgebnisHead.Size = New System.Drawing.Size(278, 22)
        Me.LabelErgebnisHead.TabIndex = 42
        Me.LabelErgebnisHead.Text = "Ergebnisse innerhalb Nutzungsdauer"
        Me.LabelErgebnisHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelErgebnisKk
        '
        Me.LabelErgebnisKk.AutoSize = True
        Me.LabelErgebnisKk.Location = New System.Drawing.Point(8, 64)
        Me.LabelErgebnisKk.Name = "LabelErgebnisKk"
        Me.LabelErgebnisKk.Size = New System.Drawing.Size(117, 15)
        Me.LabelErgebnisKk.TabIndex = 13
        Me.LabelErgebnisKk.Text = "abzgl. Kapitalkosten"
        '
        'LabelErgebnisKkWert
        '
        Me.LabelErgebnisKkWert.Location = New System.Drawing.Point(156, 64)
        Me.LabelErgebnisKkWert.Name = "LabelErgebnisKkWert"
        Me.LabelErgebnisKkWert.Size = New System.Drawing.Size(102, 15)
        Me.LabelErgebnisKkWert.TabIndex = 12
        Me.LabelErgebnisKkWert.Text = "Euro"
        Me.LabelErgebnisKkWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelErgebnisHkE
        '
        Me.LabelErgebnisHkE.AutoSize = True
        Me.LabelErgebnisHkE.Location = New System.Drawing.Point(8, 37)
        Me.LabelErgebnisHkE.Name = "LabelErgebnisHkE"
        Me.LabelErgebnisHkE.Size = New System.Drawing.Size(131, 15)
        Me.LabelErgebnisHkE.TabIndex = 11
        Me.LabelErgebnisHkE.Text = "Heizkosteneinsparung"
        '
        'LabelErgebnisHkEWert
        '
        Me.LabelErgebnisHkEWert.Location = New System.Drawing.Point(156, 37)
        Me.LabelErgebnisHkEWert.Name = "LabelErgebnisHkEWert"
        Me.LabelErgebnisHkEWert.Size = New System.Drawing.Size(102, 15)
        Me.LabelErgebnisHkEWert.TabIndex = 10
        Me.LabelErgebnisHkEWert.Text = "Euro"
        Me.LabelErgebnisHkEWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelKapital2
        '
        Me.PanelKapital2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelKapital2.Controls.Add(Me.LabelKapitalKo)
        Me.PanelKapital2.Controls.Add(Me.LabelKapitalKoWert)
        Me.PanelKapital2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelKapital2.Location = New System.Drawing.Point(315, 109)
        Me.PanelKapital2.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelKapital2.Name = "PanelKapital2"
        Me.PanelKapital2.Size = New System.Drawing.Size(280, 45)
        Me.PanelKapital2.TabIndex = 4
        '
        'LabelKapitalKo
        '
        Me.LabelKapitalKo.AutoSize = True
        Me.LabelKapitalKo.Location = New System.Drawing.Point(22, 15)
        Me.LabelKapitalKo.Name = "LabelKapitalKo"
        Me.LabelKapitalKo.Size = New System.Drawing.Size(105, 15)
        Me.LabelKapitalKo.TabIndex = 11
        Me.LabelKapitalKo.Text = "Kapitalkosten p.a."
        '
        'LabelKapitalKoWert
        '
        Me.LabelKapitalKoWert.Location = New System.Drawing.Point(156, 15)
        Me.LabelKapitalKoWert.Name = "LabelKapitalKoWert"
        Me.LabelKapitalKoWert.Size = New System.Drawing.Size(106, 15)
        Me.LabelKapitalKoWert.TabIndex = 10
        Me.LabelKapitalKoWert.Text = "Euro"
        Me.LabelKapitalKoWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelKapital1
        '
        Me.PanelKapital1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelKapital1.Controls.Add(Me.LabelKapitalHead)
        Me.PanelKapital1.Controls.Add(Me.LabelKapitalTilgung)
        Me.PanelKapital1.Controls.Add(Me.LabelKapitalTilgungWert)
        Me.PanelKapital1.Controls.Add(Me.NumericUpDownKapitalZins)
        Me.PanelKapital1.Controls.Add(Me.LabelKapitalZins)
        Me.PanelKapital1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelKapital1.Location = New System.Drawing.Point(315, 20)
        Me.PanelKapital1.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelKapital1.Name = "PanelKapital1"
        Me.PanelKapital1.Size = New System.Drawing.Size(280, 90)
        Me.PanelKapital1.TabIndex = 3
        '
        'LabelKapitalHead
        '
        Me.LabelKapitalHead.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelKapitalHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelKapitalHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKapitalHead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKapitalHead.Image = My.Resources.Resources.grau_label
        Me.LabelKapitalHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelKapitalHead.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelKapitalHead.Name = "LabelKapitalHead"
        Me.LabelKapitalHead.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelKapitalHead.Size = New System.Drawing.Size(278, 22)
        Me.LabelKapitalHead.TabIndex = 42
        Me.LabelKapitalHead.Text = "Kapitalkosten für Maßnahmen (Annuität)"
        Me.LabelKapitalHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelKapitalTilgung
        '
        Me.LabelKapitalTilgung.AutoSize = True
        Me.LabelKapitalTilgung.Location = New System.Drawing.Point(8, 64)
        Me.LabelKapitalTilgung.Name = "LabelKapitalTilgung"
        Me.LabelKapitalTilgung.Size = New System.Drawing.Size(77, 15)
        Me.LabelKapitalTilgung.TabIndex = 9
        Me.LabelKapitalTilgung.Text = "Tilgungssatz"
        '
        'LabelKapitalTilgungWert
        '
        Me.LabelKapitalTilgungWert.Location = New System.Drawing.Point(159, 64)
        Me.LabelKapitalTilgungWert.Name = "LabelKapitalTilgungWert"
        Me.LabelKapitalTilgungWert.Size = New System.Drawing.Size(103, 15)
        Me.LabelKapitalTilgungWert.TabIndex = 8
        Me.LabelKapitalTilgungWert.Text = "%"
        Me.LabelKapitalTilgungWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NumericUpDownKapitalZins
        '
        Me.NumericUpDownKapitalZins.DecimalPlaces = 2
        Me.NumericUpDownKapitalZins.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownKapitalZins.Location = New System.Drawing.Point(193, 35)
        Me.NumericUpDownKapitalZins.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownKapitalZins.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownKapitalZins.Name = "NumericUpDownKapitalZins"
        Me.NumericUpDownKapitalZins.ReadOnly = True
        Me.NumericUpDownKapitalZins.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDownKapitalZins.TabIndex = 7
        Me.NumericUpDownKapitalZins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownKapitalZins.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'LabelKapitalZins
        '
        Me.LabelKapitalZins.AutoSize = True
        Me.LabelKapitalZins.Location = New System.Drawing.Point(8, 37)
        Me.LabelKapitalZins.Name = "LabelKapitalZins"
        Me.LabelKapitalZins.Size = New System.Drawing.Size(73, 15)
        Me.LabelKapitalZins.TabIndex = 6
        Me.LabelKapitalZins.Text = "Zinssatz [%]"
        '
        'PanelKosten2
        '
        Me.PanelKosten2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelKosten2.Controls.Add(Me.LabelKostenMaWert)
        Me.PanelKosten2.Controls.Add(Me.LabelKostenMa)
        Me.PanelKosten2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelKosten2.Location = New System.Drawing.Point(15, 334)
        Me.PanelKosten2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PanelKosten2.Name = "PanelKosten2"
        Me.PanelKosten2.Size = New System.Drawing.Size(280, 45)
        Me.PanelKosten2.TabIndex = 2
        '
        'LabelKostenMaWert
        '
        Me.LabelKostenMaWert.Location = New System.Drawing.Point(149, 15)
        Me.LabelKostenMaWert.Name = "LabelKostenMaWert"
        Me.LabelKostenMaWert.Size = New System.Drawing.Size(111, 15)
        Me.LabelKostenMaWert.TabIndex = 6
        Me.LabelKostenMaWert.Text = "Euro"
        Me.LabelKostenMaWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelKostenMa
        '
        Me.LabelKostenMa.AutoSize = True
        Me.LabelKostenMa.Location = New System.Drawing.Point(22, 16)
        Me.LabelKostenMa.Name = "LabelKostenMa"
        Me.LabelKostenMa.Size = New System.Drawing.Size(114, 15)
        Me.LabelKostenMa.TabIndex = 5
        Me.LabelKostenMa.Text = "Maßnahmenkosten"
        '
        'PanelErgebnis4
        '
        Me.PanelErgebnis4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelErgebnis4.Controls.Add(Me.ButtonDruckTabelleWirtschaft)
        Me.PanelErgebnis4.Controls.Add(Me.ButtonDruckWirtschaft)
        Me.PanelErgebnis4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelErgebnis4.Location = New System.Drawing.Point(615, 334)
        Me.PanelErgebnis4.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelErgebnis4.Name = "PanelErgebnis4"
        Me.PanelErgebnis4.Size = New System.Drawing.Size(280, 45)
        Me.PanelErgebnis4.TabIndex = 1
        '
        'ButtonDruckTabelleWirtschaft
        '
        Me.ButtonDruckTabelleWirtschaft.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonDruckTabelleWirtschaft.Location = New System.Drawing.Point(9, 8)
        Me.ButtonDruckTabelleWirtschaft.Name = "ButtonDruckTabelleWirtschaft"
        Me.ButtonDruckTabelleWirtschaft.Size = New System.Drawing.Size(100, 28)
        Me.ButtonDruckTabelleWirtschaft.TabIndex = 13
        Me.ButtonDruckTabelleWirtschaft.Text = "Tabellenwerte"
        Me.ButtonDruckTabelleWirtschaft.UseVisualStyleBackColor = True
        '
        'ButtonDruckWirtschaft
        '
        Me.ButtonDruckWirtschaft.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonDruckWirtschaft.Location = New System.Drawing.Point(142, 8)
        Me.ButtonDruckWirtschaft.Name = "ButtonDruckWirtschaft"
        Me.ButtonDruckWirtschaft.Size = New System.Drawing.Size(127, 28)
        Me.ButtonDruckWirtschaft.TabIndex = 12
        Me.ButtonDruckWirtschaft.Text = "Berichtsausgabe"
        Me.ButtonDruckWirtschaft.UseVisualStyleBackColor = True
        '
        'PanelKosten1
        '
        Me.PanelKosten1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelKosten1.Controls.Add(Me.LabelKostenHead)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenWw)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenWw)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenHzg)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenHzg)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenLu)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenLu)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenBp)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenBp)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenKw)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenKw)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenKd)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenKd)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenFe)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenFe)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenAw)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenAw)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenOd)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenOd)
        Me.PanelKosten1.Controls.Add(Me.NumericUpDownKostenDa)
        Me.PanelKosten1.Controls.Add(Me.LabelKostenDa)
        Me.PanelKosten1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelKosten1.Location = New System.Drawing.Point(15, 20)
        Me.PanelKosten1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PanelKosten1.Name = "PanelKosten1"
        Me.PanelKosten1.Size = New System.Drawing.Size(280, 315)
        Me.PanelKosten1.TabIndex = 0
        '
        'LabelKostenHead
        '
        Me.LabelKostenHead.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LabelKostenHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelKostenHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenHead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenHead.Image = My.Resources.Resources.grau_label
        Me.LabelKostenHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelKostenHead.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelKostenHead.Name = "LabelKostenHead"
        Me.LabelKostenHead.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelKostenHead.Size = New System.Drawing.Size(278, 22)
        Me.LabelKostenHead.TabIndex = 41
        Me.LabelKostenHead.Text = "Kosten der Energiesparmaßnahmen"
        Me.LabelKostenHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDownKostenWw
        '
        Me.NumericUpDownKostenWw.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenWw.Location = New System.Drawing.Point(189, 278)
        Me.NumericUpDownKostenWw.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenWw.Name = "NumericUpDownKostenWw"
        Me.NumericUpDownKostenWw.ReadOnly = True
        Me.NumericUpDownKostenWw.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenWw.TabIndex = 19
        Me.NumericUpDownKostenWw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenWw
        '
        Me.LabelKostenWw.AutoSize = True
        Me.LabelKostenWw.Location = New System.Drawing.Point(8, 280)
        Me.LabelKostenWw.Name = "LabelKostenWw"
        Me.LabelKostenWw.Size = New System.Drawing.Size(81, 15)
        Me.LabelKostenWw.TabIndex = 18
        Me.LabelKostenWw.Text = "Warmwasser"
        '
        'NumericUpDownKostenHzg
        '
        Me.NumericUpDownKostenHzg.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenHzg.Location = New System.Drawing.Point(189, 251)
        Me.NumericUpDownKostenHzg.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenHzg.Name = "NumericUpDownKostenHzg"
        Me.NumericUpDownKostenHzg.ReadOnly = True
        Me.NumericUpDownKostenHzg.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenHzg.TabIndex = 17
        Me.NumericUpDownKostenHzg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenHzg
        '
        Me.LabelKostenHzg.AutoSize = True
        Me.LabelKostenHzg.Location = New System.Drawing.Point(8, 253)
        Me.LabelKostenHzg.Name = "LabelKostenHzg"
        Me.LabelKostenHzg.Size = New System.Drawing.Size(52, 15)
        Me.LabelKostenHzg.TabIndex = 16
        Me.LabelKostenHzg.Text = "Heizung"
        '
        'NumericUpDownKostenLu
        '
        Me.NumericUpDownKostenLu.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenLu.Location = New System.Drawing.Point(189, 224)
        Me.NumericUpDownKostenLu.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenLu.Name = "NumericUpDownKostenLu"
        Me.NumericUpDownKostenLu.ReadOnly = True
        Me.NumericUpDownKostenLu.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenLu.TabIndex = 15
        Me.NumericUpDownKostenLu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenLu
        '
        Me.LabelKostenLu.AutoSize = True
        Me.LabelKostenLu.Location = New System.Drawing.Point(8, 226)
        Me.LabelKostenLu.Name = "LabelKostenLu"
        Me.LabelKostenLu.Size = New System.Drawing.Size(73, 15)
        Me.LabelKostenLu.TabIndex = 14
        Me.LabelKostenLu.Text = "Luftdichtheit"
        '
        'NumericUpDownKostenBp
        '
        Me.NumericUpDownKostenBp.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenBp.Location = New System.Drawing.Point(189, 197)
        Me.NumericUpDownKostenBp.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenBp.Name = "NumericUpDownKostenBp"
        Me.NumericUpDownKostenBp.ReadOnly = True
        Me.NumericUpDownKostenBp.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenBp.TabIndex = 13
        Me.NumericUpDownKostenBp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenBp
        '
        Me.LabelKostenBp.AutoSize = True
        Me.LabelKostenBp.Location = New System.Drawing.Point(8, 199)
        Me.LabelKostenBp.Name = "LabelKostenBp"
        Me.LabelKostenBp.Size = New System.Drawing.Size(73, 15)
        Me.LabelKostenBp.TabIndex = 12
        Me.LabelKostenBp.Text = "Bodenplatte"
        '
        'NumericUpDownKostenKw
        '
        Me.NumericUpDownKostenKw.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenKw.Location = New System.Drawing.Point(189, 170)
        Me.NumericUpDownKostenKw.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenKw.Name = "NumericUpDownKostenKw"
        Me.NumericUpDownKostenKw.ReadOnly = True
        Me.NumericUpDownKostenKw.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenKw.TabIndex = 11
        Me.NumericUpDownKostenKw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenKw
        '
        Me.LabelKostenKw.AutoSize = True
        Me.LabelKostenKw.Location = New System.Drawing.Point(8, 172)
        Me.LabelKostenKw.Name = "LabelKostenKw"
        Me.LabelKostenKw.Size = New System.Drawing.Size(69, 15)
        Me.LabelKostenKw.TabIndex = 10
        Me.LabelKostenKw.Text = "Kellerwand"
        '
        'NumericUpDownKostenKd
        '
        Me.NumericUpDownKostenKd.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenKd.Location = New System.Drawing.Point(189, 143)
        Me.NumericUpDownKostenKd.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenKd.Name = "NumericUpDownKostenKd"
        Me.NumericUpDownKostenKd.ReadOnly = True
        Me.NumericUpDownKostenKd.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenKd.TabIndex = 9
        Me.NumericUpDownKostenKd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenKd
        '
        Me.LabelKostenKd.AutoSize = True
        Me.LabelKostenKd.Location = New System.Drawing.Point(8, 145)
        Me.LabelKostenKd.Name = "LabelKostenKd"
        Me.LabelKostenKd.Size = New System.Drawing.Size(72, 15)
        Me.LabelKostenKd.TabIndex = 8
        Me.LabelKostenKd.Text = "Kellerdecke"
        '
        'NumericUpDownKostenFe
        '
        Me.NumericUpDownKostenFe.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenFe.Location = New System.Drawing.Point(189, 116)
        Me.NumericUpDownKostenFe.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenFe.Name = "NumericUpDownKostenFe"
        Me.NumericUpDownKostenFe.ReadOnly = True
        Me.NumericUpDownKostenFe.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenFe.TabIndex = 7
        Me.NumericUpDownKostenFe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenFe
        '
        Me.LabelKostenFe.AutoSize = True
        Me.LabelKostenFe.Location = New System.Drawing.Point(8, 118)
        Me.LabelKostenFe.Name = "LabelKostenFe"
        Me.LabelKostenFe.Size = New System.Drawing.Size(49, 15)
        Me.LabelKostenFe.TabIndex = 6
        Me.LabelKostenFe.Text = "Fenster"
        '
        'NumericUpDownKostenAw
        '
        Me.NumericUpDownKostenAw.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenAw.Location = New System.Drawing.Point(189, 89)
        Me.NumericUpDownKostenAw.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenAw.Name = "NumericUpDownKostenAw"
        Me.NumericUpDownKostenAw.ReadOnly = True
        Me.NumericUpDownKostenAw.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenAw.TabIndex = 5
        Me.NumericUpDownKostenAw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenAw
        '
        Me.LabelKostenAw.AutoSize = True
        Me.LabelKostenAw.Location = New System.Drawing.Point(8, 91)
        Me.LabelKostenAw.Name = "LabelKostenAw"
        Me.LabelKostenAw.Size = New System.Drawing.Size(73, 15)
        Me.LabelKostenAw.TabIndex = 4
        Me.LabelKostenAw.Text = "Außenwand"
        '
        'NumericUpDownKostenOd
        '
        Me.NumericUpDownKostenOd.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenOd.Location = New System.Drawing.Point(189, 62)
        Me.NumericUpDownKostenOd.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenOd.Name = "NumericUpDownKostenOd"
        Me.NumericUpDownKostenOd.ReadOnly = True
        Me.NumericUpDownKostenOd.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenOd.TabIndex = 3
        Me.NumericUpDownKostenOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenOd
        '
        Me.LabelKostenOd.AutoSize = True
        Me.LabelKostenOd.Location = New System.Drawing.Point(8, 64)
        Me.LabelKostenOd.Name = "LabelKostenOd"
        Me.LabelKostenOd.Size = New System.Drawing.Size(87, 15)
        Me.LabelKostenOd.TabIndex = 2
        Me.LabelKostenOd.Text = "oberste Decke"
        '
        'NumericUpDownKostenDa
        '
        Me.NumericUpDownKostenDa.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownKostenDa.Location = New System.Drawing.Point(189, 35)
        Me.NumericUpDownKostenDa.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownKostenDa.Name = "NumericUpDownKostenDa"
        Me.NumericUpDownKostenDa.ReadOnly = True
        Me.NumericUpDownKostenDa.Size = New System.Drawing.Size(71, 21)
        Me.NumericUpDownKostenDa.TabIndex = 1
        Me.NumericUpDownKostenDa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKostenDa
        '
        Me.LabelKostenDa.AutoSize = True
        Me.LabelKostenDa.Location = New System.Drawing.Point(8, 37)
        Me.LabelKostenDa.Name = "LabelKostenDa"
        Me.LabelKostenDa.Size = New System.Drawing.Size(36, 15)
        Me.LabelKostenDa.TabIndex = 0
        Me.LabelKostenDa.Text = "Dach"
        '
        'PanelBewertungNavigation
        '
        Me.PanelBewertungNavigation.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBewertungNavigation.Controls.Add(Me.RadioButtonBewertungWi)
        Me.PanelBewertungNavigation.Controls.Add(Me.RadioButtonBewertungÖk)
        Me.PanelBewertungNavigation.Controls.Add(Me.RadioButtonBewertungVe)
        Me.PanelBewertungNavigation.Controls.Add(Me.RadioButtonBewertungAn)
        Me.PanelBewertungNavigation.Controls.Add(Me.RadioButtonBewertungGe)
        Me.PanelBewertungNavigation.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBewertungNavigation.Location = New System.Drawing.Point(3, 3)
        Me.PanelBewertungNavigation.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBewertungNavigation.Name = "PanelBewertungNavigation"
        Me.PanelBewertungNavigation.Size = New System.Drawing.Size(933, 60)
        Me.PanelBewertungNavigation.TabIndex = 118
    End Sub

End Class
