''' <summary>
''' Computes an annual heat demand for a building from the values entered on Mainform, keeping
''' inputs and intermediate results in public module fields rather than returning them. HP_Verfahren
''' derives floor area, volume, envelope area, the heat-loss terms HT and HV, solar and internal
''' gains, and finally QH and qhm2. HP_Verfahren_Verbrauch repeats those steps but can scale two
''' factors by VerbrauchForm.Verbrauchsabgleich_Faktor. HP_Verfahren_mod reruns the chain with
''' values held on Mainform, writes to separate _mod fields, and compares QH_mod with the QH left by
''' the last base run. HP_Verfahren_anzeigen only reads the base fields, so a base routine must run
''' before it to show current values.
''' </summary>
Module modul_HP_Verfahren
#Region "Declaration"
    ''' <summary>
    ''' Added per square metre of the total envelope area Ah to both HT and HT_mod; with Ah = 400 it
    ''' contributes 0.1 × 400 = 40.
    ''' </summary>
    Public deltaUwb As Double = 0.1

    ''' <summary>
    ''' Shared base results: each call of HP_Verfahren or HP_Verfahren_Verbrauch overwrites them,
    ''' and HP_Verfahren_anzeigen and HP_Verfahren_mod read whatever the last call left.
    ''' </summary>
    Public An As Double
    Public QH As Double
    Public qhm2 As Double
    Public thp As Integer

    Public Aw As Double
    Public fa As Double
    Public Ve As Double
    Public fv As Double
    Public Vl As Double
    Public Ah As Double
    Public AV As Double

    ''' <summary>
    ''' Each envelope component keeps four values: its area from the matching Num…Fläche control,
    ''' the value from the matching NumericUpDown…UWert control, a fixed weighting factor, and their
    ''' product, which is summed into HT. Components excluded by the track bar selections get all
    ''' four set to zero.
    ''' </summary>
    Public FDm2 As Double
    Public FDHT As Double
    Public UFD As Double
    Public FXFD As Double

    Public SDm2 As Double
    Public SDHT As Double
    Public USD As Double
    Public FXSD As Double

    Public OGDm2 As Double
    Public OGDHT As Double
    Public UOGD As Double
    Public FXOGD As Double

    Public AWm2 As Double
    Public AWHT As Double
    Public FXAW As Double
    Public UAW As Double

    Public FEm2 As Double
    Public FEHT As Double
    Public FXFE As Double
    Public UFE As Double

    Public KDm2 As Double
    Public KDHT As Double
    Public UKD As Double
    Public FXKD As Double

    Public KWm2 As Double
    Public KWHT As Double
    Public UKW As Double
    Public FXKW As Double

    Public BPm2 As Double
    Public BPHT As Double
    Public UBP As Double
    Public FXBP As Double

    Public HT As Double
    Public HTM As Double

    Public HV As Double
    Public fvl As Double

    Public Ij As Integer
    Public QSol As Double
    Public fi As Integer
    Public QI As Double

    Public fgt As Double
    Public nhp As Double

    ''' <summary>
    ''' Results of HP_Verfahren_mod, kept apart from the base fields so both states stay available
    ''' for comparison.
    ''' </summary>
    Public QH_mod As Double
    Public qhm2_mod As Double
    Public thp_mod As Integer

    Public FDHT_mod As Double
    Public SDHT_mod As Double
    Public OGDHT_mod As Double
    Public AWHT_mod As Double
    Public FEHT_mod As Double
    Public KDHT_mod As Double
    Public KWHT_mod As Double
    Public BPHT_mod As Double
    Public HT_mod As Double
    Public HT_mod_Verbesserung As Double
    Public HTM_mod As Double

    Public HV_mod As Double
    ''' <summary>
    ''' Text for the airtightness choice in HP_Verfahren_mod; it keeps its previous value when none
    ''' of the three radio buttons is checked.
    ''' </summary>
    Public Dichtzustand_mod As String
    Public fvl_mod As Double

    Public Ij_mod As Integer
    Public QSol_mod As Double
    Public fi_mod As Integer
    Public QI_mod As Double

    Public fgt_mod As Double
    Public nhp_mod As Double

