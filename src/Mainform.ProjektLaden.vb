' Copies a loaded project configuration, myProjektkonfig, into the main form. The project's
' controls receive its values, and a set of fuel prices and consumption differences goes into
' My.Settings. The single method reads each property and assigns it to its control in a fixed
' order, because some assignments raise change events that can recalculate other fields. Since
' fuel prices and consumption values go into application settings rather than controls, the loaded
' project changes them for every part of the program that reads My.Settings. myProjektkonfig must
' be filled before the call, and each value must fit its control's range, since range checks on
' the controls throw instead of clamping.
Imports TXTextControl
Imports System.Management
Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

#Region " Funktionen "

    'Pro Projekt kann eine Konstellation von Einstellungen eingetragen werden'
    Private Sub Projekt_Einstellung_laden()

        ' The calculation mode comes from the stored version string, and only the legacy label
        ' "Version 1.0" is renamed. A file with Version "Version 1.0" yields Berechnungsmodus
        ' "2009", while any other string, such as "2009" itself, passes through unchanged.
        Berechnungsmodus = myProjektkonfig.Version
        If Berechnungsmodus = "Version 1.0" Then Berechnungsmodus = "2009"

        TextBoxProjektName.Text = myProjektkonfig.Projektname
        TextBoxProjektVariante.Text = myProjektkonfig.Projektvariante
        ' DateTimePicker.Value throws ArgumentOutOfRangeException when the stored date lies
        ' outside the picker's MinDate to MaxDate range.
        DateTimePickerEstellt.Value = myProjektkonfig.Erstelldatum
        PictureBoxObjektBild.Image = myProjektkonfig.Projektbild

        TextBoxObjektStrasse.Text = myProjektkonfig.Objektstrasse
        TextBoxObjektOrt.Text = myProjektkonfig.Objektort

        ' SelectedIndex accepts -1, which clears the selection, or 0 to Items.Count - 1. Any other
        ' stored index throws ArgumentOutOfRangeException, and so does each ComboBox assignment
        ' below.
        ComboBoxEmpfängerAnrede.SelectedIndex = myProjektkonfig.Empfängeranrede
        TextBoxEmpfängerName.Text = myProjektkonfig.Empfängername
        TextBoxEmpfängerStrasse.Text = myProjektkonfig.Empfängerstrasse
        TextBoxEmpfängerOrt.Text = myProjektkonfig.Empfängerort
        TextBoxEmpfängerTelefon.Text = myProjektkonfig.Empfängertelefon

        ' The header labels copy the text boxes that were just filled, so both always show the
        ' same name and variant.
        LabelProjektbezeichnung.Text = TextBoxProjektName.Text
        LabelVariante.Text = TextBoxProjektVariante.Text

        ' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside
        ' Minimum..Maximum, so every numeric assignment in this method requires a stored value
        ' within the control's configured range.
        NumGrunddatenBaujahr.Value = myProjektkonfig.Baujahr
        NumGrunddatenGeschosse.Value = myProjektkonfig.Geschosse
        NumGrunddatenWohneinheit.Value = myProjektkonfig.Wohneinheit
        NumGrunddatenWohnfläche.Value = myProjektkonfig.Wohnfläche
        ' In VB a Nothing string compares equal to "", so a project without any stored room height
        ' also gets the default.
        If myProjektkonfig.Raumhöhe = "" Then
            ' The default is a decimal literal, so it does not depend on the current culture.
            NumGrunddatenRaumhöhe.Value = 2.45D
        Else
            ' The stored height is a string that is converted implicitly to Decimal. That
            ' conversion parses with the current culture's decimal separator, so "2,45" reads as
            ' 2.45 under a German culture.
            NumGrunddatenRaumhöhe.Value = myProjektkonfig.Raumhöhe
        End If
        ' TrackBar.Value also throws when the stored position lies outside the bar's
        ' Minimum..Maximum.
        TrackBarGebäudeLuftdichtheit.Value = myProjektkonfig.Luftdichheit
        TrackBarGebäudeTyp.Value = myProjektkonfig.Gebäudetyp
        TrackBarGebäudeGrundriss.Value = myProjektkonfig.Grundriss
        TrackBarGebäudeDach.Value = myProjektkonfig.Dach
        ' The partial-heating share of the roof and, further down, of the cellar is loaded right
        ' after the roof or cellar position it belongs to.
        NumericUpDownDachTeilbeheizung.Value = myProjektkonfig.Dachteilbeheizung
        CheckBoxGebäudeGauben.Checked = myProjektkonfig.Gaube
        TrackBarGebäudeKeller.Value = myProjektkonfig.Keller
        NumericUpDownKellerTeilbeheizung.Value = myProjektkonfig.Kellerteilbeheizung

        ' Set before the areas: with statistical areas still on, each area assignment would recalculate
        ' and overwrite the areas loaded before it.
        CheckBoxBauteilflächeIwu.Checked = myProjektkonfig.IWUVerfahren
        ' Each envelope component follows the same pattern: area, construction, U-value typology,
        ' U-value, then retrofit insulation thickness and share. The U-value comes after both
        ' combo indexes. Change handlers run synchronously during an assignment, so if the combos'
        ' handlers write the U-value, the stored U-value still ends up in the field.
        NumFDFläche.Value = myProjektkonfig.Flachdachfläche
        ComboBoxFDKonstruktion.SelectedIndex = myProjektkonfig.Flachdachkonstruktion
        ComboBoxFDUWertTypologie.SelectedIndex = myProjektkonfig.Flachdachtypologie
        NumericUpDownFDUWert.Value = myProjektkonfig.Flachdachuwert
        NumericUpDownFDNachtragDicke.Value = myProjektkonfig.FlachdachDämmungcm
        NumericUpDownFDNachtragAnteil.Value = myProjektkonfig.FlachdachDämmunganteil

        NumSDFläche.Value = myProjektkonfig.Steildachfläche
        ComboBoxSDKonstruktion.SelectedIndex = myProjektkonfig.Steildachkonstruktion
        ComboBoxSDUWertTypologie.SelectedIndex = myProjektkonfig.Steildachtypologie
        NumericUpDownSDUWert.Value = myProjektkonfig.Steildachuwert
        NumericUpDownSDNachtragDicke.Value = myProjektkonfig.SteildachDämmungcm
        NumericUpDownSDNachtragAnteil.Value = myProjektkonfig.SteildachDämmunganteil

        NumOGDFläche.Value = myProjektkonfig.ObersteGeschossdeckefläche
        ComboBoxOGDKonstruktion.SelectedIndex = myProjektkonfig.ObersteGeschossdeckekonstruktion
        ComboBoxOGDUWertTypologie.SelectedIndex = myProjektkonfig.ObersteGeschossdecketypologie
        NumericUpDownOGDUWert.Value = myProjektkonfig.ObersteGeschossdeckeuwert
        NumericUpDownOGDNachtragDicke.Value = myProjektkonfig.ObersteGeschossdeckeDämmungcm
        NumericUpDownOGDNachtragAnteil.Value = myProjektkonfig.ObersteGeschossdeckeDämmunganteil

        NumAWFläche.Value = myProjektkonfig.Außenwandfläche
        ComboBoxAWKonstruktion.SelectedIndex = myProjektkonfig.Außenwandkonstruktion
        ComboBoxAWUWertTypologie.SelectedIndex = myProjektkonfig.Außenwandtypologie
        NumericUpDownAWUWert.Value = myProjektkonfig.Außenwanduwert
        NumericUpDownAWNachtragDicke.Value = myProjektkonfig.AußenwandDämmungcm
        NumericUpDownAWNachtragAnteil.Value = myProjektkonfig.AußenwandDämmunganteil

        NumKDFläche.Value = myProjektkonfig.Kellerdeckefläche
        ComboBoxKDKonstruktion.SelectedIndex = myProjektkonfig.Kellerdeckekonstruktion
        ComboBoxKDUWertTypologie.SelectedIndex = myProjektkonfig.Kellerdecketypologie
        NumericUpDownKDUWert.Value = myProjektkonfig.Kellerdeckeuwert
        NumericUpDownKDNachtragDicke.Value = myProjektkonfig.KellerdeckeDämmungcm
        NumericUpDownKDNachtragAnteil.Value = myProjektkonfig.KellerdeckeDämmunganteil

        NumKWFläche.Value = myProjektkonfig.Kellerwandfläche
        ComboBoxKWKonstruktion.SelectedIndex = myProjektkonfig.Kellerwandkonstruktion
        ComboBoxKWUWertTypologie.SelectedIndex = myProjektkonfig.Kellerwandtypologie
        NumericUpDownKWUWert.Value = myProjektkonfig.Kellerwanduwert
        NumericUpDownKWNachtragDicke.Value = myProjektkonfig.KellerwandDämmungcm
        NumericUpDownKWNachtragAnteil.Value = myProjektkonfig.KellerwandDämmunganteil

        NumBPFläche.Value = myProjektkonfig.Bodenplattefläche
        ComboBoxBPKonstruktion.SelectedIndex = myProjektkonfig.Bodenplattekonstruktion
        ComboBoxBPUWertTypologie.SelectedIndex = myProjektkonfig.Bodenplattetypologie
        NumericUpDownBPUWert.Value = myProjektkonfig.Bodenplatteuwert
        NumericUpDownBPNachtragDicke.Value = myProjektkonfig.BodenplatteDämmungcm
        NumericUpDownBPNachtragAnteil.Value = myProjektkonfig.BodenplatteDämmunganteil

        ' Windows carry only area, construction and U-value. They have no typology or retrofit
        ' insulation fields.
        NumFEFläche.Value = myProjektkonfig.Fensterfläche
        ComboBoxFEKonstruktion.SelectedIndex = myProjektkonfig.Fensterkonstruktion
        NumericUpDownFEUWert.Value = myProjektkonfig.Fensteruwert

        ' The current heating system is loaded here. Its distribution type is free text in a text
        ' box, while the other heating choices are combo indexes.
        NumHzgVerteilungJahr.Value = myProjektkonfig.HeizungverteilungJahr
        ComboBoxHzgErzeugerArt.SelectedIndex = myProjektkonfig.Heizungart
        ComboBoxHzgErzeugerTyp.SelectedIndex = myProjektkonfig.Heizungtyp
        NumHzgErzeugerJahr.Value = myProjektkonfig.Heizungbaujahr
        ComboBoxHzgErzeugerBrennstoff.SelectedIndex = myProjektkonfig.Heizungbrennstoff
        CheckBoxHzgHeizkreis.Checked = myProjektkonfig.Heizkreistemperatur
        CheckBoxHzgZusatzheizung.Checked = myProjektkonfig.Zusatzheizung
        TextBoxHzgVerteilungTyp.Text = myProjektkonfig.Heizungverteilung
        CheckBoxHzgVerteilungNachtragGedämmt.Checked = myProjektkonfig.Heizungverteilunggedämmt
        ComboBoxHzgÜbergabeTyp.SelectedIndex = myProjektkonfig.Heizungübergabe
        ComboBoxHzgSpeicherungTyp.SelectedIndex = myProjektkonfig.Pufferspeicher
        NumHzgSpeicherungJahr.Value = myProjektkonfig.Pufferspeicherbaujahr

        ' Hot water mirrors the heating block, except that here the storage type is the free-text
        ' field and the distribution type is a combo index.
        NumWWVerteilungJahr.Value = myProjektkonfig.Wasserverteilungjahr
        ComboBoxWWErzeugerArt.SelectedIndex = myProjektkonfig.Wasserart
        ComboBoxWWErzeugerTyp.SelectedIndex = myProjektkonfig.Wassertyp
        NumWWErzeugerJahr.Value = myProjektkonfig.Wasserbaujahr
        ComboBoxWWErzeugerBrennstoff.SelectedIndex = myProjektkonfig.Wasserbrennstoff
        CheckBoxWWErzeugerSolaranlage.Checked = myProjektkonfig.Solaranlage
        ComboBoxWWVerteilungTyp.SelectedIndex = myProjektkonfig.Wasserverteilung
        CheckBoxWWVerteilungNachtragGedämmt.Checked = myProjektkonfig.Wasserverteilunggedämmt
        TextBoxWWSpeicherungTyp.Text = myProjektkonfig.Wasserspeicher
        CheckBoxWWSpeicherAufstellort.Checked = myProjektkonfig.Wasserspeicherort

        ' The mod_ properties fill the second set of controls, which describe the modernised
        ' state. Each opaque component gets an insulation thickness plus a combo index from its
        ' WLG property, and the window gets only a combo index from mod_FensterUwert.
        NumericUpDownmfd.Value = myProjektkonfig.mod_FlachdachDämmungcm
        ComboBoxmfd.SelectedIndex = myProjektkonfig.mod_FlachdachWLG
        NumericUpDownmsd.Value = myProjektkonfig.mod_SteildachDämmungcm
        ComboBoxmsd.SelectedIndex = myProjektkonfig.mod_SteildachWLG
        NumericUpDownmod.Value = myProjektkonfig.mod_ObersteGeschossdeckeDämmungcm
        ComboBoxmod.SelectedIndex = myProjektkonfig.mod_ObersteGeschossdeckeWLG
        NumericUpDownmaw.Value = myProjektkonfig.mod_AußenwandDämmungcm
        ComboBoxmaw.SelectedIndex = myProjektkonfig.mod_AußenwandWLG
        NumericUpDownmkd.Value = myProjektkonfig.mod_KellerdeckeDämmungcm
        ComboBoxmkd.SelectedIndex = myProjektkonfig.mod_KellerdeckeWLG
        NumericUpDownmkw.Value = myProjektkonfig.mod_KellerwandDämmungcm
        ComboBoxmkw.SelectedIndex = myProjektkonfig.mod_KellerwandWLG
        NumericUpDownmbp.Value = myProjektkonfig.mod_BodenplatteDämmungcm
        ComboBoxmbp.SelectedIndex = myProjektkonfig.mod_BodenplatteWLG
        ComboBoxmfe.SelectedIndex = myProjektkonfig.mod_FensterUwert

        ' When the three buttons share a container with AutoCheck on, setting one to True clears
        ' the others, and setting one to False checks nothing. With Dicht1 True and the other two
        ' False, the result is button 1 checked. With Dicht1 and Dicht3 both True, the last write
        ' wins and button 3 ends up checked.
        RadioButtonmdicht1.Checked = myProjektkonfig.mod_Dicht1
        RadioButtonmdicht2.Checked = myProjektkonfig.mod_Dicht2
        RadioButtonmdicht3.Checked = myProjektkonfig.mod_Dicht3

        ' The modernised heating system uses the same field layout as the current one, assigned in
        ' the same order.
        NumModHzgVerteilungJahr.Value = myProjektkonfig.mod_HeizungverteilungJahr
        ComboBoxmHzgErzeugerArt.SelectedIndex = myProjektkonfig.mod_Heizungart
        ComboBoxmHzgErzeugerTyp.SelectedIndex = myProjektkonfig.mod_Heizungtyp
        NumModHzgErzeugerJahr.Value = myProjektkonfig.mod_Heizungbaujahr
        ComboBoxmHzgErzeugerBrennstoff.SelectedIndex = myProjektkonfig.mod_Heizungbrennstoff
        CheckBoxmHzgHeizkreis.Checked = myProjektkonfig.mod_Heizkreistemperatur
        CheckBoxmHzgZusatzheizung.Checked = myProjektkonfig.mod_Zusatzheizung
        TextBoxmHzgVerteilungTyp.Text = myProjektkonfig.mod_Heizungverteilung
        CheckBoxmHzgVerteilungNachtragGedämmt.Checked = myProjektkonfig.mod_Heizungverteilunggedämmt
        ComboBoxmHzgÜbergabeTyp.SelectedIndex = myProjektkonfig.mod_Heizungübergabe
        ComboBoxmHzgÜbergabeTyp.SelectedIndex = myProjektkonfig.mod_Heizungübergabe
        ComboBoxmHzgSpeicherungTyp.SelectedIndex = myProjektkonfig.mod_Pufferspeicher
        NumModHzgSpeicherungJahr.Value = myProjektkonfig.mod_Pufferspeicherbaujahr

        ' The modernised hot water block likewise repeats the layout of the current hot water
        ' block.
        NumModWWVerteilungJahr.Value = myProjektkonfig.mod_Wasserverteilungjahr
        ComboBoxmWWErzeugerArt.SelectedIndex = myProjektkonfig.mod_Wasserart
        ComboBoxmWWErzeugerTyp.SelectedIndex = myProjektkonfig.mod_Wassertyp
        NumModWWErzeugerJahr.Value = myProjektkonfig.mod_Wasserbaujahr
        ComboBoxmWWErzeugerBrennstoff.SelectedIndex = myProjektkonfig.mod_Wasserbrennstoff
        CheckBoxmWWErzeugerSolaranlage.Checked = myProjektkonfig.mod_Solaranlage
        ComboBoxmWWVerteilungTyp.SelectedIndex = myProjektkonfig.mod_Wasserverteilung
        CheckBoxmWWVerteilungNachtragGedämmt.Checked = myProjektkonfig.mod_Wasserverteilunggedämmt
        TextBoxmWWSpeicherungTyp.Text = myProjektkonfig.mod_Wasserspeicher
        CheckBoxmWWSpeicherAufstellort.Checked = myProjektkonfig.mod_Wasserspeicherort

        ' Per-component investment costs and the capital interest rate go into the cost controls,
        ' one NumericUpDown per component key.
        NumericUpDownKostenDa.Value = myProjektkonfig.Kosten_DA
        NumericUpDownKostenOd.Value = myProjektkonfig.Kosten_OD
        NumericUpDownKostenAw.Value = myProjektkonfig.Kosten_AW
        NumericUpDownKostenFe.Value = myProjektkonfig.Kosten_FE
        NumericUpDownKostenKd.Value = myProjektkonfig.Kosten_KD
        NumericUpDownKostenKw.Value = myProjektkonfig.Kosten_KW
        NumericUpDownKostenBp.Value = myProjektkonfig.Kosten_BP
        NumericUpDownKostenLu.Value = myProjektkonfig.Kosten_LU
        NumericUpDownKostenHzg.Value = myProjektkonfig.Kosten_HZ
        NumericUpDownKostenWw.Value = myProjektkonfig.Kosten_WW
        NumericUpDownKapitalZins.Value = myProjektkonfig.Kosten_Zins
        ' Energy prices are written into My.Settings instead of controls, so loading a project
        ' replaces the prices that any other code reading these settings will use. This method
        ' does not save the settings.
        My.Settings.pKostenHeizöl = myProjektkonfig.KostenHeizöl
        My.Settings.pKostenErdgas = myProjektkonfig.KostenErdgas
        My.Settings.pKostenFlüssiggas = myProjektkonfig.KostenFlüssiggas
        My.Settings.pKostenSteinkohle = myProjektkonfig.KostenSteinkohle
        My.Settings.pKostenBraunkohle = myProjektkonfig.KostenBraunkohle
        My.Settings.pKostenKoks = myProjektkonfig.KostenKoks
        My.Settings.pKostenPellets = myProjektkonfig.KostenPellets
        My.Settings.pKostenHolzhack = myProjektkonfig.KostenHolzhack
        My.Settings.pKostenStückholz = myProjektkonfig.KostenStückholz
        My.Settings.pKostenKWKfossil = myProjektkonfig.KostenKWKfossil
        My.Settings.pKostenKWKerneuerbar = myProjektkonfig.KostenKWKerneuerbar
        My.Settings.pKostenHWfossil = myProjektkonfig.KostenHWfossil
        My.Settings.pKostenHWerneuerbar = myProjektkonfig.KostenHWerneuerbar
        My.Settings.pKostenStrom = myProjektkonfig.KostenStrom
        ' The price increase rate is stored beside the fuel prices, so it follows the same
        ' project-wide replacement.
        My.Settings.pKostenTeuerung = myProjektkonfig.KostenTeuerung

        ' The consumption differences for heating and hot water also go to settings. The checkbox
        ' that turns on the consumption comparison is set only after both values are in place.
        My.Settings.VerbrauchHzg = myProjektkonfig.Verbrauch_Hzg_Diff
        My.Settings.VerbrauchWw = myProjektkonfig.Verbrauch_Ww_Diff
        CheckBoxVerbrauchsAbgleich.Checked = myProjektkonfig.CheckboxVerbrauch

        ' Switching to the first tab and focusing the project name leaves the user at the project
        ' data after every load, whichever tab was open before.
        TabControl1.SelectTab(0)
        TextBoxProjektName.Select()
    End Sub
#End Region

End Class
