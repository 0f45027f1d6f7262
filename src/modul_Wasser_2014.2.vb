' Picks the hot-water generation, distribution and storage routines from the current selections on
' Mainform, and loads the per-generator coefficient fields those routines work with. Control first
' splits on the index of ComboBoxWWErzeugerArt, then on the exact item text of a generator combo,
' and for many generators on the build year. Each matching block writes the six etwg/qtwghe fields
' on Mainform, calls Teil_4_WW_Erzeuger_Nutzfläche, and then calls one distribution routine and
' one storage routine. A solar block then fills or clears the matching s-prefixed fields. Finally
' the factor held on VerbrauchForm scales qtwm2 and four demand fields. All state passes through
' public fields of Mainform and VerbrauchForm, not through parameters or return values.
Partial Module modul_Wasser_2014


    Public Sub Anlagenkennwerte_Verbrauch()

        ' Heizung Teil_4_WW_Erzeuger_Nutzfläche
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 0 Then

            ' Index 0 takes the generator from the heating combo ComboBoxHzgErzeugerTyp. Each type
            ' has its own If rather than ElseIf, and the texts differ, so at most one block runs.
            ' If none matches, the six coefficient fields and WWErzeugerTyp keep whatever an
            ' earlier run left in them. The test is an exact text match, so renaming a combo entry
            ' silently skips its block.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then

                ' In this path WWErzeugerTyp takes the heating combo's text, so it holds the same
                ' string that selected the block.
                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                ' Build year falls into three bands: 1995 and later, 1986 and earlier, and the
                ' Else band. For example, a constant-temperature boiler from 1990 fails both tests
                ' and gets 1.9, 1.57 and 1.31.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.71
                    Mainform.etwg500 = 1.46
                    Mainform.etwg2500 = 1.26
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    ' Every branch writes all six fields before this call, so the shared routine
                    ' runs only once the values for this generator and year are in place.
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    Mainform.etwg150 = 2.05
                    Mainform.etwg500 = 1.64
                    Mainform.etwg2500 = 1.33
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.9
                    Mainform.etwg500 = 1.57
                    Mainform.etwg2500 = 1.31
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                ' The distribution choice is also an exact text match. Any other text, including
                ' no selection, goes to the routine without circulation.
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                ' In these blocks the storage step always follows the distribution step. This
                ' checkbox alone chooses between the inside and outside central-storage routines.
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If

            End If

            ' Same three year bands as above with other coefficients. For example, a boiler from
            ' 1986 gets 1.3, 1.23 and 1.18, and one from 1995 gets 1.19, 1.15 and 1.12.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.19
                    Mainform.etwg500 = 1.15
                    Mainform.etwg2500 = 1.12
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    Mainform.etwg150 = 1.3
                    Mainform.etwg500 = 1.23
                    Mainform.etwg2500 = 1.18
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.31
                    Mainform.etwg500 = 1.23
                    Mainform.etwg2500 = 1.17
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If

            End If

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.15
                    Mainform.etwg500 = 1.12
                    Mainform.etwg2500 = 1.09
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    Mainform.etwg150 = 1.24
                    Mainform.etwg500 = 1.17
                    Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.24
                    Mainform.etwg500 = 1.17
                    Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1
                    Mainform.qtwghe500 = 0.1
                    Mainform.qtwghe2500 = 0.1
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If


            End If

            ' There is no year test here: every build year of this type gets the same six values.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.13
                Mainform.etwg500 = 1.1
                Mainform.etwg2500 = 1.07
                Mainform.qtwghe150 = 0.2
                Mainform.qtwghe500 = 0.1
                Mainform.qtwghe2500 = 0.1
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If

            End If

            ' Heat pump blocks give all three etwg fields one shared value, unlike the boiler
            ' blocks whose etwg values fall as the size class grows.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                ' Heat pumps use only two year bands, 1995 and later or anything earlier. A pump
                ' from 1990 and one from 1980 both take the Else and get 0.37.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 0.34
                    Mainform.etwg500 = 0.34
                    Mainform.etwg2500 = 0.34
                    Mainform.qtwghe150 = 0
                    Mainform.qtwghe500 = 0
                    Mainform.qtwghe2500 = 0
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 0.37
                    Mainform.etwg500 = 0.37
                    Mainform.etwg2500 = 0.37
                    Mainform.qtwghe150 = 0
                    Mainform.qtwghe500 = 0
                    Mainform.qtwghe2500 = 0
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

            ' Same two-band year test as the outdoor-air pump. Here the qtwghe values differ by
            ' size class (0.3, 0.3, 0.2) while the three etwg values stay equal.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 0.27
                    Mainform.etwg500 = 0.27
                    Mainform.etwg2500 = 0.27
                    Mainform.qtwghe150 = 0.3
                    Mainform.qtwghe500 = 0.3
                    Mainform.qtwghe2500 = 0.2
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 0.32
                    Mainform.etwg500 = 0.32
                    Mainform.etwg2500 = 0.32
                    Mainform.qtwghe150 = 0.3
                    Mainform.qtwghe500 = 0.3
                    Mainform.qtwghe2500 = 0.2
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

            ' Two year bands again. The qtwghe values (0.5, 0.4, 0.4) are the same in both bands,
            ' so only the etwg value depends on the year.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 0.23
                    Mainform.etwg500 = 0.23
                    Mainform.etwg2500 = 0.23
                    Mainform.qtwghe150 = 0.5
                    Mainform.qtwghe500 = 0.4
                    Mainform.qtwghe2500 = 0.4
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 0.26
                    Mainform.etwg500 = 0.26
                    Mainform.etwg2500 = 0.26
                    Mainform.qtwghe150 = 0.5
                    Mainform.qtwghe500 = 0.4
                    Mainform.qtwghe2500 = 0.4
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

            ' Fixed values with no year test: etwg is 1.0 and qtwghe is 0 in all three size
            ' classes.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

            ' District heating writes one value across all three size classes for both field
            ' groups, with no year test.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.14
                Mainform.etwg500 = 1.14
                Mainform.etwg2500 = 1.14
                Mainform.qtwghe150 = 0.4
                Mainform.qtwghe500 = 0.4
                Mainform.qtwghe2500 = 0.4
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                ' Both year branches write identical values (1.32 and 0.2), so the build year has
                ' no effect on this type.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.32
                    Mainform.etwg500 = 1.32
                    Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.2
                    Mainform.qtwghe2500 = 0.2
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.32
                    Mainform.etwg500 = 1.32
                    Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2
                    Mainform.qtwghe500 = 0.2
                    Mainform.qtwghe2500 = 0.2
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

            ' As with district heating, one value per field group across all size classes and no
            ' year test.
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then

                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxHzgErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.28
                Mainform.etwg500 = 1.28
                Mainform.etwg2500 = 1.28
                Mainform.qtwghe150 = 0.2
                Mainform.qtwghe500 = 0.2
                Mainform.qtwghe2500 = 0.2
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If

        End If


        ' Warmwasser Teil_4_WW_Erzeuger_Nutzfläche
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 1 Then

            ' Index 1 reads the dedicated hot-water combo ComboBoxWWErzeugerTyp instead of the
            ' heating combo, and no year field plays any part in its three blocks.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "gasbefeuerter Zentralspeicher" Then
                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxWWErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.22
                Mainform.etwg500 = 1.22
                Mainform.etwg2500 = 1.22
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                ' The gas-fired storage type skips the placement checkbox and always uses
                ' Gasbefeuerter_Speicher as its storage step after the distribution step.
                Call Gasbefeuerter_Speicher()
            End If

            ' Same sequence as the heating-based blocks under index 0, with fixed values of 1.0
            ' and 0 and no year test.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Zentralspeicher" Then
                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxWWErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Call Verteilung_WW_zentral_ohne_Zirkulation()
                End If
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb()
                Else
                    Call Zentralspeicher_ausserhalb()
                End If
            End If
            ' The small electric storage ignores both the distribution combo and the placement
            ' checkbox. It always takes the decentral distribution and elektro_Kleinspeicher.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Kleinspeicher" Then
                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxWWErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                Call Verteilung_WW_dezentral()
                Call elektro_Kleinspeicher()

            End If
        End If


        ' Index 2 also reads ComboBoxWWErzeugerTyp.
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 2 Then

            ' WWErzeugerTyp is stored before the type test. It is updated even when the item
            ' matches neither instantaneous-heater text, while the coefficient fields then keep
            ' their earlier values.
            Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxWWErzeugerTyp.SelectedItem)
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrischer Durchlauferhitzer" Then
                Mainform.etwg150 = 1.0
                Mainform.etwg500 = 1.0
                Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche()
                ' Both instantaneous-heater types pair the decentral distribution with
                ' Speicher_ohne as their storage step, whatever the distribution combo shows.
                Call Verteilung_WW_dezentral()
                Call Speicher_ohne()
            End If
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "Gas-Durchlauferhitzer" Then
                Mainform.WWErzeugerTyp = CStr(Mainform.ComboBoxWWErzeugerTyp.SelectedItem)
                ' This test reads NumWWErzeugerJahr, the hot-water generator's year, not the
                ' heating year used under index 0. A year of 1995 or later gives 1.16; any earlier
                ' year gives 1.19.
                If Mainform.NumWWErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.16
                    Mainform.etwg500 = 1.16
                    Mainform.etwg2500 = 1.16
                    Mainform.qtwghe150 = 0

                    Mainform.qtwghe500 = 0

                    Mainform.qtwghe2500 = 0

                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.19
                    Mainform.etwg500 = 1.19
                    Mainform.etwg2500 = 1.19
                    Mainform.qtwghe150 = 0
                    Mainform.qtwghe500 = 0
                    Mainform.qtwghe2500 = 0
                    Call Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                ' The distribution and storage calls sit after the year branches, so both bands
                ' run the same two routines.
                Call Verteilung_WW_dezentral()
                Call Speicher_ohne()
            End If


        End If

        ' The solar block runs after whichever generator block ran, whatever the index of
        ' ComboBoxWWErzeugerArt. It writes only s-prefixed fields, so the generator coefficients
        ' set above stay as they are.
        If Mainform.CheckBoxWWErzeugerSolaranlage.Checked = True Then
            Mainform.WWErzeugerTyp_s = "mit Solaranlage"
            Mainform.Erzeugerbaujahr_s = "alle"
            Mainform.setwg150 = 11.3
            Mainform.setwg500 = 8.0
            Mainform.setwg2500 = 6.0
            Mainform.sqtwghe150 = 0.8
            Mainform.sqtwghe500 = 0.4
            Mainform.sqtwghe2500 = 0.3
            ' The six s-values are written before this call, in the same order used for the
            ' generator routine.
            Call Teil_4_WW_Erzeuger_Solar_Nutzfläche()
        Else
            ' Unchecked, twelve fields are set to zero, including setwg, setwg1, setwg2, sqtwghe,
            ' sqtwghe1 and sqtwghe2, which the checked branch does not assign itself. After an
            ' unchecked run all twelve read as zero, whatever an earlier run left in them.
            Mainform.WWErzeugerTyp_s = "ohne Solaranlage"
            ' Erzeugerbaujahr_s is cleared to an empty string here, while the checked branch
            ' writes "alle".
            Mainform.Erzeugerbaujahr_s = ""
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



        ' These three text fields are refreshed on every call, after all branches, from the
        ' current combo selections and the storage text box, whichever generator block ran.
        Mainform.WWErzeugerArt = CStr(Mainform.ComboBoxWWErzeugerArt.SelectedItem)
        Mainform.WWVerteilerTyp = CStr(Mainform.ComboBoxWWVerteilungTyp.SelectedItem)
        Mainform.WWSpeicherTyp = Mainform.TextBoxWWSpeicherungTyp.Text
        ' When the box is checked, qtwd, qtws, qhtwd and qhtws are multiplied by the factor in
        ' place, so their entry values are what gets scaled. Running this sub twice with the box
        ' checked and a factor other than 1 applies the factor twice.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            ' Unchecking writes 1.0 into VerbrauchForm.Verbrauchsabgleich_Faktor. The factor
            ' stored there before is replaced, and later readers of that field see 1.0.
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1.0
            ' With the box unchecked qtwm2 is always reset to 12.5, whatever an earlier adjusted
            ' run stored.
            Mainform.qtwm2 = 12.5
            Mainform.qtwd = Mainform.qtwd
            Mainform.qtws = Mainform.qtws
            Mainform.qhtwd = Mainform.qhtwd
            Mainform.qhtws = Mainform.qhtws

        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' qtwm2 is rebuilt from the constant 12.5 instead of being scaled in place, so
            ' repeated runs do not compound. A factor of 0.9 gives 11.25, and a factor of 1.2
            ' gives 15.
            Mainform.qtwm2 = 12.5 * VerbrauchForm.Verbrauchsabgleich_Faktor

            ' Worked example: with a factor of 0.9, a qtwd of 20 becomes 18. A second run with the
            ' box still checked would make it 16.2.
            Mainform.qtwd = Mainform.qtwd * VerbrauchForm.Verbrauchsabgleich_Faktor

            Mainform.qtws = Mainform.qtws * VerbrauchForm.Verbrauchsabgleich_Faktor

            ' The qh fields are scaled by the same factor as the plain demand fields, so the ratio
            ' between them is unchanged.
            Mainform.qhtwd = Mainform.qhtwd * VerbrauchForm.Verbrauchsabgleich_Faktor

            Mainform.qhtws = Mainform.qhtws * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If

    End Sub

End Module
