''' <summary>
''' Looks up heating plant values from fixed tables and scales them by An, writing every result into
''' members of Mainform, plus the consumption factor on VerbrauchForm. The three entry routines
''' (Anlagenkennwerte, Anlagenkennwerte_Verbrauch and Anlagenkennwerte_mod) each compare the
''' selected generator text with a list of literals and pick table rows by the year inputs. Every
''' matching block then runs four steps in the same order: the generator step, Übergabe, Verteilung
''' and Speicherung. Each step fills its 150/500/2500 table members, and a Teil_3 routine reduces
''' them to one value by taking an end value or by linear interpolation, reusing the shared band
''' members eg1/eg2, qd1/qd2, qs1/qs2 and An1/An2. The _mod routines read the m-prefixed controls
''' and write the _mod results, but they reuse the same table, band and egzusatz members, so
''' whichever routine ran last owns those intermediates. The two anzeigen routines only show the
''' current member values in a message box.
''' </summary>
Module modul_Heizung_2009


    ''' <summary>
    ''' Picks the generator branch by comparing the selected item of the generator combo with fixed
    ''' texts. The If blocks are separate rather than ElseIf, so every test runs, but only the block
    ''' whose text matches exactly does any work. Inside a block the order matters, because each
    ''' later Teil_3 routine overwrites the shared An1 and An2. If no text matches, eg, qghe, qce,
    ''' qd and qs keep the values of the previous run, and only the type members at the end are
    ''' refreshed.
    ''' </summary>
    Public Sub Anlagenkennwerte()
        'Deklaration und Berechnung der Anlagenkennwerte


        'Konstanttemperaturkessel
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then

            ' The year tests run in the order >= 1995, then <= 1986, so a year from 1987 to 1994,
            ' such as 1990, fails both and lands in the Else row. All six table members must be
            ' set before Teil_3_Hzg_Erzeuger runs, because it reads the 150, 500 and 2500 entries
            ' to choose or interpolate eg and qghe.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                ' Worked example for this row with An = 300: Teil_3_Hzg_Erzeuger interpolates
                ' between 150 and 500, so eg = 1.23 + (1.33 - 1.23) / 350 * (500 - 300) = 1.2871
                ' and qghe = 0.4 + 0.3 / 350 * 200 = 0.5714.
                Mainform.eg150 = 1.33
                Mainform.eg500 = 1.23
                Mainform.eg2500 = 1.16
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                ' Oldest row: eg150 rises from 1.33 to 1.47 and qghe150 from 0.7 to 1.2 compared
                ' with the newest row. qghe2500 is 0.2 in all three rows, so for An above 2500 the
                ' year does not change qghe for this boiler.
                Mainform.eg150 = 1.47
                Mainform.eg500 = 1.36
                Mainform.eg2500 = 1.28
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                ' The middle row covers 1987 to 1994. Its eg values lie between the other two rows
                ' at every size, so moving the year across a band edge always changes eg in the
                ' same direction.
                Mainform.eg150 = 1.34
                Mainform.eg500 = 1.26
                Mainform.eg2500 = 1.19
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_7055()


            ' Storage combo index 1 selects the wood-boiler buffer tables. Any other index,
            ' including -1 when nothing is selected, clears storage through Pufferspeicher_ohne.
            ' Only this generator type reads the storage combo; the other blocks call a fixed
            ' storage routine whatever the combo shows.
            If Mainform.ComboBoxHzgSpeicherungTyp.SelectedIndex = 1 Then
                'Anlagenkennwerte Speicherung Holzkessel
                Pufferspeicher_Holzkessel()
            Else
                'Anlagenkennwerte Speicherung
                Pufferspeicher_ohne()
            End If



        End If

        'Niedertemperaturkessel
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then

            ' Same three year bands as the constant-temperature boiler, with lower eg at every
            ' size. This type never reads the storage combo and always clears storage.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14
                Mainform.eg500 = 1.11
                Mainform.eg2500 = 1.09
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.24
                Mainform.eg500 = 1.21
                Mainform.eg2500 = 1.18
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.19
                Mainform.eg500 = 1.15
                Mainform.eg2500 = 1.13
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_7055()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Brennwertkessel
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then

            ' Condensing boiler rows use the same band edges. Its eg falls only 0.03 to 0.04 from
            ' 150 to 2500, so An changes eg here far less than for the constant-temperature
            ' boiler.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.07
                Mainform.eg500 = 1.05
                Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.11
                Mainform.eg500 = 1.09
                Mainform.eg2500 = 1.07
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.09
                Mainform.eg500 = 1.06
                Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_7055()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Brennwertkessel, verbessert
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then

            ' There is a single row with no year test, and this boiler is paired with
            ' Verteilung_Hzg_5545 where the other boilers use 7055. With An = 1000 the 500 to 2500
            ' band gives eg = 0.97 + 0.01 / 2000 * 1500 = 0.9775 and qghe = 0.2 + 0.2 / 2000 *
            ' 1500 = 0.35.
            Mainform.eg150 = 0.99
            Mainform.eg500 = 0.98
            Mainform.eg2500 = 0.97
            Mainform.qghe150 = 0.7
            Mainform.qghe500 = 0.4
            Mainform.qghe2500 = 0.2
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Wärmepumpe (Außenluft)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then

            ' Both factors are set before the year test because both rows multiply by them. For
            ' the air heat pump an unchecked auxiliary-heating box lowers eg through egzusatz6 =
            ' 0.91, and a checked box leaves it at 1.0.
            If Mainform.CheckBoxHzgZusatzheizung.Checked = False Then
                Mainform.egzusatz6 = 0.91
            Else
                Mainform.egzusatz6 = 1.0
            End If

            ' Übergabe combo index 0 keeps eg unchanged. Any other index, including -1 when
            ' nothing is selected, multiplies it by 0.88.
            If Mainform.ComboBoxHzgÜbergabeTyp.SelectedIndex = 0 Then
                Mainform.egzusatz7 = 1.0
            Else
                Mainform.egzusatz7 = 0.88
            End If

            ' All three sizes get the same product, so Teil_3_Hzg_Erzeuger returns that value for
            ' any An, and qghe is 0. Example with the box unchecked and Übergabe index 1: 0.39 *
            ' 0.91 * 0.88 = 0.3123.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()


            Else
                ' Heat pumps have no 1986 band, so every year before 1995 uses 0.41. Example with
                ' the box unchecked and index 0: 0.41 * 0.91 * 1.0 = 0.3731.
                Mainform.eg150 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_Wärmepumpe()
        End If


        'Wärmepumpe (Erdreich)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then

            ' The ground-source pump uses egzusatz8 instead of egzusatz6, and a checked box raises
            ' eg by 1.09 instead of leaving it unchanged. egzusatz6 is not written here, so it
            ' keeps whatever an earlier air heat pump run stored. Example for 1995 or later with
            ' index 1 and the box checked: 0.27 * 0.88 * 1.09 = 0.2590.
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

            ' Unlike the air heat pump, qghe here depends on size (1.2, 1.0, 0.9), so qghe is
            ' still interpolated over An even though eg is the same at all three sizes.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.0
                Mainform.qghe2500 = 0.9
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()


            Else
                Mainform.eg150 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.0
                Mainform.qghe2500 = 0.9
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_Wärmepumpe()
        End If

        'Wärmepumpe (Grundwasser)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then

            ' The groundwater pump uses the same two factors as the ground-source pump. Only the
            ' base factors and the qghe table differ.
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

            ' Worked example for the older row with Übergabe index 0 and the box checked: eg =
            ' 0.27 * 1.0 * 1.09 = 0.2943. With An = 1000, qghe = 1.5 + (1.7 - 1.5) / 2000 * 1500 =
            ' 1.65.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.23 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9
                Mainform.qghe500 = 1.7
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()


            Else
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9
                Mainform.qghe500 = 1.7
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_Wärmepumpe()
        End If

        'Elektro-Speicher (Blockspeicher)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then

            ' Flat eg of 1.02 with no auxiliary energy, so An does not change the generator
            ' values. This is the only block that calls elekktrischer_Zentralspeicher for storage.
            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                ' A checked Heizkreis box selects the 7055 distribution tables; an unchecked box
                ' selects 5545. The same choice is made for district heating below.
                Verteilung_Hzg_7055()
            Else
                Verteilung_Hzg_5545()
            End If

            'Anlagenkennwerte Speicherung
            elekktrischer_Zentralspeicher()
        End If

        'Nah-/Fernwärme
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then

            ' Same generator values and distribution choice as the electric block storage, but
            ' storage is cleared instead of using the electric central storage tables.
            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Verteilung_Hzg_7055()
            Else
                Verteilung_Hzg_5545()
            End If


            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Gas-Thermen (Umlaufwasserheizer)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then

            ' The gas circulation heater has two year rows, split only at 1995, and each row is
            ' equal across sizes. An therefore changes neither eg nor qghe. Note that the newer
            ' row has the higher qghe (1.5 against 1.2). This type is paired with
            ' Verteilung_Hzg_Wohnung.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14
                Mainform.eg500 = 1.14
                Mainform.eg2500 = 1.14
                Mainform.qghe150 = 1.5
                Mainform.qghe500 = 1.5
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.24
                Mainform.eg500 = 1.24
                Mainform.eg2500 = 1.24
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.2
                Mainform.qghe2500 = 1.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_Wohnung()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()

        End If

        'Gas-Brennwerttherme
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then

            ' A single row with no year test; it shares the Wohnung distribution and cleared
            ' storage with the gas circulation heater.
            Mainform.eg150 = 1.07
            Mainform.eg500 = 1.07
            Mainform.eg2500 = 1.07
            Mainform.qghe150 = 1.5
            Mainform.qghe500 = 1.5
            Mainform.qghe2500 = 1.5
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_Wohnung()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Ölofen
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Ölofen" Then


            ' The room-heater group: Übergabe_Hzg_raum sets qce to 0, Verteilung_Hzg_dezentral
            ' sets qd to 0, and storage is cleared, so only eg carries a nonzero value into later
            ' results.
            Mainform.eg150 = 1.4
            Mainform.eg500 = 1.4
            Mainform.eg2500 = 1.4
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Kohle-/Holzofen
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Kohleofen" Or _
        Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Holzofen" Then

            ' Two texts share one block through Or; each must match its literal exactly, and a
            ' third stove text would match no block.
            Mainform.eg150 = 1.6
            Mainform.eg500 = 1.6
            Mainform.eg2500 = 1.6
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Gasraumheizer
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gasraumheizer" Then

            ' Same zero auxiliary energy and room-heater steps as the other stoves, with eg 1.47
            ' at every size.
            Mainform.eg150 = 1.47
            Mainform.eg500 = 1.47
            Mainform.eg2500 = 1.47
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Elektro-Nachtspeicherheizung
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Nachtspeicherheizung" Then

            ' The night storage heater splits only at 1995, giving eg 1.05 or 1.12 at every size.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.05
                Mainform.eg500 = 1.05
                Mainform.eg2500 = 1.05
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.12
                Mainform.eg500 = 1.12
                Mainform.eg2500 = 1.12
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Elektro-Direktheizgerät
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Direktheizgerät" Then

            ' The electric direct heater uses the same flat eg 1.02 as the central electric and
            ' district heating types, but with room-heater Übergabe and distribution.
            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()

        End If


        ' These copies run after all blocks whether or not one matched, so the type members always
        ' reflect the current control state. The distribution type comes from a text box, while
        ' the others come from combo selections.
        Mainform.HzgÜbergabeTyp = Mainform.ComboBoxHzgÜbergabeTyp.SelectedItem
        Mainform.HzgVerteilerTyp = Mainform.TextBoxHzgVerteilungTyp.Text
        Mainform.HzgErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem
        Mainform.HzgErzeugerArt = Mainform.ComboBoxHzgErzeugerArt.SelectedItem
        Mainform.HzgSpeicherTyp = Mainform.ComboBoxHzgSpeicherungTyp.SelectedItem


    End Sub

    'Anlagenkennwerte_Verbrauch-------------------------------------------------------------------
    Public Sub Anlagenkennwerte_Verbrauch()
        'Deklaration und Berechnung der Anlagenkennwerte


        'Konstanttemperaturkessel
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then

            ' Anlagenkennwerte_Verbrauch repeats the tables and step order of Anlagenkennwerte
            ' block for block. It differs only in the consumption adjustment applied to qce, qd
            ' and qs after all blocks have run.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.33
                Mainform.eg500 = 1.23
                Mainform.eg2500 = 1.16
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                ' For An below 150 no interpolation happens: with An = 100 the oldest row gives eg
                ' = eg150 = 1.47 and qghe = qghe150 = 1.2 directly.
                Mainform.eg150 = 1.47
                Mainform.eg500 = 1.36
                Mainform.eg2500 = 1.28
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.34
                Mainform.eg500 = 1.26
                Mainform.eg2500 = 1.19
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_7055()


            ' As in Anlagenkennwerte, only storage combo index 1 loads the wood-boiler buffer. The
            ' buffer values are set before the consumption factor runs, so they are scaled with qs
            ' at the end.
            If Mainform.ComboBoxHzgSpeicherungTyp.SelectedIndex = 1 Then
                'Anlagenkennwerte Speicherung Holzkessel
                Pufferspeicher_Holzkessel()
            Else
                'Anlagenkennwerte Speicherung
                Pufferspeicher_ohne()
            End If

        End If

        'Niedertemperaturkessel
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then

            ' Example for An = 100 and a year of 1995 or later: An is below 150, so eg = 1.14 and
            ' qghe = 0.7 are taken unchanged. An1 and An2 are still set to 150 and 500, for
            ' display only.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14
                Mainform.eg500 = 1.11
                Mainform.eg2500 = 1.09
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.24
                Mainform.eg500 = 1.21
                Mainform.eg2500 = 1.18
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.19
                Mainform.eg500 = 1.15
                Mainform.eg2500 = 1.13
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_7055()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Brennwertkessel
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then

            ' Example for An = 3000 and a year of 1995 or later: An is above 2500, so eg = eg2500
            ' = 1.04 and qghe = 0.2. Values are not extrapolated beyond the 2500 entry.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.07
                Mainform.eg500 = 1.05
                Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.11
                Mainform.eg500 = 1.09
                Mainform.eg2500 = 1.07
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.09
                Mainform.eg500 = 1.06
                Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_7055()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Brennwertkessel, verbessert
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then

            ' Same single row as in Anlagenkennwerte, and again paired with the 5545 distribution
            ' tables.
            Mainform.eg150 = 0.99
            Mainform.eg500 = 0.98
            Mainform.eg2500 = 0.97
            Mainform.qghe150 = 0.7
            Mainform.qghe500 = 0.4
            Mainform.qghe2500 = 0.2
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Wärmepumpe (Außenluft)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then

            ' Factor selection for the air heat pump is repeated here, so egzusatz6 and egzusatz7
            ' are rewritten on every call that reaches this block.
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
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()


            Else
                Mainform.eg150 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_Wärmepumpe()
        End If


        'Wärmepumpe (Erdreich)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then

            ' egzusatz7 and egzusatz8 are multiplied, so the order in which they are set does not
            ' change eg.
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
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.0
                Mainform.qghe2500 = 0.9
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()


            Else
                Mainform.eg150 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.0
                Mainform.qghe2500 = 0.9
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_Wärmepumpe()
        End If

        'Wärmepumpe (Grundwasser)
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
                Mainform.qghe150 = 1.9
                Mainform.qghe500 = 1.7
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()


            Else
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9
                Mainform.qghe500 = 1.7
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()
            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_5545()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_Wärmepumpe()
        End If

        'Elektro-Speicher (Blockspeicher)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then

            ' In this block the storage step is elekktrischer_Zentralspeicher, so qs is nonzero
            ' and is scaled by the consumption factor along with qce and qd.
            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Verteilung_Hzg_7055()
            Else
                Verteilung_Hzg_5545()
            End If

            'Anlagenkennwerte Speicherung
            elekktrischer_Zentralspeicher()
        End If

        'Nah-/Fernwärme
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then

            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            If Mainform.CheckBoxHzgHeizkreis.Checked = True Then
                Verteilung_Hzg_7055()
            Else
                Verteilung_Hzg_5545()
            End If


            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Gas-Thermen (Umlaufwasserheizer)
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then

            ' With the Wohnung distribution and no storage, this type's qs is 0, so the
            ' consumption factor changes only qce and qd.
            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14
                Mainform.eg500 = 1.14
                Mainform.eg2500 = 1.14
                Mainform.qghe150 = 1.5
                Mainform.qghe500 = 1.5
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.24
                Mainform.eg500 = 1.24
                Mainform.eg2500 = 1.24
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.2
                Mainform.qghe2500 = 1.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_Wohnung()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()

        End If

        'Gas-Brennwerttherme
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then

            Mainform.eg150 = 1.07
            Mainform.eg500 = 1.07
            Mainform.eg2500 = 1.07
            Mainform.qghe150 = 1.5
            Mainform.qghe500 = 1.5
            Mainform.qghe2500 = 1.5
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_zentral()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_Wohnung()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Ölofen
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Ölofen" Then


            ' For the room-heater types qce and qd are 0 and storage is cleared, so the
            ' consumption factor leaves all three at 0.
            Mainform.eg150 = 1.4
            Mainform.eg500 = 1.4
            Mainform.eg2500 = 1.4
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Kohle-/Holzofen
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Kohleofen" Or _
        Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Holzofen" Then

            Mainform.eg150 = 1.6
            Mainform.eg500 = 1.6
            Mainform.eg2500 = 1.6
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Gasraumheizer
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gasraumheizer" Then

            Mainform.eg150 = 1.47
            Mainform.eg500 = 1.47
            Mainform.eg2500 = 1.47
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Elektro-Nachtspeicherheizung
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Nachtspeicherheizung" Then

            If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.05
                Mainform.eg500 = 1.05
                Mainform.eg2500 = 1.05
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            Else
                Mainform.eg150 = 1.12
                Mainform.eg500 = 1.12
                Mainform.eg2500 = 1.12
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger()

            End If

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()
        End If

        'Elektro-Direktheizgerät
        If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Direktheizgerät" Then

            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger()

            'Anlagenkennwerte Übergabe
            Übergabe_Hzg_raum()

            'Anlagenkennwerte Verteilung
            Verteilung_Hzg_dezentral()

            'Anlagenkennwerte Speicherung
            Pufferspeicher_ohne()

        End If


        Mainform.HzgÜbergabeTyp = Mainform.ComboBoxHzgÜbergabeTyp.SelectedItem
        Mainform.HzgVerteilerTyp = Mainform.TextBoxHzgVerteilungTyp.Text
        Mainform.HzgErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem
        Mainform.HzgErzeugerArt = Mainform.ComboBoxHzgErzeugerArt.SelectedItem
        Mainform.HzgSpeicherTyp = Mainform.ComboBoxHzgSpeicherungTyp.SelectedItem
        ' When the consumption box is unchecked, the factor on VerbrauchForm is reset to 1 and
        ' qce, qd and qs stay as computed. When it is checked, the three values are multiplied by
        ' whatever the factor currently holds. Each matched block has just rebuilt qce, qd and qs,
        ' so the factor acts once on fresh values. eg, qghe and the auxiliary values qcehe, qdhe
        ' and qshe are never scaled.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            Mainform.qce = Mainform.qce
            Mainform.qd = Mainform.qd
            Mainform.qs = Mainform.qs
        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' Example with a factor of 0.9: the central qce of 3.3 becomes 2.97, and a qd of
            ' 61.557 becomes 55.4013.
            Mainform.qce = Mainform.qce * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qd = Mainform.qd * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qs = Mainform.qs * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If
    End Sub


    'Teil_3_Hzg_Erzeugeraufwamdzahl--------------------------------------------------------------------------
    Public Sub Teil_3_Hzg_Erzeuger()

        ' Four bands of An: above 2500 takes the 2500 entry, below 150 takes the 150 entry, 150 to
        ' 500 interpolates between 150 and 500, and above 500 up to 2500 interpolates between 500
        ' and 2500. The end bands still fill eg1, eg2, An1 and An2 so the display shows the
        ' nearest pair, but they compute nothing from it.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.eg = Mainform.eg2500
            Mainform.eg1 = Mainform.eg500
            Mainform.eg2 = Mainform.eg2500
            Mainform.qghe = Mainform.qghe2500
            Mainform.qghe1 = Mainform.qghe500
            Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            ' Below 150 the 150 entry is used as is, so every An from 0 to 149 gives the same eg
            ' and qghe.
            Mainform.eg = Mainform.eg150
            Mainform.eg1 = Mainform.eg150
            Mainform.eg2 = Mainform.eg500
            Mainform.qghe = Mainform.qghe150
            Mainform.qghe1 = Mainform.qghe150
            Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            ' This band includes both ends. An = 150 yields eg150, and An = 500 yields eg500,
            ' which equals what the next band gives at 500, so eg is continuous across the edge.
            Mainform.eg1 = Mainform.eg150
            Mainform.eg2 = Mainform.eg500
            Mainform.qghe1 = Mainform.qghe150
            Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            ' The interpolation routines read eg1, eg2, qghe1, qghe2, An1 and An2, which is why
            ' those are assigned just above, before these calls.
            Hzg_Erzeugeraufwandzahl_interpolieren()
            Mainform.eg = Mainform.eg
            Hzg_Hilfsenergie_interpolieren()
            Mainform.qghe = Mainform.qghe
        Else
            ' This band covers An above 500 up to and including 2500. At An = 2500 the formula
            ' returns eg2500, matching the above-2500 band.
            Mainform.eg1 = Mainform.eg500
            Mainform.eg2 = Mainform.eg2500
            Mainform.qghe1 = Mainform.qghe500
            Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            Hzg_Erzeugeraufwandzahl_interpolieren()
            Mainform.eg = Mainform.eg
            Hzg_Hilfsenergie_interpolieren()
            Mainform.qghe = Mainform.qghe
        End If

    End Sub

    ''' <summary>
    ''' Linear interpolation anchored at An2: eg = eg2 + (eg1 - eg2) / (An2 - An1) * (An2 - An).
    ''' Example with eg1 = 1.05, eg2 = 1.04, An1 = 500, An2 = 2500 and An = 1000: 1.04 + 0.01 / 2000
    ''' * 1500 = 1.0475. It divides by An2 - An1, so it needs An1 and An2 set to different values
    ''' first.
    ''' </summary>
    Public Sub Hzg_Erzeugeraufwandzahl_interpolieren()
        Mainform.eg = Mainform.eg2 + (Mainform.eg1 - Mainform.eg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    ''' <summary>
    ''' Same formula for qghe. It uses the same An1 and An2 as the eg call just before, so nothing
    ''' may reset them between the two calls. Example with qghe 0.4 and 0.2, An1 = 500, An2 = 2500
    ''' and An = 1000: 0.2 + 0.2 / 2000 * 1500 = 0.35.
    ''' </summary>
    Public Sub Hzg_Hilfsenergie_interpolieren()
        Mainform.qghe = Mainform.qghe2 + (Mainform.qghe1 - Mainform.qghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    'Anlagenkennwerte Übergabe--------------------------------------------------------------------------
    Public Sub Übergabe_Hzg_zentral()
        ' Central Übergabe uses a constant qce of 3.3, independent of year and An, with no
        ' auxiliary energy.
        Mainform.qce = 3.3
        Mainform.qcehe = 0.0
    End Sub
    Public Sub Übergabe_Hzg_raum()
        ' Room heaters get no Übergabe value at all; both members are set to 0.
        Mainform.qce = 0.0
        Mainform.qcehe = 0.0
    End Sub

    'Anlagenkennwerte Verteilung--------------------------------------------------------------------------
    Public Sub Verteilung_Hzg_7055()
        ' Four rows keyed by the distribution year, which is separate from the generator year:
        ' 1995 or later; 1978 or earlier and later insulated; 1978 or earlier and not insulated;
        ' and 1979 to 1994. Because the two 1978 tests cover both checkbox states, the Else row is
        ' reached only for 1979 to 1994, and the checkbox matters only for years up to 1978.
        If Mainform.NumHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3
            Mainform.qd500 = 5.4
            Mainform.qd2500 = 4.1
            Mainform.qdhe150 = 1.6
            Mainform.qdhe500 = 0.7
            Mainform.qdhe2500 = 0.3
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = True Then
            ' Later insulation roughly halves qd at 150 compared with the uninsulated row (40.9
            ' against 75.1), while qdhe is the same in both rows.
            Mainform.qd150 = 40.9
            Mainform.qd500 = 28.2
            Mainform.qd2500 = 23.9
            Mainform.qdhe150 = 2.3
            Mainform.qdhe500 = 1.0
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = False Then
            ' Example with An = 300: qd = 43.5 + (75.1 - 43.5) / 350 * 200 = 61.557 and qdhe = 1.0
            ' + 1.3 / 350 * 200 = 1.7429.
            Mainform.qd150 = 75.1
            Mainform.qd500 = 43.5
            Mainform.qd2500 = 32.7
            Mainform.qdhe150 = 2.3
            Mainform.qdhe500 = 1.0
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        Else
            ' Row for 1979 to 1994. Example with An = 1000: qd = 11.6 + (13.8 - 11.6) / 2000 *
            ' 1500 = 13.25.
            Mainform.qd150 = 20.2
            Mainform.qd500 = 13.8
            Mainform.qd2500 = 11.6
            Mainform.qdhe150 = 1.9
            Mainform.qdhe500 = 0.8
            Mainform.qdhe2500 = 0.4
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()


        End If

    End Sub

    Public Sub Verteilung_Hzg_5545()
        ' Same year rows as Verteilung_Hzg_7055 with lower qd but slightly higher qdhe. Example
        ' for 1995 or later with An = 1000: qd = 2.9 + 1.0 / 2000 * 1500 = 3.65 and qdhe = 0.5 +
        ' 0.3 / 2000 * 1500 = 0.725.
        If Mainform.NumHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3
            Mainform.qd500 = 3.9
            Mainform.qd2500 = 2.9
            Mainform.qdhe150 = 1.7
            Mainform.qdhe500 = 0.8
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 30.8
            Mainform.qd500 = 21.0
            Mainform.qd2500 = 17.6
            Mainform.qdhe150 = 2.5
            Mainform.qdhe500 = 1.2
            Mainform.qdhe2500 = 0.7
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxHzgVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qd150 = 57.4
            Mainform.qd500 = 32.9
            Mainform.qd2500 = 24.4
            Mainform.qdhe150 = 2.5
            Mainform.qdhe500 = 1.2
            Mainform.qdhe2500 = 0.7
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        Else
            ' Row for 1979 to 1994. Example with An = 200: qd = 10.3 + (15.3 - 10.3) / 350 * 300 =
            ' 14.5857.
            Mainform.qd150 = 15.3
            Mainform.qd500 = 10.3
            Mainform.qd2500 = 8.5
            Mainform.qdhe150 = 2.0
            Mainform.qdhe500 = 0.9
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        End If

    End Sub
    Public Sub Verteilung_Hzg_Wohnung()

        ' Each row is equal across the three sizes, so qd and qdhe do not vary with An. The
        ' insulation checkbox is not read here.
        If Mainform.NumHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 1.3
            Mainform.qd500 = 1.3
            Mainform.qd2500 = 1.3
            Mainform.qdhe150 = 2.3
            Mainform.qdhe500 = 2.3
            Mainform.qdhe2500 = 2.3
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        ElseIf Mainform.NumHzgVerteilungJahr.Value <= 1978 Then
            ' Every year up to 1978 takes this row, whether or not the pipes were later insulated.
            Mainform.qd150 = 8.4
            Mainform.qd500 = 8.4
            Mainform.qd2500 = 8.4
            Mainform.qdhe150 = 3.41
            Mainform.qdhe500 = 3.41
            Mainform.qdhe2500 = 3.41
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        Else
            Mainform.qd150 = 5.4
            Mainform.qd500 = 5.4
            Mainform.qd2500 = 5.4
            Mainform.qdhe150 = 2.73
            Mainform.qdhe500 = 2.73
            Mainform.qdhe2500 = 2.73
            'Teil 3
            'Berechnung qd Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche()

        End If

    End Sub
    ''' <summary>
    ''' Sets the final qd and qdhe to 0 directly without calling Teil_3_Hzg_Verteilung_Nutzfläche.
    ''' qd1, qd2, the qd table members and An1/An2 therefore keep what earlier calls left, and those
    ''' older values appear in the message box.
    ''' </summary>
    Public Sub Verteilung_Hzg_dezentral()
        'für dezentrale Wärmeerzeuger vorbereiten
        Mainform.qd = 0.0
        Mainform.qdhe = 0.0
    End Sub


    'Teil 3-----------------------------------------------------------------------------------------
    'Anlagenkennwerte Verteilung--------------------------------------------------------------------------
    Public Sub Teil_3_Hzg_Verteilung_Nutzfläche()
        ' Same four An bands as the generator step. This step writes An1 and An2 again, replacing
        ' the generator's pair, so the generator must be fully computed before Verteilung runs.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qd = Mainform.qd2500
            Mainform.qd1 = Mainform.qd500
            Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe = Mainform.qdhe2500
            Mainform.qdhe1 = Mainform.qdhe500
            Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qd = Mainform.qd150
            Mainform.qd1 = Mainform.qd150
            Mainform.qd2 = Mainform.qd500
            Mainform.qdhe = Mainform.qdhe150
            Mainform.qdhe1 = Mainform.qdhe150
            Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qd1 = Mainform.qd150
            Mainform.qd2 = Mainform.qd500
            Mainform.qdhe1 = Mainform.qdhe150
            Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            ' qd1, qd2, qdhe1, qdhe2, An1 and An2 are assigned just above because the two
            ' interpolation routines read them.
            Hzg_Verteilung_interpolieren()
            Mainform.qd = Mainform.qd
            Hzg_Verteilung_Hilfsenergie_interpolieren()
            Mainform.qdhe = Mainform.qdhe
        Else
            Mainform.qd1 = Mainform.qd500
            Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe1 = Mainform.qdhe500
            Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            Hzg_Verteilung_interpolieren()
            Mainform.qd = Mainform.qd
            Hzg_Verteilung_Hilfsenergie_interpolieren()
            Mainform.qdhe = Mainform.qdhe
        End If
    End Sub

    Public Sub Hzg_Verteilung_interpolieren()
        ' Example for the 7055 uninsulated row with qd1 = 75.1, qd2 = 43.5, An1 = 150, An2 = 500
        ' and An = 300: 43.5 + 31.6 / 350 * 200 = 61.557.
        Mainform.qd = Mainform.qd2 + (Mainform.qd1 - Mainform.qd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Public Sub Hzg_Verteilung_Hilfsenergie_interpolieren()
        ' Uses the An1 and An2 just set for qd, so the two distribution interpolations must run
        ' back to back.
        Mainform.qdhe = Mainform.qdhe2 + (Mainform.qdhe1 - Mainform.qdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    'Anlagenkennwerte Speicherung elekktrischer_Zentralspeicher--------------------------------------------------------------------------
    Public Sub elekktrischer_Zentralspeicher()
        ' Two rows split at 1995 by the storage year, which is a third independent year input.
        ' Example for 1995 or later with An = 1000: qs = 0.3 + 0.7 / 2000 * 1500 = 0.825 and qshe
        ' = 0.1 + 0.1 / 2000 * 1500 = 0.175.
        If Mainform.NumHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 2.5
            Mainform.qs500 = 1.0
            Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.4
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche()

        Else
            Mainform.qs150 = 3.2
            Mainform.qs500 = 1.3
            Mainform.qs2500 = 0.4
            Mainform.qshe150 = 0.5
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche()

        End If
    End Sub

    Public Sub Pufferspeicher_Wärmepumpe()
        ' Buffer values for all three heat pump types, split only at 1995. Example for the older
        ' row with An = 3000: above 2500, so qs = 0.3 and qshe = 0.1 are taken directly.
        If Mainform.NumHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 1.9
            Mainform.qs500 = 0.7
            Mainform.qs2500 = 0.2
            Mainform.qshe150 = 0.4
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche()

        Else
            Mainform.qs150 = 2.5
            Mainform.qs500 = 1.0
            Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.5
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche()

        End If
    End Sub
    Public Sub Pufferspeicher_Holzkessel()
        ' Reached only from the constant-temperature boiler with storage index 1. Example for 1995
        ' or later with An = 300: qs = 1.4 + 2.0 / 350 * 200 = 2.5429 and qshe = 0.2 + 0.2 / 350 *
        ' 200 = 0.3143.
        If Mainform.NumHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 3.4
            Mainform.qs500 = 1.4
            Mainform.qs2500 = 0.8
            Mainform.qshe150 = 0.4
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche()

        Else
            Mainform.qs150 = 4.4
            Mainform.qs500 = 1.8
            Mainform.qs2500 = 1.1
            Mainform.qshe150 = 0.5
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche()

        End If
    End Sub
    Public Sub Pufferspeicher_ohne()
        ' Clears the final storage values and every storage intermediate, so no table value from
        ' an earlier run can leak into qs or qshe.
        Mainform.qs = 0.0
        Mainform.qshe = 0.0
        Mainform.qs150 = 0.0
        Mainform.qs500 = 0.0
        Mainform.qs2500 = 0.0
        Mainform.qshe150 = 0.0
        Mainform.qshe500 = 0.0
        Mainform.qshe2500 = 0.0
        ' An1 and An2 are shared with the generator and distribution steps. Setting them to 0
        ' means that, after any block with no storage, the message box shows An1 = An2 = 0. It
        ' also means the storage interpolation would divide by zero if it ran now, so
        ' Teil_3_Hzg_Speicher_Nutzfläche must assign both before interpolating, as it does in
        ' every band.
        Mainform.An1 = 0
        Mainform.An2 = 0
        Mainform.qshe1 = 0.0
        Mainform.qshe2 = 0.0
        Mainform.qs1 = 0.0
        Mainform.qs2 = 0.0
    End Sub

    Public Sub Teil_3_Hzg_Speicher_Nutzfläche()
        ' Same four An bands as the other steps. Storage is the last step in every block, so when
        ' storage values exist the An1 and An2 left behind belong to this step.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qs = Mainform.qs2500
            Mainform.qs1 = Mainform.qs500
            Mainform.qs2 = Mainform.qs2500
            Mainform.qshe = Mainform.qshe2500
            Mainform.qshe1 = Mainform.qshe500
            Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qs = Mainform.qs150
            Mainform.qs1 = Mainform.qs150
            Mainform.qs2 = Mainform.qs500
            Mainform.qshe = Mainform.qshe150
            Mainform.qshe1 = Mainform.qshe150
            Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qs1 = Mainform.qs150
            Mainform.qs2 = Mainform.qs500
            Mainform.qshe1 = Mainform.qshe150
            Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            Hzg_Speicher_interpolieren()
            Mainform.qs = Mainform.qs
            Hzg_Speicher_Hilfsenergie_interpolieren()
            Mainform.qshe = Mainform.qshe
        Else
            Mainform.qs1 = Mainform.qs500
            Mainform.qs2 = Mainform.qs2500
            Mainform.qshe1 = Mainform.qshe500
            Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            Hzg_Speicher_interpolieren()
            Mainform.qs = Mainform.qs
            Hzg_Speicher_Hilfsenergie_interpolieren()
            Mainform.qshe = Mainform.qshe
        End If
    End Sub

    Public Sub Hzg_Speicher_interpolieren()
        ' Example with qs1 = 3.4, qs2 = 1.4, An1 = 150, An2 = 500 and An = 300: 1.4 + 2.0 / 350 *
        ' 200 = 2.5429.
        Mainform.qs = Mainform.qs2 + (Mainform.qs1 - Mainform.qs2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Public Sub Hzg_Speicher_Hilfsenergie_interpolieren()
        ' Same formula for qshe, using the pair just set for qs. Example with 0.4 and 0.2 at An =
        ' 300: 0.2 + 0.2 / 350 * 200 = 0.3143.
        Mainform.qshe = Mainform.qshe2 + (Mainform.qshe1 - Mainform.qshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    'Anlagenkennwerte anzeigen
    Public Sub Anlagenkennwerte_anzeigen()
        ' Builds one message from the current member values, joined with vbLf line breaks. Only
        ' eg, qghe, qd, qdhe, qs and qshe are formatted with N4, which means four decimals in the
        ' current culture; the rest use default conversion. eg1/eg2 and qghe1/qghe2 come from the
        ' generator step, but An1 and An2 are whatever the last step left, 0 when storage was
        ' cleared. After Anlagenkennwerte_mod the shared members hold the _mod run's values.
        MsgBox("Erzeuger: " & Mainform.HzgErzeugerTyp & "" & vbLf & _
        "Baujahr: " & "" & vbLf & _
        "" & vbLf & _
        "Nutzfäche: " & An & "" & vbLf & _
        "Größe: " & "" & vbLf & _
        "eg: " & Mainform.eg.ToString("N4") & "" & vbLf & _
        "eg1: " & Mainform.eg1 & "" & vbLf & _
        "eg2: " & Mainform.eg2 & "" & vbLf & _
        "An1: " & Mainform.An1 & "" & vbLf & _
        "An2: " & Mainform.An2 & "" & vbLf & _
        "qghe: " & Mainform.qghe.ToString("N4") & "" & vbLf & _
        "qghe1: " & Mainform.qghe1 & "" & vbLf & _
        "qghe2: " & Mainform.qghe2 & "" & vbLf & _
        "" & vbLf & _
        "Übergabe: " & "" & vbLf & _
        "qce: " & Mainform.qce & "" & vbLf & _
        "qcehe: " & Mainform.qcehe & "" & vbLf & _
        "" & vbLf & _
        "Verteilung: " & "" & vbLf & _
        "Baujahr: " & "" & vbLf & _
        "qd: " & Mainform.qd.ToString("N4") & "" & vbLf & _
        "qd1: " & Mainform.qd1 & "" & vbLf & _
        "qd2: " & Mainform.qd2 & "" & vbLf & _
        "qdhe: " & Mainform.qdhe.ToString("N4") & "" & vbLf & _
        "qdhe1: " & Mainform.qdhe1 & "" & vbLf & _
        "qdhe2: " & Mainform.qdhe2 & "" & vbLf & _
        "" & vbLf & _
        "Speicherung: " & "" & vbLf & _
        "Baujahr: " & "" & vbLf & _
        "qs: " & Mainform.qs.ToString("N4") & "" & vbLf & _
        "qs1: " & Mainform.qs1 & "" & vbLf & _
        "qs2: " & Mainform.qs2 & "" & vbLf & _
        "qshe: " & Mainform.qshe.ToString("N4") & "" & vbLf & _
        "qshe1: " & Mainform.qshe1 & "" & vbLf & _
        "qshe2: " & Mainform.qshe2 & "" & vbLf & _
        "")
    End Sub


    'Anlagenkennwerte_mod--------------------------------------------------------------------------------
    Public Sub Anlagenkennwerte_mod()
        'Deklaration und Berechnung der Anlagenkennwerte_mod


        'Konstanttemperaturkessel
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then

            ' Anlagenkennwerte_mod mirrors Anlagenkennwerte but reads the m-prefixed combos,
            ' checkboxes and NumMod year controls, and its routines store results in the _mod
            ' members. The table members, eg1/eg2, qghe1/qghe2, An1/An2 and egzusatz6/7/8 are
            ' shared with the base calculation, so after this runs they describe the _mod case,
            ' while eg, qd, qs and the other base results stay as they were.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.33
                Mainform.eg500 = 1.23
                Mainform.eg2500 = 1.16
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.47
                Mainform.eg500 = 1.36
                Mainform.eg2500 = 1.28
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            Else
                Mainform.eg150 = 1.34
                Mainform.eg500 = 1.26
                Mainform.eg2500 = 1.19
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()
            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_7055_mod()


            ' Uses the m-prefixed storage combo; index 1 selects the wood-boiler buffer and any
            ' other index clears storage, as in the base routine.
            If Mainform.ComboBoxmHzgSpeicherungTyp.SelectedIndex = 1 Then
                'Anlagenkennwerte_mod Speicherung Holzkessel
                Pufferspeicher_Holzkessel_mod()
            Else
                'Anlagenkennwerte_mod Speicherung
                Pufferspeicher_ohne_mod()
            End If


        End If

        'Niedertemperaturkessel
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then

            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14
                Mainform.eg500 = 1.11
                Mainform.eg2500 = 1.09
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.24
                Mainform.eg500 = 1.21
                Mainform.eg2500 = 1.18
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            Else
                Mainform.eg150 = 1.19
                Mainform.eg500 = 1.15
                Mainform.eg2500 = 1.13
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()
            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_7055_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Brennwertkessel
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then

            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.07
                Mainform.eg500 = 1.05
                Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.7
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                Mainform.eg150 = 1.11
                Mainform.eg500 = 1.09
                Mainform.eg2500 = 1.07
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 0.5
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            Else
                Mainform.eg150 = 1.09
                Mainform.eg500 = 1.06
                Mainform.eg2500 = 1.04
                Mainform.qghe150 = 0.8
                Mainform.qghe500 = 0.4
                Mainform.qghe2500 = 0.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()
            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_7055_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Brennwertkessel, verbessert
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then

            Mainform.eg150 = 0.99
            Mainform.eg500 = 0.98
            Mainform.eg2500 = 0.97
            Mainform.qghe150 = 0.7
            Mainform.qghe500 = 0.4
            Mainform.qghe2500 = 0.2
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_5545_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Wärmepumpe (Außenluft)
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then

            ' Same factor rule as the base air heat pump, read from CheckBoxmHzgZusatzheizung. It
            ' overwrites the shared egzusatz6 that the base calculation also uses.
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

            ' As in the base routine, all three eg entries are equal, so eg_mod does not depend on
            ' An for heat pumps.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.39 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()


            Else
                Mainform.eg150 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.eg2500 = 0.41 * Mainform.egzusatz6 * Mainform.egzusatz7
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()
            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_5545_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_Wärmepumpe_mod()
        End If


        'Wärmepumpe (Erdreich)
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then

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
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.0
                Mainform.qghe2500 = 0.9
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()


            Else
                Mainform.eg150 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.33 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.0
                Mainform.qghe2500 = 0.9
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()
            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_5545_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_Wärmepumpe_mod()
        End If

        'Wärmepumpe (Grundwasser)
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then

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
                Mainform.qghe150 = 1.9
                Mainform.qghe500 = 1.7
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()


            Else
                Mainform.eg150 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.eg2500 = 0.27 * Mainform.egzusatz7 * Mainform.egzusatz8
                Mainform.qghe150 = 1.9
                Mainform.qghe500 = 1.7
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()
            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_5545_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_Wärmepumpe_mod()
        End If

        'Elektro-Speicher (Blockspeicher)
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then

            ' The Heizkreis choice here reads CheckBoxmHzgHeizkreis, so the base and _mod cases
            ' can use different distribution tables.
            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            If Mainform.CheckBoxmHzgHeizkreis.Checked = True Then
                Verteilung_Hzg_7055_mod()
            Else
                Verteilung_Hzg_5545_mod()
            End If

            'Anlagenkennwerte_mod Speicherung
            elekktrischer_Zentralspeicher_mod()
        End If

        'Nah-/Fernwärme
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then

            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            If Mainform.CheckBoxmHzgHeizkreis.Checked = True Then
                Verteilung_Hzg_7055_mod()
            Else
                Verteilung_Hzg_5545_mod()
            End If


            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Gas-Thermen (Umlaufwasserheizer)
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then

            ' Gas circulation heater rows keyed by the modernised generator year, split only at
            ' 1995.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.14
                Mainform.eg500 = 1.14
                Mainform.eg2500 = 1.14
                Mainform.qghe150 = 1.5
                Mainform.qghe500 = 1.5
                Mainform.qghe2500 = 1.5
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            Else
                Mainform.eg150 = 1.24
                Mainform.eg500 = 1.24
                Mainform.eg2500 = 1.24
                Mainform.qghe150 = 1.2
                Mainform.qghe500 = 1.2
                Mainform.qghe2500 = 1.2
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_Wohnung_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()

        End If

        'Gas-Brennwerttherme
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then

            Mainform.eg150 = 1.07
            Mainform.eg500 = 1.07
            Mainform.eg2500 = 1.07
            Mainform.qghe150 = 1.5
            Mainform.qghe500 = 1.5
            Mainform.qghe2500 = 1.5
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_zentral_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_Wohnung_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Ölofen
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Ölofen" Then


            Mainform.eg150 = 1.4
            Mainform.eg500 = 1.4
            Mainform.eg2500 = 1.4
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_raum_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_dezentral_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Kohle-/Holzofen
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Kohleofen" Or _
        Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Holzofen" Then

            Mainform.eg150 = 1.6
            Mainform.eg500 = 1.6
            Mainform.eg2500 = 1.6
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_raum_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_dezentral_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Gasraumheizer
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gasraumheizer" Then

            Mainform.eg150 = 1.47
            Mainform.eg500 = 1.47
            Mainform.eg2500 = 1.47
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_raum_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_dezentral_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Elektro-Nachtspeicherheizung
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Nachtspeicherheizung" Then

            ' Night storage heater with rows split at 1995 by the modernised generator year; it
            ' pairs with the _mod room-heater routines.
            If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                Mainform.eg150 = 1.05
                Mainform.eg500 = 1.05
                Mainform.eg2500 = 1.05
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            Else
                Mainform.eg150 = 1.12
                Mainform.eg500 = 1.12
                Mainform.eg2500 = 1.12
                Mainform.qghe150 = 0.0
                Mainform.qghe500 = 0.0
                Mainform.qghe2500 = 0.0
                'Teil 3
                'Berechnung eg Hzg erzeuger
                'Berechnung qghe Hzg erzeuger
                Teil_3_Hzg_Erzeuger_mod()

            End If

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_raum_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_dezentral_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()
        End If

        'Elektro-Direktheizgerät
        If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Direktheizgerät" Then

            Mainform.eg150 = 1.02
            Mainform.eg500 = 1.02
            Mainform.eg2500 = 1.02
            Mainform.qghe150 = 0.0
            Mainform.qghe500 = 0.0
            Mainform.qghe2500 = 0.0
            'Teil 3
            'Berechnung eg Hzg erzeuger
            'Berechnung qghe Hzg erzeuger
            Teil_3_Hzg_Erzeuger_mod()

            'Anlagenkennwerte_mod Übergabe
            Übergabe_Hzg_raum_mod()

            'Anlagenkennwerte_mod Verteilung
            Verteilung_Hzg_dezentral_mod()

            'Anlagenkennwerte_mod Speicherung
            Pufferspeicher_ohne_mod()

        End If


        ' The _mod type members are filled from the m-prefixed controls after all blocks, whether
        ' or not any block matched.
        Mainform.HzgÜbergabeTyp_mod = Mainform.ComboBoxmHzgÜbergabeTyp.SelectedItem
        Mainform.HzgVerteilerTyp_mod = Mainform.TextBoxmHzgVerteilungTyp.Text
        Mainform.HzgErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
        Mainform.HzgErzeugerArt_mod = Mainform.ComboBoxmHzgErzeugerArt.SelectedItem
        Mainform.HzgSpeicherTyp_mod = Mainform.ComboBoxmHzgSpeicherungTyp.SelectedItem
        ' The consumption adjustment reads the same CheckBoxVerbrauchsAbgleich as the base
        ' routine, not an m-prefixed one. When it is unchecked, the factor on VerbrauchForm is
        ' reset to 1, which the base path also reads. When it is checked, qce_mod, qd_mod and
        ' qs_mod are multiplied by the current factor. Example with a factor of 0.9: qce_mod 3.3
        ' becomes 2.97.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            Mainform.qce_mod = Mainform.qce_mod
            Mainform.qd_mod = Mainform.qd_mod
            Mainform.qs_mod = Mainform.qs_mod
        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qce_mod = Mainform.qce_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qd_mod = Mainform.qd_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qs_mod = Mainform.qs_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If
    End Sub


    'Teil_3_Hzg_Erzeugeraufwamdzahl_mod--------------------------------------------------------------------------
    Public Sub Teil_3_Hzg_Erzeuger_mod()

        ' Same bands as Teil_3_Hzg_Erzeuger, but the result goes to eg_mod and qghe_mod while eg1,
        ' eg2, qghe1, qghe2, An1 and An2 are the shared members. eg and qghe of the base case are
        ' untouched.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.eg_mod = Mainform.eg2500
            Mainform.eg1 = Mainform.eg500
            Mainform.eg2 = Mainform.eg2500
            Mainform.qghe_mod = Mainform.qghe2500
            Mainform.qghe1 = Mainform.qghe500
            Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.eg_mod = Mainform.eg150
            Mainform.eg1 = Mainform.eg150
            Mainform.eg2 = Mainform.eg500
            Mainform.qghe_mod = Mainform.qghe150
            Mainform.qghe1 = Mainform.qghe150
            Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.eg1 = Mainform.eg150
            Mainform.eg2 = Mainform.eg500
            Mainform.qghe1 = Mainform.qghe150
            Mainform.qghe2 = Mainform.qghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            Hzg_Erzeugeraufwandzahl_interpolieren_mod()
            Mainform.eg_mod = Mainform.eg_mod
            Hzg_Hilfsenergie_interpolieren_mod()
            Mainform.qghe_mod = Mainform.qghe_mod
        Else
            Mainform.eg1 = Mainform.eg500
            Mainform.eg2 = Mainform.eg2500
            Mainform.qghe1 = Mainform.qghe500
            Mainform.qghe2 = Mainform.qghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            Hzg_Erzeugeraufwandzahl_interpolieren_mod()
            Mainform.eg_mod = Mainform.eg_mod
            Hzg_Hilfsenergie_interpolieren_mod()
            Mainform.qghe_mod = Mainform.qghe_mod
        End If

    End Sub

    Public Sub Hzg_Erzeugeraufwandzahl_interpolieren_mod()
        ' Same interpolation as Hzg_Erzeugeraufwandzahl_interpolieren, writing eg_mod. It needs
        ' An1 and An2 set to different values by the caller.
        Mainform.eg_mod = Mainform.eg2 + (Mainform.eg1 - Mainform.eg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Public Sub Hzg_Hilfsenergie_interpolieren_mod()
        ' Writes qghe_mod using the same An1 and An2 as the eg_mod call just before.
        Mainform.qghe_mod = Mainform.qghe2 + (Mainform.qghe1 - Mainform.qghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    'Anlagenkennwerte Übergabe_mod--------------------------------------------------------------------------
    Public Sub Übergabe_Hzg_zentral_mod()
        ' Central Übergabe for the _mod case: constant qce_mod of 3.3 with no auxiliary energy.
        Mainform.qce_mod = 3.3
        Mainform.qcehe_mod = 0.0
    End Sub
    Public Sub Übergabe_Hzg_raum_mod()
        Mainform.qce_mod = 0.0
        Mainform.qcehe_mod = 0.0
    End Sub

    'Anlagenkennwerte Verteilung_mod--------------------------------------------------------------------------
    Public Sub Verteilung_Hzg_7055_mod()
        ' Year rows as in Verteilung_Hzg_7055, read from NumModHzgVerteilungJahr and the
        ' m-prefixed insulation checkbox. The Else row again covers only 1979 to 1994.
        If Mainform.NumModHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3
            Mainform.qd500 = 5.4
            Mainform.qd2500 = 4.1
            Mainform.qdhe150 = 1.6
            Mainform.qdhe500 = 0.7
            Mainform.qdhe2500 = 0.3
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 40.9
            Mainform.qd500 = 28.2
            Mainform.qd2500 = 23.9
            Mainform.qdhe150 = 2.3
            Mainform.qdhe500 = 1.0
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qd150 = 75.1
            Mainform.qd500 = 43.5
            Mainform.qd2500 = 32.7
            Mainform.qdhe150 = 2.3
            Mainform.qdhe500 = 1.0
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        Else
            Mainform.qd150 = 20.2
            Mainform.qd500 = 13.8
            Mainform.qd2500 = 11.6
            Mainform.qdhe150 = 1.9
            Mainform.qdhe500 = 0.8
            Mainform.qdhe2500 = 0.4
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()


        End If

    End Sub

    Public Sub Verteilung_Hzg_5545_mod()
        ' 5545 tables for the _mod case. Example for 1995 or later with An = 1000: qd_mod = 2.9 +
        ' 1.0 / 2000 * 1500 = 3.65.
        If Mainform.NumModHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 9.3
            Mainform.qd500 = 3.9
            Mainform.qd2500 = 2.9
            Mainform.qdhe150 = 1.7
            Mainform.qdhe500 = 0.8
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qd150 = 30.8
            Mainform.qd500 = 21.0
            Mainform.qd2500 = 17.6
            Mainform.qdhe150 = 2.5
            Mainform.qdhe500 = 1.2
            Mainform.qdhe2500 = 0.7
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qd150 = 57.4
            Mainform.qd500 = 32.9
            Mainform.qd2500 = 24.4
            Mainform.qdhe150 = 2.5
            Mainform.qdhe500 = 1.2
            Mainform.qdhe2500 = 0.7
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        Else
            Mainform.qd150 = 15.3
            Mainform.qd500 = 10.3
            Mainform.qd2500 = 8.5
            Mainform.qdhe150 = 2.0
            Mainform.qdhe500 = 0.9
            Mainform.qdhe2500 = 0.5
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        End If

    End Sub
    Public Sub Verteilung_Hzg_Wohnung_mod()

        ' Rows are equal across sizes, so qd_mod and qdhe_mod do not depend on An, and the
        ' insulation checkbox is not read.
        If Mainform.NumModHzgVerteilungJahr.Value >= 1995 Then
            Mainform.qd150 = 1.3
            Mainform.qd500 = 1.3
            Mainform.qd2500 = 1.3
            Mainform.qdhe150 = 2.3
            Mainform.qdhe500 = 2.3
            Mainform.qdhe2500 = 2.3
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModHzgVerteilungJahr.Value <= 1978 Then
            Mainform.qd150 = 8.4
            Mainform.qd500 = 8.4
            Mainform.qd2500 = 8.4
            Mainform.qdhe150 = 3.41
            Mainform.qdhe500 = 3.41
            Mainform.qdhe2500 = 3.41
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        Else
            Mainform.qd150 = 5.4
            Mainform.qd500 = 5.4
            Mainform.qd2500 = 5.4
            Mainform.qdhe150 = 2.73
            Mainform.qdhe500 = 2.73
            Mainform.qdhe2500 = 2.73
            'Teil 3
            'Berechnung qd_mod Hzg Verteilung
            'Berechnung qdhe Hzg Verteilung
            Teil_3_Hzg_Verteilung_Nutzfläche_mod()

        End If

    End Sub
    ''' <summary>
    ''' Sets qd_mod and qdhe_mod to 0 directly. The shared qd1, qd2 and distribution table members
    ''' keep earlier values.
    ''' </summary>
    Public Sub Verteilung_Hzg_dezentral_mod()
        'für dezentrale Wärmeerzeuger vorbereiten
        Mainform.qd_mod = 0.0
        Mainform.qdhe_mod = 0.0
    End Sub


    'Teil 3_mod-----------------------------------------------------------------------------------------
    'Anlagenkennwerte Verteilung_mod--------------------------------------------------------------------------
    Public Sub Teil_3_Hzg_Verteilung_Nutzfläche_mod()
        ' Same four An bands as Teil_3_Hzg_Verteilung_Nutzfläche, writing qd_mod and qdhe_mod. It
        ' overwrites the shared An1 and An2 left by Teil_3_Hzg_Erzeuger_mod.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qd_mod = Mainform.qd2500
            Mainform.qd1 = Mainform.qd500
            Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe_mod = Mainform.qdhe2500
            Mainform.qdhe1 = Mainform.qdhe500
            Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qd_mod = Mainform.qd150
            Mainform.qd1 = Mainform.qd150
            Mainform.qd2 = Mainform.qd500
            Mainform.qdhe_mod = Mainform.qdhe150
            Mainform.qdhe1 = Mainform.qdhe150
            Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qd1 = Mainform.qd150
            Mainform.qd2 = Mainform.qd500
            Mainform.qdhe1 = Mainform.qdhe150
            Mainform.qdhe2 = Mainform.qdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            Hzg_Verteilung_interpolieren_mod()
            Mainform.qd_mod = Mainform.qd_mod
            Hzg_Verteilung_Hilfsenergie_interpolieren_mod()
            Mainform.qdhe_mod = Mainform.qdhe_mod
        Else
            Mainform.qd1 = Mainform.qd500
            Mainform.qd2 = Mainform.qd2500
            Mainform.qdhe1 = Mainform.qdhe500
            Mainform.qdhe2 = Mainform.qdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            Hzg_Verteilung_interpolieren_mod()
            Mainform.qd_mod = Mainform.qd_mod
            Hzg_Verteilung_Hilfsenergie_interpolieren_mod()
            Mainform.qdhe_mod = Mainform.qdhe_mod
        End If
    End Sub

    Public Sub Hzg_Verteilung_interpolieren_mod()
        ' Writes qd_mod from the shared qd1, qd2, An1 and An2. Example with 13.8 and 11.6 between
        ' 500 and 2500 at An = 1000: 11.6 + 2.2 / 2000 * 1500 = 13.25.
        Mainform.qd_mod = Mainform.qd2 + (Mainform.qd1 - Mainform.qd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Public Sub Hzg_Verteilung_Hilfsenergie_interpolieren_mod()
        ' Writes qdhe_mod using the same pair of An1 and An2 as the qd_mod call.
        Mainform.qdhe_mod = Mainform.qdhe2 + (Mainform.qdhe1 - Mainform.qdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    'Anlagenkennwerte Speicherung_mod elekktrischer_Zentralspeicher_mod--------------------------------------------------------------------------
    Public Sub elekktrischer_Zentralspeicher_mod()
        ' Electric central storage rows for the _mod case, split at 1995 by
        ' NumModHzgSpeicherungJahr.
        If Mainform.NumModHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 2.5
            Mainform.qs500 = 1.0
            Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.4
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs_mod Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche_mod()

        Else
            Mainform.qs150 = 3.2
            Mainform.qs500 = 1.3
            Mainform.qs2500 = 0.4
            Mainform.qshe150 = 0.5
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs_mod Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche_mod()

        End If
    End Sub

    ''' <summary>
    ''' Heat pump buffer rows for the _mod case. Example for the older row with An = 3000: qs_mod =
    ''' 0.3 is taken directly.
    ''' </summary>
    Public Sub Pufferspeicher_Wärmepumpe_mod()
        If Mainform.NumModHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 1.9
            Mainform.qs500 = 0.7
            Mainform.qs2500 = 0.2
            Mainform.qshe150 = 0.4
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs_mod Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche_mod()

        Else
            Mainform.qs150 = 2.5
            Mainform.qs500 = 1.0
            Mainform.qs2500 = 0.3
            Mainform.qshe150 = 0.5
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs_mod Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche_mod()

        End If
    End Sub
    ''' <summary>
    ''' Reached only from the _mod constant-temperature boiler with m-prefixed storage index 1.
    ''' </summary>
    Public Sub Pufferspeicher_Holzkessel_mod()
        If Mainform.NumModHzgSpeicherungJahr.Value >= 1995 Then
            Mainform.qs150 = 3.4
            Mainform.qs500 = 1.4
            Mainform.qs2500 = 0.8
            Mainform.qshe150 = 0.4
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs_mod Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche_mod()

        Else
            Mainform.qs150 = 4.4
            Mainform.qs500 = 1.8
            Mainform.qs2500 = 1.1
            Mainform.qshe150 = 0.5
            Mainform.qshe500 = 0.2
            Mainform.qshe2500 = 0.1
            'Teil 3
            'Berechnung qs_mod Hzg Speicherung
            'Berechnung qshe Hzg Speicherung
            Teil_3_Hzg_Speicher_Nutzfläche_mod()

        End If
    End Sub
    Public Sub Pufferspeicher_ohne_mod()
        ' Clears qs_mod and qshe_mod plus the shared storage intermediates, which also removes
        ' storage values a base run may have left in them.
        Mainform.qs_mod = 0.0
        Mainform.qshe_mod = 0.0
        Mainform.qs150 = 0.0
        Mainform.qs500 = 0.0
        Mainform.qs2500 = 0.0
        Mainform.qshe150 = 0.0
        Mainform.qshe500 = 0.0
        Mainform.qshe2500 = 0.0
        ' Zeroes the shared An1 and An2, so a following display shows 0 for them, and the storage
        ' interpolation must not run until Teil_3_Hzg_Speicher_Nutzfläche_mod assigns them again.
        Mainform.An1 = 0
        Mainform.An2 = 0
        Mainform.qshe1 = 0.0
        Mainform.qshe2 = 0.0
        Mainform.qs1 = 0.0
        Mainform.qs2 = 0.0
    End Sub

    Public Sub Teil_3_Hzg_Speicher_Nutzfläche_mod()
        ' Same four An bands as the base storage step, writing qs_mod and qshe_mod and leaving qs
        ' and qshe unchanged.
        If modul_HP_Verfahren.An > 2500 Then
            Mainform.qs_mod = Mainform.qs2500
            Mainform.qs1 = Mainform.qs500
            Mainform.qs2 = Mainform.qs2500
            Mainform.qshe_mod = Mainform.qshe2500
            Mainform.qshe1 = Mainform.qshe500
            Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf modul_HP_Verfahren.An < 150 Then
            Mainform.qs_mod = Mainform.qs150
            Mainform.qs1 = Mainform.qs150
            Mainform.qs2 = Mainform.qs500
            Mainform.qshe_mod = Mainform.qshe150
            Mainform.qshe1 = Mainform.qshe150
            Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf modul_HP_Verfahren.An <= 500 Then
            Mainform.qs1 = Mainform.qs150
            Mainform.qs2 = Mainform.qs500
            Mainform.qshe1 = Mainform.qshe150
            Mainform.qshe2 = Mainform.qshe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            Hzg_Speicher_interpolieren_mod()
            Mainform.qs_mod = Mainform.qs_mod
            Hzg_Speicher_Hilfsenergie_interpolieren_mod()
            Mainform.qshe_mod = Mainform.qshe_mod
        Else
            Mainform.qs1 = Mainform.qs500
            Mainform.qs2 = Mainform.qs2500
            Mainform.qshe1 = Mainform.qshe500
            Mainform.qshe2 = Mainform.qshe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            Hzg_Speicher_interpolieren_mod()
            Mainform.qs_mod = Mainform.qs_mod
            Hzg_Speicher_Hilfsenergie_interpolieren_mod()
            Mainform.qshe_mod = Mainform.qshe_mod
        End If
    End Sub

    Public Sub Hzg_Speicher_interpolieren_mod()
        ' Writes qs_mod from the shared band members. Example with 1.4 and 0.8 between 500 and
        ' 2500 at An = 1000: 0.8 + 0.6 / 2000 * 1500 = 1.25.
        Mainform.qs_mod = Mainform.qs2 + (Mainform.qs1 - Mainform.qs2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Public Sub Hzg_Speicher_Hilfsenergie_interpolieren_mod()
        ' Writes qshe_mod with the same An1 and An2 as the qs_mod call just before.
        Mainform.qshe_mod = Mainform.qshe2 + (Mainform.qshe1 - Mainform.qshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    'Anlagenkennwerte_mod anzeigen_mod
    Public Sub Anlagenkennwerte_anzeigen_mod()
        ' Shows the _mod results with N4 formatting next to the shared band members eg1, eg2, qd1,
        ' qd2, qs1, qs2, An1 and An2. Those hold whatever the latest base or _mod calculation
        ' left, so they match the _mod results only when Anlagenkennwerte_mod was the last routine
        ' to run.
        MsgBox("Erzeuger: " & Mainform.HzgErzeugerTyp_mod & "" & vbLf & _
        "Baujahr: " & "" & vbLf & _
        "" & vbLf & _
        "Nutzfäche: " & An & "" & vbLf & _
        "Größe: " & "" & vbLf & _
        "eg_mod: " & Mainform.eg_mod.ToString("N4") & "" & vbLf & _
        "eg1: " & Mainform.eg1 & "" & vbLf & _
        "eg2: " & Mainform.eg2 & "" & vbLf & _
        "An1: " & Mainform.An1 & "" & vbLf & _
        "An2: " & Mainform.An2 & "" & vbLf & _
        "qghe_mod: " & Mainform.qghe_mod.ToString("N4") & "" & vbLf & _
        "qghe1: " & Mainform.qghe1 & "" & vbLf & _
        "qghe2: " & Mainform.qghe2 & "" & vbLf & _
        "" & vbLf & _
        "Übergabe: " & "" & vbLf & _
        "qce_mod: " & Mainform.qce_mod & "" & vbLf & _
        "qcehe_mod: " & Mainform.qcehe_mod & "" & vbLf & _
        "" & vbLf & _
        "Verteilung: " & "" & vbLf & _
        "Baujahr: " & "" & vbLf & _
        "qd_mod: " & Mainform.qd_mod.ToString("N4") & "" & vbLf & _
        "qd1: " & Mainform.qd1 & "" & vbLf & _
        "qd2: " & Mainform.qd2 & "" & vbLf & _
        "qdhe_mod: " & Mainform.qdhe_mod.ToString("N4") & "" & vbLf & _
        "qdhe1: " & Mainform.qdhe1 & "" & vbLf & _
        "qdhe2: " & Mainform.qdhe2 & "" & vbLf & _
        "" & vbLf & _
        "Speicherung: " & "" & vbLf & _
        "Baujahr: " & "" & vbLf & _
        "qs_mod: " & Mainform.qs_mod.ToString("N4") & "" & vbLf & _
        "qs1: " & Mainform.qs1 & "" & vbLf & _
        "qs2: " & Mainform.qs2 & "" & vbLf & _
        "qshe_mod: " & Mainform.qshe_mod.ToString("N4") & "" & vbLf & _
        "qshe1: " & Mainform.qshe1 & "" & vbLf & _
        "qshe2: " & Mainform.qshe2 & "" & vbLf & _
        "")
    End Sub


End Module
