''' <summary>
''' Computes an assessment of a building's heating and hot water systems twice: once for the current
''' state and once for a modernised state. It reads per-square-metre inputs from Mainform and values
''' such as An, qhm2 and QH. Anlagenbewertung and Anlagenbewertung_mod each work through hot water
''' first, then heating, then totals. They write every intermediate into public fields of this
''' module so other code and the display routines can read them. Within each routine the hot water
''' block must come first, because the heating sum subtracts the credit it produces. The three
''' display routines only format current-state values into message boxes.
''' </summary>
Module modul_Anlagenbewertung

#Region "Normale Berechnung"
    ''' <summary>
    ''' Current-state results; they stay at zero until Anlagenbewertung has run, so a display
    ''' routine called earlier shows zeros.
    ''' </summary>
    Public QTW As Double
    Public Endenergie_Wärme As Double
    Public Endenergie_Wärmem2 As Double
    Public Endenergie_Hilfsenergie As Double
    Public Primärenergie As Double
    Public Primärenergiem2 As Double
    Public Anlagenaufwandszahl As Double

#Region "Warmwasser"
    Public qhtw As Double 'Wärmegutschrift infolge der Trinkwassererwärmung
    Public Summe_q_ww As Double 'Summe der Wärmeverluste und des Wärmebedarfes
    Private Summe_q_ww_s As Double 'Summe der Wärmegewinne
    Public qtwe As Double
    ''' <summary>
    ''' Held as a percentage from 0 to 100, which is why every later product with it divides by 100.
    ''' </summary>
    Public alpha_twg As Double 'Deckunganteil der Gesamtheizlast
    ''' <summary>
    ''' Always 100 minus alpha_twg, so the two shares add up to 100.
    ''' </summary>
    Public alpha_twg_solar As Double
    Public aiqiw1 As Double
    Public aiqiw2 As Double
    Public qtwp As Double 'Primärenergie Trinkwassererwärmung-Warmwasser
    Public qtwhee As Double 'Endenergie Hilfsenergie Trinkwassererwärmung
    Public qtwhep As Double 'Primärenergie Hilfsenergie Trinkwassererwärmung
    Private QTWGE As Double 'Endenergie Trinkwassererwärmung
    Public QTWWE As Double 'Endenergie Warmwasser Trinkwassererwärmung
    Public QTWHE As Double 'Endenergie Hilfsenergie Trinkwassererwärmung
    Public QTWGP As Double 'Primärenergie Trinkwassererwärmung
#End Region

#Region "Heizung"
    Public Summe_q_hzg As Double 'Summe der Wärmeverluste und des Wärmebedarfes
    Public aiqih1 As Double
    Public qe As Double
    Public qp As Double 'Primärenergie Heizung
    Public qhee As Double 'Endenergie Hilfsenergie
    Public qhep As Double 'Primärenergie Hilfsenergie
    Private QHE As Double 'Endenergie Heizung
    Public QHEWE As Double 'Endenergie Wärme Heizung
    Public QHEHE As Double 'Endenergie Hilfsenergie Heizung
    Public QHP As Double 'Primärenergie Heizung
#End Region

    Public qhh As Double

#End Region

#Region "Anlagenbewertung Modernisierung"
    ''' <summary>
    ''' Modernised-state counterparts of the fields above, filled only by Anlagenbewertung_mod and
    ''' not shown by any display routine here.
    ''' </summary>
    Public QTW_mod As Double
    Public Endenergie_Wärme_mod As Double
    Public Endenergie_Wärmem2_mod As Double
    Public Endenergie_Hilfsenergie_mod As Double
    Public Primärenergie_mod As Double
    Public Primärenergiem2_mod As Double
    Public Anlagenaufwandszahl_mod As Double

#Region "Warmwasser"
    Public qhtw_mod As Double 'Wärmegutschrift infolge der Trinkwassererwärmung
    Public Summe_q_ww_mod As Double 'Summe der Wärmeverluste und des Wärmebedarfes
    Private Summe_q_ww_s_mod As Double 'Summe der Wärmegewinne
    Public qtwe_mod As Double
    Public alpha_twg_mod As Double 'Deckunganteil der Gesamtheizlast
    Public alpha_twg_solar_mod As Double
    Public aiqiw1_mod As Double
    Public aiqiw2_mod As Double
    Public qtwp_mod As Double 'Primärenergie Trinkwassererwärmung-Warmwasser
    Public qtwhee_mod As Double 'Endenergie Hilfsenergie Trinkwassererwärmung
    Public qtwhep_mod As Double 'Primärenergie Hilfsenergie Trinkwassererwärmung
    Private QTWGE_mod As Double 'Endenergie Trinkwassererwärmung
    Public QTWWE_mod As Double 'Endenergie Warmwasser Trinkwassererwärmung
    Public QTWHE_mod As Double 'Endenergie Hilfsenergie Trinkwassererwärmung
    Public QTWGP_mod As Double 'Primärenergie Trinkwassererwärmung
#End Region

#Region "Heizung"
    Public Summe_q_hzg_mod As Double 'Summe der Wärmeverluste und des Wärmebedarfes

    Public aiqih1_mod As Double

    Public qe_mod As Double
    Public qp_mod As Double 'Primärenergie Heizung
    Public qhee_mod As Double 'Endenergie Hilfsenergie
    Public qhep_mod As Double 'Primärenergie Hilfsenergie
    Private QHE_mod As Double 'Endenergie Heizung
    Public QHEWE_mod As Double 'Endenergie Wärme Heizung
    Public QHEHE_mod As Double 'Endenergie Hilfsenergie Heizung
    Public QHP_mod As Double 'Primärenergie Heizung
#End Region

    Public qhh_mod As Double

#End Region

    ''' <summary>
    ''' Fills the current-state fields. Per-m² values are multiplied by An to get totals, and totals
    ''' are divided by An again for per-m² figures. All arithmetic is Double, so a zero divisor
    ''' yields NaN or Infinity instead of an exception.
    ''' </summary>
    Public Sub Anlagenbewertung()
        ' Total from the per-m² value qtwm2; it is used again at the end in the denominator of
        ' Anlagenaufwandszahl.
        QTW = Mainform.qtwm2 * An
