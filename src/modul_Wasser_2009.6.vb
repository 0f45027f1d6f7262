' Turns tabulated hot-water values, given at the reference areas 150, 500 and 2500, into values
' for the area An, for generation, solar and distribution. Each Verteilung routine first fills
' three reference tables (distribution loss, heating credit, pump energy) from
' NumModWWVerteilungJahr and, for central systems, from CheckBoxmWWVerteilungNachtragGedämmt, then
' hands over to the area selector. Each selector picks the pair of reference points around An and
' writes bounds and end values into shared Mainform fields. It then either copies the nearest
' table value or calls an interpolation routine. The interpolation routines read those shared
' fields, so they give a correct result only after a selector has set them for the same An.
Partial Module modul_Wasser_2009


#Region "Erzeuger"

    ''' <summary>
    ''' Picks the Erzeugeraufwandzahl and Hilfsenergie for An from the etwg/qtwghe tables at 150,
    ''' 500 and 2500, which must already be filled on Mainform. Areas above 2500 take the 2500
    ''' values and areas below 150 take the 150 values, with no extrapolation. An1/An2 and the end
    ''' points are still set in those cases, so later interpolation calls see consistent bounds.
    ''' </summary>
    Public Sub Teil_4_WW_Erzeuger_Nutzfläche_mod()
        'Erzeugeraufwandzahl
        If An > 2500 Then
            ' Above 2500 the table end value is used as is, while etwg1/etwg2 and An1/An2 describe
            ' the 500–2500 segment.
            Mainform.etwg_mod = Mainform.etwg2500 : Mainform.etwg1 = Mainform.etwg500 : Mainform.etwg2 = Mainform.etwg2500

            'Hilfsenergie
            Mainform.qtwghe_mod = Mainform.qtwghe2500 : Mainform.qtwghe1 = Mainform.qtwghe500 : Mainform.qtwghe2 = Mainform.qtwghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500

        ElseIf An < 150 Then
            ' Below 150 the 150 value is taken directly, so An = 100 gives the same result as An =
            ' 150.
            Mainform.etwg_mod = Mainform.etwg150 : Mainform.etwg1 = Mainform.etwg150 : Mainform.etwg2 = Mainform.etwg500

            'Hilfsenergie
            Mainform.qtwghe_mod = Mainform.qtwghe150 : Mainform.qtwghe1 = Mainform.qtwghe150 : Mainform.qtwghe2 = Mainform.qtwghe500
            Mainform.An1 = 150 : Mainform.An2 = 500

        ElseIf An <= 500 Then
            ' An = 150 lands here and interpolates to exactly the 150 value, because An2 - An
            ' equals An2 - An1, so there is no jump where the segments meet.
            Mainform.etwg1 = Mainform.etwg150 : Mainform.etwg2 = Mainform.etwg500

            'Hilfsenergie
            Mainform.qtwghe1 = Mainform.qtwghe150 : Mainform.qtwghe2 = Mainform.qtwghe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            ' Writes etwg_mod from the etwg1, etwg2, An1 and An2 just set above.
            WW_Erzeugeraufwandzahl_interpolieren_mod()

            Mainform.etwg_mod = Mainform.etwg_mod

            WW_Hilfsenergie_interpolieren_mod()

            Mainform.qtwghe_mod = Mainform.qtwghe_mod

        Else
            ' Covers 500 < An <= 2500; An = 2500 gives exactly etwg2500 because An2 - An is zero.
            Mainform.etwg1 = Mainform.etwg500 : Mainform.etwg2 = Mainform.etwg2500

            'Hilfsenergie
            Mainform.qtwghe1 = Mainform.qtwghe500 : Mainform.qtwghe2 = Mainform.qtwghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            WW_Erzeugeraufwandzahl_interpolieren_mod()

            Mainform.etwg_mod = Mainform.etwg_mod

            WW_Hilfsenergie_interpolieren_mod()

            Mainform.qtwghe_mod = Mainform.qtwghe_mod

        End If

    End Sub

    ''' <summary>
    ''' Linear interpolation from the upper point: result = etwg2 + (etwg1 - etwg2) / (An2 - An1) *
    ''' (An2 - An). Example: etwg1 = 1.4 at 150, etwg2 = 1.2 at 500 and An = 300 give 1.2 + 0.2 /
    ''' 350 * 200 ≈ 1.314. The denominator is nonzero because the selector sets An1/An2 to 150/500
    ''' or 500/2500 before calling.
    ''' </summary>
    Public Sub WW_Erzeugeraufwandzahl_interpolieren_mod()
        Mainform.etwg_mod = Mainform.etwg2 + ((Mainform.etwg1 - Mainform.etwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

    ''' <summary>
    ''' Same formula applied to the auxiliary energy values qtwghe1/qtwghe2, using the bounds
    ''' already set by the selector.
    ''' </summary>
    Public Sub WW_Hilfsenergie_interpolieren_mod()
        Mainform.qtwghe_mod = Mainform.qtwghe2 + ((Mainform.qtwghe1 - Mainform.qtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

#End Region

#Region "Solaranlage"


#Region "Koll-WW-region"


    ''' <summary>
    ''' Same area selection as for the generator, here for the solar figures setwg and sqtwghe. An1
    ''' and An2 are shared with the other selectors and are overwritten on each call.
    ''' </summary>
    Public Sub Teil_4_WW_Erzeuger_Solar_Nutzfläche_mod()
        'Wärme
        If An > 2500 Then
            Mainform.setwg_mod = Mainform.setwg2500 : Mainform.setwg1 = Mainform.setwg500 : Mainform.setwg2 = Mainform.setwg2500

            'Aufwand
            Mainform.sqtwghe_mod = Mainform.sqtwghe2500 : Mainform.sqtwghe1 = Mainform.sqtwghe500 : Mainform.sqtwghe2 = Mainform.sqtwghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500

        ElseIf An < 150 Then
            Mainform.setwg_mod = Mainform.setwg150 : Mainform.setwg1 = Mainform.setwg150 : Mainform.setwg2 = Mainform.setwg500

            'Aufwand
            Mainform.sqtwghe_mod = Mainform.sqtwghe150 : Mainform.sqtwghe1 = Mainform.sqtwghe150 : Mainform.sqtwghe2 = Mainform.sqtwghe500
            Mainform.An1 = 150 : Mainform.An2 = 500

        ElseIf An <= 500 Then
            Mainform.setwg1 = Mainform.setwg150 : Mainform.setwg2 = Mainform.setwg500

            'Aufwand
            Mainform.sqtwghe1 = Mainform.sqtwghe150 : Mainform.sqtwghe2 = Mainform.sqtwghe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            WW_Wärme_Solar_interpolieren_mod()

            Mainform.setwg_mod = Mainform.setwg_mod

            WW_Hilfsenergie_Solar_interpolieren_mod()

            Mainform.sqtwghe_mod = Mainform.sqtwghe_mod

        Else
            Mainform.setwg1 = Mainform.setwg500 : Mainform.setwg2 = Mainform.setwg2500

            'Aufwand
            Mainform.sqtwghe1 = Mainform.sqtwghe500 : Mainform.sqtwghe2 = Mainform.sqtwghe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            WW_Wärme_Solar_interpolieren_mod()

            Mainform.setwg_mod = Mainform.setwg_mod

            WW_Hilfsenergie_Solar_interpolieren_mod()

            Mainform.sqtwghe_mod = Mainform.sqtwghe_mod

        End If

    End Sub

#End Region

#End Region

#Region "Interpolationen WWerzeugung Solar kalt"

    ''' <summary>
    ''' Interpolates setwg_mod between setwg1 at An1 and setwg2 at An2, as in the generator routine.
    ''' For example, An = 1500 on the 500–2500 segment gives setwg2 + (setwg1 - setwg2) * 1000 /
    ''' 2000, the midpoint of the two table values.
    ''' </summary>
    Public Sub WW_Wärme_Solar_interpolieren_mod()
        Mainform.setwg_mod = Mainform.setwg2 + ((Mainform.setwg1 - Mainform.setwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

    ''' <summary>
    ''' Same interpolation for sqtwghe_mod, using the bounds already set by the selector.
    ''' </summary>
    Public Sub WW_Hilfsenergie_Solar_interpolieren_mod()
        Mainform.sqtwghe_mod = Mainform.sqtwghe2 + ((Mainform.sqtwghe1 - Mainform.sqtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

#End Region

#Region "Verteilung 3.3-3.6"

#Region "zentrale Speicherbereitung mit Zirkulation"

    ''' <summary>
    ''' Fills the reference tables for central storage with circulation from NumModWWVerteilungJahr
    ''' and, for values up to 1978, from CheckBoxmWWVerteilungNachtragGedämmt, then derives the area
    ''' values.
    ''' </summary>
    Public Sub Verteilung_WW_zentral_mit_Zirkulation_mod()

        ' The checks run from the newest case down: 1995 and above first, then 1978 and below
        ' split by the check box. Anything above 1978 and below 1995 falls to the Else branch,
        ' where the check box is ignored. For example, 1985 with the box checked still uses
        ' 27.3/22.6/21.0.
        If Mainform.NumModWWVerteilungJahr.Value >= 1995 Then

            'Verteilungsverluste
            Mainform.qtwd150 = 11.6 : Mainform.qtwd500 = 7.6 : Mainform.qtwd2500 = 6.6

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 1.7 : Mainform.qhtwd500 = 1.9 : Mainform.qhtwd2500 = 2.2

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0.8 : Mainform.qtwdhe500 = 0.3 : Mainform.qtwdhe2500 = 0.1

            ' Every branch ends with the area step, so the _mod values match the tables just
            ' written.
            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked = True Then
            'Verteilungsverluste
            Mainform.qtwd150 = 41.9 : Mainform.qtwd500 = 35.4 : Mainform.qtwd2500 = 33.2

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 12.4 : Mainform.qhtwd500 = 14.6 : Mainform.qhtwd2500 = 15.9

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 1.4 : Mainform.qtwdhe500 = 0.8 : Mainform.qtwdhe2500 = 0.6

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked = False Then
            'Verteilungsverluste
            Mainform.qtwd150 = 68.6 : Mainform.qtwd500 = 47.4 : Mainform.qtwd2500 = 38.9

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 12.4 : Mainform.qhtwd500 = 14.6 : Mainform.qhtwd2500 = 15.9

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 1.4 : Mainform.qtwdhe500 = 0.8 : Mainform.qtwdhe2500 = 0.6

            Teil_4_WW_Verteilung_Nutzfläche_mod()
        Else
            'Verteilungsverluste
            Mainform.qtwd150 = 27.3 : Mainform.qtwd500 = 22.6 : Mainform.qtwd2500 = 21.0

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 8.2 : Mainform.qhtwd500 = 9.3 : Mainform.qhtwd2500 = 9.9

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 1.4 : Mainform.qtwdhe500 = 0.8 : Mainform.qtwdhe2500 = 0.6

            Teil_4_WW_Verteilung_Nutzfläche_mod()
        End If
    End Sub

#End Region

#Region "zentrale Speicherbereitung ohne Zirkulation"

    ''' <summary>
    ''' Uses the same year and check-box split as the circulation case, with lower losses. Pump
    ''' energy is zero in every branch, so qtwdhe_mod always comes out 0.
    ''' </summary>
    Public Sub Verteilung_WW_zentral_ohne_Zirkulation_mod()

        If Mainform.NumModWWVerteilungJahr.Value >= 1995 Then

            'Verteilungsverluste
            Mainform.qtwd150 = 5.4 : Mainform.qtwd500 = 3.4 : Mainform.qtwd2500 = 2.8

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 1 : Mainform.qhtwd500 = 1 : Mainform.qhtwd2500 = 1

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0 : Mainform.qtwdhe500 = 0 : Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked = True Then

            'Verteilungsverluste
            Mainform.qtwd150 = 12.6 : Mainform.qtwd500 = 8.8 : Mainform.qtwd2500 = 7.4

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 3.5 : Mainform.qhtwd500 = 3.5 : Mainform.qhtwd2500 = 3.5

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0 : Mainform.qtwdhe500 = 0 : Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked = False Then

            'Verteilungsverluste
            Mainform.qtwd150 = 17.0 : Mainform.qtwd500 = 10.4 : Mainform.qtwd2500 = 8.1

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 3.5 : Mainform.qhtwd500 = 3.5 : Mainform.qhtwd2500 = 3.5

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0 : Mainform.qtwdhe500 = 0 : Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        Else
            'Verteilungsverluste
            Mainform.qtwd150 = 10.8 : Mainform.qtwd500 = 8.3 : Mainform.qtwd2500 = 7.5

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 3.7 : Mainform.qhtwd500 = 3.7 : Mainform.qhtwd2500 = 3.7

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0 : Mainform.qtwdhe500 = 0 : Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        End If

    End Sub

#End Region

#Region "dezentrale Speichertbereitung"

    ''' <summary>
    ''' Only 1995 and above is told apart from everything lower, and the check box is not read. All
    ''' three reference areas share one value, so the area step returns that value for any An.
    ''' </summary>
    Public Sub Verteilung_WW_dezentral_mod()

        If Mainform.NumModWWVerteilungJahr.Value >= 1995 Then
            'Verteilungsverluste
            Mainform.qtwd150 = 1.5 : Mainform.qtwd500 = 1.5 : Mainform.qtwd2500 = 1.5

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 0.7 : Mainform.qhtwd500 = 0.7 : Mainform.qhtwd2500 = 0.7

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0 : Mainform.qtwdhe500 = 0 : Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        Else
            'Verteilungsverluste
            Mainform.qtwd150 = 3.8 : Mainform.qtwd500 = 3.8 : Mainform.qtwd2500 = 3.8

            'Gutschriften zur Heizwärmegrundlage (Anteil an Heizwärmbedarf aufgrund "mittlere Wandstärken)
            Mainform.qhtwd150 = 2 : Mainform.qhtwd500 = 2 : Mainform.qhtwd2500 = 2

            'Nutzwärme zum Antrieb der Pumpe 
            Mainform.qtwdhe150 = 0 : Mainform.qtwdhe500 = 0 : Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        End If

    End Sub

#End Region

#Region "Teil_4_WW_Verteilung_3_3_3_6"
    ''' <summary>
    ''' Applies the area selection to the three distribution quantities at once: qtwd, qhtwd and
    ''' qtwdhe. It reads the 150/500/2500 fields, so one of the Verteilung routines must fill them
    ''' first.
    ''' </summary>
    Public Sub Teil_4_WW_Verteilung_Nutzfläche_mod()
        If An > 2500 Then
            ' Above 2500 all three quantities take the 2500 values without extrapolation.
            Mainform.qtwd_mod = Mainform.qtwd2500 : Mainform.qtwd1 = Mainform.qtwd500 : Mainform.qtwd2 = Mainform.qtwd2500
            Mainform.qhtwd_mod = Mainform.qhtwd2500 : Mainform.qhtwd1 = Mainform.qhtwd500 : Mainform.qhtwd2 = Mainform.qhtwd2500
            Mainform.qtwdhe_mod = Mainform.qtwdhe2500 : Mainform.qtwdhe1 = Mainform.qtwdhe500 : Mainform.qtwdhe2 = Mainform.qtwdhe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500

        ElseIf An < 150 Then 'falls die Nutzfläche kleiner als 150 qm beträgt.
            ' Below 150 all three quantities take the 150 values.
            Mainform.qtwd_mod = Mainform.qtwd150 : Mainform.qtwd1 = Mainform.qtwd150 : Mainform.qtwd2 = Mainform.qtwd500
            Mainform.qhtwd_mod = Mainform.qhtwd150 : Mainform.qhtwd1 = Mainform.qhtwd150 : Mainform.qhtwd2 = Mainform.qhtwd500
            Mainform.qtwdhe_mod = Mainform.qtwdhe150 : Mainform.qtwdhe1 = Mainform.qtwdhe150 : Mainform.qtwdhe2 = Mainform.qtwdhe500
            Mainform.An1 = 150 : Mainform.An2 = 500

        ElseIf An <= 500 Then
            Mainform.qtwd1 = Mainform.qtwd150 : Mainform.qtwd2 = Mainform.qtwd500
            Mainform.qhtwd1 = Mainform.qhtwd150 : Mainform.qhtwd2 = Mainform.qhtwd500
            Mainform.qtwdhe1 = Mainform.qtwdhe150 : Mainform.qtwdhe2 = Mainform.qtwdhe500
            Mainform.An1 = 150 : Mainform.An2 = 500
            ' The three interpolations share An1 = 150 and An2 = 500 set above. For example, with
            ' circulation from 1995 and An = 325, qtwd = 7.6 + 4.0 / 350 * 175 = 9.6.
            WW_Verteilung_interpolieren_mod()
            Mainform.qtwd_mod = Mainform.qtwd_mod
            WW_Verteilung_Gutschrift_interpolieren_mod()
            Mainform.qhtwd_mod = Mainform.qhtwd_mod
            WW_Verteilung_Hilfsenergie_interpolieren_mod()
            Mainform.qtwdhe_mod = Mainform.qtwdhe_mod

        Else
            Mainform.qtwd1 = Mainform.qtwd500 : Mainform.qtwd2 = Mainform.qtwd2500
            Mainform.qhtwd1 = Mainform.qhtwd500 : Mainform.qhtwd2 = Mainform.qhtwd2500
            Mainform.qtwdhe1 = Mainform.qtwdhe500 : Mainform.qtwdhe2 = Mainform.qtwdhe2500
            Mainform.An1 = 500 : Mainform.An2 = 2500
            ' Same three interpolations on the 500–2500 segment. For example, with circulation
            ' from 1995 and An = 1000, qtwd = 6.6 + 1.0 / 2000 * 1500 = 7.35.
            WW_Verteilung_interpolieren_mod()
            Mainform.qtwd_mod = Mainform.qtwd_mod
            WW_Verteilung_Gutschrift_interpolieren_mod()
            Mainform.qhtwd_mod = Mainform.qhtwd_mod
            WW_Verteilung_Hilfsenergie_interpolieren_mod()
            Mainform.qtwdhe_mod = Mainform.qtwdhe_mod

        End If
    End Sub

    ''' <summary>
    ''' Interpolates the distribution loss; like the other interpolation routines, it depends on
    ''' An1, An2 and the end points set by the selector for the current An.
    ''' </summary>
    Public Sub WW_Verteilung_interpolieren_mod()
        Mainform.qtwd_mod = Mainform.qtwd2 + ((Mainform.qtwd1 - Mainform.qtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

    ''' <summary>
    ''' Same interpolation for the heating credit qhtwd_mod.
    ''' </summary>
    Public Sub WW_Verteilung_Gutschrift_interpolieren_mod()
        Mainform.qhtwd_mod = Mainform.qhtwd2 + ((Mainform.qhtwd1 - Mainform.qhtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

    ''' <summary>
    ''' Same interpolation for the pump energy; with all-zero tables it yields 0.
    ''' </summary>
    Public Sub WW_Verteilung_Hilfsenergie_interpolieren_mod()
        Mainform.qtwdhe_mod = Mainform.qtwdhe2 + ((Mainform.qtwdhe1 - Mainform.qtwdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An))
    End Sub

#End Region

#End Region

End Module
