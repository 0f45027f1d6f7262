' Fills the report document held in TextControlPrintFormEdit from values that already exist
' elsewhere. One long routine passes #…# placeholder tokens with formatted values from Mainform,
' My.Settings or this form's calculated fields to Replace_All_2. Colour ratings go through
' find_Bauteilwertung_green, _yellow and _red, pictures through Replace_Bild and the page footer
' through Replace_Footer_2. The tokens come in passes: the current building state, then its
' modernised variant (tokens ending in m or _mod), then a yearly cost table of up to 30 rows. The
' routine assigns none of the fields it reads, so every calculation must have run before it is
' called.
Option Explicit On
Imports System.Management
Imports TXTextControl
Partial Public Class PrintFormEdit
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs from top to bottom with no early exit and no Try block, so an exception in a helper or
    ''' a conversion leaves PanelProgressbar visible and stops every later token from being passed.
    ''' The tokens end with #, so a short token such as #HT# is not a substring of #HTSUMME# or
    ''' #HTm#. Their order therefore matters here mainly for where the progress steps fall.
    ''' </summary>
    Sub Platzhalter_ersetzen_2()

        ' Maximum 130 with Step 10 matches the thirteen PerformStep calls in this routine, since
        ' 13 × 10 = 130. PerformStep never moves Value past Maximum, so a fourteenth call would
        ' leave the bar full and change nothing visible.
        ProgressBarReplace.Maximum = 130
        ProgressBarReplace.Value = 0
        ProgressBarReplace.Step = 10
        ' The panel is shown before the first token is passed and hidden again only in the last
        ' lines, after the footer. The first step at once puts the bar at 10 of 130.
        PanelProgressbar.Visible = True
        ProgressBarReplace.PerformStep()

        '######################################################################################
        '### Header
        '######################################################################################

        '### Datum
        Replace_All_2(TextControlPrintFormEdit, "#Datum#", Mainform.DateTimePickerEstellt.Text, True)

        '### Projektnummer
        Replace_All_2(TextControlPrintFormEdit, "#Projekt#", Mainform.TextBoxProjektName.Text, True)

        '### Projektvariante
        Replace_All_2(TextControlPrintFormEdit, "#Variante#", Mainform.TextBoxProjektVariante.Text, True)

        '### Projektadresse
        Replace_All_2(TextControlPrintFormEdit, "#ObjektStrasse#", Mainform.TextBoxObjektStrasse.Text, True)
        ' The two object-address values are passed a second time at the end, to Replace_Footer_2,
        ' together with the footer object of the current section.
        Replace_All_2(TextControlPrintFormEdit, "#ObjektOrt#", Mainform.TextBoxObjektOrt.Text, True)

        '### Empfängeradresse
        Replace_All_2(TextControlPrintFormEdit, "#EmpfängerAnrede#", Mainform.ComboBoxEmpfängerAnrede.Text, True)
        ' The salutation comes from the ComboBox's Text property rather than SelectedItem, so
        ' whatever text the box shows is passed. The other recipient lines are plain TextBox text.
        Replace_All_2(TextControlPrintFormEdit, "#EmpfängerName#", Mainform.TextBoxEmpfängerName.Text, True)
        Replace_All_2(TextControlPrintFormEdit, "#EmpfängerStrasse#", Mainform.TextBoxEmpfängerStrasse.Text, True)
        Replace_All_2(TextControlPrintFormEdit, "#EmpfängerOrt#", Mainform.TextBoxEmpfängerOrt.Text, True)

        '### Nutzeradresse
        Replace_All_2(TextControlPrintFormEdit, "#NutzerFirma#", My.Settings.BeraterFirma, True)
        ' The sender block reads the Berater… entries of My.Settings rather than Mainform
        ' controls, so these lines stay the same from project to project until the settings
        ' change.
        Replace_All_2(TextControlPrintFormEdit, "#NutzerName#", My.Settings.BeraterName, True)
        Replace_All_2(TextControlPrintFormEdit, "#NutzerStrasse#", My.Settings.BeraterStrasse, True)
        Replace_All_2(TextControlPrintFormEdit, "#NutzerOrt#", My.Settings.BeraterOrt, True)
        Replace_All_2(TextControlPrintFormEdit, "#NutzerTel#", My.Settings.BeraterTel, True)
        Replace_All_2(TextControlPrintFormEdit, "#NutzerFax#", My.Settings.BeraterFax, True)
        Replace_All_2(TextControlPrintFormEdit, "#NutzerMail#", My.Settings.BeraterMail, True)
        Replace_All_2(TextControlPrintFormEdit, "#NutzerWeb#", My.Settings.BeraterWeb, True)

        '######################################################################################
        '### Einleitung
        '######################################################################################

        '### Gebäudebeschreibung
        Replace_All_2(TextControlPrintFormEdit, "#Gebäudebaujahr#", Mainform.NumGrunddatenBaujahr.Value, True)
        ' The building type and floor-plan status are taken from the Text of labels on Mainform,
        ' not from the TrackBar values behind them.
        Replace_All_2(TextControlPrintFormEdit, "#Gebäudestatus#", Mainform.LabelGebäudeTyp.Text, True)
        Replace_All_2(TextControlPrintFormEdit, "#Grundrissstatus#", Mainform.LabelGebäudeGrundriss.Text, True)
        ' NumericUpDown.Value is a Decimal and is passed without ToString. Its text form is
        ' therefore not the N2 format used for the calculated fields below, and it depends on how
        ' Replace_All_2 converts it.
        Replace_All_2(TextControlPrintFormEdit, "#Wohneinheiten#", Mainform.NumGrunddatenWohneinheit.Value, True)
        Replace_All_2(TextControlPrintFormEdit, "#Geschosse#", Mainform.NumGrunddatenGeschosse.Value, True)

        '### Versorgungsart
        If Mainform.TrackBarGebäudeDach.Value = 2 Then
            ' Roof TrackBar value 2 is the only case that adds the partial-heating percentage. A
            ' label text L and a spinner value of 50 give "L 50 %"; every other value passes the
            ' label text alone.
            Replace_All_2(TextControlPrintFormEdit, "#Dachstatus#", Mainform.LabelGebäudeDach.Text & " " & Mainform.NumericUpDownDachTeilbeheizung.Value & " %", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#Dachstatus#", Mainform.LabelGebäudeDach.Text, True)
        End If

        ' Same rule for the basement: only TrackBar value 2 adds NumericUpDownKellerTeilbeheizung.
        ' A label text L and 30 give "L 30 %".
        If Mainform.TrackBarGebäudeKeller.Value = 2 Then
            Replace_All_2(TextControlPrintFormEdit, "#Kellerstatus#", Mainform.LabelGebäudeKeller.Text & " " & Mainform.NumericUpDownKellerTeilbeheizung.Value & " %", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#Kellerstatus#", Mainform.LabelGebäudeKeller.Text, True)
        End If

        ' Roof TrackBar values 0 and 1, and anything below, blank the dormer token. Values 2 and
        ' above pass the Gaubenstatus field.
        If Mainform.TrackBarGebäudeDach.Value < 2 Then
            Replace_All_2(TextControlPrintFormEdit, "#Gaubenstatus#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#Gaubenstatus#", Gaubenstatus, True)
        End If
        ' N2 formats with the current culture, two decimals and group separators. 1234.5 becomes
        ' "1.234,50" under a German culture and "1,234.50" under an English one. The N0, N1, N3
        ' and N6 formats further down follow the same culture.
        Replace_All_2(TextControlPrintFormEdit, "#AW#", Aw.ToString("N2"), True)
        ' Builds the version line from the application's Major, Minor and Build numbers joined by
        ' dots. The Revision part is left out, so a version a.b.c.d prints as a.b.c.
        Replace_All_2(TextControlPrintFormEdit, "#Version#", "Energieprofil - Wohngebäude im Bestand - Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString, True)

        ' Flächenstatus is a field reached here without a qualifier, while the typology, U-value,
        ' consumption and EnEV status texts are fields of Mainform. All five are passed as they
        ' are, without formatting.
        Replace_All_2(TextControlPrintFormEdit, "#Flächenstatus#", Flächenstatus, True)
        Replace_All_2(TextControlPrintFormEdit, "#Typologiestatus#", Mainform.Typologiestatus, True)
        Replace_All_2(TextControlPrintFormEdit, "#Uwertstatus#", Mainform.Uwertstatus, True)
        Replace_All_2(TextControlPrintFormEdit, "#Verbrauchstatus#", Mainform.Verbrauchsstatus, True)
        Replace_All_2(TextControlPrintFormEdit, "#EnEV#", Mainform.EnEVstatus, True)

        '######################################################################################
        '### Gebäudebeschreibung
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#AN#", An.ToString("N2"), True)
        ' The geometry values use N2 without a unit, so an area of 150 prints as "150,00" under a
        ' German culture. The summary block further down prints Aw and An again with N1 and "m²".
        Replace_All_2(TextControlPrintFormEdit, "#fa#", fa.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#VE#", Ve.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#VL#", Vl.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fv#", fv.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AH#", Ah.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#A/V#", AV.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#UWB#", deltaUwb.ToString("N2"), True)

        ' Transmissionswärmeverluste - FD

        Replace_All_2(TextControlPrintFormEdit, "#AFD#", FDm2.ToString("N2"), True)
        ' The area-times-U product is computed here rather than read from a field. FDm2 = 120 and
        ' UFD = 0.35 give 42.00. The same product appears in each of the following SD, OGD, AW,
        ' FE, KD, KW and BP groups.
        Replace_All_2(TextControlPrintFormEdit, "#FDU#", UFD.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUFD#", (FDm2 * UFD).ToString("N2"), True)
        ' The FX factors use N1, one decimal, unlike the N2 of the other four values in the group,
        ' so 0.8 prints as "0,8".
        Replace_All_2(TextControlPrintFormEdit, "#FXFD#", FXFD.ToString("N1"), True)
        ' FDHT is read as a finished value. This routine does not derive it from the area, U-value
        ' and factor printed just before it.
        Replace_All_2(TextControlPrintFormEdit, "#HTFD#", FDHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - SD

        Replace_All_2(TextControlPrintFormEdit, "#ASD#", SDm2.ToString("N2"), True)
        ' The SD group repeats the five-token layout of the FD group with SD fields; only the
        ' token letters change.
        Replace_All_2(TextControlPrintFormEdit, "#SDU#", USD.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUSD#", (SDm2 * USD).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXSD#", FXSD.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTSD#", SDHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - OGD
        Replace_All_2(TextControlPrintFormEdit, "#AOD#", OGDm2.ToString("N2"), True)
        ' The OGD fields feed tokens spelled with OD (#AOD#, #ODU#, #AUOD#, #FXOD#, #HTOD#), so
        ' token names and field names differ in this group.
        Replace_All_2(TextControlPrintFormEdit, "#ODU#", UOGD.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUOD#", (OGDm2 * UOGD).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXOD#", FXOGD.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTOD#", OGDHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - AW
        Replace_All_2(TextControlPrintFormEdit, "#AAW#", AWm2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AWU#", UAW.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUAW#", (AWm2 * UAW).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXAW#", FXAW.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTAW#", AWHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - FE
        Replace_All_2(TextControlPrintFormEdit, "#AFE#", FEm2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FEU#", UFE.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUFE#", (FEm2 * UFE).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXFE#", FXFE.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTFE#", FEHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - KD
        Replace_All_2(TextControlPrintFormEdit, "#AKD#", KDm2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#KDU#", UKD.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUKD#", (KDm2 * UKD).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXKD#", FXKD.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTKD#", KDHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - KW
        Replace_All_2(TextControlPrintFormEdit, "#AKW#", KWm2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#KWU#", UKW.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUKW#", (KWm2 * UKW).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXKW#", FXKW.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTKW#", KWHT.ToString("N2"), True)

        ' Transmissionswärmeverluste - BP
        Replace_All_2(TextControlPrintFormEdit, "#ABP#", BPm2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BPU#", UBP.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUBP#", (BPm2 * UBP).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FXBP#", FXBP.ToString("N1"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTBP#", BPHT.ToString("N2"), True)

        'Transmissionswärmeverluste - Summe
        Replace_All_2(TextControlPrintFormEdit, "#HTSUMME#", (FDHT + SDHT + OGDHT + AWHT + FEHT + KDHT + KWHT + BPHT).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HT#", HT.ToString("N2"), True)
        ' The per-area figure divides by Ah: HT = 300 and Ah = 200 give 1.50. The same Ah is the
        ' divisor for the modernised #HTm2m# further down.
        Replace_All_2(TextControlPrintFormEdit, "#HTm2#", (HT / Ah).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fvl#", fvl.ToString("N2"), True)
        ' The label text describes air tightness here. The colour rating of the same TrackBar is
        ' set later through #WLr#, #WLy# and #WLg#.
        Replace_All_2(TextControlPrintFormEdit, "#Luftdichtheit#", Mainform.LabelGebäudeLuftdichtheit.Text, True)
        Replace_All_2(TextControlPrintFormEdit, "#HV#", HV.ToString("N2"), True)

        '######################################################################################
        '### Wärmebilanz
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#Ij#", Ij.ToString("N2"), True)
        ' The g-value comes straight from a TextBox's Text, so it appears exactly as typed,
        ' without the N2 formatting of its neighbours.
        Replace_All_2(TextControlPrintFormEdit, "#gi#", Mainform.TextBoxFEgwert.Text, True)
        Replace_All_2(TextControlPrintFormEdit, "#Qs#", QSol.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fi#", fi.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#Qi#", QI.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FGT#", fgt.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#nHP#", nhp.ToString("N2"), True)
        ' QH and qhm2 appear here with N2 and again in the summary block with N0 and units
        ' (#ME_Qh#, #EKZ_Qh#).
        Replace_All_2(TextControlPrintFormEdit, "#Qh#", QH.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#Qhm2#", qhm2.ToString("N2"), True)

        '######################################################################################
        '### Anlagenbeschreibung
        '######################################################################################

        '### Heizung
        'Erzeuger
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerArt#", Mainform.ComboBoxHzgErzeugerArt.SelectedItem, True)
        ' SelectedItem is an Object that is Nothing when no item is chosen. What then reaches the
        ' document depends on Replace_All_2.
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerTyp#", Mainform.ComboBoxHzgErzeugerTyp.SelectedItem, True)
        ' Second progress step, 20 of 130.
        ProgressBarReplace.PerformStep()
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerBaujahr#", Mainform.NumHzgErzeugerJahr.Value, True)
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerBrennstoff#", Mainform.ComboBoxHzgErzeugerBrennstoff.SelectedItem, True)
        ' Only CheckState.Unchecked gives the empty text. Checked and Indeterminate both fall into
        ' the Else branch and print the 70/55 °C phrase.
        If Mainform.CheckBoxHzgHeizkreis.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugertemperatur#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugertemperatur#", "mit Heizkreistemperatur 70/55°C", True)
        End If

        ' Same three-state rule: any state other than Unchecked prints the auxiliary-heating
        ' phrase.
        If Mainform.CheckBoxHzgZusatzheizung.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerZusatzheizung#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerZusatzheizung#", "mit elektrischer Zusatzheizung", True)
        End If

        'Verteilung
        Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungTyp#", Mainform.TextBoxHzgVerteilungTyp.Text, True)
        Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungBaujahr#", Mainform.NumHzgVerteilungJahr.Value, True)
        ' Again only Unchecked leaves the insulation note blank.
        If Mainform.CheckBoxHzgVerteilungNachtragGedämmt.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungGedämmt#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungGedämmt#", "zugängliche Leitungen nachträglich gedämmt", True)
        End If

        'Übergabe
        Replace_All_2(TextControlPrintFormEdit, "#HzgÜbergabeTyp#", Mainform.ComboBoxHzgÜbergabeTyp.SelectedItem, True)

        'Speicherung
        Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherTyp#", Mainform.ComboBoxHzgSpeicherungTyp.SelectedItem, True)
        ' Index 0 of the storage combo blanks the storage year. Any other index, including -1 when
        ' nothing is selected, prints NumHzgSpeicherungJahr.
        If Mainform.ComboBoxHzgSpeicherungTyp.SelectedIndex = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherBaujahr#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherBaujahr#", Mainform.NumHzgSpeicherungJahr.Value, True)
        End If

        '### Wasser
        'Erzeuger
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 0 Then
            ' Index 0 of the hot-water generator kind takes the type text from the kind combo
            ' itself and the year from the heating generator's NumHzgErzeugerJahr. Every other
            ' index uses the hot-water type combo and NumWWErzeugerJahr.
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp#", Mainform.ComboBoxWWErzeugerArt.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerBaujahr#", Mainform.NumHzgErzeugerJahr.Value, True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp#", Mainform.ComboBoxWWErzeugerTyp.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerBaujahr#", Mainform.NumWWErzeugerJahr.Value, True)
        End If
        Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerBrennstoff#", Mainform.ComboBoxWWErzeugerBrennstoff.SelectedItem, True)

        ' The solar token always gets one of two phrases, never a blank, unlike the checkbox
        ' tokens above. Indeterminate counts as "mit Solaranlage".
        If Mainform.CheckBoxWWErzeugerSolaranlage.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage#", "ohne Solaranlage", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage#", "mit Solaranlage", True)
        End If

        'Verteilung
        Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungTyp#", Mainform.ComboBoxWWVerteilungTyp.SelectedItem, True)
        Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungBaujahr#", Mainform.NumWWVerteilungJahr.Value, True)
        If Mainform.CheckBoxWWVerteilungNachtragGedämmt.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungGedämmt#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungGedämmt#", "zugängliche Leitungen nachträglich gedämmt", True)
        End If

        'Speicher
        Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherTyp#", Mainform.TextBoxWWSpeicherungTyp.Text, True)
        ' A storage location is printed only when the storage text equals one of these two strings
        ' exactly. Any other text, including one that differs only in spacing, blanks
        ' #WwSpeicherOrt#. Inside, only Unchecked selects the unheated area.
        If (Mainform.TextBoxWWSpeicherungTyp.Text = "indirekt beheizter Zentralspeicher" Or Mainform.TextBoxWWSpeicherungTyp.Text = "elektrisch beheizter Zentralspeicher") Then
            If Mainform.CheckBoxWWSpeicherAufstellort.CheckState = CheckState.Unchecked Then
                Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt#", "im unbeheizten Bereich", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt#", "im beheizten Bereich", True)
            End If
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt#", "", True)
        End If

        '######################################################################################
        '### Anlagenbewertung
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#tHP#", thp, True)

        '###TWW
        Replace_All_2(TextControlPrintFormEdit, "#Qtw#", QTW.ToString("N2"), True)
        ' The hot-water block mixes fields of this form (QTW, alpha_twg, qhtw and the Q… results)
        ' with Mainform fields (qtwm2 and the type strings).
        Replace_All_2(TextControlPrintFormEdit, "#Qtwm2#", Mainform.qtwm2.ToString("N2"), True)
        ' The #aN# tokens take Mainform's string fields without formatting. They are not passed in
        ' numeric order; #a12# comes after #a20#.
        Replace_All_2(TextControlPrintFormEdit, "#a5#", Mainform.WWVerteilerTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a6#", Mainform.WWSpeicherTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a7#", alpha_twg.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a8#", Mainform.WWErzeugerTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a9#", Mainform.Brennstoff_ww, True)
        Replace_All_2(TextControlPrintFormEdit, "#a10#", alpha_twg_solar.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a11#", Mainform.WWErzeugerTyp_s, True)
        Replace_All_2(TextControlPrintFormEdit, "#a16#", Mainform.HzgÜbergabeTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a17#", Mainform.HzgVerteilerTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a18#", Mainform.HzgSpeicherTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a19#", Mainform.HzgErzeugerTyp, True)
        Replace_All_2(TextControlPrintFormEdit, "#a20#", Mainform.Brennstoff_hzg, True)
        Replace_All_2(TextControlPrintFormEdit, "#a12#", qhtw.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QEtw#", QTWWE.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QHEtw#", QTWHE.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QPtw#", QTWGP.ToString("N2"), True)

        '###TWH
        Replace_All_2(TextControlPrintFormEdit, "#a21#", qhh.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QEh#", QHEWE.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QHEh#", QHEHE.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QPh#", QHP.ToString("N2"), True)
        ' These are the combined heat, auxiliary and primary totals. Endenergie_Wärme is used
        ' again below as the base of both heating-oil figures.
        Replace_All_2(TextControlPrintFormEdit, "#QE#", Endenergie_Wärme.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QHE#", Endenergie_Hilfsenergie.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QP#", Primärenergie.ToString("N2"), True)
        ' Two decimals: 1.234 prints as "1,23" under a German culture.
        Replace_All_2(TextControlPrintFormEdit, "#ep#", Anlagenaufwandszahl.ToString("N2"), True)

        '###WP-HP-Trinkwasser
        Replace_All_2(TextControlPrintFormEdit, "#a8-1#", Mainform.WWErzeugerArt, True)
        Replace_All_2(TextControlPrintFormEdit, "#a2-1#", Mainform.qtwd.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a2-2#", Mainform.qtws.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a2-3#", Summe_q_ww.ToString("N2"), True)
        ' Mainform.etwg printed here is multiplied by fp_ww for #kz_ww# further down.
        Replace_All_2(TextControlPrintFormEdit, "#egtw#", Mainform.etwg.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-2#", qtwe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fptw#", Mainform.fp_ww.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-4#", qtwp.ToString("N2"), True)

        '###WP-HP-Heizung
        Replace_All_2(TextControlPrintFormEdit, "#a12-1#", Mainform.qhtwd.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a12-2#", Mainform.qhtws.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-6#", Mainform.qtwdhe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-7#", Mainform.qtwshe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-8#", Mainform.qtwghe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-1#", Mainform.sqtwghe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-9#", aiqiw1.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-2#", aiqiw2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-3#", qtwhee.ToString("N2"), True)
        ' The same Mainform.fp_strom fills #a10-4# here and #a30-6# below, and also #a10-4m# and
        ' #a30-6m# in the modernised pass; no _mod electricity factor is used.
        Replace_All_2(TextControlPrintFormEdit, "#a10-4#", Mainform.fp_strom.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-5#", qtwhep.ToString("N2"), True)

        '###WP-HP-Heizung
        Replace_All_2(TextControlPrintFormEdit, "#a19-1#", Mainform.HzgErzeugerArt, True)
        ' The heating chain qce, qd and qs comes from Mainform, while their sum Summe_q_hzg and
        ' the results qe and qp are fields of this form. The sum is not recomputed from the three
        ' printed parts.
        Replace_All_2(TextControlPrintFormEdit, "#a4-1#", Mainform.qce.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-2#", Mainform.qd.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-3#", Mainform.qs.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-4#", Summe_q_hzg.ToString("N2"), True)
        ' Mainform.eg is used again below in #kz_hzg# as eg × fp_hzg.
        Replace_All_2(TextControlPrintFormEdit, "#egh#", Mainform.eg.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-6#", qe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fph#", Mainform.fp_hzg.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-8#", qp.ToString("N2"), True)

        ' ### WP-Hp-Heizung-Endenergie
        Replace_All_2(TextControlPrintFormEdit, "#a30#", Mainform.qcehe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-1#", Mainform.qdhe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-2#", Mainform.qshe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-3#", Mainform.qghe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-4#", aiqih1.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-5#", qhee.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-6#", Mainform.fp_strom.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-7#", qhep.ToString("N2"), True)

        '######################################################################################
        '### Brennstoffbeelegung
        '######################################################################################
        '###Heizung
        Replace_All_2(TextControlPrintFormEdit, "#BS1_HW#", Mainform.heizwert_hzg.ToString("N2") & " " & Mainform.heizwert_hzg_Einheit, True)
        ' fp_hzg is passed without ToString here, while #fph# above used N2, so the same factor
        ' can show different digits in the two places.
        Replace_All_2(TextControlPrintFormEdit, "#BS1_FP#", Mainform.fp_hzg, True)
        ' The CO2 factor is joined to " g/kWh" with &, which uses its default string form rather
        ' than a fixed number of decimals.
        Replace_All_2(TextControlPrintFormEdit, "#BS1_CO2#", Mainform.co2faktor_hzg & " g/kWh", True)

        '###Wasser
        Replace_All_2(TextControlPrintFormEdit, "#BS2_HW#", Mainform.heizwert_ww.ToString("N2") & " " & Mainform.heizwert_ww_Einheit, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS2_FP#", Mainform.fp_ww, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS2_CO2#", Mainform.co2faktor_ww & " g/kWh", True)
        ' Third progress step, 30 of 130.
        ProgressBarReplace.PerformStep()
        '###Strom
        Replace_All_2(TextControlPrintFormEdit, "#BS3_HW#", "1,00 kWh/kWh ", True)
        ' The electricity row's heating value above is a fixed literal with a German decimal
        ' comma, so it does not follow the current culture. Its factor and CO2 value come from
        ' Mainform.
        Replace_All_2(TextControlPrintFormEdit, "#BS3_FP#", Mainform.fp_strom, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS3_CO2#", Mainform.co2faktor_strom & " g/kWh", True)

        '######################################################################################
        '### Heizkostenersparnis NEU
        '######################################################################################
        'Heizung
        Replace_All_2(TextControlPrintFormEdit, "#BS1_EM#", Energiemenge_Hzg_Wärme.ToString("N0") & " kWh", True)
        ' The fuel quantity takes Mainform.einheit_hzg as its unit text.
        Replace_All_2(TextControlPrintFormEdit, "#BS1_BM#", Brennstoffmenge_Hzg.ToString("N0") & " " & Mainform.einheit_hzg, True)
        ' Prices use N3: 0.0891 prints as "0,089". The unit text again comes from Mainform.
        Replace_All_2(TextControlPrintFormEdit, "#BK1_EP#", Mainform.Kosten_Hzg.ToString("N3") & " " & Mainform.Kosten_Hzg_Einheit, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK1_K#", Heizkosten_Hzg.ToString("N0") & " €", True)
        'Wasser
        Replace_All_2(TextControlPrintFormEdit, "#BS2_EM#", Energiemenge_Ww_Wärme.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#BS2_BM#", Brennstoffmenge_Ww.ToString("N0") & " " & Mainform.einheit_ww, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK2_EP#", Mainform.Kosten_Ww.ToString("N3") & " " & Mainform.Kosten_Ww_Einheit, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK2_K#", Heizkosten_Ww.ToString("N0") & " €", True)
        'Strom-1
        Replace_All_2(TextControlPrintFormEdit, "#BS3_EM#", Energiemenge_Hzg.ToString("N0") & " " & Mainform.einheit_strom, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK3_K#", Kosten_Hilfsstrom_Hzg.ToString("N0") & " €", True)
        'Strom-2
        Replace_All_2(TextControlPrintFormEdit, "#BS4_EM#", Energiemenge_Ww.ToString("N0") & " " & Mainform.einheit_strom, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK4_K#", Kosten_Hilfsstrom_Ww.ToString("N0") & " €", True)
        'Strom - Gesamt
        Replace_All_2(TextControlPrintFormEdit, "#BK3_EP#", Mainform.Kosten_Strom.ToString("N3") & " " & Mainform.Kosten_Strom_Einheit, True)

        'Summe
        Replace_All_2(TextControlPrintFormEdit, "#BK_W#", Heizkosten_Wärme.ToString("N0") & " €", True)
        ' The sum rows hold the heat cost, the auxiliary electricity cost and the total, each in
        ' whole euros.
        Replace_All_2(TextControlPrintFormEdit, "#BK_H#", Kosten_Hilfsstrom.ToString("N0") & " €", True)
        Replace_All_2(TextControlPrintFormEdit, "#BK_G#", Kosten_Gesamt.ToString("N0") & " €", True)
        ' The escalation setting gets one decimal and a percent sign: 3 prints as "3,0 %".
        Replace_All_2(TextControlPrintFormEdit, "#BK_TR#", My.Settings.pKostenTeuerung.ToString("N1") & " %", True)
        ' VB's And evaluates both comparisons. Only modstatus_gebäudehülle = 0 together with
        ' modstatus_anlage > 0 selects the 10/15-year horizon; every other combination, both zero
        ' included, takes 15/30. For example, 0 and 2 give year labels "10" and "15" with
        ' Kosten_Wärme_10, _15 and _Summe_15.
        If Mainform.modstatus_gebäudehülle = 0 And Mainform.modstatus_anlage > 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BK_J1#", "10", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_J2#", "15", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W1#", Kosten_Wärme_10.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W2#", Kosten_Wärme_15.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W3#", Kosten_Wärme_Summe_15.ToString("N0") & " €", True)
        Else
            ' In the Else branch the year labels are "15" and "30", with the 15, 30 and Summe_30
            ' cost fields.
            Replace_All_2(TextControlPrintFormEdit, "#BK_J1#", "15", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_J2#", "30", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W1#", Kosten_Wärme_15.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W2#", Kosten_Wärme_30.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W3#", Kosten_Wärme_Summe_30.ToString("N0") & " €", True)
        End If

        '######################################################################################
        '### Ergebnisbericht 
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_Qh#", qhm2.ToString("N0") & " kWh/m²", True)
        ' The summary repeats figures from the detail rows, rounded with N0 and given units. qhm2
        ' = 123.6 on the line above printed as "124 kWh/m²".
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_Qtw#", Mainform.qtwm2.ToString("N0") & " kWh/m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_QE#", Energiemenge_Hzg_WW_Wärme_m2.ToString("N0") & " kWh/m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_QP#", Primärenergiem2.ToString("N0") & " kWh/m²", True)
        ' Litres per area are derived here: Endenergie_Wärme divided by Aw × 10.08, with one
        ' decimal. Endenergie_Wärme = 20000 and Aw = 150 give 20000 / 1512 = 13.2 "Liter/m²".
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_Heizöl#", (Endenergie_Wärme / (Aw * 10.08)).ToString("N1") & " Liter/m²", True)
        ' co2_m2 gets one decimal, like the litre figure, while the energy key figures above are
        ' whole numbers.
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_CO2#", co2_m2.ToString("N1") & " kg/m²", True)

        ' The absolute amounts reuse QH and QTW from the detail rows, now in whole kWh.
        Replace_All_2(TextControlPrintFormEdit, "#ME_Qh#", QH.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_Qtw#", QTW.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_QE#", Energiemenge_Hzg_WW_Wärme.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_QP#", Primärenergie.ToString("N0") & " kWh", True)
        ' The absolute litre figure uses the same divisor without the area: 20000 / 10.08 =
        ' 1984.1, printed as "1.984 Liter" under a German culture.
        Replace_All_2(TextControlPrintFormEdit, "#ME_Heizöl#", (Endenergie_Wärme / 10.08).ToString("N0") & " Liter", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_CO2#", co2_emission.ToString("N0") & " kg", True)

        ' Aw and An get one decimal and "m²" here, while the geometry rows above used N2 without a
        ' unit.
        Replace_All_2(TextControlPrintFormEdit, "#Wohnfläche#", Aw.ToString("N1") & " m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#Nutzfläche#", An.ToString("N1") & " m²", True)

        ' The key figures are products computed here. eg = 1.30 and fp_hzg = 1.10 give 1.43; the
        ' hot-water figure is etwg × fp_ww.
        Replace_All_2(TextControlPrintFormEdit, "#kz_hzg#", (Mainform.eg * Mainform.fp_hzg).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#kz_ww#", (Mainform.etwg * Mainform.fp_ww).ToString("N2"), True)


        '######################################################################################
        '### Modernisierungsmaßnahmen und Sanierungspotenzial
        '######################################################################################
        If Mainform.TrackBarGebäudeDach.Value = 0 Then
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FDA#", FDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KDA#", Mainform.ComboBoxFDKonstruktion.SelectedItem, True)
            ' With roof TrackBar value 0 the FD values fill the DA slots and the #KDAm#
            ' construction slot stays empty. Further down, the OD slots are marked "Bauteil nicht
            ' vorhanden".
            Replace_All_2(TextControlPrintFormEdit, "#KDAm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UDA#", UFD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UDAE#", Mainform.enev_ufd.ToString("N2") & " W/m²K", True)
            ' The two reference U-values printed here are also the two thresholds of the colour
            ' rating that follows.
            Replace_All_2(TextControlPrintFormEdit, "#UDAW#", Mainform.wschvo_ufd.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BDA#", bilanz_fd.ToString("N2"), True)
            ' This rating rule holds for each building-part rating in this routine. U at or below
            ' the enev limit is green; otherwise U at or below the wschvo limit is yellow;
            ' anything else is red. With limits 0.24 and 0.30, U = 0.24 is green, 0.28 yellow and
            ' 0.35 red. If the enev limit is equal to or above the wschvo limit, yellow cannot
            ' occur.
            If UFD <= Mainform.enev_ufd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WDA#", "", True)
            ElseIf UFD <= Mainform.wschvo_ufd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WDA#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WDA#", "", True)
            End If

            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FOD#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KOD#", "Bauteil nicht vorhanden", True)
            ' In branch 0 the OD row gets "Bauteil nicht vorhanden" in both construction slots and
            ' blanks in the others. Its rating token goes to Replace_All_2 with a blank instead of
            ' to a colour helper.
            Replace_All_2(TextControlPrintFormEdit, "#KODm#", "Bauteil nicht vorhanden", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UOD#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UODE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UODW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BOD#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WOD#", "", True)

        ElseIf Mainform.TrackBarGebäudeDach.Value = 1 Then

            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FOD#", OGDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KOD#", Mainform.ComboBoxOGDKonstruktion.SelectedItem, True)
            ' Value 1: the OGD values fill the OD slots, and the DA slots are labelled "Bauteil
            ' energetisch nicht relevant" rather than "nicht vorhanden".
            Replace_All_2(TextControlPrintFormEdit, "#KODm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UOD#", UOGD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UODE#", Mainform.enev_uod.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UODW#", Mainform.wschvo_uod.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BOD#", bilanz_od.ToString("N2"), True)
            ' Same rating rule, with the enev_uod and wschvo_uod limits.
            If UOGD <= Mainform.enev_uod Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WOD#", "", True)
            ElseIf UOGD <= Mainform.wschvo_uod Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WOD#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WOD#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FDA#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KDA#", "Bauteil energetisch nicht relevant", True)
            ' The DA rating token #WDA# is blanked along with the other DA slots in this branch.
            Replace_All_2(TextControlPrintFormEdit, "#KDAm#", "Bauteil energetisch nicht relevant", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UDA#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UDAE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UDAW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BDA#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WDA#", "", True)

        ElseIf Mainform.TrackBarGebäudeDach.Value = 2 Then
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FDA#", SDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KDA#", Mainform.ComboBoxSDKonstruktion.SelectedItem, True)
            ' Value 2 fills both rows: the SD values go into the DA slots and, further down, the
            ' OGD values go into the OD slots, each with its own rating.
            Replace_All_2(TextControlPrintFormEdit, "#KDAm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UDA#", USD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UDAE#", Mainform.enev_usd.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UDAW#", Mainform.wschvo_usd.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BDA#", bilanz_sd.ToString("N2"), True)
            If USD <= Mainform.enev_usd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WDA#", "", True)
            ElseIf USD <= Mainform.wschvo_usd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WDA#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WDA#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FOD#", OGDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KOD#", Mainform.ComboBoxOGDKonstruktion.SelectedItem, True)
            ' The OD row in branch 2 repeats the OD block of branch 1 line for line.
            Replace_All_2(TextControlPrintFormEdit, "#KODm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UOD#", UOGD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UODE#", Mainform.enev_uod.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UODW#", Mainform.wschvo_uod.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BOD#", bilanz_od.ToString("N2"), True)
            If UOGD <= Mainform.enev_uod Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WOD#", "", True)
            ElseIf UOGD <= Mainform.wschvo_uod Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WOD#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WOD#", "", True)
            End If

        ElseIf Mainform.TrackBarGebäudeDach.Value = 3 Then
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FDA#", SDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KDA#", Mainform.ComboBoxSDKonstruktion.SelectedItem, True)
            ' Value 3 puts the SD values in the DA slots as value 2 does, but marks the OD row as
            ' not relevant.
            Replace_All_2(TextControlPrintFormEdit, "#KDAm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UDA#", USD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UDAE#", Mainform.enev_usd.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UDAW#", Mainform.wschvo_usd.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BDA#", bilanz_sd.ToString("N2"), True)
            If USD <= Mainform.enev_usd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WDA#", "", True)
            ElseIf USD <= Mainform.wschvo_usd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WDA#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WDA#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FOD#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KOD#", "Bauteil energetisch nicht relevant", True)
            ' Both OD construction slots get the not-relevant text; the remaining OD slots, the
            ' rating included, are blank.
            Replace_All_2(TextControlPrintFormEdit, "#KODm#", "Bauteil energetisch nicht relevant", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UOD#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UODE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UODW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BOD#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WOD#", "", True)
        End If
        ' Fourth progress step, 40 of 130. A roof TrackBar value outside 0 to 3 matches none of
        ' the branches above, and then none of the DA or OD tokens is passed.
        ProgressBarReplace.PerformStep()
        'Fläche
        Replace_All_2(TextControlPrintFormEdit, "#FAW#", AWm2.ToString("N2") & " m²", True)
        'Konstruktion und A/R Wert
        Replace_All_2(TextControlPrintFormEdit, "#KAW#", Mainform.ComboBoxAWKonstruktion.SelectedItem, True)
        'U Wert Bestand
        Replace_All_2(TextControlPrintFormEdit, "#UAW#", Mainform.NumericUpDownAWUWert.Value.ToString("N2") & " W/m²K", True)
        'U Wert EnEv und Berechnung
        Replace_All_2(TextControlPrintFormEdit, "#UAWE#", Mainform.enev_uaw.ToString("N2") & " W/m²K", True)
        ' The outer-wall and window rows below have no TrackBar branch; they are filled the same
        ' way in every case.
        Replace_All_2(TextControlPrintFormEdit, "#UAWW#", Mainform.wschvo_uaw.ToString("N2") & " W/m²K", True)
        'Bilanzwert
        Replace_All_2(TextControlPrintFormEdit, "#BAW#", bilanz_aw.ToString("N2"), True)
        ' The outer-wall rating compares the Decimal from NumericUpDownAWUWert, the number printed
        ' in #UAW#, against the limits. The transmission rows above used the UAW field instead.
        If (Mainform.NumericUpDownAWUWert.Value <= Mainform.enev_uaw) Then
            find_Bauteilwertung_green(TextControlPrintFormEdit, "#WAW#", "", True)
        ElseIf (Mainform.NumericUpDownAWUWert.Value <= Mainform.wschvo_uaw) Then
            find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WAW#", "", True)
        Else
            find_Bauteilwertung_red(TextControlPrintFormEdit, "#WAW#", "", True)
        End If

        'Fläche
        Replace_All_2(TextControlPrintFormEdit, "#FFE#", FEm2.ToString("N2") & " m²", True)
        'Konstruktion und A/R Wert
        Replace_All_2(TextControlPrintFormEdit, "#KFE#", Mainform.ComboBoxFEKonstruktion.SelectedItem, True)
        'U Wert Bestand
        Replace_All_2(TextControlPrintFormEdit, "#UFE#", Mainform.NumericUpDownFEUWert.Value.ToString("N2") & " W/m²K", True)
        'U Wert EnEv und Berechnung
        Replace_All_2(TextControlPrintFormEdit, "#UFEE#", Mainform.enev_ufe.ToString("N2") & " W/m²K", True)
        Replace_All_2(TextControlPrintFormEdit, "#UFEW#", Mainform.wschvo_ufe.ToString("N2") & " W/m²K", True)
        'Bilanzwert
        Replace_All_2(TextControlPrintFormEdit, "#BFE#", bilanz_fe.ToString("N2"), True)
        ' Windows follow the same rule, using the value of NumericUpDownFEUWert.
        If (Mainform.NumericUpDownFEUWert.Value <= Mainform.enev_ufe) Then
            find_Bauteilwertung_green(TextControlPrintFormEdit, "#WFE#", "", True)
        ElseIf (Mainform.NumericUpDownFEUWert.Value <= Mainform.wschvo_ufe) Then
            find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WFE#", "", True)
        Else
            find_Bauteilwertung_red(TextControlPrintFormEdit, "#WFE#", "", True)
        End If


        ' Basement TrackBar value 0 prints only the BP values; both the KD and KW rows are marked
        ' "Bauteil nicht vorhanden".
        If Mainform.TrackBarGebäudeKeller.Value = 0 Then

            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FBP#", BPm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KBP#", Mainform.ComboBoxBPKonstruktion.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#KBPm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UBP#", UBP.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UBPE#", Mainform.enev_ubp.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UBPW#", Mainform.wschvo_ubp.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BBP#", bilanz_bp.ToString("N2"), True)
            If UBP <= Mainform.enev_ubp Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WBP#", "", True)
            ElseIf UBP <= Mainform.wschvo_ubp Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WBP#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WBP#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKD#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKD#", "Bauteil nicht vorhanden", True)
            ' In branch 0 the KD row gets the not-present text in both construction slots and
            ' blanks elsewhere, its rating token included.
            Replace_All_2(TextControlPrintFormEdit, "#KKDm#", "Bauteil nicht vorhanden", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKD#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKDE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKDW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKD#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKD#", "", True)

            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKW#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKW#", "Bauteil nicht vorhanden", True)
            ' The KW row is handled the same way as KD in branch 0.
            Replace_All_2(TextControlPrintFormEdit, "#KKWm#", "Bauteil nicht vorhanden", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKW#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKWE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKWW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKW#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKW#", "", True)

        ElseIf Mainform.TrackBarGebäudeKeller.Value = 1 Then

            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKD#", KDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKD#", Mainform.ComboBoxKDKonstruktion.SelectedItem, True)
            ' Value 1 prints the KD values and marks the KW and BP rows as not relevant.
            Replace_All_2(TextControlPrintFormEdit, "#KKDm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKD#", UKD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKDE#", Mainform.enev_ukd.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKDW#", Mainform.wschvo_ukd.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKD#", bilanz_kd.ToString("N2"), True)
            If UKD <= Mainform.enev_ukd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKD#", "", True)
            ElseIf UKD <= Mainform.wschvo_ukd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKD#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKD#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKW#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKW#", "Bauteil energetisch nicht relevant", True)
            Replace_All_2(TextControlPrintFormEdit, "#KKWm#", "Bauteil energetisch nicht relevant", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKW#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKWE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKWW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKW#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKW#", "", True)
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FBP#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KBP#", "Bauteil energetisch nicht relevant", True)
            ' In branch 1 BP also gets the not-relevant text, and all its value and rating slots
            ' are blank.
            Replace_All_2(TextControlPrintFormEdit, "#KBPm#", "Bauteil energetisch nicht relevant", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UBP#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UBPE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UBPW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BBP#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WBP#", "", True)

        ElseIf Mainform.TrackBarGebäudeKeller.Value = 2 Then


            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKD#", KDm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKD#", Mainform.ComboBoxKDKonstruktion.SelectedItem, True)
            ' Value 2 is the only basement case that fills all three rows, KD, KW and BP, each
            ' with its own rating.
            Replace_All_2(TextControlPrintFormEdit, "#KKDm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKD#", UKD.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKDE#", Mainform.enev_ukd.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKDW#", Mainform.wschvo_ukd.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKD#", bilanz_kd.ToString("N2"), True)
            If UKD <= Mainform.enev_ukd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKD#", "", True)
            ElseIf UKD <= Mainform.wschvo_ukd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKD#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKD#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKW#", KWm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKW#", Mainform.ComboBoxKWKonstruktion.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#KKWm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKW#", UKW.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKWE#", Mainform.enev_ukw.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKWW#", Mainform.wschvo_ukw.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKW#", bilanz_kw.ToString("N2"), True)
            If UKW <= Mainform.enev_ukw Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKW#", "", True)
            ElseIf UKW <= Mainform.wschvo_ukw Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKW#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKW#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FBP#", BPm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KBP#", Mainform.ComboBoxBPKonstruktion.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#KBPm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UBP#", UBP.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UBPE#", Mainform.enev_ubp.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UBPW#", Mainform.wschvo_ubp.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BBP#", bilanz_bp.ToString("N2"), True)
            If UBP <= Mainform.enev_ubp Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WBP#", "", True)
            ElseIf UBP <= Mainform.wschvo_ubp Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WBP#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WBP#", "", True)
            End If
        ElseIf Mainform.TrackBarGebäudeKeller.Value = 3 Then
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKW#", KWm2.ToString("N2") & " m²", True)


            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKW#", Mainform.ComboBoxKWKonstruktion.SelectedItem, True)
            ' Value 3 prints KW and BP and marks KD as not relevant.
            Replace_All_2(TextControlPrintFormEdit, "#KKWm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKW#", UKW.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKWE#", Mainform.enev_ukw.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKWW#", Mainform.wschvo_ukw.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKW#", bilanz_kw.ToString("N2"), True)
            If UKW <= Mainform.enev_ukw Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKW#", "", True)
            ElseIf UKW <= Mainform.wschvo_ukw Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKW#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKW#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FBP#", BPm2.ToString("N2") & " m²", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KBP#", Mainform.ComboBoxBPKonstruktion.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#KBPm#", "", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UBP#", UBP.ToString("N2") & " W/m²K", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UBPE#", Mainform.enev_ubp.ToString("N2") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#UBPW#", Mainform.wschvo_ubp.ToString("N2") & " W/m²K", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BBP#", bilanz_bp.ToString("N2"), True)
            If UBP <= Mainform.enev_ubp Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WBP#", "", True)
            ElseIf UBP <= Mainform.wschvo_ubp Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WBP#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WBP#", "", True)
            End If
            'Fläche
            Replace_All_2(TextControlPrintFormEdit, "#FKD#", "", True)
            'Konstruktion und A/R Wert
            Replace_All_2(TextControlPrintFormEdit, "#KKD#", "Bauteil energetisch nicht relevant", True)
            ' The KD row in branch 3 gets the not-relevant text and blank value slots.
            Replace_All_2(TextControlPrintFormEdit, "#KKDm#", "Bauteil energetisch nicht relevant", True)
            'U Wert Bestand
            Replace_All_2(TextControlPrintFormEdit, "#UKD#", "", True)
            'U Wert EnEv und Berechnung
            Replace_All_2(TextControlPrintFormEdit, "#UKDE#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKDW#", "", True)
            'Bilanzwert
            Replace_All_2(TextControlPrintFormEdit, "#BKD#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKD#", "", True)
        End If

        ' Fifth progress step, 50 of 130. A basement value outside 0 to 3 leaves the KD, KW and BP
        ' tokens of this table unpassed.
        ProgressBarReplace.PerformStep()

        ' Air tightness is rated from the TrackBar position, not from U-values: 0 is red, 1 is
        ' yellow and anything else is green. Exactly one of the three tokens goes to a colour
        ' helper; the other two are passed blank.
        If Mainform.TrackBarGebäudeLuftdichtheit.Value = 0 Then
            find_Bauteilwertung_red(TextControlPrintFormEdit, "#WLr#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WLy#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WLg#", "", True)
        ElseIf Mainform.TrackBarGebäudeLuftdichtheit.Value = 1 Then
            find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WLy#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WLr#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WLg#", "", True)
        Else
            find_Bauteilwertung_green(TextControlPrintFormEdit, "#WLg#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WLy#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WLr#", "", True)
        End If


        ' A positive bilanz_heizung appears as a gain in #BHERZ3#. Zero or a negative value falls
        ' to the Else branch, which shows bilanz_hzg_erz as a loss in #BHERZ2#. For example,
        ' bilanz_heizung = 0 prints bilanz_hzg_erz.
        If bilanz_heizung > 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ#", bilanz_heizung.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ1#", "Wärmegewinne", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ2#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ3#", bilanz_heizung.ToString("N2"), True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ#", bilanz_hzg_erz.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ1#", "Wärmeverluste", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ2#", bilanz_hzg_erz.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ3#", "", True)
        End If

        ' A zero distribution balance prints the literal "0 kWh" and leaves #BHVER2# blank. Any
        ' other value, negative included, is printed in both tokens.
        If bilanz_hzg_vert = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHVER#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHVER2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHVER#", bilanz_hzg_vert.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHVER2#", bilanz_hzg_vert.ToString("N2"), True)
        End If
        ' Same zero test for the heat-transfer balance.
        If bilanz_hzg_über = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBER#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBER2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBER#", bilanz_hzg_über.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBER2#", bilanz_hzg_über.ToString("N2"), True)
        End If
        If bilanz_hzg_spei = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEI#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEI2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEI#", bilanz_hzg_spei.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEI2#", bilanz_hzg_spei.ToString("N2"), True)
        End If

        ' Hot water has three cases. If bilanz_wasser and bilanz_ww_erz are both zero, the result
        ' is "0 kWh" with blank columns. A positive bilanz_wasser is a gain. Everything else, such
        ' as bilanz_wasser = -5, or bilanz_wasser = 0 with bilanz_ww_erz = 40, prints
        ' bilanz_ww_erz as a loss.
        If bilanz_wasser = 0 And bilanz_ww_erz = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ1#", "Wärmeverluste", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ2#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ3#", "", True)
        ElseIf bilanz_wasser > 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ#", bilanz_wasser.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ1#", "Wärmegewinne", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ2#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ3#", bilanz_wasser.ToString("N2"), True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ#", bilanz_ww_erz.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ1#", "Wärmeverluste", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ2#", bilanz_ww_erz.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ3#", "", True)
        End If

        If bilanz_ww_vert = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWVER#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWVER2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWVER#", bilanz_ww_vert.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWVER2#", bilanz_ww_vert.ToString("N2"), True)
        End If
        ' The checkbox decides here, not the value. Unchecked prints "0 kWh" even if
        ' bilanz_solaranlage is nonzero; checked prints the value even when it is 0.
        If Mainform.CheckBoxWWErzeugerSolaranlage.Checked = False Then
            Replace_All_2(TextControlPrintFormEdit, "#BWSOL#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSOL3#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWSOL#", bilanz_solaranlage.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSOL3#", bilanz_solaranlage.ToString("N2"), True)
        End If
        If bilanz_ww_spei = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEI#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEI2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEI#", bilanz_ww_spei.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEI2#", bilanz_ww_spei.ToString("N2"), True)
        End If

        ' The electricity rows have only the N2 column; a zero value leaves it blank.
        If bilanz_hzg_strom = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHSTRO2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHSTRO2#", bilanz_hzg_strom.ToString("N2"), True)
        End If
        If bilanz_ww_strom = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWSTRO2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWSTRO2#", bilanz_ww_strom.ToString("N2"), True)
        End If
        If bilanz_hilfsenergie = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BSSTRO2#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BSSTRO2#", bilanz_hilfsenergie.ToString("N2"), True)
        End If

        ' These totals are printed without any condition, with N2 and zero included.
        Replace_All_2(TextControlPrintFormEdit, "#BSOLAR#", bilanz_solar.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BINTERN#", bilanz_intern.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BGEWINN#", bilanz_gewinne.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BLUFT#", bilanz_luft.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BZAPF#", bilanz_ww_zapf.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BVERLUST#", bilanz_verluste.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BWÄRME#", bilanz_endenergie.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BZUFUHR#", bilanz_zufuhr.ToString("N2"), True)

        ' The modernised transmission rows take their U-values from Mainform.U_Mod_*, but the
        ' areas FDm2, SDm2 and so on are the same fields as in the current state.
        Replace_All_2(TextControlPrintFormEdit, "#FDUm#", Mainform.U_Mod_fd.ToString("N2"), True)
        ' FDm2 = 120 and U_Mod_fd = 0.20 give 24.00.
        Replace_All_2(TextControlPrintFormEdit, "#AUFDm#", (FDm2 * Mainform.U_Mod_fd).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTFDm#", FDHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#SDUm#", Mainform.U_Mod_sd.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUSDm#", (SDm2 * Mainform.U_Mod_sd).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTSDm#", SDHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#ODUm#", Mainform.U_Mod_od.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUODm#", (OGDm2 * Mainform.U_Mod_od).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTODm#", OGDHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#AWUm#", Mainform.U_Mod_aw.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUAWm#", (AWm2 * Mainform.U_Mod_aw).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTAWm#", AWHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#FEUm#", Mainform.U_Mod_fe.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUFEm#", (FEm2 * Mainform.U_Mod_fe).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTFEm#", FEHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#KDUm#", Mainform.U_Mod_kd.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUKDm#", (KDm2 * Mainform.U_Mod_kd).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTKDm#", KDHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#KWUm#", Mainform.U_Mod_kw.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUKWm#", (KWm2 * Mainform.U_Mod_kw).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTKWm#", KWHT_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#BPUm#", Mainform.U_Mod_bp.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#AUBPm#", (BPm2 * Mainform.U_Mod_bp).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTBPm#", BPHT_mod.ToString("N2"), True)

        ' The sum of the eight modernised parts is built the same way as #HTSUMME#. #HTm# prints
        ' the separate HT_mod field.
        Replace_All_2(TextControlPrintFormEdit, "#HTSUMMEm#", (FDHT_mod + SDHT_mod + OGDHT_mod + AWHT_mod + FEHT_mod + KDHT_mod + KWHT_mod + BPHT_mod).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#HTm#", HT_mod.ToString("N2"), True)
        ' The divisor is the unchanged Ah: HT_mod = 180 and Ah = 200 give 0.90.
        Replace_All_2(TextControlPrintFormEdit, "#HTm2m#", (HT_mod / Ah).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fvlm#", fvl_mod.ToString("N2"), True)
        ' Dichtzustand_mod is a ready-made string and is passed as it is.
        Replace_All_2(TextControlPrintFormEdit, "#Luftdichtheitm#", Dichtzustand_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#HVm#", HV_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#Ijm#", Ij_mod.ToString("N2"), True)
        ' The modernised g-value is a Mainform field formatted with N2, unlike the current-state
        ' #gi#, which is raw TextBox text.
        Replace_All_2(TextControlPrintFormEdit, "#gim#", Mainform.g_fe_mod.ToString("N2"), True)
        ' Sixth progress step, 60 of 130.
        ProgressBarReplace.PerformStep()
        Replace_All_2(TextControlPrintFormEdit, "#Qsm#", QSol_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fim#", fi_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#Qim#", QI_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#FGTm#", fgt_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#nHPm#", nhp_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#Qhm#", QH_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#Qhm2m#", qhm2_mod.ToString("N2"), True)

        ' The modernised system description repeats the current-state block with the m-named
        ' Mainform controls and _mod tokens. The checkbox, index and storage-text rules are the
        ' same as above.
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerArt_mod#", Mainform.ComboBoxmHzgErzeugerArt.SelectedItem, True)
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerTyp_mod#", Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem, True)
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerBaujahr_mod#", Mainform.NumModHzgErzeugerJahr.Value, True)
        Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerBrennstoff_mod#", Mainform.ComboBoxmHzgErzeugerBrennstoff.SelectedItem, True)
        ' As before, only Unchecked gives a blank; Indeterminate prints the temperature phrase.
        If Mainform.CheckBoxmHzgHeizkreis.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugertemperatur_mod#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugertemperatur_mod#", "mit Heizkreistemperatur 70/55°C", True)
        End If

        If Mainform.CheckBoxmHzgZusatzheizung.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerZusatzheizung_mod#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerZusatzheizung_mod#", "mit elektrischer Zusatzheizung", True)
        End If

        'Verteilung
        Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungTyp_mod#", Mainform.TextBoxmHzgVerteilungTyp.Text, True)
        ' The year is a Decimal passed without formatting, like the current-state distribution
        ' year.
        Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungBaujahr_mod#", Mainform.NumModHzgVerteilungJahr.Value, True)
        If Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungGedämmt_mod#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungGedämmt_mod#", "zugängliche Leitungen nachträglich gedämmt", True)
        End If

        'Übergabe
        Replace_All_2(TextControlPrintFormEdit, "#HzgÜbergabeTyp_mod#", Mainform.ComboBoxmHzgÜbergabeTyp.SelectedItem, True)

        'Speicherung
        Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherTyp_mod#", Mainform.ComboBoxmHzgSpeicherungTyp.SelectedItem, True)
        ' Index 0 blanks the modernised storage year; -1 prints NumModHzgSpeicherungJahr.
        If Mainform.ComboBoxmHzgSpeicherungTyp.SelectedIndex = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherBaujahr_mod#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherBaujahr_mod#", Mainform.NumModHzgSpeicherungJahr.Value, True)
        End If

        '### Wasser
        'Erzeuger
        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            ' Index 0 again takes the year from the heating generator, here the modernised
            ' NumModHzgErzeugerJahr.
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod#", Mainform.ComboBoxmWWErzeugerArt.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerBaujahr_mod#", Mainform.NumModHzgErzeugerJahr.Value, True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod#", Mainform.ComboBoxmWWErzeugerTyp.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerBaujahr_mod#", Mainform.NumModWWErzeugerJahr.Value, True)
        End If
        Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerBrennstoff_mod#", Mainform.ComboBoxmWWErzeugerBrennstoff.SelectedItem, True)

        ' As in the current state, the solar token gets "ohne" or "mit Solaranlage" and never a
        ' blank.
        If Mainform.CheckBoxmWWErzeugerSolaranlage.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage_mod#", "ohne Solaranlage", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage_mod#", "mit Solaranlage", True)
        End If

        'Verteilung
        Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungTyp_mod#", Mainform.ComboBoxmWWVerteilungTyp.SelectedItem, True)
        Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungBaujahr_mod#", Mainform.NumModWWVerteilungJahr.Value, True)
        If Mainform.CheckBoxmWWVerteilungNachtragGedämmt.CheckState = CheckState.Unchecked Then
            Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungGedämmt_mod#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungGedämmt_mod#", "zugängliche Leitungen nachträglich gedämmt", True)
        End If

        'Speicher
        Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherTyp_mod#", Mainform.TextBoxmWWSpeicherungTyp.Text, True)
        ' The same two exact storage-type strings as in the current state decide whether a
        ' location is printed.
        If (Mainform.TextBoxmWWSpeicherungTyp.Text = "indirekt beheizter Zentralspeicher" Or Mainform.TextBoxmWWSpeicherungTyp.Text = "elektrisch beheizter Zentralspeicher") Then
            If Mainform.CheckBoxmWWSpeicherAufstellort.CheckState = CheckState.Unchecked Then
                Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod#", "im unbeheizten Bereich", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod#", "im beheizten Bereich", True)
            End If
        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod#", "", True)
        End If

        '######################################################################################
        '### Anlagenbewertung
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#tHPm#", thp_mod, True)

        '###TWW
        Replace_All_2(TextControlPrintFormEdit, "#Qtwm#", QTW_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#Qtwm2m#", Mainform.qtwm2_mod.ToString("N2"), True)
        ' The m-suffixed #aNm# tokens take Mainform's _mod string fields without formatting.
        Replace_All_2(TextControlPrintFormEdit, "#a5m#", Mainform.WWVerteilerTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a6m#", Mainform.WWSpeicherTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a7m#", alpha_twg_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a8m#", Mainform.WWErzeugerTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a9m#", Mainform.Brennstoff_ww_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a10m#", alpha_twg_solar_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a11m#", Mainform.WWErzeugerTyp_s_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a16m#", Mainform.HzgÜbergabeTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a17m#", Mainform.HzgVerteilerTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a18m#", Mainform.HzgSpeicherTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a19m#", Mainform.HzgErzeugerTyp_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a20m#", Mainform.Brennstoff_hzg_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a12m#", qhtw_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QEtwm#", QTWWE_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QHEtwm#", QTWHE_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QPtwm#", QTWGP_mod.ToString("N2"), True)

        '###TWH
        Replace_All_2(TextControlPrintFormEdit, "#a21m#", qhh_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QEhm#", QHEWE_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QHEhm#", QHEHE_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QPhm#", QHP_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QEm#", Endenergie_Wärme_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QHEm#", Endenergie_Hilfsenergie_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#QPm#", Primärenergie_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#epm#", Anlagenaufwandszahl_mod.ToString("N2"), True)

        ' The generator kinds come from the Art fields, while #a8m# and #a19m# above used the Typ
        ' fields.
        Replace_All_2(TextControlPrintFormEdit, "#a8-1m#", Mainform.WWErzeugerArt_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a2-1m#", Mainform.qtwd_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a2-2m#", Mainform.qtws_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a2-3m#", Summe_q_ww_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#egtwm#", Mainform.etwg_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-2m#", qtwe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fptwm#", Mainform.fp_ww_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-4m#", qtwp_mod.ToString("N2"), True)

        Replace_All_2(TextControlPrintFormEdit, "#a12-1m#", Mainform.qhtwd_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a12-2m#", Mainform.qhtws_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-6m#", Mainform.qtwdhe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-7m#", Mainform.qtwshe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-8m#", Mainform.qtwghe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-1m#", Mainform.sqtwghe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a7-9m#", aiqiw1_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-2m#", aiqiw2_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-3m#", qtwhee_mod.ToString("N2"), True)
        ' The electricity factor is the same unsuffixed Mainform.fp_strom as in the current state.
        Replace_All_2(TextControlPrintFormEdit, "#a10-4m#", Mainform.fp_strom.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a10-5m#", qtwhep_mod.ToString("N2"), True)

        ' The heating chain of the modernised state mirrors #a4-1# to #a4-8#, with the _mod fields
        ' of Mainform and of this form.
        Replace_All_2(TextControlPrintFormEdit, "#a19-1m#", Mainform.HzgErzeugerArt_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-1m#", Mainform.qce_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-2m#", Mainform.qd_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-3m#", Mainform.qs_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-4m#", Summe_q_hzg_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#eghm#", Mainform.eg_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-6m#", qe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#fphm#", Mainform.fp_hzg_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a4-8m#", qp_mod.ToString("N2"), True)

        ' ### WP-Hp-Heizung-Endenergie
        Replace_All_2(TextControlPrintFormEdit, "#a30m#", Mainform.qcehe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-1m#", Mainform.qdhe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-2m#", Mainform.qshe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-3m#", Mainform.qghe_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-4m#", aiqih1_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-5m#", qhee_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-6m#", Mainform.fp_strom.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#a30-7m#", qhep_mod.ToString("N2"), True)

        '######################################################################################
        '### Brennstoffbeelegung
        '######################################################################################
        '###Heizung
        ProgressBarReplace.PerformStep()
        ' The PerformStep just above is the seventh, 70 of 130. The fuel data now come from the
        ' _mod fields, so a changed fuel changes the heating value, the factor and the CO2 text.
        Replace_All_2(TextControlPrintFormEdit, "#BS1_HWm#", Mainform.heizwert_hzg_mod.ToString("N2") & " " & Mainform.heizwert_hzg_Einheit_mod, True)
        ' As in the current state, the factor is passed without ToString.
        Replace_All_2(TextControlPrintFormEdit, "#BS1_FPm#", Mainform.fp_hzg_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS1_CO2m#", Mainform.co2faktor_hzg_mod & " g/kWh", True)

        '###Wasser
        Replace_All_2(TextControlPrintFormEdit, "#BS2_HWm#", Mainform.heizwert_ww_mod.ToString("N2") & " " & Mainform.heizwert_ww_Einheit_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS2_FPm#", Mainform.fp_ww_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS2_CO2m#", Mainform.co2faktor_ww_mod & " g/kWh", True)

        '###Strom
        Replace_All_2(TextControlPrintFormEdit, "#BS3_HWm#", "1,00 kWh/kWh ", True)
        ' Electricity data are shared between the passes: fp_strom and co2faktor_strom have no
        ' _mod counterpart here.
        Replace_All_2(TextControlPrintFormEdit, "#BS3_FPm#", Mainform.fp_strom, True)
        Replace_All_2(TextControlPrintFormEdit, "#BS3_CO2m#", Mainform.co2faktor_strom & " g/kWh", True)

        '######################################################################################
        '### Heizkostenersparnis NEU
        '######################################################################################
        'Heizung
        Replace_All_2(TextControlPrintFormEdit, "#BS1_EMm#", Energiemenge_Hzg_Wärme_mod.ToString("N0") & " kWh", True)
        ' The modernised fuel quantity carries Mainform.einheit_hzg_mod as its unit, which can
        ' differ from the current-state unit.
        Replace_All_2(TextControlPrintFormEdit, "#BS1_BMm#", Brennstoffmenge_Hzg_mod.ToString("N0") & " " & Mainform.einheit_hzg_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK1_EPm#", Mainform.Kosten_Hzg_mod.ToString("N3") & " " & Mainform.Kosten_Hzg_Einheit_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK1_Km#", Heizkosten_Hzg_mod.ToString("N0") & " €", True)
        'Wasser
        Replace_All_2(TextControlPrintFormEdit, "#BS2_EMm#", Energiemenge_Ww_Wärme_mod.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#BS2_BMm#", Brennstoffmenge_Ww_mod.ToString("N0") & " " & Mainform.einheit_ww_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK2_EPm#", Mainform.Kosten_Ww_mod.ToString("N3") & " " & Mainform.Kosten_Ww_Einheit_mod, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK2_Km#", Heizkosten_Ww_mod.ToString("N0") & " €", True)
        'Strom-1
        Replace_All_2(TextControlPrintFormEdit, "#BS3_EMm#", Energiemenge_Hzg_mod.ToString("N0") & " " & Mainform.einheit_strom, True)
        ' The electricity rows of the modernised state keep the unsuffixed einheit_strom.
        Replace_All_2(TextControlPrintFormEdit, "#BK3_Km#", Kosten_Hilfsstrom_Hzg_mod.ToString("N0") & " €", True)
        'Strom-2
        Replace_All_2(TextControlPrintFormEdit, "#BS4_EMm#", Energiemenge_Ww_mod.ToString("N0") & " " & Mainform.einheit_strom, True)
        Replace_All_2(TextControlPrintFormEdit, "#BK4_Km#", Kosten_Hilfsstrom_Ww_mod.ToString("N0") & " €", True)
        'Strom - Gesamt
        Replace_All_2(TextControlPrintFormEdit, "#BK3_EPm#", Mainform.Kosten_Strom.ToString("N3") & " " & Mainform.Kosten_Strom_Einheit, True)

        'Summe
        Replace_All_2(TextControlPrintFormEdit, "#BK_Wm#", Heizkosten_Wärme_mod.ToString("N0") & " €", True)
        ' The modernised sum rows are in whole euros, like those of the current state.
        Replace_All_2(TextControlPrintFormEdit, "#BK_Hm#", Kosten_Hilfsstrom_mod.ToString("N0") & " €", True)
        Replace_All_2(TextControlPrintFormEdit, "#BK_Gm#", Kosten_Gesamt_mod.ToString("N0") & " €", True)
        ' This is the same horizon test as for the current state, so both tables use the same
        ' years. The #BK_J1# and #BK_J2# year labels are not passed a second time.
        If Mainform.modstatus_gebäudehülle = 0 And Mainform.modstatus_anlage > 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BK_W1m#", Kosten_Wärme_10_mod.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W2m#", Kosten_Wärme_15_mod.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W3m#", Kosten_Wärme_Summe_15_mod.ToString("N0") & " €", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BK_W1m#", Kosten_Wärme_15_mod.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W2m#", Kosten_Wärme_30_mod.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W3m#", Kosten_Wärme_Summe_30_mod.ToString("N0") & " €", True)
        End If

        ' The current yearly saving in whole euros. The same field appears again later as #BW_We#
        ' (N0) and #BW_We0# (N2).
        Replace_All_2(TextControlPrintFormEdit, "#BK_We#", Einsparung_Wärme_aktuell.ToString("N0") & " €", True)
        ' The saving rows use the horizon test a third time: 10/15 years only when the envelope is
        ' unchanged and the plant is modernised.
        If Mainform.modstatus_gebäudehülle = 0 And Mainform.modstatus_anlage > 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BK_W1e#", Einsparung_Wärme_10.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W2e#", Einsparung_Wärme_15.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W3e#", Einsparung_Wärme_Summe_15.ToString("N0") & " €", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BK_W1e#", Einsparung_Wärme_15.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W2e#", Einsparung_Wärme_30.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BK_W3e#", Einsparung_Wärme_Summe_30.ToString("N0") & " €", True)
        End If

        ' Doubles the escalation percentage: a setting of 3.0 prints as "6,0 %".
        Replace_All_2(TextControlPrintFormEdit, "#BK_TR_2#", (My.Settings.pKostenTeuerung * 2).ToString("N1") & " %", True)

        ' Both the 15-year and the 30-year saving variants are printed regardless of the horizon
        ' chosen above.
        Replace_All_2(TextControlPrintFormEdit, "#BK_W4#", Einsparung_Wärme_Summe_15_ohne_Preissteigerung.ToString("N0") & " €", True)
        Replace_All_2(TextControlPrintFormEdit, "#BK_W5#", Einsparung_Wärme_Summe_15_2.ToString("N0") & " €", True)

        Replace_All_2(TextControlPrintFormEdit, "#BK_W4_30#", Einsparung_Wärme_Summe_30_ohne_Preissteigerung.ToString("N0") & " €", True)
        Replace_All_2(TextControlPrintFormEdit, "#BK_W5_30#", Einsparung_Wärme_Summe_30_2.ToString("N0") & " €", True)

        '######################################################################################
        '### Ergebnisbericht NEU
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_Qhm#", qhm2_mod.ToString("N0") & " kWh/m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_Qtwm#", Mainform.qtwm2_mod.ToString("N0") & " kWh/m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_QEm#", Energiemenge_Hzg_WW_Wärme_m2_mod.ToString("N0") & " kWh/m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_QPm#", Primärenergiem2_mod.ToString("N0") & " kWh/m²", True)
        ' This is the same litre formula as #EKZ_Heizöl#, with Endenergie_Wärme_mod and the same
        ' Aw.
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_Heizölm#", (Endenergie_Wärme_mod / (Aw * 10.08)).ToString("N1") & " Liter/m²", True)
        Replace_All_2(TextControlPrintFormEdit, "#EKZ_CO2m#", co2_m2_mod.ToString("N1") & " kg/m²", True)

        Replace_All_2(TextControlPrintFormEdit, "#ME_Qhm#", QH_mod.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_Qtwm#", QTW_mod.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_QEm#", Energiemenge_Hzg_WW_Wärme_mod.ToString("N0") & " kWh", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_QPm#", Primärenergie_mod.ToString("N0") & " kWh", True)
        ' The absolute modernised litre figure divides Endenergie_Wärme_mod by 10.08, like
        ' #ME_Heizöl#.
        Replace_All_2(TextControlPrintFormEdit, "#ME_Heizölm#", (Endenergie_Wärme_mod / 10.08).ToString("N0") & " Liter", True)
        Replace_All_2(TextControlPrintFormEdit, "#ME_CO2m#", co2_emission_mod.ToString("N0") & " kg", True)

        ' The modernised key figures are eg_mod × fp_hzg_mod and etwg_mod × fp_ww_mod, computed
        ' here.
        Replace_All_2(TextControlPrintFormEdit, "#kz_hzgm#", (Mainform.eg_mod * Mainform.fp_hzg_mod).ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#kz_wwm#", (Mainform.etwg_mod * Mainform.fp_ww_mod).ToString("N2"), True)

        '######################################################################################
        '### Modernisierungsmaßnahmen und Sanierungspotenzial
        '######################################################################################
        If Mainform.TrackBarGebäudeDach.Value = 0 Then
            ' Roof value 0, modernised. A thickness of 0 in NumericUpDownmfd prints the existing
            ' UFD with three decimals and "Bauteil unverändert". Any other thickness prints
            ' U_Mod_fd and a text built from the thickness and the selected material.
            If Mainform.NumericUpDownmfd.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UDAm#", UFD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UDAm#", Mainform.U_Mod_fd.ToString("N3") & " W/m²K", True)
                ' With 12 in the spinner and a selected item X, the text is "Bauteil mit
                ' Zusatzdämmung 12 cm, WL X". A Nothing item adds nothing after "WL ", because &
                ' treats Nothing as an empty string.
                Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmfd.Value & " cm, WL " & Mainform.ComboBoxmfd.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BDAm#", bilanz_fd_mod.ToString("N2"), True)
            ' The rating compares U_Mod_fd even when the thickness is 0 and the printed value is
            ' UFD.
            If Mainform.U_Mod_fd <= Mainform.enev_ufd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WDAm#", "", True)
            ElseIf Mainform.U_Mod_fd <= Mainform.wschvo_ufd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WDAm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WDAm#", "", True)
            End If

            ' In this branch the OD modernisation row is marked "Bauteil nicht vorhanden", and its
            ' value, balance and rating slots are blank.
            Replace_All_2(TextControlPrintFormEdit, "#UODm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MOD#", "Bauteil nicht vorhanden", True)
            Replace_All_2(TextControlPrintFormEdit, "#BODm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WODm#", "", True)

        ElseIf Mainform.TrackBarGebäudeDach.Value = 1 Then

            ' Value 1 uses the OD thickness in NumericUpDownmod to choose between UOGD and
            ' U_Mod_od.
            If Mainform.NumericUpDownmod.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UODm#", UOGD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MOD#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UODm#", Mainform.U_Mod_od.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MOD#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmod.Value & " cm, WL " & Mainform.ComboBoxmod.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BODm#", bilanz_od_mod.ToString("N2"), True)
            If Mainform.U_Mod_od <= Mainform.enev_uod Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WODm#", "", True)
            ElseIf Mainform.U_Mod_od <= Mainform.wschvo_uod Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WODm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WODm#", "", True)
            End If
            ' With value 1 the DA row is marked not relevant and its remaining slots are blank.
            Replace_All_2(TextControlPrintFormEdit, "#UDAm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil energetisch nicht relevant", True)
            Replace_All_2(TextControlPrintFormEdit, "#BDAm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WDAm#", "", True)

        ElseIf Mainform.TrackBarGebäudeDach.Value = 2 Then

            ' Values 2 and 3 use the SD thickness in NumericUpDownmsd for the DA row.
            If Mainform.NumericUpDownmsd.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UDAm#", USD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UDAm#", Mainform.U_Mod_sd.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmsd.Value & " cm, WL " & Mainform.ComboBoxmsd.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BDAm#", bilanz_sd_mod.ToString("N2"), True)
            If Mainform.U_Mod_sd <= Mainform.enev_usd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WDAm#", "", True)
            ElseIf Mainform.U_Mod_sd <= Mainform.wschvo_usd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WDAm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WDAm#", "", True)
            End If
            ' In branch 2 the OD row has its own thickness check through NumericUpDownmod,
            ' independent of the SD thickness.
            If Mainform.NumericUpDownmod.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UODm#", UOGD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MOD#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UODm#", Mainform.U_Mod_od.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MOD#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmod.Value & " cm, WL " & Mainform.ComboBoxmod.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BODm#", bilanz_od_mod.ToString("N2"), True)
            If Mainform.U_Mod_od <= Mainform.enev_uod Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WODm#", "", True)
            ElseIf Mainform.U_Mod_od <= Mainform.wschvo_uod Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WODm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WODm#", "", True)
            End If

        ElseIf Mainform.TrackBarGebäudeDach.Value = 3 Then

            If Mainform.NumericUpDownmsd.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UDAm#", USD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UDAm#", Mainform.U_Mod_sd.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MDA#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmsd.Value & " cm, WL " & Mainform.ComboBoxmsd.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BDAm#", bilanz_sd_mod.ToString("N2"), True)
            If Mainform.U_Mod_sd <= Mainform.enev_usd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WDAm#", "", True)
            ElseIf Mainform.U_Mod_sd <= Mainform.wschvo_usd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WDAm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WDAm#", "", True)
            End If
            ' With value 3 the OD row is marked not relevant.
            Replace_All_2(TextControlPrintFormEdit, "#UODm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MOD#", "Bauteil energetisch nicht relevant", True)
            Replace_All_2(TextControlPrintFormEdit, "#BODm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WODm#", "", True)
        End If

        ' Outer wall, modernised: a thickness of 0 keeps UAW with three decimals; any other
        ' thickness prints U_Mod_aw with the insulation text.
        If Mainform.NumericUpDownmaw.Value = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#UAWm#", UAW.ToString("N3") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#MAW#", "Bauteil unverändert", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#UAWm#", Mainform.U_Mod_aw.ToString("N3") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#MAW#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmaw.Value & " cm, WL " & Mainform.ComboBoxmaw.SelectedItem, True)
        End If
        Replace_All_2(TextControlPrintFormEdit, "#BAWm#", bilanz_aw_mod.ToString("N2"), True)
        ' As with the roof, the rating compares U_Mod_aw whatever the thickness.
        If Mainform.U_Mod_aw <= Mainform.enev_uaw Then
            find_Bauteilwertung_green(TextControlPrintFormEdit, "#WAWm#", "", True)
        ElseIf Mainform.U_Mod_aw <= Mainform.wschvo_uaw Then
            find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WAWm#", "", True)
        Else
            find_Bauteilwertung_red(TextControlPrintFormEdit, "#WAWm#", "", True)
        End If
        ' Eighth progress step, 80 of 130.
        ProgressBarReplace.PerformStep()
        ' Windows are switched by the index of ComboBoxmfe, not by a thickness. Index 0 keeps UFE;
        ' any other index, including -1, prints U_Mod_fe and "neue " followed by the selected
        ' item.
        If Mainform.ComboBoxmfe.SelectedIndex = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#UFEm#", UFE.ToString("N3") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#MFE#", "Bauteil unverändert", True)

        Else
            Replace_All_2(TextControlPrintFormEdit, "#UFEm#", Mainform.U_Mod_fe.ToString("N3") & " W/m²K", True)
            Replace_All_2(TextControlPrintFormEdit, "#MFE#", "neue " & Mainform.ComboBoxmfe.SelectedItem, True)

        End If
        Replace_All_2(TextControlPrintFormEdit, "#BFEm#", bilanz_fe_mod.ToString("N2"), True)
        ' The window rating uses U_Mod_fe in both cases, like the other modernised parts.
        If Mainform.U_Mod_fe <= Mainform.enev_ufe Then
            find_Bauteilwertung_green(TextControlPrintFormEdit, "#WFEm#", "", True)
        ElseIf Mainform.U_Mod_fe <= Mainform.wschvo_ufe Then
            find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WFEm#", "", True)
        Else
            find_Bauteilwertung_red(TextControlPrintFormEdit, "#WFEm#", "", True)
        End If

        ' Basement value 0, modernised: only BP is evaluated, with the thickness in
        ' NumericUpDownmbp.
        If Mainform.TrackBarGebäudeKeller.Value = 0 Then
            If Mainform.NumericUpDownmbp.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UBPm#", UBP.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UBPm#", Mainform.U_Mod_bp.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmbp.Value & " cm, WL " & Mainform.ComboBoxmbp.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BBPm#", bilanz_bp_mod.ToString("N2"), True)
            If Mainform.U_Mod_bp <= Mainform.enev_ubp Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WBPm#", "", True)
            ElseIf Mainform.U_Mod_bp <= Mainform.wschvo_ubp Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WBPm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WBPm#", "", True)
            End If

            ' KD and KW rows get "Bauteil nicht vorhanden" in branch 0, matching the current-state
            ' table.
            Replace_All_2(TextControlPrintFormEdit, "#UKDm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MKD#", "Bauteil nicht vorhanden", True)
            Replace_All_2(TextControlPrintFormEdit, "#BKDm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKDm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#UKWm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MKW#", "Bauteil nicht vorhanden", True)
            Replace_All_2(TextControlPrintFormEdit, "#BKWm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKWm#", "", True)

        ElseIf Mainform.TrackBarGebäudeKeller.Value = 1 Then
            If Mainform.NumericUpDownmkd.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UKDm#", UKD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKD#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UKDm#", Mainform.U_Mod_kd.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKD#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmkd.Value & " cm, WL " & Mainform.ComboBoxmkd.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BKDm#", bilanz_kd_mod.ToString("N2"), True)
            If Mainform.U_Mod_kd <= Mainform.enev_ukd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKDm#", "", True)
            ElseIf Mainform.U_Mod_kd <= Mainform.wschvo_ukd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKDm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKDm#", "", True)
            End If
            ' In branch 1 KW and BP are marked not relevant.
            Replace_All_2(TextControlPrintFormEdit, "#UKWm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MKW#", "Bauteil energetisch nicht relevant", True)
            Replace_All_2(TextControlPrintFormEdit, "#BKWm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKWm#", "", True)

            Replace_All_2(TextControlPrintFormEdit, "#UBPm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil energetisch nicht relevant", True)
            Replace_All_2(TextControlPrintFormEdit, "#BBPm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WBPm#", "", True)

        ElseIf Mainform.TrackBarGebäudeKeller.Value = 2 Then
            ' Value 2 evaluates all three basement rows, each with its own thickness spinner.
            If Mainform.NumericUpDownmkd.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UKDm#", UKD.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKD#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UKDm#", Mainform.U_Mod_kd.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKD#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmkd.Value & " cm, WL " & Mainform.ComboBoxmkd.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BKDm#", bilanz_kd_mod.ToString("N2"), True)
            If Mainform.U_Mod_kd <= Mainform.enev_ukd Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKDm#", "", True)
            ElseIf Mainform.U_Mod_kd <= Mainform.wschvo_ukd Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKDm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKDm#", "", True)
            End If
            ' KW uses NumericUpDownmkw and U_Mod_kw.
            If Mainform.NumericUpDownmkw.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UKWm#", UKW.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKW#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UKWm#", Mainform.U_Mod_kw.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKW#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmkw.Value & " cm, WL " & Mainform.ComboBoxmkw.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BKWm#", bilanz_kw_mod.ToString("N2"), True)
            If Mainform.U_Mod_kw <= Mainform.enev_ukw Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKWm#", "", True)
            ElseIf Mainform.U_Mod_kw <= Mainform.wschvo_ukw Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKWm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKWm#", "", True)
            End If
            ' BP uses NumericUpDownmbp and U_Mod_bp, the same as in branch 0.
            If Mainform.NumericUpDownmbp.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UBPm#", UBP.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UBPm#", Mainform.U_Mod_bp.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmbp.Value & " cm, WL " & Mainform.ComboBoxmbp.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BBPm#", bilanz_bp_mod.ToString("N2"), True)
            If Mainform.U_Mod_bp <= Mainform.enev_ubp Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WBPm#", "", True)
            ElseIf Mainform.U_Mod_bp <= Mainform.wschvo_ubp Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WBPm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WBPm#", "", True)
            End If

        ElseIf Mainform.TrackBarGebäudeKeller.Value = 3 Then
            ' Value 3 evaluates KW and BP and then marks KD as not relevant.
            If Mainform.NumericUpDownmkw.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UKWm#", UKW.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKW#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UKWm#", Mainform.U_Mod_kw.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MKW#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmkw.Value & " cm, WL " & Mainform.ComboBoxmkw.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BKWm#", bilanz_kw_mod.ToString("N2"), True)
            If Mainform.U_Mod_kw <= Mainform.enev_ukw Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WKWm#", "", True)
            ElseIf Mainform.U_Mod_kw <= Mainform.wschvo_ukw Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WKWm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WKWm#", "", True)
            End If
            If Mainform.NumericUpDownmbp.Value = 0 Then
                Replace_All_2(TextControlPrintFormEdit, "#UBPm#", UBP.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil unverändert", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#UBPm#", Mainform.U_Mod_bp.ToString("N3") & " W/m²K", True)
                Replace_All_2(TextControlPrintFormEdit, "#MBP#", "Bauteil mit Zusatzdämmung " & Mainform.NumericUpDownmbp.Value & " cm, WL " & Mainform.ComboBoxmbp.SelectedItem, True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#BBPm#", bilanz_bp_mod.ToString("N2"), True)
            If Mainform.U_Mod_bp <= Mainform.enev_ubp Then
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WBPm#", "", True)
            ElseIf Mainform.U_Mod_bp <= Mainform.wschvo_ubp Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WBPm#", "", True)
            Else
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WBPm#", "", True)
            End If
            Replace_All_2(TextControlPrintFormEdit, "#UKDm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#MKD#", "Bauteil energetisch nicht relevant", True)
            Replace_All_2(TextControlPrintFormEdit, "#BKDm#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#WKDm#", "", True)
        End If

        '### Luftdichtheit
        If Mainform.modstatus_dicht = 0 Then
            ' modstatus_dicht = 0 keeps the current-state rating: the TrackBar decides the colour
            ' exactly as for #WLr#, #WLy# and #WLg#, only with the m tokens.
            Replace_All_2(TextControlPrintFormEdit, "#MLU#", "Luftdichtheit unverändert", True)
            If Mainform.TrackBarGebäudeLuftdichtheit.Value = 0 Then
                find_Bauteilwertung_red(TextControlPrintFormEdit, "#WLrm#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLym#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLgm#", "", True)
            ElseIf Mainform.TrackBarGebäudeLuftdichtheit.Value = 1 Then
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WLym#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLrm#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLgm#", "", True)
            Else
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WLgm#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLym#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLrm#", "", True)
            End If
        Else
            ' With an air-tightness measure, the radio button chooses yellow for the variant
            ' without the Blower-Door test. Any other state, both buttons unchecked included,
            ' gives green and the text with the test.
            If Mainform.RadioButtonmdicht2.Checked Then
                Replace_All_2(TextControlPrintFormEdit, "#MLU#", "neu mit Undichtigkeiten beseitigen (ohne Blower-Door Prüfung)", True)
                find_Bauteilwertung_yellow(TextControlPrintFormEdit, "#WLym#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLrm#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLgm#", "", True)

            Else
                Replace_All_2(TextControlPrintFormEdit, "#MLU#", "neu mit Undichtigkeiten beseitigen (inkl. Blower-Door Prüfung)", True)
                find_Bauteilwertung_green(TextControlPrintFormEdit, "#WLgm#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLym#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#WLrm#", "", True)
            End If
        End If
        'Bilanz

        If bilanz_heizung_mod > 0 Then
            ' The modernised balance rows apply the current-state rules to the _mod fields: a
            ' positive heating balance is a gain, anything else shows bilanz_hzg_erz_mod as a
            ' loss.
            Replace_All_2(TextControlPrintFormEdit, "#BHERZm#", bilanz_heizung_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ1m#", "Wärmegewinne", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ2m#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ3m#", bilanz_heizung_mod.ToString("N2"), True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHERZm#", bilanz_hzg_erz_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ1m#", "Wärmeverluste", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ2m#", bilanz_hzg_erz_mod.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BHERZ3m#", "", True)
        End If

        ' Same zero tests as in the current state: zero prints "0 kWh" with a blank detail column.
        If bilanz_hzg_vert_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHVERm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHVER2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHVERm#", bilanz_hzg_vert_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHVER2m#", bilanz_hzg_vert_mod.ToString("N2"), True)
        End If
        If bilanz_hzg_über_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBERm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBER2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBERm#", bilanz_hzg_über_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHÜBER2m#", bilanz_hzg_über_mod.ToString("N2"), True)
        End If
        If bilanz_hzg_spei_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEIm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEI2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEIm#", bilanz_hzg_spei_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BHSPEI2m#", bilanz_hzg_spei_mod.ToString("N2"), True)
        End If
        ' Ninth progress step, 90 of 130.
        ProgressBarReplace.PerformStep()
        ' These are the three hot-water cases of the current state, now with bilanz_wasser_mod and
        ' bilanz_ww_erz_mod.
        If bilanz_wasser_mod = 0 And bilanz_ww_erz_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWERZm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ1m#", "Wärmeverluste", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ2m#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ3m#", "", True)
        ElseIf bilanz_wasser_mod > 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWERZm#", bilanz_wasser_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ1m#", "Wärmegewinne", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ2m#", "", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ3m#", bilanz_wasser_mod.ToString("N2"), True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWERZm#", bilanz_ww_erz_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ1m#", "Wärmeverluste", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ2m#", bilanz_ww_erz_mod.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BWERZ3m#", "", True)
        End If

        If bilanz_ww_vert_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWVERm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWVER2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWVERm#", bilanz_ww_vert_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWVER2m#", bilanz_ww_vert_mod.ToString("N2"), True)
        End If
        ' Again the modernised solar checkbox, not the value, decides between "0 kWh" and the
        ' printed balance.
        If Mainform.CheckBoxmWWErzeugerSolaranlage.Checked = False Then
            Replace_All_2(TextControlPrintFormEdit, "#BWSOLm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSOL3m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWSOLm#", bilanz_solaranlage_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSOL3m#", bilanz_solaranlage_mod.ToString("N2"), True)
        End If
        If bilanz_ww_spei_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEIm#", "0 kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEI2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEIm#", bilanz_ww_spei_mod.ToString("N0") & " kWh", True)
            Replace_All_2(TextControlPrintFormEdit, "#BWSPEI2m#", bilanz_ww_spei_mod.ToString("N2"), True)
        End If

        ' A zero electricity balance leaves only its N2 column blank.
        If bilanz_hzg_strom_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BHSTRO2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BHSTRO2m#", bilanz_hzg_strom_mod.ToString("N2"), True)
        End If
        If bilanz_ww_strom_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BWSTRO2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BWSTRO2m#", bilanz_ww_strom_mod.ToString("N2"), True)
        End If
        If bilanz_hilfsenergie_mod = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#BSSTRO2m#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#BSSTRO2m#", bilanz_hilfsenergie_mod.ToString("N2"), True)
        End If

        ' These modernised totals are printed without a condition.
        Replace_All_2(TextControlPrintFormEdit, "#BSOLARm#", bilanz_solar_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BINTERNm#", bilanz_intern_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BGEWINNm#", bilanz_gewinne_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BLUFTm#", bilanz_luft_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BZAPFm#", bilanz_ww_zapf_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BVERLUSTm#", bilanz_verluste_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BWÄRMEm#", bilanz_endenergie_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BZUFUHRm#", bilanz_zufuhr_mod.ToString("N2"), True)

        '### Hüllflächenmodernisierung
        If Mainform.modstatus_gebäudehülle = 0 Then
            ' With no envelope modernisation both tokens read "ohne Modernisierung". With one,
            ' #modstatus_hülle# is blanked and #modstatus_gebäudehülle# reads "mit
            ' Modernisierung".
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_gebäudehülle#", "ohne Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_hülle#", "ohne Modernisierung", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_gebäudehülle#", "mit Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_hülle#", "", True)
        End If

        ' Heating status 0 gives "ohne Modernisierung" and "Anlage unverändert"; any other value
        ' gives the changed texts.
        If Mainform.modstatus_hzg = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_hzg#", "ohne Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#hzg_mod#", "Anlage unverändert", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_hzg#", "mit Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#hzg_mod#", "Anlage verändert", True)
        End If
        ' The hot-water status follows the same pattern with modstatus_ww.
        If Mainform.modstatus_ww = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_ww#", "ohne Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#ww_mod#", "Anlage unverändert", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_ww#", "mit Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#ww_mod#", "Anlage verändert", True)
        End If

        '### Heizung
        If Mainform.modstatus_hzg_erz = 0 Then
            ' Generator status 0 fills the generator tokens with "Erzeuger unverändert" and leaves
            ' #HzgErzeugerTyp_mod1# blank.
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_hzg_erz#", "ohne Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerTyp_mod2#", "Erzeuger unverändert", True)
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerArt_mod1#", "Erzeuger unverändert", True)
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerTyp_mod1#", "", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_hzg_erz#", "", True)
            ' Joins the modernised generator type and fuel with ", ": type T and fuel F give "T,
            ' F".
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerTyp_mod2#", Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem & ", " & Mainform.Brennstoff_hzg_mod, True)
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerArt_mod1#", Mainform.ComboBoxmHzgErzeugerArt.SelectedItem, True)
            Replace_All_2(TextControlPrintFormEdit, "#HzgErzeugerTyp_mod1#", Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem, True)
        End If

        ' The distribution, transfer and storage statuses each choose between a fixed
        ' "unverändert" text and the modernised control's value.
        If Mainform.modstatus_hzg_ver = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungTyp_mod1#", "Verteilung unverändert", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgVerteilungTyp_mod1#", Mainform.TextBoxmHzgVerteilungTyp.Text, True)
        End If
        If Mainform.modstatus_hzg_über = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgÜbergabeTyp_mod1#", "Übergabe unverändert", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgÜbergabeTyp_mod1#", Mainform.ComboBoxmHzgÜbergabeTyp.SelectedItem, True)
        End If
        If Mainform.modstatus_hzg_spei = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherTyp_mod1#", "Speicherung unverändert", True)

        Else
            Replace_All_2(TextControlPrintFormEdit, "#HzgSpeicherTyp_mod1#", Mainform.ComboBoxmHzgSpeicherungTyp.SelectedItem, True)
        End If

        '### Wassererwärmung
        If Mainform.modstatus_ww_erz = 0 Then
            ' The hot-water generator status 0 prints "Erzeuger unverändert" in both type tokens.
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_ww_erz#", "ohne Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod2#", "Erzeuger unverändert", True)
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod1#", "Erzeuger unverändert", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_ww_erz#", "", True)
            If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
                ' As in the description block, index 0 takes the text from the kind combo instead
                ' of the type combo.
                Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod2#", Mainform.ComboBoxmWWErzeugerArt.SelectedItem & ", " & Mainform.Brennstoff_ww_mod, True)
                Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod1#", Mainform.ComboBoxmWWErzeugerArt.SelectedItem, True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod2#", Mainform.ComboBoxmWWErzeugerTyp.SelectedItem & ", " & Mainform.Brennstoff_ww_mod, True)
                Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerTyp_mod1#", Mainform.ComboBoxmWWErzeugerTyp.SelectedItem, True)
            End If
        End If

        ' With an unchanged solar status the fixed text is printed, whatever the checkbox shows.
        If Mainform.modstatus_ww_sol = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage_mod1#", "Solaranlage unverändert", True)

        Else
            If Mainform.CheckBoxmWWErzeugerSolaranlage.CheckState = CheckState.Unchecked Then
                Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage_mod1#", "ohne Solaranlage", True)
            Else
                Replace_All_2(TextControlPrintFormEdit, "#WwErzeugerSolaranlage_mod1#", "mit Solaranlage", True)
            End If
        End If

        ' The distribution type is taken from the modernised combo only when modstatus_ww_ver is
        ' nonzero.
        If Mainform.modstatus_ww_ver = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungTyp_mod1#", "Verteilung unverändert", True)

        Else
            Replace_All_2(TextControlPrintFormEdit, "#WwVerteilungTyp_mod1#", Mainform.ComboBoxmWWVerteilungTyp.SelectedItem, True)
        End If
        ' With unchanged storage the location token is blank in every sub-case; only a modernised
        ' storage prints a location.
        If Mainform.modstatus_ww_spei = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherTyp_mod1#", "Speicherung unverändert", True)
            If (Mainform.TextBoxmWWSpeicherungTyp.Text = "indirekt beheizter Zentralspeicher" Or Mainform.TextBoxmWWSpeicherungTyp.Text = "elektrisch beheizter Zentralspeicher") Then
                If Mainform.CheckBoxmWWSpeicherAufstellort.CheckState = CheckState.Unchecked Then
                    Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod1#", "", True)
                Else
                    Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod1#", "", True)
                End If
            Else
                Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod1#", "", True)
            End If

        Else
            ' A modernised storage prints the storage text and applies the usual two-string
            ' location rule.
            Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherTyp_mod1#", Mainform.TextBoxmWWSpeicherungTyp.Text, True)
            If (Mainform.TextBoxmWWSpeicherungTyp.Text = "indirekt beheizter Zentralspeicher" Or Mainform.TextBoxmWWSpeicherungTyp.Text = "elektrisch beheizter Zentralspeicher") Then
                If Mainform.CheckBoxmWWSpeicherAufstellort.CheckState = CheckState.Unchecked Then
                    Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod1#", "im unbeheizten Bereich", True)
                Else
                    Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod1#", "im beheizten Bereich", True)
                End If
            Else
                Replace_All_2(TextControlPrintFormEdit, "#WwSpeicherOrt_mod1#", "", True)
            End If
        End If

        ' modstatus_geb drives two tokens. An unchanged building gives "ohne Modernisierung"
        ' twice; otherwise #modstatus_gebäude# is blank and the heating-cost label reads "nach
        ' Modernisierung".
        If Mainform.modstatus_geb = 0 Then
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_gebäude#", "ohne Modernisierung", True)
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_heizkosten#", "ohne Modernisierung", True)
        Else
            Replace_All_2(TextControlPrintFormEdit, "#modstatus_gebäude#", "", True)

            Replace_All_2(TextControlPrintFormEdit, "#modstatus_heizkosten#", "nach Modernisierung", True)
        End If

        '### Verbrauchsbewertung und Ersparnis

        If Mainform.modstatus_geb = 0 Then
            ' A zero modstatus_geb gives the fixed "unchanged, no measures" text without looking
            ' at the energy values.
            Replace_All_2(TextControlPrintFormEdit, "#Verbrauchsbewertung#", "Der Energieverbrauch bleibt unverändert, da keine Energiesparmaßnahmen getroffen wurden.", True)
        Else
            ' The "unchanged despite measures" text depends on exact numeric equality of
            ' bilanz_endenergie and bilanz_endenergie_mod; any difference counts as changed.
            If Mainform.modstatus_geb > 0 And bilanz_endenergie = bilanz_endenergie_mod Then
                Replace_All_2(TextControlPrintFormEdit, "#Verbrauchsbewertung#", "Der Energieverbrauch bleibt unverändert, da Modernisierungsmaßnahmen getroffen wurden, die keine energetische Verbesserung zur Folge haben.", True)
            ElseIf Mainform.modstatus_geb > 0 And Not (bilanz_endenergie = bilanz_endenergie_mod) Then
                ' The three texts cover envelope and plant, envelope only, and plant only. If
                ' modstatus_gebäudehülle and modstatus_anlage are both zero or below while the
                ' energies differ, no branch matches and #Verbrauchsbewertung# is not passed.
                If Mainform.modstatus_gebäudehülle > 0 And Mainform.modstatus_anlage > 0 Then
                    Replace_All_2(TextControlPrintFormEdit, "#Verbrauchsbewertung#", "Der Energieverbrauch verändert sich durch Energiesparmaßnahmen an der Gebäudehülle und Anlagentechnik.", True)
                ElseIf Mainform.modstatus_gebäudehülle > 0 And Mainform.modstatus_anlage = 0 Then
                    Replace_All_2(TextControlPrintFormEdit, "#Verbrauchsbewertung#", "Der Energieverbrauch verändert sich durch Energiesparmaßnahmen an der Gebäudehülle.", True)
                ElseIf Mainform.modstatus_gebäudehülle = 0 And Mainform.modstatus_anlage > 0 Then
                    Replace_All_2(TextControlPrintFormEdit, "#Verbrauchsbewertung#", "Der Energieverbrauch verändert sich durch Energiesparmaßnahmen an der Anlagentechnik.", True)
                End If
            End If
        End If
        ' The EnEV reference values are passed without ToString, unlike the N2 forms with units
        ' used in the part tables.
        Replace_All_2(TextControlPrintFormEdit, "#UFDEnev#", Mainform.enev_ufd, True)
        Replace_All_2(TextControlPrintFormEdit, "#UDAEnev#", Mainform.enev_usd, True)
        Replace_All_2(TextControlPrintFormEdit, "#UODEnev#", Mainform.enev_uod, True)
        Replace_All_2(TextControlPrintFormEdit, "#UAWEnev#", Mainform.enev_uaw, True)
        Replace_All_2(TextControlPrintFormEdit, "#UFEEnev#", Mainform.enev_ufe, True)
        Replace_All_2(TextControlPrintFormEdit, "#UGLEnev#", Mainform.enev_ugl, True)
        Replace_All_2(TextControlPrintFormEdit, "#UTUEnev#", Mainform.enev_utu, True)
        Replace_All_2(TextControlPrintFormEdit, "#UKDEnev#", Mainform.enev_ukd, True)
        Replace_All_2(TextControlPrintFormEdit, "#UKWEnev#", Mainform.enev_ukw, True)
        Replace_All_2(TextControlPrintFormEdit, "#UBPEnev#", Mainform.enev_ubp, True)

        '######################################################################################
        '### Bilder kopieren
        '######################################################################################
        ProgressBarReplace.PerformStep()
        ' The PerformStep above is the tenth. Each image Mainform's PictureBox currently shows is
        ' wrapped in a TXTextControl.Image and passed to Replace_Bild with its token, so those
        ' pictures must be drawn before this runs.
        Dim Objektbild As New TXTextControl.Image(Mainform.PictureBoxObjektBild.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Projektbild#", Objektbild, True)

        Dim skala_qp_ As New TXTextControl.Image(Mainform.PictureBoxSkalaQp.Image)
        ' The tokens ending in _2 receive the PictureBoxSkala… scale images; the plain tokens
        ' further down receive the PictureBoxSkalaSingle… images.
        Replace_Bild(TextControlPrintFormEdit, "#Skala_QP_2#", skala_qp_, True)
        Dim skala_qh_ As New TXTextControl.Image(Mainform.PictureBoxSkalaQh.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_QH_2#", skala_qh_, True)
        Dim skala_qE_ As New TXTextControl.Image(Mainform.PictureBoxSkalaQe.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_QE_2#", skala_qE_, True)
        Dim skala_egh_ As New TXTextControl.Image(Mainform.PictureBoxSkalaegHzg.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_eg_hzg_2#", skala_egh_, True)
        Dim Skala_egw_ As New TXTextControl.Image(Mainform.PictureBoxSkalaegWw.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_eg_ww_2#", Skala_egw_, True)
        ' Eleventh progress step, 110 of 130.
        ProgressBarReplace.PerformStep()
        Dim Skala_ep_ As New TXTextControl.Image(Mainform.PictureBoxSkalaep.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_ep_2#", Skala_ep_, True)
        Dim Skala_Co2_ As New TXTextControl.Image(Mainform.PictureBoxSkalaCo2.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_co2_2#", Skala_Co2_, True)
        Dim Skala_liter_ As New TXTextControl.Image(Mainform.PictureBoxSkalaLiterHaus.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_Liter_Heizöl_2#", Skala_liter_, True)
        Dim Skala_kz_hzg_ As New TXTextControl.Image(Mainform.PictureBoxSkalaKennzahlHzg.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_kz_hzg_2#", Skala_kz_hzg_, True)
        Dim Skala_kz_ww_ As New TXTextControl.Image(Mainform.PictureBoxSkalaKennzahlWw.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_kz_ww_2#", Skala_kz_ww_, True)

        ' #Skala_QE# takes the single-scale image, while #Skala_QE_2# above took
        ' PictureBoxSkalaQe.
        Dim Skala_qe_gesamt_ As New TXTextControl.Image(Mainform.PictureBoxSkalaSingleQe.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_QE#", Skala_qe_gesamt_, True)

        ' Twelfth progress step, 120 of 130.
        ProgressBarReplace.PerformStep()

        ' The remaining single-scale images go to the tokens without the _2 suffix.
        Dim Skala_eg_hzg_gesamt_ As New TXTextControl.Image(Mainform.PictureBoxSkalaSingleegHzg.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_eg_hzg#", Skala_eg_hzg_gesamt_, True)
        Dim Skala_eg_ww_gesamt_ As New TXTextControl.Image(Mainform.PictureBoxSkalaSingleegWw.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_eg_ww#", Skala_eg_ww_gesamt_, True)
        Dim Skala_Liter_gesamt_ As New TXTextControl.Image(Mainform.PictureBoxSkalaSingleLiterHaus.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_Liter_Heizöl#", Skala_Liter_gesamt_, True)
        Dim Skala_kz_hzg_gesamt_ As New TXTextControl.Image(Mainform.PictureBoxSkalaSingleKennzahlHzg.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_kz_hzg#", Skala_kz_hzg_gesamt_, True)
        Dim Skala_kz_ww_gesamt_ As New TXTextControl.Image(Mainform.PictureBoxSkalaSingleKennzahlWw.Image)
        Replace_Bild(TextControlPrintFormEdit, "#Skala_kz_ww#", Skala_kz_ww_gesamt_, True)

        ' The thirteenth step fills the bar: 130 of 130.
        ProgressBarReplace.PerformStep()

        '######################################################################################
        '### Additionale Informationen (Bericht)
        '######################################################################################
        Replace_All_2(TextControlPrintFormEdit, "#BW_Erg#", Mainform.LabelErgebnisBewertung.Text, True)
        ' The cost figures appear twice: the tokens without 0 in N0 and those ending in 0 in N2.
        ' 1234.56 prints as "1.235" and "1.234,56" under a German culture.
        Replace_All_2(TextControlPrintFormEdit, "#BW_W#", Heizkosten_Wärme.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_Wm#", Heizkosten_Wärme_mod.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_We#", Einsparung_Wärme_aktuell.ToString("N0"), True)

        Replace_All_2(TextControlPrintFormEdit, "#BW_W0#", Heizkosten_Wärme.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_Wm0#", Heizkosten_Wärme_mod.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_We0#", Einsparung_Wärme_aktuell.ToString("N2"), True)

        ' The measure costs come in the same N0 and N2 pairs; #BW_MS1# is the exception,
        ' Massnahmenkosten2 in N0.
        Replace_All_2(TextControlPrintFormEdit, "#BW_M1#", Mainform.Gebäudekosten.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_M2#", Mainform.Anlagenkosten.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_M3#", Mainform.Anlagenkosten2.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_MS#", Mainform.Massnahmenkosten.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_M11#", Mainform.Gebäudekosten.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_M21#", Mainform.Anlagenkosten.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_M31#", Mainform.Anlagenkosten2.ToString("N2"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_MS1#", Mainform.Massnahmenkosten2.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_TR#", My.Settings.pKostenTeuerung.ToString("N1"), True)
        ' The interest rate is passed without formatting, as are the period and the amortisation
        ' label below.
        Replace_All_2(TextControlPrintFormEdit, "#BW_ZI#", Mainform.Zinssatz, True)

        ' The annuity factors get six decimals, so a factor such as 0.051019 keeps all its digits.
        Replace_All_2(TextControlPrintFormEdit, "#BW_AN1#", Mainform.Annuität_30.ToString("N6"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_AN2#", Mainform.Annuität_15.ToString("N6"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_J2#", Mainform.Betrachtungszeitraum, True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_Amort#", Mainform.LabelErgebnisAmWert.Text, True)

        ' The cost inputs per building part come straight from the NumericUpDown values, rounded
        ' to whole numbers.
        Replace_All_2(TextControlPrintFormEdit, "#BW_DA#", Mainform.NumericUpDownKostenDa.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_OD#", Mainform.NumericUpDownKostenOd.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_AW#", Mainform.NumericUpDownKostenAw.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_FE#", Mainform.NumericUpDownKostenFe.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_KD#", Mainform.NumericUpDownKostenKd.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_KW#", Mainform.NumericUpDownKostenKw.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_BP#", Mainform.NumericUpDownKostenBp.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_LU#", Mainform.NumericUpDownKostenLu.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_HZ#", Mainform.NumericUpDownKostenHzg.Value.ToString("N0"), True)
        Replace_All_2(TextControlPrintFormEdit, "#BW_WW#", Mainform.NumericUpDownKostenWw.Value.ToString("N0"), True)

        ' These are counters for the yearly token loops; the year number is appended to the token
        ' text.
        Dim SP_Best As Integer
        Dim i As Integer
        Dim j As Integer
        Dim sp_zaehler As Integer

        ' The cost table depends on which costs are positive: envelope and plant, envelope only,
        ' or plant only. With both at zero or below none of the branches runs, and none of the
        ' yearly #BW_…# tokens, #BW_HeS#, #BW_KS# or #BW_Über# is passed.
        If Mainform.Gebäudekosten > 0 And Mainform.Anlagenkosten > 0 Then
            ' 30 table rows. SP_Best - 15 = 15 splits the table into years 1 to 15 and 16 to 30.
            SP_Best = 30
            For sp_zaehler = 1 To SP_Best
                ' Year n cost = Heizkosten_Wärme × (1 + pKostenTeuerung / 100)^n. 1000 € at 3 %
                ' give 1030.00 for year 1, 1060.90 for year 2 and about 2427.26 for year 30. The
                ' closing # keeps #BW_W1# from being part of #BW_W10# to #BW_W19#.
                Replace_All_2(TextControlPrintFormEdit, "#BW_W" & sp_zaehler.ToString & "#", (Heizkosten_Wärme * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_We" & sp_zaehler.ToString & "#", (Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler).ToString("N2"), True)
                ' The escalated saving applies the same factor to the current-minus-modernised
                ' difference: 1000 − 700 = 300 becomes 309.00 in year 1 at 3 %.
                Replace_All_2(TextControlPrintFormEdit, "#BW_He" & sp_zaehler.ToString & "#", ((Heizkosten_Wärme - Heizkosten_Wärme_mod) * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler).ToString("N2"), True)
                ' The envelope capital cost is the same in every year, without escalation.
                Replace_All_2(TextControlPrintFormEdit, "#BW_B" & sp_zaehler.ToString & "#", Mainform.Kapitalkosten_Gebäudehülle.ToString("N2"), True)
            Next
            ' The plant capital cost is printed for years 1 to 15.
            For i = 1 To (SP_Best - 15)
                Replace_All_2(TextControlPrintFormEdit, "#BW_A" & i.ToString & "#", Mainform.Kapitalkosten_Anlage.ToString("N2"), True)
            Next

            ' The plant column is blanked for years 16 to 30.
            For j = 16 To (SP_Best)
                Replace_All_2(TextControlPrintFormEdit, "#BW_A" & j.ToString & "#", "", True)
            Next
            ' The Nachtrag column is blank for years 1 to 15 and filled for 16 to 30, the reverse
            ' of the A column.
            For i = 1 To (SP_Best - 15)
                Replace_All_2(TextControlPrintFormEdit, "#BW_N" & i.ToString & "#", "", True)
            Next

            For j = 16 To (SP_Best)
                Replace_All_2(TextControlPrintFormEdit, "#BW_N" & j.ToString & "#", Mainform.Kapitalkosten_Anlage_Nachtrag.ToString("N2"), True)
            Next

            ' Total capital cost per year is envelope plus plant for years 1 to 15 and envelope
            ' plus Nachtrag for years 16 to 30.
            For i = 1 To (SP_Best - 15)

                Replace_All_2(TextControlPrintFormEdit, "#BW_K" & i.ToString & "#", (Mainform.Kapitalkosten_Gebäudehülle + Mainform.Kapitalkosten_Anlage).ToString("N2"), True)
            Next
            For j = 16 To (SP_Best)
                Replace_All_2(TextControlPrintFormEdit, "#BW_K" & j.ToString & "#", (Mainform.Kapitalkosten_Gebäudehülle + Mainform.Kapitalkosten_Anlage_Nachtrag).ToString("N2"), True)
            Next

            ' This branch uses the 30-year sums for the summed heat-cost saving, once with two
            ' decimals and once in whole euros.
            Replace_All_2(TextControlPrintFormEdit, "#BW_HeS#", (Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod).ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_Hke#", (Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod).ToString("N0") & " €", True)

            Replace_All_2(TextControlPrintFormEdit, "#BW_KS#", Mainform.Kapitalkosten_Summe.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_Kap#", Mainform.Kapitalkosten_Summe.ToString("N0") & " €", True)

            Replace_All_2(TextControlPrintFormEdit, "#BW_Über#", Mainform.Überschuss.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_ÜB#", Mainform.Überschuss.ToString("N2"), True)
        ElseIf Mainform.Gebäudekosten > 0 And Mainform.Anlagenkosten = 0 Then
            ' In the envelope-only branch all 30 years are filled, the A and N columns are blank,
            ' and K equals the envelope capital cost.
            Dim SP_Best2 As Integer
            Dim sp_zaehler2 As Integer

            ' Also 30 rows here, but without the split at year 15.
            SP_Best2 = 30

            For sp_zaehler2 = 1 To SP_Best2
                Replace_All_2(TextControlPrintFormEdit, "#BW_W" & sp_zaehler2.ToString & "#", (Heizkosten_Wärme * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler2).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_We" & sp_zaehler2.ToString & "#", (Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler2).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_He" & sp_zaehler2.ToString & "#", ((Heizkosten_Wärme - Heizkosten_Wärme_mod) * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler2).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_B" & sp_zaehler2.ToString & "#", Mainform.Kapitalkosten_Gebäudehülle.ToString("N2"), True)
                ' With no plant cost, both plant-related columns are passed blank for every year.
                Replace_All_2(TextControlPrintFormEdit, "#BW_A" & sp_zaehler2.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_N" & sp_zaehler2.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_K" & sp_zaehler2.ToString & "#", Mainform.Kapitalkosten_Gebäudehülle.ToString("N2"), True)
            Next
            ' This branch also uses the 30-year sums.
            Replace_All_2(TextControlPrintFormEdit, "#BW_HeS#", (Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod).ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_Hke#", (Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod).ToString("N0") & " €", True)

            Replace_All_2(TextControlPrintFormEdit, "#BW_KS#", Mainform.Kapitalkosten_Summe.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_Kap#", Mainform.Kapitalkosten_Summe.ToString("N0") & " €", True)

            Replace_All_2(TextControlPrintFormEdit, "#BW_Über#", Mainform.Überschuss.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_ÜB#", Mainform.Überschuss.ToString("N2"), True)

        ElseIf Mainform.Gebäudekosten = 0 And Mainform.Anlagenkosten > 0 Then
            ' Plant only: the table ends after 15 years. Years 1 to 15 get the escalated costs,
            ' with A and K set to the plant capital cost and N blank. The loops further down clear
            ' W, We, He, A, N and K for years 16 to 30, and B for all 30 years.
            Dim SP_Best3 As Integer
            Dim i3 As Integer
            Dim j3 As Integer
            Dim sp_zaehler3 As Integer

            SP_Best3 = 30
            For sp_zaehler3 = 1 To SP_Best3 - 15
                Replace_All_2(TextControlPrintFormEdit, "#BW_W" & sp_zaehler3.ToString & "#", (Heizkosten_Wärme * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler3).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_We" & sp_zaehler3.ToString & "#", (Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler3).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_He" & sp_zaehler3.ToString & "#", ((Heizkosten_Wärme - Heizkosten_Wärme_mod) * ((My.Settings.pKostenTeuerung / 100) + 1) ^ sp_zaehler3).ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_A" & sp_zaehler3.ToString & "#", Mainform.Kapitalkosten_Anlage.ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_K" & sp_zaehler3.ToString & "#", Mainform.Kapitalkosten_Anlage.ToString("N2"), True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_N" & sp_zaehler3.ToString & "#", "", True)
            Next

            For j3 = 16 To SP_Best3
                Replace_All_2(TextControlPrintFormEdit, "#BW_W" & j3.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_We" & j3.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_He" & j3.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_A" & j3.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_N" & j3.ToString & "#", "", True)
                Replace_All_2(TextControlPrintFormEdit, "#BW_K" & j3.ToString & "#", "", True)
            Next
            For i3 = 1 To SP_Best3
                Replace_All_2(TextControlPrintFormEdit, "#BW_B" & i3.ToString & "#", "", True)
            Next
            ' The plant-only branch uses the 15-year sums, matching its 15 filled rows.
            Replace_All_2(TextControlPrintFormEdit, "#BW_HeS#", (Kosten_Wärme_Summe_15 - Kosten_Wärme_Summe_15_mod).ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_Hke#", (Kosten_Wärme_Summe_15 - Kosten_Wärme_Summe_15_mod).ToString("N0") & " €", True)

            ' The capital-cost total and the surplus come from Mainform in every branch.
            Replace_All_2(TextControlPrintFormEdit, "#BW_KS#", Mainform.Kapitalkosten_Summe.ToString("N2"), True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_Kap#", Mainform.Kapitalkosten_Summe.ToString("N0") & " €", True)

            Replace_All_2(TextControlPrintFormEdit, "#BW_Über#", Mainform.Überschuss.ToString("N0") & " €", True)
            Replace_All_2(TextControlPrintFormEdit, "#BW_ÜB#", Mainform.Überschuss.ToString("N2"), True)
        End If


        '###########################################################################################
        'Fußzeile
        '###########################################################################################
        Dim w_Section As Section
        Dim w_Footer As HeaderFooter

        ' Takes the section returned by Sections.GetItem() and asks it for its footer.
        w_Section = TextControlPrintFormEdit.Sections.GetItem
        w_Footer = w_Section.HeadersAndFooters.GetItem(HeaderFooterType.Footer)

        ' The Nothing check skips the footer step when no footer object comes back.
        If Not w_Footer Is Nothing Then
            ' Only the object address is passed to the footer; other tokens are not handed to
            ' Replace_Footer_2.
            Replace_Footer_2(w_Footer, "#ObjektStrasse#", Mainform.TextBoxObjektStrasse.Text, True)
            Replace_Footer_2(w_Footer, "#ObjektOrt#", Mainform.TextBoxObjektOrt.Text, True)
        End If

        ' Hides the progress panel after all tokens and images have been passed. This line is
        ' reached only if nothing above threw.
        PanelProgressbar.Visible = False
        ' Moves the selection start to position 0 once everything has been passed.
        TextControlPrintFormEdit.Selection.Start = 0
    End Sub

End Class
