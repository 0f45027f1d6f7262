' Works out the hot water system figures for the current selection on Mainform and writes them
' back into Mainform fields, which are the only state it uses and changes. The chosen generator
' category and type pick a fixed set of six values, etwg and qtwghe for the 150, 500 and 2500
' sizes. Each set is stored before Teil_4_WW_Erzeuger_Nutzfläche runs, then one distribution
' routine and one storage routine follow. A separate solar block then sets or zeroes the
' setwg/sqtwghe coefficients. Last, it copies the chosen texts into summary fields and fixes
' qtwm2.
Partial Module modul_Wasser_2009

    ''' <summary>
    ''' Three independent If blocks test ComboBoxWWErzeugerArt.SelectedIndex for 0, 1 and 2. Any
    ''' other index, such as -1 when nothing is selected, assigns no etwg/qtwghe values and runs no
    ''' generator, distribution or storage routine, so Mainform keeps the figures from the previous
    ''' call. The solar block and the summary assignments at the end still run in that case.
    ''' </summary>
    Public Sub Anlagenkennwerte()

        '*************************************************
        'Ermittlung etwg, qtwghe und Aufteilung in Teillasten
        'Ermittlung der Anlagenkennwerte
        'Altanlagen bis 2x
        'Buderus Logalux 150, 500 und 2500 Liter
        '*************************************************
        'Wärmeerzeuger und Speicher

        ' ***************************************************************************

        ' Festlegung einiger fester Beiwerte

        ' Beiwert für Speicherung mittels Solaranlage setwg in %
        ' FW Buderus Logalux SM 160 S-4 mit kleiner Solaranlage
        ' FW Buderus Logalux SM 500-5 WW mit großer Solaranlage

        ' bei negativen Zahlenwert wird der Wert aus Buderus Logalux entnommen

        ' setwg1 = -1 --> Buderus Logalux 160 Liter
        ' setwg1 = -2 --> Buderus Logalux 300 Liter --> Mittelwert 160 Liter und 500 Liter
        ' setwg1 = -3 --> Buderus Logalux 500 Liter

        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 0 Then

            ' Konstanttemperaturkessel
            ' offene und atmosphärisch betriebene Heizkessel - Erdgas
            ' Ölheizkessel

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
                ' Category 0 reads both the type and the construction year from the heating
                ' controls (ComboBoxHzgErzeugerTyp, NumHzgErzeugerJahr), not from the WW controls.
                ' The type blocks are separate Ifs, not ElseIf, but SelectedItem can equal only
                ' one literal, so at most one block runs. Text that differs from every literal by
                ' any character runs none of them.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem
                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.71
                    ' Year bands are >=1995, <=1986 and everything else, which means 1987 to 1994.
                    ' For example, 1990 fails both tests and lands in the third band. Within one
                    ' band, etwg falls as the size grows: here 1.71 for 150, 1.46 for 500 and 1.26
                    ' for 2500.
                    Mainform.etwg500 = 1.46
                    Mainform.etwg2500 = 1.26
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    ' The six fields are written before this call, so the call runs with the
                    ' current selection's values. Calling it earlier would run it with whatever
                    ' the previous calculation left behind.
                    Teil_4_WW_Erzeuger_Nutzfläche()
                    '*******************************************************************

                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then ' Erzeugerbaujahr bis 1986

                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 2.05
                    ' The oldest band has the highest factors for this type (2.05 against 1.71
                    ' after 1995). Its qtwghe150 is 0.1, while the other two bands use 0.2.
                    Mainform.etwg500 = 1.64
                    Mainform.etwg2500 = 1.33
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                    '*******************************************************************

                Else ' Erzeugerbaujahr 1987 - 1994

                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.9
                    ' Example: a boiler built in 1990 gets etwg150 1.9, etwg500 1.57 and etwg2500
                    ' 1.31, which lie between the pre-1987 and post-1994 values.
                    Mainform.etwg500 = 1.57
                    Mainform.etwg2500 = 1.31
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    ' The call sits inside each year branch rather than after End If. A new year
                    ' band therefore has to make the call itself, or the new values would never be
                    ' processed.
                    Teil_4_WW_Erzeuger_Nutzfläche()
                    '*******************************************************************

                End If
                '*******************************************************************


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                ' This check runs only after the distribution routine has been called. Checked
                ' selects Zentralspeicher_innerhalb and unchecked selects
                ' Zentralspeicher_ausserhalb, so exactly one storage routine runs for every boiler
                ' or heat pump type in category 0.
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            ' Same structure as the constant-temperature block, with lower factors that vary less
            ' with size. For example, after 1995 they are 1.19, 1.15 and 1.12 against 1.71, 1.46
            ' and 1.26.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.19
                    ' In the 1995 and later band only qtwghe150 differs from the other sizes (0.2
                    ' against 0.1).
                    Mainform.etwg500 = 1.15
                    Mainform.etwg2500 = 1.12
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()

                    '*******************************************************************
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then ' Erzeugerbaujahr bis 1986
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.3
                    Mainform.etwg500 = 1.23
                    Mainform.etwg2500 = 1.18
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    ' Units built up to 1986 get 1.3, 1.23 and 1.18. All three qtwghe values are
                    ' 0.1 here.
                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else ' Erzeugerbaujahr 1987 - 1994


                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.31
                    Mainform.etwg500 = 1.23
                    Mainform.etwg2500 = 1.17
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                '*******************************************************************


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            ' The condensing boiler has the same three year bands, but two of them carry identical
            ' numbers. See the branches below.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.15
                    Mainform.etwg500 = 1.12
                    Mainform.etwg2500 = 1.09
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()

                    '*******************************************************************
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then ' Erzeugerbaujahr bis 1986
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.24
                    ' These values match the 1987–1994 branch exactly. For this type the year only
                    ' matters at 1995: a 1980 and a 1990 boiler both get etwg150 1.24.
                    Mainform.etwg500 = 1.17
                    Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                Else ' Erzeugerbaujahr 1987 - 1994


                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.24
                    Mainform.etwg500 = 1.17
                    Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                '*******************************************************************


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            ' No year test is made for this type, so NumHzgErzeugerJahr has no effect. Its factors
            ' (1.13, 1.1, 1.07) are the lowest of the boiler types.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                Mainform.etwg150 = 1.13
                Mainform.etwg500 = 1.1
                Mainform.etwg2500 = 1.07
                Mainform.qtwghe150 = 0.2
                Mainform.qtwghe500 = 0.1
                Mainform.qtwghe2500 = 0.1
                Teil_4_WW_Erzeuger_Nutzfläche()

                ' The distribution routine is picked by exact text. Only "zentrale Verteilung mit
                ' Zirkulation" selects the circulation routine. Every other value, including an
                ' empty selection, falls to Verteilung_WW_zentral_ohne_Zirkulation.
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            ' Heat pump factors are below 1 and equal for all three sizes. Storage size therefore
            ' does not change etwg, and qtwghe is zero for this air-source type. Only two year
            ' bands exist: 1995 and later, and everything earlier.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 0.34
                    ' Example: an air-source unit built in 2000 gives etwg 0.34 for every size.
                    ' Built in 1990 it gives 0.37.
                    Mainform.etwg500 = 0.34
                    Mainform.etwg2500 = 0.34
                    Mainform.qtwghe150 = 0.0
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0
                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else ' Erzeugerbaujahr bis 1994
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 0.37
                    Mainform.etwg500 = 0.37
                    Mainform.etwg2500 = 0.37
                    Mainform.qtwghe150 = 0.0
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0
                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                '*******************************************************************


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 0.27
                    ' Unlike the air-source pump, this type has nonzero qtwghe (0.3, 0.3 and 0.2).
                    ' Both year bands share these qtwghe values and differ only in etwg (0.27
                    ' against 0.32).
                    Mainform.etwg500 = 0.27
                    Mainform.etwg2500 = 0.27
                    Mainform.qtwghe150 = 0.3
                    Mainform.qtwghe500 = 0.3
                    Mainform.qtwghe2500 = 0.2
                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else ' Erzeugerbaujahr bis 1994
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 0.32
                    Mainform.etwg500 = 0.32
                    Mainform.etwg2500 = 0.32
                    Mainform.qtwghe150 = 0.3
                    Mainform.qtwghe500 = 0.3
                    Mainform.qtwghe2500 = 0.2
                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                '*******************************************************************


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 0.23
                    ' The groundwater pump has the lowest etwg of all types (0.23, or 0.26 before
                    ' 1995) but the highest qtwghe: 0.5 for 150 and 0.4 for the two larger sizes.
                    Mainform.etwg500 = 0.23
                    Mainform.etwg2500 = 0.23
                    Mainform.qtwghe150 = 0.5
                    Mainform.qtwghe500 = 0.4
                    Mainform.qtwghe2500 = 0.4
                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else ' Erzeugerbaujahr bis 1994
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 0.26
                    Mainform.etwg500 = 0.26
                    Mainform.etwg2500 = 0.26
                    Mainform.qtwghe150 = 0.5
                    Mainform.qtwghe500 = 0.4
                    Mainform.qtwghe2500 = 0.4
                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                '*******************************************************************

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            ' The block storage heater uses etwg 1.0 and qtwghe 0 for every size, with no year
            ' test. These are the same numbers the electric types in categories 1 and 2 use.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If

            ' District heating has one fixed set: etwg 1.14 and qtwghe 0.4 for every size. Year is
            ' ignored.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                Mainform.etwg150 = 1.14
                Mainform.etwg500 = 1.14
                Mainform.etwg2500 = 1.14
                Mainform.qtwghe150 = 0.4
                Mainform.qtwghe500 = 0.4
                Mainform.qtwghe2500 = 0.4
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()

                End If
            End If


            ' Both year branches below assign identical values (1.32 and 0.2), so the year test
            ' has no effect on the result for this type.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.32
                    Mainform.etwg500 = 1.32
                    Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.2
                    Mainform.qtwghe2500 = 0.2
                    Teil_4_WW_Erzeuger_Nutzfläche()


                Else 'Erzeugerbaujahr bis 1994

                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.32
                    Mainform.etwg500 = 1.32
                    Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.2
                    Mainform.qtwghe2500 = 0.2
                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                '*******************************************************************


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()


                End If
            End If

            ' The condensing combi unit has a single fixed set, 1.28 and 0.2 for all sizes, and
            ' ignores the year.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe


                Mainform.etwg150 = 1.28
                Mainform.etwg500 = 1.28
                Mainform.etwg2500 = 1.28
                Mainform.qtwghe150 = 0.2
                Mainform.qtwghe500 = 0.2
                Mainform.qtwghe2500 = 0.2
                Teil_4_WW_Erzeuger_Nutzfläche()


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()


                End If
            End If
        End If


        ' ***************************************************************************

        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 1 Then

            ' Category 1 reads the type from ComboBoxWWErzeugerTyp instead of the heating combo.
            ' This gas-fired store uses etwg 1.22 with zero qtwghe for every size.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "gasbefeuerter Zentralspeicher" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe


                Mainform.etwg150 = 1.22
                Mainform.etwg500 = 1.22
                Mainform.etwg2500 = 1.22
                Mainform.qtwghe150 = 0.0
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()

                End If

                ' For this type the storage step is always Gasbefeuerter_Speicher.
                ' CheckBoxWWSpeicherAufstellort is not consulted here, unlike the other central
                ' stores.
                Gasbefeuerter_Speicher()

            End If

            ' Same coefficients as the electric small store and the electric instantaneous heater
            ' (1.0 and 0). The three electric types differ only in which distribution and storage
            ' routines follow.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Zentralspeicher" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe


                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()


                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' zentrale Warmwasserverteilung mit Zirkulation


                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    ' zentrale Warmwasserverteilung ohne Zirkulation


                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                ' As in category 0, the location checkbox decides between the inside and outside
                ' central storage routines.
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    ' Zentralspeicher innerhalb
                    Zentralspeicher_innerhalb()

                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()


                End If
            End If


            ' The small store always uses decentralised distribution. ComboBoxWWVerteilungTyp is
            ' not read for this type, so its selection has no effect here.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Kleinspeicher" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe


                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()


                Verteilung_WW_dezentral()


                ' elektro_Kleinspeicher replaces both the location check and the central storage
                ' routines for this type.
                elektro_Kleinspeicher()

            End If

        End If

        ' ***************************************************************************
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 2 Then


            ' WWErzeugerTyp is set before the type is matched. If the item matches neither literal
            ' below, the text is still recorded, but no coefficients are assigned and the earlier
            ' figures remain.
            Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem


            ' The electric instantaneous heater uses 1.0 and 0 for all sizes, followed by
            ' decentralised distribution and the no-storage routine.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrischer Durchlauferhitzer" Then
                ' elektrischer Durchlauferhitzer

                '*******************************************************************
                'etwg und qtwghe


                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()

                ' dezentrale Warmwasserverteilung
                Verteilung_WW_dezentral()

                ' Speicher_ohne runs for both instantaneous heater types in category 2, so neither
                ' consults the storage location checkbox.
                Speicher_ohne()
            End If


            ' This type takes its year from NumWWErzeugerJahr, whereas category 0 uses
            ' NumHzgErzeugerJahr. The same building year therefore has to be entered in the WW
            ' control for it to affect this branch.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "Gas-Durchlauferhitzer" Then
                ' Gas-Durchlauferhitzer

                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                '*******************************************************************
                'etwg und qtwghe
                If Mainform.NumWWErzeugerJahr.Value >= 1995 Then ' Erzeugerbaujahr 1995 bis heute
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.16
                    ' Example: a unit built in 1995 or later gets 1.16 for every size, and one
                    ' built in 1994 gets 1.19. qtwghe is zero in both bands.
                    Mainform.etwg500 = 1.16
                    Mainform.etwg2500 = 1.16
                    Mainform.qtwghe150 = 0.0
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0
                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else ' Erzeugerbaujahr bis 1994
                    '*******************************************************************
                    'Warmwasser
                    Mainform.etwg150 = 1.19
                    Mainform.etwg500 = 1.19
                    Mainform.etwg2500 = 1.19
                    Mainform.qtwghe150 = 0.0
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0
                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                '*******************************************************************


                ' dezentrale Warmwasserverteilung
                Verteilung_WW_dezentral()

                ' kein Speicher
                Speicher_ohne()

            End If

        End If

        ' The solar block sits outside all category branches. It runs on every call, after the
        ' generator, distribution and storage routines, and even when no generator type matched.
        If Mainform.CheckBoxWWErzeugerSolaranlage.Checked = True Then

            Mainform.WWErzeugerTyp_s = "mit Solaranlage"

            Mainform.Erzeugerbaujahr_s = "alle"

            ' Beiwert für Speicherung mittels Solaranlage setwg in %
            ' FW Buderus Logalux SM 160 S-4 mit kleiner Solaranlage
            ' FW Buderus Logalux SM 500-5 WW mit großer Solaranlage

            ' bei negativen Zahlenwert wird der Wert aus Buderus Logalux entnommen

            ' setwg1 = -1 --> Buderus Logalux 160 Liter
            ' setwg1 = -2 --> Buderus Logalux 300 Liter --> Mittelwert 160 Liter und 500 Liter
            ' setwg1 = -3 --> Buderus Logalux 500 Liter


            '**************************************************
            'setwg und sqtwghe Wohnungen
            ' *****************************************************************

            ' Wohngebäude bis 2 Wohnungen
            Mainform.setwg150 = 11.3
            ' These solar figures are fixed and do not depend on generator type or year. They fall
            ' with size: setwg from 11.3 to 6.0 and sqtwghe from 0.8 to 0.3.
            Mainform.setwg500 = 8.0
            Mainform.setwg2500 = 6.0
            Mainform.sqtwghe150 = 0.8
            Mainform.sqtwghe500 = 0.4
            Mainform.sqtwghe2500 = 0.3

            ' In this branch only the 150, 500 and 2500 fields are assigned before the call.
            ' setwg, setwg1, setwg2, sqtwghe, sqtwghe1 and sqtwghe2 are not touched here and are
            ' set to zero only in the Else branch.
            Teil_4_WW_Erzeuger_Solar_Nutzfläche()
        Else
            ' keine Solaranlage
            Mainform.WWErzeugerTyp_s = "ohne Solaranlage"
            ' An empty string marks the absence of a solar year, against "alle" in the solar
            ' branch.
            Mainform.Erzeugerbaujahr_s = ""

            ' All twelve solar fields are reset. Without this, figures from an earlier calculation
            ' with the solar box checked would stay in Mainform after it is unchecked.
            Mainform.setwg = 0.0
            Mainform.setwg1 = 0.0
            Mainform.setwg2 = 0.0

            Mainform.setwg150 = 0.0
            Mainform.setwg500 = 0.0
            Mainform.setwg2500 = 0.0

            Mainform.sqtwghe = 0.0
            Mainform.sqtwghe1 = 0.0
            Mainform.sqtwghe2 = 0.0

            Mainform.sqtwghe150 = 0.0
            Mainform.sqtwghe500 = 0.0
            Mainform.sqtwghe2500 = 0.0
        End If

        ' These summary fields are written last and without conditions, so they reflect the
        ' controls even when no type block matched. WWSpeicherTyp is read from the text box only
        ' after the storage routines have run. qtwm2 is then fixed at 12.5 regardless of any
        ' selection.
        Mainform.WWErzeugerArt = Mainform.ComboBoxWWErzeugerArt.SelectedItem
        Mainform.WWVerteilerTyp = Mainform.ComboBoxWWVerteilungTyp.SelectedItem
        Mainform.WWSpeicherTyp = Mainform.TextBoxWWSpeicherungTyp.Text

        ' Wärmebedarf für prakische Zwecke
        Mainform.qtwm2 = 12.5 ' Wirtschaftlichkeitsberechnung EnEV 2009, S. 2041

    End Sub

End Module
