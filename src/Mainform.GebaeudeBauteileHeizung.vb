' Keeps the building-envelope and heating inputs of the main form consistent, and recalculates
' after almost every user edit. Each handler does three things. It shows, hides, enables or
' refills the controls that depend on the edited one. It sets the matching abfrage_hzg_* field to
' 1 or 0 together with the visibility of the related control. It then calls Berechnung_starten.
' The heating combo boxes form a cascade: refilling a list and then setting SelectedIndex = 0
' raises that list's SelectedIndexChanged. A change of generator kind therefore runs the type
' handler, then the fuel handler, then the storage handler. This recomputes several times, and
' lines that come after a refill override what the nested handlers set.
Imports System.Drawing.Printing
Imports TXTextControl
Imports System.Management
Imports System.Threading.Thread
Partial Public Class Mainform


    ''' <summary>
    ''' Maps the three trackbar positions to an airtightness label and to the radio buttons that
    ''' stay selectable. RadioButtonmdicht1 is checked in every position, so switching always starts
    ''' from that option. Positions outside 0–2 change nothing but still trigger a recalculation.
    ''' </summary>
    Private Sub TrackBarLuftdichtheit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarGebäudeLuftdichtheit.ValueChanged
        If TrackBarGebäudeLuftdichtheit.Value = 0 Then
            LabelGebäudeLuftdichtheit.Text = "offensichtliche Luftundichtigkeit"
            RadioButtonmdicht1.Checked = True
            RadioButtonmdicht1.Enabled = True
            RadioButtonmdicht2.Enabled = True
            RadioButtonmdicht3.Enabled = True
        End If
        If TrackBarGebäudeLuftdichtheit.Value = 1 Then
            LabelGebäudeLuftdichtheit.Text = "ohne Luftdichtheitsprüfung"
            RadioButtonmdicht1.Checked = True
            RadioButtonmdicht1.Enabled = True
            RadioButtonmdicht2.Enabled = False
            RadioButtonmdicht3.Enabled = True
        End If
        ' With a tested building all three options are disabled, so the checked RadioButtonmdicht1
        ' cannot be changed until the trackbar moves back.
        If TrackBarGebäudeLuftdichtheit.Value = 2 Then
            LabelGebäudeLuftdichtheit.Text = "mit Luftdichheitsprüfung"
            RadioButtonmdicht1.Checked = True
            RadioButtonmdicht1.Enabled = False
            RadioButtonmdicht2.Enabled = False
            RadioButtonmdicht3.Enabled = False
        End If
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Picks which roof components take part by showing their input panels. Each PanelBauteil panel
    ''' is toggled together with its matching Panelm panel (FD with mfd, SD with msd, OGD with mod).
    ''' Position 0 shows only the flat roof. Position 1 shows only the top-floor ceiling. Position 2
    ''' shows the sloped roof plus the ceiling and the partial-heating fraction. Position 3 shows
    ''' only the sloped roof. The dormer checkbox is offered only in positions 2 and 3.
    ''' </summary>
    Private Sub TrackBarDach_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarGebäudeDach.ValueChanged
        If TrackBarGebäudeDach.Value = 0 Then
            LabelGebäudeDach.Text = "Flachdach"
            LabelDachTeilbeheizt.Visible = False
            NumericUpDownDachTeilbeheizung.Visible = False
            CheckBoxGebäudeGauben.Visible = False
            PanelBauteilFD.Visible = True
            PanelBauteilSD.Visible = False
            PanelBauteilOGD.Visible = False
            Panelmfd.Visible = True
            Panelmsd.Visible = False
            Panelmod.Visible = False
        End If
        If TrackBarGebäudeDach.Value = 1 Then
            LabelGebäudeDach.Text = "unbeheizt"
            LabelDachTeilbeheizt.Visible = False
            NumericUpDownDachTeilbeheizung.Visible = False
            CheckBoxGebäudeGauben.Visible = False
            PanelBauteilFD.Visible = False
            PanelBauteilSD.Visible = False
            PanelBauteilOGD.Visible = True
            Panelmfd.Visible = False
            Panelmsd.Visible = False
            Panelmod.Visible = True
        End If
        ' Only the partially heated roof needs the fraction input, because the heated share splits
        ' between the sloped-roof and top-ceiling areas.
        If TrackBarGebäudeDach.Value = 2 Then
            LabelGebäudeDach.Text = "teilbeheizt zu"
            LabelDachTeilbeheizt.Visible = True
            NumericUpDownDachTeilbeheizung.Visible = True
            CheckBoxGebäudeGauben.Visible = True
            PanelBauteilFD.Visible = False
            PanelBauteilSD.Visible = True
            PanelBauteilOGD.Visible = True
            Panelmfd.Visible = False
            Panelmsd.Visible = True
            Panelmod.Visible = True
        End If
        If TrackBarGebäudeDach.Value = 3 Then
            LabelGebäudeDach.Text = "vollbeheizt"
            LabelDachTeilbeheizt.Visible = False
            NumericUpDownDachTeilbeheizung.Visible = False
            CheckBoxGebäudeGauben.Visible = True
            PanelBauteilFD.Visible = False
            PanelBauteilSD.Visible = True
            PanelBauteilOGD.Visible = False
            Panelmfd.Visible = False
            Panelmsd.Visible = True
            Panelmod.Visible = False
        End If
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Changing the heated fraction of the roof or the dormer option only needs a new calculation;
    ''' visibility is already set by the trackbar.
    ''' </summary>
    Private Sub NumericUpDownDachTeilbeheizung_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownDachTeilbeheizung.ValueChanged
        Berechnung_starten()
    End Sub
    Private Sub CheckBoxGebäudeGauben_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxGebäudeGauben.CheckedChanged
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Same scheme as the roof for the basement. Position 0 (no basement) shows the floor slab BP.
    ''' Position 1 (unheated) shows only the basement ceiling KD. Position 2 shows slab, ceiling and
    ''' walls plus the heated fraction. Position 3 (fully heated) shows slab and basement walls KW
    ''' but no ceiling. The BP/KD/KW panels and the mbp/mkd/mkw panels always switch in pairs.
    ''' </summary>
    Private Sub TrackBarKeller_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarGebäudeKeller.ValueChanged
        If TrackBarGebäudeKeller.Value = 0 Then
            LabelGebäudeKeller.Text = "nicht unterkellert"
            LabelKellerTeilbeheizt.Visible = False
            NumericUpDownKellerTeilbeheizung.Visible = False
            PanelBauteilBP.Visible = True
            PanelBauteilKD.Visible = False
            PanelBauteilKW.Visible = False
            Panelmbp.Visible = True
            Panelmkd.Visible = False
            Panelmkw.Visible = False
        End If
        If TrackBarGebäudeKeller.Value = 1 Then
            LabelGebäudeKeller.Text = "unbeheizt"
            LabelKellerTeilbeheizt.Visible = False
            NumericUpDownKellerTeilbeheizung.Visible = False
            PanelBauteilBP.Visible = False
            PanelBauteilKD.Visible = True
            PanelBauteilKW.Visible = False
            Panelmbp.Visible = False
            Panelmkd.Visible = True
            Panelmkw.Visible = False
        End If
        ' The partially heated basement is the only case where all three basement components and
        ' the fraction input are visible at once.
        If TrackBarGebäudeKeller.Value = 2 Then
            LabelGebäudeKeller.Text = "teilbeheizt zu"
            LabelKellerTeilbeheizt.Visible = True
            NumericUpDownKellerTeilbeheizung.Visible = True
            PanelBauteilBP.Visible = True
            PanelBauteilKD.Visible = True
            PanelBauteilKW.Visible = True
            Panelmbp.Visible = True
            Panelmkd.Visible = True
            Panelmkw.Visible = True
        End If
        If TrackBarGebäudeKeller.Value = 3 Then
            LabelGebäudeKeller.Text = "vollbeheizt"
            LabelKellerTeilbeheizt.Visible = False
            NumericUpDownKellerTeilbeheizung.Visible = False
            PanelBauteilBP.Visible = True
            PanelBauteilKD.Visible = False
            PanelBauteilKW.Visible = True
            Panelmbp.Visible = True
            Panelmkd.Visible = False
            Panelmkw.Visible = True
        End If
        Berechnung_starten()
    End Sub
    Private Sub NumericUpDownKellerTeilbeheizung_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownKellerTeilbeheizung.ValueChanged
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' One handler serves all eight component area inputs (flat roof, sloped roof, top ceiling,
    ''' wall, basement ceiling, basement wall, slab, windows); any area edit simply recomputes.
    ''' </summary>
    Private Sub Numerics_Bauteilflächen_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumFDFläche.ValueChanged, NumSDFläche.ValueChanged, NumOGDFläche.ValueChanged, NumAWFläche.ValueChanged, NumKDFläche.ValueChanged, NumKWFläche.ValueChanged, NumBPFläche.ValueChanged, NumFEFläche.ValueChanged
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Same for the eight manual U-value inputs. This is also the path by which a U-value typed in
    ''' after switching away from the typology entry reaches the calculation.
    ''' </summary>
    Private Sub Numerics_UWerte_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownFDUWert.ValueChanged, NumericUpDownSDUWert.ValueChanged, NumericUpDownOGDUWert.ValueChanged, NumericUpDownAWUWert.ValueChanged, NumericUpDownKDUWert.ValueChanged, NumericUpDownKWUWert.ValueChanged, NumericUpDownBPUWert.ValueChanged, NumericUpDownFEUWert.ValueChanged
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Shared by the typology combo, the construction combo and both retrofit inputs of the flat
    ''' roof. Index 0 of the typology combo means the U-value is derived rather than typed. The
    ''' manual U-value is then locked, the retrofit thickness and share are editable, and the result
    ''' is recomputed. The same pattern is repeated for SD, OGD, AW, KD, KW and BP below.
    ''' </summary>
    Private Sub ComboBoxFDUWertTypologie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFDUWertTypologie.SelectedIndexChanged, ComboBoxFDKonstruktion.SelectedIndexChanged, NumericUpDownFDNachtragAnteil.ValueChanged, NumericUpDownFDNachtragDicke.ValueChanged
        If ComboBoxFDUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownFDUWert.Enabled = False
            NumericUpDownFDNachtragDicke.Enabled = True
            NumericUpDownFDNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            ' For any other typology entry the manual U-value is unlocked and both retrofit values
            ' are reset to 0. Each reset raises ValueChanged and re-enters this handler, which
            ' again lands here; the second reset changes nothing, so the recursion stops. This
            ' branch does not recompute by itself.
            NumericUpDownFDUWert.Enabled = True
            NumericUpDownFDNachtragDicke.Value = 0
            NumericUpDownFDNachtragDicke.Enabled = False
            NumericUpDownFDNachtragAnteil.Value = 0
            NumericUpDownFDNachtragAnteil.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sloped-roof copy of the flat-roof rule: typology index 0 locks the U-value and enables
    ''' retrofit inputs, other entries zero and lock them.
    ''' </summary>
    Private Sub ComboBoxSDUWertTypologie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSDUWertTypologie.SelectedIndexChanged, ComboBoxSDKonstruktion.SelectedIndexChanged, NumericUpDownSDNachtragAnteil.ValueChanged, NumericUpDownSDNachtragDicke.ValueChanged
        If ComboBoxSDUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownSDUWert.Enabled = False
            NumericUpDownSDNachtragDicke.Enabled = True
            NumericUpDownSDNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            NumericUpDownSDUWert.Enabled = True
            NumericUpDownSDNachtragDicke.Value = 0
            NumericUpDownSDNachtragDicke.Enabled = False
            NumericUpDownSDNachtragAnteil.Value = 0
            NumericUpDownSDNachtragAnteil.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Top-floor-ceiling copy of the same rule.
    ''' </summary>
    Private Sub ComboBoxOGDUWertTypologie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxOGDUWertTypologie.SelectedIndexChanged, ComboBoxOGDKonstruktion.SelectedIndexChanged, NumericUpDownOGDNachtragAnteil.ValueChanged, NumericUpDownOGDNachtragDicke.ValueChanged
        If ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownOGDUWert.Enabled = False
            NumericUpDownOGDNachtragDicke.Enabled = True
            NumericUpDownOGDNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            NumericUpDownOGDUWert.Enabled = True
            NumericUpDownOGDNachtragDicke.Value = 0
            NumericUpDownOGDNachtragDicke.Enabled = False
            NumericUpDownOGDNachtragAnteil.Value = 0
            NumericUpDownOGDNachtragAnteil.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Outer-wall copy of the same rule.
    ''' </summary>
    Private Sub ComboBoxAWUWertTypologie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAWUWertTypologie.SelectedIndexChanged, ComboBoxAWKonstruktion.SelectedIndexChanged, NumericUpDownAWNachtragAnteil.ValueChanged, NumericUpDownAWNachtragDicke.ValueChanged
        If ComboBoxAWUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownAWUWert.Enabled = False
            NumericUpDownAWNachtragDicke.Enabled = True
            NumericUpDownAWNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            NumericUpDownAWUWert.Enabled = True
            NumericUpDownAWNachtragDicke.Value = 0
            NumericUpDownAWNachtragDicke.Enabled = False
            NumericUpDownAWNachtragAnteil.Value = 0
            NumericUpDownAWNachtragAnteil.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Basement-ceiling copy of the same rule.
    ''' </summary>
    Private Sub ComboBoxKDUWertTypologie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxKDUWertTypologie.SelectedIndexChanged, ComboBoxKDKonstruktion.SelectedIndexChanged, NumericUpDownKDNachtragAnteil.ValueChanged, NumericUpDownKDNachtragDicke.ValueChanged
        If ComboBoxKDUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownKDUWert.Enabled = False
            NumericUpDownKDNachtragDicke.Enabled = True
            NumericUpDownKDNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            NumericUpDownKDUWert.Enabled = True
            NumericUpDownKDNachtragDicke.Value = 0
            NumericUpDownKDNachtragDicke.Enabled = False
            NumericUpDownKDNachtragAnteil.Value = 0
            NumericUpDownKDNachtragAnteil.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Basement-wall copy of the same rule.
    ''' </summary>
    Private Sub ComboBoxKWUWertTypologie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxKWUWertTypologie.SelectedIndexChanged, ComboBoxKWKonstruktion.SelectedIndexChanged, NumericUpDownKWNachtragAnteil.ValueChanged, NumericUpDownKWNachtragDicke.ValueChanged
        If ComboBoxKWUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownKWUWert.Enabled = False
            NumericUpDownKWNachtragDicke.Enabled = True
            NumericUpDownKWNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            NumericUpDownKWUWert.Enabled = True
            NumericUpDownKWNachtragDicke.Value = 0
            NumericUpDownKWNachtragDicke.Enabled = False
            NumericUpDownKWNachtragAnteil.Value = 0
            NumericUpDownKWNachtragAnteil.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Floor-slab copy of the same rule.
    ''' </summary>
    Private Sub ComboBoxBPUWertTypologie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBPUWertTypologie.SelectedIndexChanged, ComboBoxBPKonstruktion.SelectedIndexChanged, NumericUpDownBPNachtragAnteil.ValueChanged, NumericUpDownBPNachtragDicke.ValueChanged
        If ComboBoxBPUWertTypologie.SelectedIndex = 0 Then
            NumericUpDownBPUWert.Enabled = False
            NumericUpDownBPNachtragDicke.Enabled = True
            NumericUpDownBPNachtragAnteil.Enabled = True
            Berechnung_starten()
        Else
            NumericUpDownBPUWert.Enabled = True
            NumericUpDownBPNachtragDicke.Value = 0
            NumericUpDownBPNachtragDicke.Enabled = False
            NumericUpDownBPNachtragAnteil.Value = 0
            NumericUpDownBPNachtragAnteil.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Window construction drives whether the U-value is preset and editable. Entries 0 and 8
    ''' cannot stay selected and are moved to the next entry (1 and 9). That assignment re-raises
    ''' this event, so the nested call handles the new index first. The outer call then continues
    ''' with the same new index. Picking 8 therefore sets the U-value to 1.5 and recomputes twice.
    ''' </summary>
    Private Sub ComboBoxFEKonstruktion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFEKonstruktion.SelectedIndexChanged
        If ComboBoxFEKonstruktion.SelectedIndex = 0 Then
            ComboBoxFEKonstruktion.SelectedIndex = 1
        ElseIf ComboBoxFEKonstruktion.SelectedIndex = 8 Then
            ComboBoxFEKonstruktion.SelectedIndex = 9
        End If
        ' Entries 9 and 10 preset U = 1.5 and entries 11 and 12 preset U = 1, then leave the field
        ' editable. Setting the value first means Berechnung_starten sees the preset. A real value
        ' change also fires Numerics_UWerte_ValueChanged.
        If ComboBoxFEKonstruktion.SelectedIndex = 9 Then
            NumericUpDownFEUWert.Value = 1.5
            Berechnung_starten()
            NumericUpDownFEUWert.Enabled = True
        ElseIf ComboBoxFEKonstruktion.SelectedIndex = 10 Then
            NumericUpDownFEUWert.Value = 1.5
            Berechnung_starten()
            NumericUpDownFEUWert.Enabled = True
        ElseIf ComboBoxFEKonstruktion.SelectedIndex = 11 Then
            NumericUpDownFEUWert.Value = 1
            Berechnung_starten()
            NumericUpDownFEUWert.Enabled = True
        ElseIf ComboBoxFEKonstruktion.SelectedIndex = 12 Then
            NumericUpDownFEUWert.Value = 1
            Berechnung_starten()
            NumericUpDownFEUWert.Enabled = True
        Else
            ' All remaining entries (1–7 and anything above 12) recompute with the current value
            ' and lock the manual U-value.
            Berechnung_starten()
            NumericUpDownFEUWert.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Bound to Click, not CheckedChanged, so the message and the lock/unlock run only for user
    ''' clicks; setting Checked in code does not reach this handler.
    ''' </summary>
    Private Sub CheckBoxBauteilflächeIwu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxBauteilflächeIwu.Click
        ' Statistical areas: the calculation runs before the eight area inputs are locked, so the
        ' computed areas are in place when the user sees the locked fields.
        If CheckBoxBauteilflächeIwu.Checked = True Then
            MessageBox.Show("Sie verwenden jetzt statistisch berechnete Bauteilflächen!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Berechnung_starten()
            NumFDFläche.Enabled = False
            NumSDFläche.Enabled = False
            NumOGDFläche.Enabled = False
            NumAWFläche.Enabled = False
            NumKDFläche.Enabled = False
            NumKWFläche.Enabled = False
            NumBPFläche.Enabled = False
            NumFEFläche.Enabled = False
        Else
            MessageBox.Show("Sie können jetzt berechnete Bauteilflächen eingeben!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Manual areas: the inputs are unlocked but nothing is recomputed until one of them
            ' changes.
            NumFDFläche.Enabled = True
            NumSDFläche.Enabled = True
            NumOGDFläche.Enabled = True
            NumAWFläche.Enabled = True
            NumKDFläche.Enabled = True
            NumKWFläche.Enabled = True
            NumBPFläche.Enabled = True
            NumFEFläche.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Index 0 is a central system with a water distribution network; every other index is a
    ''' single-room heater without distribution. Each branch refills the generator type list and
    ''' sets index 0, which runs ComboBoxHzgErzeugerTyp_SelectedIndexChanged and, through it, the
    ''' fuel and storage handlers before this method continues.
    ''' </summary>
    Private Sub ComboBoxHzgErzeugerArt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHzgErzeugerArt.SelectedIndexChanged
        If ComboBoxHzgErzeugerArt.SelectedIndex = 0 Then
            With ComboBoxHzgErzeugerTyp
                .Items.Clear()
                .Items.Add("Konstanttemperaturkessel")
                .Items.Add("Niedertemperaturkessel")
                .Items.Add("Brennwertkessel")
                .Items.Add("Brennwertkessel, verbessert")
                .Items.Add("Wärmepumpe (Außenluft)")
                .Items.Add("Wärmepumpe (Erdreich)")
                .Items.Add("Wärmepumpe (Grundwasser)")
                .Items.Add("Elektro-Speicher (Blockspeicher)")
                .Items.Add("Nah-/Fernwärme")
                .Items.Add("Gas-Therme (Umlaufwasserheizer)")
                .Items.Add("Gas-Brennwerttherme")
                .SelectedIndex = 0
            End With
            'Verteilung (Wasserleitungen)
            TextBoxHzgVerteilungTyp.Text = "zentrale Verteilung"
            ' The distribution type is fixed text, so the box is disabled and only the
            ' distribution year stays editable.
            TextBoxHzgVerteilungTyp.Enabled = False
            LabelHZGVerteilungJahr.Visible = True
            NumHzgVerteilungJahr.Visible = True
            ' abfrage_hzg_Leitungenbaujahr mirrors the visibility of the distribution year input:
            ' 1 while it is shown, 0 while hidden.
            abfrage_hzg_Leitungenbaujahr = 1
            ' Pipes installed before 1979 may have been insulated later, so only then is the
            ' retrofit-insulation checkbox offered and abfrage_hzg_Leitungengedämmt set to 1. For
            ' example, 1975 shows it and 1985 hides and unchecks it.
            ' NumHzgVerteilungJahr_ValueChanged applies the same threshold, so both places must
            ' change together.
            If NumHzgVerteilungJahr.Value < 1979 Then
                CheckBoxHzgVerteilungNachtragGedämmt.Visible = True
                abfrage_hzg_Leitungengedämmt = 1
            Else
                CheckBoxHzgVerteilungNachtragGedämmt.Checked = False
                CheckBoxHzgVerteilungNachtragGedämmt.Visible = False
                abfrage_hzg_Leitungengedämmt = 0
            End If
            'Übergabe (Heizkörper)
            With ComboBoxHzgÜbergabeTyp
                .Items.Clear()
                .Items.Add("Heizkörper, thermostatisch geregelt")
                .Items.Add("Flächenheizung, thermostatisch geregelt")
                .SelectedIndex = 0
                .Enabled = True
            End With
        Else
            ' Single-room heaters have no heating circuit pump, electric backup, pipe network,
            ' emitter choice or buffer tank. Every related checkbox is cleared and hidden, its
            ' abfrage_hzg_* field is set to 0, and the emitter and storage lists are reduced to
            ' one locked entry. The central branch needs none of these resets because the type
            ' handler sets them for each central generator.
            With ComboBoxHzgErzeugerTyp
                .Items.Clear()
                .Items.Add("Ölofen")
                .Items.Add("Kohleofen")
                .Items.Add("Holzofen")
                .Items.Add("Gasraumheizer")
                .Items.Add("Elektro-Nachtspeicherheizung")
                .Items.Add("Elektro-Direktheizgerät")
                .SelectedIndex = 0
            End With
            'Übergabe (Einzelheizung)
            CheckBoxHzgHeizkreis.Checked = False
            CheckBoxHzgHeizkreis.Visible = False
            abfrage_hzg_Heizkreis = 0

            CheckBoxHzgZusatzheizung.Checked = False
            CheckBoxHzgZusatzheizung.Visible = False
            abfrage_hzg_Zusatzheizung = 0

            TextBoxHzgVerteilungTyp.Text = "ohne Verteilung"
            TextBoxHzgVerteilungTyp.Enabled = False
            LabelHZGVerteilungJahr.Visible = False
            NumHzgVerteilungJahr.Visible = False
            abfrage_hzg_Leitungenbaujahr = 0
            CheckBoxHzgVerteilungNachtragGedämmt.Checked = False
            CheckBoxHzgVerteilungNachtragGedämmt.Visible = False
            abfrage_hzg_Leitungengedämmt = 0

            With ComboBoxHzgÜbergabeTyp
                .Items.Clear()
                .Items.Add("direkt im Raum")
                .SelectedIndex = 0
                .Enabled = False
            End With
            With ComboBoxHzgSpeicherungTyp
                .Items.Clear()
                .Items.Add("ohne Pufferspeicher")
                .SelectedIndex = 0
                .Enabled = False
            End With
            NumHzgSpeicherungJahr.Visible = False
            abfrage_hzg_Speicherbaujahr = 0
            LabelHZGSpeicherungJahr.Visible = False

            'Erzeugeranpassung der WW
            With ComboBoxWWErzeugerArt
                ' With single-room heating the hot-water generator combo is forced to index 1, so
                ' water heating cannot stay on index 0. The fuel handler treats index 0 as hot
                ' water coupled to the heating fuel.
                .SelectedIndex = 1
            End With
        End If
        ' Final recalculation once all dependent lists are refilled; the nested handlers have
        ' already recomputed along the way.
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Fills the fuel list for the chosen generator type and then sets the circuit-pump,
    ''' backup-heater and buffer-tank options. The type indices follow the list filled by
    ''' ComboBoxHzgErzeugerArt_SelectedIndexChanged, so both handlers must be edited together.
    ''' </summary>
    Private Sub ComboBoxHzgErzeugerTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxHzgErzeugerTyp.SelectedIndexChanged
        ' Central list: 0 takes any of nine fuels, 1–3 take gas or oil, 4–7 (heat pumps and
        ' electric storage) run on electricity only, 8 is district heating, 9 and above are gas
        ' only.
        If ComboBoxHzgErzeugerArt.SelectedIndex = 0 Then
            'Erzeugeranpassung der Heizung
            If ComboBoxHzgErzeugerTyp.SelectedIndex = 0 Then
                ' Refilling the fuel list and selecting index 0 immediately runs
                ' ComboBoxHzgErzeugerBrennstoff_SelectedIndexChanged, which resets the storage
                ' list before the storage block further down runs.
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .Items.Add("Heizöl")
                    .Items.Add("Steinkohle")
                    .Items.Add("Braunkohle")
                    .Items.Add("Koks")
                    .Items.Add("Stückholz")
                    .Items.Add("Holzpellets")
                    .Items.Add("Holzhackschnitzel")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex > 0 And ComboBoxHzgErzeugerTyp.SelectedIndex < 4 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .Items.Add("Heizöl")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex > 3 And ComboBoxHzgErzeugerTyp.SelectedIndex < 8 Then
                ' Electric generators have a single fixed fuel, so the list is locked.
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex = 8 Then
                ' District heating offers four supply variants instead of fuels.
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("KWK, fossile Brennstoffe")
                    .Items.Add("KWK, erneuerbare Energien")
                    .Items.Add("HW, fossile Brennstoffe")
                    .Items.Add("HW, erneuerbare Energien")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex > 8 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            End If
            'Übergabe (Heizkreisumwälzpumpe)
            If ComboBoxHzgErzeugerTyp.SelectedIndex = 7 Or ComboBoxHzgErzeugerTyp.SelectedIndex = 8 Then
                ' Only type 7 (electric block storage) and type 8 (district heating) get the
                ' heating circuit pump option; the flag follows the checkbox visibility.
                CheckBoxHzgHeizkreis.Visible = True
                abfrage_hzg_Heizkreis = 1
            Else
                CheckBoxHzgHeizkreis.Checked = False
                CheckBoxHzgHeizkreis.Visible = False
                abfrage_hzg_Heizkreis = 0
            End If
            'Übergabe (Zusatzheizung bei reinen Elektroheizungen)
            If ComboBoxHzgErzeugerTyp.SelectedIndex = 4 Or ComboBoxHzgErzeugerTyp.SelectedIndex = 5 Or ComboBoxHzgErzeugerTyp.SelectedIndex = 6 Then
                CheckBoxHzgZusatzheizung.Visible = True
                abfrage_hzg_Zusatzheizung = 1
            Else
                CheckBoxHzgZusatzheizung.Checked = False
                CheckBoxHzgZusatzheizung.Visible = False
                abfrage_hzg_Zusatzheizung = 0
            End If

            ' Heat pumps (4–6) and electric block storage (7) always use a buffer tank, so the
            ' storage list is replaced with that single locked entry. Selecting index 0 runs the
            ' storage handler, which hides the year and sets abfrage_hzg_Speicherbaujahr to 0. The
            ' lines after the With block run later and make the year visible again with the flag
            ' at 1. Removing them would leave these generators without a storage year.
            If ComboBoxHzgErzeugerTyp.SelectedIndex = 4 Or ComboBoxHzgErzeugerTyp.SelectedIndex = 5 Or ComboBoxHzgErzeugerTyp.SelectedIndex = 6 Or ComboBoxHzgErzeugerTyp.SelectedIndex = 7 Then
                With ComboBoxHzgSpeicherungTyp
                    .Items.Clear()
                    .Items.Add("mit Pufferspeicher")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                ' Order matters here: these assignments must stay after the list refill so they
                ' override the storage handler's reset.
                NumHzgSpeicherungJahr.Visible = True
                abfrage_hzg_Speicherbaujahr = 1
                LabelHZGSpeicherungJahr.Visible = True
            Else
                With ComboBoxHzgSpeicherungTyp
                    .Items.Clear()
                    .Items.Add("ohne Pufferspeicher")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                NumHzgSpeicherungJahr.Visible = False
                abfrage_hzg_Speicherbaujahr = 0
                LabelHZGSpeicherungJahr.Visible = False
            End If
        Else
            '(Einzelheizungen)
            If ComboBoxHzgErzeugerTyp.SelectedIndex = 0 Then
                ' Single-room list: oil stove, coal, wood, gas, and two electric heaters (4 and
                ' 5). Single-fuel entries are locked.
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Heizöl")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex = 1 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Steinkohle")
                    .Items.Add("Braunkohle")
                    .Items.Add("Koks")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex = 2 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Stückholz")
                    .Items.Add("Holzpellets")
                    .Items.Add("Holzhackschnitzel")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex = 3 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex = 4 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
            ElseIf ComboBoxHzgErzeugerTyp.SelectedIndex = 5 Then
                With ComboBoxHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
            End If
        End If
        ' Recomputes after the type change; the nested fuel and storage handlers have already
        ' recomputed once each.
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' The year limits are applied each time the value changes. If the current value lies outside
    ''' the new range, NumericUpDown clamps it, which raises ValueChanged once more with the same
    ''' limits and then stops.
    ''' </summary>
    Private Sub NumHzgErzeugerJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumHzgErzeugerJahr.ValueChanged
        NumHzgErzeugerJahr.Maximum = DateTime.Now.Year
        NumHzgErzeugerJahr.Minimum = 1960
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Rebuilds the buffer-tank options for the chosen fuel and, for fully central systems, couples
    ''' the hot-water fuel to it.
    ''' </summary>
    Private Sub ComboBoxHzgErzeugerBrennstoff_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHzgErzeugerBrennstoff.SelectedIndexChanged
        'Heizungsanpassungen der Speicherung
        If ComboBoxHzgErzeugerTyp.SelectedIndex = 0 And ComboBoxHzgErzeugerBrennstoff.SelectedIndex > 5 Then
            ' Only type 0 with a fuel index above 5 (the three wood fuels in the nine-entry list)
            ' lets the user choose between no buffer tank and a buffer tank. In the single-room
            ' branch type 0 has only one fuel, so this case cannot arise there.
            With ComboBoxHzgSpeicherungTyp
                .Items.Clear()
                .Items.Add("ohne Pufferspeicher")
                .Items.Add("mit Pufferspeicher")
                .SelectedIndex = 0
                .Enabled = True
            End With
        Else
            ' Every other combination starts as no buffer tank, locked, with the storage year
            ' hidden and its flag 0. For generator types 4–7 the type handler replaces this
            ' afterwards.
            With ComboBoxHzgSpeicherungTyp
                .Items.Clear()
                .Items.Add("ohne Pufferspeicher")
                .SelectedIndex = 0
                .Enabled = False
            End With
            NumHzgSpeicherungJahr.Visible = False
            abfrage_hzg_Speicherbaujahr = 0
            LabelHZGSpeicherungJahr.Visible = False
        End If
        ' When both heating and hot water use the central generator (both kind combos at index 0),
        ' the hot-water fuel list holds only the heating fuel. This keeps both fuels identical,
        ' and every heating fuel change refills it.
        If ComboBoxHzgErzeugerArt.SelectedIndex = 0 And ComboBoxWWErzeugerArt.SelectedIndex = 0 Then
            'Erzeugeranpassung der WW
            With ComboBoxWWErzeugerBrennstoff
                .Items.Clear()
                .Items.Add(ComboBoxHzgErzeugerBrennstoff.SelectedItem)
                .SelectedIndex = 0
            End With
        End If
        Berechnung_starten()
    End Sub
    Private Sub CheckBoxHzgHeizkreis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxHzgHeizkreis.CheckedChanged
        Berechnung_starten()
    End Sub
    Private Sub CheckBoxHzgZusatzheizung_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxHzgZusatzheizung.CheckedChanged
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Distribution year limits are 1900 to the current year and are reapplied on each change. The
    ''' pre-1979 insulation rule from the generator-kind handler is repeated here.
    ''' </summary>
    Private Sub NumHzgVerteilungJahr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumHzgVerteilungJahr.ValueChanged
        NumHzgVerteilungJahr.Maximum = DateTime.Now.Year
        NumHzgVerteilungJahr.Minimum = 1900
        ' The retrofit-insulation option exists only for central systems; single-room heaters
        ' always have it cleared, hidden and flagged 0, whatever the year.
        If ComboBoxHzgErzeugerArt.SelectedIndex = 0 Then
            If NumHzgVerteilungJahr.Value < 1979 Then
                CheckBoxHzgVerteilungNachtragGedämmt.Visible = True
                abfrage_hzg_Leitungengedämmt = 1
            Else
                CheckBoxHzgVerteilungNachtragGedämmt.Checked = False
                CheckBoxHzgVerteilungNachtragGedämmt.Visible = False
                abfrage_hzg_Leitungengedämmt = 0
            End If
        Else
            CheckBoxHzgVerteilungNachtragGedämmt.Checked = False
            CheckBoxHzgVerteilungNachtragGedämmt.Visible = False
            abfrage_hzg_Leitungengedämmt = 0
        End If
        Berechnung_starten()
    End Sub
    Private Sub CheckBoxHzgVerteilungNachtragGedämmt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxHzgVerteilungNachtragGedämmt.CheckedChanged
        Berechnung_starten()
    End Sub
    Private Sub ComboBoxHzgÜbergabeTyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHzgÜbergabeTyp.SelectedIndexChanged
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Index 0 hides the storage year and index 1 shows it, keeping abfrage_hzg_Speicherbaujahr in
    ''' step. Position is all that counts, so for a list whose only entry is "mit Pufferspeicher"
    ''' index 0 still hides the year.
    ''' </summary>
    Private Sub ComboBoxHzgSpeicherungTyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHzgSpeicherungTyp.SelectedIndexChanged
        If ComboBoxHzgSpeicherungTyp.SelectedIndex = 0 Then
            NumHzgSpeicherungJahr.Visible = False
            abfrage_hzg_Speicherbaujahr = 0
            LabelHZGSpeicherungJahr.Visible = False
        ElseIf ComboBoxHzgSpeicherungTyp.SelectedIndex = 1 Then
            NumHzgSpeicherungJahr.Visible = True
            abfrage_hzg_Speicherbaujahr = 1
            LabelHZGSpeicherungJahr.Visible = True
        End If
        Berechnung_starten()
    End Sub
    ''' <summary>
    ''' Storage year limits are 1960 to the current year, reapplied on each change like the other
    ''' year inputs; a clamped value raises one more ValueChanged.
    ''' </summary>
    Private Sub NumHzgSpeicherungJahr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumHzgSpeicherungJahr.ValueChanged
        NumHzgSpeicherungJahr.Maximum = DateTime.Now.Year
        NumHzgSpeicherungJahr.Minimum = 1960
        Berechnung_starten()
    End Sub
End Class
