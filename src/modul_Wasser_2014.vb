' Derives the hot-water plant characteristic values from the selections on Mainform and writes
' them back into Mainform fields, so the module keeps no state of its own. Anlagenkennwerte first
' branches on the generator kind index (0, 1 or 2), then on the selected generator type text and,
' for several types, on a construction year, and assigns six figures: etwg150/500/2500 and
' qtwghe150/500/2500. Each matched branch then calls Teil_4_WW_Erzeuger_Nutzfläche, then a
' distribution routine, then a routine chosen by the storage situation, in that order. A separate
' solar block fills the s-prefixed fields, and a final common block copies the selected kind,
' distribution and storage texts and sets qtwm2.
Partial Module modul_Wasser_2014

    ' ---------------------------------------------------------------------------------------------------------------------------
    ' Anlagenkennwerte 
    ' ---------------------------------------------------------------------------------------------------------------------------

    Public Sub Anlagenkennwerte()


        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        'Trinkwassercharakteristika  
        'Zentraler Wärmeerzeuger  
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        '1 separater Wärmeerzeuger
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 0 Then
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            '1.1 - 1.3 ZENT Konstanttemperaturkessel 
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel" Then

                ' For kind index 0, every type test and the stored generator name come from the
                ' heating generator list ComboBoxHzgErzeugerTyp. ComboBoxWWErzeugerTyp is not read
                ' anywhere in this kind.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen
                ' The construction year picks one of three tiers: 1995 or later, 1986 or earlier,
                ' and the gap from 1987 to 1994 handled by Else. For example, 2001 lands here with
                ' etwg150 = 1.71, while 1990 fails both tests and takes the Else tier with 1.9.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    ' The etwg values fall from the 150 suffix to the 2500 suffix (1.71, 1.46,
                    ' 1.26), and the qtwghe trio is assigned alongside them.
                    Mainform.etwg150 = 1.71 : Mainform.etwg500 = 1.46 : Mainform.etwg2500 = 1.26
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    ' This call stays after the six assignments in each tier. If it were moved
                    ' above them, any of these Mainform fields it reads would still hold values
                    ' from an earlier call.
                    Teil_4_WW_Erzeuger_Nutzfläche()
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    Mainform.etwg150 = 2.05 : Mainform.etwg500 = 1.64 : Mainform.etwg2500 = 1.33
                    Mainform.qtwghe150 = 0.1 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    ' This is the middle tier for 1987 to 1994. NumericUpDown values are Decimal,
                    ' so a year such as 1994 fails the >= 1995 test and, being above 1986, lands
                    ' here.
                    Mainform.etwg150 = 1.9 : Mainform.etwg500 = 1.57 : Mainform.etwg2500 = 1.31
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                ' The distribution choice is an exact text comparison of SelectedItem. Any other
                ' text, including no selection, takes the without-circulation routine, so renaming
                ' the combo box item silently changes the result.
                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                ' Checked selects the inside-location storage routine and unchecked selects the
                ' outside one, so exactly one of the two runs for each central boiler type.
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.4 - 1.6 ZENT Niedertemperaturkessel
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Niedertemperaturkessel" Then

                ' Uses the same sequence as the constant-temperature boiler: name, year tier,
                ' figures, area call, distribution, storage. Only the six figures differ.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    ' The low-temperature figures from 1995 on run from 1.19 down to 1.12, well
                    ' below the constant-temperature boiler's 1.71 to 1.26.
                    Mainform.etwg150 = 1.19 : Mainform.etwg500 = 1.15 : Mainform.etwg2500 = 1.12
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    ' Here the pre-1987 etwg150 of 1.3 is slightly below the 1987–1994 value of
                    ' 1.31, while etwg2500 rises from 1.17 to 1.18.
                    Mainform.etwg150 = 1.3 : Mainform.etwg500 = 1.23 : Mainform.etwg2500 = 1.18
                    Mainform.qtwghe150 = 0.1 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.31 : Mainform.etwg500 = 1.23 : Mainform.etwg2500 = 1.17
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.7 - 1.3  ZENT Brennwertkessel 
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel" Then

                ' The type tests are separate If blocks, not ElseIf. Because each compares against
                ' a different text, at most one of them matches; when none does, the etwg and
                ' qtwghe fields keep whatever they held before.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen 
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.15 : Mainform.etwg500 = 1.12 : Mainform.etwg2500 = 1.09
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                ElseIf Mainform.NumHzgErzeugerJahr.Value <= 1986 Then
                    ' For condensing boilers, the pre-1987 tier and the Else tier assign identical
                    ' figures (1.24, 1.17, 1.13 and 0.1 each), so only the 1995 boundary changes
                    ' the result.
                    Mainform.etwg150 = 1.24 : Mainform.etwg500 = 1.17 : Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.24 : Mainform.etwg500 = 1.17 : Mainform.etwg2500 = 1.13
                    Mainform.qtwghe150 = 0.1 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If


            End If

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.8 - 1.9 ZENT Brennwertkessel, verbessert 
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert" Then

                ' The improved condensing boiler has no year tiers. Its figures apply to any
                ' construction year, and the area call runs unconditionally.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem          ' 'Erzeuger-Bezeichnung zuweisen
                Mainform.etwg150 = 1.13 : Mainform.etwg500 = 1.1 : Mainform.etwg2500 = 1.07
                Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.1 : Mainform.qtwghe2500 = 0.1
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.10 - 1.12 ZENT Wärmepumpe (Außenluft)
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen
                ' Heat pumps use only two tiers. Years before 1995, including those up to 1986,
                ' all take the Else values; for example, 1980 gives 0.37 for all three etwg
                ' values.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 0.34 : Mainform.etwg500 = 0.34 : Mainform.etwg2500 = 0.34
                    ' For the outside-air heat pump, all three qtwghe values are zero in both
                    ' tiers and the three etwg values are equal, so the suffix makes no difference
                    ' for this type.
                    Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                Else
                    Mainform.etwg150 = 0.37 : Mainform.etwg500 = 0.37 : Mainform.etwg2500 = 0.37
                    Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0

                End If
                ' Placed after End If, so it runs once whichever year tier applied.
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.13 - 1.15 ZENT Wärmepumpe (Erdreich)
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 0.27 : Mainform.etwg500 = 0.27 : Mainform.etwg2500 = 0.27
                    ' Unlike the outside-air pump, the ground-source pump carries non-zero qtwghe
                    ' values, with the 2500 suffix set lower (0.2) than the other two (0.3).
                    Mainform.qtwghe150 = 0.3 : Mainform.qtwghe500 = 0.3 : Mainform.qtwghe2500 = 0.2
                Else
                    Mainform.etwg150 = 0.32 : Mainform.etwg500 = 0.32 : Mainform.etwg2500 = 0.32
                    Mainform.qtwghe150 = 0.3 : Mainform.qtwghe500 = 0.3 : Mainform.qtwghe2500 = 0.2
                End If
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.16 - 1.18 ZENT Wärmepumpe (Grundwasser)
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Grundwasser)" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen
                ' For the groundwater pump, etwg drops to 0.23 from 1995 on and is 0.26 before.
                ' The qtwghe trio (0.5, 0.4, 0.4) is the same in both tiers.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 0.23 : Mainform.etwg500 = 0.23 : Mainform.etwg2500 = 0.23
                    Mainform.qtwghe150 = 0.5 : Mainform.qtwghe500 = 0.4 : Mainform.qtwghe2500 = 0.4
                Else
                    Mainform.etwg150 = 0.26 : Mainform.etwg500 = 0.26 : Mainform.etwg2500 = 0.26
                    Mainform.qtwghe150 = 0.5 : Mainform.qtwghe500 = 0.4 : Mainform.qtwghe2500 = 0.4
                End If
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.19 - 1.21 ZENT Elektro-Speicher (Blockspeicher)
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Elektro-Speicher (Blockspeicher)" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem            ' 'Erzeuger-Bezeichnung zuweisen
                ' Electric block storage uses 1.0 for every etwg value and zero for qtwghe,
                ' without any year test.
                Mainform.etwg150 = 1.0 : Mainform.etwg500 = 1.0 : Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.19 - 1.21 ZENT Nah-/Fernwärme
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Nah-/Fernwärme" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem           ' 'Erzeuger-Bezeichnung zuweisen
                ' Nah-/Fernwärme also ignores the year and uses one value per trio: 1.14 for etwg
                ' and 0.4 for qtwghe.
                Mainform.etwg150 = 1.14 : Mainform.etwg500 = 1.14 : Mainform.etwg2500 = 1.14
                Mainform.qtwghe150 = 0.4 : Mainform.qtwghe500 = 0.4 : Mainform.qtwghe2500 = 0.4
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.22 - 1.24 ZENT Gas-Therme (Umlaufwasserheizer)
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem          ' 'Erzeuger-Bezeichnung zuweisen
                ' Both year tiers assign the same figures, 1.32 and 0.2, so NumHzgErzeugerJahr has
                ' no effect on the Gas-Therme result.
                If Mainform.NumHzgErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.32 : Mainform.etwg500 = 1.32 : Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.2 : Mainform.qtwghe2500 = 0.2
                Else
                    Mainform.etwg150 = 1.32 : Mainform.etwg500 = 1.32 : Mainform.etwg2500 = 1.32
                    Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.2 : Mainform.qtwghe2500 = 0.2
                End If
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 1.25 - 1.27 ZENT Gas-Brennwerttherme
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            If Mainform.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Brennwerttherme" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxHzgErzeugerTyp.SelectedItem         ' 'Erzeuger-Bezeichnung zuweisen
                ' Gas-Brennwerttherme has no year test; etwg 1.28 and qtwghe 0.2 hold for all
                ' three suffixes.
                Mainform.etwg150 = 1.28 : Mainform.etwg500 = 1.28 : Mainform.etwg2500 = 1.28
                Mainform.qtwghe150 = 0.2 : Mainform.qtwghe500 = 0.2 : Mainform.qtwghe2500 = 0.2
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

        End If


        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        '2 Kleinspeicher Typ und 
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 


        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 1 Then

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 2.1 - 2.3 zentral Kleinspeicher, elektrisch beheizt      zentraler_Elektrospeicher
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 


            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "gasbefeuerter Zentralspeicher" Then

                ' From kind index 1 on, the type and the stored generator name are read from
                ' ComboBoxWWErzeugerTyp rather than from the heating generator list.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem          ' 'Erzeuger-Bezeichnung zuweisen
                ' The gas-fired central storage uses etwg 1.22 and zero qtwghe, independent of any
                ' year field.
                Mainform.etwg150 = 1.22 : Mainform.etwg500 = 1.22 : Mainform.etwg2500 = 1.22
                Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                ' Instead of the inside/outside storage check, this type always calls
                ' Gasbefeuerter_Speicher, so CheckBoxWWSpeicherAufstellort is not read for it.
                Gasbefeuerter_Speicher()

            End If

            ' Electrically heated central storage follows the boiler pattern, including the
            ' storage-location check, with etwg fixed at 1.0 and qtwghe at zero.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Zentralspeicher" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem          ' 'Erzeuger-Bezeichnung zuweisen
                Mainform.etwg150 = 1.0 : Mainform.etwg500 = 1.0 : Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()

                If Mainform.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation" Then
                    Verteilung_WW_zentral_mit_Zirkulation()
                Else
                    Verteilung_WW_zentral_ohne_Zirkulation()
                End If

                ' This is the only kind-1 type whose storage routine depends on
                ' CheckBoxWWSpeicherAufstellort.
                If Mainform.CheckBoxWWSpeicherAufstellort.Checked Then
                    Zentralspeicher_innerhalb()
                Else
                    Zentralspeicher_ausserhalb()
                End If

            End If

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            ' 2.5 dezentral Kleinspeicher, elektrisch beheizt    elektrischer_Kleinspeicher
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrisch beheizter Kleinspeicher" Then

                ' The decentral electric small storage uses the same 1.0 and zero figures as the
                ' central electric storage, but its distribution and storage routines differ.
                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem
                Mainform.etwg150 = 1.0 : Mainform.etwg500 = 1.0 : Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()

                ' Decentral distribution is used regardless of ComboBoxWWVerteilungTyp. That
                ' selection is only copied into WWVerteilerTyp at the end.
                Verteilung_WW_dezentral()

                ' elektro_Kleinspeicher replaces the storage-location check for this type, so the
                ' checkbox is not consulted.
                elektro_Kleinspeicher()

            End If

        End If

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        ' 3 Durchlauferhitzer   Durchlauferhitzer
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        If Mainform.ComboBoxWWErzeugerArt.SelectedIndex = 2 Then

            ' Assigned before the type test, so WWErzeugerTyp takes the selected text even when it
            ' matches neither instantaneous heater type and no figures are set.
            Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem              ' setze Name des Erzeugers = Typ 'Speicher-Bezeichnung zuweisen 

            ' The electric instantaneous heater has fixed figures with no year test. It is
            ' followed by decentral distribution and Speicher_ohne instead of a storage-location
            ' routine.
            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "elektrischer Durchlauferhitzer" Then

                Mainform.etwg150 = 1.0 : Mainform.etwg500 = 1.0 : Mainform.etwg2500 = 1.0
                Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                Teil_4_WW_Erzeuger_Nutzfläche()

                Verteilung_WW_dezentral()

                Speicher_ohne()

            End If

            If Mainform.ComboBoxWWErzeugerTyp.SelectedItem = "Gas-Durchlauferhitzer" Then

                Mainform.WWErzeugerTyp = Mainform.ComboBoxWWErzeugerTyp.SelectedItem
                ' Gas instantaneous heaters read their own year field, NumWWErzeugerJahr, not the
                ' heating generator's. There are two tiers: for example, 1994 gives 1.19 and 1995
                ' gives 1.16 for all etwg values.
                If Mainform.NumWWErzeugerJahr.Value >= 1995 Then
                    Mainform.etwg150 = 1.16 : Mainform.etwg500 = 1.16 : Mainform.etwg2500 = 1.16
                    Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                    Teil_4_WW_Erzeuger_Nutzfläche()
                Else
                    Mainform.etwg150 = 1.19 : Mainform.etwg500 = 1.19 : Mainform.etwg2500 = 1.19
                    Mainform.qtwghe150 = 0.0 : Mainform.qtwghe500 = 0.0 : Mainform.qtwghe2500 = 0.0
                    Teil_4_WW_Erzeuger_Nutzfläche()
                End If

                ' As for the electric heater, the distribution selection is not consulted, and
                ' Speicher_ohne ends the branch.
                Verteilung_WW_dezentral()

                Speicher_ohne()

            End If

        End If

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        'Warmwasser mit Solaranlage
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

        If Mainform.CheckBoxWWErzeugerSolaranlage.Checked = True Then

            ' The solar block runs after the generator kind branches and independently of them. It
            ' writes only the s-prefixed fields, so it never overwrites the etwg and qtwghe values
            ' set above.
            Mainform.WWErzeugerTyp_s = "mit Solaranlage"
            Mainform.Erzeugerbaujahr_s = "alle"
            ' The solar figures fall with the suffix: setwg is 11.3, 8, 6 and sqtwghe is 0.8, 0.4,
            ' 0.3. Erzeugerbaujahr_s is set to "alle" because no year is tested here.
            Mainform.setwg150 = 11.3 : Mainform.setwg500 = 8 : Mainform.setwg2500 = 6
            Mainform.sqtwghe150 = 0.8 : Mainform.sqtwghe500 = 0.4 : Mainform.sqtwghe2500 = 0.3
            ' Called only when the solar checkbox is set, after the six s-prefixed figures are in
            ' place.
            Teil_4_WW_Erzeuger_Solar_Nutzfläche()

        Else

            ' The label and the year text are replaced too, so output built from WWErzeugerTyp_s
            ' and Erzeugerbaujahr_s matches the unchecked state.
            Mainform.WWErzeugerTyp_s = "ohne Solaranlage"
            Mainform.Erzeugerbaujahr_s = ""
            ' Besides the suffixed values, setwg, setwg1, setwg2 and sqtwghe, sqtwghe1, sqtwghe2
            ' are zeroed as well. The checked branch does not assign these here, so resetting them
            ' keeps values from an earlier solar run from persisting after the box is cleared.
            Mainform.setwg = 0.0 : Mainform.setwg1 = 0.0 : Mainform.setwg2 = 0.0
            Mainform.setwg150 = 0.0 : Mainform.setwg500 = 0.0 : Mainform.setwg2500 = 0.0
            Mainform.sqtwghe = 0.0 : Mainform.sqtwghe1 = 0.0 : Mainform.sqtwghe2 = 0.0
            Mainform.sqtwghe150 = 0.0 : Mainform.sqtwghe500 = 0.0 : Mainform.sqtwghe2500 = 0.0

        End If

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
        'Gemeinsame Aufgaben - abnehmenden Bedarfswerte beschreiben
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

        Mainform.WWErzeugerArt = Mainform.ComboBoxWWErzeugerArt.SelectedItem
        ' This common block runs on every call, even when SelectedIndex matched none of 0, 1 or 2,
        ' copying the distribution selection as it stands.
        Mainform.WWVerteilerTyp = Mainform.ComboBoxWWVerteilungTyp.SelectedItem
        ' WWSpeicherTyp is taken from the free text of TextBoxWWSpeicherungTyp, not from any of
        ' the type branches above.
        Mainform.WWSpeicherTyp = Mainform.TextBoxWWSpeicherungTyp.Text
        ' qtwm2 is set to the fixed value 12.5 on every call, independent of every selection.
        Mainform.qtwm2 = 12.5

    End Sub

End Module
