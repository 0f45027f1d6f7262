''' <summary>
''' Computes yearly heating, hot-water and auxiliary-electricity costs, fuel quantities, per-area
''' energy and CO2 emissions, once for the current case and once for the `_mod` case, all held in
''' public module fields. Inputs come from QHEWE, QTWWE, QHEHE, QTWHE, An and bilanz_hilfsenergie
''' (plain and `_mod` forms), plus prices, heating values and CO2 factors on Mainform and the yearly
''' price-rise percentage in My.Settings.pKostenTeuerung. Heizkosten_berechnen_mod subtracts the
''' base fields from its own results, so Heizkosten_berechnen must run first or the savings use
''' stale or zero values.
''' </summary>
Module modul_Heizkosten
    ''' <summary>
    ''' Results of Heizkosten_berechnen; they keep their values until the next call and are read
    ''' later by Heizkosten_berechnen_mod.
    ''' </summary>
    Public Heizkosten_Hzg As Double
    Public Heizkosten_Ww As Double
    Public Kosten_Hilfsstrom_Hzg As Double
    Public Kosten_Hilfsstrom_Ww As Double
    Public Heizkosten_Wärme As Double
    Public Kosten_Hilfsstrom As Double
    Public Kosten_Gesamt As Double
    Public Kosten_Wärme_10 As Double
    Public Kosten_Wärme_15 As Double
    Public Kosten_Wärme_30 As Double
    Public Kosten_Wärme_Summe_15 As Double
    Public Kosten_Wärme_Summe_30 As Double

    Public Brennstoffmenge_Hzg As Double
    Public Brennstoffmenge_Ww As Double
    Public Energiemenge_Hzg_Wärme As Double
    Public Energiemenge_Ww_Wärme As Double
    Public Energiemenge_Hzg_WW_Wärme As Double
    Public Energiemenge_Hzg_WW_Wärme_m2 As Double
    Public Energiemenge_Hzg As Double
    Public Energiemenge_Ww As Double
    Public co2_emission As Double
    Public co2_m2 As Double

    ''' <summary>
    ''' Results of Heizkosten_berechnen_mod, using the same formulas as the base fields above.
    ''' </summary>
    Public Heizkosten_Hzg_mod As Double
    Public Heizkosten_Ww_mod As Double
    Public Kosten_Hilfsstrom_Hzg_mod As Double
    Public Kosten_Hilfsstrom_Ww_mod As Double
    Public Heizkosten_Wärme_mod As Double
    Public Kosten_Hilfsstrom_mod As Double
    Public Kosten_Gesamt_mod As Double
    Public Kosten_Wärme_10_mod As Double
    Public Kosten_Wärme_15_mod As Double
    Public Kosten_Wärme_30_mod As Double
    Public Kosten_Wärme_Summe_15_mod As Double
    Public Kosten_Wärme_Summe_30_mod As Double
    ''' <summary>
    ''' Savings are base cost minus `_mod` cost, so they are negative whenever the `_mod` case costs
    ''' more.
    ''' </summary>
    Public Einsparung_Wärme_aktuell As Double
    Public Einsparung_Wärme_10 As Double
    Public Einsparung_Wärme_15 As Double
    Public Einsparung_Wärme_30 As Double
    Public Einsparung_Wärme_Summe_15 As Double
    Public Einsparung_Wärme_Summe_30 As Double
    Public Einsparung_Wärme_Summe_15_ohne_Preissteigerung As Double
    Public Kosten_Wärme_Summe_15_2 As Double
    Public Kosten_Wärme_Summe_15_2_mod As Double
    Public Einsparung_Wärme_Summe_15_2 As Double
    Public Einsparung_Wärme_Summe_30_ohne_Preissteigerung As Double
    Public Kosten_Wärme_Summe_30_2 As Double
    Public Kosten_Wärme_Summe_30_2_mod As Double
    Public Einsparung_Wärme_Summe_30_2 As Double

    Public Sub Heizkosten_berechnen()

        ' Fuel quantity is energy divided by heating value; a heating value of 0 gives Infinity,
        ' or NaN when the energy is also 0, with no exception.
        Brennstoffmenge_Hzg = QHEWE / Mainform.heizwert_hzg
        Brennstoffmenge_Ww = QTWWE / Mainform.heizwert_ww

        ' Cost is fuel quantity times unit price, e.g. 20000 energy units, heating value 10 and
        ' price 0.8 give 2000 × 0.8 = 1600.
        Heizkosten_Hzg = QHEWE * Mainform.Kosten_Hzg / Mainform.heizwert_hzg
        Heizkosten_Ww = QTWWE * Mainform.Kosten_Ww / Mainform.heizwert_ww
        Heizkosten_Wärme = Heizkosten_Hzg + Heizkosten_Ww

        Energiemenge_Hzg_Wärme = QHEWE
        Energiemenge_Ww_Wärme = QTWWE
        Energiemenge_Hzg_WW_Wärme = Energiemenge_Hzg_Wärme + Energiemenge_Ww_Wärme
        ' Divides by An, so An = 0 yields Infinity or NaN.
        Energiemenge_Hzg_WW_Wärme_m2 = (Energiemenge_Hzg_Wärme + Energiemenge_Ww_Wärme) / An
        Energiemenge_Hzg = QHEHE
        Energiemenge_Ww = QTWHE
        ' Auxiliary energy is priced straight at the electricity price, with no heating-value
        ' conversion.
        Kosten_Hilfsstrom_Hzg = QHEHE * Mainform.Kosten_Strom
        Kosten_Hilfsstrom_Ww = QTWHE * Mainform.Kosten_Strom
        Kosten_Hilfsstrom = Kosten_Hilfsstrom_Hzg + Kosten_Hilfsstrom_Ww
        Kosten_Gesamt = Heizkosten_Wärme + Kosten_Hilfsstrom

        'Kostenermittlung Preissteigerung 10/15 Jahre
        Kosten_Wärme_10 = Heizkosten_Wärme * (My.Settings.pKostenTeuerung / 100 + 1) ^ 10
        Kosten_Wärme_15 = Heizkosten_Wärme * (My.Settings.pKostenTeuerung / 100 + 1) ^ 15
        Kosten_Wärme_30 = Heizkosten_Wärme * (My.Settings.pKostenTeuerung / 100 + 1) ^ 30
        ' With q = 1 + p/100, (q^16 − q)/(q − 1) sums q^1 through q^15, so this is the total over
        ' 15 years with each year already one rise step higher. For p = 2 and 1000 per year, it is
        ' about 0.3728 / 0.02 × 1000 ≈ 18640. With p = 0 it becomes 0/0 and gives NaN.
        Kosten_Wärme_Summe_15 = Heizkosten_Wärme * ((My.Settings.pKostenTeuerung / 100 + 1) ^ 16 - (My.Settings.pKostenTeuerung / 100 + 1)) / (My.Settings.pKostenTeuerung / 100)
        Kosten_Wärme_Summe_30 = Heizkosten_Wärme * ((My.Settings.pKostenTeuerung / 100 + 1) ^ 31 - (My.Settings.pKostenTeuerung / 100 + 1)) / (My.Settings.pKostenTeuerung / 100)

    End Sub
    Public Sub Co2_Emission_berechnen()
        'C02-Emission - Berechnung
        co2_m2 = (QHEWE * Mainform.co2faktor_hzg + QTWWE * Mainform.co2faktor_ww + bilanz_hilfsenergie * Mainform.co2faktor_strom) / 1000 / An
        ' Same sum as co2_m2 without the division by An; both divide by 1000, so the result is in
        ' units 1000 times larger than energy × factor.
        co2_emission = (QHEWE * Mainform.co2faktor_hzg + QTWWE * Mainform.co2faktor_ww + bilanz_hilfsenergie * Mainform.co2faktor_strom) / 1000
    End Sub
    Public Sub Heizkosten_berechnen_mod()

        ' Uses the `_mod` heating values and prices, but auxiliary electricity below still uses
        ' the shared Mainform.Kosten_Strom.
        Brennstoffmenge_Hzg_mod = QHEWE_mod / Mainform.heizwert_hzg_mod
        Brennstoffmenge_Ww_mod = QTWWE_mod / Mainform.heizwert_ww_mod

        Heizkosten_Hzg_mod = QHEWE_mod * Mainform.Kosten_Hzg_mod / Mainform.heizwert_hzg_mod
        Heizkosten_Ww_mod = QTWWE_mod * Mainform.Kosten_Ww_mod / Mainform.heizwert_ww_mod
        Heizkosten_Wärme_mod = Heizkosten_Hzg_mod + Heizkosten_Ww_mod

        Energiemenge_Hzg_Wärme_mod = QHEWE_mod
        Energiemenge_Ww_Wärme_mod = QTWWE_mod
        Energiemenge_Hzg_WW_Wärme_mod = Energiemenge_Hzg_Wärme_mod + Energiemenge_Ww_Wärme_mod
        ' Same An as the base case, so per-area values of the two cases can be compared directly.
        Energiemenge_Hzg_WW_Wärme_m2_mod = (Energiemenge_Hzg_Wärme_mod + Energiemenge_Ww_Wärme_mod) / An
        Energiemenge_Hzg_mod = QHEHE_mod
        Energiemenge_Ww_mod = QTWHE_mod
        Kosten_Hilfsstrom_Hzg_mod = QHEHE_mod * Mainform.Kosten_Strom
        Kosten_Hilfsstrom_Ww_mod = QTWHE_mod * Mainform.Kosten_Strom
        Kosten_Hilfsstrom_mod = Kosten_Hilfsstrom_Hzg_mod + Kosten_Hilfsstrom_Ww_mod
        Kosten_Gesamt_mod = Heizkosten_Wärme_mod + Kosten_Hilfsstrom_mod

        'Kostenermittlung Preissteigerung 10/15 Jahre
        Kosten_Wärme_10_mod = Heizkosten_Wärme_mod * (My.Settings.pKostenTeuerung / 100 + 1) ^ 10
        Kosten_Wärme_15_mod = Heizkosten_Wärme_mod * (My.Settings.pKostenTeuerung / 100 + 1) ^ 15
        Kosten_Wärme_30_mod = Heizkosten_Wärme_mod * (My.Settings.pKostenTeuerung / 100 + 1) ^ 30
        ' Same 15-year series formula as the base case, with the same rate, so the two totals
        ' differ only by the factor Heizkosten_Wärme versus Heizkosten_Wärme_mod.
        Kosten_Wärme_Summe_15_mod = Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung / 100 + 1) ^ 16 - (My.Settings.pKostenTeuerung / 100 + 1)) / (My.Settings.pKostenTeuerung / 100)
        Kosten_Wärme_Summe_30_mod = Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung / 100 + 1) ^ 31 - (My.Settings.pKostenTeuerung / 100 + 1)) / (My.Settings.pKostenTeuerung / 100)

        'Einsparungen
        Einsparung_Wärme_aktuell = Heizkosten_Wärme - Heizkosten_Wärme_mod
        ' Reads Kosten_Wärme_10 and the others as last set by Heizkosten_berechnen.
        Einsparung_Wärme_10 = Kosten_Wärme_10 - Kosten_Wärme_10_mod
        Einsparung_Wärme_15 = Kosten_Wärme_15 - Kosten_Wärme_15_mod
        Einsparung_Wärme_30 = Kosten_Wärme_30 - Kosten_Wärme_30_mod
        Einsparung_Wärme_Summe_15 = Kosten_Wärme_Summe_15 - Kosten_Wärme_Summe_15_mod
        Einsparung_Wärme_Summe_30 = Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod

        ' Flat total with no price rise: this year's saving times 15.
        Einsparung_Wärme_Summe_15_ohne_Preissteigerung = Einsparung_Wärme_aktuell * 15

        ' Same series as Kosten_Wärme_Summe_15 but with twice the rate, e.g. p = 2 gives q = 1.04.
        Kosten_Wärme_Summe_15_2 = Heizkosten_Wärme * ((My.Settings.pKostenTeuerung * 2 / 100 + 1) ^ 16 - (My.Settings.pKostenTeuerung * 2 / 100 + 1)) / (My.Settings.pKostenTeuerung * 2 / 100)
        Kosten_Wärme_Summe_15_2_mod = Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung * 2 / 100 + 1) ^ 16 - (My.Settings.pKostenTeuerung * 2 / 100 + 1)) / (My.Settings.pKostenTeuerung * 2 / 100)
        Einsparung_Wärme_Summe_15_2 = Kosten_Wärme_Summe_15_2 - Kosten_Wärme_Summe_15_2_mod

        ' Flat 30-year total, this year's saving times 30.
        Einsparung_Wärme_Summe_30_ohne_Preissteigerung = Einsparung_Wärme_aktuell * 30

        ' 30-year series (q^31 − q)/(q − 1) at twice the rate; it is NaN when p is 0.
        Kosten_Wärme_Summe_30_2 = Heizkosten_Wärme * ((My.Settings.pKostenTeuerung * 2 / 100 + 1) ^ 31 - (My.Settings.pKostenTeuerung * 2 / 100 + 1)) / (My.Settings.pKostenTeuerung * 2 / 100)
        Kosten_Wärme_Summe_30_2_mod = Heizkosten_Wärme_mod * ((My.Settings.pKostenTeuerung * 2 / 100 + 1) ^ 31 - (My.Settings.pKostenTeuerung * 2 / 100 + 1)) / (My.Settings.pKostenTeuerung * 2 / 100)
        Einsparung_Wärme_Summe_30_2 = Kosten_Wärme_Summe_30_2 - Kosten_Wärme_Summe_30_2_mod

    End Sub
    ''' <summary>
    ''' `_mod` counterparts of the fuel and energy fields, filled by Heizkosten_berechnen_mod.
    ''' </summary>
    Public Brennstoffmenge_Hzg_mod As Double
    Public Brennstoffmenge_Ww_mod As Double
    Public Energiemenge_Hzg_Wärme_mod As Double
    Public Energiemenge_Ww_Wärme_mod As Double
    Public Energiemenge_Hzg_WW_Wärme_mod As Double
    Public Energiemenge_Hzg_WW_Wärme_m2_mod As Double
    Public Energiemenge_Hzg_mod As Double
    Public Energiemenge_Ww_mod As Double
    Public co2_m2_mod As Double
    Public co2_emission_mod As Double
    Public Sub Co2_Emission_berechnen_mod()
        'C02-Emission - Berechnung
        co2_m2_mod = (QHEWE_mod * mainform.co2faktor_hzg_mod + QTWWE_mod * mainform.co2faktor_ww_mod + bilanz_hilfsenergie_mod * mainform.co2faktor_strom) / 1000 / An
        ' Uses the `_mod` factors for heating and hot water, but the same Mainform.co2faktor_strom
        ' as the base case for auxiliary energy.
        co2_emission_mod = (QHEWE_mod * mainform.co2faktor_hzg_mod + QTWWE_mod * mainform.co2faktor_ww_mod + bilanz_hilfsenergie_mod * mainform.co2faktor_strom) / 1000
    End Sub

End Module
