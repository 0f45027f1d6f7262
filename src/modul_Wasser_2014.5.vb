' Picks hot-water generator figures for the modernised case and stores them on Mainform. The
' values are chosen from the generator category index, the heating or hot-water generator type
' string and the build year. Each branch writes three etwg values and three qtwghe values keyed
' 150, 500 and 2500, then calls Teil_4_WW_Erzeuger_Nutzfläche_mod, then a distribution routine and
' a storage routine that fit that generator. After that, solar figures are set or cleared, the
' chosen labels are copied into the _mod descriptor fields, and the consumption-adjustment factor
' scales the hot-water demand fields. All state is shared through Mainform and VerbrauchForm
' fields, so the order of these steps inside the Sub matters.
Partial Module modul_Wasser_2014


    Public Sub Anlagenkennwerte_mod()


        ' Category index 0 takes its hot-water figures from the heating generator type and heating
        ' build year rather than from the hot-water generator combo. Indexes 0, 1 and 2 are tested
        ' by separate Ifs, so with no selection (index -1) no generator branch runs, the Mainform
        ' etwg and qtwghe fields keep whatever they held before, and only the solar and adjustment
        ' steps below take effect.
        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            ' The type blocks below are independent Ifs compared against distinct literal strings,
            ' so at most one of them matches per call; a type string not listed leaves the
            ' generator fields untouched.
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                ' The year is split three ways: 1995 and later, 1986 and earlier, and the range
                ' 1987 to 1994 in the Else. For example, a boiler year of 1990 fails both tests
                ' and gets etwg150 = 1.9, while 1995 itself takes the first branch.
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then

                    ' All six figures are written before Teil_4_WW_Erzeuger_Nutzfläche_mod is
                    ' called, so whatever that routine reads from them reflects the branch just
                    ' chosen and not a previous run.
                    Mainform.etwg150 = 1.71
                    Mainform.etwg500 = 1.46
                    Mainform.etwg2500 = 1.26
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    ' The same call closes every year branch, so moving it outside the year If
                    ' would not change the outcome as long as it stays after the assignments.
                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then

                    Mainform.etwg150 = 2.05
                    Mainform.etwg500 = 1.64           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.33
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()


                Else

                    ' Reached only for build years 1987 to 1994.
                    Mainform.etwg150 = 1.9
                    Mainform.etwg500 = 1.57             'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.31
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()


                End If
                ' The distribution routine is chosen by exact text match. Any other entry,
                ' including an empty selection, falls to the routine without circulation.
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                ' The storage routine depends only on the checkbox and runs after the distribution
                ' routine, the same order used in every heating-generator branch.
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If

            End If


            ' Same three-way year split as the block above, with the low-temperature boiler
            ' figures.
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                ' For 1995 and later, qtwghe150 is 0.2 while the other two are 0.1. The
                ' 1986-and-earlier branch uses 0.1 for all three.
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                    'Anlagenkennwerte für Standardverteilung
                    Mainform.etwg150 = 1.19
                    Mainform.etwg500 = 1.15           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.12
                    Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then

                    Mainform.etwg150 = 1.3
                    Mainform.etwg500 = 1.23           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.18
                    Mainform.qtwghe150 = 0.1          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Else

                    Mainform.etwg150 = 1.31
                    Mainform.etwg500 = 1.23           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.17
                    Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                End If
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle
                End If
            End If

            '############'

            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
                ' The type label is stored before the year test, so WWErzeugerTyp_mod is set even
                ' though the figures differ by year.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                    'Anlagenkennwerte für Standardverteilung
                    Mainform.etwg150 = 1.15
                    Mainform.etwg500 = 1.12           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.09
                    Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                ElseIf Mainform.NumModHzgErzeugerJahr.Value <= 1986 Then
                    ' The 1986-and-earlier branch and the 1987-to-1994 Else assign identical
                    ' figures (1.24, 1.17, 1.13 and 0.1 each), so for this type only the 1995
                    ' boundary changes the result.
                    Mainform.etwg150 = 1.24
                    Mainform.etwg500 = 1.17          'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Else

                    Mainform.etwg150 = 1.24
                    Mainform.etwg500 = 1.17          'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                End If
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle
                End If

            End If

            '############''

            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
                ' No year test for this type: one set of figures applies to every build year.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem

                ' Like the other boiler types, etwg falls from the 150 key to the 2500 key, here
                ' 1.13, 1.1 and 1.07.
                Mainform.etwg150 = 1.13
                Mainform.etwg500 = 1.1              'Nutzungsgrad für warmes Wasser
                Mainform.etwg2500 = 1.07
                Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.1
                Mainform.qtwghe2500 = 0.1

                Teil_4_WW_Erzeuger_Nutzfläche_mod()
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle
                End If
            End If

            '##############################################################
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
                ' Heat pumps use a two-way split: 1995 and later, or everything earlier in the
                ' Else.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                    'Anlagenkennwerte für WP

                    Mainform.etwg150 = 0.34
                    ' All three etwg values are equal, and all three qtwghe values are zero in
                    ' both year branches, so the 150, 500 and 2500 keys give the same figures for
                    ' this type.
                    Mainform.etwg500 = 0.34        'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 0.34
                    Mainform.qtwghe150 = 0            'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0
                    Mainform.qtwghe2500 = 0

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Else

                    'Anlagenkennwerte für Standard WP Baujahr 1951-1994
                    Mainform.etwg150 = 0.37           'Nutzungsgrad für warmes Wasser
                    ' Set the same value for all three keys, so the earlier-year case differs from
                    ' the 1995-and-later one only in the size of the number (0.37 against 0.34).
                    Mainform.etwg500 = 0.37
                    Mainform.etwg2500 = 0.37
                    Mainform.qtwghe150 = 0            'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0
                    Mainform.qtwghe2500 = 0

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End If

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If

            End If

            '###################

            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
                ' Two-way year split, as for the outside-air heat pump.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then
                    ' etwg is the same for all three keys, but qtwghe is not: 0.3 for the 150 and
                    ' 500 keys and 0.2 for the 2500 key.
                    Mainform.etwg150 = 0.27
                    Mainform.etwg500 = 0.27        'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 0.27
                    ' The qtwghe figures are identical in both year branches; only etwg changes
                    ' with the year (0.27 from 1995, 0.32 before).
                    Mainform.qtwghe150 = 0.3            'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.3
                    Mainform.qtwghe2500 = 0.2
                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Else

                    Mainform.etwg150 = 0.32
                    Mainform.etwg500 = 0.32        'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 0.32
                    Mainform.qtwghe150 = 0.3            'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.3
                    Mainform.qtwghe2500 = 0.2
                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End If
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If

            End If

            '############'

            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
                ' Two-way year split, as for the other heat pumps.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then

                    ' qtwghe here is 0.5 for the 150 key and 0.4 for the other two, in both year
                    ' branches; etwg is 0.23 from 1995 and 0.26 before.
                    Mainform.etwg150 = 0.23
                    Mainform.etwg500 = 0.23       'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 0.23
                    Mainform.qtwghe150 = 0.5            'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.4
                    Mainform.qtwghe2500 = 0.4
                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Else

                    Mainform.etwg150 = 0.26
                    Mainform.etwg500 = 0.26       'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 0.26
                    Mainform.qtwghe150 = 0.5            'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.4
                    Mainform.qtwghe2500 = 0.4
                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                End If


                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If

            End If

            '############################################################
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
                ' No year test: the electric block storage figures apply to every build year, with
                ' etwg 1.0 and zero qtwghe for all three keys.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem

                    'Anlagenkennwerte ohne Unterscheidung nach Baujahr der Heizungstechnik
                    Mainform.etwg150 = 1.0
                    ' The indentation suggests a nested block, but these lines run directly inside
                    ' the type If, with no condition of their own.
                    Mainform.etwg500 = 1.0           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.0
                    Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If
            End If
            '############################################################
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
                ' No year test: district heating uses one set of figures for every build year.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem

                'Anlagenkennwerte ohne Unterscheidung nach Baujahr der Heizungstechnik
                Mainform.etwg150 = 1.14           'Nutzungsgrad für warmes Wasser
                ' Both etwg (1.14) and qtwghe (0.4) are the same for all three keys.
                Mainform.etwg500 = 1.14
                Mainform.etwg2500 = 1.14
                Mainform.qtwghe150 = 0.4          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.4
                Mainform.qtwghe2500 = 0.4


                Teil_4_WW_Erzeuger_Nutzfläche_mod()

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If
            End If

            ' A year split is present, but both branches assign the same figures: 1.32 etwg and
            ' 0.2 qtwghe for every key. The build year therefore does not change the result for
            ' this type.
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem
                If Mainform.NumModHzgErzeugerJahr.Value >= 1995 Then

                    ' The qtwghe values are 0.2 for all three keys, unlike the boiler types, where
                    ' the 500 and 2500 keys get 0.1.
                    Mainform.etwg150 = 1.32
                    Mainform.etwg500 = 1.32          'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.2
                    Mainform.qtwghe2500 = 0.2

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Else

                    Mainform.etwg150 = 1.32
                    Mainform.etwg500 = 1.32          'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.2
                    Mainform.qtwghe2500 = 0.2

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End If
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If
            End If

            '############################################################

            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
                ' No year test for this type; the figures match the gas combi unit apart from
                ' etwg, which is 1.28 instead of 1.32.
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1.28           'Nutzungsgrad für warmes Wasser
                Mainform.etwg500 = 1.28
                Mainform.etwg2500 = 1.28
                Mainform.qtwghe150 = 0.2          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.2
                Mainform.qtwghe2500 = 0.2

                Teil_4_WW_Erzeuger_Nutzfläche_mod()

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle
                End If

            End If

            '#####################################
        End If

        'Anlagenkennwerte dezentraler Erzeuger für die Warmwasserverteilung


        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 1 Then   'Untergruppe zentraler Speicher

            ' Category index 1 reads the hot-water generator combo instead of the heating one, and
            ' the build year is never consulted.
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "gasbefeuerter Zentralspeicher" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmWWErzeugerTyp.SelectedItem
                'Anlagenkennwerte ohne Unterscheidung nach Baujahr der Heizungstechnik
                Mainform.etwg150 = 1.22           'Nutzungsgrad für warmes Wasser
                Mainform.etwg500 = 1.22
                Mainform.etwg2500 = 1.22
                Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0

                Teil_4_WW_Erzeuger_Nutzfläche_mod()

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If

                ' This branch calls Gasbefeuerter_Speicher_mod in place of the inside/outside
                ' storage choice, so CheckBoxmWWSpeicherAufstellort has no effect for this type.
                Gasbefeuerter_Speicher_mod()

            End If
            ' Unlike the gas-fired storage, this type keeps the checkbox-driven storage choice
            ' after the distribution routine.
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "elektrisch beheizter Zentralspeicher" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmWWErzeugerTyp.SelectedItem
                'Anlagenkennwerte ohne Unterscheidung nach Baujahr der Heizungstechnik

                Mainform.etwg150 = 1.0           'Nutzungsgrad für warmes Wasser
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0

                Teil_4_WW_Erzeuger_Nutzfläche_mod()

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then   ' innerhalb der thermischen Hülle
                    Zentralspeicher_innerhalb_mod()                         'Zentralspeicher in der thermischen Hülle
                Else
                    Zentralspeicher_ausserhalb_mod()                        'Zentralspeicher ausserhalb der thermische Hülle

                End If
            End If

            ' For this type the distribution combo is not consulted; the decentralised
            ' distribution routine is always used.
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "elektrisch beheizter Kleinspeicher" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmWWErzeugerTyp.SelectedItem
                '######################
                'Anlagenkennwerte ohne Unterscheidung nach Baujahr der Heizungstechnik

                Mainform.etwg150 = 1.0           'Nutzungsgrad für warmes Wasser
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0

                Teil_4_WW_Erzeuger_Nutzfläche_mod()

                ' Runs before the small-storage routine, following the same generator →
                ' distribution → storage order as the central branches.
                Verteilung_WW_dezentral_mod()

                ' Takes the place of both the inside/outside central storage routines for this
                ' type.
                elektro_Kleinspeicher_mod()

            End If

        End If

        ' For category index 2, the type label is copied before either type test, so
        ' WWErzeugerTyp_mod is set even when the selected entry matches neither string below.
        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 2 Then
            Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmWWErzeugerTyp.SelectedItem
            ' No year test for the electric unit: etwg 1.0 and zero qtwghe for every key.
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "elektrischer Durchlauferhitzer" Then


                'Anlagenkennwerte ohne Unterscheidung nach Baujahr der Heizungstechnik

                Mainform.etwg150 = 1.0           'Nutzungsgrad für warmes Wasser
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                Mainform.qtwghe500 = 0.0
                Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche_mod()

                Verteilung_WW_dezentral_mod()

                ' Instantaneous heaters call Speicher_ohne_mod instead of any storage routine.
                Speicher_ohne_mod()

            End If
            ' The label assignment repeats the one made above for this category and stores the
            ' same value.
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "Gas-Durchlauferhitzer" Then
                Mainform.WWErzeugerTyp_mod = Mainform.ComboBoxmWWErzeugerTyp.SelectedItem

                ' This test uses NumModWWErzeugerJahr, the hot-water generator's own year, not the
                ' heating year used for category 0. It splits into 1995 and later, or earlier.
                If Mainform.NumModWWErzeugerJahr.Value >= 1995 Then
                    'Anlagenkennwerte für Baujahr ab 1995
                    Mainform.etwg150 = 1.16
                    Mainform.etwg500 = 1.16           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.16
                    Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                Else

                    'Anlagenkennwerte für Baujahr bis 1994
                    Mainform.etwg150 = 1.19
                    Mainform.etwg500 = 1.19           'Nutzungsgrad für warmes Wasser
                    Mainform.etwg2500 = 1.19
                    Mainform.qtwghe150 = 0.0          'qtwghe Wärmeverlust des Erzeugers
                    Mainform.qtwghe500 = 0.0
                    Mainform.qtwghe2500 = 0.0

                    Teil_4_WW_Erzeuger_Nutzfläche_mod()

                End If
                ' Distribution and storage handling are shared by both year branches and run after
                ' the generator figures are set.
                Verteilung_WW_dezentral_mod()

                Speicher_ohne_mod()

            End If
        End If
        ' Solar figures are handled after the generator branches and do not depend on the category
        ' or generator type.
        If Mainform.CheckBoxmWWErzeugerSolaranlage.Checked = True Then

            Mainform.WWErzeugerTyp_s_mod = "mit Solaranlage"
            Mainform.Erzeugerbaujahr_s_mod = "alle"
            ' Only the 150, 500 and 2500 keyed values are set here, and they are written before
            ' Teil_4_WW_Erzeuger_Solar_Nutzfläche_mod is called, so that routine sees them.
            Mainform.setwg150 = 11.3
            Mainform.setwg500 = 8.0
            Mainform.setwg2500 = 6.0
            Mainform.sqtwghe150 = 0.8
            Mainform.sqtwghe500 = 0.4
            Mainform.sqtwghe2500 = 0.3
            ' Called only when the solar checkbox is ticked; the unticked path never calls it.
            Teil_4_WW_Erzeuger_Solar_Nutzfläche_mod()

        Else

            ' The unticked path zeroes every solar field, including the _mod, 1 and 2 variants
            ' that the ticked path does not assign here. This way no figure from an earlier run
            ' with solar carries over.
            Mainform.WWErzeugerTyp_s_mod = "ohne Solaranlage"
            Mainform.Erzeugerbaujahr_s_mod = ""
            Mainform.setwg_mod = 0.0
            Mainform.setwg1 = 0.0
            Mainform.setwg2 = 0.0
            Mainform.setwg150 = 0.0
            Mainform.setwg500 = 0.0
            Mainform.setwg2500 = 0.0
            Mainform.sqtwghe_mod = 0.0
            Mainform.sqtwghe1 = 0.0
            Mainform.sqtwghe2 = 0.0
            Mainform.sqtwghe150 = 0.0
            Mainform.sqtwghe500 = 0.0
            Mainform.sqtwghe2500 = 0.0

        End If
        ' Descriptor labels are copied from the controls on every call, whichever generator branch
        ' ran.
        Mainform.WWErzeugerArt_mod = Mainform.ComboBoxmWWErzeugerArt.SelectedItem
        Mainform.WWVerteilerTyp_mod = Mainform.ComboBoxmWWVerteilungTyp.SelectedItem
        Mainform.WWSpeicherTyp_mod = Mainform.TextBoxmWWSpeicherungTyp.Text

        ' With the adjustment checkbox off, the factor is reset to 1.0 on VerbrauchForm, so a
        ' factor left from an earlier run cannot affect later use of that field.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1.0

            ' 12.5 is the base value used in both branches; the ticked branch scales it, this one
            ' keeps it as is.
            Mainform.qtwm2_mod = 12.5
            ' These self-assignments leave qtwd_mod, qtws_mod, qhtwd_mod and qhtws_mod exactly as
            ' the earlier steps left them, so with the checkbox off the figures stay unscaled.
            Mainform.qtwd_mod = Mainform.qtwd_mod
            Mainform.qtws_mod = Mainform.qtws_mod
            Mainform.qhtwd_mod = Mainform.qhtwd_mod
            Mainform.qhtws_mod = Mainform.qhtws_mod
        Else
            ' The factor keeps the value already held by VerbrauchForm; this line does not change
            ' it.
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' Scaling the constant base gives a fixed result per factor. For example, a factor of
            ' 0.8 gives 12.5 × 0.8 = 10.0, and 1.2 gives 15.0.
            Mainform.qtwm2_mod = 12.5 * VerbrauchForm.Verbrauchsabgleich_Faktor
            ' These four fields are multiplied in place, so the result depends on what they hold
            ' when this step runs. They must already carry their values for this pass before the
            ' factor is applied.
            Mainform.qtwd_mod = Mainform.qtwd_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qtws_mod = Mainform.qtws_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qhtwd_mod = Mainform.qhtwd_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qhtws_mod = Mainform.qhtws_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If

    End Sub

End Module