#Region "Warmwasser"
        ' The credit is subtracted from the heating sum further down, so this block has to run
        ' before the heating block.
        qhtw = Mainform.qhtwd + Mainform.qhtws
        Summe_q_ww = Mainform.qtwm2 + Mainform.qtwd + Mainform.qtws
        Summe_q_ww_s = Mainform.setwg
        ' Example: Summe_q_ww = 20 and setwg = 5 give (20 - 5) * 100 / 20 = 75 percent. If
        ' Summe_q_ww is 0 the result is NaN or Infinity and spreads into every later value.
        alpha_twg = (Summe_q_ww - Summe_q_ww_s) * 100 / Summe_q_ww
        ' Continuing the example, 100 - 75 leaves 25 percent for the share weighted with sqtwghe.
        alpha_twg_solar = 100 - alpha_twg
        ' Only the part not covered by setwg is multiplied by etwg; in the example 15 * 1.2 gives
        ' 18.
        qtwe = (Summe_q_ww - Summe_q_ww_s) * Mainform.etwg
        qtwp = qtwe * Mainform.fp_ww
        ' These two products equal the share-weighted generator terms that qtwhee adds below; they
        ' are kept separately for the hot water display.
        aiqiw1 = (alpha_twg * Mainform.qtwghe / 100)
        aiqiw2 = (alpha_twg_solar * Mainform.sqtwghe / 100)
        ' The two fixed parts count in full, while the generator parts are weighted by their
        ' percentage shares; with 75/25, qtwghe = 2 and sqtwghe = 1 add 1.5 + 0.25.
        qtwhee = Mainform.qtwdhe + Mainform.qtwshe + alpha_twg / 100 * Mainform.qtwghe + alpha_twg_solar / 100 * Mainform.sqtwghe
        ' Auxiliary energy is converted with fp_strom, independent of fp_ww.
        qtwhep = qtwhee * Mainform.fp_strom
        QTWWE = qtwe * An
        QTWHE = qtwhee * An
        QTWGE = QTWWE + QTWHE
        ' Heat and auxiliary primary energy per m² are added before scaling by An.
        QTWGP = (qtwp + qtwhep) * An
