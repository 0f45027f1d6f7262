''' <summary>
''' Computes a building energy balance of gains, losses and supplied energy from values held in
''' other modules and on Mainform, and stores every term in public module-level fields for other
''' code to read. Energiebilanz fills the plain fields, and Energiebilanz_mod fills the parallel
''' _mod fields with the same formulas from the _mod inputs, while the component areas, deltaUwb and
''' An are shared by both. Energiebilanz_Gesamt_anzeigen only formats the plain fields into a
''' message box, so Energiebilanz has to run first or the box shows zeros or stale values. Neither
''' routine takes parameters or returns anything, so all inputs must already be computed when they
''' are called.
''' </summary>
Module modul_Bilanz

#Region "Gesamt"
    Public abgleich As Double

    ''' <summary>
    ''' Gain terms written by Energiebilanz; bilanz_gewinne holds their sum.
    ''' </summary>
    Public bilanz_solar As Double
    Public bilanz_intern As Double
    Public bilanz_solaranlage As Double
    Public bilanz_heizung As Double
    Public bilanz_wasser As Double
    Public bilanz_gewinne As Double

    ''' <summary>
    ''' Loss terms, one per building component plus ventilation, heating and hot water;
    ''' bilanz_verluste holds the sum of all nineteen of them.
    ''' </summary>
    Public bilanz_fd As Double
    Public bilanz_sd As Double
    Public bilanz_od As Double
    Public bilanz_aw As Double
    Public bilanz_fe As Double
    Public bilanz_kd As Double
    Public bilanz_kw As Double
    Public bilanz_bp As Double
    Public bilanz_luft As Double
    Public bilanz_hzg_erz As Double
    Public bilanz_hzg_vert As Double
    Public bilanz_hzg_über As Double
    Public bilanz_hzg_spei As Double
    Public bilanz_hzg_strom As Double
    Public bilanz_ww_erz As Double
    Public bilanz_ww_vert As Double
    Public bilanz_ww_spei As Double
    Public bilanz_ww_strom As Double
    Public bilanz_ww_zapf As Double
    Public bilanz_verluste As Double

    ''' <summary>
    ''' Supplied energy; bilanz_zufuhr is the sum of the fuel and auxiliary energy copied in here.
    ''' </summary>
    Public bilanz_endenergie As Double
    Public bilanz_hilfsenergie As Double

    Public bilanz_zufuhr As Double
#End Region

#Region "Gesamt mod"
    ''' <summary>
    ''' Mirror of the fields above for the _mod variant, written only by Energiebilanz_mod; the
    ''' display routine does not read them.
    ''' </summary>
    Public bilanz_solar_mod As Double
    Public bilanz_intern_mod As Double
    Public bilanz_solaranlage_mod As Double
    Public bilanz_heizung_mod As Double
    Public bilanz_wasser_mod As Double
    Public bilanz_gewinne_mod As Double

    Public bilanz_fd_mod As Double
    Public bilanz_sd_mod As Double
    Public bilanz_od_mod As Double
    Public bilanz_aw_mod As Double
    Public bilanz_fe_mod As Double
    Public bilanz_kd_mod As Double
    Public bilanz_kw_mod As Double
    Public bilanz_bp_mod As Double
    Public bilanz_luft_mod As Double
    Public bilanz_hzg_erz_mod As Double
    Public bilanz_hzg_vert_mod As Double
    Public bilanz_hzg_über_mod As Double
    Public bilanz_hzg_spei_mod As Double
    Public bilanz_hzg_strom_mod As Double
    Public bilanz_ww_erz_mod As Double
    Public bilanz_ww_vert_mod As Double
    Public bilanz_ww_spei_mod As Double
    Public bilanz_ww_strom_mod As Double
    Public bilanz_ww_zapf_mod As Double
    Public bilanz_verluste_mod As Double

    Public bilanz_endenergie_mod As Double
    Public bilanz_hilfsenergie_mod As Double

    Public bilanz_zufuhr_mod As Double
