' Sets the three store figures qtws, qhtws and qtwshe for a hot-water store type, then derives
' their values for the area An. Each store-type routine writes reference values for areas 150, 500
' and 2500 into Mainform fields and calls Teil_5_WW_Speicher_Nutzfläche. That routine copies the
' bracketing pair into the ...1/...2 fields and An1/An2, then either clamps or calls the three
' interpolation routines. Speicher_ohne zeroes everything directly without selection, and
' Anlagenkennwerte_anzeigen lists the results in a message box.
Option Strict Off
Option Explicit On
Partial Module modul_Wasser_2014

    ''' <summary>
    ''' Reference values fall as the area grows, for example qtws goes from 4.2 at 150 to 0.4 at
    ''' 2500. They must be written before the selection call below, which reads them.
    ''' </summary>
    Sub Zentralspeicher_innerhalb()

        Mainform.qtws150 = 4.2
        Mainform.qtws500 = 1.4
        Mainform.qtws2500 = 0.4

        Mainform.qhtws150 = 2.2
        Mainform.qhtws500 = 0.8
        Mainform.qhtws2500 = 0.2

        Mainform.qtwshe150 = 0.2
        Mainform.qtwshe500 = 0.2
        Mainform.qtwshe2500 = 0.3

        Teil_5_WW_Speicher_Nutzfläche()

    End Sub

    ''' <summary>
    ''' qhtws and qtwshe are zero at all three areas, so for them every branch of the selection
    ''' yields 0, whatever An is.
    ''' </summary>
    Sub Gasbefeuerter_Speicher()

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

    ''' <summary>
    ''' Because each figure has the same value at all three areas, q1 minus q2 is zero and every
    ''' result equals that value, so qtws stays 1.5 for any An.
    ''' </summary>
    Sub elektro_Kleinspeicher()

        Mainform.qtws150 = 1.5
        Mainform.qtws500 = 1.5
        Mainform.qtws2500 = 1.5

        Mainform.qhtws150 = 0.8
        Mainform.qhtws500 = 0.8
        Mainform.qhtws2500 = 0.8

        Mainform.qtwshe150 = 0.0
        Mainform.qtwshe500 = 0.0
        Mainform.qtwshe2500 = 0.0

        Teil_5_WW_Speicher_Nutzfläche()
    End Sub

    ''' <summary>
    ''' Zeroes the final values, the bracket pairs, the reference values and An1/An2 itself, without
    ''' calling the selection routine, so no interpolation runs for this case.
    ''' </summary>
    Sub Speicher_ohne()
        Mainform.qtws = 0.0
        Mainform.qtws1 = 0.0
        Mainform.qtws2 = 0.0

        Mainform.qtws150 = 0.0
        Mainform.qtws500 = 0.0
        Mainform.qtws2500 = 0.0

        Mainform.qhtws = 0.0
        Mainform.qhtws1 = 0.0
        Mainform.qhtws2 = 0.0

        Mainform.qhtws150 = 0.0
        Mainform.qhtws500 = 0.0
        Mainform.qhtws2500 = 0.0

        Mainform.qtwshe = 0.0
        Mainform.qtwshe1 = 0.0
        Mainform.qtwshe2 = 0.0

        Mainform.qtwshe150 = 0.0
        Mainform.qtwshe500 = 0.0
        Mainform.qtwshe2500 = 0.0

        Mainform.An1 = 0
        Mainform.An2 = 0
    End Sub

    ''' <summary>
    ''' Chooses the bracket by An. Above 2500 and below 150 the value is clamped to the nearest
    ''' reference area, while 150 to 500 and above 500 up to 2500 interpolate. An of exactly 150
    ''' therefore goes through interpolation and returns the 150 value unchanged.
    ''' </summary>
    Sub Teil_5_WW_Speicher_Nutzfläche()

        If An > 2500 Then
            Mainform.qtws = Mainform.qtws2500
            ' The 500/2500 bracket is still stored here, so the display routine shows it, although
            ' qtws itself takes the 2500 value directly.
            Mainform.qtws1 = Mainform.qtws500
            Mainform.qtws2 = Mainform.qtws2500

            Mainform.qhtws = Mainform.qhtws2500
            Mainform.qhtws1 = Mainform.qhtws500
            Mainform.qhtws2 = Mainform.qhtws2500

            Mainform.qtwshe = Mainform.qtwshe2500
            Mainform.qtwshe1 = Mainform.qtwshe500
            Mainform.qtwshe2 = Mainform.qtwshe2500

            Mainform.An1 = 500
            Mainform.An2 = 2500

        ElseIf An < 150 Then
            Mainform.qtws = Mainform.qtws150
            Mainform.qtws1 = Mainform.qtws150
            Mainform.qtws2 = Mainform.qtws500

            Mainform.qhtws = Mainform.qhtws150
            Mainform.qhtws1 = Mainform.qhtws150
            Mainform.qhtws2 = Mainform.qhtws500

            Mainform.qtwshe = Mainform.qtwshe150
            Mainform.qtwshe1 = Mainform.qtwshe150
            Mainform.qtwshe2 = Mainform.qtwshe500

            Mainform.An1 = 150
            Mainform.An2 = 500

        ElseIf An <= 500 Then
            Mainform.qtws1 = Mainform.qtws150
            Mainform.qtws2 = Mainform.qtws500

            Mainform.qhtws1 = Mainform.qhtws150
            Mainform.qhtws2 = Mainform.qhtws500

            Mainform.qtwshe1 = Mainform.qtwshe150
            Mainform.qtwshe2 = Mainform.qtwshe500

            Mainform.An1 = 150
            Mainform.An2 = 500
            ' An1 and An2 must be set before these calls because each interpolation divides by
            ' their difference.
            WW_Speicher_interpolieren()
            Mainform.qtws = Mainform.qtws
            WW_Speicher_Gutschrift_interpolieren()
            Mainform.qhtws = Mainform.qhtws
            WW_Speicher_Hilfsenergie_interpolieren()
            Mainform.qtwshe = Mainform.qtwshe

        Else
            ' Example for Zentralspeicher_innerhalb with An 1500: 0.4 + (1.4 - 0.4) / 2000 * 1000
            ' = 0.9.
            Mainform.qtws1 = Mainform.qtws500
            Mainform.qtws2 = Mainform.qtws2500

            Mainform.qhtws1 = Mainform.qhtws500
            Mainform.qhtws2 = Mainform.qhtws2500

            Mainform.qtwshe1 = Mainform.qtwshe500
            Mainform.qtwshe2 = Mainform.qtwshe2500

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

    Sub WW_Speicher_interpolieren()
        ' Linear interpolation measured back from the upper point. For An 325, bracket 150/500 and
        ' values 4.2/1.4, the result is 1.4 + 2.8 / 350 * 175 = 2.8. An equal to An2 gives q2 and
        ' An equal to An1 gives q1.
        Mainform.qtws = Mainform.qtws2 + (Mainform.qtws1 - Mainform.qtws2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub
    Sub WW_Speicher_Gutschrift_interpolieren()
        ' Same formula as above, applied to the qhtws pair with the bracket set by the selection
        ' routine.
        Mainform.qhtws = Mainform.qhtws2 + (Mainform.qhtws1 - Mainform.qhtws2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub
    Sub WW_Speicher_Hilfsenergie_interpolieren()
        ' Same formula again for the qtwshe pair; all three routines share An1, An2 and An.
        Mainform.qtwshe = Mainform.qtwshe2 + (Mainform.qtwshe1 - Mainform.qtwshe2) / (Mainform.An2 - Mainform.An1) * (Mainform.An2 - An)
    End Sub

    Sub Anlagenkennwerte_anzeigen()
        ' Final values are formatted with N4, which gives four decimals and group separators under
        ' the current culture, while bracket values use default conversion. The Baujahr and Größe
        ' entries for generator, distribution and storage show empty strings.
        MsgBox("Erzeuger: " & Mainform.WWErzeugerTyp & vbLf & "Baujahr: " & "" & vbLf & "Nutzfäche: " & An & vbLf & "An1: " & Mainform.An1 & vbLf & "An2: " & Mainform.An2 & vbLf & "Größe: " & "" & vbLf & "etwg: " & Mainform.etwg.ToString("N4") & vbLf & "etwg1: " & Mainform.etwg1 & vbLf & "etwg2: " & Mainform.etwg2 & vbLf & "qtwghe: " & Mainform.qtwghe.ToString("N4") & vbLf & "qtwghe1: " & Mainform.qtwghe1 & vbLf & "qtwghe2: " & Mainform.qtwghe2 & vbLf & vbLf & "Verteilung: " & vbLf & "Baujahr: " & "" & vbLf & "Typ: " & Mainform.ComboBoxWWVerteilungTyp.SelectedItem & vbLf & "qtwd: " & Mainform.qtwd.ToString("N4") & vbLf & "qtwd1: " & Mainform.qtwd1 & vbLf & "qtwd2: " & Mainform.qtwd2 & vbLf & "qhtwd: " & Mainform.qhtwd.ToString("N4") & vbLf & "qhtwd1: " & Mainform.qhtwd1 & vbLf & "qhtwd2: " & Mainform.qhtwd2 & vbLf & "qtwdhe: " & Mainform.qtwdhe.ToString("N4") & vbLf & "qtwdhe1: " & Mainform.qtwdhe1 & vbLf & "qtwdhe2: " & Mainform.qtwdhe2 & vbLf & vbLf & "Speicherung: " & vbLf & "Baujahr: " & "" & vbLf & "qtws: " & Mainform.qtws.ToString("N4") & vbLf & "qtws1: " & Mainform.qtws1 & vbLf & "qtws2: " & Mainform.qtws2 & vbLf & "qhtws: " & Mainform.qhtws.ToString("N4") & vbLf & "qhtws1: " & Mainform.qhtws1 & vbLf & "qhtws2: " & Mainform.qhtws2 & vbLf & "qtwshe: " & Mainform.qtwshe.ToString("N4") & vbLf & "qtwshe1: " & Mainform.qtwshe1 & vbLf & "qtwshe2: " & Mainform.qtwshe2 & vbLf & vbLf & "Solaranlage: " & Mainform.WWErzeugerTyp_s & vbLf & "Baujahr: " & Mainform.Erzeugerbaujahr_s & vbLf & "setwg: " & Mainform.setwg.ToString("N4") & vbLf & "setwg1: " & Mainform.setwg1 & vbLf & "setwg2: " & Mainform.setwg2 & vbLf & "sqtwghe: " & Mainform.sqtwghe.ToString("N4") & vbLf & "sqtwghe1: " & Mainform.sqtwghe1 & vbLf & "sqtwghe2: " & Mainform.sqtwghe2 & vbLf & vbLf)
    End Sub

End Module