#End Region
#Region "Heizung"
        ' The hot water credit qhtw lowers qhm2 before the three loss terms are added, which ties
        ' this sum to the hot water result computed above.
        Summe_q_hzg = qhm2 - qhtw + Mainform.qce + Mainform.qd + Mainform.qs
        ' eg turns the heating sum into end energy, and fp_hzg turns that into primary energy.
        qe = Summe_q_hzg * Mainform.eg
        qp = qe * Mainform.fp_hzg
        ' Multiplying by 1 leaves qghe unchanged; aiqih1 is read only by the heating display.
        aiqih1 = (Mainform.qghe * 1)
        ' Unlike hot water, all four auxiliary parts count in full without share weighting.
        qhee = Mainform.qcehe + Mainform.qdhe + Mainform.qshe + Mainform.qghe
        qhep = qhee * Mainform.fp_strom
        QHEWE = qe * An
        QHEHE = qhee * An
        QHE = QHEWE + QHEHE
        QHP = (qp + qhep) * An
#End Region
        ' Same difference as the first two terms of Summe_q_hzg, kept without the loss terms for
        ' the total display.
        qhh = qhm2 - qhtw 'Restliche Monate der Heizperiode
        Endenergie_Wärme = QTWWE + QHEWE
        ' An = 0 turns this and Primärenergiem2 into Infinity or NaN.
        Endenergie_Wärmem2 = Endenergie_Wärme / An
        Endenergie_Hilfsenergie = QTWHE + QHEHE
        Primärenergie = QTWGP + QHP
        Primärenergiem2 = Primärenergie / An
        ' Example: Primärenergie = 30000 and QH + QTW = 25000 give 1.2. QH is read from outside
        ' this module, so it must already hold its value before this routine runs.
        Anlagenaufwandszahl = Primärenergie / (QH + QTW)
    End Sub

    ''' <summary>
    ''' Shows the heating intermediates of the last Anlagenbewertung run in one message box, each
    ''' formatted with N2, i.e. two decimals with group separators of the current culture.
    ''' </summary>
    Public Sub Anlagenbewertung_Hzg_anzeigen()
        ' The entry labelled qhhe prints qhee.
        MsgBox("Heizwärmeerzeuger#########################" _
            & vbLf & "QH: " & QH.ToString("N2") & " An: " & An.ToString("N2") & " qh: " & qhm2.ToString("N2") _
        & vbLf & vbLf & "Wärme: " _
            & vbLf & "qce: " & Mainform.qce.ToString("N2") _
            & vbLf & "qd: " & Mainform.qd.ToString("N2") _
            & vbLf & "qs: " & Mainform.qs.ToString("N2") _
            & vbLf & "Summe_q_hzg: " & Summe_q_hzg.ToString("N2") _
            & vbLf & "eg: " & Mainform.eg.ToString("N2") _
            & vbLf & "qe: " & qe.ToString("N2") _
            & vbLf & "fp: " & Mainform.fp_hzg.ToString("N2") _
            & vbLf & "qp: " & qp.ToString("N2") _
            & vbLf & "Hilfsenergie: " _
            & vbLf & "qcehe: " & Mainform.qcehe.ToString("N2") _
            & vbLf & "qdhe: " & Mainform.qdhe.ToString("N2") _
            & vbLf & "qshe: " & Mainform.qshe.ToString("N2") _
            & vbLf & "qghe: " & Mainform.qghe.ToString("N2") _
            & vbLf & "aiqih1: " & aiqih1.ToString("N2") _
            & vbLf & "qhhe: " & qhee.ToString("N2") _
            & vbLf & "fp: " & Mainform.fp_strom.ToString("N2") _
            & vbLf & "qhep: " & qhep.ToString("N2") _
            & vbLf & "Endenergie Wärme: " & QHEWE.ToString("N2") _
            & vbLf & "Endenergie Hilfsenergie: " & QHEHE.ToString("N2") _
            & vbLf & "Primärenergie: " & QHP.ToString("N2") _
            & vbLf & vbLf)
    End Sub

    ''' <summary>
    ''' Shows the hot water intermediates in the same format; qtwm2 appears twice, once with the
    ''' totals and once among the heat terms.
    ''' </summary>
    Public Sub Anlagenbewertung_WW_anzeigen()
        MsgBox("Warmwassererzeuger###############################" _
            & vbLf & "QTW: " & QTW.ToString("N2") _
            & vbLf & "An: " & An.ToString("N2") _
            & vbLf & "qtw: " & Mainform.qtwm2.ToString("N2") _
            & vbLf & "Gutschrift: " _
            & vbLf & "qhtwd: " & Mainform.qhtwd.ToString("N2") _
            & vbLf & "qhtws: " & Mainform.qhtws.ToString("N2") _
            & vbLf & "qhtw: " & qhtw.ToString("N2") _
            & vbLf & "Wärme: " _
            & vbLf & "qtw: " & Mainform.qtwm2.ToString("N2") _
            & vbLf & "qtwd: " & Mainform.qtwd.ToString("N2") _
            & vbLf & "qtws: " & Mainform.qtws.ToString("N2") _
            & vbLf & "Summe_q_ww: " & Summe_q_ww.ToString("N2") _
            & vbLf & "alpha_twg: " & alpha_twg.ToString("N2") _
            & vbLf & "alpha_twg_solar: " & alpha_twg_solar.ToString("N2") _
            & vbLf & "etwg: " & Mainform.etwg.ToString("N2") _
            & vbLf & "qtwe: " & qtwe.ToString("N2") _
            & vbLf & "fp: " & Mainform.fp_ww.ToString("N2") _
            & vbLf & "qtwp: " & qtwp.ToString("N2") _
            & vbLf & "Hilfsenergie: " _
            & vbLf & "qtwdhe: " & Mainform.qtwdhe.ToString("N2") _
            & vbLf & "qtwshe: " & Mainform.qtwshe.ToString("N2") _
            & vbLf & "qtwhee: " & qtwhee.ToString("N2") _
            & vbLf & "qtwghe: " & Mainform.qtwghe.ToString("N2") _
            & vbLf & "sqtwghe: " & Mainform.sqtwghe.ToString("N2") _
            & vbLf & "aiqiw1: " & aiqiw1.ToString("N2") _
            & vbLf & "aiqiw2: " & aiqiw2.ToString("N2") _
            & vbLf & "fp: " & Mainform.fp_strom.ToString("N2") _
            & vbLf & "qtwhep: " & qtwhep.ToString("N2") _
            & vbLf & "Endenergie Wärme: " & QTWWE.ToString("N2") _
            & vbLf & "Endenergie Hilfsenergie: " & QTWHE.ToString("N2") _
            & vbLf & "Primärenergie: " & QTWGP.ToString("N2") _
            & vbLf)
    End Sub

    ''' <summary>
    ''' Shows the totals of the last current-state run; thp is read from outside this module.
    ''' </summary>
    Public Sub Anlagenbewertung_Gesamt_anzeigen()
        MsgBox("Gesamt#############################################" _
            & vbLf & "Deckung qhh: " & qhh.ToString("N2") _
            & vbLf & "Heizperiode: " & thp.ToString("N2") _
            & vbLf & "Endenergie Wärme: " & Endenergie_Wärme.ToString("N2") _
            & vbLf & "Endenergie Hilfsenergie: " & Endenergie_Hilfsenergie.ToString("N2") _
            & vbLf & "Primärenergie: " & Primärenergie.ToString("N2") _
            & vbLf & "EKZ Primärenergie: " & Primärenergiem2.ToString("N2") _
            & vbLf & "Anlagenaufwandszahl: " & Anlagenaufwandszahl.ToString("N2") _
            & vbLf)

    End Sub

    ''' <summary>
    ''' Mirrors Anlagenbewertung step for step with the _mod inputs, qhm2_mod and QH_mod. It shares
    ''' An and fp_strom with the current-state run, so both states are scaled and converted alike
    ''' there. No code is shared between the two routines, so a formula changed in one stays
    ''' unchanged in the other.
    ''' </summary>
    Public Sub Anlagenbewertung_mod()
        QTW_mod = Mainform.qtwm2_mod * An
#Region "Warmwasser"
        qhtw_mod = Mainform.qhtwd_mod + Mainform.qhtws_mod
        Summe_q_ww_mod = Mainform.qtwm2_mod + Mainform.qtwd_mod + Mainform.qtws_mod
        Summe_q_ww_s_mod = Mainform.setwg_mod
        ' Same percentage rule as the current state; a zero Summe_q_ww_mod gives NaN or Infinity.
        alpha_twg_mod = (Summe_q_ww_mod - Summe_q_ww_s_mod) * 100 / Summe_q_ww_mod
        alpha_twg_solar_mod = 100 - alpha_twg_mod
        qtwe_mod = (Summe_q_ww_mod - Summe_q_ww_s_mod) * Mainform.etwg_mod
        qtwp_mod = qtwe_mod * Mainform.fp_ww_mod
        aiqiw1_mod = (alpha_twg_mod * Mainform.qtwghe_mod / 100)
        aiqiw2_mod = (alpha_twg_solar_mod * Mainform.sqtwghe_mod / 100)
        qtwhee_mod = Mainform.qtwdhe_mod + Mainform.qtwshe_mod + alpha_twg_mod / 100 * Mainform.qtwghe_mod + alpha_twg_solar_mod / 100 * Mainform.sqtwghe_mod
        ' Uses fp_strom without a _mod suffix, so both states convert auxiliary energy with the
        ' same factor.
        qtwhep_mod = qtwhee_mod * Mainform.fp_strom
        QTWWE_mod = qtwe_mod * An
        QTWHE_mod = qtwhee_mod * An
        QTWGE_mod = QTWWE_mod + QTWHE_mod
        QTWGP_mod = (qtwp_mod + qtwhep_mod) * An
#End Region

#Region "Heizung"
        ' Subtracts the modernised credit qhtw_mod, so the hot water block above must run first
        ' here as well.
        Summe_q_hzg_mod = qhm2_mod - qhtw_mod + Mainform.qce_mod + Mainform.qd_mod + Mainform.qs_mod
        qe_mod = Summe_q_hzg_mod * Mainform.eg_mod
        qp_mod = qe_mod * Mainform.fp_hzg_mod
        aiqih1_mod = (Mainform.qghe_mod * 1)
        qhee_mod = Mainform.qcehe_mod + Mainform.qdhe_mod + Mainform.qshe_mod + Mainform.qghe_mod
        qhep_mod = qhee_mod * Mainform.fp_strom
        QHEWE_mod = qe_mod * An
        QHEHE_mod = qhee_mod * An
        QHE_mod = QHEWE_mod + QHEHE_mod
        QHP_mod = (qp_mod + qhep_mod) * An
#End Region

        qhh_mod = qhm2_mod - qhtw_mod 'Restliche Monate der Heizperiode
        Endenergie_Wärme_mod = QTWWE_mod + QHEWE_mod
        Endenergie_Wärmem2_mod = Endenergie_Wärme_mod / An
        Endenergie_Hilfsenergie_mod = QTWHE_mod + QHEHE_mod
        Primärenergie_mod = QTWGP_mod + QHP_mod
        Primärenergiem2_mod = Primärenergie_mod / An
        ' The denominator pairs QH_mod with the QTW_mod computed at the start of this routine.
        Anlagenaufwandszahl_mod = Primärenergie_mod / (QH_mod + QTW_mod)
    End Sub

End Module
