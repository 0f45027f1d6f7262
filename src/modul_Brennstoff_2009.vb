''' <summary>
''' Turns the fuel picked in one of four combo boxes on Mainform into a fixed set of values (fp,
''' co2faktor, heizwert, unit of measure and unit price) and stores them in Mainform fields for
''' heating, hot water and the modernisation variants of both. Brennstoffkennwert_Hilfsenergie fills
''' a fifth set for auxiliary electricity with fixed values, and Brennstoffkennwerte_anzeigen reads
''' the heating, hot-water and auxiliary sets back into a message box. The module holds no state of
''' its own; all results live on Mainform, so a setter has to run after its selection changes and
''' before other code reads those fields. The same fuel table is written out separately in four
''' subs, so a changed value must be changed in each of them, and for Strom also in the auxiliary
''' sub.
''' </summary>
Module modul_Brennstoff_2009
    ''' <summary>
    ''' Reads the heating fuel from ComboBoxHzgErzeugerBrennstoff and overwrites the five heating
    ''' values on Mainform, then rebuilds the two unit labels from the chosen unit. SelectedItem is
    ''' an Object, and it is compared as text against each fuel name. If nothing is selected, or the
    ''' item's text matches no name below, no branch runs and the previous heating values stay in
    ''' place.
    ''' </summary>
    Sub Brennstoffkennwert_Hzg()
        'Auswahlkombinationsfeld - Heizung
        Mainform.Brennstoff_hzg = Mainform.ComboBoxHzgErzeugerBrennstoff.SelectedItem
        ' "Heizung: Brennstoffauswahl abarbeiten und Brennstoffkennwerte bereitstellen.
        If Mainform.Brennstoff_hzg = "Heizöl" Then
            ' Each branch sets the same five fields, so a matched fuel replaces every heating
            ' value and none is left over from an earlier choice.
            Mainform.fp_hzg = 1.1
            Mainform.co2faktor_hzg = 302
            Mainform.heizwert_hzg = 10.08
            Mainform.einheit_hzg = "Liter"
            ' The price comes from the user settings at the moment of the call, so after a price
            ' is edited in the settings this sub must run again before Kosten_Hzg reflects it.
            Mainform.Kosten_Hzg = My.Settings.pKostenHeizöl
        End If
        ' The branches are separate If blocks, not ElseIf, so every test runs on each call;
        ' because all the fuel names differ, at most one block matches.
        If Mainform.Brennstoff_hzg = "Erdgas" Then
            Mainform.fp_hzg = 1.1
            Mainform.co2faktor_hzg = 244
            Mainform.heizwert_hzg = 10.42
            Mainform.einheit_hzg = "m³"
            Mainform.Kosten_Hzg = My.Settings.pKostenErdgas
        End If
        If Mainform.Brennstoff_hzg = "Flüssiggas" Then
            Mainform.fp_hzg = 1.1
            Mainform.co2faktor_hzg = 263
            Mainform.heizwert_hzg = 12.8
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenFlüssiggas
        End If
        If Mainform.Brennstoff_hzg = "Steinkohle" Then
            Mainform.fp_hzg = 1.1
            Mainform.co2faktor_hzg = 438
            Mainform.heizwert_hzg = 8.71
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenSteinkohle
        End If
        If Mainform.Brennstoff_hzg = "Koks" Then
            Mainform.fp_hzg = 1.1
            Mainform.co2faktor_hzg = 438
            Mainform.heizwert_hzg = 7.71
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenKoks
        End If
        If Mainform.Brennstoff_hzg = "Braunkohle" Then
            ' Braunkohle is the only solid fossil fuel here with fp 1.2 instead of 1.1, and it has
            ' the lowest heizwert of the kg-based fuels.
            Mainform.fp_hzg = 1.2
            Mainform.co2faktor_hzg = 451
            Mainform.heizwert_hzg = 5.42
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenBraunkohle
        End If
        If Mainform.Brennstoff_hzg = "Stückholz" Then
            Mainform.fp_hzg = 0.2
            Mainform.co2faktor_hzg = 6
            ' Wood fuels measured by volume get large heizwert values because the unit is a whole
            ' RM or SRM rather than a kg or litre; the label built at the end reads "kWh/RM" here.
            Mainform.heizwert_hzg = 1900
            Mainform.einheit_hzg = "RM"
            Mainform.Kosten_Hzg = My.Settings.pKostenStückholz
        End If
        If Mainform.Brennstoff_hzg = "Holzhackschnitzel" Then
            Mainform.fp_hzg = 0.2
            ' Holzhackschnitzel is measured in SRM, so its label becomes "kWh/SRM" and its price
            ' label "€/SRM".
            Mainform.co2faktor_hzg = 35
            Mainform.heizwert_hzg = 850
            Mainform.einheit_hzg = "SRM"
            Mainform.Kosten_Hzg = My.Settings.pKostenHolzhack
        End If
        If Mainform.Brennstoff_hzg = "Holzpellets" Then
            Mainform.fp_hzg = 0.2
            Mainform.co2faktor_hzg = 41
            ' Pellets are measured by weight like coal, so their heizwert is per kg, while the
            ' other two wood fuels are per volume unit.
            Mainform.heizwert_hzg = 4.9
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenPellets
        End If
        If Mainform.Brennstoff_hzg = _
        "KWK, fossile Brennstoffe" Then
            ' Fuels delivered as energy use kWh as their unit and heizwert 1.0, so a quantity in
            ' kWh is already the energy: 500 kWh × 1.0 kWh/kWh = 500 kWh.
            Mainform.fp_hzg = 0.7
            Mainform.co2faktor_hzg = 241
            Mainform.heizwert_hzg = 1.0
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_hzg = _
        "KWK, erneuerbare Energien" Then
            Mainform.fp_hzg = 0.0
            ' The only negative co2faktor in the table; code that uses co2faktor_hzg must allow
            ' values below zero.
            Mainform.co2faktor_hzg = -329
            Mainform.heizwert_hzg = 1.0
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_hzg = "HW, fossile Brennstoffe" Then
            ' HW, fossile Brennstoffe has fp 1.3, the highest in the table after Strom.
            Mainform.fp_hzg = 1.3
            Mainform.co2faktor_hzg = 406
            Mainform.heizwert_hzg = 1.0
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenHWfossil
        End If
        If Mainform.Brennstoff_hzg = "HW, erneuerbare Energien" _
        Then
            Mainform.fp_hzg = 0.1
            Mainform.co2faktor_hzg = 108
            Mainform.heizwert_hzg = 1.0
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenHWerneuerbar
        End If

        If Mainform.Brennstoff_hzg = "Strom" Then
            ' These values match those set for auxiliary electricity in
            ' Brennstoffkennwert_Hilfsenergie, which keeps its own copy of them.
            Mainform.fp_hzg = 2.6
            Mainform.co2faktor_hzg = 633
            Mainform.heizwert_hzg = 1.0
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenStrom
        End If

        ' Sonne costs nothing, so its price is 0 rather than a value from My.Settings.
        If Mainform.Brennstoff_hzg = "Sonne" Then
            Mainform.fp_hzg = 0.0
            Mainform.co2faktor_hzg = 0
            Mainform.heizwert_hzg = 1.0
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = 0
        End If
        ' Both labels are built after the whole chain, so they always follow the current
        ' einheit_hzg; for Heizöl they read "€/Liter" and "kWh/Liter", so 10 Liter × 10.08 gives
        ' 100.8 kWh. If no branch matched, they are rebuilt from the unit left by the previous
        ' call.
        Mainform.Kosten_Hzg_Einheit = "€/" & Mainform.einheit_hzg
        Mainform.heizwert_hzg_Einheit = "kWh/" & Mainform.einheit_hzg

    End Sub
    ''' <summary>
    ''' Same table as Brennstoffkennwert_Hzg, but read from ComboBoxWWErzeugerBrennstoff and written
    ''' into the _ww fields, so heating and hot water can use different fuels independently.
    ''' </summary>
    Sub Brennstoffkennwert_WW()

        'Auswahlkombinationsfeld - Warmwasser
        '"Warmsasser: Brennstoffauswahl und Brennstoffkennwerte bereitstellen.
        Mainform.Brennstoff_ww = Mainform.ComboBoxWWErzeugerBrennstoff.SelectedItem
        ' An unmatched or empty selection leaves every _ww value unchanged, as in the heating sub.
        If Mainform.Brennstoff_ww = "Heizöl" Then
            Mainform.fp_ww = 1.1
            Mainform.co2faktor_ww = 302
            Mainform.heizwert_ww = 10.08
            Mainform.einheit_ww = "Liter"
            ' Heating and hot water read the same settings key for a fuel, so a price set once
            ' applies to both after each sub is called again.
            Mainform.Kosten_Ww = My.Settings.pKostenHeizöl
        End If
        If Mainform.Brennstoff_ww = "Erdgas" Then
            Mainform.fp_ww = 1.1
            Mainform.co2faktor_ww = 244
            Mainform.heizwert_ww = 10.42
            Mainform.einheit_ww = "m³"
            Mainform.Kosten_Ww = My.Settings.pKostenErdgas
        End If
        If Mainform.Brennstoff_ww = "Flüssiggas" Then
            Mainform.fp_ww = 1.1
            Mainform.co2faktor_ww = 263
            Mainform.heizwert_ww = 12.8
            Mainform.einheit_ww = "kg"
            Mainform.Kosten_Ww = My.Settings.pKostenFlüssiggas
        End If
        If Mainform.Brennstoff_ww = "Steinkohle" Then
            Mainform.fp_ww = 1.1
            Mainform.co2faktor_ww = 438
            Mainform.heizwert_ww = 8.71
            Mainform.einheit_ww = "kg"
            Mainform.Kosten_Ww = My.Settings.pKostenSteinkohle
        End If
        If Mainform.Brennstoff_ww = "Koks" Then
            Mainform.fp_ww = 1.1
            Mainform.co2faktor_ww = 438
            Mainform.heizwert_ww = 7.71
            Mainform.einheit_ww = "kg"
            Mainform.Kosten_Ww = My.Settings.pKostenKoks
        End If
        If Mainform.Brennstoff_ww = "Braunkohle" Then
            Mainform.fp_ww = 1.2
            Mainform.co2faktor_ww = 451
            Mainform.heizwert_ww = 5.42
            Mainform.einheit_ww = "kg"
            Mainform.Kosten_Ww = My.Settings.pKostenBraunkohle
        End If
        If Mainform.Brennstoff_ww = "Stückholz" Then
            Mainform.fp_ww = 0.2
            Mainform.co2faktor_ww = 6
            Mainform.heizwert_ww = 1900
            Mainform.einheit_ww = "RM"
            Mainform.Kosten_Ww = My.Settings.pKostenStückholz
        End If
        If Mainform.Brennstoff_ww = "Holzhackschnitzel" Then
            Mainform.fp_ww = 0.2
            Mainform.co2faktor_ww = 35
            Mainform.heizwert_ww = 850
            Mainform.einheit_ww = "SRM"
            Mainform.Kosten_Ww = My.Settings.pKostenHolzhack
        End If
        If Mainform.Brennstoff_ww = "Holzpellets" Then
            Mainform.fp_ww = 0.2
            Mainform.co2faktor_ww = 41
            Mainform.heizwert_ww = 4.9
            Mainform.einheit_ww = "kg"
            Mainform.Kosten_Ww = My.Settings.pKostenPellets
        End If
        If Mainform.Brennstoff_ww = _
        "KWK, fossile Brennstoffe" Then
            ' Combined heat and power and district heat are priced per kWh; with heizwert 1.0 the
            ' cost per kWh of energy equals Kosten_Ww.
            Mainform.fp_ww = 0.7
            Mainform.co2faktor_ww = 241
            Mainform.heizwert_ww = 1.0
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_ww = "KWK, erneuerbare Energien" Then
            Mainform.fp_ww = 0.0
            ' Negative here as well, so totals that include hot water can come out lower than the
            ' heating part alone.
            Mainform.co2faktor_ww = -329
            Mainform.heizwert_ww = 1.0
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_ww = "HW, fossile Brennstoffe" Then
            Mainform.fp_ww = 1.3
            Mainform.co2faktor_ww = 406
            Mainform.heizwert_ww = 1.0
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenHWfossil
        End If
        If Mainform.Brennstoff_ww = "HW, erneuerbare Energien" Then
            Mainform.fp_ww = 0.1
            Mainform.co2faktor_ww = 108
            Mainform.heizwert_ww = 1.0
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenHWerneuerbar
        End If

        If Mainform.Brennstoff_ww = "Strom" Then
            Mainform.fp_ww = 2.6
            Mainform.co2faktor_ww = 633
            Mainform.heizwert_ww = 1.0
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenStrom
        End If

        ' The price for Sonne is the literal 0, not a settings value, in all four fuel subs.
        If Mainform.Brennstoff_ww = "Sonne" Then
            Mainform.fp_ww = 0.0
            Mainform.co2faktor_ww = 0
            Mainform.heizwert_ww = 1.0
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = 0
        End If

        ' Built after all branches, like in the heating sub; for Erdgas this gives "€/m³" and
        ' "kWh/m³".
        Mainform.Kosten_Ww_Einheit = "€/" & Mainform.einheit_ww
        Mainform.heizwert_ww_Einheit = "kWh/" & Mainform.einheit_ww

    End Sub
    ''' <summary>
    ''' Shows the heating, hot-water and auxiliary sets in one message box for checking. It only
    ''' reads fields, so it shows current values only after Brennstoffkennwert_Hzg,
    ''' Brennstoffkennwert_WW and Brennstoffkennwert_Hilfsenergie have run. The _mod values are not
    ''' part of this display.
    ''' </summary>
    Sub Brennstoffkennwerte_anzeigen()
        ' Numbers are turned into text by the & operator, and vbLf breaks the lines; a blank line
        ' separates the three blocks.
        MsgBox("Heizung: " _
& vbLf _
& "Brennstoff: " & Mainform.Brennstoff_hzg _
& vbLf _
& "Einheit: " & Mainform.einheit_hzg _
& vbLf _
& "Heizwert: " & Mainform.heizwert_hzg & " " & Mainform.heizwert_hzg_Einheit _
& vbLf _
& "fp: " & Mainform.fp_hzg _
& vbLf _
& "co2-Faktor: " & Mainform.co2faktor_hzg _
& vbLf _
& "Einheitspreis: " & Mainform.Kosten_Hzg & " " & Mainform.Kosten_Hzg_Einheit _
& vbLf & vbLf _
& "Wasser: " _
& vbLf _
& "Brennstoff: " & Mainform.Brennstoff_ww _
& vbLf _
& "Einheit: " & Mainform.einheit_ww _
& vbLf _
& "Heizwert: " & Mainform.heizwert_ww & " " & Mainform.heizwert_ww_Einheit _
& vbLf _
& "fp: " & Mainform.fp_ww _
& vbLf _
& "co2-Faktor: " & Mainform.co2faktor_ww _
& vbLf _
& "Einheitspreis: " & Mainform.Kosten_Ww & " " & Mainform.Kosten_Ww_Einheit _
& vbLf & vbLf _
& "Brennstoff: " & Mainform.Brennstoff_strom _
& vbLf _
& "Einheit: " & Mainform.einheit_strom _
& vbLf _
& "fp: " & Mainform.fp_strom _
& vbLf _
& "co2-Faktor: " & Mainform.co2faktor_strom _
& vbLf _
& "Hilfstrompreis: " & Mainform.Kosten_Strom & " " & Mainform.Kosten_Strom_Einheit _
& vbLf _
)


    End Sub


    ''' <summary>
    ''' Modernisation copy of the heating sub: reads ComboBoxmHzgErzeugerBrennstoff and writes only
    ''' the _hzg_mod fields, so the current heating values stay untouched and both states can be
    ''' kept side by side.
    ''' </summary>
    Sub Brennstoffkennwert_Hzg_mod()
        'Auswahlkombinationsfeld - Heizung bei modernisierung
        Mainform.Brennstoff_hzg_mod = Mainform.ComboBoxmHzgErzeugerBrennstoff.SelectedItem
        ' "Heizung: Brennstoffauswahl abarbeiten und Brennstoffkennwerte bereitstellen.
        If Mainform.Brennstoff_hzg_mod = "Heizöl" Then
            ' Same values as the unmodified heating table; if a figure is changed there, the
            ' change must be repeated here for the two states to stay comparable.
            Mainform.fp_hzg_mod = 1.1
            Mainform.co2faktor_hzg_mod = 302
            Mainform.heizwert_hzg_mod = 10.08
            Mainform.einheit_hzg_mod = "Liter"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenHeizöl
        End If
        If Mainform.Brennstoff_hzg_mod = "Erdgas" Then
            Mainform.fp_hzg_mod = 1.1
            Mainform.co2faktor_hzg_mod = 244
            Mainform.heizwert_hzg_mod = 10.42
            Mainform.einheit_hzg_mod = "m³"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenErdgas
        End If
        If Mainform.Brennstoff_hzg_mod = "Flüssiggas" Then
            Mainform.fp_hzg_mod = 1.1
            Mainform.co2faktor_hzg_mod = 263
            Mainform.heizwert_hzg_mod = 12.8
            Mainform.einheit_hzg_mod = "kg"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenFlüssiggas
        End If
        If Mainform.Brennstoff_hzg_mod = "Steinkohle" Then
            Mainform.fp_hzg_mod = 1.1
            Mainform.co2faktor_hzg_mod = 438
            Mainform.heizwert_hzg_mod = 8.71
            Mainform.einheit_hzg_mod = "kg"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenSteinkohle
        End If
        If Mainform.Brennstoff_hzg_mod = "Koks" Then
            Mainform.fp_hzg_mod = 1.1
            Mainform.co2faktor_hzg_mod = 438
            Mainform.heizwert_hzg_mod = 7.71
            Mainform.einheit_hzg_mod = "kg"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenKoks
        End If
        If Mainform.Brennstoff_hzg_mod = "Braunkohle" Then
            Mainform.fp_hzg_mod = 1.2
            Mainform.co2faktor_hzg_mod = 451
            Mainform.heizwert_hzg_mod = 5.42
            Mainform.einheit_hzg_mod = "kg"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenBraunkohle
        End If
        If Mainform.Brennstoff_hzg_mod = "Stückholz" Then
            Mainform.fp_hzg_mod = 0.2
            Mainform.co2faktor_hzg_mod = 6
            Mainform.heizwert_hzg_mod = 1900
            Mainform.einheit_hzg_mod = "RM"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenStückholz
        End If
        If Mainform.Brennstoff_hzg_mod = "Holzhackschnitzel" Then
            Mainform.fp_hzg_mod = 0.2
            Mainform.co2faktor_hzg_mod = 35
            Mainform.heizwert_hzg_mod = 850
            Mainform.einheit_hzg_mod = "SRM"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenHolzhack
        End If
        If Mainform.Brennstoff_hzg_mod = "Holzpellets" Then
            Mainform.fp_hzg_mod = 0.2
            Mainform.co2faktor_hzg_mod = 41
            Mainform.heizwert_hzg_mod = 4.9
            Mainform.einheit_hzg_mod = "kg"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenPellets
        End If
        ' Every _mod branch must set all five fields, or values from an earlier fuel choice would
        ' remain mixed in.
        If Mainform.Brennstoff_hzg_mod = "KWK, fossile Brennstoffe" Then
            Mainform.fp_hzg_mod = 0.7
            Mainform.co2faktor_hzg_mod = 241
            Mainform.heizwert_hzg_mod = 1.0
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_hzg_mod = _
        "KWK, erneuerbare Energien" Then
            Mainform.fp_hzg_mod = 0.0
            ' Negative, as in the other three tables.
            Mainform.co2faktor_hzg_mod = -329
            Mainform.heizwert_hzg_mod = 1.0
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_hzg_mod = _
        "HW, fossile Brennstoffe" Then
            Mainform.fp_hzg_mod = 1.3
            Mainform.co2faktor_hzg_mod = 406
            Mainform.heizwert_hzg_mod = 1.0
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenHWfossil
        End If

        If Mainform.Brennstoff_hzg_mod = _
        "HW, erneuerbare Energien" Then
            Mainform.fp_hzg_mod = 0.1
            Mainform.co2faktor_hzg_mod = 108
            Mainform.heizwert_hzg_mod = 1.0
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenHWerneuerbar
        End If
        ' Uses the same settings price as the heating and auxiliary electricity, so one price edit
        ' affects all three after each sub is called again.
        If Mainform.Brennstoff_hzg_mod = "Strom" Then
            Mainform.fp_hzg_mod = 2.6
            Mainform.co2faktor_hzg_mod = 633
            Mainform.heizwert_hzg_mod = 1.0
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenStrom
        End If
        If Mainform.Brennstoff_hzg_mod = "Sonne" Then
            Mainform.fp_hzg_mod = 0.0
            Mainform.co2faktor_hzg_mod = 0
            Mainform.heizwert_hzg_mod = 1.0
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = 0
        End If
        ' Labels follow einheit_hzg_mod; with no match they repeat the unit left from the last
        ' call.
        Mainform.Kosten_Hzg_Einheit_mod = "€/" & Mainform.einheit_hzg_mod
        Mainform.heizwert_hzg_Einheit_mod = "kWh/" & Mainform.einheit_hzg_mod

    End Sub
    ''' <summary>
    ''' Modernisation copy of the hot-water sub, fed by ComboBoxmWWErzeugerBrennstoff and writing
    ''' only the _ww_mod fields.
    ''' </summary>
    Sub Brennstoffkennwert_WW_mod()

        'Auswahlkombinationsfeld - Warmwasser
        Mainform.Brennstoff_ww_mod = Mainform.ComboBoxmWWErzeugerBrennstoff.SelectedItem
        ' Like the other three subs, an unmatched or missing selection leaves all _ww_mod values
        ' as they were.
        If Mainform.Brennstoff_ww_mod = "Heizöl" Then
            Mainform.fp_ww_mod = 1.1
            Mainform.co2faktor_ww_mod = 302
            Mainform.heizwert_ww_mod = 10.08
            Mainform.einheit_ww_mod = "Liter"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenHeizöl
        End If
        If Mainform.Brennstoff_ww_mod = "Erdgas" Then
            Mainform.fp_ww_mod = 1.1
            Mainform.co2faktor_ww_mod = 244
            Mainform.heizwert_ww_mod = 10.42
            Mainform.einheit_ww_mod = "m³"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenErdgas
        End If
        If Mainform.Brennstoff_ww_mod = "Flüssiggas" Then
            Mainform.fp_ww_mod = 1.1
            Mainform.co2faktor_ww_mod = 263
            Mainform.heizwert_ww_mod = 12.8
            Mainform.einheit_ww_mod = "kg"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenFlüssiggas
        End If
        If Mainform.Brennstoff_ww_mod = "Steinkohle" Then
            Mainform.fp_ww_mod = 1.1
            Mainform.co2faktor_ww_mod = 438
            Mainform.heizwert_ww_mod = 8.71
            Mainform.einheit_ww_mod = "kg"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenSteinkohle
        End If
        If Mainform.Brennstoff_ww_mod = "Koks" Then
            Mainform.fp_ww_mod = 1.1
            Mainform.co2faktor_ww_mod = 438
            Mainform.heizwert_ww_mod = 7.71
            Mainform.einheit_ww_mod = "kg"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenKoks
        End If
        If Mainform.Brennstoff_ww_mod = "Braunkohle" Then
            Mainform.fp_ww_mod = 1.2
            Mainform.co2faktor_ww_mod = 451
            Mainform.heizwert_ww_mod = 5.42
            Mainform.einheit_ww_mod = "kg"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenBraunkohle
        End If
        If Mainform.Brennstoff_ww_mod = "Stückholz" Then
            Mainform.fp_ww_mod = 0.2
            Mainform.co2faktor_ww_mod = 6
            ' Per RM, so the label becomes "kWh/RM" and the price label "€/RM".
            Mainform.heizwert_ww_mod = 1900
            Mainform.einheit_ww_mod = "RM"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenStückholz
        End If
        If Mainform.Brennstoff_ww_mod = "Holzhackschnitzel" Then
            Mainform.fp_ww_mod = 0.2
            Mainform.co2faktor_ww_mod = 35
            Mainform.heizwert_ww_mod = 850
            Mainform.einheit_ww_mod = "SRM"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenHolzhack
        End If
        If Mainform.Brennstoff_ww_mod = "Holzpellets" Then
            Mainform.fp_ww_mod = 0.2
            Mainform.co2faktor_ww_mod = 41
            Mainform.heizwert_ww_mod = 4.9
            Mainform.einheit_ww_mod = "kg"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenPellets
        End If
        If Mainform.Brennstoff_ww_mod = _
        "KWK, fossile Brennstoffe" Then
            Mainform.fp_ww_mod = 0.7
            Mainform.co2faktor_ww_mod = 241
            Mainform.heizwert_ww_mod = 1.0
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_ww_mod = _
        "KWK, erneuerbare Energien" Then
            Mainform.fp_ww_mod = 0.0
            ' Negative value, as in the other tables.
            Mainform.co2faktor_ww_mod = -329
            Mainform.heizwert_ww_mod = 1.0
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_ww_mod = _
        "HW, fossile Brennstoffe" Then
            Mainform.fp_ww_mod = 1.3
            Mainform.co2faktor_ww_mod = 406
            Mainform.heizwert_ww_mod = 1.0
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenHWfossil
        End If

        If Mainform.Brennstoff_ww_mod = _
        "HW, erneuerbare Energien" Then
            Mainform.fp_ww_mod = 0.1
            Mainform.co2faktor_ww_mod = 108
            Mainform.heizwert_ww_mod = 1.0
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenHWerneuerbar
        End If
        If Mainform.Brennstoff_ww_mod = "Strom" Then
            Mainform.fp_ww_mod = 2.6
            Mainform.co2faktor_ww_mod = 633
            Mainform.heizwert_ww_mod = 1.0
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenStrom
        End If
        ' The price is set to 0 directly, independent of any settings key.
        If Mainform.Brennstoff_ww_mod = "Sonne" Then
            Mainform.fp_ww_mod = 0.0
            Mainform.co2faktor_ww_mod = 0
            Mainform.heizwert_ww_mod = 1.0
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = 0
        End If

        ' For Holzpellets these read "€/kg" and "kWh/kg"; 100 kg × 4.9 gives 490 kWh.
        Mainform.Kosten_Ww_Einheit_mod = "€/" & Mainform.einheit_ww_mod
        Mainform.heizwert_ww_Einheit_mod = "kWh/" & Mainform.einheit_ww_mod
    End Sub

    ''' <summary>
    ''' Fills the auxiliary electricity set with fixed values and no combo box, so it does not
    ''' depend on any user selection. It sets no heizwert, so only unit, price, fp and co2faktor
    ''' exist for this set.
    ''' </summary>
    Sub Brennstoffkennwert_Hilfsenergie()
        'festgelegt aus Recherche
        Mainform.Brennstoff_strom = "Strom"
        Mainform.einheit_strom = "kWh"
        ' Read from the settings on each call, so a changed electricity price needs a new call
        ' here as well as in the fuel subs.
        Mainform.Kosten_Strom = My.Settings.pKostenStrom
        ' A fixed label, unlike the fuel subs, which build theirs from the unit; it must be
        ' changed by hand if einheit_strom changes.
        Mainform.Kosten_Strom_Einheit = "€/kWh"
        ' Matches the Strom branch of the fuel tables; the two copies have to be kept equal by
        ' hand.
        Mainform.fp_strom = 2.6
        Mainform.co2faktor_strom = 633

    End Sub
End Module
