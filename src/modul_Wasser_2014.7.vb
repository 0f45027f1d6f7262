' Derives per-area values for the hot-water storage type that was chosen, for the current usable
' area An. Each storage-type routine writes three series (qtws, qhtws, qtwshe) of support values
' on mainform at 150, 500 and 2500 m², then calls Teil_5_WW_Speicher_Nutzfläche_mod. That routine
' picks the bracketing pair for An, stores it as the two end values and An1/An2, and fills the
' *_mod results, interpolating linearly between 150 and 2500. Speicher_ohne_mod instead sets all
' these fields to zero. Anlagenkennwerte_anzeigen_mod shows the stored results in one message box.
Option Explicit On
Option Infer Off

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Module modul_Wasser_2014

'Module geändert am 05.02.2013



'##############################################################################
'Allgemeine Module für Lastprofil2014
'##############################################################################

#Region "Modul für das Unterprogramm Zentralspeicher_ausserhalb"
    ''' <summary>
    ''' Support values for a central storage outside the flat. Compared with the inside variant,
    ''' qtws is higher, the qhtws series is zero and qtwshe is the same.
    ''' </summary>
    Public Sub Zentralspeicher_ausserhalb_mod()
        mainform.qtws150 = 5.1
        mainform.qtws500 = 1.8
        mainform.qtws2500 = 0.5

        mainform.qhtws150 = 0 'Zetnralspeicher außerhalb der Wohnung. D.h. es gibt keine Wärmegutschriften durch Hilfsenergie des Speichers.
        mainform.qhtws500 = 0
        mainform.qhtws2500 = 0

        mainform.qtwshe150 = 0.2   'Zentraler Speicher: Kreislaufpumpe.
        mainform.qtwshe500 = 0.2
        mainform.qtwshe2500 = 0.3

        ' Must run after all nine support values are set, because it reads them. Calling it
        ' earlier would compute from the values the previous storage type left behind.
        Teil_5_WW_Speicher_Nutzfläche_mod()
    End Sub

#End Region
#Region "Modul für das Unterprogramm Zentralspeicher_innerhalb"
    Public Sub Zentralspeicher_innerhalb_mod()
        mainform.qtws150 = 4.2
        mainform.qtws500 = 1.4
        mainform.qtws2500 = 0.4

        mainform.qhtws150 = 2.2 'Zetnralspeicher innerhalb der Wohnung. D.h. es gibt Wärmegutschriften durch Hilfsenergie des Speichers.
        mainform.qhtws500 = 0.8
        mainform.qhtws2500 = 0.2

        mainform.qtwshe150 = 0.2   'Zentraler Speicher: Kreislaufpumpe.
        mainform.qtwshe500 = 0.2
        mainform.qtwshe2500 = 0.3

        Teil_5_WW_Speicher_Nutzfläche_mod()
    End Sub

#End Region
#Region "Modul für das Unterprogramm Gasbefeuerter_Speicher"
    ''' <summary>
    ''' qtws is 11.9 at both 500 and 2500, so for any area above 500 m² the result stays 11.9. The
    ''' qhtws and qtwshe series are all zero.
    ''' </summary>
    Public Sub Gasbefeuerter_Speicher_mod()
        mainform.qtws150 = 18.0
        mainform.qtws500 = 11.9
        mainform.qtws2500 = 11.9

        mainform.qhtws150 = 0
        mainform.qhtws500 = 0
        mainform.qhtws2500 = 0

        mainform.qtwshe150 = 0
        mainform.qtwshe500 = 0
        mainform.qtwshe2500 = 0

        Teil_5_WW_Speicher_Nutzfläche_mod()
    End Sub

#End Region
#Region "Modul für das Unterprogramm elektro_Kleinspeicher"
    ''' <summary>
    ''' Each series has the same value at all three support points, so the interpolation gives that
    ''' value for any area. For example, qtws is 1.5 whether An is 200 or 2000.
    ''' </summary>
    Public Sub elektro_Kleinspeicher_mod()
        mainform.qtws150 = 1.5
        mainform.qtws500 = 1.5
        mainform.qtws2500 = 1.5

        mainform.qhtws150 = 0.8
        mainform.qhtws500 = 0.8
        mainform.qhtws2500 = 0.8

        mainform.qtwshe150 = 0
        mainform.qtwshe500 = 0
        mainform.qtwshe2500 = 0

        Teil_5_WW_Speicher_Nutzfläche_mod()
    End Sub

