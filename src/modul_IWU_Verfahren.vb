''' <summary>
''' Estimates a building's envelope component areas (roof, top-floor ceiling, outer wall, windows,
''' floor slab, cellar ceiling, cellar wall) and writes them into numeric fields on Mainform. When
''' the IWU checkbox is ticked, IWU derives a base footprint from the heated living area, storey
''' count and roof and cellar settings, then scales it with factors chosen from the trackbars and
''' the dormer checkbox. Otherwise it keeps the user's own values. Either way it resets the fields
''' that do not apply to the chosen roof or cellar type to "1,00". Each call also rewrites the two
''' public status strings, so they describe the most recent run.
''' </summary>
Module modul_IWU_Verfahren
    ''' <summary>
    ''' Both strings are set on every call in either branch, so code reading them afterwards sees
    ''' the mode and dormer state of the last IWU run.
    ''' </summary>
    Public Gaubenstatus As String
    Public Flächenstatus As String

    Sub IWU()

        ' Ticked means the fields are overwritten with estimates, unticked means only the
        ' inapplicable fields are reset.
        If Mainform.CheckBoxBauteilflächeIwu.Checked = True Then

            'Flächen werden nach einem statistischen Schätzverfahren bestimmt

            Flächenstatus = "Bauteilflächen aus statistischen Schätzverfahren (IWU)"

            'Anzahl der Wohneinheiten je Gebäude

            Dim AnzahlWohneinheiten As Integer

            ' The unit count is added to the scaled footprint in the wall formula, so more units
            ' mean more wall per storey: 50, 30 or 10 units for positions 0, 1 and anything
            ' higher.
            If Mainform.TrackBarGebäudeTyp.Value = 0 Then
                AnzahlWohneinheiten = 50
            ElseIf Mainform.TrackBarGebäudeTyp.Value = 1 Then
                AnzahlWohneinheiten = 30
            Else
                AnzahlWohneinheiten = 10
            End If

            'Gebäudegrundriss-Faktor

            Dim Gebäudegrundriss As Double

            ' Position 0 gives 0.66, any other position gives 0.8; this factor multiplies the
            ' footprint in the per-storey wall formula.
            If Mainform.TrackBarGebäudeGrundriss.Value = 0 Then
                Gebäudegrundriss = 0.66
            Else
                Gebäudegrundriss = 0.8
            End If

            'Dachgeometrie-Faktor (mit Dacherker = 1,5)

            Dim DachgeometrieWohnraum As Double

            'Dachgauben-Faktor

            Dim Dachgauben As Double

            'Kellerteilbeheizung

            Dim KellerteilbeheizungWohnraum As Double
            Dim KellerteilbeheizungNichtbeheizt As Double

            'Dachteilbeheizung

            Dim DachteilbeheizungWohnraum As Double
            Dim DachteilbeheizungNichtbeheizt As Double

            ' Roof position 0 puts 1.33 × footprint into the flat roof, 1 puts it into the
            ' top-floor ceiling, and 3 counts a full heated attic (1.5 × footprint plus 0.75
            ' storey of living area).
            If Mainform.TrackBarGebäudeDach.Value = 0 Then
                DachgeometrieWohnraum = 0
                DachteilbeheizungWohnraum = 1.33
                DachteilbeheizungNichtbeheizt = 0
            ElseIf Mainform.TrackBarGebäudeDach.Value = 1 Then
                DachgeometrieWohnraum = 0
                DachteilbeheizungWohnraum = 0
                DachteilbeheizungNichtbeheizt = 1.33
            ElseIf Mainform.TrackBarGebäudeDach.Value = 2 Then
                ' Position 2 splits the roof by the heated percentage. At 40 % this gives geometry
                ' 0.4, heated roof 0.6 and unheated ceiling 1.33 − 0.532 = 0.798.
                DachgeometrieWohnraum = Mainform.NumericUpDownDachTeilbeheizung.Value / 100
                DachteilbeheizungWohnraum = 1.5 * Mainform.NumericUpDownDachTeilbeheizung.Value / 100
                DachteilbeheizungNichtbeheizt = 1.33 - 1.33 * Mainform.NumericUpDownDachTeilbeheizung.Value / 100
            Else
                DachgeometrieWohnraum = 1
                DachteilbeheizungWohnraum = 1.5
                DachteilbeheizungNichtbeheizt = 0
            End If

            ' Positions 0 and 1 use identical factors and differ only in which output field
            ' receives the area. Every position keeps the 1.33 ground factor; only the heated
            ' share varies (0, the percentage, or 1).
            If Mainform.TrackBarGebäudeKeller.Value = 0 Then
                KellerteilbeheizungWohnraum = 0
                KellerteilbeheizungNichtbeheizt = 1.33
            ElseIf Mainform.TrackBarGebäudeKeller.Value = 1 Then
                KellerteilbeheizungWohnraum = 0
                KellerteilbeheizungNichtbeheizt = 1.33
            ElseIf Mainform.TrackBarGebäudeKeller.Value = 2 Then
                KellerteilbeheizungWohnraum = Mainform.NumericUpDownKellerTeilbeheizung.Value / 100
                KellerteilbeheizungNichtbeheizt = 1.33
            Else
                KellerteilbeheizungWohnraum = 1
                KellerteilbeheizungNichtbeheizt = 1.33
            End If

            'Unterscheidung ob Gauben vorhanden sind oder nicht

            If Mainform.CheckBoxGebäudeGauben.Checked = True Then

                'Falls das Gebäude Dachgauben besitzt

                Dachgauben = 1.3
                Gaubenstatus = "mit Dachgauben"

            Else

                'Falls das Gebäude keine Dachgauben besitzt

                Dachgauben = 1
                Gaubenstatus = "ohne Dachgauben"

            End If

            'Ausgewählte Raumhöhe in Meter

            'Für die Standard-Raumhöhe von 2,5 Meter sind die Berechnungsfaktoren des IWU fest integriert.
            'Für Raumhöhen zwischen 2,3 bis 2,7 Meter nach DIN 1946 wird ebenfalls eine Raumhöhe von 2,5 Meter 
            'angenommen. Andere Nutzerdefinierte Raumhöhen werden als Abweichung interpretiert und die Formeln
            'des IWU entsprechend angepasst.

            Dim Raumhöhe As Double

            ' Heights from 2.3 to 2.7 m inclusive are snapped to 2.5, so the later ratio Raumhöhe
            ' / 2.5 is exactly 1. A height of 3.0 m is kept and enlarges wall areas by 1.2.
            If Mainform.NumGrunddatenRaumhöhe.Value >= 2.3 And Mainform.NumGrunddatenRaumhöhe.Value <= 2.7 Then
                Raumhöhe = 2.5
            Else
                Raumhöhe = Mainform.NumGrunddatenRaumhöhe.Value
            End If

            'Energiebezugsfläche AEB = ABP + AKG + AEG + AKG + AOG und Grundfläche Dachgeschoss (Dachgauben, Dacheinschnitte oder Dacherker)
            'Die Wohnfläche WF = AEB - AUG (eventuell unbeheizte Dachgeschossflächen) - AKB (Kellergeschossflächen außerhalb der thermischen Hülle)

            'Fester Parameter: Der Korrekturfaktor hinsichtlich des Flächenanteils der nicht der beheizten Wohnfläche zugeordnet werden kann

            Dim KFlächenkorrektur As Double = 0.2


            'Gehalt der Bezugsfläche (Korrekturfaktor)

            Dim Flächengehalt As Double

            ' The number of footprints contained in the living area: heated cellar share plus
            ' storeys plus 0.75 of a heated attic. For example, no heated cellar, 3 storeys and a
            ' fully heated attic give 0 + 3 + 0.75 = 3.75.
            Flächengehalt = KellerteilbeheizungWohnraum + Mainform.NumGrunddatenGeschosse.Value + 0.75 * DachgeometrieWohnraum

            'Gebäudegrundfläche

            Dim Grundfläche As Double

            ' With 500 m² living area and a content of 3.75, the footprint is 500 / 3.75 ≈ 133.33
            ' m².
            Grundfläche = Mainform.NumGrunddatenWohnfläche.Value / Flächengehalt

            'Bauteilflächen Tabulatorausgabe

            Dim Bodenplattenfläche As Double
            Dim Obergeschossdeckenfläche As Double
            Dim Dachgeschossfläche As Double
            Dim Außenwandfläche As Double
            Dim Fensterfläche As Double

            'Bodenplattenfläche

            Bodenplattenfläche = KellerteilbeheizungNichtbeheizt * Grundfläche

            'Gesamte Dachgeschossfläche

            Dachgeschossfläche = Dachgauben * DachteilbeheizungWohnraum * Grundfläche

            'Obergeschossdeckenfläche

            Obergeschossdeckenfläche = DachteilbeheizungNichtbeheizt * Grundfläche

            'Kellerwandfläche

            Dim Kellerwandfläche As Double

            ' Wall area of one storey. With type position 2 (10 units), floor-plan factor 0.8 and
            ' a 2.5 m height, a 133.33 m² footprint gives 0.8 × 133.33 + 10 ≈ 116.67 m².
            Kellerwandfläche = Raumhöhe * ((Gebäudegrundriss * Grundfläche) + AnzahlWohneinheiten) / 2.5

            'Fensterfläche

            Fensterfläche = KFlächenkorrektur * Mainform.NumGrunddatenWohnfläche.Value

            'Beheizte Kellerwandfläche

            Dim KellerwandflächeBeheizt As Double

            ' Half of the heated cellar share of one storey's wall. The outer wall then takes the
            ' area content times the storey wall, minus this and minus the windows: 3.75 × 116.67
            ' − 0 − 100 = 337.5 m².
            KellerwandflächeBeheizt = 0.5 * KellerteilbeheizungWohnraum * Kellerwandfläche

            'Außenwandfläche

            Außenwandfläche = Flächengehalt * Kellerwandfläche - KellerwandflächeBeheizt - Fensterfläche

            'Unbeheizte Dachgeschossflächen

            Dim UnbeheizteDachgeschossfläche As Double

            UnbeheizteDachgeschossfläche = 4 * Grundfläche * Raumhöhe / 2.5

            'Unbeheizte Außenwandfläche

            Dim Fensterfläche_Korrektur_als_Energieeinsparverordnung_2007 As Double = Mainform.NumGrunddatenWohnfläche.Value * 2.5

            'Rundung

            Dachgeschossfläche = Math.Round(Dachgeschossfläche, 1)
            ' Values are rounded to one decimal and later formatted with two, so the second
            ' decimal shown is always 0.
            Obergeschossdeckenfläche = Math.Round(Obergeschossdeckenfläche, 1)
            Außenwandfläche = Math.Round(Außenwandfläche, 1)
            Fensterfläche = Math.Round(Fensterfläche, 1)
            KellerwandflächeBeheizt = Math.Round(KellerwandflächeBeheizt, 1)

            'Ausgabe

            If Mainform.TrackBarGebäudeDach.Value = 0 Then
                ' Fields that do not apply to the chosen roof type receive the placeholder "1,00"
                ' rather than zero. Position 2 fills both the pitched roof and the top-floor
                ' ceiling with their partial shares.
                Mainform.NumFDFläche.Value = Dachgeschossfläche.ToString("F2")
                Mainform.NumSDFläche.Value = "1,00"
                Mainform.NumOGDFläche.Value = "1,00"
            ElseIf Mainform.TrackBarGebäudeDach.Value = 1 Then
                Mainform.NumFDFläche.Value = "1,00"
                Mainform.NumSDFläche.Value = "1,00"
                Mainform.NumOGDFläche.Value = Obergeschossdeckenfläche.ToString("F2")
            ElseIf Mainform.TrackBarGebäudeDach.Value = 2 Then
                Mainform.NumFDFläche.Value = "1,00"
                Mainform.NumSDFläche.Value = Dachgeschossfläche.ToString("F2")
                Mainform.NumOGDFläche.Value = Obergeschossdeckenfläche.ToString("F2")
            Else
                Mainform.NumFDFläche.Value = "1,00"
                Mainform.NumSDFläche.Value = Dachgeschossfläche.ToString("F2")
                Mainform.NumOGDFläche.Value = "1,00"
            End If

            ' The outer wall is written for every roof and cellar combination; only roof and
            ' cellar fields switch.
            Mainform.NumAWFläche.Value = Außenwandfläche.ToString("F2")

            ' The 1.33 × footprint ground area goes to the floor slab for position 0 and to the
            ' cellar ceiling for position 1. Positions 2 and 3 also fill the heated cellar wall.
            If Mainform.TrackBarGebäudeKeller.Value = 0 Then
                Mainform.NumBPFläche.Value = Math.Round(Bodenplattenfläche, 1).ToString("F2")
                Mainform.NumKDFläche.Value = "1,00"
                Mainform.NumKWFläche.Value = "1,00"
            ElseIf Mainform.TrackBarGebäudeKeller.Value = 1 Then
                Mainform.NumBPFläche.Value = "1,00"
                Mainform.NumKDFläche.Value = Math.Round(Bodenplattenfläche, 1).ToString("F2")
                Mainform.NumKWFläche.Value = "1,00"
            ElseIf Mainform.TrackBarGebäudeKeller.Value = 2 Then
                ' The ground area is split by the heated cellar share. At 40 % with 177.33 m² of
                ' ground area, this gives 70.9 m² of slab and 106.4 m² of cellar ceiling.
                Mainform.NumBPFläche.Value = Math.Round(Bodenplattenfläche * KellerteilbeheizungWohnraum, 1).ToString("F2")
                Mainform.NumKDFläche.Value = Math.Round(Bodenplattenfläche * (1 - KellerteilbeheizungWohnraum), 1).ToString("F2")
                Mainform.NumKWFläche.Value = KellerwandflächeBeheizt.ToString("F2")
            Else
                Mainform.NumBPFläche.Value = Math.Round(Bodenplattenfläche, 1).ToString("F2")
                Mainform.NumKDFläche.Value = "1,00"
                Mainform.NumKWFläche.Value = KellerwandflächeBeheizt.ToString("F2")
            End If

            ' The window area is 0.2 × living area in every case, independent of roof and cellar
            ' settings.
            Mainform.NumFEFläche.Value = (Fensterfläche).ToString("F2")

        Else

            'Flächen werden nach üblichen Angaben zu Bauteilflächen bestimmt

            Flächenstatus = "Bauteilflächen aus eigenen Angaben"

            'Unterscheidung ob Gauben vorhanden sind oder nicht

            If Mainform.CheckBoxGebäudeGauben.Checked = True Then

                'Falls das Gebäude Dachgauben besitzt

                Gaubenstatus = "mit Dachgauben"

            Else

                'Falls das Gebäude keine Dachgauben besitzt

                Gaubenstatus = "ohne Dachgauben"

            End If

            'Ausgabe

            If Mainform.TrackBarGebäudeDach.Value = 0 Then
                ' These self-assignments leave the user's entry unchanged. Only the "1,00"
                ' assignments alter anything, clearing fields that the current roof or cellar
                ' choice does not use.
                Mainform.NumFDFläche.Value = Mainform.NumFDFläche.Value
                Mainform.NumSDFläche.Value = "1,00"
                Mainform.NumOGDFläche.Value = "1,00"
            ElseIf Mainform.TrackBarGebäudeDach.Value = 1 Then
                Mainform.NumFDFläche.Value = "1,00"
                Mainform.NumSDFläche.Value = "1,00"
                Mainform.NumOGDFläche.Value = Mainform.NumOGDFläche.Value
            ElseIf Mainform.TrackBarGebäudeDach.Value = 2 Then
                Mainform.NumFDFläche.Value = "1,00"
                Mainform.NumSDFläche.Value = Mainform.NumSDFläche.Value
                Mainform.NumOGDFläche.Value = Mainform.NumOGDFläche.Value
            Else
                Mainform.NumFDFläche.Value = "1,00"
                Mainform.NumSDFläche.Value = Mainform.NumSDFläche.Value
                Mainform.NumOGDFläche.Value = "1,00"
            End If

            Mainform.NumAWFläche.Value = Mainform.NumAWFläche.Value

            ' This follows the same cellar split as the estimate branch, but keeps the entered
            ' areas instead of computing them.
            If Mainform.TrackBarGebäudeKeller.Value = 0 Then
                Mainform.NumBPFläche.Value = Mainform.NumBPFläche.Value
                Mainform.NumKDFläche.Value = "1,00"
                Mainform.NumKWFläche.Value = "1,00"
            ElseIf Mainform.TrackBarGebäudeKeller.Value = 1 Then
                Mainform.NumBPFläche.Value = "1,00"
                Mainform.NumKDFläche.Value = Mainform.NumKDFläche.Value
                Mainform.NumKWFläche.Value = "1,00"
            ElseIf Mainform.TrackBarGebäudeKeller.Value = 2 Then
                Mainform.NumBPFläche.Value = Mainform.NumBPFläche.Value
                Mainform.NumKDFläche.Value = Mainform.NumKDFläche.Value
                Mainform.NumKWFläche.Value = Mainform.NumKWFläche.Value
            Else
                Mainform.NumBPFläche.Value = Mainform.NumBPFläche.Value
                Mainform.NumKDFläche.Value = "1,00"
                Mainform.NumKWFläche.Value = Mainform.NumKWFläche.Value
            End If

            ' The window field is never reset in this branch, so it always keeps the user's value.
            Mainform.NumFEFläche.Value = Mainform.NumFEFläche.Value

        End If

    End Sub
End Module
