Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        CType(Me.NumericUpDownBPNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBPNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKW.SuspendLayout()
        Me.PanelBauteilKWTyp.SuspendLayout()
        CType(Me.PictureBoxBauteilKW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKWFläche.SuspendLayout()
        CType(Me.NumKWFläche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKWUWert.SuspendLayout()
        CType(Me.NumericUpDownKWUWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKWKonstruktion.SuspendLayout()
        Me.PanelBauteilKWTypPanelBauteilKWNachtrag.SuspendLayout()
        CType(Me.NumericUpDownKWNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKWNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKD.SuspendLayout()
        Me.PanelBauteilKDTyp.SuspendLayout()
        CType(Me.PictureBoxBauteilKD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKDFläche.SuspendLayout()
        CType(Me.NumKDFläche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKDUWert.SuspendLayout()
        CType(Me.NumericUpDownKDUWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilKDKonstruktion.SuspendLayout()
        Me.PanelBauteilKDNachtrag.SuspendLayout()
        CType(Me.NumericUpDownKDNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKDNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilAW.SuspendLayout()
        Me.PanelBauteilAWTyp.SuspendLayout()
        CType(Me.PictureBoxBauteilAW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilAWUWert.SuspendLayout()
        CType(Me.NumericUpDownAWUWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilAWFläche.SuspendLayout()
        CType(Me.NumAWFläche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilAWNachtrag.SuspendLayout()
        CType(Me.NumericUpDownAWNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAWNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilAWKonstruktion.SuspendLayout()
        Me.PanelBauteilOGD.SuspendLayout()
        Me.PanelBauteilOGDTyp.SuspendLayout()
        CType(Me.PictureBoxBauteilOGD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilOGDFläche.SuspendLayout()
        CType(Me.NumOGDFläche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilOGDUWert.SuspendLayout()
        CType(Me.NumericUpDownOGDUWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilOGDKonstruktion.SuspendLayout()
        Me.PanelBauteilOGDNachtrag.SuspendLayout()
        CType(Me.NumericUpDownOGDNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownOGDNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilSD.SuspendLayout()
        Me.PanelBauteilSDTyp.SuspendLayout()
        CType(Me.PictureBoxBauteilSD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilSDFläche.SuspendLayout()
        CType(Me.NumSDFläche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilSDUWert.SuspendLayout()
        CType(Me.NumericUpDownSDUWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilSDKonstruktion.SuspendLayout()
        Me.PanelBauteilSDNachtrag.SuspendLayout()
        CType(Me.NumericUpDownSDNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSDNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilFD.SuspendLayout()
        Me.PanelBauteilFlachdachTyp.SuspendLayout()
        CType(Me.PictureBoxBauteilFD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilFlachdachFläche.SuspendLayout()
        CType(Me.NumFDFläche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilFlachdachUWert.SuspendLayout()
        CType(Me.NumericUpDownFDUWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilFlachdachKonstruktion.SuspendLayout()
        Me.PanelBauteilFlachdachNachtrag.SuspendLayout()
        CType(Me.NumericUpDownFDNachtragDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFDNachtragAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBauteilHeadline.SuspendLayout()
        Me.TabPageGebäude.SuspendLayout()
        Me.PanelDach.SuspendLayout()
        CType(Me.NumericUpDownDachTeilbeheizung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDachVollbeheizt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFlachdach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGebäudeDach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDachUnbeheizt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDachTeilbeheizt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrunddaten.SuspendLayout()
        CType(Me.NumGrunddatenRaumhöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGrunddatenWohnfläche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGrunddatenWohneinheit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGrunddatenGeschosse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGrunddatenBaujahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGebäudetyp.SuspendLayout()
        CType(Me.TrackBarGebäudeTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMittelhaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEndhaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFreistehendesHaus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLuftdichheit.SuspendLayout()
        CType(Me.PictureBoxMitDichtheitsprüfung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOhneDichtheitsprüfung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOffensichtlichUndicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGebäudeLuftdichtheit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrundriss.SuspendLayout()
        CType(Me.PictureBoxKompakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxKomplex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGebäudeGrundriss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelKeller.SuspendLayout()
        CType(Me.NumericUpDownKellerTeilbeheizung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxKellerUnbeheizt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxKellerOhne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxKellerVollbeheizt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGebäudeKeller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxKellerTeilbeheizt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageProjekt.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBerechnungsmodus.SuspendLayout()
        Me.PanelProjekt.SuspendLayout()
        Me.PanelEmpfänger.SuspendLayout()
        Me.PanelObjekt.SuspendLayout()
        CType(Me.PictureBoxObjektBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageAnlageMod.SuspendLayout()
        Me.PanelmAnlageExpert.SuspendLayout()
        Me.PanelmAnlageErgebnis.SuspendLayout()
        Me.PanelWwContainer.SuspendLayout()
        Me.PanelmWasserÜbergabe.SuspendLayout()
        Me.PanelmWasserSpeicherung.SuspendLayout()
        Me.PanelmWasserVerteilung.SuspendLayout()
        CType(Me.NumModWWVerteilungJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelmWasserErzeuger.SuspendLayout()
        CType(Me.NumModWWErzeugerJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHzgContainer.SuspendLayout()
        Me.PanelmHeizungSpeicherung.SuspendLayout()
        CType(Me.NumModHzgSpeicherungJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelmHeizungÜbergabe.SuspendLayout()
        Me.PanelmHeizungVerteilung.SuspendLayout()
        CType(Me.NumModHzgVerteilungJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelmHeizungErzeuger.SuspendLayout()
        CType(Me.NumModHzgErzeugerJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageBewertung.SuspendLayout()
        Me.PanelBewertungSkalenSingle.SuspendLayout()
        Me.PanelSkalaContainer.SuspendLayout()
        CType(Me.PictureBoxSkalaSingleLiterHaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleKennzahlWw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleKennzahlHzg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleCo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleQp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleQh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleegHzg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleegWw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaSingleQe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBewertungÖkologie.SuspendLayout()
        Me.PanelÖkologieContainer.SuspendLayout()
        CType(Me.PictureBoxSkalaQp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaCo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBewertungAnlage.SuspendLayout()
        Me.PanelAnlageContainer.SuspendLayout()
        CType(Me.PictureBoxSkalaKennzahlHzg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaKennzahlWw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaegHzg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaegWw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBewertungGebäudehülle.SuspendLayout()
        Me.PanelGebäudehülleContainer.SuspendLayout()
        CType(Me.PictureBoxSkalaQh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBewertungVerbrauch.SuspendLayout()
        Me.PanelVerbrauchContainer.SuspendLayout()
        CType(Me.PictureBoxSkalaHeizkosten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaLiterHaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSkalaQe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBewertungWirtschaft.SuspendLayout()
        Me.PanelWirtschaftContainer.SuspendLayout()
        Me.PanelErgebnis3.SuspendLayout()
        Me.PanelDaten1.SuspendLayout()
        Me.PanelErgebnis2.SuspendLayout()
        Me.PanelErgebnis1.SuspendLayout()
        Me.PanelKapital2.SuspendLayout()
        Me.PanelKapital1.SuspendLayout()
        CType(Me.NumericUpDownKapitalZins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelKosten2.SuspendLayout()
        Me.PanelErgebnis4.SuspendLayout()
        Me.PanelKosten1.SuspendLayout()
        CType(Me.NumericUpDownKostenWw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenHzg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenLu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenBp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenKw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenFe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenAw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKostenDa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBewertungNavigation.SuspendLayout()
        Me.TabPageBerichte.SuspendLayout()
        CType(Me.PictureBoxDetailberichtmod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEigenerBericht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBeratungsbericht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDetailbericht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMenüTitel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDatei, Me.MenuItemEinstellung, Me.MenuItemInfo})
        '
        'MenuItemDatei
        '
        Me.MenuItemDatei.Index = 0
        Me.MenuItemDatei.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemNeu, Me.MenuItemÖffnen, Me.MenuItem5, Me.MenuItemSpeichern, Me.MenuItemSpeicherunter, Me.MenuItem4, Me.MenuItemImport, Me.MenuItem7, Me.MenuItemBeenden})
        Me.MenuItemDatei.Text = "Datei"
        '
        'MenuItemNeu
        '
        Me.MenuItemNeu.Index = 0
        Me.MenuItemNeu.Text = "Neues Projekt"
        '
        'MenuItemÖffnen
        '
        Me.MenuItemÖffnen.Index = 1
        Me.MenuItemÖffnen.Text = "Projekt öffnen"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'MenuItemSpeichern
        '
        Me.MenuItemSpeichern.Index = 3
        Me.MenuItemSpeichern.Text = "Speichern"
        '
        'MenuItemSpeicherunter
        '
        Me.MenuItemSpeicherunter.Index = 4
        Me.MenuItemSpeicherunter.Text = "Speichern unter"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "-"
        '
        'MenuItemImport
        '
        Me.MenuItemImport.Index = 6
        Me.MenuItemImport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemImporttool_Info, Me.MenuItem10, Me.MenuItemImporttool_Start})
        Me.MenuItemImport.Text = "Import-Tool"
        '
        'MenuItemImporttool_Info
        '
        Me.MenuItemImporttool_Info.Index = 0
        Me.MenuItemImporttool_Info.Text = "Info"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "-"
        '
        'MenuItemImporttool_Start
        '
        Me.MenuItemImporttool_Start.Index = 2
        Me.MenuItemImporttool_Start.Text = "Start"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 7
        Me.MenuItem7.Text = "-"
        '
        'MenuItemBeenden
        '
        Me.MenuItemBeenden.Index = 8
        Me.MenuItemBeenden.Text = "Beenden"
        '
        'MenuItemEinstellung
        '
        Me.MenuItemEinstellung.Index = 1
        Me.MenuItemEinstellung.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemNutzerdaten, Me.MenuItem16, Me.MenuItemEnergiekosten})
        Me.MenuItemEinstellung.Text = "Einstellungen"
        '
        'MenuItemNutzerdaten
        '
        Me.MenuItemNutzerdaten.Index = 0
        Me.MenuItemNutzerdaten.Text = "Nutzerdaten"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "-"
        '
        'MenuItemEnergiekosten
        '
        Me.MenuItemEnergiekosten.Index = 2
        Me.MenuItemEnergiekosten.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemKostenAktuell, Me.MenuItemKostenStandard})
        Me.MenuItemEnergiekosten.Text = "Brennstoffe"
        '
        'MenuItemKostenAktuell
        '
        Me.MenuItemKostenAktuell.Index = 0
        Me.MenuItemKostenAktuell.Text = "für aktuelles Projekt"
        '
        'MenuItemKostenStandard
        '
        Me.MenuItemKostenStandard.Index = 1
        Me.MenuItemKostenStandard.Text = "Programmstandard"
        '
        'MenuItemInfo
        '
        Me.MenuItemInfo.Index = 2
        Me.MenuItemInfo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem20, Me.MenuItemAktivierung, Me.MenuItem22, Me.MenuItemZurHomepage, Me.MenuItem2, Me.MenuItemÜberEnergieprofil})
        Me.MenuItemInfo.Text = "Info"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemHandbuch, Me.MenuItemErfassungsbogen, Me.MenuItem1, Me.MenuItemWasIstNeu})
        Me.MenuItem6.Text = "Dokumente"
        '
        'MenuItemHandbuch
        '
        Me.MenuItemHandbuch.Index = 0
        Me.MenuItemHandbuch.Text = "Handbuch"
        '
        'MenuItemErfassungsbogen
        '
        Me.MenuItemErfassungsbogen.Index = 1
        Me.MenuItemErfassungsbogen.Text = "Erfassungsbogen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'MenuItemWasIstNeu
        '
        Me.MenuItemWasIstNeu.Index = 3
        Me.MenuItemWasIstNeu.Text = "Was ist neu"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "-"
        '
        'MenuItemAktivierung
        '
        Me.MenuItemAktivierung.Index = 2
        Me.MenuItemAktivierung.Text = "Aktivierung ..."
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 3
        Me.MenuItem22.Text = "-"
        '
        'MenuItemZurHomepage
        '
        Me.MenuItemZurHomepage.Index = 4
        Me.MenuItemZurHomepage.Text = "zur Homepage"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'MenuItemÜberEnergieprofil
        '
        Me.MenuItemÜberEnergieprofil.Index = 6
        Me.MenuItemÜberEnergieprofil.Text = "über Energieprofil ..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabPageBauteilMod
        '
        Me.TabPageBauteilMod.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmdicht)
        Me.TabPageBauteilMod.Controls.Add(Me.PanelBauteilmExpert)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmfe)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmbp)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmkw)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmkd)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmaw)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmod)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmsd)
        Me.TabPageBauteilMod.Controls.Add(Me.Panelmfd)
        Me.TabPageBauteilMod.Controls.Add(Me.PanelmBauteilHeadline)
        Me.TabPageBauteilMod.Location = New System.Drawing.Point(4, 35)
        Me.TabPageBauteilMod.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageBauteilMod.Name = "TabPageBauteilMod"
        Me.TabPageBauteilMod.Size = New System.Drawing.Size(956, 563)
        Me.TabPageBauteilMod.TabIndex = 4
        Me.TabPageBauteilMod.Text = "Bauteil-M"
        '
        'Panelmdicht
        '
        Me.Panelmdicht.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmdicht.Controls.Add(Me.Panelmdichtr)
        Me.Panelmdicht.Controls.Add(Me.Panelmdichtl)
        Me.Panelmdicht.Controls.Add(Me.Panelmdicht1)
        Me.Panelmdicht.Controls.Add(Me.Panelmdicht3)
        Me.Panelmdicht.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmdicht.Location = New System.Drawing.Point(0, 411)
        Me.Panelmdicht.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmdicht.Name = "Panelmdicht"
        Me.Panelmdicht.Size = New System.Drawing.Size(956, 46)
        Me.Panelmdicht.TabIndex = 87
        '
        'Panelmdichtr
        '
        Me.Panelmdichtr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmdichtr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmdichtr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmdichtr.Name = "Panelmdichtr"
        Me.Panelmdichtr.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmdichtr.TabIndex = 108
        '
        'Panelmdichtl
        '
        Me.Panelmdichtl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmdichtl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmdichtl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmdichtl.Name = "Panelmdichtl"
        Me.Panelmdichtl.Size = New System.Drawing.Size(18, 46)
        Me.Panelmdichtl.TabIndex = 107
        '
        'Panelmdicht1
        '
        Me.Panelmdicht1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmdicht1.Controls.Add(Me.PictureBoxmdicht)
        Me.Panelmdicht1.Controls.Add(Me.Labelmdicht1)
        Me.Panelmdicht1.Location = New System.Drawing.Point(18, 0)
        Me.Panelmdicht1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmdicht1.Name = "Panelmdicht1"
        Me.Panelmdicht1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmdicht1.TabIndex = 103
        '
        'PictureBoxmdicht
        '
        Me.PictureBoxmdicht.Image = CType(resources.GetObject("PictureBoxmdicht.Image"), System.Drawing.Image)
        Me.PictureBoxmdicht.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmdicht.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmdicht.Name = "PictureBoxmdicht"
        Me.PictureBoxmdicht.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmdicht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmdicht.TabIndex = 53
        Me.PictureBoxmdicht.TabStop = False
        '
        'Labelmdicht1
        '
        Me.Labelmdicht1.AutoSize = True
        Me.Labelmdicht1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmdicht1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmdicht1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmdicht1.Name = "Labelmdicht1"
        Me.Labelmdicht1.Size = New System.Drawing.Size(66, 14)
        Me.Labelmdicht1.TabIndex = 146
        Me.Labelmdicht1.Text = "Luftdichtheit"
        '
        'Panelmdicht3
        '
        Me.Panelmdicht3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmdicht3.Controls.Add(Me.RadioButtonmdicht3)
        Me.Panelmdicht3.Controls.Add(Me.RadioButtonmdicht2)
        Me.Panelmdicht3.Controls.Add(Me.RadioButtonmdicht1)
        Me.Panelmdicht3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmdicht3.Location = New System.Drawing.Point(164, 0)
        Me.Panelmdicht3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmdicht3.Name = "Panelmdicht3"
        Me.Panelmdicht3.Size = New System.Drawing.Size(770, 45)
        Me.Panelmdicht3.TabIndex = 105
        '
        'RadioButtonmdicht3
        '
        Me.RadioButtonmdicht3.AutoSize = True
        Me.RadioButtonmdicht3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButtonmdicht3.Location = New System.Drawing.Point(472, 13)
        Me.RadioButtonmdicht3.Name = "RadioButtonmdicht3"
        Me.RadioButtonmdicht3.Size = New System.Drawing.Size(283, 20)
        Me.RadioButtonmdicht3.TabIndex = 18
        Me.RadioButtonmdicht3.TabStop = True
        Me.RadioButtonmdicht3.Text = "Dichtheit mit Prüfung (Blower-Door) herstellen"
        Me.RadioButtonmdicht3.UseVisualStyleBackColor = True
        '
        'RadioButtonmdicht2
        '
        Me.RadioButtonmdicht2.AutoSize = True
        Me.RadioButtonmdicht2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButtonmdicht2.Location = New System.Drawing.Point(189, 13)
        Me.RadioButtonmdicht2.Name = "RadioButtonmdicht2"
        Me.RadioButtonmdicht2.Size = New System.Drawing.Size(259, 20)
        Me.RadioButtonmdicht2.TabIndex = 17
        Me.RadioButtonmdicht2.TabStop = True
        Me.RadioButtonmdicht2.Text = "offensichtliche Undichtigkeiten beseitigen"
        Me.RadioButtonmdicht2.UseVisualStyleBackColor = True
        '
        'RadioButtonmdicht1
        '
        Me.RadioButtonmdicht1.AutoSize = True
        Me.RadioButtonmdicht1.Checked = True
        Me.RadioButtonmdicht1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButtonmdicht1.Location = New System.Drawing.Point(18, 13)
        Me.RadioButtonmdicht1.Name = "RadioButtonmdicht1"
        Me.RadioButtonmdicht1.Size = New System.Drawing.Size(148, 20)
        Me.RadioButtonmdicht1.TabIndex = 16
        Me.RadioButtonmdicht1.TabStop = True
        Me.RadioButtonmdicht1.Text = "ohne Modernisierung"
        Me.RadioButtonmdicht1.UseVisualStyleBackColor = True
        '
        'PanelBauteilmExpert
        '
        Me.PanelBauteilmExpert.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PanelBauteilmExpert.Controls.Add(Me.PanelBauteilmErgebnis)
        Me.PanelBauteilmExpert.Controls.Add(Me.ButtonDruckenmErgebnis)
        Me.PanelBauteilmExpert.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBauteilmExpert.Location = New System.Drawing.Point(0, 473)
        Me.PanelBauteilmExpert.Name = "PanelBauteilmExpert"
        Me.PanelBauteilmExpert.Size = New System.Drawing.Size(956, 90)
        Me.PanelBauteilmExpert.TabIndex = 86
        '
        'PanelBauteilmErgebnis
        '
        Me.PanelBauteilmErgebnis.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBauteilmErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelBauteilmErgebnis.Controls.Add(Me.LabelBauteiliQh)
        Me.PanelBauteilmErgebnis.Controls.Add(Me.LabelBauteilmVer)
        Me.PanelBauteilmErgebnis.Controls.Add(Me.LabelBauteiliQhWert)
        Me.PanelBauteilmErgebnis.Controls.Add(Me.LabelBauteilmQhWert)
        Me.PanelBauteilmErgebnis.Controls.Add(Me.LabelBauteilmQh)
        Me.PanelBauteilmErgebnis.Controls.Add(Me.LabelBauteilmVerWert)
        Me.PanelBauteilmErgebnis.Location = New System.Drawing.Point(698, 10)
        Me.PanelBauteilmErgebnis.Name = "PanelBauteilmErgebnis"
        Me.PanelBauteilmErgebnis.Size = New System.Drawing.Size(235, 72)
        Me.PanelBauteilmErgebnis.TabIndex = 41
        '
        'LabelBauteiliQh
        '
        Me.LabelBauteiliQh.AutoSize = True
        Me.LabelBauteiliQh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBauteiliQh.ForeColor = System.Drawing.Color.DimGray
        Me.LabelBauteiliQh.Location = New System.Drawing.Point(3, 18)
        Me.LabelBauteiliQh.Name = "LabelBauteiliQh"
        Me.LabelBauteiliQh.Size = New System.Drawing.Size(127, 15)
        Me.LabelBauteiliQh.TabIndex = 32
        Me.LabelBauteiliQh.Text = "Heizwärmebedarf - Ist"
        '
        'LabelBauteilmVer
        '
        Me.LabelBauteilmVer.AutoSize = True
        Me.LabelBauteilmVer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBauteilmVer.ForeColor = System.Drawing.Color.DimGray
        Me.LabelBauteilmVer.Location = New System.Drawing.Point(3, 34)
        Me.LabelBauteilmVer.Name = "LabelBauteilmVer"
        Me.LabelBauteilmVer.Size = New System.Drawing.Size(77, 15)
        Me.LabelBauteilmVer.TabIndex = 24
        Me.LabelBauteilmVer.Text = "Veränderung"
        '
        'LabelBauteiliQhWert
        '
        Me.LabelBauteiliQhWert.AutoSize = True
        Me.LabelBauteiliQhWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBauteiliQhWert.ForeColor = System.Drawing.Color.DimGray
        Me.LabelBauteiliQhWert.Location = New System.Drawing.Point(144, 18)
        Me.LabelBauteiliQhWert.Name = "LabelBauteiliQhWert"
        Me.LabelBauteiliQhWert.Size = New System.Drawing.Size(44, 15)
        Me.LabelBauteiliQhWert.TabIndex = 37
        Me.LabelBauteiliQhWert.Text = "Menge"
        '
        'LabelBauteilmQhWert
        '
        Me.LabelBauteilmQhWert.AutoSize = True
        Me.LabelBauteilmQhWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBauteilmQhWert.ForeColor = System.Drawing.Color.DimGray
        Me.LabelBauteilmQhWert.Location = New System.Drawing.Point(144, 2)
        Me.LabelBauteilmQhWert.Name = "LabelBauteilmQhWert"
        Me.LabelBauteilmQhWert.Size = New System.Drawing.Size(44, 15)
        Me.LabelBauteilmQhWert.TabIndex = 35
        Me.LabelBauteilmQhWert.Text = "Menge"
        '
        'LabelBauteilmQh
        '
        Me.LabelBauteilmQh.AutoSize = True
        Me.LabelBauteilmQh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBauteilmQh.ForeColor = System.Drawing.Color.DimGray
        Me.LabelBauteilmQh.Location = New System.Drawing.Point(3, 2)
        Me.LabelBauteilmQh.Name = "LabelBauteilmQh"
        Me.LabelBauteilmQh.Size = New System.Drawing.Size(137, 15)
        Me.LabelBauteilmQh.TabIndex = 34
        Me.LabelBauteilmQh.Text = "Heizwärmebedarf - Neu"
        '
        'LabelBauteilmVerWert
        '
        Me.LabelBauteilmVerWert.AutoSize = True
        Me.LabelBauteilmVerWert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBauteilmVerWert.ForeColor = System.Drawing.Color.DimGray
        Me.LabelBauteilmVerWert.Location = New System.Drawing.Point(144, 34)
        Me.LabelBauteilmVerWert.Name = "LabelBauteilmVerWert"
        Me.LabelBauteilmVerWert.Size = New System.Drawing.Size(58, 15)
        Me.LabelBauteilmVerWert.TabIndex = 27
        Me.LabelBauteilmVerWert.Text = "Zahl in %"
        '
        'ButtonDruckenmErgebnis
        '
        Me.ButtonDruckenmErgebnis.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonDruckenmErgebnis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonDruckenmErgebnis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDruckenmErgebnis.Location = New System.Drawing.Point(559, 10)
        Me.ButtonDruckenmErgebnis.Name = "ButtonDruckenmErgebnis"
        Me.ButtonDruckenmErgebnis.Size = New System.Drawing.Size(122, 29)
        Me.ButtonDruckenmErgebnis.TabIndex = 20
        Me.ButtonDruckenmErgebnis.Text = "Detailergebnisse"
        Me.ButtonDruckenmErgebnis.UseVisualStyleBackColor = False
        '
        'Panelmfe
        '
        Me.Panelmfe.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmfe.Controls.Add(Me.Panelmfe5)
        Me.Panelmfe.Controls.Add(Me.Panelmfer)
        Me.Panelmfe.Controls.Add(Me.Panelmfel)
        Me.Panelmfe.Controls.Add(Me.Panelmfe1)
        Me.Panelmfe.Controls.Add(Me.Panelmfe2)
        Me.Panelmfe.Controls.Add(Me.Panelmfe4)
        Me.Panelmfe.Controls.Add(Me.Panelmfe3)
        Me.Panelmfe.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmfe.Location = New System.Drawing.Point(0, 365)
        Me.Panelmfe.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmfe.Name = "Panelmfe"
        Me.Panelmfe.Size = New System.Drawing.Size(956, 46)
        Me.Panelmfe.TabIndex = 85
        '
        'Panelmfe5
        '
        Me.Panelmfe5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfe5.Controls.Add(Me.Labelmfe5)
        Me.Panelmfe5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmfe5.Location = New System.Drawing.Point(704, 0)
        Me.Panelmfe5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmfe5.Name = "Panelmfe5"
        Me.Panelmfe5.Size = New System.Drawing.Size(230, 45)
        Me.Panelmfe5.TabIndex = 109
        '
        'Labelmfe5
        '
        Me.Labelmfe5.AutoSize = True
        Me.Labelmfe5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmfe5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmfe5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmfe5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmfe5.Name = "Labelmfe5"
        Me.Labelmfe5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmfe5.TabIndex = 111
        Me.Labelmfe5.Text = "W/m²K"
        '
        'Panelmfer
        '
        Me.Panelmfer.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfer.Location = New System.Drawing.Point(934, 0)
        Me.Panelmfer.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmfer.Name = "Panelmfer"
        Me.Panelmfer.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmfer.TabIndex = 108
        '
        'Panelmfel
        '
        Me.Panelmfel.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfel.Location = New System.Drawing.Point(0, 0)
        Me.Panelmfel.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmfel.Name = "Panelmfel"
        Me.Panelmfel.Size = New System.Drawing.Size(18, 46)
        Me.Panelmfel.TabIndex = 107
        '
        'Panelmfe1
        '
        Me.Panelmfe1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfe1.Controls.Add(Me.PictureBoxmfe)
        Me.Panelmfe1.Controls.Add(Me.Labelmfe1)
        Me.Panelmfe1.Location = New System.Drawing.Point(18, 0)
        Me.Panelmfe1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmfe1.Name = "Panelmfe1"
        Me.Panelmfe1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmfe1.TabIndex = 103
        '
        'PictureBoxmfe
        '
        Me.PictureBoxmfe.Image = My.Resources.Resources.fe
        Me.PictureBoxmfe.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmfe.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmfe.Name = "PictureBoxmfe"
        Me.PictureBoxmfe.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmfe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmfe.TabIndex = 53
        Me.PictureBoxmfe.TabStop = False
        '
        'Labelmfe1
        '
        Me.Labelmfe1.AutoSize = True
        Me.Labelmfe1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmfe1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmfe1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmfe1.Name = "Labelmfe1"
        Me.Labelmfe1.Size = New System.Drawing.Size(44, 14)
        Me.Labelmfe1.TabIndex = 146
        Me.Labelmfe1.Text = "Fenster"
        '
        'Panelmfe2
        '
        Me.Panelmfe2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfe2.Controls.Add(Me.Labelmfe2)
        Me.Panelmfe2.Location = New System.Drawing.Point(164, 0)
        Me.Panelmfe2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmfe2.Name = "Panelmfe2"
        Me.Panelmfe2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmfe2.TabIndex = 104
        '
        'Labelmfe2
        '
        Me.Labelmfe2.AutoSize = True
        Me.Labelmfe2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmfe2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmfe2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmfe2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmfe2.Name = "Labelmfe2"
        Me.Labelmfe2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmfe2.TabIndex = 147
        Me.Labelmfe2.Text = "W/m²K"
        '
        'Panelmfe4
        '
        Me.Panelmfe4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfe4.Controls.Add(Me.Labelmfe4)
        Me.Panelmfe4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmfe4.Location = New System.Drawing.Point(593, 0)
        Me.Panelmfe4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmfe4.Name = "Panelmfe4"
        Me.Panelmfe4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmfe4.TabIndex = 106
        '
        'Labelmfe4
        '
        Me.Labelmfe4.AutoSize = True
        Me.Labelmfe4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmfe4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmfe4.Location = New System.Drawing.Point(18, 15)
        Me.Labelmfe4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmfe4.Name = "Labelmfe4"
        Me.Labelmfe4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmfe4.TabIndex = 150
        Me.Labelmfe4.Text = "W/m²K"
        '
        'Panelmfe3
        '
        Me.Panelmfe3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmfe3.Controls.Add(Me.ComboBoxmfe)
        Me.Panelmfe3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmfe3.Location = New System.Drawing.Point(275, 0)
        Me.Panelmfe3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmfe3.Name = "Panelmfe3"
        Me.Panelmfe3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmfe3.TabIndex = 105
        '
        'ComboBoxmfe
        '
        Me.ComboBoxmfe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmfe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmfe.FormattingEnabled = True
        Me.ComboBoxmfe.Items.AddRange(New Object() {"ohne Modernisierung", "Fenster mit Uw = 1,3 W/m²K", "Fenster mit Uw = 1,2 W/m²K", "Fenster mit Uw = 1,1 W/m²K", "Fenster mit Uw = 1,0 W/m²K", "Fenster mit Uw = 0,9 W/m²K", "Fenster mit Uw = 0,8 W/m²K", "Fenster mit Uw = 0,7 W/m²K"})
        Me.ComboBoxmfe.Location = New System.Drawing.Point(20, 12)
        Me.ComboBoxmfe.Name = "ComboBoxmfe"
        Me.ComboBoxmfe.Size = New System.Drawing.Size(274, 23)
        Me.ComboBoxmfe.TabIndex = 15
        '
        'Panelmbp
        '
        Me.Panelmbp.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmbp.Controls.Add(Me.Panelmbp5)
        Me.Panelmbp.Controls.Add(Me.Panelmbpr)
        Me.Panelmbp.Controls.Add(Me.Panelmbpl)
        Me.Panelmbp.Controls.Add(Me.Panelmbp1)
        Me.Panelmbp.Controls.Add(Me.Panelmbp2)
        Me.Panelmbp.Controls.Add(Me.Panelmbp4)
        Me.Panelmbp.Controls.Add(Me.Panelmbp3)
        Me.Panelmbp.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmbp.Location = New System.Drawing.Point(0, 319)
        Me.Panelmbp.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmbp.Name = "Panelmbp"
        Me.Panelmbp.Size = New System.Drawing.Size(956, 46)
        Me.Panelmbp.TabIndex = 84
        '
        'Panelmbp5
        '
        Me.Panelmbp5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbp5.Controls.Add(Me.Labelmbp5)
        Me.Panelmbp5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmbp5.Location = New System.Drawing.Point(704, 0)
        Me.Panelmbp5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmbp5.Name = "Panelmbp5"
        Me.Panelmbp5.Size = New System.Drawing.Size(230, 45)
        Me.Panelmbp5.TabIndex = 105
        '
        'Labelmbp5
        '
        Me.Labelmbp5.AutoSize = True
        Me.Labelmbp5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmbp5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmbp5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmbp5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmbp5.Name = "Labelmbp5"
        Me.Labelmbp5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmbp5.TabIndex = 111
        Me.Labelmbp5.Text = "W/m²K"
        '
        'Panelmbpr
        '
        Me.Panelmbpr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbpr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmbpr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmbpr.Name = "Panelmbpr"
        Me.Panelmbpr.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmbpr.TabIndex = 104
        '
        'Panelmbpl
        '
        Me.Panelmbpl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbpl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmbpl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmbpl.Name = "Panelmbpl"
        Me.Panelmbpl.Size = New System.Drawing.Size(18, 46)
        Me.Panelmbpl.TabIndex = 103
        '
        'Panelmbp1
        '
        Me.Panelmbp1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbp1.Controls.Add(Me.PictureBoxmbp)
        Me.Panelmbp1.Controls.Add(Me.Labelmbp1)
        Me.Panelmbp1.Location = New System.Drawing.Point(18, 0)
        Me.Panelmbp1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmbp1.Name = "Panelmbp1"
        Me.Panelmbp1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmbp1.TabIndex = 98
        '
        'PictureBoxmbp
        '
        Me.PictureBoxmbp.Image = My.Resources.Resources.bp
        Me.PictureBoxmbp.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmbp.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmbp.Name = "PictureBoxmbp"
        Me.PictureBoxmbp.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmbp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmbp.TabIndex = 53
        Me.PictureBoxmbp.TabStop = False
        '
        'Labelmbp1
        '
        Me.Labelmbp1.AutoSize = True
        Me.Labelmbp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmbp1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmbp1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmbp1.Name = "Labelmbp1"
        Me.Labelmbp1.Size = New System.Drawing.Size(64, 14)
        Me.Labelmbp1.TabIndex = 140
        Me.Labelmbp1.Text = "Bodenplatte"
        '
        'Panelmbp2
        '
        Me.Panelmbp2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbp2.Controls.Add(Me.Labelmbp2)
        Me.Panelmbp2.Location = New System.Drawing.Point(164, 0)
        Me.Panelmbp2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmbp2.Name = "Panelmbp2"
        Me.Panelmbp2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmbp2.TabIndex = 99
        '
        'Labelmbp2
        '
        Me.Labelmbp2.AutoSize = True
        Me.Labelmbp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmbp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmbp2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmbp2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmbp2.Name = "Labelmbp2"
        Me.Labelmbp2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmbp2.TabIndex = 141
        Me.Labelmbp2.Text = "W/m²K"
        '
        'Panelmbp4
        '
        Me.Panelmbp4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbp4.Controls.Add(Me.Labelmbp4)
        Me.Panelmbp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmbp4.Location = New System.Drawing.Point(593, 0)
        Me.Panelmbp4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmbp4.Name = "Panelmbp4"
        Me.Panelmbp4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmbp4.TabIndex = 102
        '
        'Labelmbp4
        '
        Me.Labelmbp4.AutoSize = True
        Me.Labelmbp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmbp4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmbp4.Location = New System.Drawing.Point(18, 14)
        Me.Labelmbp4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmbp4.Name = "Labelmbp4"
        Me.Labelmbp4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmbp4.TabIndex = 147
        Me.Labelmbp4.Text = "W/m²K"
        '
        'Panelmbp3
        '
        Me.Panelmbp3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmbp3.Controls.Add(Me.ComboBoxmbp)
        Me.Panelmbp3.Controls.Add(Me.Labelmbp31)
        Me.Panelmbp3.Controls.Add(Me.NumericUpDownmbp)
        Me.Panelmbp3.Controls.Add(Me.Labelmbp32)
        Me.Panelmbp3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmbp3.Location = New System.Drawing.Point(275, 0)
        Me.Panelmbp3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmbp3.Name = "Panelmbp3"
        Me.Panelmbp3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmbp3.TabIndex = 101
        '
        'ComboBoxmbp
        '
        Me.ComboBoxmbp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmbp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmbp.FormattingEnabled = True
        Me.ComboBoxmbp.Items.AddRange(New Object() {"025", "028", "030", "032", "035", "040"})
        Me.ComboBoxmbp.Location = New System.Drawing.Point(224, 11)
        Me.ComboBoxmbp.Name = "ComboBoxmbp"
        Me.ComboBoxmbp.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxmbp.TabIndex = 14
        '
        'Labelmbp31
        '
        Me.Labelmbp31.AutoSize = True
        Me.Labelmbp31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmbp31.Location = New System.Drawing.Point(16, 15)
        Me.Labelmbp31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmbp31.Name = "Labelmbp31"
        Me.Labelmbp31.Size = New System.Drawing.Size(24, 15)
        Me.Labelmbp31.TabIndex = 142
        Me.Labelmbp31.Text = "mit"
        '
        'NumericUpDownmbp
        '
        Me.NumericUpDownmbp.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownmbp.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownmbp.Name = "NumericUpDownmbp"
        Me.NumericUpDownmbp.ReadOnly = True
        Me.NumericUpDownmbp.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownmbp.TabIndex = 13
        Me.NumericUpDownmbp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelmbp32
        '
        Me.Labelmbp32.AutoSize = True
        Me.Labelmbp32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmbp32.Location = New System.Drawing.Point(91, 14)
        Me.Labelmbp32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmbp32.Name = "Labelmbp32"
        Me.Labelmbp32.Size = New System.Drawing.Size(122, 15)
        Me.Labelmbp32.TabIndex = 143
        Me.Labelmbp32.Text = "cm                    mit WL"
        '
        'Panelmkw
        '
        Me.Panelmkw.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmkw.Controls.Add(Me.Panelmkw5)
        Me.Panelmkw.Controls.Add(Me.Panelmkwr)
        Me.Panelmkw.Controls.Add(Me.Panelmkwl)
        Me.Panelmkw.Controls.Add(Me.Panelmkw1)
        Me.Panelmkw.Controls.Add(Me.Panelmkw2)
        Me.Panelmkw.Controls.Add(Me.Panelmkw4)
        Me.Panelmkw.Controls.Add(Me.Panelmkw3)
        Me.Panelmkw.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmkw.Location = New System.Drawing.Point(0, 273)
        Me.Panelmkw.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkw.Name = "Panelmkw"
        Me.Panelmkw.Size = New System.Drawing.Size(956, 46)
        Me.Panelmkw.TabIndex = 83
        '
        'Panelmkw5
        '
        Me.Panelmkw5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkw5.Controls.Add(Me.Labelmkw5)
        Me.Panelmkw5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmkw5.Location = New System.Drawing.Point(704, 0)
        Me.Panelmkw5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkw5.Name = "Panelmkw5"
        Me.Panelmkw5.Size = New System.Drawing.Size(230, 45)
    End Sub

End Class