#End Region
#Region "Modul für das Unterprogramm Speicher_ohne"
    ''' <summary>
    ''' Sets every support, end and result value and An1/An2 to zero, and does not call Teil_5. This
    ''' way the fields hold 0 rather than values left over from a storage type chosen earlier.
    ''' </summary>
    Public Sub Speicher_ohne_mod() 'Modul für die Eingabe Ohne. Damit es keine zufälligen Werte übernimmt.
        mainform.qtws_mod = 0
        mainform.qtws1 = 0
        mainform.qtws2 = 0
        mainform.qtws150 = 0
        mainform.qtws500 = 0
        mainform.qtws2500 = 0
        mainform.qhtws_mod = 0
        mainform.qhtws1 = 0
        mainform.qhtws2 = 0
        mainform.qhtws150 = 0
        mainform.qhtws500 = 0
        mainform.qhtws2500 = 0
        mainform.qtwshe_mod = 0
        mainform.qtwshe1 = 0
        mainform.qtwshe2 = 0
        mainform.qtwshe150 = 0
        mainform.qtwshe500 = 0
        mainform.qtwshe2500 = 0

        mainform.An1 = 0
        mainform.An2 = 0
    End Sub
#End Region
#Region "Modul für Teil_5_WW_Speicher_Nutzfläche"
    ''' <summary>
    ''' Branches split at 150, 500 and 2500, and the boundary areas fall into the interpolating
    ''' branches. At An = 150, 500 or 2500 the interpolation returns exactly the support value, so
    ''' the result is continuous across the brackets.
    ''' </summary>
    Public Sub Teil_5_WW_Speicher_Nutzfläche_mod() 'Modul ohne Übergabeparameter.

        '1. Schritt: WW_Speicher_interpolieren
        '--------------------------------------
        If An > 2500 Then 'Ist die solarthermisch beheizte Nutzfläche größer als 2500 m^2, da keine Werte vorhanden sind.
            'darf man nicht mehr hochrechnen, der Wert wird über 2500 m^2 konstant.

            mainform.qtws_mod = mainform.qtws2500
            ' Above 2500 m² the result is held at the 2500 value instead of being extrapolated.
            ' The 500/2500 pair is still stored as end values and An1/An2, but here it only feeds
            ' the display.
            mainform.qtws1 = mainform.qtws500 'Endwert 1
            mainform.qtws2 = mainform.qtws2500 'Endwert 2
            mainform.qhtws_mod = mainform.qhtws2500
            mainform.qhtws1 = mainform.qhtws500 'Endwert 1
            mainform.qhtws2 = mainform.qhtws2500 'Endwert 2
            mainform.qtwshe_mod = mainform.qtwshe2500
            mainform.qtwshe1 = mainform.qtwshe500 'Endwert 1
            mainform.qtwshe2 = mainform.qtwshe2500 'Endwert 2
            mainform.An1 = 500
            mainform.An2 = 2500
        ElseIf An < 150 Then
            'Ab 0 bis 150 m^2
            mainform.qtws_mod = mainform.qtws150
            ' Below 150 m² the 150 value is used unchanged, not extended along the 150–500 line.
            ' The 150/500 pair is still stored for the display.
            mainform.qtws1 = mainform.qtws150 'Endwert 1
            mainform.qtws2 = mainform.qtws500 'Endwert 2
            mainform.qhtws_mod = mainform.qhtws150
            mainform.qhtws1 = mainform.qhtws150 'Endwert 1
            mainform.qhtws2 = mainform.qhtws500 'Endwert 2
            mainform.qtwshe_mod = mainform.qtwshe150
            mainform.qtwshe1 = mainform.qtwshe150 'Endwert 1
            mainform.qtwshe2 = mainform.qtwshe500 'Endwert 2
            mainform.An1 = 150
            mainform.An2 = 500

        ElseIf An <= 500 Then 'Bei Größen zwischen 150 bis 500 m^2 wird interpoliert.
            'Ab 150 bis 500 m^2  
            mainform.qtws1 = mainform.qtws150 'Endwert 1
            mainform.qtws2 = mainform.qtws500 'Endwert 2
            mainform.qhtws1 = mainform.qhtws150 'Endwert 1
            mainform.qhtws2 = mainform.qhtws500 'Endwert 2
            mainform.qtwshe1 = mainform.qtwshe150 'Endwert 1
            mainform.qtwshe2 = mainform.qtwshe500 'Endwert 2
            mainform.An1 = 150
            mainform.An2 = 500
            ' The interpolation routines read the end values and An1/An2 set just above, so those
            ' assignments must stay before these calls. For the outside central storage at An =
            ' 325: 1.8 + (5.1 - 1.8) / (500 - 150) * (500 - 325) = 1.8 + 1.65 = 3.45.
            WW_Speicher_interpolieren_mod()
            mainform.qtws_mod = mainform.qtws_mod
            WW_Speicher_Gutschrift_interpolieren_mod()
            mainform.qhtws_mod = mainform.qhtws_mod
            WW_Speicher_Hilfsenergie_interpolieren_mod()
            mainform.qtwshe_mod = mainform.qtwshe_mod

        Else
            'Ab 500 bis 2500 m^2
            mainform.qtws1 = mainform.qtws500 'Endwert 1
            mainform.qtws2 = mainform.qtws2500 'Endwert 2
            mainform.qhtws1 = mainform.qhtws500 'Endwert 1
            mainform.qhtws2 = mainform.qhtws2500 'Endwert 2
            mainform.qtwshe1 = mainform.qtwshe500 'Endwert 1
            mainform.qtwshe2 = mainform.qtwshe2500 'Endwert 2
            mainform.An1 = 500
            mainform.An2 = 2500
            ' Same steps on the 500/2500 pair. For the outside central storage at An = 1500: 0.5 +
            ' (1.8 - 0.5) / 2000 * 1000 = 0.5 + 0.65 = 1.15.
            WW_Speicher_interpolieren_mod()
            mainform.qtws_mod = mainform.qtws_mod
            WW_Speicher_Gutschrift_interpolieren_mod()
            mainform.qhtws_mod = mainform.qhtws_mod
            WW_Speicher_Hilfsenergie_interpolieren_mod()
            mainform.qtwshe_mod = mainform.qtwshe_mod

        End If

    End Sub
#End Region
#Region "Modul für das Unterprogramm WW_Speicher_interpolieren"
    Public Sub WW_Speicher_interpolieren_mod()
        ' Linear interpolation written from the upper end. At An = An2 the second term is zero and
        ' the result is end value 2. At An = An1 the factor (An2 - An) / (An2 - An1) is 1 and the
        ' result is end value 1. An1 must differ from An2; the caller sets 150/500 or 500/2500.
        mainform.qtws_mod = mainform.qtws2 + (mainform.qtws1 - mainform.qtws2) / (mainform.An2 - mainform.An1) * (mainform.An2 - An)
    End Sub
#End Region
#Region "Modul für das Unterprogramm WW_Speicher_Gutschrift_interpolieren"
    Public Sub WW_Speicher_Gutschrift_interpolieren_mod()
        ' Same formula as WW_Speicher_interpolieren_mod, applied to the qhtws end values. It
        ' relies on the same An1/An2 already being set.
        mainform.qhtws_mod = mainform.qhtws2 + (mainform.qhtws1 - mainform.qhtws2) / (mainform.An2 - mainform.An1) * (mainform.An2 - An)
    End Sub
#End Region
#Region "Modul für das Unterprogramm WW_Speicher_Hilfsenergie_interpolieren"
    Public Sub WW_Speicher_Hilfsenergie_interpolieren_mod()
        ' Same formula again for the qtwshe end values, so all three results share one bracket and
        ' one weight.
        mainform.qtwshe_mod = mainform.qtwshe2 + (mainform.qtwshe1 - mainform.qtwshe2) / (mainform.An2 - mainform.An1) * (mainform.An2 - An)
    End Sub
#End Region
#Region "Modul für das Unterprogramm Anlagenkennwerte_anzeigen"
    ''' <summary>
    ''' Only reads fields, so it shows whatever the last run of the routines above left, grouped as
    ''' Erzeuger, Verteilung, Speicherung and Solaranlage. The *_mod results are formatted with N4
    ''' (four decimals, culture-dependent separators), while the end values use the default string
    ''' conversion.
    ''' </summary>
    Public Sub Anlagenkennwerte_anzeigen_mod()
        MsgBox(
               "Erzeuger: " & mainform.WWErzeugerTyp_mod & vbLf &
               "Baujahr: " & "" & VbLf &
               "Nutzfäche: " & An & VbLf &
               "An1: " & mainform.An1 & VbLf &
               "An2: " & mainform.An2 & VbLf &
               "Größe: " & "" & VbLf &
               "etwg_mod: " & mainform.etwg_mod.ToString("N4") & VbLf &
               "etwg1: " & mainform.etwg1 & VbLf &
               "etwg2: " & mainform.etwg2 & VbLf &
               "qtwghe_mod: " & mainform.qtwghe_mod.ToString("N4") & VbLf &
               "qtwghe1: " & mainform.qtwghe1 & VbLf &
               "qtwghe2: " & mainform.qtwghe2 & VbLf &
               vbLf &
               "Verteilung: " & vbLf &
               "Baujahr: " & "" & VbLf &
               "Typ: " & mainform.ComboBoxmWWVerteilungTyp.SelectedItem & vbLf &
               "qtwd_mod: " & mainform.qtwd_mod.ToString("N4") & vbLf &
               "qtwd1: " & mainform.qtwd1 & vbLf &
               "qtwd2: " & mainform.qtwd2 & vbLf &
               "qhtwd_mod: " & mainform.qhtwd_mod.ToString("N4") & vbLf &
               "qhtwd1: " & mainform.qhtwd1 & vbLf &
               "qhtwd2: " & mainform.qhtwd2 & vbLf &
               "qtwdhe_mod: " & mainform.qtwdhe_mod.ToString("N4") & vbLf &
               "qtwdhe1: " & mainform.qtwdhe1 & vbLf &
               "qtwdhe2: " & mainform.qtwdhe2 & vbLf &
               vbLf &
               "Speicherung: " & vbLf &
               "Baujahr: " & "" & VbLf &
               "qtws_mod: " & mainform.qtws_mod.ToString("N4") & vbLf &
               "qtws1: " & mainform.qtws1 & vbLf &
               "qtws2: " & mainform.qtws2 & vbLf &
               "qhtws_mod: " & mainform.qhtws_mod.ToString("N4") & vbLf &
               "qhtws1: " & mainform.qhtws1 & vbLf &
               "qhtws2: " & mainform.qhtws2 & vbLf &
               "qtwshe_mod: " & mainform.qtwshe_mod.ToString("N4") & vbLf &
               "qtwshe1: " & mainform.qtwshe1 & vbLf &
               "qtwshe2: " & mainform.qtwshe2 & vbLf &
               vbLf &
               "Solaranlage: " & mainform.WWErzeugerTyp_s_mod & vbLf &
               "Baujahr: " & mainform.Erzeugerbaujahr_s_mod & VbLf &
               "setwg_mod: " & mainform.setwg_mod.ToString("N4") & vbLf &
               "setwg1: " & mainform.setwg1 & vbLf &
               "setwg2: " & mainform.setwg2 & vbLf &
               "sqtwghe_mod: " & mainform.sqtwghe_mod.ToString("N4") & vbLf &
               "sqtwghe1: " & mainform.sqtwghe1 & vbLf &
               "sqtwghe2: " & mainform.sqtwghe2 & vbLf & vbLf)
    End Sub
#End Region

End Module
