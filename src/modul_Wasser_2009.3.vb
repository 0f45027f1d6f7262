''' <summary>
''' Derives hot-water generation, solar, distribution and storage values from tables given at three
''' reference points of An (150, 500 and 2500), reading and writing fields on Mainform. Each table
''' routine first stores the three reference values. A ..._Nutzfläche routine then picks the
''' bracket. Below 150 or above 2500 it takes the end value unchanged. Otherwise it sets An1/An2 and
''' the bracket values ...1/...2 and calls a linear interpolation routine, which reads those shared
''' fields and so is correct only after the bracket is set.
''' </summary>
Module modul_Wasser_2009

    ''' <summary>
    ''' Reads etwg150/500/2500 and qtwghe150/500/2500 but never sets them, so they must be filled
    ''' before the call. An of exactly 150 enters the interpolating branch and yields the 150 value.
    ''' An of exactly 2500 enters the final branch and yields the 2500 value.
    ''' </summary>
    Sub Teil_4_WW_Erzeuger_Nutzfläche()

        'Nutzfläche
        If An > 2500 Then
            ' Above 2500 the result is held at the 2500 table value rather than extrapolated. The
            ' bracket fields are still filled with the 500–2500 pair.
            Mainform.etwg = Mainform.etwg2500
            Mainform.etwg1 = Mainform.etwg500
            Mainform.etwg2 = Mainform.etwg2500
            Mainform.qtwghe = Mainform.qtwghe2500
            Mainform.qtwghe1 = Mainform.qtwghe500
            Mainform.qtwghe2 = Mainform.qtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf An < 150 Then
            ' Below 150 the result is held at the 150 table value, again with the nearest bracket
            ' recorded.
            Mainform.etwg = Mainform.etwg150
            Mainform.etwg1 = Mainform.etwg150
            Mainform.etwg2 = Mainform.etwg500
            Mainform.qtwghe = Mainform.qtwghe150
            Mainform.qtwghe1 = Mainform.qtwghe150
            Mainform.qtwghe2 = Mainform.qtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf An <= 500 Then
            Mainform.etwg1 = Mainform.etwg150
            Mainform.etwg2 = Mainform.etwg500
            Mainform.qtwghe1 = Mainform.qtwghe150
            Mainform.qtwghe2 = Mainform.qtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            ' Interpolation must come after the bracket assignments, since it reads etwg1, etwg2,
            ' An1 and An2 from Mainform.
            WW_Erzeugeraufwandzahl_interpolieren()
            Mainform.etwg = Mainform.etwg
            WW_Hilfsenergie_interpolieren()
            Mainform.qtwghe = Mainform.qtwghe
        Else
            Mainform.etwg1 = Mainform.etwg500
            Mainform.etwg2 = Mainform.etwg2500
            Mainform.qtwghe1 = Mainform.qtwghe500
            Mainform.qtwghe2 = Mainform.qtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            WW_Erzeugeraufwandzahl_interpolieren()
            Mainform.etwg = Mainform.etwg
            WW_Hilfsenergie_interpolieren()
            Mainform.qtwghe = Mainform.qtwghe
        End If

    End Sub
    Sub WW_Erzeugeraufwandzahl_interpolieren()

        ' Straight line through (An1, etwg1) and (An2, etwg2). At An = An2 the second term is
        ' zero, giving etwg2. At An = An1 it equals etwg1 - etwg2, giving etwg1. From the area
        ' routine An2 - An1 is 350 or 2000, so the divisor is not zero there.
        Mainform.etwg = Mainform.etwg2 + (Mainform.etwg1 - Mainform.etwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    Sub WW_Hilfsenergie_interpolieren()

        ' Same line formula as the generator value, applied to qtwghe1/qtwghe2 over the An1/An2
        ' bracket set by the caller.
        Mainform.qtwghe = Mainform.qtwghe2 + (Mainform.qtwghe1 - Mainform.qtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    ''' <summary>
    ''' Mirrors the generator routine for setwg and sqtwghe, with the same thresholds and end-value
    ''' clamping. It overwrites the same shared An1/An2 fields.
    ''' </summary>
    Sub Teil_4_WW_Erzeuger_Solar_Nutzfläche()

        'Nutzfläche
        If An > 2500 Then
            Mainform.setwg = Mainform.setwg2500
            Mainform.setwg1 = Mainform.setwg500
            Mainform.setwg2 = Mainform.setwg2500
            Mainform.sqtwghe = Mainform.sqtwghe2500
            Mainform.sqtwghe1 = Mainform.sqtwghe500
            Mainform.sqtwghe2 = Mainform.sqtwghe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf An < 150 Then
            Mainform.setwg = Mainform.setwg150
            Mainform.setwg1 = Mainform.setwg150
            Mainform.setwg2 = Mainform.setwg500
            Mainform.sqtwghe = Mainform.sqtwghe150
            Mainform.sqtwghe1 = Mainform.sqtwghe150
            Mainform.sqtwghe2 = Mainform.sqtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf An <= 500 Then
            Mainform.setwg1 = Mainform.setwg150
            Mainform.setwg2 = Mainform.setwg500
            Mainform.sqtwghe1 = Mainform.sqtwghe150
            Mainform.sqtwghe2 = Mainform.sqtwghe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            WW_Wärme_Solar_interpolieren()
            Mainform.setwg = Mainform.setwg
            WW_Hilfsenergie_Solar_interpolieren()
            Mainform.sqtwghe = Mainform.sqtwghe
        Else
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
    Sub WW_Wärme_Solar_interpolieren()

        ' Example: An = 300 with An1 = 150 and An2 = 500 uses (500 - 300) / 350 ≈ 0.571 of the gap
        ' setwg1 - setwg2, added to setwg2.
        Mainform.setwg = Mainform.setwg2 + (Mainform.setwg1 - Mainform.setwg2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    Sub WW_Hilfsenergie_Solar_interpolieren()

        Mainform.sqtwghe = Mainform.sqtwghe2 + (Mainform.sqtwghe1 - Mainform.sqtwghe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    ''' <summary>
    ''' Chooses one of four distribution tables by year: 1995 or later, up to 1978 with the checkbox
    ''' ticked, up to 1978 without it, and 1979 to 1994 through the final branch. Example for 1995
    ''' or later and An = 300: qtwd1 = 11.6, qtwd2 = 7.6, An1 = 150, An2 = 500. That gives qtwd =
    ''' 7.6 + 4.0 / 350 * 200 ≈ 9.89.
    ''' </summary>
    Sub Verteilung_WW_zentral_mit_Zirkulation()

        If Mainform.NumWWVerteilungJahr.Value >= 1995 Then
            Mainform.qtwd150 = 11.6
            Mainform.qtwd500 = 7.6
            Mainform.qtwd2500 = 6.6
            Mainform.qhtwd150 = 1.7
            Mainform.qhtwd500 = 1.9
            Mainform.qhtwd2500 = 2.2
            Mainform.qtwdhe150 = 0.8
            Mainform.qtwdhe500 = 0.3
            Mainform.qtwdhe2500 = 0.1
            Teil_4_WW_Verteilung_Nutzfläche()
        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qtwd150 = 41.9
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
            Mainform.qtwd150 = 27.3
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
    ''' Uses the same year split as the circulating case. Every auxiliary-energy entry is zero, so
    ''' qtwdhe ends at 0 for any An.
    ''' </summary>
    Sub Verteilung_WW_zentral_ohne_Zirkulation()

        If Mainform.NumWWVerteilungJahr.Value >= 1995 Then
            Mainform.qtwd150 = 5.4
            Mainform.qtwd500 = 3.4
            Mainform.qtwd2500 = 2.8
            ' The credit values are equal at all three points, so qhtwd comes out as 1 whatever An
            ' is.
            Mainform.qhtwd150 = 1
            Mainform.qhtwd500 = 1
            Mainform.qhtwd2500 = 1
            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0
            Teil_4_WW_Verteilung_Nutzfläche()
        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = True Then
            Mainform.qtwd150 = 12.6
            Mainform.qtwd500 = 8.8
            Mainform.qtwd2500 = 7.4
            Mainform.qhtwd150 = 3.5
            Mainform.qhtwd500 = 3.5
            Mainform.qhtwd2500 = 3.5
            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0
            Teil_4_WW_Verteilung_Nutzfläche()
        ElseIf Mainform.NumWWVerteilungJahr.Value <= 1978 And Mainform.CheckBoxWWVerteilungNachtragGedämmt.Checked = False Then
            Mainform.qtwd150 = 17
            Mainform.qtwd500 = 10.4
            Mainform.qtwd2500 = 8.1
            Mainform.qhtwd150 = 3.5
            Mainform.qhtwd500 = 3.5
            Mainform.qhtwd2500 = 3.5
            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0
            Teil_4_WW_Verteilung_Nutzfläche()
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
            Teil_4_WW_Verteilung_Nutzfläche()
        End If

    End Sub
    ''' <summary>
    ''' Only two year ranges apply. Each table value is identical at 150, 500 and 2500, so clamping
    ''' and interpolation both return that constant. For example, qtwd = 1.5 for any An from 1995
    ''' on.
    ''' </summary>
    Sub Verteilung_WW_dezentral()

        If Mainform.NumWWVerteilungJahr.Value >= 1995 Then
            Mainform.qtwd150 = 1.5
            Mainform.qtwd500 = 1.5
            Mainform.qtwd2500 = 1.5
            Mainform.qhtwd150 = 0.7
            Mainform.qhtwd500 = 0.7
            Mainform.qhtwd2500 = 0.7
            Mainform.qtwdhe150 = 0
            Mainform.qtwdhe500 = 0
            Mainform.qtwdhe2500 = 0
            Teil_4_WW_Verteilung_Nutzfläche()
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
            Teil_4_WW_Verteilung_Nutzfläche()
        End If

    End Sub
    ''' <summary>
    ''' Same bracket logic as the generator routine, applied together to the qtwd, qhtwd and qtwdhe
    ''' triples that the Verteilung_ routines fill just before calling it.
    ''' </summary>
    Sub Teil_4_WW_Verteilung_Nutzfläche()

        'Nutzfläche
        If An > 2500 Then
            ' Above 2500 all three quantities are clamped to their 2500 values without
            ' interpolation.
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
            ' Below 150 all three quantities are clamped to their 150 values.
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
            Mainform.qtwd1 = Mainform.qtwd150
            Mainform.qtwd2 = Mainform.qtwd500
            Mainform.qhtwd1 = Mainform.qhtwd150
            Mainform.qhtwd2 = Mainform.qhtwd500
            Mainform.qtwdhe1 = Mainform.qtwdhe150
            Mainform.qtwdhe2 = Mainform.qtwdhe500
            Mainform.An1 = 150
            Mainform.An2 = 500
            ' The three interpolations share the An1/An2 set just above and each writes a separate
            ' field, so their order among themselves does not change the results.
            WW_Verteilung_interpolieren()
            Mainform.qtwd = Mainform.qtwd
            WW_Verteilung_Gutschrift_interpolieren()
            Mainform.qhtwd = Mainform.qhtwd
            WW_Verteilung_Hilfsenergie_interpolieren()
            Mainform.qtwdhe = Mainform.qtwdhe
        Else
            Mainform.qtwd1 = Mainform.qtwd500
            Mainform.qtwd2 = Mainform.qtwd2500
            Mainform.qhtwd1 = Mainform.qhtwd500
            Mainform.qhtwd2 = Mainform.qhtwd2500
            Mainform.qtwdhe1 = Mainform.qtwdhe500
            Mainform.qtwdhe2 = Mainform.qtwdhe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500
            WW_Verteilung_interpolieren()
            Mainform.qtwd = Mainform.qtwd
            WW_Verteilung_Gutschrift_interpolieren()
            Mainform.qhtwd = Mainform.qhtwd
            WW_Verteilung_Hilfsenergie_interpolieren()
            Mainform.qtwdhe = Mainform.qtwdhe
        End If

    End Sub
    Sub WW_Verteilung_interpolieren()

        ' Example: An = 1000 in the 500–2500 bracket uses (2500 - 1000) / 2000 = 0.75 of the gap,
        ' giving qtwd2 + 0.75 * (qtwd1 - qtwd2).
        Mainform.qtwd = Mainform.qtwd2 + (Mainform.qtwd1 - Mainform.qtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    Sub WW_Verteilung_Gutschrift_interpolieren()

        ' Same formula for the credit value. When qhtwd1 equals qhtwd2 the gap is zero and the
        ' result is that shared value.
        Mainform.qhtwd = Mainform.qhtwd2 + (Mainform.qhtwd1 - Mainform.qhtwd2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    Sub WW_Verteilung_Hilfsenergie_interpolieren()

        ' Same formula for auxiliary energy. With all-zero table entries, as in the routines
        ' without circulation, the result is 0.
        Mainform.qtwdhe = Mainform.qtwdhe2 + (Mainform.qtwdhe1 - Mainform.qtwdhe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    ''' <summary>
    ''' Fills one fixed storage table, with no year or checkbox choice. The qhtws entries are zero
    ''' at all three points.
    ''' </summary>
    Sub Zentralspeicher_ausserhalb()

        Mainform.qtws150 = 5.1
        Mainform.qtws500 = 1.8
        Mainform.qtws2500 = 0.5
        Mainform.qhtws150 = 0
        Mainform.qhtws500 = 0
        Mainform.qhtws2500 = 0
        Mainform.qtwshe150 = 0.2
        Mainform.qtwshe500 = 0.2
        Mainform.qtwshe2500 = 0.3
        ' Called last, so the nine storage fields above are already set when it runs.
        Teil_5_WW_Speicher_Nutzfläche()

    End Sub

End Module
