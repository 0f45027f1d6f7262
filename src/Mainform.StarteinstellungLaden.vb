' Fills the main form from the startup configuration object myStartkonfig, copying one stored
' value into each control in tab order: project and recipient data, basic data, building typology,
' the envelope elements, heating and hot water, the modernization variants and the cost figures.
' Combo boxes receive stored indexes, while numeric fields, track bars and check boxes receive
' stored values, and a few text boxes receive stored strings. Energy prices are not read from
' myStartkonfig: the defaults inside My.Settings are copied into their p-prefixed counterparts,
' and the consumption differences go from the configuration into My.Settings. Finally it shows the
' first tab, focuses the project name and sets strFileName.
Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

  '*********************************
  'Start
  '*********************************
  Private Sub Start_Einstellung_laden()
    ' Set before any control is touched, because each assignment below raises that control's
    ' change event (ValueChanged, SelectedIndexChanged, CheckedChanged or TextChanged), and any
    ' handler reacting to it then already sees the current mode.
    Me.Berechnungsmodus = myStartkonfig.Version
    '  1. Gebäudedaten
    Me.TextBoxProjektName.Text = myStartkonfig.Projektname
    Me.TextBoxProjektVariante.Text = myStartkonfig.Projektvariante
    Me.DateTimePickerEstellt.Value = myStartkonfig.Erstelldatum
    ' CType only casts here. If Projektbild holds something other than an Image this throws
    ' InvalidCastException, while Nothing leaves the picture box empty.
    Me.PictureBoxObjektBild.Image = CType(myStartkonfig.Projektbild, System.Drawing.Image)
    Me.TextBoxObjektStrasse.Text = myStartkonfig.Objektstrasse
    Me.TextBoxObjektOrt.Text = myStartkonfig.Objektort
    ' SelectedIndex accepts -1 (no selection) up to Items.Count - 1. Any other stored index throws
    ' ArgumentOutOfRangeException and stops the load midway, leaving every later control at its
    ' previous value. The same rule holds for each SelectedIndex assignment below.
    Me.ComboBoxEmpfängerAnrede.SelectedIndex = myStartkonfig.Empfängeranrede
    Me.TextBoxEmpfängerName.Text = myStartkonfig.Empfängername
    Me.TextBoxEmpfängerStrasse.Text = myStartkonfig.Empfängerstrasse
    Me.TextBoxEmpfängerOrt.Text = myStartkonfig.Empfängerort
    Me.TextBoxEmpfängerTelefon.Text = myStartkonfig.Empfängertelefon
    '  2. Grunddaten
    Me.LabelProjektbezeichnung.Text = Me.TextBoxProjektName.Text
    ' The labels copy the text boxes filled a few lines above, so these lines must stay after the
    ' project name and variant are set. The copy is one-off: later edits to the text boxes do not
    ' reach the labels through this method.
    Me.LabelVariante.Text = Me.TextBoxProjektVariante.Text
    ' NumericUpDown.Value is Decimal and must lie between the control's Minimum and Maximum. For
    ' example, if Minimum were 1900, a stored year of 1850 would throw
    ' ArgumentOutOfRangeException. This applies to every NumericUpDown.Value assignment in this
    ' method.
    Me.NumGrunddatenBaujahr.Value = myStartkonfig.Baujahr
    Me.NumGrunddatenGeschosse.Value = myStartkonfig.Geschosse
    Me.NumGrunddatenWohneinheit.Value = myStartkonfig.Wohneinheit
    Me.NumGrunddatenWohnfläche.Value = myStartkonfig.Wohnfläche
    Me.NumGrunddatenRaumhöhe.Value = myStartkonfig.Raumhöhe
    '  3. Gebäudetypologie
    Me.TrackBarGebäudeLuftdichtheit.Value = myStartkonfig.Luftdichheit
    ' TrackBar.Value follows the same rule: it must lie within Minimum to Maximum, otherwise
    ' ArgumentOutOfRangeException is thrown.
    Me.TrackBarGebäudeTyp.Value = myStartkonfig.Gebäudetyp
    Me.TrackBarGebäudeGrundriss.Value = myStartkonfig.Grundriss
    Me.TrackBarGebäudeDach.Value = myStartkonfig.Dach
    Me.NumericUpDownDachTeilbeheizung.Value = myStartkonfig.Dachteilbeheizung
    Me.CheckBoxGebäudeGauben.Checked = myStartkonfig.Gaube
    Me.TrackBarGebäudeKeller.Value = myStartkonfig.Keller
    Me.NumericUpDownKellerTeilbeheizung.Value = myStartkonfig.Kellerteilbeheizung
    '  4. Gebäudehülle
    '      Flachdach
    Me.NumFDFläche.Value = myStartkonfig.Flachdachfläche
    ' Each envelope element follows the same order: area, construction index, U-value typology
    ' index, U-value, then retrofit insulation thickness and its share. Windows drop the typology
    ' and insulation fields. Keeping the order identical makes it easy to check that no field of
    ' an element is skipped.
    Me.ComboBoxFDKonstruktion.SelectedIndex = myStartkonfig.Flachdachkonstruktion
    Me.ComboBoxFDUWertTypologie.SelectedIndex = myStartkonfig.Flachdachtypologie
    Me.NumericUpDownFDUWert.Value = myStartkonfig.Flachdachuwert
    Me.NumericUpDownFDNachtragDicke.Value = myStartkonfig.FlachdachDämmungcm
    Me.NumericUpDownFDNachtragAnteil.Value = myStartkonfig.FlachdachDämmunganteil
    '      Steildach
    Me.NumSDFläche.Value = myStartkonfig.Steildachfläche
    Me.ComboBoxSDKonstruktion.SelectedIndex = myStartkonfig.Steildachkonstruktion
    Me.ComboBoxSDUWertTypologie.SelectedIndex = myStartkonfig.Steildachtypologie
    Me.NumericUpDownSDUWert.Value = myStartkonfig.Steildachuwert
    Me.NumericUpDownSDNachtragDicke.Value = myStartkonfig.SteildachDämmungcm
    Me.NumericUpDownSDNachtragAnteil.Value = myStartkonfig.SteildachDämmunganteil
    '      Oberste Geschossdecke
    Me.NumOGDFläche.Value = myStartkonfig.ObersteGeschossdeckefläche
    Me.ComboBoxOGDKonstruktion.SelectedIndex = myStartkonfig.ObersteGeschossdeckekonstruktion
    Me.ComboBoxOGDUWertTypologie.SelectedIndex = myStartkonfig.ObersteGeschossdecketypologie
    Me.NumericUpDownOGDUWert.Value = myStartkonfig.ObersteGeschossdeckeuwert
    Me.NumericUpDownOGDNachtragDicke.Value = myStartkonfig.ObersteGeschossdeckeDämmungcm
    Me.NumericUpDownOGDNachtragAnteil.Value = myStartkonfig.ObersteGeschossdeckeDämmunganteil
    '      Außenwand
    Me.NumAWFläche.Value = myStartkonfig.Außenwandfläche
    Me.ComboBoxAWKonstruktion.SelectedIndex = myStartkonfig.Außenwandkonstruktion
    Me.ComboBoxAWUWertTypologie.SelectedIndex = myStartkonfig.Außenwandtypologie
    Me.NumericUpDownAWUWert.Value = myStartkonfig.Außenwanduwert
    Me.NumericUpDownAWNachtragDicke.Value = myStartkonfig.AußenwandDämmungcm
    Me.NumericUpDownAWNachtragAnteil.Value = myStartkonfig.AußenwandDämmunganteil
    '      Kellerdecke
    Me.NumKDFläche.Value = myStartkonfig.Kellerdeckefläche
    Me.ComboBoxKDKonstruktion.SelectedIndex = myStartkonfig.Kellerdeckekonstruktion
    Me.ComboBoxKDUWertTypologie.SelectedIndex = myStartkonfig.Kellerdecketypologie
    Me.NumericUpDownKDUWert.Value = myStartkonfig.Kellerdeckeuwert
    Me.NumericUpDownKDNachtragDicke.Value = myStartkonfig.KellerdeckeDämmungcm
    Me.NumericUpDownKDNachtragAnteil.Value = myStartkonfig.KellerdeckeDämmunganteil
    '      Kellerwand
    Me.NumKWFläche.Value = myStartkonfig.Kellerwandfläche
    Me.ComboBoxKWKonstruktion.SelectedIndex = myStartkonfig.Kellerwandkonstruktion
    Me.ComboBoxKWUWertTypologie.SelectedIndex = myStartkonfig.Kellerwandtypologie
    Me.NumericUpDownKWUWert.Value = myStartkonfig.Kellerwanduwert
    Me.NumericUpDownKWNachtragDicke.Value = myStartkonfig.KellerwandDämmungcm
    Me.NumericUpDownKWNachtragAnteil.Value = myStartkonfig.KellerwandDämmunganteil
    '      Bodenplatte
    Me.NumBPFläche.Value = myStartkonfig.Bodenplattefläche
    Me.ComboBoxBPKonstruktion.SelectedIndex = myStartkonfig.Bodenplattekonstruktion
    Me.ComboBoxBPUWertTypologie.SelectedIndex = myStartkonfig.Bodenplattetypologie
    Me.NumericUpDownBPUWert.Value = myStartkonfig.Bodenplatteuwert
    Me.NumericUpDownBPNachtragDicke.Value = myStartkonfig.BodenplatteDämmungcm
    Me.NumericUpDownBPNachtragAnteil.Value = myStartkonfig.BodenplatteDämmunganteil
    '      Fenster
    Me.NumFEFläche.Value = myStartkonfig.Fensterfläche
    Me.ComboBoxFEKonstruktion.SelectedIndex = myStartkonfig.Fensterkonstruktion
    Me.NumericUpDownFEUWert.Value = myStartkonfig.Fensteruwert
    ' A single flag for the whole envelope rather than one per element, restored after all element
    ' fields are filled.
    Me.CheckBoxBauteilflächeIwu.Checked = myStartkonfig.IWUVerfahren
    '  5. Haustechnik
    '   Heizung
    '       Heizungsverteilung
    Me.NumHzgVerteilungJahr.Value = myStartkonfig.HeizungverteilungJahr
    '       Heizung Erzeuger
    Me.ComboBoxHzgErzeugerArt.SelectedIndex = myStartkonfig.Heizungart
    Me.ComboBoxHzgErzeugerTyp.SelectedIndex = myStartkonfig.Heizungtyp
    Me.NumHzgErzeugerJahr.Value = myStartkonfig.Heizungbaujahr
    Me.ComboBoxHzgErzeugerBrennstoff.SelectedIndex = myStartkonfig.Heizungbrennstoff
    Me.CheckBoxHzgHeizkreis.Checked = myStartkonfig.Heizkreistemperatur
    Me.CheckBoxHzgZusatzheizung.Checked = myStartkonfig.Zusatzheizung
    '       Heizung Verteilung
    Me.TextBoxHzgVerteilungTyp.Text = myStartkonfig.Heizungverteilung
    Me.CheckBoxHzgVerteilungNachtragGedämmt.Checked = myStartkonfig.Heizungverteilunggedämmt
    '       Heizung Übergabe
    Me.ComboBoxHzgÜbergabeTyp.SelectedIndex = myStartkonfig.Heizungübergabe
    Me.ComboBoxHzgÜbergabeTyp.SelectedIndex = myStartkonfig.Heizungübergabe
    '       Heizung Speicherung
    Me.ComboBoxHzgSpeicherungTyp.SelectedIndex = myStartkonfig.Pufferspeicher
    Me.NumHzgSpeicherungJahr.Value = myStartkonfig.Pufferspeicherbaujahr
    '   Warmwasser
    '       Warmwasserverteilung
    Me.NumWWVerteilungJahr.Value = myStartkonfig.Wasserverteilungjahr
    '       Warmwasserverteilung Erzeuger
    Me.ComboBoxWWErzeugerArt.SelectedIndex = myStartkonfig.Wasserart
    Me.ComboBoxWWErzeugerTyp.SelectedIndex = myStartkonfig.Wassertyp
    Me.NumWWErzeugerJahr.Value = myStartkonfig.Wasserbaujahr
    Me.ComboBoxWWErzeugerBrennstoff.SelectedIndex = myStartkonfig.Wasserbrennstoff
    Me.CheckBoxWWErzeugerSolaranlage.Checked = myStartkonfig.Solaranlage
    '       Warmwasserverteilung Verteilung
    Me.ComboBoxWWVerteilungTyp.SelectedIndex = myStartkonfig.Wasserverteilung
    Me.CheckBoxWWVerteilungNachtragGedämmt.Checked = myStartkonfig.Wasserverteilunggedämmt
    '       Warmwasserverteilung Speicherung
    Me.TextBoxWWSpeicherungTyp.Text = myStartkonfig.Wasserspeicher
    Me.CheckBoxWWSpeicherAufstellort.Checked = myStartkonfig.Wasserspeicherort
    ''*********************************
    ''Modernisierungsberechnung
    ''*********************************

    'sanierungsgrad dach in flachdach
    Me.NumericUpDownmfd.Value = myStartkonfig.mod_FlachdachDämmungcm
    ' A modernized element stores only the added insulation thickness and an index into its WLG
    ' combo box, not a U-value. Windows, further down, keep only a combo index.
    Me.ComboBoxmfd.SelectedIndex = myStartkonfig.mod_FlachdachWLG

    'sanierungsgrad dach in steildach
    Me.NumericUpDownmsd.Value = myStartkonfig.mod_SteildachDämmungcm
    Me.ComboBoxmsd.SelectedIndex = myStartkonfig.mod_SteildachWLG

    'sanierungsgrad dach in obere decke
    Me.NumericUpDownmod.Value = myStartkonfig.mod_ObersteGeschossdeckeDämmungcm
    Me.ComboBoxmod.SelectedIndex = myStartkonfig.mod_ObersteGeschossdeckeWLG

    'sanierungsgrad dach in außenwand
    Me.NumericUpDownmaw.Value = myStartkonfig.mod_AußenwandDämmungcm
    Me.ComboBoxmaw.SelectedIndex = myStartkonfig.mod_AußenwandWLG

    'sanierungsgrad dach in kellerdecke
    Me.NumericUpDownmkd.Value = myStartkonfig.mod_KellerdeckeDämmungcm
    Me.ComboBoxmkd.SelectedIndex = myStartkonfig.mod_KellerdeckeWLG

    'sanierungsgrad dach in kellerwand
    Me.NumericUpDownmkw.Value = myStartkonfig.mod_KellerwandDämmungcm
    Me.ComboBoxmkw.SelectedIndex = myStartkonfig.mod_KellerwandWLG

    'sanierungsgrad dach in bodenplatte
    Me.NumericUpDownmbp.Value = myStartkonfig.mod_BodenplatteDämmungcm
    Me.ComboBoxmbp.SelectedIndex = myStartkonfig.mod_BodenplatteWLG

    'sanierungsgrad dach in fenster
    Me.ComboBoxmfe.SelectedIndex = myStartkonfig.mod_FensterUwert

    'haustechnik       dichtung
    Me.RadioButtonmdicht1.Checked = myStartkonfig.mod_Dicht1
    ' If these three radio buttons share a container, checking one unchecks the others. When more
    ' than one flag is True, the last one assigned stays checked: with Dicht1 = True, Dicht2 =
    ' True and Dicht3 = False, only button 2 ends up checked. Assigning False never re-checks a
    ' sibling.
    Me.RadioButtonmdicht2.Checked = myStartkonfig.mod_Dicht2
    Me.RadioButtonmdicht3.Checked = myStartkonfig.mod_Dicht3

    '       Heizung
    '       Heizung Verteilung
    Me.NumModHzgVerteilungJahr.Value = myStartkonfig.mod_HeizungverteilungJahr

    '       Heizung Erzeuger
    Me.ComboBoxmHzgErzeugerArt.SelectedIndex = myStartkonfig.mod_Heizungart
    ' The mod_ heating and hot-water fields mirror the current-state block above one to one, using
    ' the m-prefixed or NumMod controls. A field added to one block needs its counterpart in the
    ' other to be restored as well.
    Me.ComboBoxmHzgErzeugerTyp.SelectedIndex = myStartkonfig.mod_Heizungtyp
    Me.NumModHzgErzeugerJahr.Value = myStartkonfig.mod_Heizungbaujahr
    Me.ComboBoxmHzgErzeugerBrennstoff.SelectedIndex = myStartkonfig.mod_Heizungbrennstoff
    Me.CheckBoxmHzgHeizkreis.Checked = myStartkonfig.mod_Heizkreistemperatur
    Me.CheckBoxmHzgZusatzheizung.Checked = myStartkonfig.mod_Zusatzheizung

    '       Heizung Verteilung
    Me.TextBoxmHzgVerteilungTyp.Text = myStartkonfig.mod_Heizungverteilung
    Me.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = myStartkonfig.mod_Heizungverteilunggedämmt

    '       Heizung Übergabe
    Me.ComboBoxmHzgÜbergabeTyp.SelectedIndex = myStartkonfig.mod_Heizungübergabe
    Me.ComboBoxmHzgÜbergabeTyp.SelectedIndex = myStartkonfig.mod_Heizungübergabe

    '       Heizung Speicherung
    Me.ComboBoxmHzgSpeicherungTyp.SelectedIndex = myStartkonfig.mod_Pufferspeicher
    Me.NumModHzgSpeicherungJahr.Value = myStartkonfig.mod_Pufferspeicherbaujahr

    '   Warmwasser
    '       Warmwasserverteilung
    Me.NumModWWVerteilungJahr.Value = myStartkonfig.mod_Wasserverteilungjahr

    '       Warmwasserverteilung Erzeuger
    Me.ComboBoxmWWErzeugerArt.SelectedIndex = myStartkonfig.mod_Wasserart
    Me.ComboBoxmWWErzeugerTyp.SelectedIndex = myStartkonfig.mod_Wassertyp
    Me.NumModWWErzeugerJahr.Value = myStartkonfig.mod_Wasserbaujahr
    Me.ComboBoxmWWErzeugerBrennstoff.SelectedIndex = myStartkonfig.mod_Wasserbrennstoff
    Me.CheckBoxmWWErzeugerSolaranlage.Checked = myStartkonfig.mod_Solaranlage

    '       Warmwasserverteilung Verteilung
    Me.ComboBoxmWWVerteilungTyp.SelectedIndex = myStartkonfig.mod_Wasserverteilung
    Me.CheckBoxmWWVerteilungNachtragGedämmt.Checked = myStartkonfig.mod_Wasserverteilunggedämmt

    '       Warmwasserverteilung Speicherung
    Me.TextBoxmWWSpeicherungTyp.Text = myStartkonfig.mod_Wasserspeicher
    Me.CheckBoxmWWSpeicherAufstellort.Checked = myStartkonfig.mod_Wasserspeicherort

    '  6. Wirtschaftlichkeitsberechnung
    Me.NumericUpDownKostenDa.Value = myStartkonfig.Kosten_DA
    ' One cost value per measure, followed by the interest rate. All are NumericUpDown values and
    ' follow the same range rule as above.
    Me.NumericUpDownKostenOd.Value = myStartkonfig.Kosten_OD
    Me.NumericUpDownKostenAw.Value = myStartkonfig.Kosten_AW
    Me.NumericUpDownKostenFe.Value = myStartkonfig.Kosten_FE
    Me.NumericUpDownKostenKd.Value = myStartkonfig.Kosten_KD
    Me.NumericUpDownKostenKw.Value = myStartkonfig.Kosten_KW
    Me.NumericUpDownKostenBp.Value = myStartkonfig.Kosten_BP
    Me.NumericUpDownKostenLu.Value = myStartkonfig.Kosten_LU
    Me.NumericUpDownKostenHzg.Value = myStartkonfig.Kosten_HZ
    Me.NumericUpDownKostenWw.Value = myStartkonfig.Kosten_WW
    Me.NumericUpDownKapitalZins.Value = myStartkonfig.Kosten_Zins
    ' Each p-prefixed price is reset from its stored counterpart, so loading a project discards
    ' any price changed in the p-settings since. These are in-memory setting values; they persist
    ' only if My.Settings.Save is called later.
    My.Settings.pKostenHeizöl = My.Settings.KostenHeizöl
    My.Settings.pKostenErdgas = My.Settings.KostenErdgas
    My.Settings.pKostenFlüssiggas = My.Settings.KostenFlüssiggas
    My.Settings.pKostenSteinkohle = My.Settings.KostenSteinkohle
    My.Settings.pKostenBraunkohle = My.Settings.KostenBraunkohle
    My.Settings.pKostenKoks = My.Settings.KostenKoks
    My.Settings.pKostenPellets = My.Settings.KostenPellets
    My.Settings.pKostenHolzhack = My.Settings.KostenHolzhack
    My.Settings.pKostenStückholz = My.Settings.KostenStückholz
    My.Settings.pKostenKWKfossil = My.Settings.KostenKWKfossil
    My.Settings.pKostenKWKerneuerbar = My.Settings.KostenKWKerneuerbar
    My.Settings.pKostenHWfossil = My.Settings.KostenHWfossil
    My.Settings.pKostenHWerneuerbar = My.Settings.KostenHWerneuerbar
    My.Settings.pKostenStrom = My.Settings.KostenStrom
    My.Settings.pKostenTeuerung = My.Settings.KostenTeuerung
    ' Unlike the prices, the consumption differences are project data. They go from the
    ' configuration into My.Settings rather than into a control.
    My.Settings.VerbrauchHzg = myStartkonfig.Verbrauch_Hzg_Diff
    My.Settings.VerbrauchWw = myStartkonfig.Verbrauch_Ww_Diff
    ' Restored after both consumption values are already in My.Settings, so any handler on this
    ' check box sees the project's values.
    Me.CheckBoxVerbrauchsAbgleich.Checked = myStartkonfig.CheckboxVerbrauch
    '   Großstart
    Me.TabControl1.SelectTab(0)
    ' The tab is switched first so that the project name box is on the visible page. Select only
    ' moves focus to a control that is visible and enabled.
    Me.TextBoxProjektName.Select()
    ' Overwrites whatever strFileName held with a fixed literal, once all controls are filled.
    Me.strFileName = "cosinus369"
  End Sub
End Class
