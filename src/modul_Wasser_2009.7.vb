Partial Module modul_Wasser_2009

    ''' <summary>
    ''' Each storage type first sets its nine table values for 150l, 500l and 2500l. Only then does
    ''' it call Teil_5, which reads them. Swapping that order would interpolate stale values left by
    ''' the previously selected type.
    ''' </summary>
    Public Sub Zentralspeicher_ausserhalb_mod()
        Mainform.qtws150 = 5.1  'Wärmeverlust Standbyverlust Zentralheizung Kleinspeicher, 150l
        Mainform.qtws500 = 1.8  'Wärmeverlust Standbyverlust Zentralheizung Kleinspeicher, 500l
        Mainform.qtws2500 = 0.5  'Wärmeverlust Standbyverlust Zentralheizung Großspeicher, 2500l
        Mainform.qhtws150 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 150l (Zentralheizung Kleinspeicher)
        Mainform.qhtws500 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 500l (Zentralheizung Kleinspeicher)
        Mainform.qhtws2500 = 0 'Heizenergieeinsparung, die der Wärmeverlust verursacht, 2500l (Zentralheizung Kleinspeicher)
        Mainform.qtwshe150 = 0.2  'Hilfsenergiebedarf Pumpe, Regler, total ausserhalb, 150l
        Mainform.qtwshe500 = 0.2  'Hilfsenergiebedarf Pumpe, Regler, total ausserhalb, 500l
        Mainform.qtwshe2500 = 0.3  'Hilfsenergiebedarf Pumpe, Regler, total ausserhalb, 2500l

        Teil_5_WW_Speicher_Nutzfläche_mod()

    End Sub

    Public Sub Zentralspeicher_innerhalb_mod()
        Mainform.qtws150 = 4.2  'Wärmeverlust Standbyverlust Zentralheizung Kleinspeicher, 150l
        Mainform.qtws500 = 1.4  'Wärmeverlust Standbyverlust Zentralheizung Kleinspeicher, 500l
        Mainform.qtws2500 = 0.4  'Wärmeverlust Standbyverlust Zentralheizung Großspeicher, 2500l
        Mainform.qhtws150 = 2.2  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 150l (Zentralheizung Kleinspeicher)
        Mainform.qhtws500 = 0.8  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 500l (Zentralheizung Kleinspeicher)
        Mainform.qhtws2500 = 0.2  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 2500l (Zentralheizung Kleinspeicher)
        Mainform.qtwshe150 = 0.2  'Hilfsenergiebedarf Pumpe, Regler, total innerhalb, 150l
        Mainform.qtwshe500 = 0.2  'Hilfsenergiebedarf Pumpe, Regler, total innerhalb, 500l
        Mainform.qtwshe2500 = 0.3  'Hilfsenergiebedarf Pumpe, Regler, total innerhalb, 2500l

        Teil_5_WW_Speicher_Nutzfläche_mod()

    End Sub

    ''' <summary>
    ''' The 500l and 2500l losses are equal here, so the result is 11.9 for any An of 500 or more.
    ''' </summary>
    Public Sub Gasbefeuerter_Speicher_mod()
        Mainform.qtws150 = 18.0  'Wärmeverlust Standbyverlust gasbefeuerte Kleinspeicher, 150l
        Mainform.qtws500 = 11.9  'Wärmeverlust Standbyverlust gasbefeuerte Kleinspeicher, 500l
        Mainform.qtws2500 = 11.9  'Wärmeverlust Standbyverlust gasbefeuerte Kleinspeicher, 2500l
        Mainform.qhtws150 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 150l (gasbefeuerte Kleinspeicher)
        Mainform.qhtws500 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 500l (gasbefeuerte Kleinspeicher)
        Mainform.qhtws2500 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 2500l (gasbefeuerte Kleinspeicher)
        Mainform.qtwshe150 = 0  'Hilfsenergiebedarf Pumpe, Regler, gasbefeuerte Kleinspeicher, 150l
        Mainform.qtwshe500 = 0  'Hilfsenergiebedarf Pumpe, Regler, gasbefeuerte Kleinspeicher, 500l
        Mainform.qtwshe2500 = 0  'Hilfsenergiebedarf Pumpe, Regler, gasbefeuerte Kleinspeicher, 2500l
        Teil_5_WW_Speicher_Nutzfläche_mod()

    End Sub

    ''' <summary>
    ''' All three sizes carry the same values, so the results are 1.5, 0.8 and 0 whatever An is.
    ''' </summary>
    Public Sub elektro_Kleinspeicher_mod()
        Mainform.qtws150 = 1.5  'Wärmeverlust, Standbyverlust, elektrische Kleinspeicher, 150l
        Mainform.qtws500 = 1.5  'Wärmeverlust, Standbyverlust, elektrische Kleinspeicher, 500l
        Mainform.qtws2500 = 1.5  'Wärmeverlust, Standbyverlust, elektrische Kleinspeicher, 2500l
        Mainform.qhtws150 = 0.8  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 150l (elektrische Kleinspeicher)
        Mainform.qhtws500 = 0.8  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 500l (elektrische Kleinspeicher)
        Mainform.qhtws2500 = 0.8  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 2500l (elektrische Kleinspeicher)
        Mainform.qtwshe150 = 0  'Hilfsenergiebedarf Pumpe, Regler, elektrische Kleinspeicher, 150l
        Mainform.qtwshe500 = 0  'Hilfsenergiebedarf Pumpe, Regler, elektrische Kleinspeicher, 500l
        Mainform.qtwshe2500 = 0  'Hilfsenergiebedarf Pumpe, Regler, elektrische Kleinspeicher, 2500l

        Teil_5_WW_Speicher_Nutzfläche_mod()

    End Sub

    ''' <summary>
    ''' No storage: every table, bracket and result value is zeroed directly, without calling
    ''' Teil_5.
    ''' </summary>
    Public Sub Speicher_ohne_mod()

        Mainform.qtws_mod = 0  'Wärmeverlust, Standbyverlust, modulierte Speicher
        Mainform.qtws1 = 0  'Umschlusspunkt für Standardwerte <= 500l
        Mainform.qtws2 = 0  'Umschlusspunkt für Standardwerte <= 2500l
        Mainform.qtws150 = 0  'Wärmeverlust, Standbyverlust, 150l
        Mainform.qtws500 = 0  'Wärmeverlust, Standbyverlust, 500l
        Mainform.qtws2500 = 0  'Wärmeverlust, Standbyverlust, 2500l
        Mainform.qhtws_mod = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, modulierte Speicher
        Mainform.qhtws1 = 0  'Umschlusspunkt für die Heizenergieeinsparung <= 500l
        Mainform.qhtws2 = 0  'Umschlusspunkt für die Heizenergieeinsparung <= 2500l
        Mainform.qhtws150 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 150l
        Mainform.qhtws500 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 500l
        Mainform.qhtws2500 = 0  'Heizenergieeinsparung, die der Wärmeverlust verursacht, 2500l
        Mainform.qtwshe_mod = 0  'Hilfsenergiebedarf Pumpe, Regler, modulierte Speicher
        Mainform.qtwshe1 = 0  'Umschlusspunkt Hilfsenergiebedarf Pumpe, Regler <= 500l
        Mainform.qtwshe2 = 0  'Umschlusspunkt Hilfsenergiebedarf Pumpe, Regler <= 2500l
        Mainform.qtwshe150 = 0  'Hilfsenergiebedarf Pumpe, Regler, 150l
        Mainform.qtwshe500 = 0  'Hilfsenergiebedarf Pumpe, Regler, 500l
        Mainform.qtwshe2500 = 0  'Hilfsenergiebedarf Pumpe, Regler, 2500l

        ' An1 and An2 are also zero after this. Running an interpolation sub without first going
        ' through Teil_5 would therefore divide by zero.
        Mainform.An1 = 0
        Mainform.An2 = 0

    End Sub

    ''' <summary>
    ''' Picks the bracket for An and sets the result values qtws_mod, qhtws_mod and qtwshe_mod from
    ''' the nine table values. The caller must set all nine table values first. All three results
    ''' use the same An1 and An2.
    ''' </summary>
    Public Sub Teil_5_WW_Speicher_Nutzfläche_mod()

        ' Above 2500 the 2500l values are used unchanged, with no extrapolation. qtws1, qtws2, An1
        ' and An2 are still set to the 500..2500 bracket so that the summary shows where the value
        ' came from.
        If An > 2500 Then
            Mainform.qtws_mod = Mainform.qtws2500
            Mainform.qtws1 = Mainform.qtws500
            Mainform.qtws2 = Mainform.qtws2500
            Mainform.qhtws_mod = Mainform.qhtws2500
            Mainform.qhtws1 = Mainform.qhtws500
            Mainform.qhtws2 = Mainform.qhtws2500
            Mainform.qtwshe_mod = Mainform.qtwshe2500
            Mainform.qtwshe1 = Mainform.qtwshe500
            Mainform.qtwshe2 = Mainform.qtwshe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500

            Exit Sub

        ElseIf An < 150 Then
            ' Below 150 the 150l values are used unchanged. The bracket is still recorded as
            ' 150..500.
            Mainform.qtws_mod = Mainform.qtws150
            Mainform.qtws1 = Mainform.qtws150
            Mainform.qtws2 = Mainform.qtws500
            Mainform.qhtws_mod = Mainform.qhtws150
            Mainform.qhtws1 = Mainform.qhtws150
            Mainform.qhtws2 = Mainform.qhtws500
            Mainform.qtwshe_mod = Mainform.qtwshe150
            Mainform.qtwshe1 = Mainform.qtwshe150
            Mainform.qtwshe2 = Mainform.qtwshe500
            Mainform.An1 = 150
            Mainform.An2 = 500

            Exit Sub

        ElseIf An <= 500 Then
            ' Covers 150 <= An <= 500. At exactly 150 the interpolation returns the 150l value,
            ' and at 500 it returns the 500l value. The result is therefore continuous with both
            ' neighbouring branches.
            Mainform.qtws1 = Mainform.qtws150
            Mainform.qtws2 = Mainform.qtws500
            Mainform.qhtws1 = Mainform.qhtws150
            Mainform.qhtws2 = Mainform.qhtws500
            Mainform.qtwshe1 = Mainform.qtwshe150
            Mainform.qtwshe2 = Mainform.qtwshe500
            Mainform.An1 = 150
            Mainform.An2 = 500

            WW_Speicher_interpolieren_mod()
            Mainform.qtws_mod = Mainform.qtws_mod
            WW_Speicher_Gutschrift_interpolieren_mod()
            Mainform.qhtws_mod = Mainform.qhtws_mod
            WW_Speicher_Hilfsenergie_interpolieren_mod()
            Mainform.qtwshe_mod = Mainform.qtwshe_mod

            Exit Sub

        Else
            ' Covers 500 < An <= 2500. At 2500 the result equals the 2500l value, which matches
            ' the clamped branch above it.
            Mainform.qtws1 = Mainform.qtws500
            Mainform.qtws2 = Mainform.qtws2500
            Mainform.qhtws1 = Mainform.qhtws500
            Mainform.qhtws2 = Mainform.qhtws2500
            Mainform.qtwshe1 = Mainform.qtwshe500
            Mainform.qtwshe2 = Mainform.qtwshe2500
            Mainform.An1 = 500
            Mainform.An2 = 2500

            WW_Speicher_interpolieren_mod()
            Mainform.qtws_mod = Mainform.qtws_mod
            WW_Speicher_Gutschrift_interpolieren_mod()
            Mainform.qhtws_mod = Mainform.qhtws_mod
            WW_Speicher_Hilfsenergie_interpolieren_mod()
            Mainform.qtwshe_mod = Mainform.qtwshe_mod

            Exit Sub

        End If

    End Sub

    Public Sub WW_Speicher_interpolieren_mod()
        Dim Ergebnis As Double
        ' Linear interpolation that counts back from An2. It needs An1 <> An2, which Teil_5 always
        ' ensures before calling it. Example with the innerhalb values at An = 300: 1.4 + (4.2 -
        ' 1.4) / (500 - 150) * (500 - 300) = 1.4 + 1.6 = 3.0.
        Ergebnis = Mainform.qtws2 + (Mainform.qtws1 - Mainform.qtws2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        Mainform.qtws_mod = Ergebnis
    End Sub

    Public Sub WW_Speicher_Gutschrift_interpolieren_mod()
        Dim Ergebnis As Double
        ' Same interpolation as for the heat loss, applied to the heating credit.
        Ergebnis = Mainform.qhtws2 + (Mainform.qhtws1 - Mainform.qhtws2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        Mainform.qhtws_mod = Ergebnis
    End Sub

    Public Sub WW_Speicher_Hilfsenergie_interpolieren_mod()
        Dim Ergebnis As Double
        ' Same interpolation as for the heat loss, applied to the auxiliary energy.
        Ergebnis = Mainform.qtwshe2 + (Mainform.qtwshe1 - Mainform.qtwshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
        Mainform.qtwshe_mod = Ergebnis
    End Sub

    ''' <summary>
    ''' Only displays values already computed for generation, distribution, storage and solar. The
    ''' _mod results are formatted to four decimals, and the bracket values are shown unformatted.
    ''' Baujahr and Größe are always shown empty, except Baujahr for the solar system.
    ''' </summary>
    Public Sub Anlagenkennwerte_anzeigen_mod()
        MsgBox("Erzeuger: " & Mainform.WWErzeugerTyp_mod & vbLf & "Baujahr: " & "" & vbLf & "Nutzfäche: " & An & vbLf & "An1: " & Mainform.An1 & vbLf & "An2: " & Mainform.An2 & vbLf & "Größe: " & "" & vbLf & "etwg_mod: " & Mainform.etwg_mod.ToString("N4") & vbLf & "etwg1: " & Mainform.etwg1 & vbLf & "etwg2: " & Mainform.etwg2 & vbLf & "qtwghe_mod: " & Mainform.qtwghe_mod.ToString("N4") & vbLf & "qtwghe1: " & Mainform.qtwghe1 & vbLf & "qtwghe2: " & Mainform.qtwghe2 & vbLf & vbLf & "Verteilung: " & vbLf & "Baujahr: " & "" & vbLf & "Typ: " & Mainform.ComboBoxmWWVerteilungTyp.SelectedItem & vbLf & "qtwd_mod: " & Mainform.qtwd_mod.ToString("N4") & vbLf & "qtwd1: " & Mainform.qtwd1 & vbLf & "qtwd2: " & Mainform.qtwd2 & vbLf & "qhtwd_mod: " & Mainform.qhtwd_mod.ToString("N4") & vbLf & "qhtwd1: " & Mainform.qhtwd1 & vbLf & "qhtwd2: " & Mainform.qhtwd2 & vbLf & "qtwdhe_mod: " & Mainform.qtwdhe_mod.ToString("N4") & vbLf & "qtwdhe1: " & Mainform.qtwdhe1 & vbLf & "qtwdhe2: " & Mainform.qtwdhe2 & vbLf & vbLf & "Speicherung: " & vbLf & "Baujahr: " & "" & vbLf & "qtws_mod: " & Mainform.qtws_mod.ToString("N4") & vbLf & "qtws1: " & Mainform.qtws1 & vbLf & "qtws2: " & Mainform.qtws2 & vbLf & "qhtws_mod: " & Mainform.qhtws_mod.ToString("N4") & vbLf & "qhtws1: " & Mainform.qhtws1 & vbLf & "qhtws2: " & Mainform.qhtws2 & vbLf & "qtwshe_mod: " & Mainform.qtwshe_mod.ToString("N4") & vbLf & "qtwshe1: " & Mainform.qtwshe1 & vbLf & "qtwshe2: " & Mainform.qtwshe2 & vbLf & vbLf & "Solaranlage: " & Mainform.WWErzeugerTyp_s_mod & vbLf & "Baujahr: " & Mainform.Erzeugerbaujahr_s_mod & vbLf & "setwg_mod: " & Mainform.setwg_mod.ToString("N4") & vbLf & "setwg1: " & Mainform.setwg1 & vbLf & "setwg2: " & Mainform.setwg2 & vbLf & "sqtwghe_mod: " & Mainform.sqtwghe_mod.ToString("N4") & vbLf & "sqtwghe1: " & Mainform.sqtwghe1 & vbLf & "sqtwghe2: " & Mainform.sqtwghe2 & vbLf & vbLf)
    End Sub

End Module
