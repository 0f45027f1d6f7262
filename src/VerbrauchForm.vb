''' <summary>
''' Compares the calculated energy demand (heating QHEWE plus hot water QTWWE from
''' modul_Anlagenbewertung) with a measured consumption that the user enters as a percentage
''' deviation from that demand, and derives a correction factor from it. On load the form disables
''' Mainform, restores the stored percentages from My.Settings, and fills the labels with fuel
''' names, heating values and demand converted into fuel units. Every change to a percentage
''' recomputes the result through Abgleich_Verbrauch_berechnen. Accepting writes the percentages to
''' My.Settings. Closing resets the controls to the stored values, re-enables Mainform and restarts
''' its calculation, while Verbrauchsabgleich_berechnen repeats the factor calculation from the
''' settings alone without touching any control.
''' </summary>
Public Class VerbrauchForm

    ''' <summary>
    ''' Consumption in fuel units for heating, or for heating plus hot water when both use the same
    ''' fuel.
    ''' </summary>
    Public Verbrauch_Hzg As Double
    ''' <summary>
    ''' Hot water consumption in fuel units; it is set to 0 when a single fuel covers both uses.
    ''' </summary>
    Public Verbrauch_WW As Double
    ''' <summary>
    ''' Total consumed energy in kWh; the hot water term adds nothing when a single fuel is used.
    ''' </summary>
    Public Verbrauch_gesamt As Double
    ''' <summary>
    ''' Ratio of consumed energy to calculated demand, rounded to four decimals, where 1 means no
    ''' deviation.
    ''' </summary>
    Public Verbrauchsabgleich_Faktor As Double

    Private Sub Verbrauch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Mainform stays locked while this form is open and is unlocked again on close.
        Mainform.Enabled = False

        ' Assigning Value raises ValueChanged, which enables the accept button and recomputes the
        ' result, so the button is disabled again further down.
        NumericUpDownBstHzgDiff.Value = My.Settings.VerbrauchHzg
        NumericUpDownBstWwDiff.Value = My.Settings.VerbrauchWw

        ' With a single fuel, the whole demand is converted using the heating fuel's heating value
        ' and the hot water panel is hidden.
        If Mainform.Brennstoff_hzg = Mainform.Brennstoff_ww Then
            LabelBstHZG.Text = "für Heizung und Warmwasser"
            LabelBstHzgName.Text = Mainform.Brennstoff_hzg
            LabelBstHzgHeizwert.Text = Mainform.heizwert_hzg.ToString("N2")
            ' Example: QHEWE 15000 and QTWWE 3000 kWh with a heating value of 10 give a demand of
            ' 1800.00 fuel units.
            LabelBstHzgBedarf.Text = ((modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE) / Mainform.heizwert_hzg).ToString("N2")
            LabelBstHzgBedarfEinheit.Text = Mainform.einheit_hzg
            LabelBstHzgVerbrauchEinheit.Text = Mainform.einheit_hzg
            'Warmwasser
            PanelBstWasser.Visible = False
            LabelBstWWName.Text = Mainform.Brennstoff_ww
            LabelBstWWHeizwert.Text = Mainform.heizwert_ww.ToString("N2")
            LabelBstWWBedarf.Text = ""
            LabelBstWWBedarfEinheit.Text = Mainform.einheit_ww
            TextBoxBstWWVerbrauch.Text = ""
            LabelBstWWVerbrauchEinheit.Text = Mainform.einheit_ww
        Else
            LabelBstHZG.Text = "für Heizung"
            LabelBstHzgName.Text = Mainform.Brennstoff_hzg
            LabelBstHzgHeizwert.Text = Mainform.heizwert_hzg.ToString("N2")
            LabelBstHzgBedarf.Text = (modul_Anlagenbewertung.QHEWE / Mainform.heizwert_hzg).ToString("N2")
            LabelBstHzgBedarfEinheit.Text = Mainform.einheit_hzg
            LabelBstHzgVerbrauchEinheit.Text = Mainform.einheit_hzg
            'Warmwasser
            PanelBstWasser.Visible = True
            LabelBstWWName.Text = Mainform.Brennstoff_ww
            LabelBstWWHeizwert.Text = Mainform.heizwert_ww.ToString("N2")
            LabelBstWWBedarf.Text = (modul_Anlagenbewertung.QTWWE / Mainform.heizwert_ww).ToString("N2")
            LabelBstWWBedarfEinheit.Text = Mainform.einheit_ww
            LabelBstWWVerbrauchEinheit.Text = Mainform.einheit_ww
        End If

        ' Starts disabled after the ValueChanged events raised by the Value assignments above, so
        ' the button is only enabled once the user edits a value.
        ButtonÜbernahmeVerbrauch.Enabled = False

        ' Total demand in kWh; its text is compared with the consumption text to decide whether
        ' the values match.
        LabelBstBedarfkwh.Text = (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE).ToString("N2")

        Abgleich_Verbrauch_berechnen()

    End Sub

    ''' <summary>
    ''' Unaccepted edits are discarded by reloading the stored percentages before Mainform
    ''' recalculates.
    ''' </summary>
    Private Sub Verbrauch_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        NumericUpDownBstHzgDiff.Value = My.Settings.VerbrauchHzg
        NumericUpDownBstWwDiff.Value = My.Settings.VerbrauchWw

        Mainform.Enabled = True

        Mainform.Berechnung_starten()

    End Sub

    Private Sub NumericUpDownBstHzgDiff_ValueChanged(sender As Object, e As System.EventArgs) Handles NumericUpDownBstHzgDiff.ValueChanged
        ButtonÜbernahmeVerbrauch.Enabled = True
        Abgleich_Verbrauch_berechnen()
    End Sub

    Private Sub NumericUpDownBstWwDiff_ValueChanged(sender As Object, e As System.EventArgs) Handles NumericUpDownBstWwDiff.ValueChanged
        ButtonÜbernahmeVerbrauch.Enabled = True
        Abgleich_Verbrauch_berechnen()
    End Sub

    ''' <summary>
    ''' Consumption equals demand divided by the heating value, times (1 + p/100). For example,
    ''' QHEWE 15000, QTWWE 3000, heating value 10 and p = 5 give 1890 units, which is 18900 kWh, a
    ''' factor of 1.05 and a deviation of 5.0 %.
    ''' </summary>
    Sub Abgleich_Verbrauch_berechnen()
        If Mainform.Brennstoff_hzg = Mainform.Brennstoff_ww Then
            'Verbrauch ohne Abgleich kWh/a
            Verbrauch_Hzg = (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE) / Mainform.heizwert_hzg * (1 + NumericUpDownBstHzgDiff.Value / 100)
            TextBoxBstHzgVerbrauch.Text = Verbrauch_Hzg.ToString("N2")
            Verbrauch_WW = 0
            TextBoxBstWWVerbrauch.Text = Verbrauch_WW.ToString("N2")
            ' At 0 % the demand texts are copied directly, so the consumption and demand strings
            ' match exactly and the check below takes the "not needed" branch.
            If NumericUpDownBstHzgDiff.Value = 0 Then
                TextBoxBstHzgVerbrauch.Text = LabelBstHzgBedarf.Text
                LabelBstVerbrauchkwh.Text = LabelBstBedarfkwh.Text
                Verbrauchsabgleich_Faktor = 1
            Else
                LabelBstVerbrauchkwh.Text = (Verbrauch_Hzg * Mainform.heizwert_hzg).ToString("N2")
                'Verbrauchsabgleich
                Verbrauchsabgleich_Faktor = CDbl((Verbrauch_Hzg * Mainform.heizwert_hzg / (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE)).ToString("N4"))
                LabelBstAbweichung.Text = ((Verbrauchsabgleich_Faktor - 1) * 100).ToString("N1") & " %"
            End If
        Else
            Verbrauch_Hzg = modul_Anlagenbewertung.QHEWE / Mainform.heizwert_hzg * (1 + NumericUpDownBstHzgDiff.Value / 100)
            TextBoxBstHzgVerbrauch.Text = Verbrauch_Hzg.ToString("N2")
            Verbrauch_WW = modul_Anlagenbewertung.QTWWE / Mainform.heizwert_ww * (1 + NumericUpDownBstWwDiff.Value / 100)
            TextBoxBstWWVerbrauch.Text = Verbrauch_WW.ToString("N2")
            ' With two fuels the four cases depend on which percentage is zero; a side at 0 %
            ' shows its demand label text instead of its computed value.
            If NumericUpDownBstHzgDiff.Value = 0 And (Not NumericUpDownBstWwDiff.Value = 0) Then
                TextBoxBstHzgVerbrauch.Text = LabelBstHzgBedarf.Text
                LabelBstVerbrauchkwh.Text = (Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww).ToString("N2")
                'Verbrauchsabgleich
                Verbrauchsabgleich_Faktor = CDbl(((Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww) / (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE)).ToString("N4"))
                LabelBstAbweichung.Text = ((Verbrauchsabgleich_Faktor - 1) * 100).ToString("N1") & " %"
            ElseIf ((Not NumericUpDownBstHzgDiff.Value = 0) And NumericUpDownBstWwDiff.Value = 0) Then
                TextBoxBstWWVerbrauch.Text = LabelBstWWBedarf.Text
                LabelBstVerbrauchkwh.Text = (Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww).ToString("N2")
                'Verbrauchsabgleich
                Verbrauchsabgleich_Faktor = CDbl(((Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww) / (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE)).ToString("N4"))
                LabelBstAbweichung.Text = ((Verbrauchsabgleich_Faktor - 1) * 100).ToString("N1") & " %"
            ElseIf (NumericUpDownBstHzgDiff.Value = 0 And NumericUpDownBstWwDiff.Value = 0) Then
                TextBoxBstHzgVerbrauch.Text = LabelBstHzgBedarf.Text
                TextBoxBstWWVerbrauch.Text = LabelBstWWBedarf.Text
                LabelBstVerbrauchkwh.Text = LabelBstBedarfkwh.Text
                Verbrauchsabgleich_Faktor = 1
            Else
                LabelBstVerbrauchkwh.Text = (Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww).ToString("N2")
                'Verbrauchsabgleich
                Verbrauchsabgleich_Faktor = CDbl(((Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww) / (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE)).ToString("N4"))
                LabelBstAbweichung.Text = ((Verbrauchsabgleich_Faktor - 1) * 100).ToString("N1") & " %"
            End If
        End If
        ' Formatted strings are compared here, not numbers; a match resets the deviation label to
        ' a green 0 %.
        If LabelBstVerbrauchkwh.Text = LabelBstBedarfkwh.Text Then
            LabelBstAbweichung.Text = "0 %"
            LabelBstAbweichung.ForeColor = Color.Green
            TextBoxBstPlausibilität.Text = "Ein Verbrauchsabgleich ist nicht erforderlich!  gemessener Verbrauch = berechneter Bedarf."
        Else
            ' Deviations below 1 % in either direction count as a close match and are shown in
            ' green; anything larger is shown in red with a list of possible causes.
            If Math.Abs((Verbrauchsabgleich_Faktor - 1) * 100) < 1 Then
                LabelBstAbweichung.ForeColor = Color.Green
                LabelBstAbweichung.Text = "< 1 %"
                TextBoxBstPlausibilität.Text = "Der gemessene Verbrauch entspricht recht genau dem berechneten Bedarf."
            ElseIf Math.Abs((Verbrauchsabgleich_Faktor - 1) * 100) >= 1 Then
                LabelBstAbweichung.ForeColor = Color.Red
                TextBoxBstPlausibilität.Text = "Ursachen:" & vbNewLine & "Abweichungen zum tatsächliches Nutzerverhalten und Vor-Ort-Klima, der energetischen Qualität von Gebüdehülle und Anlagentechnik, sowie die Nutzung von pauschalen Kennwerten und Vereinfachungen im Rahmen dieser Anwendung. Abweichungen über 10 % sind kritisch zu betrachten, da sie sich nur bedingt für plausible Ergebnisse eignen."
            End If

        End If

        'Verbrauchsstatus neu bestimmen für Maske und Reportausgabe
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            ' The status depends only on Mainform's checkbox, not on the computed factor.
            Mainform.Verbrauchsstatus = "mit berechneten Energiebedarf"
        Else
            Mainform.Verbrauchsstatus = "aus Verbrauchsangaben"
        End If

        ' Heating energy plus hot water energy, both converted back to kWh.
        Verbrauch_gesamt = Verbrauch_Hzg * Mainform.heizwert_hzg + (Verbrauch_WW * Mainform.heizwert_ww).ToString("N2")

    End Sub

    ''' <summary>
    ''' Uses the same formulas as Abgleich_Verbrauch_berechnen but reads the stored percentages;
    ''' with two fuels the factor is 1 only when both are zero, and otherwise the combined ratio is
    ''' used.
    ''' </summary>
    Sub Verbrauchsabgleich_berechnen()
        If Mainform.Brennstoff_hzg = Mainform.Brennstoff_ww Then
            'Verbrauch ohne Abgleich kWh/a
            Verbrauch_Hzg = (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE) / Mainform.heizwert_hzg * (1 + My.Settings.VerbrauchHzg / 100)
            Verbrauch_WW = 0
            If My.Settings.VerbrauchHzg = 0 Then
                Verbrauchsabgleich_Faktor = 1
            Else
                'Verbrauchsabgleich
                Verbrauchsabgleich_Faktor = CDbl((Verbrauch_Hzg * Mainform.heizwert_hzg / (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE)).ToString("N4"))
            End If
        Else
            Verbrauch_Hzg = modul_Anlagenbewertung.QHEWE / Mainform.heizwert_hzg * (1 + My.Settings.VerbrauchHzg / 100)
            Verbrauch_WW = modul_Anlagenbewertung.QTWWE / Mainform.heizwert_ww * (1 + My.Settings.VerbrauchWw / 100)
            If My.Settings.VerbrauchHzg = 0 And My.Settings.VerbrauchWw = 0 Then
                Verbrauchsabgleich_Faktor = 1
            Else
                'Verbrauchsabgleich
                Verbrauchsabgleich_Faktor = CDbl(((Verbrauch_Hzg * Mainform.heizwert_hzg + Verbrauch_WW * Mainform.heizwert_ww) / (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE)).ToString("N4"))
            End If
        End If

        'Verbrauchsstatus neu bestimmen für Maske und Reportausgabe
        If Mainform.CheckBoxVerbrauchsAbgleich.Checked = False Then
            Mainform.Verbrauchsstatus = "mit berechneten Energiebedarf"
        Else
            Mainform.Verbrauchsstatus = "aus Verbrauchsangaben"
        End If

    End Sub

    Private Sub ButtonÜbernahmeVerbrauch_Click(sender As System.Object, e As System.EventArgs) Handles ButtonÜbernahmeVerbrauch.Click
        ' The values are stored in the user settings, so Load and Close restore these accepted
        ' values afterwards.
        My.Settings.VerbrauchHzg = NumericUpDownBstHzgDiff.Value
        My.Settings.VerbrauchWw = NumericUpDownBstWwDiff.Value
        My.Settings.Save()
        MessageBox.Show("Neue Verbrauchsangaben wurden übernommen.", "Hinweis - Änderung", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Resets the controls to the stored values, unlocks Mainform and recalculates before closing.
    ''' </summary>
    Private Sub ButtonVerbrauchClose_Click(sender As System.Object, e As System.EventArgs) Handles ButtonVerbrauchClose.Click
        NumericUpDownBstHzgDiff.Value = My.Settings.VerbrauchHzg
        NumericUpDownBstWwDiff.Value = My.Settings.VerbrauchWw

        Mainform.Enabled = True

        Mainform.Berechnung_starten()
        Me.Close()

    End Sub

End Class