#End Region

    Sub Energiebilanz()
        'Gewinne
        bilanz_solar = QSol * nhp
        bilanz_intern = QI * nhp
        ' alpha_twg_solar is treated as a percentage, e.g. Summe_q_ww 12.5, alpha_twg_solar 60 and
        ' An 150 give 12.5 * 0.6 * 150 = 1125.
        bilanz_solaranlage = Summe_q_ww * (alpha_twg_solar / 100) * An
        ' The generator term is a gain only when it comes out zero or negative, and then its
        ' magnitude is stored; e.g. Summe_q_hzg 100, eg 0.9, qhtw 0, An 150 gives (100 * -0.1) *
        ' 150 = -1500, so the gain is 1500 and bilanz_hzg_erz below becomes 0.
        bilanz_heizung = (Summe_q_hzg * (Mainform.eg - 1) - qhtw) * An
        If bilanz_heizung <= 0 Then
            bilanz_heizung = bilanz_heizung * -1
        Else
            bilanz_heizung = 0
        End If
        ' Same split for hot water, with alpha_twg as a percentage; a positive product is recorded
        ' as the loss bilanz_ww_erz instead, so at most one of the two is non-zero.
        bilanz_wasser = (Summe_q_ww * (alpha_twg / 100) * (Mainform.etwg - 1)) * An
        If bilanz_wasser <= 0 Then
            bilanz_wasser = bilanz_wasser * -1
        Else
            bilanz_wasser = 0
        End If
        bilanz_gewinne = bilanz_solar + bilanz_intern + bilanz_solaranlage + bilanz_heizung + bilanz_wasser

        'Einzelverluste
        bilanz_fd = (FDHT + deltaUwb * FDm2) * fgt
        bilanz_sd = (SDHT + deltaUwb * SDm2) * fgt
        bilanz_od = (OGDHT + deltaUwb * OGDm2) * fgt
        bilanz_aw = (AWHT + deltaUwb * AWm2) * fgt
        bilanz_fe = (FEHT + deltaUwb * FEm2) * fgt
        bilanz_kd = (KDHT + deltaUwb * KDm2) * fgt
        bilanz_kw = (KWHT + deltaUwb * KWm2) * fgt
        bilanz_bp = (BPHT + deltaUwb * BPm2) * fgt
        bilanz_luft = HV * fgt
        ' Recomputes the expression used for bilanz_heizung and keeps only a positive result, so
        ' the heating generator counts either as a gain or as a loss, never as both.
        bilanz_hzg_erz = (Summe_q_hzg * (Mainform.eg - 1) - qhtw) * An
        If bilanz_hzg_erz <= 0 Then
            bilanz_hzg_erz = 0
        Else
            bilanz_hzg_erz = bilanz_hzg_erz
        End If
        ' The Mainform values are multiplied by An, while the two electricity terms QHEHE and
        ' QTWHE are copied without that factor.
        bilanz_hzg_vert = Mainform.qd * An
        bilanz_hzg_über = Mainform.qce * An
        bilanz_hzg_spei = Mainform.qs * An
        bilanz_hzg_strom = QHEHE
        ' Mirror of bilanz_wasser: a positive hot water generator result is a loss, zero or
        ' negative becomes 0 here.
        bilanz_ww_erz = (Summe_q_ww * (alpha_twg / 100) * (Mainform.etwg - 1)) * An
        If bilanz_ww_erz <= 0 Then
            bilanz_ww_erz = 0
        Else
            bilanz_ww_erz = bilanz_ww_erz
        End If
        bilanz_ww_vert = Mainform.qtwd * An
        bilanz_ww_spei = Mainform.qtws * An
        bilanz_ww_zapf = Mainform.qtwm2 * An
        bilanz_ww_strom = QTWHE

        ' The total includes the electricity terms bilanz_hzg_strom and bilanz_ww_strom along with
        ' the component, ventilation, heating and hot water losses.
        bilanz_verluste = bilanz_fd + bilanz_sd + bilanz_od + bilanz_aw + bilanz_fe + bilanz_kd + bilanz_kw + bilanz_bp + bilanz_luft + bilanz_hzg_erz + bilanz_hzg_vert + bilanz_hzg_über + bilanz_hzg_spei + bilanz_ww_erz + bilanz_ww_vert + bilanz_ww_spei + bilanz_ww_zapf + bilanz_hzg_strom + bilanz_ww_strom

        ' The supply side is not derived here; it takes the already computed end energy values
        ' unchanged.
        bilanz_endenergie = Endenergie_Wärme
        bilanz_hilfsenergie = Endenergie_Hilfsenergie

        bilanz_zufuhr = bilanz_endenergie + bilanz_hilfsenergie
    End Sub
    Sub Energiebilanz_Gesamt_anzeigen()
        ' Each value is formatted with N2, i.e. two decimals with the current culture's group and
        ' decimal separators; only the individual plain terms are listed, not the totals or the
        ' _mod fields.
        MsgBox("Gesamt#############################################" & vbLf & vbLf & _
               "GEWINNE ###########################################" & vbLf & _
               "Sonne: " & bilanz_solar.ToString("N2") & vbLf & _
               "Intern: " & bilanz_intern.ToString("N2") & vbLf & _
               "Solaranlage: " & bilanz_solaranlage.ToString("N2") & vbLf & _
               "Erzeuger Heizung: " & bilanz_heizung.ToString("N2") & vbLf & _
               "Erzeuger Wasser: " & bilanz_wasser.ToString("N2") & vbLf & vbLf & _
               "VERLUSTE BAUTEIL ##################################" & vbLf & _
               "Flachdach: " & bilanz_fd.ToString("N2") & vbLf & _
               "Dach: " & bilanz_sd.ToString("N2") & vbLf & _
               "Geschossdecke: " & bilanz_od.ToString("N2") & vbLf & _
               "Außenwand: " & bilanz_aw.ToString("N2") & vbLf & _
               "Fenster: " & bilanz_fe.ToString("N2") & vbLf & _
               "Kellerdecke: " & bilanz_kd.ToString("N2") & vbLf & _
               "Kellerwand: " & bilanz_kw.ToString("N2") & vbLf & _
               "Bodenplatte: " & bilanz_bp.ToString("N2") & vbLf & _
               "Lüftungsverluste: " & bilanz_luft.ToString("N2") & vbLf & vbLf & _
               "VERLUSTE HEIZUNG ##################################" & vbLf & _
               "Erzeuger: " & bilanz_hzg_erz.ToString("N2") & vbLf & _
               "Verteilung: " & bilanz_hzg_vert.ToString("N2") & vbLf & _
               "Übergabe: " & bilanz_hzg_über.ToString("N2") & vbLf & _
               "Speicher: " & bilanz_hzg_spei.ToString("N2") & vbLf & vbLf & _
               "VERLUSTE WASSSER ##################################" & vbLf & _
               "Erzeuger: " & bilanz_ww_erz.ToString("N2") & vbLf & _
               "Verteilung: " & bilanz_ww_vert.ToString("N2") & vbLf & _
               "Speicher: " & bilanz_ww_spei.ToString("N2") & vbLf & _
               "Wasserentnahme: " & bilanz_ww_zapf.ToString("N2") & vbLf & vbLf & _
               "ZUFUHR ############################################" & vbLf & _
               "Brennstoff: " & bilanz_endenergie.ToString("N2") & vbLf & _
               "Hilfsenergie: " & bilanz_hilfsenergie.ToString("N2") & vbLf)
    End Sub

    ''' <summary>
    ''' Same balance as Energiebilanz, but fed from the _mod inputs and written to the _mod fields,
    ''' so calling it leaves the plain results untouched.
    ''' </summary>
    Sub Energiebilanz_mod()
        'Gewinne
        bilanz_solar_mod = QSol_mod * nhp_mod
        bilanz_intern_mod = QI_mod * nhp_mod
        bilanz_solaranlage_mod = Summe_q_ww_mod * (alpha_twg_solar_mod / 100) * An
        ' Same sign split as in Energiebilanz: a zero or negative result becomes a positive gain
        ' here and bilanz_hzg_erz_mod below becomes 0.
        bilanz_heizung_mod = (Summe_q_hzg_mod * (Mainform.eg_mod - 1) - qhtw_mod) * An
        If bilanz_heizung_mod <= 0 Then
            bilanz_heizung_mod = bilanz_heizung_mod * -1
        Else
            bilanz_heizung_mod = 0
        End If
        bilanz_wasser_mod = (Summe_q_ww_mod * (alpha_twg_mod / 100) * (Mainform.etwg_mod - 1)) * An
        If bilanz_wasser_mod <= 0 Then
            bilanz_wasser_mod = bilanz_wasser_mod * -1
        Else
            bilanz_wasser_mod = 0
        End If
        bilanz_gewinne_mod = bilanz_solar_mod + bilanz_intern_mod + bilanz_solaranlage_mod + bilanz_heizung_mod + bilanz_wasser_mod

        'Einzelverluste
        bilanz_fd_mod = (FDHT_mod + deltaUwb * FDm2) * fgt_mod
        bilanz_sd_mod = (SDHT_mod + deltaUwb * SDm2) * fgt_mod
        bilanz_od_mod = (OGDHT_mod + deltaUwb * OGDm2) * fgt_mod
        bilanz_aw_mod = (AWHT_mod + deltaUwb * AWm2) * fgt_mod
        bilanz_fe_mod = (FEHT_mod + deltaUwb * FEm2) * fgt_mod
        bilanz_kd_mod = (KDHT_mod + deltaUwb * KDm2) * fgt_mod
        bilanz_kw_mod = (KWHT_mod + deltaUwb * KWm2) * fgt_mod
        bilanz_bp_mod = (BPHT_mod + deltaUwb * BPm2) * fgt_mod
        bilanz_luft_mod = HV_mod * fgt_mod
        ' Recomputes the bilanz_heizung_mod expression and keeps only a positive result, so it is
        ' never counted as both gain and loss.
        bilanz_hzg_erz_mod = (Summe_q_hzg_mod * (Mainform.eg_mod - 1) - qhtw_mod) * An
        If bilanz_hzg_erz_mod <= 0 Then
            bilanz_hzg_erz_mod = 0
        Else
            bilanz_hzg_erz_mod = bilanz_hzg_erz_mod
        End If
        bilanz_hzg_vert_mod = Mainform.qd_mod * An
        bilanz_hzg_über_mod = Mainform.qce_mod * An
        bilanz_hzg_spei_mod = Mainform.qs_mod * An
        bilanz_hzg_strom_mod = QHEHE_mod
        bilanz_ww_erz_mod = (Summe_q_ww_mod * (alpha_twg_mod / 100) * (Mainform.etwg_mod - 1)) * An
        If bilanz_ww_erz_mod <= 0 Then
            bilanz_ww_erz_mod = 0
        Else
            bilanz_ww_erz_mod = bilanz_ww_erz_mod
        End If
        bilanz_ww_vert_mod = Mainform.qtwd_mod * An
        bilanz_ww_spei_mod = Mainform.qtws_mod * An
        bilanz_ww_zapf_mod = Mainform.qtwm2_mod * An
        bilanz_ww_strom_mod = QTWHE_mod

        ' Sums the same nineteen terms as bilanz_verluste, taken from the _mod fields.
        bilanz_verluste_mod = bilanz_fd_mod + bilanz_sd_mod + bilanz_od_mod + bilanz_aw_mod + bilanz_fe_mod + bilanz_kd_mod + bilanz_kw_mod + bilanz_bp_mod + bilanz_luft_mod + bilanz_hzg_erz_mod + bilanz_hzg_vert_mod + bilanz_hzg_über_mod + bilanz_hzg_spei_mod + bilanz_ww_erz_mod + bilanz_ww_vert_mod + bilanz_ww_spei_mod + bilanz_ww_zapf_mod + bilanz_hzg_strom_mod + bilanz_ww_strom_mod

        bilanz_endenergie_mod = Endenergie_Wärme_mod
        bilanz_hilfsenergie_mod = Endenergie_Hilfsenergie_mod

        ' Total supply for the _mod variant, fuel plus auxiliary energy.
        bilanz_zufuhr_mod = bilanz_endenergie_mod + bilanz_hilfsenergie_mod
    End Sub

End Module
