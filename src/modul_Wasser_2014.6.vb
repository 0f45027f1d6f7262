' Looks up per-area reference values for domestic hot water generation, solar generation and
' distribution at the three reference areas 150, 500 and 2500, then derives the value for the area
' An by linear interpolation between the two neighbouring reference areas. The distribution subs
' first fill the three-point tables in Mainform from the construction year and the insulation
' checkbox, then hand over to the area sub. Each area sub copies one bracket into the "1"/"2"
' fields and sets An1/An2, and only then calls the interpolation helpers, which read that shared
' state. Areas outside 150–2500 are clamped to the nearest end value instead of extrapolated.
Imports System.Math


Partial Module modul_Wasser_2014

#Region "4 Erzeugung"
    ''' <summary>
    ''' Chooses the area bracket for the generation values etwg and qtwghe and writes the results to
    ''' etwg_mod and qtwghe_mod; the three-point tables etwg150/500/2500 and qtwghe150/500/2500 must
    ''' already be filled.
    ''' </summary>
    Public Sub Teil_4_WW_Erzeuger_Nutzfläche_mod()
        ' Above 2500 the 2500 value is taken directly; the 500/2500 bracket fields and An1/An2 are
        ' still set but not interpolated here.
        If An > 2500 Then
            Mainform.etwg_mod = Mainform.etwg2500
            Mainform.etwg1 = Mainform.etwg500
            Mainform.etwg2 = Mainform.etwg2500

            Mainform.qtwghe_mod = Mainform.qtwghe2500
            Mainform.qtwghe1 = Mainform.qtwghe500
            Mainform.qtwghe2 = Mainform.qtwghe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

        ElseIf An < 150 Then

            ' Below 150 the 150 value is used unchanged, so a very small area never yields a value
            ' beyond the table.
            Mainform.etwg_mod = Mainform.etwg150
            Mainform.etwg1 = Mainform.etwg150
            Mainform.etwg2 = Mainform.etwg500

            Mainform.qtwghe_mod = Mainform.qtwghe150
            Mainform.qtwghe1 = Mainform.qtwghe150
            Mainform.qtwghe2 = Mainform.qtwghe500

            Mainform.An1 = 150
            Mainform.An2 = 500

        ElseIf An > 149 And An <= 500 Then
            ' Because An < 150 is tested first, this branch in effect covers 150 to 500 inclusive,
            ' interpolating on the 150/500 bracket.
            Mainform.etwg1 = Mainform.etwg150
            Mainform.etwg2 = Mainform.etwg500

            Mainform.qtwghe1 = Mainform.qtwghe150
            Mainform.qtwghe2 = Mainform.qtwghe500

            Mainform.An1 = 150
            Mainform.An2 = 500

            ' The bracket fields and An1/An2 above must be set before these calls, since the
            ' helpers read only Mainform state and An.
            WW_Erzeugeraufwandzahl_interpolieren_mod()
            Mainform.etwg_mod = Mainform.etwg_mod

            WW_Hilfsenergie_interpolieren_mod()
            Mainform.qtwghe_mod = Mainform.qtwghe_mod
        Else

            ' Remaining case is 500 < An <= 2500, interpolated on the 500/2500 bracket.
            Mainform.etwg1 = Mainform.etwg500
            Mainform.etwg2 = Mainform.etwg2500

            Mainform.qtwghe1 = Mainform.qtwghe500
            Mainform.qtwghe2 = Mainform.qtwghe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

            WW_Erzeugeraufwandzahl_interpolieren_mod()
            Mainform.etwg_mod = Mainform.etwg_mod

            WW_Hilfsenergie_interpolieren_mod()
            Mainform.qtwghe_mod = Mainform.qtwghe_mod
        End If
    End Sub

    ''' <summary>
    ''' Linear interpolation that returns etwg2 at An = An2 and etwg1 at An = An1; An2 - An1 is 350
    ''' or 2000 when called through the area sub, so the division never hits zero on that path.
    ''' </summary>
    Public Sub WW_Erzeugeraufwandzahl_interpolieren_mod()
        Mainform.etwg_mod = Mainform.etwg2 + ((Mainform.etwg1) - Mainform.etwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Public Sub WW_Hilfsenergie_interpolieren_mod()
        Mainform.qtwghe_mod = Mainform.qtwghe2 + ((Mainform.qtwghe1) - Mainform.qtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    ''' <summary>
    ''' Same bracket selection as the generation sub, applied to the solar tables setwg and sqtwghe;
    ''' it overwrites the shared An1/An2, which is harmless because every area sub sets them before
    ''' interpolating.
    ''' </summary>
    Public Sub Teil_4_WW_Erzeuger_Solar_Nutzfläche_mod()
        If An > 2500 Then
            Mainform.setwg_mod = Mainform.setwg2500
            Mainform.setwg1 = Mainform.setwg500
            Mainform.setwg2 = Mainform.setwg2500

            Mainform.sqtwghe_mod = Mainform.sqtwghe2500
            Mainform.sqtwghe1 = Mainform.sqtwghe500
            Mainform.sqtwghe2 = Mainform.sqtwghe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

        ElseIf An < 150 Then
            Mainform.setwg_mod = Mainform.setwg150
            Mainform.setwg1 = Mainform.setwg150
            Mainform.setwg2 = Mainform.setwg500

            Mainform.sqtwghe_mod = Mainform.sqtwghe150
            Mainform.sqtwghe1 = Mainform.sqtwghe150
            Mainform.sqtwghe2 = Mainform.sqtwghe500

            Mainform.An1 = 150
            Mainform.An2 = 500

        ElseIf An > 149 And An <= 500 Then

            ' Effective range 150 to 500 inclusive, as An < 150 was handled before.
            Mainform.setwg1 = Mainform.setwg150
            Mainform.setwg2 = Mainform.setwg500

            Mainform.sqtwghe1 = Mainform.sqtwghe150
            Mainform.sqtwghe2 = Mainform.sqtwghe500

            Mainform.An1 = 150
            Mainform.An2 = 500

            WW_Wärme_Solar_interpolieren_mod()
            Mainform.setwg_mod = Mainform.setwg_mod

            WW_Hilfsenergie_Solar_interpolieren_mod()
            Mainform.sqtwghe_mod = Mainform.sqtwghe_mod
        Else

            Mainform.setwg1 = Mainform.setwg500
            Mainform.setwg2 = Mainform.setwg2500

            Mainform.sqtwghe1 = Mainform.sqtwghe500
            Mainform.sqtwghe2 = Mainform.sqtwghe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

            WW_Wärme_Solar_interpolieren_mod()
            Mainform.setwg_mod = Mainform.setwg_mod

            WW_Hilfsenergie_Solar_interpolieren_mod()
            Mainform.sqtwghe_mod = Mainform.sqtwghe_mod
        End If
    End Sub

    ''' <summary>
    ''' Interpolates the solar value between setwg1 at An1 and setwg2 at An2 with the same
    ''' straight-line formula.
    ''' </summary>
    Public Sub WW_Wärme_Solar_interpolieren_mod()
        Mainform.setwg_mod = Mainform.setwg2 + ((Mainform.setwg1) - Mainform.setwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    ''' <summary>
    ''' Same formula for the solar auxiliary energy table sqtwghe.
    ''' </summary>
    Public Sub WW_Hilfsenergie_Solar_interpolieren_mod()
        Mainform.sqtwghe_mod = Mainform.sqtwghe2 + ((Mainform.sqtwghe1) - Mainform.sqtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub
#End Region

#Region "5 Verteilung"
    ''' <summary>
    ''' Fills the three-point tables for central distribution with circulation from the year in
    ''' NumModWWVerteilungJahr, then interpolates by area; values for 1995 and later are the lowest,
    ''' those for 1978 and earlier the highest.
    ''' </summary>
    Public Sub Verteilung_WW_zentral_mit_Zirkulation_mod()
        ' Tested first, so a year of 1995 or later wins regardless of the insulation checkbox.
        If Mainform.NumModWWVerteilungJahr.Value >= 1995 Then

            Mainform.qtwd150 = 11.6
            Mainform.qtwd500 = 7.6
            Mainform.qtwd2500 = 6.6

            Mainform.qhtwd150 = 1.7
            Mainform.qhtwd500 = 1.9
            Mainform.qhtwd2500 = 2.2

            Mainform.qtwdhe150 = 0.8
            Mainform.qtwdhe500 = 0.3
            Mainform.qtwdhe2500 = 0.1

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked Then

            ' Year 1978 or earlier with the retrofit-insulation box checked: qtwd is lower than
            ' the uninsulated case while qhtwd and qtwdhe stay the same.
            Mainform.qtwd150 = 41.9
            Mainform.qtwd500 = 35.4
            Mainform.qtwd2500 = 33.2

            Mainform.qhtwd150 = 12.4
            Mainform.qhtwd500 = 14.6
            Mainform.qhtwd2500 = 15.9

            Mainform.qtwdhe150 = 1.4
            Mainform.qtwdhe500 = 0.8
            Mainform.qtwdhe2500 = 0.6

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked = False Then

            ' Year 1978 or earlier without retrofit insulation gives the largest qtwd, for example
            ' 68.6 at 150 against 41.9 when insulated.
            Mainform.qtwd150 = 68.6
            Mainform.qtwd500 = 47.4
            Mainform.qtwd2500 = 38.9

            Mainform.qhtwd150 = 12.4
            Mainform.qhtwd500 = 14.6
            Mainform.qhtwd2500 = 15.9

            Mainform.qtwdhe150 = 1.4
            Mainform.qtwdhe500 = 0.8
            Mainform.qtwdhe2500 = 0.6

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        Else

            ' Reached for years strictly between 1978 and 1995; the checkbox has no effect here.
            Mainform.qtwd150 = 27.3
            Mainform.qtwd500 = 22.6
            Mainform.qtwd2500 = 21

            Mainform.qhtwd150 = 8.2
            Mainform.qhtwd500 = 9.3
            Mainform.qhtwd2500 = 9.9

            Mainform.qtwdhe150 = 1.4
            Mainform.qtwdhe500 = 0.8
            Mainform.qtwdhe2500 = 0.6

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        End If
    End Sub

    ''' <summary>
    ''' Same year and checkbox selection for central distribution without circulation, with smaller
    ''' qtwd values.
    ''' </summary>
    Public Sub Verteilung_WW_zentral_ohne_Zirkulation_mod()
        If Mainform.NumModWWVerteilungJahr.Value >= 1995 Then
            Mainform.qtwd150 = 5.4
            Mainform.qtwd500 = 3.4
            Mainform.qtwd2500 = 2.8

            ' qhtwd is equal at all three reference areas, so the interpolated qhtwd_mod is that
            ' constant for any An.
            Mainform.qhtwd150 = 1
            Mainform.qhtwd500 = 1
            Mainform.qhtwd2500 = 1

            ' Auxiliary energy is zero in every year branch here, so qtwdhe_mod always ends at 0.
            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked Then
            Mainform.qtwd150 = 12.6
            Mainform.qtwd500 = 8.8
            Mainform.qtwd2500 = 7.4

            Mainform.qhtwd150 = 3.5
            Mainform.qhtwd500 = 3.5
            Mainform.qhtwd2500 = 3.5

            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        ElseIf Mainform.NumModWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxmWWVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qtwd150 = 17
            Mainform.qtwd500 = 10.4
            Mainform.qtwd2500 = 8.1

            Mainform.qhtwd150 = 3.5
            Mainform.qhtwd500 = 3.5
            Mainform.qhtwd2500 = 3.5

            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()
        Else
            Mainform.qtwd150 = 10.8
            Mainform.qtwd500 = 8.3
            Mainform.qtwd2500 = 7.5

            Mainform.qhtwd150 = 3.7
            Mainform.qhtwd500 = 3.7
            Mainform.qhtwd2500 = 3.7

            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()
        End If
    End Sub

    ''' <summary>
    ''' Decentral distribution distinguishes only 1995 and later from earlier years; the checkbox is
    ''' not read.
    ''' </summary>
    Public Sub Verteilung_WW_dezentral_mod()
        If Mainform.NumModWWVerteilungJahr.Value >= 1995 Then

            ' All three reference areas hold the same value, so interpolation returns it
            ' unchanged, e.g. qtwd_mod = 1.5 for any An.
            Mainform.qtwd150 = 1.5
            Mainform.qtwd500 = 1.5
            Mainform.qtwd2500 = 1.5

            Mainform.qhtwd150 = 0.7
            Mainform.qhtwd500 = 0.7
            Mainform.qhtwd2500 = 0.7

            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        Else
            Mainform.qtwd150 = 3.8
            Mainform.qtwd500 = 3.8
            Mainform.qtwd2500 = 3.8

            Mainform.qhtwd150 = 2
            Mainform.qhtwd500 = 2
            Mainform.qhtwd2500 = 2

            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0

            Teil_4_WW_Verteilung_Nutzfläche_mod()

        End If
    End Sub

    ''' <summary>
    ''' Area bracket selection for the three distribution quantities qtwd, qhtwd and qtwdhe,
    ''' mirroring the generation sub; it relies on a Verteilung_* sub having filled the tables
    ''' first.
    ''' </summary>
    Public Sub Teil_4_WW_Verteilung_Nutzfläche_mod()
        If An > 2500 Then
            Mainform.qtwd_mod = Mainform.qtwd2500
            Mainform.qtwd1 = Mainform.qtwd500
            Mainform.qtwd2 = Mainform.qtwd2500

            Mainform.qhtwd_mod = Mainform.qhtwd2500
            Mainform.qhtwd1 = Mainform.qhtwd500
            Mainform.qhtwd2 = Mainform.qhtwd2500

            Mainform.qtwdhe_mod = Mainform.qtwdhe2500
            Mainform.qtwdhe1 = Mainform.qtwdhe500
            Mainform.qtwdhe2 = Mainform.qtwdhe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

        ElseIf An < 150 Then
            Mainform.qtwd_mod = Mainform.qtwd150
            Mainform.qtwd1 = Mainform.qtwd150
            Mainform.qtwd2 = Mainform.qtwd500

            Mainform.qhtwd_mod = Mainform.qhtwd150
            Mainform.qhtwd1 = Mainform.qhtwd150
            Mainform.qhtwd2 = Mainform.qhtwd500

            Mainform.qtwdhe_mod = Mainform.qtwdhe150
            Mainform.qtwdhe1 = Mainform.qtwdhe150
            Mainform.qtwdhe2 = Mainform.qtwdhe500

            Mainform.An1 = 150
            Mainform.An2 = 500

        ElseIf An > 149 And An <= 500 Then
            ' Covers 150 to 500 inclusive because An < 150 was tested before.
            Mainform.qtwd1 = Mainform.qtwd150
            Mainform.qtwd2 = Mainform.qtwd500

            Mainform.qhtwd1 = Mainform.qhtwd150
            Mainform.qhtwd2 = Mainform.qhtwd500

            Mainform.qtwdhe1 = Mainform.qtwdhe150
            Mainform.qtwdhe2 = Mainform.qtwdhe500

            Mainform.An1 = 150
            Mainform.An2 = 500

            ' Each helper writes its own _mod field, so the three calls are independent of one
            ' another but must follow the bracket assignments above.
            WW_Verteilung_interpolieren_mod()
            Mainform.qtwd_mod = Mainform.qtwd_mod
            WW_Verteilung_Gutschrift_interpolieren_mod()
            Mainform.qhtwd_mod = Mainform.qhtwd_mod
            WW_Verteilung_Hilfsenergie_interpolieren_mod()
            Mainform.qtwdhe_mod = Mainform.qtwdhe_mod
        Else

            ' Case 500 < An <= 2500.
            Mainform.qtwd1 = Mainform.qtwd500
            Mainform.qtwd2 = Mainform.qtwd2500

            Mainform.qhtwd1 = Mainform.qhtwd500
            Mainform.qhtwd2 = Mainform.qhtwd2500

            Mainform.qtwdhe1 = Mainform.qtwdhe500
            Mainform.qtwdhe2 = Mainform.qtwdhe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

            WW_Verteilung_interpolieren_mod()
            Mainform.qtwd_mod = Mainform.qtwd_mod

            WW_Verteilung_Gutschrift_interpolieren_mod()
            Mainform.qhtwd_mod = Mainform.qhtwd_mod

            WW_Verteilung_Hilfsenergie_interpolieren_mod()
            Mainform.qtwdhe_mod = Mainform.qtwdhe_mod
        End If
    End Sub

    ''' <summary>
    ''' Worked example with circulation, year 1995 or later, An = 1000: bracket 500/2500, qtwd_mod =
    ''' 6.6 + (7.6 - 6.6) / 2000 * (2500 - 1000) = 6.6 + 0.75 = 7.35.
    ''' </summary>
    Public Sub WW_Verteilung_interpolieren_mod()
        Mainform.qtwd_mod = Mainform.qtwd2 + ((Mainform.qtwd1) - Mainform.qtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    ''' <summary>
    ''' Same straight-line formula for qhtwd; for An = 300 with the 1995 circulation table it gives
    ''' 1.9 + (1.7 - 1.9) / 350 * 200 ≈ 1.79.
    ''' </summary>
    Public Sub WW_Verteilung_Gutschrift_interpolieren_mod()
        Mainform.qhtwd_mod = Mainform.qhtwd2 + ((Mainform.qhtwd1) - Mainform.qhtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    ''' <summary>
    ''' Same formula for qtwdhe; with all-zero tables the result is 0.
    ''' </summary>
    Public Sub WW_Verteilung_Hilfsenergie_interpolieren_mod()
        Mainform.qtwdhe_mod = Mainform.qtwdhe2 + ((Mainform.qtwdhe1) - Mainform.qtwdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

#End Region

End Module
