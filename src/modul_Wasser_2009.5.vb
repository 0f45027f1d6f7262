Imports System.Math

Partial Module modul_Wasser_2009

#Region "Module zur Definition der Trinkwassererbdaten und Werte"
    ''' <summary>
    ''' Sets the hot-water generator figures etwg150/500/2500 and qtwghe150/500/2500 on Mainform. It
    ''' then runs the distribution and storage routines, fills in the solar figures and applies
    ''' consumption matching. Generator types are checked in separate If blocks against exact item
    ''' texts. A selection matching none of them leaves the figures from the previous run in place.
    ''' An ErzeugerArt index outside 0 to 2 skips all generator blocks, but solar and matching still
    ''' run. For index 0, type and year come from the heating controls; for indexes 1 and 2, the
    ''' type comes from ComboBoxmWWErzeugerTyp.
    ''' </summary>
    Public Sub Anlagenkennwerte_mod()
        'Benutzereingaben
        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            ' Konstanttemperaturkessel
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then
                ' CStr turns the selected item into the type text that the sub records. For index
                ' 0, every type block records the heating generator's text here, so
                ' WWErzeugerTyp_mod follows ComboBoxmHzgErzeugerTyp rather than the hot-water type
                ' list. The sub takes no arguments and returns nothing. It reads all inputs from
                ' Mainform controls and writes all results to Mainform fields, plus the factor on
                ' VerbrauchForm.
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' Case order matters. Build years of 1995 or later are tested first, then 1986 or
                ' earlier, so Case Else covers only 1987 to 1994. The year comes from the heating
                ' generator control, not from NumModWWErzeugerJahr.
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    ' Select Case tests its cases from top to bottom and runs only the first that
                    ' matches. For example, a heating build year of 1990 fails Is >= 1995 and Is
                    ' <= 1986, so it lands in Case Else and sets etwg150 = 1.9. A year of 1995
                    ' itself lands in the first case and gets 1.71.
                    Case Is >= 1995
                        ' The three etwg figures are keyed by 150, 500 and 2500. For this boiler
                        ' they fall as the key rises: 1.71, 1.46 and 1.26 in the newest band.
                        Mainform.etwg150 = 1.71
                        Mainform.etwg500 = 1.46
                        Mainform.etwg2500 = 1.26
                        ' For this boiler, the newest and middle bands set qtwghe150 to 0.2, while
                        ' 1986 or earlier sets it to 0.1. The 500 and 2500 figures are 0.1 in all
                        ' three bands.
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        ' Each branch assigns all six figures before calling
                        ' Teil_4_WW_Erzeuger_Nutzfläche_mod, so the call runs with this
                        ' generator's values in place.
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    ' This case is reached only for years below 1995, so the two tested bands
                    ' cannot overlap. A year of 1986 gets etwg150 = 2.05, the highest etwg150
                    ' among the generator figures in this sub.
                    Case Is <= 1986
                        Mainform.etwg150 = 2.05
                        Mainform.etwg500 = 1.64
                        Mainform.etwg2500 = 1.33
                        Mainform.qtwghe150 = 0.1
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 1.9
                        Mainform.etwg500 = 1.57
                        Mainform.etwg2500 = 1.31
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                ' Any distribution text other than this exact one, including no selection, falls
                ' to the routine without circulation.
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    ' In every central type block, the distribution routine is called after
                    ' Teil_4_WW_Erzeuger_Nutzfläche_mod, and the storage routine after that. The
                    ' same sequence of generator, distribution and storage repeats in each block
                    ' below.
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                ' Comparing Checked with True is the same as testing Checked. The checked state
                ' picks Zentralspeicher_innerhalb_mod and the unchecked state picks
                ' Zentralspeicher_ausserhalb_mod, so exactly one storage routine runs for a
                ' matched type.
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If
            ' Niedertemperaturkessel 
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then
                ' The type blocks are separate If statements, not ElseIf. Each one compares the
                ' same SelectedItem against a different literal, so at most one block can match in
                ' a single call, and two blocks never run one after the other.
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    Case Is >= 1995
                        ' Low-temperature figures lie well below the constant-temperature
                        ' boiler's: 1.19 against 1.71 for the 150 key in the newest band. The
                        ' middle band gives etwg150 = 1.31, just above the oldest band's 1.3,
                        ' while its etwg2500 = 1.17 sits just below the oldest band's 1.18.
                        Mainform.etwg150 = 1.19
                        Mainform.etwg500 = 1.15
                        Mainform.etwg2500 = 1.12
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Is <= 1986
                        Mainform.etwg150 = 1.3
                        Mainform.etwg500 = 1.23
                        Mainform.etwg2500 = 1.18
                        Mainform.qtwghe150 = 0.1
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 1.31
                        Mainform.etwg500 = 1.23
                        Mainform.etwg2500 = 1.17
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If
            ' Brennwertkessel
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    Case Is >= 1995
                        ' Condensing boiler figures for 1995 or later are 1.15, 1.12 and 1.09.
                        ' Only this band uses qtwghe150 = 0.2; the two older bands use 0.1.
                        Mainform.etwg150 = 1.15
                        Mainform.etwg500 = 1.12
                        Mainform.etwg2500 = 1.09
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Is <= 1986
                        Mainform.etwg150 = 1.24
                        Mainform.etwg500 = 1.17
                        Mainform.etwg2500 = 1.13
                        Mainform.qtwghe150 = 0.1
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    ' Build years 1987 to 1994 get the same figures as 1986 and earlier for this
                    ' type.
                    Case Else
                        ' Because Case Else repeats the Is <= 1986 values, any year up to 1994
                        ' gives the same result. For example, 1990 and 1980 both yield etwg150 =
                        ' 1.24.
                        Mainform.etwg150 = 1.24
                        Mainform.etwg500 = 1.17
                        Mainform.etwg2500 = 1.13
                        Mainform.qtwghe150 = 0.1
                        Mainform.qtwghe500 = 0.1
                        Mainform.qtwghe2500 = 0.1
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If
            ' Brennwertkessel, verbessert
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' This type has no year dependency; the figures apply to every build year.
                Mainform.etwg150 = 1.13
                ' The figures step down from 1.13 to 1.1 to 1.07. Each is 0.02 below the plain
                ' condensing boiler's newest band (1.15, 1.12, 1.09), and the qtwghe values match
                ' that band.
                Mainform.etwg500 = 1.1
                Mainform.etwg2500 = 1.07
                Mainform.qtwghe150 = 0.2
                Mainform.qtwghe500 = 0.1
                Mainform.qtwghe2500 = 0.1
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If


            ' Wärmepumpe (Außenluft)
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then
                ' The three heat pump types share one shape: a Select Case with two bands, equal
                ' etwg values across the 150, 500 and 2500 keys, and the usual distribution and
                ' storage calls.
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' Heat pumps have only two year bands: 1995 or later, and everything older.
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    Case Is >= 1995
                        ' Heat-pump etwg figures are below 1, unlike the boiler figures. All three
                        ' keys carry the same number, 0.34 for a unit from 1995 or later, so
                        ' whichever key is used later, etwg is the same for this type.
                        Mainform.etwg150 = 0.34
                        Mainform.etwg500 = 0.34
                        Mainform.etwg2500 = 0.34
                        ' The outdoor-air heat pump sets every qtwghe figure to 0 in both bands.
                        ' The ground and groundwater types below use non-zero values.
                        Mainform.qtwghe150 = 0
                        Mainform.qtwghe500 = 0
                        Mainform.qtwghe2500 = 0
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 0.37
                        Mainform.etwg500 = 0.37
                        Mainform.etwg2500 = 0.37
                        Mainform.qtwghe150 = 0
                        Mainform.qtwghe500 = 0
                        Mainform.qtwghe2500 = 0
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If

            End If
            ' Wärmepumpe (Erdreich)
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    Case Is >= 1995
                        Mainform.etwg150 = 0.27
                        Mainform.etwg500 = 0.27
                        Mainform.etwg2500 = 0.27
                        ' For the ground-source heat pump the qtwghe figures are not uniform: 0.3
                        ' for the 150 and 500 keys but 0.2 for 2500. They are the same in both
                        ' year bands; only etwg changes with the year, 0.27 against 0.32.
                        Mainform.qtwghe150 = 0.3
                        Mainform.qtwghe500 = 0.3
                        Mainform.qtwghe2500 = 0.2
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 0.32
                        Mainform.etwg500 = 0.32
                        Mainform.etwg2500 = 0.32
                        Mainform.qtwghe150 = 0.3
                        Mainform.qtwghe500 = 0.3
                        Mainform.qtwghe2500 = 0.2
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If

            End If
            ' Wärmepumpe (Grundwasser)
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    Case Is >= 1995
                        Mainform.etwg150 = 0.23
                        Mainform.etwg500 = 0.23
                        Mainform.etwg2500 = 0.23
                        ' The groundwater qtwghe figures are the largest among the heat pumps, at
                        ' 0.5, 0.4 and 0.4, and they do not change with the build year. Only etwg
                        ' moves, from 0.26 to 0.23 for 1995 and later.
                        Mainform.qtwghe150 = 0.5
                        Mainform.qtwghe500 = 0.4
                        Mainform.qtwghe2500 = 0.4
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 0.26
                        Mainform.etwg500 = 0.26
                        Mainform.etwg2500 = 0.26
                        Mainform.qtwghe150 = 0.5
                        Mainform.qtwghe500 = 0.4
                        Mainform.qtwghe2500 = 0.4
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If

            End If

            ' Elektro-Speicher (Blockspeicher)
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then
                ' The electric block storage has no year dependency and no auxiliary energy.
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' A value of 1 on all three etwg keys, together with zero qtwghe, matches the
                ' figures in the electric central storage, small storage and electric
                ' instantaneous heater blocks further down.
                Mainform.etwg150 = 1
                Mainform.etwg500 = 1
                Mainform.etwg2500 = 1
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If

            ' Fern-/Nahwärme
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' District heating uses one set of figures for every build year.
                Mainform.etwg150 = 1.14
                Mainform.etwg500 = 1.14
                Mainform.etwg2500 = 1.14
                ' District heating is the only index-0 type with qtwghe = 0.4 on all three keys.
                ' The groundwater heat pump has 0.4 only on the 500 and 2500 keys.
                Mainform.qtwghe150 = 0.4
                Mainform.qtwghe500 = 0.4
                Mainform.qtwghe2500 = 0.4
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If

            ' Gas-Therme (Umlaufwasserheizer)
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' Both year bands carry identical figures, so the build year does not change the
                ' result for this type.
                Select Case Mainform.NumModHzgErzeugerJahr.Value
                    Case Is >= 1995
                        ' All three etwg keys carry 1.32 and all qtwghe keys carry 0.2 in both
                        ' cases, so neither the year nor the key used later changes the figures
                        ' for this type.
                        Mainform.etwg150 = 1.32
                        Mainform.etwg500 = 1.32
                        Mainform.etwg2500 = 1.32
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.2
                        Mainform.qtwghe2500 = 0.2
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 1.32
                        Mainform.etwg500 = 1.32
                        Mainform.etwg2500 = 1.32
                        Mainform.qtwghe150 = 0.2
                        Mainform.qtwghe500 = 0.2
                        Mainform.qtwghe2500 = 0.2
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                End Select

                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If

            ' Gas-Brennwerttherme
            If Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmHzgErzeugerTyp.SelectedItem)
                ' The gas condensing combi unit uses one set of figures for every build year.
                Mainform.etwg150 = 1.28
                ' These figures sit 0.04 below the Gas-Therme's 1.32 on every key, with the same
                ' qtwghe value of 0.2.
                Mainform.etwg500 = 1.28
                Mainform.etwg2500 = 1.28
                Mainform.qtwghe150 = 0.2
                Mainform.qtwghe500 = 0.2
                Mainform.qtwghe2500 = 0.2
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If
        End If
        ' Zentrale Speicher
        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 1 Then

            ' gasbefeuerter Zentralspeicher
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "gasbefeuerter Zentralspeicher" Then
                ' From index 1 on, the type text comes from ComboBoxmWWErzeugerTyp. The heating
                ' type and year controls are not read anywhere in this branch.
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmWWErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1.22
                Mainform.etwg500 = 1.22
                Mainform.etwg2500 = 1.22
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                ' As in the index-0 blocks, the generator figures are set and passed on before the
                ' distribution step. Only the storage step differs for this type.
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                ' The gas-fired central storage ignores CheckBoxmWWSpeicherAufstellort and always
                ' takes its storage figures from Gasbefeuerter_Speicher_mod.
                Call Gasbefeuerter_Speicher_mod()
            End If
            ' elektrisch beheizter Zentralspeicher
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "elektrisch beheizter Zentralspeicher" Then
                ' The central electric storage follows the index-0 pattern completely.
                ' ComboBoxmWWVerteilungTyp chooses the distribution and
                ' CheckBoxmWWSpeicherAufstellort chooses the storage, with flat figures of 1 and 0
                ' and no year band.
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmWWErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1
                Mainform.etwg500 = 1
                Mainform.etwg2500 = 1
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                If Mainform.ComboBoxmWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Call Verteilung_WW_zentral_mit_Zirkulation_mod()
                Else : Call Verteilung_WW_zentral_ohne_Zirkulation_mod()
                End If
                If Mainform.CheckBoxmWWSpeicherAufstellort.Checked = True Then
                    Call Zentralspeicher_innerhalb_mod()
                Else
                    Call Zentralspeicher_ausserhalb_mod()
                End If
            End If
            ' elektrisch beheizter Kleinspeicher 
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "elektrisch beheizter Kleinspeicher" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmWWErzeugerTyp.SelectedItem)
                Mainform.etwg150 = 1
                Mainform.etwg500 = 1
                Mainform.etwg2500 = 1
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                ' The small electric storage always uses decentral distribution, whatever
                ' ComboBoxmWWVerteilungTyp shows.
                Call Verteilung_WW_dezentral_mod()
                ' elektro_Kleinspeicher_mod takes the place of both central storage routines, so
                ' CheckBoxmWWSpeicherAufstellort is not read for this type.
                Call elektro_Kleinspeicher_mod()
            End If


        End If
        ' dezentrale Warmwasserbereitung Wohnung
        If Mainform.ComboBoxmWWErzeugerArt.SelectedIndex = 2 Then
            ' Set before the type checks, so the type text is recorded even when no listed type
            ' matches and no figures are assigned.
            Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmWWErzeugerTyp.SelectedItem)
            ' elektrischer ohne Speicher 
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "elektrischer Durchlauferhitzer" Then
                ' This block relies on the type text already recorded above and does not write
                ' WWErzeugerTyp_mod itself. It uses the same flat figures of 1 and 0 as the
                ' electric storage types.
                Mainform.etwg150 = 1
                Mainform.etwg500 = 1
                Mainform.etwg2500 = 1
                Mainform.qtwghe150 = 0
                Mainform.qtwghe500 = 0
                Mainform.qtwghe2500 = 0
                Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                Call Verteilung_WW_dezentral_mod()
                ' Speicher_ohne_mod stands in for the storage step. For the instantaneous heaters
                ' in this branch, neither the central storage routines nor the location checkbox
                ' are used.
                Call Speicher_ohne_mod()

            End If
            ' Gas
            If Mainform.ComboBoxmWWErzeugerTyp.SelectedItem = "Gas-Durchlauferhitzer" Then
                Mainform.WWErzeugerTyp_mod = CStr(Mainform.ComboBoxmWWErzeugerTyp.SelectedItem)
                ' The gas instantaneous heater reads its year from NumModWWErzeugerJahr, not the
                ' heating year. It has only two bands: 1995 or later, and everything older.
                Select Case Mainform.NumModWWErzeugerJahr.Value
                    ' NumModWWErzeugerJahr.Value is compared directly with 1995. For example, 1994
                    ' falls to Case Else and gives 1.19 on all three keys, while 1995 gives 1.16.
                    Case Is >= 1995
                        Mainform.etwg150 = 1.16
                        Mainform.etwg500 = 1.16
                        Mainform.etwg2500 = 1.16
                        Mainform.qtwghe150 = 0
                        Mainform.qtwghe500 = 0
                        Mainform.qtwghe2500 = 0
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()
                    Case Else
                        Mainform.etwg150 = 1.19
                        Mainform.etwg500 = 1.19
                        Mainform.etwg2500 = 1.19
                        Mainform.qtwghe150 = 0
                        Mainform.qtwghe500 = 0
                        Mainform.qtwghe2500 = 0
                        Call Teil_4_WW_Erzeuger_Nutzfläche_mod()

                End Select

                ' Like the electric instantaneous heater, the gas unit always uses decentral
                ' distribution and the no-storage routine, whatever the distribution and location
                ' controls show.
                Call Verteilung_WW_dezentral_mod()
                Call Speicher_ohne_mod()
            End If
        End If

        ' Abfrage Solaranlage mit Daten
        If Mainform.CheckBoxmWWErzeugerSolaranlage.Checked = True Then
            
            ' The solar figures are the same for every build year, hence "alle".
            Mainform.WWErzeugerTyp_s_mod = "mit Solaranlage"
            ' Solar figures are held in separate s-prefixed fields. They sit beside the generator
            ' figures set above instead of overwriting them.
            Mainform.Erzeugerbaujahr_s_mod = "alle"
            ' This branch writes only the 150, 500 and 2500 solar figures before calling the solar
            ' routine. setwg_mod, setwg1, setwg2 and their sqtwghe counterparts are assigned only
            ' in the Else branch below.
            Mainform.setwg150 = 11.3
            Mainform.setwg500 = 8
            Mainform.setwg2500 = 6
            Mainform.sqtwghe150 = 0.8
            Mainform.sqtwghe500 = 0.4
            Mainform.sqtwghe2500 = 0.3
            ' Teil_4_WW_Erzeuger_Solar_Nutzfläche_mod is called only when solar is checked. The
            ' Else branch calls no routine and only zeroes the fields.
            Call Teil_4_WW_Erzeuger_Solar_Nutzfläche_mod()
        Else
            ' Abfrage Solaranlage ohne Daten
            Mainform.WWErzeugerTyp_s_mod = "ohne Solaranlage"
            ' Without solar, every solar field is zeroed, including the _mod, 1 and 2 variants.
            ' This keeps figures from an earlier run with solar from carrying over.
            Mainform.Erzeugerbaujahr_s_mod = ""
            Mainform.setwg_mod = 0
            Mainform.setwg1 = 0
            Mainform.setwg2 = 0
            Mainform.setwg150 = 0
            Mainform.setwg500 = 0
            Mainform.setwg2500 = 0
            Mainform.sqtwghe_mod = 0
            Mainform.sqtwghe1 = 0
            Mainform.sqtwghe2 = 0
            Mainform.sqtwghe150 = 0
            Mainform.sqtwghe500 = 0
            Mainform.sqtwghe2500 = 0
        End If
        ' Text der Benutzereingabe
        Mainform.WWErzeugerArt_mod = CStr(Mainform.ComboBoxmWWErzeugerArt.SelectedItem)

        ' These text fields are copied straight from the controls after all routines have run.
        ' They describe the selection, not which type block matched, if any.
        Mainform.WWVerteilerTyp_mod = CStr(Mainform.ComboBoxmWWVerteilungTyp.SelectedItem)
        ' The storage text is read from TextBoxmWWSpeicherungTyp; it is not derived from the
        ' storage routine that ran above.
        Mainform.WWSpeicherTyp_mod = Mainform.TextBoxmWWSpeicherungTyp.Text

        ' Consumption matching runs last, after the generator, distribution, storage and solar
        ' steps. It acts on whatever values qtwd_mod, qtws_mod, qhtwd_mod and qhtws_mod hold at
        ' this point.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            ' The factor is reset to 1, so later readers of Verbrauchsabgleich_Faktor see no
            ' matching. The self-assignments below leave the demand figures as they are.
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            ' Both branches set qtwm2_mod from the fixed 12.5, and only the matching branch scales
            ' it. The field's previous value is never read.
            Mainform.qtwm2_mod = 12.5
            Mainform.qtwd_mod = Mainform.qtwd_mod
            Mainform.qtws_mod = Mainform.qtws_mod
            Mainform.qhtwd_mod = Mainform.qhtwd_mod
            Mainform.qhtws_mod = Mainform.qhtws_mod
        Else
            'Berechnung der Verbrauchswerte 
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            ' The demand figures are multiplied in place, so they must hold unscaled values on
            ' entry, or the factor is applied twice. Example: factor 0.8 gives qtwm2_mod = 12.5 *
            ' 0.8 = 10.
            Mainform.qtwm2_mod = 12.5 * VerbrauchForm.Verbrauchsabgleich_Faktor
            ' For example, with qtwd_mod = 20 on entry and a factor of 0.8, qtwd_mod becomes 16.
            ' Running this branch again on that result would give 12.8.
            Mainform.qtwd_mod = Mainform.qtwd_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qtws_mod = Mainform.qtws_mod * VerbrauchForm.Verbrauchsabgleich_Faktor

            ' qhtwd_mod and qhtws_mod are scaled by the same factor as the other demand figures.
            ' With a factor of 1.2, a qhtws_mod of 10 becomes 12.
            Mainform.qhtwd_mod = Mainform.qhtwd_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
            Mainform.qhtws_mod = Mainform.qhtws_mod * VerbrauchForm.Verbrauchsabgleich_Faktor
        End If

    End Sub

#End Region


End Module
