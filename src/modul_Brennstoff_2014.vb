''' <summary>
''' Sets the fuel parameters for four energy supplies and one auxiliary electricity supply, and
''' shows them in a message box. The supplies are heating, hot water, and a second "mod" variant of
''' each. Each Brennstoffkennwert procedure reads the fuel name chosen in a combo box on Mainform
''' and matches it against a fixed table of fuel names. It writes fp, CO2 factor, heating value,
''' quantity unit and unit price into Mainform fields, then builds the matching unit labels. The
''' module keeps no state of its own; every result lives on Mainform, where later code and
''' Brennstoffkennwerte_anzeigen read it. For the display to show current values, the Hzg, WW and
''' Hilfsenergie procedures must run before Brennstoffkennwerte_anzeigen.
''' </summary>
Module modul_Brennstoff_2014

    ''' <summary>
    ''' Fills the heating-side fields (fp_hzg, co2faktor_hzg, heizwert_hzg, einheit_hzg, Kosten_Hzg)
    ''' and their unit labels from the fuel selected in ComboBoxHzgErzeugerBrennstoff. The table it
    ''' uses is repeated in the WW and _mod procedures, so a change to a value here has to be
    ''' repeated there.
    ''' </summary>
    Public Sub Brennstoffkennwert_Hzg()

        ' Copies the combo box selection into Brennstoff_hzg first, so the If chain below and the
        ' message box both work from the same stored name rather than the live control.
        Mainform.Brennstoff_hzg = Mainform.ComboBoxHzgErzeugerBrennstoff.SelectedItem

        ' Each fuel is a separate If block, not ElseIf, but the names are all distinct, so at most
        ' one block runs. If the stored name equals none of these literals (no selection, or a
        ' combo entry spelled differently), no block runs. All five heating fields then keep
        ' whatever values they held from an earlier call.
        If Mainform.Brennstoff_hzg = "Heizöl" Then
            Mainform.fp_hzg = 1.1
            Mainform.co2faktor_hzg = 302
            Mainform.heizwert_hzg = 10.08
            Mainform.einheit_hzg = "Liter"
            ' The unit price is read from My.Settings each time this runs, so a price changed in
            ' the settings only reaches Kosten_Hzg on the next call.
            Mainform.Kosten_Hzg = My.Settings.pKostenHeizöl
        End If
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
            Mainform.fp_hzg = 1.2
            Mainform.co2faktor_hzg = 451
            Mainform.heizwert_hzg = 5.42
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenBraunkohle
        End If
        If Mainform.Brennstoff_hzg = "Stückholz" Then
            Mainform.fp_hzg = 0.2
            Mainform.co2faktor_hzg = 6
            ' heizwert is per unit given in einheit, so its size depends on that unit. Here it is
            ' 1900 per RM, against 4.9 per kg for pellets. Heating values of fuels with different
            ' units cannot be compared directly.
            Mainform.heizwert_hzg = 1900
            Mainform.einheit_hzg = "RM"
            Mainform.Kosten_Hzg = My.Settings.pKostenStückholz
        End If
        If Mainform.Brennstoff_hzg = "Holzhackschnitzel" Then
            Mainform.fp_hzg = 0.2
            Mainform.co2faktor_hzg = 35
            Mainform.heizwert_hzg = 850
            Mainform.einheit_hzg = "SRM"
            Mainform.Kosten_Hzg = My.Settings.pKostenHolzhack
        End If
        If Mainform.Brennstoff_hzg = "Holzpellets" Then
            Mainform.fp_hzg = 0.2
            Mainform.co2faktor_hzg = 41
            Mainform.heizwert_hzg = 4.9
            Mainform.einheit_hzg = "kg"
            Mainform.Kosten_Hzg = My.Settings.pKostenPellets
        End If
        ' For the heat-supply and electricity entries the quantity is already in kWh, so heizwert
        ' is 1. A quantity in these units passes through the heating-value step unchanged.
        If Mainform.Brennstoff_hzg = "KWK, fossile Brennstoffe" Then
            Mainform.fp_hzg = 0.7
            Mainform.co2faktor_hzg = 241
            Mainform.heizwert_hzg = 1
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_hzg = "KWK, erneuerbare Energien" Then
            Mainform.fp_hzg = 0.0
            ' This CO2 factor is negative, the only negative entry in the table. Any code summing
            ' or checking co2faktor_hzg must allow values below zero.
            Mainform.co2faktor_hzg = -329
            Mainform.heizwert_hzg = 1
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_hzg = "HW, fossile Brennstoffe" Then
            Mainform.fp_hzg = 1.3
            Mainform.co2faktor_hzg = 406
            Mainform.heizwert_hzg = 1
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenHWfossil
        End If
        If Mainform.Brennstoff_hzg = "HW, erneuerbare Energien" Then
            Mainform.fp_hzg = 0.1
            Mainform.co2faktor_hzg = 108
            Mainform.heizwert_hzg = 1
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenHWerneuerbar
        End If
        If Mainform.Brennstoff_hzg = "Strom" Then
            ' These Strom values (fp 2.4, CO2 633, price from pKostenStrom) are the same numbers
            ' Brennstoffkennwert_Hilfsenergie sets for the auxiliary electricity. Changing one set
            ' without the other makes the two disagree.
            Mainform.fp_hzg = 2.4
            Mainform.co2faktor_hzg = 633
            Mainform.heizwert_hzg = 1
            Mainform.einheit_hzg = "kWh"
            Mainform.Kosten_Hzg = My.Settings.pKostenStrom
        End If
        If Mainform.Brennstoff_hzg = "Sonne" Then
            Mainform.fp_hzg = 0.0
            Mainform.co2faktor_hzg = 0
            Mainform.heizwert_hzg = 1
            Mainform.einheit_hzg = "kWh"
            ' Sonne is the only entry whose price is fixed at 0 in code instead of coming from
            ' My.Settings.
            Mainform.Kosten_Hzg = 0
        End If

        ' The labels are built after the branch chain from whatever einheit_hzg now holds. For
        ' example, Heizöl gives "€/Liter" and "kWh/Liter", and Holzhackschnitzel gives "€/SRM" and
        ' "kWh/SRM". With no match, the labels are rebuilt from the previous unit.
        Mainform.Kosten_Hzg_Einheit = "€/" & Mainform.einheit_hzg
        Mainform.heizwert_hzg_Einheit = "kWh/" & Mainform.einheit_hzg

    End Sub

    ''' <summary>
    ''' Same table and logic as Brennstoffkennwert_Hzg, but it reads ComboBoxWWErzeugerBrennstoff
    ''' and writes only the _ww fields. The hot-water fuel can therefore differ from the heating
    ''' fuel.
    ''' </summary>
    Public Sub Brennstoffkennwert_WW()

        ' As on the heating side, the stored name Brennstoff_ww drives both the branch choice and
        ' the later display.
        Mainform.Brennstoff_ww = Mainform.ComboBoxWWErzeugerBrennstoff.SelectedItem

        ' The literals must equal the combo box entries exactly. An unmatched name leaves all _ww
        ' fields at their previous values.
        If Mainform.Brennstoff_ww = "Heizöl" Then
            Mainform.fp_ww = 1.1
            Mainform.co2faktor_ww = 302
            Mainform.heizwert_ww = 10.08
            Mainform.einheit_ww = "Liter"
            ' The price comes from the same settings keys as the heating side. Heating and hot
            ' water using one fuel therefore always get the same unit price.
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
            ' Per-RM heating value, like the heating side. The unit label built at the end becomes
            ' "kWh/RM".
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
        If Mainform.Brennstoff_ww = "KWK, fossile Brennstoffe" Then
            Mainform.fp_ww = 0.7
            Mainform.co2faktor_ww = 241
            Mainform.heizwert_ww = 1
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_ww = "KWK, erneuerbare Energien" Then
            Mainform.fp_ww = 0.0
            ' The negative CO2 factor appears here too, so hot-water CO2 results can also come out
            ' below zero.
            Mainform.co2faktor_ww = -329
            Mainform.heizwert_ww = 1
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_ww = "HW, fossile Brennstoffe" Then
            Mainform.fp_ww = 1.3
            Mainform.co2faktor_ww = 406
            Mainform.heizwert_ww = 1
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenHWfossil
        End If
        If Mainform.Brennstoff_ww = "HW, erneuerbare Energien" Then
            Mainform.fp_ww = 0.1
            Mainform.co2faktor_ww = 108
            Mainform.heizwert_ww = 1
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenHWerneuerbar
        End If
        If Mainform.Brennstoff_ww = "Strom" Then
            Mainform.fp_ww = 2.4
            Mainform.co2faktor_ww = 633
            Mainform.heizwert_ww = 1
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = My.Settings.pKostenStrom
        End If
        ' The price is set to 0 directly, with no settings lookup, matching the heating side.
        If Mainform.Brennstoff_ww = "Sonne" Then
            Mainform.fp_ww = 0.0
            Mainform.co2faktor_ww = 0
            Mainform.heizwert_ww = 1
            Mainform.einheit_ww = "kWh"
            Mainform.Kosten_Ww = 0
        End If

        ' These are built from einheit_ww after the chain, so they always describe the same unit
        ' as the fields set above. For Erdgas this gives "€/m³" and "kWh/m³".
        Mainform.Kosten_Ww_Einheit = "€/" & Mainform.einheit_ww
        Mainform.heizwert_ww_Einheit = "kWh/" & Mainform.einheit_ww

    End Sub

    ''' <summary>
    ''' Builds one message box text covering heating, hot water and auxiliary electricity, in that
    ''' order. It only reads the fields and does not call any Brennstoffkennwert procedure itself.
    ''' The _mod fields are not part of this text.
    ''' </summary>
    Public Sub Brennstoffkennwerte_anzeigen()

        ' Values are joined with vbLf and concatenated with &, so numbers appear in their default
        ' string form. The electricity section shows no heating value, because
        ' Brennstoffkennwert_Hilfsenergie sets none.
        MsgBox("Heizung: " & vbLf & "Brennstoff: " & Mainform.Brennstoff_hzg & vbLf & "Einheit: " & Mainform.einheit_hzg _
        & vbLf & "Heizwert: " & Mainform.heizwert_hzg & " " & Mainform.heizwert_hzg_Einheit & vbLf & "fp: " & Mainform.fp_hzg _
        & vbLf & "co2-Faktor: " & Mainform.co2faktor_hzg & vbLf & "Einheitspreis: " & Mainform.Kosten_Hzg & " " & Mainform.Kosten_Hzg_Einheit _
        & vbLf & vbLf & "Wasser: " & vbLf & "Brennstoff: " & Mainform.Brennstoff_ww & vbLf & "Einheit: " & Mainform.einheit_ww _
        & vbLf & "Heizwert: " & Mainform.heizwert_ww & " " & Mainform.heizwert_ww_Einheit & vbLf & "fp: " & Mainform.fp_ww _
        & vbLf & "co2-Faktor: " & Mainform.co2faktor_ww & vbLf & "Einheitspreis: " & Mainform.Kosten_Ww & " " & Mainform.Kosten_Ww_Einheit _
        & vbLf & vbLf & "Brennstoff: " & Mainform.Brennstoff_strom & vbLf & "Einheit: " & Mainform.einheit_strom _
        & vbLf & "fp: " & Mainform.fp_strom & vbLf & "co2-Faktor: " & Mainform.co2faktor_strom _
        & vbLf & "Hilfstrompreis: " & Mainform.Kosten_Strom & " " & Mainform.Kosten_Strom_Einheit _
        & vbLf)
    End Sub

    ''' <summary>
    ''' Fills the _mod heating fields from ComboBoxmHzgErzeugerBrennstoff with the same table as
    ''' Brennstoffkennwert_Hzg. Its results sit beside the heating results without touching them, so
    ''' both can be held at once.
    ''' </summary>
    Public Sub Brennstoffkennwert_Hzg_mod()

        ' Only the _mod fields are written here. Calling this never changes Brennstoff_hzg or the
        ' other plain heating fields.
        Mainform.Brennstoff_hzg_mod = Mainform.ComboBoxmHzgErzeugerBrennstoff.SelectedItem

        ' Same matching rule as the other procedures: exactly one block for a known name, none for
        ' an unknown one, and then the _mod fields stay unchanged.
        If Mainform.Brennstoff_hzg_mod = "Heizöl" Then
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
        If Mainform.Brennstoff_hzg_mod = "KWK, fossile Brennstoffe" Then
            Mainform.fp_hzg_mod = 0.7
            Mainform.co2faktor_hzg_mod = 241
            Mainform.heizwert_hzg_mod = 1
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_hzg_mod = "KWK, erneuerbare Energien" Then
            Mainform.fp_hzg_mod = 0.0
            ' The negative CO2 factor also applies in the _mod variant.
            Mainform.co2faktor_hzg_mod = -329
            Mainform.heizwert_hzg_mod = 1
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_hzg_mod = "HW, fossile Brennstoffe" Then
            Mainform.fp_hzg_mod = 1.3
            Mainform.co2faktor_hzg_mod = 406
            Mainform.heizwert_hzg_mod = 1
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenHWfossil
        End If
        If Mainform.Brennstoff_hzg_mod = "HW, erneuerbare Energien" Then
            Mainform.fp_hzg_mod = 0.1
            Mainform.co2faktor_hzg_mod = 108
            Mainform.heizwert_hzg_mod = 1
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenHWerneuerbar
        End If
        If Mainform.Brennstoff_hzg_mod = "Strom" Then
            Mainform.fp_hzg_mod = 2.4
            Mainform.co2faktor_hzg_mod = 633
            Mainform.heizwert_hzg_mod = 1
            Mainform.einheit_hzg_mod = "kWh"
            Mainform.Kosten_Hzg_mod = My.Settings.pKostenStrom
        End If
        If Mainform.Brennstoff_hzg_mod = "Sonne" Then
            Mainform.fp_hzg_mod = 0.0
            Mainform.co2faktor_hzg_mod = 0
            Mainform.heizwert_hzg_mod = 1
            Mainform.einheit_hzg_mod = "kWh"
            ' The price is fixed at 0 in code, as in the other variants.
            Mainform.Kosten_Hzg_mod = 0
        End If

        ' The labels are built from einheit_hzg_mod. For Strom this gives "€/kWh" and "kWh/kWh",
        ' since the unit is already kWh.
        Mainform.Kosten_Hzg_Einheit_mod = "€/" & Mainform.einheit_hzg_mod
        Mainform.heizwert_hzg_Einheit_mod = "kWh/" & Mainform.einheit_hzg_mod

    End Sub

    ''' <summary>
    ''' The hot-water counterpart of Brennstoffkennwert_Hzg_mod. It reads
    ''' ComboBoxmWWErzeugerBrennstoff and writes only the _ww_mod fields, with the same table and
    ''' no-match behaviour.
    ''' </summary>
    Public Sub Brennstoffkennwert_WW_mod()

        ' Stores the selection in Brennstoff_ww_mod, so the _mod hot-water fuel is tracked apart
        ' from the plain hot-water fuel.
        Mainform.Brennstoff_ww_mod = Mainform.ComboBoxmWWErzeugerBrennstoff.SelectedItem

        If Mainform.Brennstoff_ww_mod = "Heizöl" Then
            Mainform.fp_ww_mod = 1.1
            Mainform.co2faktor_ww_mod = 302
            Mainform.heizwert_ww_mod = 10.08
            Mainform.einheit_ww_mod = "Liter"
            ' The price key is shared with every other variant, so one settings change reaches all
            ' four supplies once their procedures run again.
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
        If Mainform.Brennstoff_ww_mod = "KWK, fossile Brennstoffe" Then
            Mainform.fp_ww_mod = 0.7
            Mainform.co2faktor_ww_mod = 241
            Mainform.heizwert_ww_mod = 1
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenKWKfossil
        End If
        If Mainform.Brennstoff_ww_mod = "KWK, erneuerbare Energien" Then
            Mainform.fp_ww_mod = 0.0
            ' Negative CO2 factor, as in the other three tables.
            Mainform.co2faktor_ww_mod = -329
            Mainform.heizwert_ww_mod = 1
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenKWKerneuerbar
        End If
        If Mainform.Brennstoff_ww_mod = "HW, fossile Brennstoffe" Then
            Mainform.fp_ww_mod = 1.3
            Mainform.co2faktor_ww_mod = 406
            Mainform.heizwert_ww_mod = 1
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenHWfossil
        End If
        If Mainform.Brennstoff_ww_mod = "HW, erneuerbare Energien" Then
            Mainform.fp_ww_mod = 0.1
            Mainform.co2faktor_ww_mod = 108
            Mainform.heizwert_ww_mod = 1
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenHWerneuerbar
        End If
        If Mainform.Brennstoff_ww_mod = "Strom" Then
            Mainform.fp_ww_mod = 2.4
            Mainform.co2faktor_ww_mod = 633
            Mainform.heizwert_ww_mod = 1
            Mainform.einheit_ww_mod = "kWh"
            Mainform.Kosten_Ww_mod = My.Settings.pKostenStrom
        End If
        If Mainform.Brennstoff_ww_mod = "Sonne" Then
            Mainform.fp_ww_mod = 0.0
            Mainform.co2faktor_ww_mod = 0
            Mainform.heizwert_ww_mod = 1
            Mainform.einheit_ww_mod = "kWh"
            ' No settings lookup here; the price is always 0.
            Mainform.Kosten_Ww_mod = 0
        End If

        ' Derived from einheit_ww_mod after the chain. For example, Flüssiggas gives "€/kg" and
        ' "kWh/kg".
        Mainform.Kosten_Ww_Einheit_mod = "€/" & Mainform.einheit_ww_mod
        Mainform.heizwert_ww_Einheit_mod = "kWh/" & Mainform.einheit_ww_mod

    End Sub

    ''' <summary>
    ''' Sets the auxiliary electricity fields with no selection and no branching, so the result is
    ''' the same on every call, apart from the price. It must run before
    ''' Brennstoffkennwerte_anzeigen, or the electricity section shows the fields' earlier contents.
    ''' </summary>
    Public Sub Brennstoffkennwert_Hilfsenergie()

        ' The name and unit are fixed to "Strom" and "kWh". The price label is written out
        ' directly here, rather than built from the unit as in the fuel procedures.
        Mainform.Brennstoff_strom = "Strom"
        Mainform.einheit_strom = "kWh"
        ' The price is read from the same pKostenStrom setting the Strom entry in the fuel tables
        ' uses, so both stay in step when the setting changes.
        Mainform.Kosten_Strom = My.Settings.pKostenStrom
        Mainform.Kosten_Strom_Einheit = "€/kWh"
        ' These must stay equal to the Strom entries in the four fuel tables (2.4 and 633) so the
        ' auxiliary electricity and electric heating use the same factors.
        Mainform.fp_strom = 2.4
        Mainform.co2faktor_strom = 633

    End Sub

End Module