#End Region
    ''' <summary>
    ''' Runs the base chain from the current Mainform control values; nothing is returned. Example
    ''' with Aw = 100 and fewer than 4 storeys: An = 1.2 × 100 = 120, Ve = 120 / 0.32 = 375, Vl =
    ''' 0.76 × 375 = 285.
    ''' </summary>
    Public Sub HP_Verfahren()
        'Grunddaten
        Aw = Convert.ToDouble(Mainform.NumGrunddatenWohnfläche.Value)
        ' The larger factor needs both conditions: fewer than 3 units and the Keller track bar at
        ' 3.
        If Mainform.NumGrunddatenWohneinheit.Value < 3 And Mainform.TrackBarGebäudeKeller.Value = 3 Then
            fa = 1.35
        Else
            fa = 1.2
        End If
        An = fa * Aw
        ' Aw = 0 makes An and Ve zero; the later Double divisions by An and Ve then yield Infinity
        ' or NaN instead of raising an exception.
        Ve = An / 0.32
        If Mainform.NumGrunddatenGeschosse.Value < 4 Then
            fv = 0.76
        Else
            fv = 0.8
        End If
        Vl = fv * Ve

        'Auswahl Dach
        If Mainform.TrackBarGebäudeDach.Value > 0 Then
            FDm2 = 0
            FDHT = 0
            UFD = 0
            FXFD = 0
        Else
            FDm2 = Convert.ToDouble(Mainform.NumFDFläche.Value)
            UFD = Convert.ToDouble(Mainform.NumericUpDownFDUWert.Value)
            FXFD = 1
            FDHT = FDm2 * UFD * FXFD
        End If
        If Mainform.TrackBarGebäudeDach.Value < 2 Then
            SDm2 = 0
            SDHT = 0
            USD = 0
            FXSD = 0
        Else
            SDm2 = Convert.ToDouble(Mainform.NumSDFläche.Value)
            USD = Convert.ToDouble(Mainform.NumericUpDownSDUWert.Value)
            FXSD = 1
            SDHT = SDm2 * USD * FXSD
        End If
        If Mainform.TrackBarGebäudeDach.Value = 0 Or Mainform.TrackBarGebäudeDach.Value = 3 Then
            OGDm2 = 0
            OGDHT = 0
            UOGD = 0
            FXOGD = 0
        Else
            OGDm2 = Convert.ToDouble(Mainform.NumOGDFläche.Value)
            UOGD = Convert.ToDouble(Mainform.NumericUpDownOGDUWert.Value)
            ' OGD is weighted by 0.8, unlike FD and SD, which use 1.
            FXOGD = 0.8
            OGDHT = OGDm2 * UOGD * FXOGD
        End If

        'Wände, Fenster
        AWm2 = Convert.ToDouble(Mainform.NumAWFläche.Value)
        UAW = Convert.ToDouble(Mainform.NumericUpDownAWUWert.Value)
        FXAW = 1
        AWHT = AWm2 * UAW * FXAW
        FEm2 = Convert.ToDouble(Mainform.NumFEFläche.Value)
        UFE = Convert.ToDouble(Mainform.NumericUpDownFEUWert.Value)
        FXFE = 1
        FEHT = FEm2 * UFE * FXFE

        'Auswahl Keller
        If Mainform.TrackBarGebäudeKeller.Value = 0 Or Mainform.TrackBarGebäudeKeller.Value = 3 Then
            KDm2 = 0
            KDHT = 0
            UKD = 0
            FXKD = 0
        Else
            KDm2 = Convert.ToDouble(Mainform.NumKDFläche.Value)
            UKD = Convert.ToDouble(Mainform.NumericUpDownKDUWert.Value)
            FXKD = 0.6
            KDHT = KDm2 * UKD * FXKD
        End If
        If Mainform.TrackBarGebäudeKeller.Value < 2 Then
            KWm2 = 0
            KWHT = 0
            UKW = 0
            FXKW = 0
        Else
            KWm2 = Convert.ToDouble(Mainform.NumKWFläche.Value)
            UKW = Convert.ToDouble(Mainform.NumericUpDownKWUWert.Value)
            FXKW = 0.6
            KWHT = KWm2 * UKW * FXKW
        End If
        If Mainform.TrackBarGebäudeKeller.Value = 1 Then
            BPm2 = 0
            BPHT = 0
            UBP = 0
            FXBP = 0
        Else
            BPm2 = Convert.ToDouble(Mainform.NumBPFläche.Value)
            UBP = Convert.ToDouble(Mainform.NumericUpDownBPUWert.Value)
            FXBP = 0.6
            BPHT = BPm2 * UBP * FXBP
        End If

        ' Excluded components were zeroed above, so they add nothing to Ah. Ah = 0 makes AV and
        ' HTM NaN rather than failing.
        Ah = FDm2 + SDm2 + OGDm2 + AWm2 + FEm2 + KDm2 + KWm2 + BPm2
        AV = Ah / Ve

        ' HT is the sum of all area × value × factor products plus the flat surcharge deltaUwb ×
        ' Ah.
        HT = FDHT + SDHT + OGDHT + AWHT + FEHT + KDHT + KWHT + BPHT + (deltaUwb * Ah)

        ' Airtightness 0 gives 0.27, 1 gives 0.19, and any other value gives 0.163; with Ve = 375
        ' and setting 1, HV = 71.25.
        If Mainform.TrackBarGebäudeLuftdichtheit.Value = 0 Then
            fvl = 0.27
        ElseIf Mainform.TrackBarGebäudeLuftdichtheit.Value = 1 Then
            fvl = 0.19
        Else
            fvl = 0.163
        End If
        HV = fvl * Ve

        'Gewinne
        Dim Ahv As Double = (HT + HV) / An
        If Ahv < 2 Then
            Ij = 155
        ElseIf Ahv > 4 Then
            Ij = 480
        Else
            Ij = 300
        End If
        ' The window area is read from the control again and the g-value comes from TextBoxFEgwert
        ' through CDbl, which throws if the text cannot be converted; the fields assigned above
        ' are then already overwritten while QSol, QI and QH keep older values. Example: 300 ×
        ' 0.567 × 20 × 0.6 = 2041.2.
        QSol = Ij * 0.567 * Convert.ToDouble(Mainform.NumFEFläche.Value) * CDbl(Mainform.TextBoxFEgwert.Text)

        If Ahv < 2 Then
            fi = 22
        ElseIf Ahv > 4 Then
            fi = 36
        Else
            fi = 29
        End If
        ' Example: 29 × 120 = 3480.
        QI = fi * An

        If Ahv < 2 Then
            fgt = 66
            nhp = 0.95
            thp = 185
        ElseIf Ahv > 4 Then
            fgt = 82
            nhp = 0.85
            thp = 275
        Else
            fgt = 75
            nhp = 0.9
            thp = 220
        End If

        ' Losses scaled by fgt minus gains scaled by nhp. Example: 75 × 271.25 − 0.9 × (2041.2 +
        ' 3480) = 15374.67, so qhm2 = 15374.67 / 120 ≈ 128.12.
        QH = fgt * (HT + HV) - nhp * (QSol + QI)
        qhm2 = QH / An
        ' Ah = 0 makes HTM NaN or Infinity.
        HTM = HT / Ah
    End Sub
    ''' <summary>
    ''' Identical to HP_Verfahren up to QI and differs only in how fgt and nhp are chosen, so a
    ''' change to the shared steps must be made in both routines.
    ''' </summary>
    Public Sub HP_Verfahren_Verbrauch()
        'Grunddaten
        Aw = Convert.ToDouble(Mainform.NumGrunddatenWohnfläche.Value)
        If Mainform.NumGrunddatenWohneinheit.Value < 3 And Mainform.TrackBarGebäudeKeller.Value = 3 Then
            fa = 1.35
        Else
            fa = 1.2
        End If
        An = fa * Aw
        Ve = An / 0.32
        If Mainform.NumGrunddatenGeschosse.Value < 4 Then
            fv = 0.76
        Else
            fv = 0.8
        End If
        Vl = fv * Ve

        'Auswahl Dach
        If Mainform.TrackBarGebäudeDach.Value > 0 Then
            FDm2 = 0
            FDHT = 0
            UFD = 0
            FXFD = 0
        Else
            FDm2 = Convert.ToDouble(Mainform.NumFDFläche.Value)
            UFD = Convert.ToDouble(Mainform.NumericUpDownFDUWert.Value)
            FXFD = 1
            FDHT = FDm2 * UFD * FXFD
        End If
        If Mainform.TrackBarGebäudeDach.Value < 2 Then
            SDm2 = 0
            SDHT = 0
            USD = 0
            FXSD = 0
        Else
            SDm2 = Convert.ToDouble(Mainform.NumSDFläche.Value)
            USD = Convert.ToDouble(Mainform.NumericUpDownSDUWert.Value)
            FXSD = 1
            SDHT = SDm2 * USD * FXSD
        End If
        If Mainform.TrackBarGebäudeDach.Value = 0 Or Mainform.TrackBarGebäudeDach.Value = 3 Then
            OGDm2 = 0
            OGDHT = 0
            UOGD = 0
            FXOGD = 0
        Else
            OGDm2 = Convert.ToDouble(Mainform.NumOGDFläche.Value)
            UOGD = Convert.ToDouble(Mainform.NumericUpDownOGDUWert.Value)
            FXOGD = 0.8
            OGDHT = OGDm2 * UOGD * FXOGD
        End If

        'Wände, Fenster
        AWm2 = Convert.ToDouble(Mainform.NumAWFläche.Value)
        UAW = Convert.ToDouble(Mainform.NumericUpDownAWUWert.Value)
        FXAW = 1
        AWHT = AWm2 * UAW * FXAW
        FEm2 = Convert.ToDouble(Mainform.NumFEFläche.Value)
        UFE = Convert.ToDouble(Mainform.NumericUpDownFEUWert.Value)
        FXFE = 1
        FEHT = FEm2 * UFE * FXFE

        'Auswahl Keller
        If Mainform.TrackBarGebäudeKeller.Value = 0 Or Mainform.TrackBarGebäudeKeller.Value = 3 Then
            KDm2 = 0
            KDHT = 0
            UKD = 0
            FXKD = 0
        Else
            KDm2 = Convert.ToDouble(Mainform.NumKDFläche.Value)
            UKD = Convert.ToDouble(Mainform.NumericUpDownKDUWert.Value)
            FXKD = 0.6
            KDHT = KDm2 * UKD * FXKD
        End If
        If Mainform.TrackBarGebäudeKeller.Value < 2 Then
            KWm2 = 0
            KWHT = 0
            UKW = 0
            FXKW = 0
        Else
            KWm2 = Convert.ToDouble(Mainform.NumKWFläche.Value)
            UKW = Convert.ToDouble(Mainform.NumericUpDownKWUWert.Value)
            FXKW = 0.6
            KWHT = KWm2 * UKW * FXKW
        End If
        If Mainform.TrackBarGebäudeKeller.Value = 1 Then
            BPm2 = 0
            BPHT = 0
            UBP = 0
            FXBP = 0
        Else
            BPm2 = Convert.ToDouble(Mainform.NumBPFläche.Value)
            UBP = Convert.ToDouble(Mainform.NumericUpDownBPUWert.Value)
            FXBP = 0.6
            BPHT = BPm2 * UBP * FXBP
        End If

        Ah = FDm2 + SDm2 + OGDm2 + AWm2 + FEm2 + KDm2 + KWm2 + BPm2
        AV = Ah / Ve

        HT = FDHT + SDHT + OGDHT + AWHT + FEHT + KDHT + KWHT + BPHT + (deltaUwb * Ah)

        If Mainform.TrackBarGebäudeLuftdichtheit.Value = 0 Then
            fvl = 0.27
        ElseIf Mainform.TrackBarGebäudeLuftdichtheit.Value = 1 Then
            fvl = 0.19
        Else
            fvl = 0.163
        End If
        HV = fvl * Ve

        'Gewinne
        Dim Ahv As Double = (HT + HV) / An
        If Ahv < 2 Then
            Ij = 155
        ElseIf Ahv > 4 Then
            Ij = 480
        Else
            Ij = 300
        End If
        QSol = Ij * 0.567 * Convert.ToDouble(Mainform.NumFEFläche.Value) * CDbl(Mainform.TextBoxFEgwert.Text)

        If Ahv < 2 Then
            fi = 22
        ElseIf Ahv > 4 Then
            fi = 36
        Else
            fi = 29
        End If
        QI = fi * An

        ' When unchecked, VerbrauchForm.Verbrauchsabgleich_Faktor is written as 1, which also
        ' changes that shared value for any other code reading it.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1

            If Ahv < 2 Then
                fgt = 66
                nhp = 0.95
                thp = 185
            ElseIf Ahv > 4 Then
                fgt = 82
                nhp = 0.85
                thp = 275
            Else
                fgt = 75
                nhp = 0.9
                thp = 220
            End If

        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor

            ' Because fgt and nhp are multiplied by the same factor f, QH becomes exactly f times
            ' the unscaled result: f = 1.1 turns 15374.67 into about 16912.14. thp is not scaled.
            If Ahv < 2 Then
                fgt = 66 * VerbrauchForm.Verbrauchsabgleich_Faktor
                nhp = 0.95 * VerbrauchForm.Verbrauchsabgleich_Faktor
                thp = 185
            ElseIf Ahv > 4 Then
                fgt = 82 * VerbrauchForm.Verbrauchsabgleich_Faktor
                nhp = 0.85 * VerbrauchForm.Verbrauchsabgleich_Faktor
                thp = 275
            Else
                fgt = 75 * VerbrauchForm.Verbrauchsabgleich_Faktor
                nhp = 0.9 * VerbrauchForm.Verbrauchsabgleich_Faktor
                thp = 220
            End If

        End If
        QH = fgt * (HT + HV) - nhp * (QSol + QI)
        qhm2 = QH / An
        HTM = HT / Ah
    End Sub
    ''' <summary>
    ''' Shows only the base fields, not the _mod ones, formatted with N2 in the current culture.
    ''' Before any calculation every numeric field is still 0, so all lines read 0.00.
    ''' </summary>
    Public Sub HP_Verfahren_anzeigen()
        MsgBox("Wohnfläche: " & Aw.ToString("N2") & " m²" & vbLf &
               "Nutzfläche: " & An.ToString("N2") & " m²" & vbLf &
               "beheiztes Gebäudevolumen: " & Ve.ToString("N2") & " m³" & vbLf &
               "Luftvolumen: " & Vl.ToString("N2") & " m³" & vbLf &
               "Hüllfläche: " & Ah.ToString("N2") & " m²" & vbLf &
               "A/V-Verhältnis: " & AV.ToString("N2") & vbLf &
               "Transmissionswärmeverlust: " & HT.ToString("N2") & " W/K" & vbLf &
               "spez. Transmissionswärmeverlust: " & HTM.ToString("N2") & " W/(m²K)" & vbLf &
               "Lüftungswärmeverluste: " & HV.ToString("N2") & " W/K" & vbLf &
               "Solare Gewinne: " & QSol.ToString("N2") & " kWh/a" & vbLf &
               "Interne Gewinne: " & QI.ToString("N2") & " kWh/a" & vbLf &
               "Jahres-Heizwärmebedarf: " & QH.ToString("N2") & " kWh/a" & vbLf &
               "EKZ Jahres-Heizwärmebedarf: " & qhm2.ToString("N2") & " kWh/(m²a)")
    End Sub
    ''' <summary>
    ''' Recomputes the same areas, An, Ve, Ah and AV from the controls, overwriting those shared
    ''' fields, but takes component values from the Mainform.U_Mod_* fields and writes the heat-loss
    ''' results to the _mod fields. The base HT, HV and QH are left unchanged, which the comparison
    ''' at the end depends on.
    ''' </summary>
    Public Sub HP_Verfahren_mod()
        'Grunddaten
        Aw = Convert.ToDouble(Mainform.NumGrunddatenWohnfläche.Value)
        If Mainform.NumGrunddatenWohneinheit.Value < 3 And Mainform.TrackBarGebäudeKeller.Value = 3 Then
            fa = 1.35
        Else
            fa = 1.2
        End If
        An = fa * Aw
        Ve = An / 0.32
        If Mainform.NumGrunddatenGeschosse.Value < 4 Then
            fv = 0.76
        Else
            fv = 0.8
        End If
        Vl = fv * Ve

        'Auswahl Dach
        If Mainform.TrackBarGebäudeDach.Value > 0 Then
            FDm2 = 0
            FDHT_mod = 0
            ' For an excluded component the matching Mainform.U_Mod_* field is set to 0. A value
            ' stored there is lost when the selection changes, and the component then contributes
            ' nothing until the field is set again.
            Mainform.U_Mod_fd = 0
            FXFD = 0
        Else
            FDm2 = Convert.ToDouble(Mainform.NumFDFläche.Value)
            Mainform.U_Mod_fd = Mainform.U_Mod_fd
            FXFD = 1
            ' The value comes from Mainform.U_Mod_fd as it stands; the other included components
            ' below follow the same pattern with their own U_Mod_* field.
            FDHT_mod = FDm2 * Mainform.U_Mod_fd * FXFD
        End If
        If Mainform.TrackBarGebäudeDach.Value < 2 Then
            SDm2 = 0
            SDHT_mod = 0
            Mainform.U_Mod_sd = 0
            FXSD = 0
        Else
            SDm2 = Convert.ToDouble(Mainform.NumSDFläche.Value)
            Mainform.U_Mod_sd = Mainform.U_Mod_sd
            FXSD = 1
            SDHT_mod = SDm2 * Mainform.U_Mod_sd * FXSD
        End If
        If Mainform.TrackBarGebäudeDach.Value = 0 Or Mainform.TrackBarGebäudeDach.Value = 3 Then
            OGDm2 = 0
            OGDHT_mod = 0
            Mainform.U_Mod_od = 0
            FXOGD = 0
        Else
            OGDm2 = Convert.ToDouble(Mainform.NumOGDFläche.Value)
            Mainform.U_Mod_od = Mainform.U_Mod_od
            FXOGD = 0.8
            OGDHT_mod = OGDm2 * Mainform.U_Mod_od * FXOGD
        End If

        'Wände, Fenster
        AWm2 = Convert.ToDouble(Mainform.NumAWFläche.Value)
        Mainform.U_Mod_aw = Mainform.U_Mod_aw
        FXAW = 1
        AWHT_mod = AWm2 * Mainform.U_Mod_aw * FXAW
        FEm2 = Convert.ToDouble(Mainform.NumFEFläche.Value)
        Mainform.U_Mod_fe = Mainform.U_Mod_fe
        FXFE = 1
        FEHT_mod = FEm2 * Mainform.U_Mod_fe * FXFE

        'Auswahl Keller
        If Mainform.TrackBarGebäudeKeller.Value = 0 Or Mainform.TrackBarGebäudeKeller.Value = 3 Then
            KDm2 = 0
            KDHT_mod = 0
            Mainform.U_Mod_kd = 0
            FXKD = 0
        Else
            KDm2 = Convert.ToDouble(Mainform.NumKDFläche.Value)
            Mainform.U_Mod_kd = Mainform.U_Mod_kd
            FXKD = 0.6
            KDHT_mod = KDm2 * Mainform.U_Mod_kd * FXKD
        End If
        If Mainform.TrackBarGebäudeKeller.Value < 2 Then
            KWm2 = 0
            KWHT_mod = 0
            Mainform.U_Mod_kw = 0
            FXKW = 0
        Else
            KWm2 = Convert.ToDouble(Mainform.NumKWFläche.Value)
            Mainform.U_Mod_kw = Mainform.U_Mod_kw
            FXKW = 0.6
            KWHT_mod = KWm2 * Mainform.U_Mod_kw * FXKW
        End If
        If Mainform.TrackBarGebäudeKeller.Value = 1 Then
            BPm2 = 0
            BPHT_mod = 0
            Mainform.U_Mod_bp = 0
            FXBP = 0
        Else
            BPm2 = Convert.ToDouble(Mainform.NumBPFläche.Value)
            Mainform.U_Mod_bp = Mainform.U_Mod_bp
            FXBP = 0.6
            BPHT_mod = BPm2 * Mainform.U_Mod_bp * FXBP
        End If

        Ah = FDm2 + SDm2 + OGDm2 + AWm2 + FEm2 + KDm2 + KWm2 + BPm2
        AV = Ah / Ve

        HT_mod = FDHT_mod + SDHT_mod + OGDHT_mod + AWHT_mod + FEHT_mod + KDHT_mod + KWHT_mod + BPHT_mod + (deltaUwb * Ah)

        ' Option 1 follows the airtightness track bar, as the base calculation does; options 2 and
        ' 3 fix 0.19 and 0.163. If no button is checked, fvl_mod keeps its previous value, and
        ' before any assignment that value is 0, which makes HV_mod 0.
        If Mainform.RadioButtonmdicht1.Checked = True Then
            If Mainform.TrackBarGebäudeLuftdichtheit.Value = 0 Then
                fvl_mod = 0.27
            ElseIf Mainform.TrackBarGebäudeLuftdichtheit.Value = 1 Then
                fvl_mod = 0.19
            Else
                fvl_mod = 0.163
            End If
            Dichtzustand_mod = Mainform.LabelGebäudeLuftdichtheit.Text
        ElseIf Mainform.RadioButtonmdicht2.Checked = True Then
            fvl_mod = 0.19
            Dichtzustand_mod = "ohne Luftdichtheitsprüfung"
        ElseIf Mainform.RadioButtonmdicht3.Checked = True Then
            fvl_mod = 0.163
            Dichtzustand_mod = "mit Luftdichtheitsprüfung"
        End If
        HV_mod = fvl_mod * Ve


        'Gewinne
        Dim Ahv As Double = (HT_mod + HV_mod) / An
        If Ahv < 2 Then
            Ij_mod = 155
        ElseIf Ahv > 4 Then
            Ij_mod = 480
        Else
            Ij_mod = 300
        End If
        ' Index 0 copies the g-value from TextBoxFEgwert into Mainform.g_fe_mod, so CDbl can throw
        ' here as well. Any other index uses the value already held in Mainform.g_fe_mod.
        If Mainform.ComboBoxmfe.SelectedIndex = 0 Then
            Mainform.g_fe_mod = CDbl(Mainform.TextBoxFEgwert.Text)
            QSol_mod = Ij_mod * 0.567 * FEm2 * Mainform.g_fe_mod
        Else
            QSol_mod = Ij_mod * 0.567 * FEm2 * Mainform.g_fe_mod
        End If


        If Ahv < 2 Then
            fi_mod = 22
        ElseIf Ahv > 4 Then
            fi_mod = 36
        Else
            fi_mod = 29
        End If
        QI_mod = fi_mod * An

        ' Same adjustment logic as HP_Verfahren_Verbrauch, including writing 1 into
        ' VerbrauchForm.Verbrauchsabgleich_Faktor when the box is unchecked.
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            VerbrauchForm.Verbrauchsabgleich_Faktor = 1

            If Ahv < 2 Then
                fgt_mod = 66
                nhp_mod = 0.95
                thp_mod = 185
            ElseIf Ahv > 4 Then
                fgt_mod = 82
                nhp_mod = 0.85
                thp_mod = 275
            Else
                fgt_mod = 75
                nhp_mod = 0.9
                thp_mod = 220
            End If

        Else
            VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor

            If Ahv < 2 Then
                fgt_mod = 66 * VerbrauchForm.Verbrauchsabgleich_Faktor
                nhp_mod = 0.95 * VerbrauchForm.Verbrauchsabgleich_Faktor
                thp_mod = 185
            ElseIf Ahv > 4 Then
                fgt_mod = 82 * VerbrauchForm.Verbrauchsabgleich_Faktor
                nhp_mod = 0.85 * VerbrauchForm.Verbrauchsabgleich_Faktor
                thp_mod = 275
            Else
                fgt_mod = 75 * VerbrauchForm.Verbrauchsabgleich_Faktor
                nhp_mod = 0.9 * VerbrauchForm.Verbrauchsabgleich_Faktor
                thp_mod = 220
            End If

        End If

        QH_mod = fgt_mod * (HT_mod + HV_mod) - nhp_mod * (QSol_mod + QI_mod)
        ' Percentage change from the QH of the last base run; negative values mean a lower demand.
        ' Example: QH = 15000 and QH_mod = 12000 give 80 − 100 = −20. If QH is 0, the Double
        ' division gives Infinity or NaN.
        HT_mod_Verbesserung = ((QH_mod / QH) * 100) - 100
        qhm2_mod = QH_mod / An
        ' Uses the same Ah as the base run, so HTM_mod differs from HTM only through HT_mod.
        HTM_mod = HT_mod / Ah
    End Sub
End Module
