Imports System.Math
Imports System.Management

Partial Module modul_Wasser_2009

    Public Sub Anlagenkennwerte_Verbrauch()
        ' The three generator kinds are chosen by list position, not by text: 0 takes the heating
        ' generator and its build year, 1 and 2 read ComboBoxWWErzeugerTyp. With no selection
        ' (index -1), none of the generator blocks runs.
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 0 Then    'Erzeuger

            ' Each generator type is its own If, not ElseIf, and the text must match the list
            ' entry exactly. If no entry matches, the etwg and qtwghe fields keep whatever they
            ' held before and Teil_4_WW_Erzeuger_Nutzfläche is not called.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                ' The build year falls into three bands: 1995 and later, 1986 and earlier, and
                ' everything in between. For example, 1995 takes this branch, 1986 the next one
                ' and 1990 the Else.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 1.71 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.46 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.26 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    ' Runs only after all six fields for this band are assigned, so anything it
                    ' reads from them comes from this branch.
                    Teil_4_WW_Erzeuger_Nutzfläche()

                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    'bis 1986
                    Mainform.etwg150 = 2.05 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.64 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.33 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.1 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    '1987 bis 1994
                    Mainform.etwg150 = 1.9 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.57 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.31 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    ' An unchecked box, which is also the state when nothing was set, counts as
                    ' storage outside. Distribution works the same way: any text other than the
                    ' exact "zentrale Verteilung mit Zirkulation", including no selection, takes
                    ' the path without circulation.
                    Zentralspeicher_ausserhalb()
                End If

            End If

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 1.19 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.15 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.12 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    'bis 1986
                    Mainform.etwg150 = 1.3 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.23 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.18 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.1 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    '1987 bis 1994
                    Mainform.etwg150 = 1.31 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.23 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.17 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' The bands up to 1986 and from 1987 to 1994 carry identical values here, so only the
            ' step at 1995 changes the result.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 1.15 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.12 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.09 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    'bis 1986
                    Mainform.etwg150 = 1.24 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.17 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.13 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.1 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    '1987 bis 1994
                    Mainform.etwg150 = 1.24 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.17 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.13 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.1 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' No build-year check here. The same six values apply whatever NumHzgErzeugerJahr
            ' holds.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1.13 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1.1 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1.07 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0.1 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0.1 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' For heat pumps there are only two year bands, 1995 and later or earlier. All three
            ' area bands share one etwg value, so floor area does not change it. For outside-air
            ' pumps the losses are 0 in every band.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 0.34 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 0.34 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 0.34 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    'vor 1995
                    Mainform.etwg150 = 0.37 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 0.37 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 0.37 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()


                End If

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' For ground-source pumps, etwg is again the same across area bands, but the loss
            ' drops from 0.3 to 0.2 above 500 m².
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 0.27 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 0.27 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 0.27 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.3 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.3 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.2 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    'vor 1995
                    Mainform.etwg150 = 0.32 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 0.32 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 0.32 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.3 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.3 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.2 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If
                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' The loss values for groundwater pumps are 0.5, then 0.4, then 0.4, and they are the
            ' same in both year bands. Only etwg changes with the build year.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 0.23 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 0.23 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 0.23 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.5 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.4 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.4 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    'vor 1995
                    Mainform.etwg150 = 0.26 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 0.26 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 0.26 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.5 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.4 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.4 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' An etwg of 1 with zero losses means that for this type the area band and build year
            ' make no difference.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()


                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If


                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' No year check, and all area bands share the same values, so district heating gives
            ' one fixed set of figures.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1.14 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1.14 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1.14 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0.4 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0.4 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0.4 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()


                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' Both year branches set identical values, so the build year has no effect for this
            ' type even though it is checked.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 1.32 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.32 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.32 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.2 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.2 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    'vor 1995
                    Mainform.etwg150 = 1.32 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.32 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.32 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0.2 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0.2 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            ' No year check. The values are the same for every area band.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1.28 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1.28 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1.28 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0.2 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0.2 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0.2 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If
        End If
        ' Dezentrale Warmwasserbereitung

        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 1 Then
            ' This entry is listed under index 1 and still uses the central distribution choice.
            ' Instead of the location checkbox it calls its own storage routine.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "gasbefeuerter Zentralspeicher" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1.22 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1.22 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1.22 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0  'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulatiom
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation

                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                ' Speichertyp
                Gasbefeuerter_Speicher()

            End If
            ' This electric central store follows the boiler types: the distribution choice and
            ' the location checkbox both apply.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Zentralspeicher" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()

                'Verteilung
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    'zentrale Verteilung mit Zirkulation
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    'zentrale Verteilung ohne Zirkulation
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                'Speicher
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    'Speicher innerhalb
                    Zentralspeicher_innerhalb()
                Else
                    ' Zentralspeicher ausserhalb
                    Zentralspeicher_ausserhalb()
                End If
            End If

            ' This small store ignores both the distribution combo and the location checkbox.
            ' Distribution is always decentral here.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Kleinspeicher" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                Mainform.etwg150 = 1 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()

                ' Verteilung
                Verteilung_WW_dezentral()

                'Speicher
                elektro_Kleinspeicher()

            End If

            End If

        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 2 Then

            ' Here WWErzeugerTyp is set before the type check, so it is filled even when neither
            ' entry below matches. In the other kinds it is set only inside a matching block.
            Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

            ' No build-year check for the electric instantaneous heater. Distribution is always
            ' decentral and there is no storage.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrischer Durchlauferhitzer" Then

                Mainform.etwg150 = 1 'Erzeugernutzwärmegrad WG ne <=150 m²
                Mainform.etwg500 = 1 'Erzeugernutzwärmegrad WG ne <=500 m²
                Mainform.etwg2500 = 1 'Erzeugernutzwärmegrad WG ne >500 m²
                Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                Teil_4_WW_Erzeuger_Nutzfläche()

                'Verteilung
                Verteilung_WW_dezentral()


                ' No storage routine based on location is called, because this heater type has
                ' none.
                Speicher_ohne()


            End If

            ' The build year comes from NumWWErzeugerJahr, not from the heating generator's year
            ' used for index 0. Both bands have zero losses and differ only in etwg.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "Gas-Durchlauferhitzer" Then
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem

                If Mainform.NumWWErzeugerJahr.Value >= 1995 Then 'Erzeugerbaujahr
                    'ab 1995
                    Mainform.etwg150 = 1.16 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.16 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.16 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                Else
                    'vor 1995
                    Mainform.etwg150 = 1.19 'Erzeugernutzwärmegrad WG ne <=150 m²
                    Mainform.etwg500 = 1.19 'Erzeugernutzwärmegrad WG ne <=500 m²
                    Mainform.etwg2500 = 1.19 'Erzeugernutzwärmegrad WG ne >500 m²
                    Mainform.qtwghe150 = 0 'Bereitstellungsverluste WG ne <=150 m²
                    Mainform.qtwghe500 = 0 'Bereitstellungsverluste WG ne <=500 m²
                    Mainform.qtwghe2500 = 0 'Bereitstellungsverluste WG ne >500 m²

                    Teil_4_WW_Erzeuger_Nutzfläche()

                End If

                'Verteilung
                Verteilung_WW_dezentral()

                'Speicher
                Speicher_ohne()


            End If

        End If

        ' Solar support goes into separate fields with the s prefix, so it adds to the generator
        ' values set above instead of replacing them. It is evaluated for every generator kind,
        ' even when none of the blocks above matched.
        If Mainform.CheckBoxWWErzeugerSolaranlage.Checked = True Then


            Mainform.WWErzeugerTyp_s = "mit Solaranlage"

            ' The solar figures below carry no year dependency, which is why the build year is
            ' recorded as "alle".
            Mainform.Erzeugerbaujahr_s = "alle"

            ' Solar etwg falls as floor area grows: 11.3 up to 150 m², 8 up to 500 m² and 6 above.
            Mainform.setwg150 = 11.3 'Erzeugernutzwärmegrad WG ne <=150 m²
            Mainform.setwg500 = 8 'Erzeugernutzwärmegrad WG ne <=500 m²
            Mainform.setwg2500 = 6 'Erzeugernutzwärmegrad WG ne >500 m²
            Mainform.sqtwghe150 = 0.8 'Bereitstellungsverluste WG ne <=150 m²
            Mainform.sqtwghe500 = 0.4 'Bereitstellungsverluste WG ne <=500 m²
            Mainform.sqtwghe2500 = 0.3 'Bereitstellungsverluste WG ne >500 m²

            ' Called only after the six solar fields are assigned, so anything it reads from them
            ' comes from this branch.
            Teil_4_WW_Erzeuger_Solar_Nutzfläche()

        Else

            Mainform.WWErzeugerTyp_s = "ohne Solaranlage"

            Mainform.Erzeugerbaujahr_s = ""
            ' Besides the three area-band values, the aggregate fields setwg, setwg1 and setwg2
            ' are zeroed here. The solar branch does not assign them in this method, so without
            ' solar no value set earlier remains in them.
            Mainform.setwg = 0
            Mainform.setwg1 = 0
            Mainform.setwg2 = 0
            Mainform.setwg150 = 0
            Mainform.setwg500 = 0
            Mainform.setwg2500 = 0

            ' The same applies to the loss aggregates: all six sqtwghe fields are cleared, not
            ' only the three area-band ones.
            Mainform.sqtwghe = 0
            Mainform.sqtwghe1 = 0
            Mainform.sqtwghe2 = 0
            Mainform.sqtwghe150 = 0
            Mainform.sqtwghe500 = 0
            Mainform.sqtwghe2500 = 0


        End If
        ' These descriptive fields are written on every pass, after the generator and solar steps,
        ' whichever kind was chosen or matched. They hold the selected list entries as shown,
        ' which can be Nothing when nothing is selected.
        Mainform.WWErzeugerArt = Mainform.ComboBoxWWErzeugerArt.SelectedItem
        Mainform.WWVerteilerTyp = Mainform.ComboBoxWWVerteilungTyp.SelectedItem

        ' The storage type comes from the text box as entered. It is not derived from which
        ' storage routine ran above, so the two can differ.
        Mainform.WWSpeicherTyp = Mainform.TextBoxWWSpeicherungTyp.Text

        ' With the consumption match switched off, the factor is forced back to 1 and qtwm2 to
        ' 12.5. A later pass with it switched on then starts from factor 1 unless the factor is
        ' set again.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            Mainform.qtwm2 = 12.5
            Mainform.qtwd = Mainform.qtwd
            Mainform.qtws = Mainform.qtws
            Mainform.qhtwd = Mainform.qhtwd
            Mainform.qhtws = Mainform.qhtws

        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' Unlike the fields below, this is rebuilt from the constant 12.5 each time, so it
            ' never compounds. A factor of 0.8 gives 12.5 * 0.8 = 10.
            Mainform.qtwm2 = 12.5 * VerbrauchForm.Verbrauchsabgleich_Faktor
            ' Multiplied in place, so this assumes qtwd, qtws, qhtwd and qhtws hold unscaled
            ' values on entry. If nothing above recomputed them since an earlier pass with the
            ' match switched on, the factor applies again: two passes with 0.8 give 0.64 times the
            ' base.
            Mainform.qtwd = Mainform.qtwd * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qtws = Mainform.qtws * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qhtwd = Mainform.qhtwd * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qhtws = Mainform.qhtws * VerbrauchForm.Verbrauchsabgleich_Faktor

        End If


    End Sub


End Module
