Module modul_Wasser_2014
#Region "Gebäudeklima_nach Energiebilanz"
    ''' <summary>
    ''' Needs etwg150/500/2500 and qtwghe150/500/2500 to be filled beforehand. It leaves the result
    ''' for An in Mainform.etwg and Mainform.qtwghe.
    ''' </summary>
    Sub Teil_4_WW_Erzeuger_Nutzfläche()

        'Vorbereiten für Verteilung für Gebäudenutzfläche
        If An > 2500 Then
            '=WW Erzeuger Gebäudenutzfläche > 2500 qm
            Mainform.etwg = Mainform.etwg2500
            Mainform.etwg1 = Mainform.etwg500
            Mainform.etwg2 = Mainform.etwg2500
            Mainform.qtwghe = Mainform.qtwghe2500
            Mainform.qtwghe1 = Mainform.qtwghe500
            Mainform.qtwghe2 = Mainform.qtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf An < 150 Then
            '=WW Erzeuger Gebäudenutzfläche < 150 qm
            Mainform.etwg = Mainform.etwg150
            ' Below 150 the 150 column is held constant in the same way. The bracket fields are
            ' set to 150–500 but are not used here.
            Mainform.etwg1 = Mainform.etwg150
            Mainform.etwg2 = Mainform.etwg500
            Mainform.qtwghe = Mainform.qtwghe150
            Mainform.qtwghe1 = Mainform.qtwghe150
            Mainform.qtwghe2 = Mainform.qtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf An <= 500 Then
            '=WW Erzeuger Gebäudenutzfläche < 500 qm
            Mainform.etwg1 = Mainform.etwg150
            Mainform.etwg2 = Mainform.etwg500
            Mainform.qtwghe1 = Mainform.qtwghe150
            Mainform.qtwghe2 = Mainform.qtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            ' Must run after the four bracket fields and An1/An2 are set, because it reads only
            ' those. Example with An = 300 in the 150–500 bracket: etwg = etwg500 + (etwg150 −
            ' etwg500) × 200/350. That is 4/7 of the way from the 500 value back toward the 150
            ' value.
            WW_Erzeugeraufwandzahl_interpolieren()
            Mainform.etwg = Mainform.etwg
            WW_Hilfsenergie_interpolieren()
            Mainform.qtwghe = Mainform.qtwghe
        Else
            '=WW Erzeuger Gebäudenutzfläche < 2500 qm
            Mainform.etwg1 = Mainform.etwg500
            Mainform.etwg2 = Mainform.etwg2500
            Mainform.qtwghe1 = Mainform.qtwghe500
            Mainform.qtwghe2 = Mainform.qtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            ' This branch covers 500 < An <= 2500. At An = 2500 the formula returns etwg2500
            ' exactly, so there is no jump at the border with the > 2500 branch. At An = 500 the
            ' branch above already returns etwg500, so that border is continuous too.
            WW_Erzeugeraufwandzahl_interpolieren()
            Mainform.etwg = Mainform.etwg
            WW_Hilfsenergie_interpolieren()
            Mainform.qtwghe = Mainform.qtwghe

        End If

    End Sub
    ''' <summary>
    ''' Linear interpolation between (An1, etwg1) and (An2, etwg2). It gives etwg1 at An = An1 and
    ''' etwg2 at An = An2. The divisor An2 − An1 is 350 or 2000 when the callers in this module have
    ''' set it, so it never reaches zero there.
    ''' </summary>
    Sub WW_Erzeugeraufwandzahl_interpolieren()
        '============================= interpolieren
        Mainform.etwg = Mainform.etwg2 + (Mainform.etwg1 - Mainform.etwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub
    ''' <summary>
    ''' Same straight-line formula as the generator value, applied to qtwghe1/qtwghe2. It relies on
    ''' the same An1/An2 set by the caller.
    ''' </summary>
    Sub WW_Hilfsenergie_interpolieren()
        '============================= interpolieren
        Mainform.qtwghe = Mainform.qtwghe2 + (Mainform.qtwghe1 - Mainform.qtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub
    ''' <summary>
    ''' Mirrors Teil_4_WW_Erzeuger_Nutzfläche for the s-prefixed solar fields, with the same
    ''' thresholds and brackets. It writes the same Mainform.An1/An2, so it overwrites whatever
    ''' bracket an earlier sub left there.
    ''' </summary>
    Sub Teil_4_WW_Erzeuger_Solar_Nutzfläche()

        'Vorbereiten für Verteilung für Gebäudenutzfläche
        If An > 2500 Then
            '=WW Erzeuger Gebäudenutzfläche > 2500 qm
            Mainform.setwg = Mainform.setwg2500
            Mainform.setwg1 = Mainform.setwg500
            Mainform.setwg2 = Mainform.setwg2500
            Mainform.sqtwghe = Mainform.sqtwghe2500
            Mainform.sqtwghe1 = Mainform.sqtwghe500
            Mainform.sqtwghe2 = Mainform.sqtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf An < 150 Then
            '=WW Erzeuger Gebäudenutzfläche < 150 qm
            Mainform.setwg = Mainform.setwg150
            Mainform.setwg1 = Mainform.setwg150
            Mainform.setwg2 = Mainform.setwg500
            Mainform.sqtwghe = Mainform.sqtwghe150
            Mainform.sqtwghe1 = Mainform.sqtwghe150
            Mainform.sqtwghe2 = Mainform.sqtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf An <= 500 Then
            '=WW Erzeuger Gebäudenutzfläche < 500 qm
            Mainform.setwg1 = Mainform.setwg150
            Mainform.setwg2 = Mainform.setwg500
            Mainform.sqtwghe1 = Mainform.sqtwghe150
            Mainform.sqtwghe2 = Mainform.sqtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            ' Called only after setwg1/2, sqtwghe1/2 and An1/An2 are assigned for this bracket.
            WW_Wärme_Solar_interpolieren()
            Mainform.setwg = Mainform.setwg
            WW_Hilfsenergie_Solar_interpolieren()
            Mainform.sqtwghe = Mainform.sqtwghe
        Else
            '=WW Erzeuger Gebäudenutzfläche < 2500 qm
            Mainform.setwg1 = Mainform.setwg500
            Mainform.setwg2 = Mainform.setwg2500
            Mainform.sqtwghe1 = Mainform.sqtwghe500
            Mainform.sqtwghe2 = Mainform.sqtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            WW_Wärme_Solar_interpolieren()
            Mainform.setwg = Mainform.setwg
            WW_Hilfsenergie_Solar_interpolieren()
            Mainform.sqtwghe = Mainform.sqtwghe

        End If

    End Sub
    ''' <summary>
    ''' Interpolates setwg along the line through (An1, setwg1) and (An2, setwg2).
    ''' </summary>
    Sub WW_Wärme_Solar_interpolieren()
        '============================= interpolieren
        Mainform.setwg = Mainform.setwg2 + (Mainform.setwg1 - Mainform.setwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub
    ''' <summary>
    ''' Interpolates sqtwghe with the same formula and bracket as setwg.
    ''' </summary>
    Sub WW_Hilfsenergie_Solar_interpolieren()
        '============================= interpolieren
        Mainform.sqtwghe = Mainform.sqtwghe2 + (Mainform.sqtwghe1 - Mainform.sqtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub

    ''' <summary>
    ''' Chooses one of four value columns (B–E) by the year in NumWWVerteilungJahr and by the
    ''' insulation checkbox. It writes the 150/500/2500 values of qtwd, qhtwd and qtwdhe, then
    ''' resolves them for An through Teil_4_WW_Verteilung_Nutzfläche.
    ''' </summary>
    Sub Verteilung_WW_zentral_mit_Zirkulation()

        'Bestimmung der Standardverlustvorhaltemaße nach Baujahr und zentraler Warmwasserversorgung
        If Mainform.NumWWVerteilungJahr.Value >= 1995 Then
            'Spalte B im Datenblatt
            Mainform.qtwd150 = 11.6
            ' The year >= 1995 test comes first, so the checkbox is ignored for these years.
            Mainform.qtwd500 = 7.6
            Mainform.qtwd2500 = 6.6
            Mainform.qhtwd150 = 1.7
            Mainform.qhtwd500 = 1.9
            Mainform.qhtwd2500 = 2.2
            Mainform.qtwdhe150 = 0.8
            Mainform.qtwdhe500 = 0.3
            Mainform.qtwdhe2500 = 0.1
            ' Example with An = 300: qtwd = 7.6 + (11.6 − 7.6)/350 × 200 ≈ 9.886. qhtwd = 1.9 +
            ' (1.7 − 1.9)/350 × 200 ≈ 1.786.
            Teil_4_WW_Verteilung_Nutzfläche()
        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = True Then

            'Spalte C im Datenblatt
            Mainform.qtwd150 = 41.9
            ' Years up to 1978 are split by the checkbox into columns C and D. The qhtwd and
            ' qtwdhe values are identical in both, so only qtwd differs.
            Mainform.qtwd500 = 35.4
            Mainform.qtwd2500 = 33.2
            Mainform.qhtwd150 = 12.4
            Mainform.qhtwd500 = 14.6
            Mainform.qhtwd2500 = 15.9
            Mainform.qtwdhe150 = 1.4
            Mainform.qtwdhe500 = 0.8
            Mainform.qtwdhe2500 = 0.6
            Teil_4_WW_Verteilung_Nutzfläche()
        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = False Then

            'Spalte D im Datenblatt
            Mainform.qtwd150 = 68.6
            Mainform.qtwd500 = 47.4
            Mainform.qtwd2500 = 38.9
            Mainform.qhtwd150 = 12.4
            Mainform.qhtwd500 = 14.6
            Mainform.qhtwd2500 = 15.9
            Mainform.qtwdhe150 = 1.4
            Mainform.qtwdhe500 = 0.8
            Mainform.qtwdhe2500 = 0.6
            Teil_4_WW_Verteilung_Nutzfläche()
        Else
            'Spalte E im Datenblatt
            Mainform.qtwd150 = 27.3
            ' Reached for any year above 1978 and below 1995, whatever the checkbox says.
            Mainform.qtwd500 = 22.6
            Mainform.qtwd2500 = 21.0
            Mainform.qhtwd150 = 8.2
            Mainform.qhtwd500 = 9.3
            Mainform.qhtwd2500 = 9.9
            Mainform.qtwdhe150 = 1.4
            Mainform.qtwdhe500 = 0.8
            Mainform.qtwdhe2500 = 0.6
            Teil_4_WW_Verteilung_Nutzfläche()
        End If
    End Sub
    ''' <summary>
    ''' Same year and checkbox selection as the variant with circulation, using columns F–I.
    ''' </summary>
    Sub Verteilung_WW_zentral_ohne_Zirkulation()

        'Bestimmung der Standardverlustvorhaltemaße nach Baujahr und zentraler Warmwasserversorgung
        If Mainform.NumWWVerteilungJahr.Value >= 1995 Then
            'Spalte F im Datenblatt
            Mainform.qtwd150 = 5.4
            Mainform.qtwd500 = 3.4
            Mainform.qtwd2500 = 2.8
            Mainform.qhtwd150 = 1.0
            Mainform.qhtwd500 = 1.0
            Mainform.qhtwd2500 = 1.0
            ' qtwdhe is 0 in every column of this sub, so the interpolated qtwdhe comes out 0 for
            ' any An.
            Mainform.qtwdhe150 = 0.0
            Mainform.qtwdhe500 = 0.0
            Mainform.qtwdhe2500 = 0.0
            Teil_4_WW_Verteilung_Nutzfläche()

        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = True Then
            'Spalte G im Datenblatt
            Mainform.qtwd150 = 12.6
            ' In columns G, H and i, qhtwd is the same at all three points, so its interpolated
            ' value is constant in An.
            Mainform.qtwd500 = 8.8
            Mainform.qtwd2500 = 7.4
            Mainform.qhtwd150 = 3.5
            Mainform.qhtwd500 = 3.5
            Mainform.qhtwd2500 = 3.5
            Mainform.qtwdhe150 = 0.0
            Mainform.qtwdhe500 = 0.0
            Mainform.qtwdhe2500 = 0.0
            Teil_4_WW_Verteilung_Nutzfläche()
        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = False Then
            'Spalte H im Datenblatt
            Mainform.qtwd150 = 17.0
            Mainform.qtwd500 = 10.4
            Mainform.qtwd2500 = 8.1
            Mainform.qhtwd150 = 3.5
            Mainform.qhtwd500 = 3.5
            Mainform.qhtwd2500 = 3.5
            Mainform.qtwdhe150 = 0.0
            Mainform.qtwdhe500 = 0.0
            Mainform.qtwdhe2500 = 0.0
            Teil_4_WW_Verteilung_Nutzfläche()
        Else
            'Spalte i im Datenblatt
            Mainform.qtwd150 = 10.8
            Mainform.qtwd500 = 8.3
            Mainform.qtwd2500 = 7.5
            Mainform.qhtwd150 = 3.7
            Mainform.qhtwd500 = 3.7
            Mainform.qhtwd2500 = 3.7
            Mainform.qtwdhe150 = 0.0
            Mainform.qtwdhe500 = 0.0
            Mainform.qtwdhe2500 = 0.0
            Teil_4_WW_Verteilung_Nutzfläche()

        End If
    End Sub
    ''' <summary>
    ''' Only two columns here: J for years from 1995 on, and K for all earlier years, with no
    ''' checkbox test.
    ''' </summary>
    Sub Verteilung_WW_dezentral()

        'Bestimmung der Standardverlustvorhaltemaße nach Baujahr und dezentraler Warmwasserversorgung
        If Mainform.NumWWVerteilungJahr.Value >= 1995 Then
            'Spalte J im Datenblatt
            Mainform.qtwd150 = 1.5
            ' Every quantity has equal values at 150, 500 and 2500. Interpolation therefore
            ' returns that constant whatever An is.
            Mainform.qtwd500 = 1.5
            Mainform.qtwd2500 = 1.5
            Mainform.qhtwd150 = 0.7
            Mainform.qhtwd500 = 0.7
            Mainform.qhtwd2500 = 0.7
            Mainform.qtwdhe150 = 0.0
            Mainform.qtwdhe500 = 0.0
            Mainform.qtwdhe2500 = 0.0
            Teil_4_WW_Verteilung_Nutzfläche()

        Else
            'Spalte K im Datenblatt
            Mainform.qtwd150 = 3.8
            Mainform.qtwd500 = 3.8
            Mainform.qtwd2500 = 3.8
            Mainform.qhtwd150 = 2.0
            Mainform.qhtwd500 = 2.0
            Mainform.qhtwd2500 = 2.0
            Mainform.qtwdhe150 = 0.0
            Mainform.qtwdhe500 = 0.0
            Mainform.qtwdhe2500 = 0.0
            Teil_4_WW_Verteilung_Nutzfläche()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same bracket scheme as the generator subs to three quantities at once. It
    ''' expects the table sub that called it to have filled all nine column fields.
    ''' </summary>
    Sub Teil_4_WW_Verteilung_Nutzfläche()
        'Vorbereiten für Verteilung für Gebäudenutzfläche

        If An > 2500 Then
            '=WW Verteilung Gebäudenutzfläche > 2500 qm
            Mainform.qtwd = Mainform.qtwd2500
            Mainform.qtwd1 = Mainform.qtwd500
            Mainform.qtwd2 = Mainform.qtwd2500
            Mainform.qhtwd = Mainform.qhtwd2500
            Mainform.qhtwd1 = Mainform.qhtwd500
            Mainform.qhtwd2 = Mainform.qhtwd2500
            Mainform.qtwdhe = Mainform.qtwdhe2500
            Mainform.qtwdhe1 = Mainform.qtwdhe500
            Mainform.qtwdhe2 = Mainform.qtwdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf An < 150 Then
            '=WW Verteilung Gebäudenutzfläche < 150 qm
            Mainform.qtwd = Mainform.qtwd150
            Mainform.qtwd1 = Mainform.qtwd150
            Mainform.qtwd2 = Mainform.qtwd500
            Mainform.qhtwd = Mainform.qhtwd150
            Mainform.qhtwd1 = Mainform.qhtwd150
            Mainform.qhtwd2 = Mainform.qhtwd500
            Mainform.qtwdhe = Mainform.qtwdhe150
            Mainform.qtwdhe1 = Mainform.qtwdhe150
            Mainform.qtwdhe2 = Mainform.qtwdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf An <= 500 Then
            '=WW Verteilung Gebäudenutzfläche < 500 qm
            Mainform.qtwd1 = Mainform.qtwd150
            Mainform.qtwd2 = Mainform.qtwd500
            Mainform.qhtwd1 = Mainform.qhtwd150
            Mainform.qhtwd2 = Mainform.qhtwd500
            Mainform.qtwdhe1 = Mainform.qtwdhe150
            Mainform.qtwdhe2 = Mainform.qtwdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            WW_Verteilung_interpolieren()
            Mainform.qtwd = Mainform.qtwd
            WW_Verteilung_Gutschrift_interpolieren()
            Mainform.qhtwd = Mainform.qhtwd
            WW_Verteilung_Hilfsenergie_interpolieren()
            Mainform.qtwdhe = Mainform.qtwdhe

        Else
            '=WW Verteilung Gebäudenutzfläche < 2500 qm
            Mainform.qtwd1 = Mainform.qtwd500
            Mainform.qtwd2 = Mainform.qtwd2500
            Mainform.qhtwd1 = Mainform.qhtwd500
            Mainform.qhtwd2 = Mainform.qhtwd2500
            Mainform.qtwdhe1 = Mainform.qtwdhe500
            Mainform.qtwdhe2 = Mainform.qtwdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            ' Example with column B and An = 1000: qtwd = 6.6 + (7.6 − 6.6)/2000 × 1500 = 7.35.
            ' qtwdhe = 0.1 + (0.3 − 0.1)/2000 × 1500 = 0.25.
            WW_Verteilung_interpolieren()
            Mainform.qtwd = Mainform.qtwd
            WW_Verteilung_Gutschrift_interpolieren()
            Mainform.qhtwd = Mainform.qhtwd
            WW_Verteilung_Hilfsenergie_interpolieren()
            Mainform.qtwdhe = Mainform.qtwdhe

        End If

    End Sub
    ''' <summary>
    ''' Linear interpolation of qtwd between the two bracket endpoints set by the caller.
    ''' </summary>
    Sub WW_Verteilung_interpolieren()

        '============================= interpolieren
        Mainform.qtwd = Mainform.qtwd2 + (Mainform.qtwd1 - Mainform.qtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub
    ''' <summary>
    ''' Same formula applied to qhtwd1/qhtwd2.
    ''' </summary>
    Sub WW_Verteilung_Gutschrift_interpolieren()

        '============================= interpolieren
        Mainform.qhtwd = Mainform.qhtwd2 + (Mainform.qhtwd1 - Mainform.qhtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub
    ''' <summary>
    ''' Same formula applied to qtwdhe1/qtwdhe2.
    ''' </summary>
    Sub WW_Verteilung_Hilfsenergie_interpolieren()

        '============================= interpolieren
        Mainform.qtwdhe = Mainform.qtwdhe2 + (Mainform.qtwdhe1 - Mainform.qtwdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        '============================= interpolieren
    End Sub

    ''' <summary>
    ''' Loads a single fixed column (U) for qtws, qhtws and qtwshe, with no year or checkbox input.
    ''' qhtws is 0 at every point.
    ''' </summary>
    Sub Zentralspeicher_ausserhalb()

        'Standardverlustvorhaltemaße nach Baujahr und WC-Speicheraufstellung
        'Spalte U im Datenblatt
        Mainform.qtws150 = 5.1
        Mainform.qtws500 = 1.8
        Mainform.qtws2500 = 0.5
        Mainform.qhtws150 = 0.0
        Mainform.qhtws500 = 0.0
        Mainform.qhtws2500 = 0.0
        Mainform.qtwshe150 = 0.2
        Mainform.qtwshe500 = 0.2
        Mainform.qtwshe2500 = 0.3
        ' Called after all nine storage column fields are assigned, because it works on those
        ' values.
        Teil_5_WW_Speicher_Nutzfläche()
    End Sub
#End Region

End Module
