Option Strict Off
Imports System.Math
Module modul_Heizung_2014
    ''' <summary>
    ''' Computes the base results eg, qghe, qce, qcehe, qd, qdhe, qs and qshe, then copies the
    ''' selected type texts to Mainform. The generator blocks are separate If statements, not
    ''' ElseIf. Each compares SelectedItem with a different literal, so at most one block runs. If
    ''' the selection matches none of them, no value is recomputed and the previous results stay as
    ''' they were. Comparing the Object SelectedItem with a String compiles only because Option
    ''' Strict is Off, and the comparison is resolved at run time.
    ''' </summary>
    Public Sub Anlagenkennwerte()
        'Anlagenkenwerte nach DIN TS 12831, Beiblatt 1, Tabellen 8, 9'
        '1. Wärmeerzeugung
        'Konstanttemperaturkessel'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
            ' The build year selects one of three rows: 1995 or later, 1986 or earlier, and the
            ' Else branch for 1987 to 1994.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                ' The eg values fall as the area column grows (1.33, 1.23, 1.16) and so do the
                ' qghe values (0.7, 0.4, 0.2), so a larger An yields a smaller effort number after
                ' interpolation.
                Mainform.eg150 = 1.33 : Mainform.eg500 = 1.23 : Mainform.eg2500 = 1.16
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                ' Teil_3_Hzg_Erzeuger reads all six table fields set just above, so this call has
                ' to follow those assignments and not precede them.
                Call Teil_3_Hzg_Erzeuger()
            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.47 : Mainform.eg500 = 1.36 : Mainform.eg2500 = 1.28
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.34 : Mainform.eg500 = 1.26 : Mainform.eg2500 = 1.19
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            ' Central boilers combine the fixed central transfer value, the Verteilung_Hzg_7055
            ' table and a storage step. The storage step runs last, so the An1/An2 values it
            ' leaves are the ones that remain in Mainform afterwards.
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_7055()
            ' Only storage index 1 loads the buffer table. Any other index, including -1 when
            ' nothing is selected, clears all storage values through Pufferspeicher_ohne.
            If Mainform.ComboBoxHzgSpeicherungTyp.SelectedIndex = 1 Then
                Call Pufferspeicher_Holzkessel()
            Else
                Call Pufferspeicher_ohne()
            End If
        End If
        'Niedertemperaturkessel'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
            ' Uses the same year split and area columns as the constant-temperature boiler but
            ' with lower effort numbers. The storage list is not read here, so storage is always
            ' cleared.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14 : Mainform.eg500 = 1.11 : Mainform.eg2500 = 1.09
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.24 : Mainform.eg500 = 1.21 : Mainform.eg2500 = 1.18
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.19 : Mainform.eg500 = 1.15 : Mainform.eg2500 = 1.13
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_7055()
            Call Pufferspeicher_ohne()
        End If
        'Brennwertkessel'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
            ' The 1987–1994 row and the 1995 row share eg2500 = 1.04, so for An of 2500 or more
            ' both rows give the same eg.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.07 : Mainform.eg500 = 1.05 : Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.11 : Mainform.eg500 = 1.09 : Mainform.eg2500 = 1.07
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.09 : Mainform.eg500 = 1.06 : Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_7055()
            Call Pufferspeicher_ohne()
        End If
        'Brennwertkessel, verbessert'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
            ' The improved condensing boiler ignores the build year and uses the
            ' Verteilung_Hzg_5545 table instead of Verteilung_Hzg_7055.
            Mainform.eg150 = 0.99 : Mainform.eg500 = 0.98 : Mainform.eg2500 = 0.97
            Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_ohne()
        End If
        'Wärmepumpe Außenluft'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
            ' egzusatz6 is 0.91 without an additional heater and 1.0 with one. Both factors are
            ' set before the year test because all six products below use them.
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz6 = 0.91
            Else
                Mainform.egzusatz6 = 1.0
            End If
            ' egzusatz7 is 1.0 only for transfer index 0. Any other index, including -1 for no
            ' selection, gives 0.88.
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            ' Example for a build year of 1995 or later, with no additional heater and transfer
            ' index 0: eg = 0.39 × 0.91 × 1.0 = 0.3549 in all three columns, so the area step
            ' returns 0.3549 for any An. With transfer index 2 the result is 0.39 × 0.91 × 0.88 ≈
            ' 0.3123.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                ' This heat pump carries no generator auxiliary energy in any column, so qghe ends
                ' up 0 whatever An is.
                Mainform.qghe150 = 0 : Mainform.qghe500 = 0 : Mainform.qghe2500 = 0
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0 : Mainform.qghe500 = 0 : Mainform.qghe2500 = 0
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            ' Heat pumps always take the heat pump buffer table, and the storage type list is not
            ' consulted.
            Call Pufferspeicher_Wärmepumpe()
        End If
        'Wärmepumpe Erdreich'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
            ' For this heat pump egzusatz6 is not read. The additional heater raises the factor
            ' instead (egzusatz8 = 1.09), whereas for the air heat pump it removed a reduction.
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz8 = 1.0
            Else
                Mainform.egzusatz8 = 1.09
            End If
            ' Example for 1995 or later, transfer index 0 and the additional heater checked: eg =
            ' 0.27 × 1.0 × 1.09 = 0.2943. Unlike eg, qghe varies with area (1.2, 1.0, 0.9) and is
            ' interpolated.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.0 : Mainform.qghe2500 = 0.9
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.0 : Mainform.qghe2500 = 0.9
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_Wärmepumpe()
        End If
        'Wärmepumpe Grundwasser'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
            ' Same factor logic as the ground heat pump above, with smaller base numbers and
            ' higher auxiliary energy.
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz8 = 1.0
            Else
                Mainform.egzusatz8 = 1.09
            End If
            ' Only two year rows exist here, so every year below 1995 takes the 0.27 row.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9 : Mainform.qghe500 = 1.7 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9 : Mainform.qghe500 = 1.7 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_Wärmepumpe()
        End If
        'Elektrospeicher (Blockspeicher)'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
            ' The value 1.02 is identical in all columns, so eg comes out as 1.02 for any An and
            ' qghe as 0.
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            ' The heating-circuit check box selects Verteilung_Hzg_7055 when checked and
            ' Verteilung_Hzg_5545 otherwise.
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Call Verteilung_Hzg_7055()
            Else
                Call Verteilung_Hzg_5545()
            End If
            ' Storage values come from the electric central storage table, and the storage type
            ' list is not read.
            Call elekktrischer_Zentralspeicher()
        End If
        '## 4.2.5.2 d)
        'Nah/Fernwärme'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
            ' Uses the same generator values as the block storage, but the storage step clears
            ' storage instead of loading a table.
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Call Verteilung_Hzg_7055()
            Else
                Call Verteilung_Hzg_5545()
            End If
            Call Pufferspeicher_ohne()
        End If
        'Gas-Therme (Umlaufwasserheizer)'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
            ' All area columns are equal, so only the build year (before 1995 or from 1995)
            ' changes eg and qghe.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14 : Mainform.eg500 = 1.14 : Mainform.eg2500 = 1.14
                Mainform.qghe150 = 1.5 : Mainform.qghe500 = 1.5 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.24 : Mainform.eg500 = 1.24 : Mainform.eg2500 = 1.24
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.2 : Mainform.qghe2500 = 1.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            ' The apartment distribution table also has equal columns, so qd for these units
            ' depends on the distribution year alone.
            Call Verteilung_Hzg_Wohnung()
            Call Pufferspeicher_ohne()
        End If
        'Gas-Brennwerttherme'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
            ' This unit ignores the generator build year completely.
            Mainform.eg150 = 1.07 : Mainform.eg500 = 1.07 : Mainform.eg2500 = 1.07
            Mainform.qghe150 = 1.5 : Mainform.qghe500 = 1.5 : Mainform.qghe2500 = 1.5
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_Wohnung()
            Call Pufferspeicher_ohne()
        End If
        'Ölofen'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Ölofen" Then
            ' For room heaters, Übergabe_Hzg_raum and Verteilung_Hzg_dezentral set qce, qcehe, qd
            ' and qdhe to 0 and storage is cleared, so eg is the only nonzero result.
            Mainform.eg150 = 1.4 : Mainform.eg500 = 1.4 : Mainform.eg2500 = 1.4
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'Kohle-/Holzofen'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Kohleofen" _
        Or Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Holzofen" Then
            ' Two list entries share this block. Or evaluates both comparisons, and at most one of
            ' them can be true.
            Mainform.eg150 = 1.6 : Mainform.eg500 = 1.6 : Mainform.eg2500 = 1.6
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'Gasraumheizer'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gasraumheizer" Then
            ' The gas room heater follows the same room-heater pattern with a fixed eg of 1.47.
            Mainform.eg150 = 1.47 : Mainform.eg500 = 1.47 : Mainform.eg2500 = 1.47
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'E-Nachtspeicherheizung'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Nachtspeicherheizung" Then
            ' The build year splits at 1995 only, and qghe is 0 in both rows.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.05 : Mainform.eg500 = 1.05 : Mainform.eg2500 = 1.05
                Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.12 : Mainform.eg500 = 1.12 : Mainform.eg2500 = 1.12
                Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'E-Direktheizgerät'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Direktheizgerät" Then
            ' The direct electric heater has no year dependence and shares the 1.02 value with the
            ' block storage.
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'Ende der Anlagenkennwerte, Übergabe der Kennwerte an Hauptprogramm
        'Heizungserzeuger
        Mainform.HzgÜbergabeTyp = CStr(Mainform.ComboBoxHzgÜbergabeTyp.SelectedItem)
        ' The distribution type is read from a text box, whereas the other four come from list
        ' selections.
        Mainform.HzgVerteilerTyp = Mainform.TextBoxHzgVerteilungTyp.Text
        Mainform.HzgErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
        Mainform.HzgErzeugerArt = CStr(Mainform.ComboBoxHzgErzeugerArt.SelectedItem)
        Mainform.HzgSpeicherTyp = CStr(Mainform.ComboBoxHzgSpeicherungTyp.SelectedItem)
    End Sub

    ''' <summary>
    ''' Runs the same generator selection as Anlagenkennwerte with the same tables and controls. It
    ''' then scales qce, qd and qs by the consumption adjustment factor when that check box is set.
    ''' Both routines write the same Mainform fields, so whichever runs last determines the stored
    ''' results.
    ''' </summary>
    Public Sub Anlagenkennwerte_Verbrauch()
        'Anlagenkenwerte nach DIN TS 12831, Beiblatt 1, Tabellen 8, 9'
        '1. Wärmeerzeugung
        'Konstanttemperaturkessel'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
            ' The year thresholds are the same as in Anlagenkennwerte, so any change to a table or
            ' threshold has to be made in both routines and in the _mod routine to keep them
            ' consistent.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.33 : Mainform.eg500 = 1.23 : Mainform.eg2500 = 1.16
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.47 : Mainform.eg500 = 1.36 : Mainform.eg2500 = 1.28
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.34 : Mainform.eg500 = 1.26 : Mainform.eg2500 = 1.19
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            ' Transfer, distribution and storage are recomputed here before the scaling below,
            ' which means the factor always multiplies fresh values from this branch.
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_7055()
            ' Index 1 loads the buffer storage, and any other index clears storage, exactly as in
            ' the base routine.
            If Mainform.ComboBoxHzgSpeicherungTyp.SelectedIndex = 1 Then
                Call Pufferspeicher_Holzkessel()
            Else
                Call Pufferspeicher_ohne()
            End If
        End If
        'Niedertemperaturkessel'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14 : Mainform.eg500 = 1.11 : Mainform.eg2500 = 1.09
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.24 : Mainform.eg500 = 1.21 : Mainform.eg2500 = 1.18
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.19 : Mainform.eg500 = 1.15 : Mainform.eg2500 = 1.13
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_7055()
            Call Pufferspeicher_ohne()
        End If
        'Brennwertkessel'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.07 : Mainform.eg500 = 1.05 : Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.11 : Mainform.eg500 = 1.09 : Mainform.eg2500 = 1.07
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.09 : Mainform.eg500 = 1.06 : Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_7055()
            Call Pufferspeicher_ohne()
        End If
        'Brennwertkessel, verbessert'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
            Mainform.eg150 = 0.99 : Mainform.eg500 = 0.98 : Mainform.eg2500 = 0.97
            Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_ohne()
        End If
        'Wärmepumpe Außenluft'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
            ' The same two-factor product is used as in Anlagenkennwerte, for example 0.41 × 1.0 ×
            ' 0.88 = 0.3608 for a year before 1995 with an additional heater and a transfer index
            ' other than 0.
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz6 = 0.91
            Else
                Mainform.egzusatz6 = 1.0
            End If
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0 : Mainform.qghe500 = 0 : Mainform.qghe2500 = 0
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0 : Mainform.qghe500 = 0 : Mainform.qghe2500 = 0
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_Wärmepumpe()
        End If
        'Wärmepumpe Erdreich'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
            ' For the ground heat pump the transfer factor is set first and the heater factor
            ' second. The order does not matter because they are simply multiplied.
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz8 = 1.0
            Else
                Mainform.egzusatz8 = 1.09
            End If
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.0 : Mainform.qghe2500 = 0.9
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.0 : Mainform.qghe2500 = 0.9
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_Wärmepumpe()
        End If
        'Wärmepumpe Grundwasser'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz8 = 1.0
            Else
                Mainform.egzusatz8 = 1.09
            End If
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9 : Mainform.qghe500 = 1.7 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9 : Mainform.qghe500 = 1.7 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_5545()
            Call Pufferspeicher_Wärmepumpe()
        End If
        'Elektrospeicher (Blockspeicher)'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            ' The choice of distribution table depends on the check box; storage is the electric
            ' central table either way.
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Call Verteilung_Hzg_7055()
            Else
                Call Verteilung_Hzg_5545()
            End If
            Call elekktrischer_Zentralspeicher()
        End If
        '## 4.2.5.2 d)
        'Nah/Fernwärme'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            ' District heating uses the same check box rule for distribution, but it ends with
            ' cleared storage.
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Call Verteilung_Hzg_7055()
            Else
                Call Verteilung_Hzg_5545()
            End If
            Call Pufferspeicher_ohne()
        End If
        'Gas-Therme (Umlaufwasserheizer)'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14 : Mainform.eg500 = 1.14 : Mainform.eg2500 = 1.14
                Mainform.qghe150 = 1.5 : Mainform.qghe500 = 1.5 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.24 : Mainform.eg500 = 1.24 : Mainform.eg2500 = 1.24
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.2 : Mainform.qghe2500 = 1.2
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_Wohnung()
            Call Pufferspeicher_ohne()
        End If
        'Gas-Brennwerttherme'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
            Mainform.eg150 = 1.07 : Mainform.eg500 = 1.07 : Mainform.eg2500 = 1.07
            Mainform.qghe150 = 1.5 : Mainform.qghe500 = 1.5 : Mainform.qghe2500 = 1.5
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_zentral()
            Call Verteilung_Hzg_Wohnung()
            Call Pufferspeicher_ohne()
        End If
        'Ölofen'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Ölofen" Then
            ' Room-heater blocks here leave qce, qd and qs at 0, so the scaling below keeps them
            ' at 0.
            Mainform.eg150 = 1.4 : Mainform.eg500 = 1.4 : Mainform.eg2500 = 1.4
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'Kohle-/Holzofen'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Kohleofen" _
        Or Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Holzofen" Then
            Mainform.eg150 = 1.6 : Mainform.eg500 = 1.6 : Mainform.eg2500 = 1.6
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'Gasraumheizer'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gasraumheizer" Then
            Mainform.eg150 = 1.47 : Mainform.eg500 = 1.47 : Mainform.eg2500 = 1.47
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'E-Nachtspeicherheizung'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Nachtspeicherheizung" Then
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.05 : Mainform.eg500 = 1.05 : Mainform.eg2500 = 1.05
                Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
                Call Teil_3_Hzg_Erzeuger()
            Else
                Mainform.eg150 = 1.12 : Mainform.eg500 = 1.12 : Mainform.eg2500 = 1.12
                Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
                Call Teil_3_Hzg_Erzeuger()
            End If
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'E-Direktheizgerät'
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Direktheizgerät" Then
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger()
            Call Übergabe_Hzg_raum()
            Call Verteilung_Hzg_dezentral()
            Call Pufferspeicher_ohne()
        End If
        'Ende der Anlagenkennwerte, Übergabe der Kennwerte an Hauptprogramm
        'Heizungserzeuger
        Mainform.HzgÜbergabeTyp = CStr(Mainform.ComboBoxHzgÜbergabeTyp.SelectedItem)
        Mainform.HzgVerteilerTyp = Mainform.TextBoxHzgVerteilungTyp.Text
        Mainform.HzgErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
        Mainform.HzgErzeugerArt = CStr(Mainform.ComboBoxHzgErzeugerArt.SelectedItem)
        Mainform.HzgSpeicherTyp = CStr(Mainform.ComboBoxHzgSpeicherungTyp.SelectedItem)

        '### Verbrauchsabgleich EnEV Tool
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            Mainform.qce = Mainform.qce
            Mainform.qd = Mainform.qd
            Mainform.qs = Mainform.qs
        Else
            ' When the check box is set, the factor already stored on VerbrauchForm is used
            ' unchanged.
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' Only the losses qce, qd and qs are scaled; eg, qghe, qdhe and qshe are not. Example:
            ' a factor of 1.2 with qce 3.3 gives 3.96. Each matched branch rewrites these three
            ' values first, so the factor is applied once per call rather than compounding. If no
            ' branch matched, the multiplication acts on the values left from an earlier call.
            Mainform.qce = Mainform.qce * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qd = Mainform.qd * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qs = Mainform.qs * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If
    End Sub


    ''' <summary>
    ''' Chooses the area bracket for An and stores its bounds in An1/An2 and its table values in
    ''' eg1/eg2 and qghe1/qghe2. Outside the range 150–2500 the result is held at the nearest
    ''' column; inside that range it is interpolated. An of exactly 150 or 500 falls in the 150–500
    ''' bracket and 2500 in the 500–2500 bracket, and at those points interpolation returns the
    ''' column value exactly.
    ''' </summary>
    Public Sub Teil_3_Hzg_Erzeuger()
        ' Above 2500, eg is set straight to eg2500. The bracket fields are still filled so the
        ' display can show them.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.eg = Mainform.eg2500 : Mainform.eg1 = Mainform.eg500 : Mainform.eg2 = Mainform.eg2500
            Mainform.qghe = Mainform.qghe2500 : Mainform.qghe1 = Mainform.qghe500 : Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.eg = Mainform.eg150 : Mainform.eg1 = Mainform.eg150 : Mainform.eg2 = Mainform.eg500
            Mainform.qghe = Mainform.qghe150 : Mainform.qghe1 = Mainform.qghe150 : Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150 : Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.eg1 = Mainform.eg150 : Mainform.eg2 = Mainform.eg500
            Mainform.qghe1 = Mainform.qghe150 : Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            ' The called routine writes eg; the assignment after the colon leaves it unchanged.
            Call Hzg_Erzeugeraufwandzahl_interpolieren() : Mainform.eg = Mainform.eg
            Call Hzg_Hilfsenergie_interpolieren() : Mainform.qghe = Mainform.qghe
        Else
            Mainform.eg1 = Mainform.eg500 : Mainform.eg2 = Mainform.eg2500
            Mainform.qghe1 = Mainform.qghe500 : Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            ' Example: with An 1000, eg500 1.05 and eg2500 1.04, eg = 1.04 + 0.01 / 2000 × 1500 =
            ' 1.0475.
            Call Hzg_Erzeugeraufwandzahl_interpolieren() : Mainform.eg = Mainform.eg
            Call Hzg_Hilfsenergie_interpolieren() : Mainform.qghe = Mainform.qghe
        End If
    End Sub

    ''' <summary>
    ''' Interpolates linearly between the points (An1, eg1) and (An2, eg2), measured back from An2.
    ''' Example: with An 300, eg1 1.07, eg2 1.05, An1 150 and An2 500, eg = 1.05 + 0.02 / 350 × 200
    ''' ≈ 1.0614. It relies on a Teil_3 caller having just set distinct An1 and An2.
    ''' </summary>
    Public Sub Hzg_Erzeugeraufwandzahl_interpolieren()
        'eg_x
        Mainform.eg = Mainform.eg2 + (Mainform.eg1 - Mainform.eg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Applies the same formula to qghe. For example, An 300 with qghe1 0.7 and qghe2 0.4 gives 0.4
    ''' + 0.3 / 350 × 200 ≈ 0.5714.
    ''' </summary>
    Public Sub Hzg_Hilfsenergie_interpolieren()
        'qghe_x
        Mainform.qghe = Mainform.qghe2 + (Mainform.qghe1 - Mainform.qghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Central transfer sets a fixed qce of 3.3 and no auxiliary energy, and it does not depend on
    ''' area or year.
    ''' </summary>
    Public Sub Übergabe_Hzg_zentral()
        Mainform.qce = 3.3
        Mainform.qcehe = 0.0
    End Sub

    ''' <summary>
    ''' Room-level transfer sets both the loss and the auxiliary energy to 0.
    ''' </summary>
    Public Sub Übergabe_Hzg_raum()
        Mainform.qce = 0.0
        Mainform.qcehe = 0.0
    End Sub
    ''' <summary>
    ''' Loads one of four distribution rows according to NumHzgVerteilungJahr. The rows are 1995 or
    ''' later; 1978 or earlier, split by the retrofitted-insulation check box; and the Else branch
    ''' for 1979–1994, where that check box is ignored.
    ''' </summary>
    Public Sub Verteilung_Hzg_7055()
        'Altanlagen'
        If Mainform.NumHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3 : Mainform.qd500 = 5.4 : Mainform.qd2500 = 4.1
            Mainform.qdhe150 = 1.6 : Mainform.qdhe500 = 0.7 : Mainform.qdhe2500 = 0.3
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 40.9 : Mainform.qd500 = 28.2 : Mainform.qd2500 = 23.9
            Mainform.qdhe150 = 2.3 : Mainform.qdhe500 = 1.0 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = False Then
            ' The uninsulated row has the largest losses; at the 150 column qd is 75.1, compared
            ' with 40.9 in the insulated row.
            Mainform.qd150 = 75.1 : Mainform.qd500 = 43.5 : Mainform.qd2500 = 32.7
            Mainform.qdhe150 = 2.3 : Mainform.qdhe500 = 1.0 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        Else
            ' Rows for newer years have smaller values and a flatter slope across the area
            ' columns, so interpolation changes qd less for them.
            Mainform.qd150 = 20.2 : Mainform.qd500 = 13.8 : Mainform.qd2500 = 11.6
            Mainform.qdhe150 = 1.9 : Mainform.qdhe500 = 0.8 : Mainform.qdhe2500 = 0.4
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' Has the same four-row structure and year and insulation rules as Verteilung_Hzg_7055, but
    ''' with lower values. Callers use it for the improved condensing boiler, the heat pumps, and
    ''' the block storage or district heating when the heating-circuit box is cleared.
    ''' </summary>
    Public Sub Verteilung_Hzg_5545()
        'Altanlagen'
        If Mainform.NumHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3 : Mainform.qd500 = 3.9 : Mainform.qd2500 = 2.9
            Mainform.qdhe150 = 1.7 : Mainform.qdhe500 = 0.8 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 30.8 : Mainform.qd500 = 21.0 : Mainform.qd2500 = 17.6
            Mainform.qdhe150 = 2.5 : Mainform.qdhe500 = 1.2 : Mainform.qdhe2500 = 0.7
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = False Then
            ' Example for the uninsulated row with An 300: qd = 32.9 + (57.4 − 32.9) / 350 × 200 =
            ' 46.9.
            Mainform.qd150 = 57.4 : Mainform.qd500 = 32.9 : Mainform.qd2500 = 24.4
            Mainform.qdhe150 = 2.5 : Mainform.qdhe500 = 1.2 : Mainform.qdhe2500 = 0.7
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        Else
            Mainform.qd150 = 15.3 : Mainform.qd500 = 10.3 : Mainform.qd2500 = 8.5
            Mainform.qdhe150 = 2.0 : Mainform.qdhe500 = 0.9 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' The apartment distribution table has equal values in all area columns, so qd depends only on
    ''' the year: 1.3 from 1995, 8.4 up to 1978 and 5.4 in between. The insulation check box is not
    ''' read.
    ''' </summary>
    Public Sub Verteilung_Hzg_Wohnung()
        'Altanlagen'
        If Mainform.NumHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 1.3 : Mainform.qd500 = 1.3 : Mainform.qd2500 = 1.3
            Mainform.qdhe150 = 2.3 : Mainform.qdhe500 = 2.3 : Mainform.qdhe2500 = 2.3
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 Then
            Mainform.qd150 = 8.4 : Mainform.qd500 = 8.4 : Mainform.qd2500 = 8.4
            Mainform.qdhe150 = 3.41 : Mainform.qdhe500 = 3.41 : Mainform.qdhe2500 = 3.41
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        Else
            Mainform.qd150 = 5.4 : Mainform.qd500 = 5.4 : Mainform.qd2500 = 5.4
            Mainform.qdhe150 = 2.73 : Mainform.qdhe500 = 2.73 : Mainform.qdhe2500 = 2.73
            Call Teil_3_Hzg_Verteilung_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' Sets only qd and qdhe. The fields qd1, qd2, qdhe1, qdhe2 and the qd150–qd2500 row keep
    ''' whatever an earlier distribution call stored, and the display routine shows those values.
    ''' </summary>
    Public Sub Verteilung_Hzg_dezentral()
        Mainform.qd = 0.0
        Mainform.qdhe = 0.0
    End Sub

    ''' <summary>
    ''' Applies the same bracket and clamping rules as Teil_3_Hzg_Erzeuger to qd and qdhe. It
    ''' overwrites the An1/An2 values that the generator step had set.
    ''' </summary>
    Public Sub Teil_3_Hzg_Verteilung_Nutzfläche()
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qd = Mainform.qd2500 : Mainform.qd1 = Mainform.qd500 : Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe = Mainform.qdhe2500 : Mainform.qdhe1 = Mainform.qdhe500 : Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qd = Mainform.qd150 : Mainform.qd1 = Mainform.qd150 : Mainform.qd2 = Mainform.qd500
            Mainform.qdhe = Mainform.qdhe150 : Mainform.qdhe1 = Mainform.qdhe150 : Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150 : Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qd1 = Mainform.qd150 : Mainform.qd2 = Mainform.qd500
            Mainform.qdhe1 = Mainform.qdhe150 : Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            ' The result is written by the called routine; the self-assignment leaves qd as
            ' computed.
            Call Hzg_Verteilung_interpolieren() : Mainform.qd = Mainform.qd
            Call Hzg_Verteilung_Hilfsenergie_interpolieren() : Mainform.qdhe = Mainform.qdhe
        Else
            Mainform.qd1 = Mainform.qd500 : Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe1 = Mainform.qdhe500 : Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            ' Example for the 1979–1994 row of Verteilung_Hzg_7055 with An 1000: qd = 11.6 + (13.8
            ' − 11.6) / 2000 × 1500 = 13.25.
            Call Hzg_Verteilung_interpolieren() : Mainform.qd = Mainform.qd
            Call Hzg_Verteilung_Hilfsenergie_interpolieren() : Mainform.qdhe = Mainform.qdhe
        End If
    End Sub


    ''' <summary>
    ''' Uses the same interpolation formula as for eg, here between qd1 and qd2. It must follow
    ''' Teil_3_Hzg_Verteilung_Nutzfläche so that An1 and An2 belong to the distribution bracket.
    ''' </summary>
    Public Sub Hzg_Verteilung_interpolieren()
        'qd_x
        Mainform.qd = Mainform.qd2 + (Mainform.qd1 - Mainform.qd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub


    ''' <summary>
    ''' Interpolates qdhe; for example, An 300 between 1.6 and 0.7 gives 0.7 + 0.9 / 350 × 200 ≈
    ''' 1.2143.
    ''' </summary>
    Public Sub Hzg_Verteilung_Hilfsenergie_interpolieren()
        'qdhe_x
        Mainform.qdhe = Mainform.qdhe2 + (Mainform.qdhe1 - Mainform.qdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Chooses between two rows split at 1995, based on NumHzgSpeicherungJahr, the storage year,
    ''' which is separate from the generator and distribution years.
    ''' </summary>
    Public Sub elekktrischer_Zentralspeicher()
        'Altanlagen'
        If Mainform.NumHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 2.5 : Mainform.qs500 = 1.0 : Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.4 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche()
        Else
            Mainform.qs150 = 3.2 : Mainform.qs500 = 1.3 : Mainform.qs2500 = 0.4
            Mainform.qshe150 = 0.5 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' The heat pump buffer table has two rows split at 1995. The newer row is lower in each qs
    ''' column (1.9, 0.7, 0.2 against 2.5, 1.0, 0.3).
    ''' </summary>
    Public Sub Pufferspeicher_Wärmepumpe()
        'Altanlagen'
        If Mainform.NumHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 1.9 : Mainform.qs500 = 0.7 : Mainform.qs2500 = 0.2
            Mainform.qshe150 = 0.4 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche()
        Else
            Mainform.qs150 = 2.5 : Mainform.qs500 = 1.0 : Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.5 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' Buffer storage, reached only from the constant-temperature boiler when storage index 1 is
    ''' selected, holds the largest qs values of the three storage tables.
    ''' </summary>
    Public Sub Pufferspeicher_Holzkessel()
        'Altanlagen'
        If Mainform.NumHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 3.4 : Mainform.qs500 = 1.4 : Mainform.qs2500 = 0.8
            Mainform.qshe150 = 0.4 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche()
        Else
            Mainform.qs150 = 4.4 : Mainform.qs500 = 1.8 : Mainform.qs2500 = 1.1
            Mainform.qshe150 = 0.5 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' Sets the storage results, their table row and their bracket fields to 0, and also sets An1
    ''' and An2 to 0. Because most branches run this step last, An1 and An2 read afterwards, for
    ''' example by the display, are 0. No interpolation routine may run again until a Teil_3 routine
    ''' sets them, since An2 − An1 would be 0.
    ''' </summary>
    Public Sub Pufferspeicher_ohne()
        Mainform.qs = 0.0
        Mainform.qshe = 0.0
        Mainform.qs150 = 0 : Mainform.qs500 = 0 : Mainform.qs2500 = 0
        Mainform.qshe150 = 0 : Mainform.qshe500 = 0 : Mainform.qshe2500 = 0
        Mainform.An1 = 0 : Mainform.An2 = 0
        Mainform.qshe1 = 0 : Mainform.qshe2 = 0
        Mainform.qs1 = 0 : Mainform.qs2 = 0
    End Sub


    ''' <summary>
    ''' Applies the same bracket and clamping rules as Teil_3_Hzg_Erzeuger to qs and qshe. Example:
    ''' with the 1995 heat pump buffer row and An 300, qs = 0.7 + 1.2 / 350 × 200 ≈ 1.3857.
    ''' </summary>
    Public Sub Teil_3_Hzg_Speicher_Nutzfläche()
        If modul_HP_Verfahren.An > 2500 Then
            ' Above 2500, qs is held at qs2500, for example 0.2 for a heat pump buffer from 1995
            ' or later.
            Mainform.qs = Mainform.qs2500 : Mainform.qs1 = Mainform.qs500 : Mainform.qs2 = Mainform.qs2500
            Mainform.qshe = Mainform.qshe2500 : Mainform.qshe1 = Mainform.qshe500 : Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qs = Mainform.qs150 : Mainform.qs1 = Mainform.qs150 : Mainform.qs2 = Mainform.qs500
            Mainform.qshe = Mainform.qshe150 : Mainform.qshe1 = Mainform.qshe150 : Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150 : Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qs1 = Mainform.qs150 : Mainform.qs2 = Mainform.qs500
            Mainform.qshe1 = Mainform.qshe150 : Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            Call Hzg_Speicher_interpolieren() : Mainform.qs = Mainform.qs
            Call Hzg_Speicher_Hilfsenergie_interpolieren() : Mainform.qshe = Mainform.qshe
        Else
            Mainform.qs1 = Mainform.qs500 : Mainform.qs2 = Mainform.qs2500
            Mainform.qshe1 = Mainform.qshe500 : Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            Call Hzg_Speicher_interpolieren() : Mainform.qs = Mainform.qs
            Call Hzg_Speicher_Hilfsenergie_interpolieren() : Mainform.qshe = Mainform.qshe
        End If
    End Sub

    ''' <summary>
    ''' Interpolates qs between qs1 and qs2 over the bracket that Teil_3_Hzg_Speicher_Nutzfläche has
    ''' just set.
    ''' </summary>
    Public Sub Hzg_Speicher_interpolieren()
        'qs_x
        Mainform.qs = Mainform.qs2 + (Mainform.qs1 - Mainform.qs2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Interpolates qshe the same way; for example, An 1000 between 0.2 and 0.1 gives 0.1 + 0.1 /
    ''' 2000 × 1500 = 0.175.
    ''' </summary>
    Public Sub Hzg_Speicher_Hilfsenergie_interpolieren()
        'qshe_x
        Mainform.qshe = Mainform.qshe2 + (Mainform.qshe1 - Mainform.qshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

Public Sub Anlagenkennwerte_anzeigen()
        MsgBox("Erzeuger: " _
               & Mainform.HzgErzeugerTyp _
               & vbLf & "Baujahr: " _
               & vbLf _
               & vbLf & "Nutzfäche: " _
               & CStr(modul_HP_Verfahren.An) _
               & vbLf & "Größe: " _
               & vbLf & "eg: " _
               & Mainform.eg.ToString("N4") _
               & vbLf & "eg1: " _
               & CStr(Mainform.eg1) _
               & vbLf & "eg2: " _
               & CStr(Mainform.eg2) _
               & vbLf & "An1: " _
               & CStr(Mainform.An1) _
               & vbLf & "An2: " _
               & CStr(Mainform.An2) _
               & vbLf & "qghe: " _
               & Mainform.qghe.ToString("N4") _
               & vbLf & "qghe1: " _
               & CStr(Mainform.qghe1) _
               & vbLf & "qghe2: " _
               & CStr(Mainform.qghe2) _
               & vbLf _
               & vbLf & "Übergabe: " _
               & vbLf & "qce: " _
               & CStr(Mainform.qce) _
               & vbLf & "qcehe: " _
               & CStr(Mainform.qcehe) _
               & vbLf _
               & vbLf & "Verteilung: " _
               & vbLf & "Baujahr: " _
               & vbLf & "qd: " _
               & Mainform.qd.ToString("N4") _
               & vbLf & "qd1: " _
               & CStr(Mainform.qd1) _
               & vbLf & "qd2: " _
               & CStr(Mainform.qd2) _
               & vbLf & "qdhe: " _
               & Mainform.qdhe.ToString("N4") _
               & vbLf & "qdhe1: " _
               & CStr(Mainform.qdhe1) _
               & vbLf & "qdhe2: " _
               & CStr(Mainform.qdhe2) _
               & vbLf _
               & vbLf & "Speicherung: " _
               & vbLf & "Baujahr: " _
               & vbLf & "qs: " _
               & Mainform.qs.ToString("N4") _
               & vbLf & "qs1: " _
               & CStr(Mainform.qs1) _
               & vbLf & "qs2: " _
               & CStr(Mainform.qs2) _
               & vbLf & "qshe: " _
               & Mainform.qshe.ToString("N4") _
               & vbLf & "qshe1: " _
               & CStr(Mainform.qshe1) _
               & vbLf & "qshe2: " _
               & CStr(Mainform.qshe2) _
               & vbLf)
End Sub


#Region "mod"
    ''' <summary>
    ''' Repeats the selection of Anlagenkennwerte_Verbrauch for the second set of controls, whose
    ''' names carry m or Mod. It writes eg_mod, qghe_mod, qce_mod, qcehe_mod, qd_mod, qdhe_mod,
    ''' qs_mod and qshe_mod and the *_mod type texts. It shares the table fields (eg150 to qshe2500)
    ''' and the bracket fields (eg1, An1, qd1 and so on) with the base routines. Running it
    ''' therefore overwrites those intermediates but leaves the base results untouched.
    ''' </summary>
    Public Sub Anlagenkennwerte_mod()
        'Anlagenkenwerte nach DIN TS 12831, Beiblatt 1, Tabellen 8, 9'
        '1. Wärmeerzeugung
        'Konstanttemperaturkessel'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
            ' The year comes from NumModHzgErzeugerJahr, so the base and _mod plants can have
            ' different build years while using identical tables.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.33 : Mainform.eg500 = 1.23 : Mainform.eg2500 = 1.16
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                ' Must be the _mod variant. The base Teil_3_Hzg_Erzeuger would write eg and qghe
                ' and overwrite the base results.
                Call Teil_3_Hzg_Erzeuger_mod()
            ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.47 : Mainform.eg500 = 1.36 : Mainform.eg2500 = 1.28
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 1.34 : Mainform.eg500 = 1.26 : Mainform.eg2500 = 1.19
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_7055_mod()
            ' The storage list checked here is ComboBoxmHzgSpeicherungTyp, and index 1 selects the
            ' buffer table as in the base routine.
            If Mainform.ComboBoxmHzgSpeicherungTyp.SelectedIndex = 1 Then
                Call Pufferspeicher_Holzkessel_mod()
            Else
                Call Pufferspeicher_ohne_mod()
            End If
        End If
        'Niedertemperaturkessel'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14 : Mainform.eg500 = 1.11 : Mainform.eg2500 = 1.09
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.24 : Mainform.eg500 = 1.21 : Mainform.eg2500 = 1.18
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 1.19 : Mainform.eg500 = 1.15 : Mainform.eg2500 = 1.13
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_7055_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Brennwertkessel'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.07 : Mainform.eg500 = 1.05 : Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.11 : Mainform.eg500 = 1.09 : Mainform.eg2500 = 1.07
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 0.5 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 1.09 : Mainform.eg500 = 1.06 : Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.8 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_7055_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Brennwertkessel, verbessert'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
            Mainform.eg150 = 0.99 : Mainform.eg500 = 0.98 : Mainform.eg2500 = 0.97
            Mainform.qghe150 = 0.7 : Mainform.qghe500 = 0.4 : Mainform.qghe2500 = 0.2
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_5545_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Wärmepumpe Außenluft'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
            ' The same egzusatz6 and egzusatz7 fields as in the base routine are reused, so after
            ' this runs they hold the values for the _mod controls.
            If Mainform.CheckBoxmHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz6 = 0.91
            Else
                Mainform.egzusatz6 = 1.0
            End If
            If Mainform.ComboBoxmHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0 : Mainform.qghe500 = 0 : Mainform.qghe2500 = 0
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0 : Mainform.qghe500 = 0 : Mainform.qghe2500 = 0
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_5545_mod()
            Call Pufferspeicher_Wärmepumpe_mod()
        End If
        'Wärmepumpe Erdreich'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
            ' Example for a build year before 1995, transfer index 1 and no additional heater:
            ' eg_mod = 0.33 × 0.88 × 1.0 = 0.2904.
            If Mainform.ComboBoxmHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.CheckBoxmHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz8 = 1.0
            Else
                Mainform.egzusatz8 = 1.09
            End If
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.0 : Mainform.qghe2500 = 0.9
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.0 : Mainform.qghe2500 = 0.9
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_5545_mod()
            Call Pufferspeicher_Wärmepumpe_mod()
        End If
        'Wärmepumpe Grundwasser'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
            ' Groundwater heat pump for the _mod plant; egzusatz8 is shared with the base routine
            ' in the same way.
            If Mainform.ComboBoxmHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If
            If Mainform.CheckBoxmHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz8 = 1.0
            Else
                Mainform.egzusatz8 = 1.09
            End If
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9 : Mainform.qghe500 = 1.7 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9 : Mainform.qghe500 = 1.7 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_5545_mod()
            Call Pufferspeicher_Wärmepumpe_mod()
        End If
        'Elektrospeicher (Blockspeicher)'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_zentral_mod()
            ' The heating-circuit box for the _mod plant is CheckBoxmHzgHeizkreis, which is
            ' independent of the base box.
            If Mainform.CheckBoxmHzgHeizkreis.Checked = True Then
                Call Verteilung_Hzg_7055_mod()
            Else
                Call Verteilung_Hzg_5545_mod()
            End If
            Call elekktrischer_Zentralspeicher_mod()
        End If

        '## 4.2.5.2 d)
        'Nah/Fernwärme'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
            ' District heating for the _mod plant ends with cleared _mod storage, and
            ' Pufferspeicher_ohne_mod also zeroes the shared An1/An2.
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_zentral_mod()
            If Mainform.CheckBoxmHzgHeizkreis.Checked = True Then
                Call Verteilung_Hzg_7055_mod()
            Else
                Call Verteilung_Hzg_5545_mod()
            End If
            Call Pufferspeicher_ohne_mod()
        End If
        'Gas-Therme (Umlaufwasserheizer)'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
            ' As in the base routine, only the build year changes the values of the gas combi
            ' unit.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14 : Mainform.eg500 = 1.14 : Mainform.eg2500 = 1.14
                Mainform.qghe150 = 1.5 : Mainform.qghe500 = 1.5 : Mainform.qghe2500 = 1.5
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 1.24 : Mainform.eg500 = 1.24 : Mainform.eg2500 = 1.24
                Mainform.qghe150 = 1.2 : Mainform.qghe500 = 1.2 : Mainform.qghe2500 = 1.2
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_Wohnung_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Gas-Brennwerttherme'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
            Mainform.eg150 = 1.07 : Mainform.eg500 = 1.07 : Mainform.eg2500 = 1.07
            Mainform.qghe150 = 1.5 : Mainform.qghe500 = 1.5 : Mainform.qghe2500 = 1.5
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_zentral_mod()
            Call Verteilung_Hzg_Wohnung_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Ölofen'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Ölofen" Then
            ' Room heaters for the _mod plant leave qce_mod, qd_mod and qs_mod at 0.
            Mainform.eg150 = 1.4 : Mainform.eg500 = 1.4 : Mainform.eg2500 = 1.4
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_raum_mod()
            Call Verteilung_Hzg_dezentral_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Kohle-/Holzofen'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Kohleofen" _
        Or Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Holzofen" Then
            Mainform.eg150 = 1.6 : Mainform.eg500 = 1.6 : Mainform.eg2500 = 1.6
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_raum_mod()
            Call Verteilung_Hzg_dezentral_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Gasraumheizer'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gasraumheizer" Then
            Mainform.eg150 = 1.47 : Mainform.eg500 = 1.47 : Mainform.eg2500 = 1.47
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_raum_mod()
            Call Verteilung_Hzg_dezentral_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'E-Nachtspeicherheizung'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Nachtspeicherheizung" Then
            ' The year split at 1995 uses the _mod generator year.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.05 : Mainform.eg500 = 1.05 : Mainform.eg2500 = 1.05
                Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
                Call Teil_3_Hzg_Erzeuger_mod()
            Else
                Mainform.eg150 = 1.12 : Mainform.eg500 = 1.12 : Mainform.eg2500 = 1.12
                Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
                Call Teil_3_Hzg_Erzeuger_mod()
            End If
            Call Übergabe_Hzg_raum_mod()
            Call Verteilung_Hzg_dezentral_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'E-Direktheizgerät'
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Direktheizgerät" Then
            Mainform.eg150 = 1.02 : Mainform.eg500 = 1.02 : Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0 : Mainform.qghe500 = 0.0 : Mainform.qghe2500 = 0.0
            Call Teil_3_Hzg_Erzeuger_mod()
            Call Übergabe_Hzg_raum_mod()
            Call Verteilung_Hzg_dezentral_mod()
            Call Pufferspeicher_ohne_mod()
        End If
        'Ende der Anlagenkennwerte, Übergabe der Kennwerte an Hauptprogramm
        'Heizungserzeuger
        Mainform.HzgÜbergabeTyp_mod = CStr(Mainform.ComboBoxmHzgÜbergabeTyp.SelectedItem)
        Mainform.HzgVerteilerTyp_mod = Mainform.TextBoxmHzgVerteilungTyp.Text
        Mainform.HzgErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
        Mainform.HzgErzeugerArt_mod = CStr(Mainform.ComboBoxmHzgErzeugerArt.SelectedItem)
        Mainform.HzgSpeicherTyp_mod = CStr(Mainform.ComboBoxmHzgSpeicherungTyp.SelectedItem)

        '### Verbrauchsabgleich EnEV Tool
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            Mainform.qce_mod = Mainform.qce_mod
            Mainform.qd_mod = Mainform.qd_mod
            Mainform.qs_mod = Mainform.qs_mod
        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' Example: with a factor of 0.9 and qd_mod 13.25, the result is 11.925. The auxiliary
            ' energies and eg_mod are not scaled.
            Mainform.qce_mod = Mainform.qce_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qd_mod = Mainform.qd_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qs_mod = Mainform.qs_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If
    End Sub

    ''' <summary>
    ''' Has the same bracket, clamping and boundary rules as Teil_3_Hzg_Erzeuger. It writes eg_mod
    ''' and qghe_mod but fills the shared eg1/eg2, qghe1/qghe2 and An1/An2.
    ''' </summary>
    Public Sub Teil_3_Hzg_Erzeuger_mod()
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.eg_mod = Mainform.eg2500 : Mainform.eg1 = Mainform.eg500 : Mainform.eg2 = Mainform.eg2500
            Mainform.qghe_mod = Mainform.qghe2500 : Mainform.qghe1 = Mainform.qghe500 : Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.eg_mod = Mainform.eg150 : Mainform.eg1 = Mainform.eg150 : Mainform.eg2 = Mainform.eg500
            Mainform.qghe_mod = Mainform.qghe150 : Mainform.qghe1 = Mainform.qghe150 : Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150 : Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.eg1 = Mainform.eg150 : Mainform.eg2 = Mainform.eg500
            Mainform.qghe1 = Mainform.qghe150 : Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            ' The called routine writes eg_mod; the assignment after the colon has no effect.
            Call Hzg_Erzeugeraufwandzahl_interpolieren_mod() : Mainform.eg_mod = Mainform.eg_mod
            Call Hzg_Hilfsenergie_interpolieren_mod() : Mainform.qghe_mod = Mainform.qghe_mod
        Else
            Mainform.eg1 = Mainform.eg500 : Mainform.eg2 = Mainform.eg2500
            Mainform.qghe1 = Mainform.qghe500 : Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            Call Hzg_Erzeugeraufwandzahl_interpolieren_mod() : Mainform.eg_mod = Mainform.eg_mod
            Call Hzg_Hilfsenergie_interpolieren_mod() : Mainform.qghe_mod = Mainform.qghe_mod
        End If
    End Sub

    ''' <summary>
    ''' Uses the same formula as Hzg_Erzeugeraufwandzahl_interpolieren, with the result going to
    ''' eg_mod. Example: An 200 with eg1 1.24 and eg2 1.21 gives 1.21 + 0.03 / 350 × 300 ≈ 1.2357.
    ''' </summary>
    Public Sub Hzg_Erzeugeraufwandzahl_interpolieren_mod()
        'eg_x
        Mainform.eg_mod = Mainform.eg2 + (Mainform.eg1 - Mainform.eg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Interpolates qghe_mod from the shared qghe1/qghe2 and An1/An2, so it has to follow
    ''' Teil_3_Hzg_Erzeuger_mod directly.
    ''' </summary>
    Public Sub Hzg_Hilfsenergie_interpolieren_mod()
        'qghe_x
        Mainform.qghe_mod = Mainform.qghe2 + (Mainform.qghe1 - Mainform.qghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Central transfer for the _mod plant, with the same fixed 3.3 and 0 as Übergabe_Hzg_zentral.
    ''' </summary>
    Public Sub Übergabe_Hzg_zentral_mod()
        Mainform.qce_mod = 3.3
        Mainform.qcehe_mod = 0.0
    End Sub

    ''' <summary>
    ''' Room transfer for the _mod plant sets both values to 0.
    ''' </summary>
    Public Sub Übergabe_Hzg_raum_mod()
        Mainform.qce_mod = 0.0
        Mainform.qcehe_mod = 0.0
    End Sub
    ''' <summary>
    ''' Uses the same four rows and conditions as Verteilung_Hzg_7055, but reads
    ''' NumModHzgVerteilungJahr and CheckBoxmHzgVerteilungNachtragGedämmt.
    ''' </summary>
    Public Sub Verteilung_Hzg_7055_mod()
        'Altanlagen'
        If Mainform.NumModHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3 : Mainform.qd500 = 5.4 : Mainform.qd2500 = 4.1
            Mainform.qdhe150 = 1.6 : Mainform.qdhe500 = 0.7 : Mainform.qdhe2500 = 0.3
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 40.9 : Mainform.qd500 = 28.2 : Mainform.qd2500 = 23.9
            Mainform.qdhe150 = 2.3 : Mainform.qdhe500 = 1.0 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qd150 = 75.1 : Mainform.qd500 = 43.5 : Mainform.qd2500 = 32.7
            Mainform.qdhe150 = 2.3 : Mainform.qdhe500 = 1.0 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        Else
            Mainform.qd150 = 20.2 : Mainform.qd500 = 13.8 : Mainform.qd2500 = 11.6
            Mainform.qdhe150 = 1.9 : Mainform.qdhe500 = 0.8 : Mainform.qdhe2500 = 0.4
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' The 5545 table for the _mod plant, with the year and insulation rules of Verteilung_Hzg_5545
    ''' applied to the _mod controls.
    ''' </summary>
    Public Sub Verteilung_Hzg_5545_mod()
        'Altanlagen'
        If Mainform.NumModHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3 : Mainform.qd500 = 3.9 : Mainform.qd2500 = 2.9
            Mainform.qdhe150 = 1.7 : Mainform.qdhe500 = 0.8 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 30.8 : Mainform.qd500 = 21.0 : Mainform.qd2500 = 17.6
            Mainform.qdhe150 = 2.5 : Mainform.qdhe500 = 1.2 : Mainform.qdhe2500 = 0.7
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qd150 = 57.4 : Mainform.qd500 = 32.9 : Mainform.qd2500 = 24.4
            Mainform.qdhe150 = 2.5 : Mainform.qdhe500 = 1.2 : Mainform.qdhe2500 = 0.7
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        Else
            Mainform.qd150 = 15.3 : Mainform.qd500 = 10.3 : Mainform.qd2500 = 8.5
            Mainform.qdhe150 = 2.0 : Mainform.qdhe500 = 0.9 : Mainform.qdhe2500 = 0.5
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' The apartment table for the _mod plant has equal area columns, so qd_mod depends only on the
    ''' _mod distribution year.
    ''' </summary>
    Public Sub Verteilung_Hzg_Wohnung_mod()
        'Altanlagen'
        If Mainform.NumModHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 1.3 : Mainform.qd500 = 1.3 : Mainform.qd2500 = 1.3
            Mainform.qdhe150 = 2.3 : Mainform.qdhe500 = 2.3 : Mainform.qdhe2500 = 2.3
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 Then
            Mainform.qd150 = 8.4 : Mainform.qd500 = 8.4 : Mainform.qd2500 = 8.4
            Mainform.qdhe150 = 3.41 : Mainform.qdhe500 = 3.41 : Mainform.qdhe2500 = 3.41
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        Else
            Mainform.qd150 = 5.4 : Mainform.qd500 = 5.4 : Mainform.qd2500 = 5.4
            Mainform.qdhe150 = 2.73 : Mainform.qdhe500 = 2.73 : Mainform.qdhe2500 = 2.73
            Call Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' Sets only qd_mod and qdhe_mod; the shared qd1/qd2 fields keep their earlier values.
    ''' </summary>
    Public Sub Verteilung_Hzg_dezentral_mod()
        Mainform.qd_mod = 0.0
        Mainform.qdhe_mod = 0.0
    End Sub

    ''' <summary>
    ''' Has the same bracket and clamping logic as Teil_3_Hzg_Verteilung_Nutzfläche, writing qd_mod
    ''' and qdhe_mod.
    ''' </summary>
    Public Sub Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qd_mod = Mainform.qd2500 : Mainform.qd1 = Mainform.qd500 : Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe_mod = Mainform.qdhe2500 : Mainform.qdhe1 = Mainform.qdhe500 : Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qd_mod = Mainform.qd150 : Mainform.qd1 = Mainform.qd150 : Mainform.qd2 = Mainform.qd500
            Mainform.qdhe_mod = Mainform.qdhe150 : Mainform.qdhe1 = Mainform.qdhe150 : Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150 : Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qd1 = Mainform.qd150 : Mainform.qd2 = Mainform.qd500
            Mainform.qdhe1 = Mainform.qdhe150 : Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            Call Hzg_Verteilung_interpolieren_mod() : Mainform.qd_mod = Mainform.qd_mod
            Call Hzg_Verteilung_Hilfsenergie_interpolieren_mod() : Mainform.qdhe_mod = Mainform.qdhe_mod
        Else
            Mainform.qd1 = Mainform.qd500 : Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe1 = Mainform.qdhe500 : Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            Call Hzg_Verteilung_interpolieren_mod() : Mainform.qd_mod = Mainform.qd_mod
            Call Hzg_Verteilung_Hilfsenergie_interpolieren_mod() : Mainform.qdhe_mod = Mainform.qdhe_mod
        End If
    End Sub


    ''' <summary>
    ''' Interpolates qd_mod from the shared qd1/qd2 over An1/An2; for example, An 300 with 20.2 and
    ''' 13.8 gives 13.8 + 6.4 / 350 × 200 ≈ 17.457.
    ''' </summary>
    Public Sub Hzg_Verteilung_interpolieren_mod()
        'qd_x_mod
        Mainform.qd_mod = Mainform.qd2 + (Mainform.qd1 - Mainform.qd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub


    ''' <summary>
    ''' Interpolates qdhe_mod with the same formula over the bracket just set.
    ''' </summary>
    Public Sub Hzg_Verteilung_Hilfsenergie_interpolieren_mod()
        'qdhe_x_mod
        Mainform.qdhe_mod = Mainform.qdhe2 + (Mainform.qdhe1 - Mainform.qdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Electric central storage for the _mod plant, split at 1995 by NumModHzgSpeicherungJahr.
    ''' </summary>
    Public Sub elekktrischer_Zentralspeicher_mod()
        'Altanlagen'
        If Mainform.NumModHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 2.5 : Mainform.qs500 = 1.0 : Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.4 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche_mod()
        Else
            Mainform.qs150 = 3.2 : Mainform.qs500 = 1.3 : Mainform.qs2500 = 0.4
            Mainform.qshe150 = 0.5 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' Heat pump buffer table for the _mod plant; the values match Pufferspeicher_Wärmepumpe.
    ''' </summary>
    Public Sub Pufferspeicher_Wärmepumpe_mod()
        'Altanlagen'
        If Mainform.NumModHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 1.9 : Mainform.qs500 = 0.7 : Mainform.qs2500 = 0.2
            Mainform.qshe150 = 0.4 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche_mod()
        Else
            Mainform.qs150 = 2.5 : Mainform.qs500 = 1.0 : Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.5 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' Buffer storage table for the _mod plant, reached only through storage index 1 of the
    ''' constant-temperature boiler.
    ''' </summary>
    Public Sub Pufferspeicher_Holzkessel_mod()
        'Altanlagen'
        If Mainform.NumModHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 3.4 : Mainform.qs500 = 1.4 : Mainform.qs2500 = 0.8
            Mainform.qshe150 = 0.4 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche_mod()
        Else
            Mainform.qs150 = 4.4 : Mainform.qs500 = 1.8 : Mainform.qs2500 = 1.1
            Mainform.qshe150 = 0.5 : Mainform.qshe500 = 0.2 : Mainform.qshe2500 = 0.1
            Call Teil_3_Hzg_Speicher_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' Sets qs_mod and qshe_mod to 0 and also zeroes the shared storage table, the bracket fields
    ''' and An1/An2. This wipes those intermediates for the base plant as well.
    ''' </summary>
    Public Sub Pufferspeicher_ohne_mod()
        Mainform.qs_mod = 0.0
        Mainform.qshe_mod = 0.0
        Mainform.qs150 = 0 : Mainform.qs500 = 0 : Mainform.qs2500 = 0
        Mainform.qshe150 = 0 : Mainform.qshe500 = 0 : Mainform.qshe2500 = 0
        Mainform.An1 = 0 : Mainform.An2 = 0
        Mainform.qshe1 = 0 : Mainform.qshe2 = 0
        Mainform.qs1 = 0 : Mainform.qs2 = 0
    End Sub


    ''' <summary>
    ''' Has the same storage bracket logic as Teil_3_Hzg_Speicher_Nutzfläche, writing qs_mod and
    ''' qshe_mod.
    ''' </summary>
    Public Sub Teil_3_Hzg_Speicher_Nutzfläche_mod()
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qs_mod = Mainform.qs2500 : Mainform.qs1 = Mainform.qs500 : Mainform.qs2 = Mainform.qs2500
            Mainform.qshe_mod = Mainform.qshe2500 : Mainform.qshe1 = Mainform.qshe500 : Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qs_mod = Mainform.qs150 : Mainform.qs1 = Mainform.qs150 : Mainform.qs2 = Mainform.qs500
            Mainform.qshe_mod = Mainform.qshe150 : Mainform.qshe1 = Mainform.qshe150 : Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150 : Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qs1 = Mainform.qs150 : Mainform.qs2 = Mainform.qs500
            Mainform.qshe1 = Mainform.qshe150 : Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            Call Hzg_Speicher_interpolieren_mod() : Mainform.qs_mod = Mainform.qs_mod
            Call Hzg_Speicher_Hilfsenergie_interpolieren_mod() : Mainform.qshe_mod = Mainform.qshe_mod
        Else
            Mainform.qs1 = Mainform.qs500 : Mainform.qs2 = Mainform.qs2500
            Mainform.qshe1 = Mainform.qshe500 : Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            Call Hzg_Speicher_interpolieren_mod() : Mainform.qs_mod = Mainform.qs_mod
            Call Hzg_Speicher_Hilfsenergie_interpolieren_mod() : Mainform.qshe_mod = Mainform.qshe_mod
        End If
    End Sub

    ''' <summary>
    ''' Interpolates qs_mod from the shared qs1/qs2 over the bracket that was just set.
    ''' </summary>
    Public Sub Hzg_Speicher_interpolieren_mod()
        'qs_x_mod
        Mainform.qs_mod = Mainform.qs2 + (Mainform.qs1 - Mainform.qs2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

    ''' <summary>
    ''' Interpolates qshe_mod; for example, An 300 between 0.5 and 0.2 gives 0.2 + 0.3 / 350 × 200 ≈
    ''' 0.3714.
    ''' </summary>
    Public Sub Hzg_Speicher_Hilfsenergie_interpolieren_mod()
        'qshe_x_mod
        Mainform.qshe_mod = Mainform.qshe2 + (Mainform.qshe1 - Mainform.qshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - modul_HP_Verfahren.An)
    End Sub

''' <summary>
''' Shows the _mod results with N4 formatting next to the shared intermediates. Those intermediates
''' hold whatever the most recent base or _mod call left, so they may not belong to the _mod plant.
''' </summary>
Public Sub Anlagenkennwerte_anzeigen_mod()
        MsgBox("Erzeuger: " _
               & Mainform.HzgErzeugerTyp_mod _
               & vbLf & "Baujahr: " _
               & vbLf _
               & vbLf & "Nutzfäche: " _
               & CStr(modul_HP_Verfahren.An) _
               & vbLf & "Größe: " _
               & vbLf & "eg_mod: " _
               & Mainform.eg_mod.ToString("N4") _
               & vbLf & "eg1: " _
               & CStr(Mainform.eg1) _
               & vbLf & "eg2: " _
               & CStr(Mainform.eg2) _
               & vbLf & "An1: " _
               & CStr(Mainform.An1) _
               & vbLf & "An2: " _
               & CStr(Mainform.An2) _
               & vbLf & "qghe_mod: " _
               & Mainform.qghe_mod.ToString("N4") _
               & vbLf & "qghe1: " _
               & CStr(Mainform.qghe1) _
               & vbLf & "qghe2: " _
               & CStr(Mainform.qghe2) _
               & vbLf _
               & vbLf & "Übergabe: " _
               & vbLf & "qce_mod: " _
               & CStr(Mainform.qce_mod) _
               & vbLf & "qcehe_mod: " _
               & CStr(Mainform.qcehe_mod) _
               & vbLf _
               & vbLf & "Verteilung: " _
               & vbLf & "Baujahr: " _
               & vbLf & "qd_mod: " _
               & Mainform.qd_mod.ToString("N4") _
               & vbLf & "qd1: " _
               & CStr(Mainform.qd1) _
               & vbLf & "qd2: " _
               & CStr(Mainform.qd2) _
               & vbLf & "qdhe_mod: " _
               & Mainform.qdhe_mod.ToString("N4") _
               & vbLf & "qdhe1: " _
               & CStr(Mainform.qdhe1) _
               & vbLf & "qdhe2: " _
               & CStr(Mainform.qdhe2) _
               & vbLf _
               & vbLf & "Speicherung: " _
               & vbLf & "Baujahr: " _
               & vbLf & "qs_mod: " _
               & Mainform.qs_mod.ToString("N4") _
               & vbLf & "qs1: " _
               & CStr(Mainform.qs1) _
               & vbLf & "qs2: " _
               & CStr(Mainform.qs2) _
               & vbLf & "qshe_mod: " _
               & Mainform.qshe_mod.ToString("N4") _
               & vbLf & "qshe1: " _
               & CStr(Mainform.qshe1) _
               & vbLf & "qshe2: " _
               & CStr(Mainform.qshe2) _
               & vbLf)
End Sub

#End Region

End Module
