' Fills in the hot-water storage loss figures on Mainform for a chosen storage type and derives
' the values for the current area An. Each storage-type routine writes table values at 150, 500
' and 2500 for qtws, qhtws and qtwshe. It then calls Teil_5_WW_Speicher_Nutzfläche, which puts the
' bracketing pair into the ...1/...2 fields with An1/An2 and either copies an endpoint or
' interpolates linearly. Speicher_ohne instead sets everything to zero, and
' Anlagenkennwerte_anzeigen shows the results in a message box.
Partial Module modul_Wasser_2009

#Region "Speicher (tws)"
    '#################################################################################
    'Speicher
    '#################################################################################

    'Verlust Rohrleitung WW-Speicher

    Public Sub Zentralspeicher_innerhalb()
        ' These table values must be written before the call at the end of this routine, because
        ' that call reads them to pick the bracket for An.
        Mainform.qtws150 = 4.2
        Mainform.qtws500 = 1.4
        Mainform.qtws2500 = 0.4

        Mainform.qhtws150 = 2.2
        Mainform.qhtws500 = 0.8
        Mainform.qhtws2500 = 0.2

        Mainform.qtwshe150 = 0.2
        Mainform.qtwshe500 = 0.2
        Mainform.qtwshe2500 = 0.3
        ' Only the three area points are stored above; this call turns them into qtws, qhtws and
        ' qtwshe for the current An.
        Teil_5_WW_Speicher_Nutzfläche()
    End Sub

    ''' <summary>
    ''' The Gutschrift and Hilfsenergie points are all zero here, so qhtws and qtwshe come out as
    ''' zero for any An.
    ''' </summary>
    Public Sub Gasbefeuerter_Speicher()
        ' The 500 and 2500 points are equal, so for any An of 500 or more qtws stays at 11.9.
        Mainform.qtws150 = 18
        Mainform.qtws500 = 11.9
        Mainform.qtws2500 = 11.9

        Mainform.qhtws150 = 0
        Mainform.qhtws500 = 0
        Mainform.qhtws2500 = 0

        Mainform.qtwshe150 = 0
        Mainform.qtwshe500 = 0
        Mainform.qtwshe2500 = 0
        Teil_5_WW_Speicher_Nutzfläche()
    End Sub

    Public Sub elektro_Kleinspeicher()
        ' All three points hold the same value, so the results are 1.5, 0.8 and 0 whatever An is,
        ' even though interpolation still runs.
        Mainform.qtws150 = 1.5
        Mainform.qtws500 = 1.5
        Mainform.qtws2500 = 1.5

        Mainform.qhtws150 = 0.8
        Mainform.qhtws500 = 0.8
        Mainform.qhtws2500 = 0.8

        Mainform.qtwshe150 = 0
        Mainform.qtwshe500 = 0
        Mainform.qtwshe2500 = 0
        Teil_5_WW_Speicher_Nutzfläche()
    End Sub

    Public Sub Speicher_ohne()
        ' Sets the results, the bracket values and An1/An2 to zero directly, without calling
        ' Teil_5_WW_Speicher_Nutzfläche.
        Mainform.qtws = 0
        Mainform.qtws1 = 0
        Mainform.qtws2 = 0
        Mainform.qtws150 = 0
        Mainform.qtws500 = 0
        Mainform.qtws2500 = 0

        Mainform.qhtws = 0
        Mainform.qhtws1 = 0
        Mainform.qhtws2 = 0
        Mainform.qhtws150 = 0
        Mainform.qhtws500 = 0
        Mainform.qhtws2500 = 0

        Mainform.qtwshe = 0
        Mainform.qtwshe1 = 0
        Mainform.qtwshe2 = 0
        Mainform.qtwshe150 = 0
        Mainform.qtwshe500 = 0
        Mainform.qtwshe2500 = 0

        Mainform.An1 = 0
        Mainform.An2 = 0
    End Sub

    'Berechnung auf Teil 5Seite 204
    Public Sub Teil_5_WW_Speicher_Nutzfläche()
        ' Above 2500 the 2500 values are used unchanged, with no extrapolation. The 500/2500 pair
        ' and An1/An2 are still stored so that the display shows a bracket.
        If An > 2500 Then
            'Nutzung allgemeiner Verlust 2500
            Mainform.qtws = Mainform.qtws2500
            Mainform.qtws1 = Mainform.qtws500
            Mainform.qtws2 = Mainform.qtws2500

            'Nutzung Gutschrift Systemdämmung 2500
            Mainform.qhtws = Mainform.qhtws2500
            Mainform.qhtws1 = Mainform.qhtws500
            Mainform.qhtws2 = Mainform.qhtws2500

            'Nutzung Hilfsenergie 2500
            Mainform.qtwshe = Mainform.qtwshe2500
            Mainform.qtwshe1 = Mainform.qtwshe500
            Mainform.qtwshe2 = Mainform.qtwshe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500
        ElseIf An < 150 Then

            'Nutzung allgemeinen Verlust 150
            Mainform.qtws = Mainform.qtws150
            ' Below 150 the 150 values are used as they stand, and the 150/500 bracket is recorded
            ' for display.
            Mainform.qtws1 = Mainform.qtws150
            Mainform.qtws2 = Mainform.qtws500

            'Nutzung Gutschrift Systemdämmung 150
            Mainform.qhtws = Mainform.qhtws150
            Mainform.qhtws1 = Mainform.qhtws150
            Mainform.qhtws2 = Mainform.qhtws500

            'Nutzung Hilfsenergie 150
            Mainform.qtwshe = Mainform.qtwshe150
            Mainform.qtwshe1 = Mainform.qtwshe150
            Mainform.qtwshe2 = Mainform.qtwshe500

            Mainform.An1 = 150
            Mainform.An2 = 500
        ElseIf An <= 500 Then
            'Nutzung allgemeinen Verlust 500
            Mainform.qtws1 = Mainform.qtws150
            Mainform.qtws2 = Mainform.qtws500

            'Nutzung Gutschrift Systemdämmung 500
            Mainform.qhtws1 = Mainform.qhtws150
            Mainform.qhtws2 = Mainform.qhtws500

            'Nutzung Hilfsenergie 500
            Mainform.qtwshe1 = Mainform.qtwshe150
            Mainform.qtwshe2 = Mainform.qtwshe500

            ' An equal to 150 lands in this branch rather than the one above. The formula then
            ' returns exactly the 150 value, and An = 500 returns the 500 value.
            Mainform.An1 = 150
            Mainform.An2 = 500

            ' Order matters here: the bounds and An1/An2 must be set before each interpolation
            ' reads them. For example, a gas-fired storage with An = 300 gives 11.9 + (18 - 11.9)
            ' / (500 - 150) * (500 - 300), which is about 15.39.
            WW_Speicher_interpolieren()
            Mainform.qtws = Mainform.qtws

            WW_Speicher_Gutschrift_interpolieren()
            Mainform.qhtws = Mainform.qhtws

            WW_Speicher_Hilfsenergie_interpolieren()
            Mainform.qtwshe = Mainform.qtwshe

        Else
            'Nutzung allgemeinen Verlust 2500
            Mainform.qtws1 = Mainform.qtws500
            Mainform.qtws2 = Mainform.qtws2500

            'Nutzung Gutschrift Systemdämmung 2500
            Mainform.qhtws1 = Mainform.qhtws500
            Mainform.qhtws2 = Mainform.qhtws2500

            'Nutzung Hilfsenergie 2500
            Mainform.qtwshe1 = Mainform.qtwshe500
            Mainform.qtwshe2 = Mainform.qtwshe2500

            ' This branch covers An above 500 up to and including 2500 and interpolates between
            ' the 500 and 2500 points; An = 2500 yields the 2500 values exactly.
            Mainform.An1 = 500
            Mainform.An2 = 2500

            WW_Speicher_interpolieren()
            Mainform.qtws = Mainform.qtws

            WW_Speicher_Gutschrift_interpolieren()
            Mainform.qhtws = Mainform.qhtws

            WW_Speicher_Hilfsenergie_interpolieren()
            Mainform.qtwshe = Mainform.qtwshe
        End If

    End Sub

    'Funktionen ------------------------------------------------------------------
    'Berechnung auf Teil 5Seite 204
    Public Sub WW_Speicher_interpolieren()

        ' Linear interpolation that adds the difference qtws1 - qtws2, scaled by how far An lies
        ' below the upper bound An2. At An = An1 it returns qtws1, and at An = An2 it returns
        ' qtws2. It needs An1 different from An2 and reads An directly, so An must hold the
        ' current area when it is called.
        Mainform.qtws = Mainform.qtws2 + (Mainform.qtws1 - Mainform.qtws2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    Public Sub WW_Speicher_Gutschrift_interpolieren()

        ' Uses the same bracket and An1/An2 as the qtws interpolation, applied to the qhtws pair.
        Mainform.qhtws = Mainform.qhtws2 + (Mainform.qhtws1 - Mainform.qhtws2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
    Public Sub WW_Speicher_Hilfsenergie_interpolieren()

        ' Uses the same scheme for qtwshe. When both bracket values are equal, as with the
        ' gas-fired storage's zeros, the result equals them for any An.
        Mainform.qtwshe = Mainform.qtwshe2 + (Mainform.qtwshe1 - Mainform.qtwshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)

    End Sub
#End Region

#Region "Anzeige von Anlagenkemwerten"
    Public Sub Anlagenkennwerte_anzeigen()
        ' The main results are formatted to four decimals, while the bracket values and An1/An2
        ' appear unformatted. The Baujahr entries for Erzeuger, Verteilung and Speicherung and the
        ' Größe entry are always empty strings.
        MsgBox("Erzeuger: " & Mainform.WWErzeugerTyp & vbLf & _
               "Baujahr: " & "" & vbLf & _
               "Nutzfäche: " & An & vbLf & _
               "An1: " & Mainform.An1 & vbLf & _
               "An2: " & Mainform.An2 & vbLf & _
               "Größe: " & "" & vbLf & _
               "etwg: " & Mainform.etwg.ToString("N4") & vbLf & _
               "etwg1: " & Mainform.etwg1 & vbLf & _
               "etwg2: " & Mainform.etwg2 & vbLf & _
               "qtwghe: " & Mainform.qtwghe.ToString("N4") & vbLf & _
               "qtwghe1: " & Mainform.qtwghe1 & vbLf & _
               "qtwghe2: " & Mainform.qtwghe2 & vbLf & _
               vbLf & _
               "Verteilung: " & vbLf & _
               "Baujahr: " & "" & vbLf & _
               "Typ: " & Mainform.ComboBoxWWVerteilungTyp.SelectedItem & ControlChars.Lf & _
               "qtwd: " & Mainform.qtwd.ToString("N4") & ControlChars.Lf & _
               "qtwd1: " & Mainform.qtwd1 & ControlChars.Lf & _
               "qtwd2: " & Mainform.qtwd2 & ControlChars.Lf & _
               "qhtwd: " & Mainform.qhtwd.ToString("N4") & ControlChars.Lf & _
               "qhtwd1: " & Mainform.qhtwd1 & ControlChars.Lf & _
               "qhtwd2: " & Mainform.qhtwd2 & ControlChars.Lf & _
               "qtwdhe: " & Mainform.qtwdhe.ToString("N4") & ControlChars.Lf & _
               "qtwdhe1: " & Mainform.qtwdhe1 & ControlChars.Lf & _
               "qtwdhe2: " & Mainform.qtwdhe2 & ControlChars.Lf & _
               ControlChars.Lf & _
               "Speicherung: " & ControlChars.Lf & _
               "Baujahr: " & "" & ControlChars.Lf & _
               "qtws: " & Mainform.qtws.ToString("N4") & ControlChars.Lf & _
               "qtws1: " & Mainform.qtws1 & ControlChars.Lf & _
               "qtws2: " & Mainform.qtws2 & ControlChars.Lf & _
               "qhtws: " & Mainform.qhtws.ToString("N4") & ControlChars.Lf & _
               "qhtws1: " & Mainform.qhtws1 & ControlChars.Lf & _
               "qhtws2: " & Mainform.qhtws2 & ControlChars.Lf & _
               "qtwshe: " & Mainform.qtwshe.ToString("N4") & ControlChars.Lf & _
               "qtwshe1: " & Mainform.qtwshe1 & ControlChars.Lf & _
               "qtwshe2: " & Mainform.qtwshe2 & ControlChars.Lf & _
               ControlChars.Lf & _
               "Solaranlage: " & Mainform.WWErzeugerTyp_s & ControlChars.Lf & _
               "Baujahr: " & Mainform.Erzeugerbaujahr_s & ControlChars.Lf & _
               "setwg: " & Mainform.setwg.ToString("N4") & ControlChars.Lf & _
               "setwg1: " & Mainform.setwg1 & ControlChars.Lf & _
               "setwg2: " & Mainform.setwg2 & ControlChars.Lf & _
               "sqtwghe: " & Mainform.sqtwghe.ToString("N4") & ControlChars.Lf & _
               "sqtwghe1: " & Mainform.sqtwghe1 & ControlChars.Lf & _
               "sqtwghe2: " & Mainform.sqtwghe2 & ControlChars.Lf & _
               ControlChars.Lf)
    End Sub
#End Region


End Module
