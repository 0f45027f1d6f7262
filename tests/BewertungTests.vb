Imports Energieprofil

''' <summary>
''' Bewertung tab (scales, Wirtschaftlichkeit), consumption (VerbrauchForm) and the adviser data
''' menu, each through the program's own controls, then the rules they rest on.
''' </summary>
Public Class BewertungTests

    ''' <summary>
    ''' Only the start of the demo notice is fixed, so the test that uses it matches with StartsWith
    ''' rather than comparing the whole message.
    ''' </summary>
    Private Const Demohinweis As String = "Dies ist eine Demoversion mit eingeschränkten Funktionen!"

    ''' <summary>Tab 6 (its demo notice answered) with the given area's radio button clicked.</summary>
    Private Shared Sub Bereich(ByVal f As Mainform, ByVal knopf As RadioButton)
        ' The demo notice appears when tab 6 is entered, so an OK answer is queued only when the
        ' tab will actually change; if tab 6 is already showing, no answer is queued.
        If f.TabControl1.SelectedIndex <> 6 Then
            Ui.Answer(DialogResult.OK)
            f.TabControl1.SelectedIndex = 6
        End If
        ' PerformClick goes through the radio button's click handling, so the area switch runs
        ' exactly as it would for a user's click.
        knopf.PerformClick()
    End Sub

    ''' <summary>The x positions of the blue marker lines on a scale (row 37, above the bar).</summary>
    Private Shared Function Marken(ByVal bild As Image) As List(Of Integer)
        ' The scale image has to be a Bitmap to read pixels; any other Image type makes the cast
        ' throw.
        Dim bmp = CType(bild, Bitmap)
        ' Columns are scanned from left to right, so the result is in ascending x order. A marker
        ' drawn more than one pixel wide would add one entry per column, which is why callers
        ' expect exactly one entry per marker.
        Return Enumerable.Range(0, bmp.Width).Where(Function(x)
                                                         Dim p = bmp.GetPixel(x, 37)
                                                         Return p.B > 100 AndAlso p.R < 100 AndAlso p.G < 100
                                                     End Function).ToList()
    End Function

    ''' <summary>
    ''' Annuity factor i·q^n/(q^n−1) with q = 1 + i. For example, 3.5 % over 30 years gives q^30 ≈
    ''' 2.8068 and a factor of about 0.0544, so each euro of investment costs about 5.4 cents a
    ''' year.
    ''' </summary>
    Private Shared Function Annuität(ByVal zins As Double, ByVal jahre As Integer) As Double
        Dim q = 1 + zins / 100
        Return zins / 100 * q ^ jahre / (q ^ jahre - 1)
    End Function

    ''' <summary>
    ''' Formats with the current culture, the same way the labels are formatted; under German
    ''' settings 20000 becomes "20.000 Euro".
    ''' </summary>
    Private Shared Function Euro(ByVal wert As Double) As String
        Return wert.ToString("N0") & " Euro"
    End Function

    <Fact>
    Public Sub Bewertung_zeigt_Bereiche_und_Skalen_Ist_und_Neu()
        ' Ui.Reset clears the recorded dialogs so that Ui.Shown holds only the messages raised by
        ' this test.
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       ' Bauteil-M: 12 cm on the outer wall.
                       f.NumericUpDownmaw.Value = 12
                       Ui.Answer(DialogResult.OK)
                       ' The OK answer is queued before the tab change because entering tab 6
                       ' raises the demo notice, which the next line checks.
                       f.TabControl1.SelectedIndex = 6
                       Assert.Contains(Ui.Shown, Function(t) t.StartsWith(Demohinweis))
                       Dim bereiche = {
                           Tuple.Create(f.RadioButtonBewertungVe, CType(f.PanelBewertungVerbrauch, Control)),
                           Tuple.Create(f.RadioButtonBewertungGe, CType(f.PanelBewertungGebäudehülle, Control)),
                           Tuple.Create(f.RadioButtonBewertungAn, CType(f.PanelBewertungAnlage, Control)),
                           Tuple.Create(f.RadioButtonBewertungÖk, CType(f.PanelBewertungÖkologie, Control)),
                           Tuple.Create(f.RadioButtonBewertungWi, CType(f.PanelBewertungWirtschaft, Control))}
                       ' Each click must check its radio button and leave exactly its own panel
                       ' visible; the comparison with a one-element array fails if any other
                       ' area's panel is still showing.
                       For Each b In bereiche
                           b.Item1.PerformClick()
                           Assert.True(b.Item1.Checked, b.Item1.Text)
                           Assert.Equal({b.Item2}, bereiche.Select(Function(x) x.Item2).Where(Function(p) p.Visible).ToArray())
                       Next

                       ' The 12 cm of insulation set at the start must lower the demand by at
                       ' least 1 kWh/m² while leaving it at 1 or more, so the two markers cannot
                       ' fall on the same column.
                       Dim qh = modul_HP_Verfahren.qhm2, qhNeu = modul_HP_Verfahren.qhm2_mod
                       Assert.InRange(qhNeu, 1.0, qh - 1)
                       Assert.Equal("Ist: " & qh.ToString("N0") & " kWh/m²", f.LabelErgebnisQh.Text)
                       Assert.Equal("Neu: " & qhNeu.ToString("N0") & " kWh/m²", f.LabelErgebnismQh.Text)
                       ' The markers stand at 2 pixels per kWh/m² (500 pixels for 250).
                       Dim striche = Marken(f.PictureBoxSkalaQh.Image)
                       ' The new value is expected first because it is the smaller one and Marken
                       ' lists columns from left to right; for example, 180 and 120 kWh/m² give
                       ' columns 360 and 240, returned as {240, 360}. CInt rounds half values to
                       ' even.
                       Assert.Equal({CInt(qhNeu * 2), CInt(qh * 2)}, striche.ToArray())
                       Assert.StartsWith("Neu: ", f.LabelErgebnismCo2.Text)
                       Assert.StartsWith("Neu: ", f.LabelErgebnismQp.Text)
                       ' The plant is unchanged: no modernised figure on the Anlage scales.
                       Assert.Equal("Ist: " & f.eg.ToString("N2"), f.LabelErgebnisHzgeg.Text)
                       ' Only the building envelope was changed, so the modernised plant label
                       ' stays empty.
                       Assert.Equal("", f.LabelErgebnismHzgeg.Text)

                       ' Own areas with a large outer wall: above 50 litres of heating oil per m²,
                       ' the marker stands at the end of the 500-pixel bar.
                       Ui.Answer(DialogResult.OK)
                       ' Klick raises the check box's OnClick as a user click would, which a
                       ' direct assignment to Checked would not do.
                       GebaeudeTests.Klick(f.CheckBoxBauteilflächeIwu)
                       f.NumAWFläche.Value = 2000
                       ' This check ensures the value really lies beyond the end of the scale, so
                       ' the single marker at 500 comes from the limit at the end of the bar and
                       ' not from the normal scaling.
                       Assert.InRange(modul_Anlagenbewertung.Endenergie_Wärme / (modul_HP_Verfahren.Aw * 10), 50.0, 450.0)
                       Assert.Equal({500}, Marken(f.PictureBoxSkalaSingleLiterHaus.Image).ToArray())
                   Finally
                       ' Done in Finally so that a failing assertion still leaves a fresh project
                       ' for the tests that follow.
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Wirtschaftlichkeit_Gebaeudekosten_aus_Kosten_und_Zins()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       f.NumericUpDownmaw.Value = 12
                       Bereich(f, f.RadioButtonBewertungWi)
                       ' With no costs entered the economic result has nothing to evaluate:
                       ' printing is disabled and the capital costs show "-- Euro".
                       Assert.False(f.ButtonDruckWirtschaft.Enabled)
                       Assert.Equal("-- Euro", f.LabelErgebnisKkWert.Text)

                       ' Wall and window costs add up to 20,000 Euro of building costs; with 3.5 %
                       ' interest over 30 years that is about 1,087 Euro a year and about 32,600
                       ' Euro over the whole period.
                       f.NumericUpDownKostenAw.Value = 12000
                       f.NumericUpDownKostenFe.Value = 8000
                       f.NumericUpDownKapitalZins.Value = 3.5D
                       Assert.True(f.ButtonDruckWirtschaft.Enabled)
                       Assert.True(f.ButtonDruckTabelleWirtschaft.Enabled)
                       Assert.Equal("20.000 Euro", f.LabelKostenMaWert.Text)
                       ' Capital costs are the annual payment summed over the 30-year period, not
                       ' the investment plus simple interest.
                       Dim kapital = 20000 * Annuität(3.5, 30) * 30
                       Assert.Equal(Euro(kapital), f.LabelErgebnisKkWert.Text)
                       ' The yearly capital cost label shows one thirtieth of that total.
                       Assert.Equal(Euro(kapital / 30), f.LabelKapitalKoWert.Text)
                       Assert.Equal("30 Jahre", f.LabelDatenBzWert.Text)
                       ' Repayment share equals the annuity factor minus the interest rate: about
                       ' 5.44 % − 3.5 % ≈ 1.94 %.
                       Assert.Equal(((Annuität(3.5, 30) - 0.035) * 100).ToString("N2") & " %", f.LabelKapitalTilgungWert.Text)
                       Dim einsparung = modul_Heizkosten.Einsparung_Wärme_Summe_30
                       Assert.True(einsparung > 0)
                       Assert.Equal(Euro(einsparung), f.LabelErgebnisHkEWert.Text)
                       ' The surplus is the 30-year saving minus the capital costs, and it may be
                       ' negative.
                       Assert.Equal(Euro(einsparung - kapital), f.LabelErgebnisUbWert.Text)
                       Assert.Equal("Amortisationsdauer", f.LabelErgebnisAm.Text)

                       ' Resetting both costs to zero must take the page back to its empty state:
                       ' printing disabled, surplus "-- Euro" and no verdict.
                       f.NumericUpDownKostenAw.Value = 0
                       f.NumericUpDownKostenFe.Value = 0
                       Assert.False(f.ButtonDruckWirtschaft.Enabled)
                       Assert.False(f.ButtonDruckTabelleWirtschaft.Enabled)
                       Assert.Equal("-- Euro", f.LabelErgebnisUbWert.Text)
                       Assert.Equal("", f.LabelErgebnisBewertung.Text)
                   Finally
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Building and plant costs: 30 years, the plant paid twice (the second time at 1.02^15 of
    ''' its price); plant only: 15 years. The verdict follows the surplus, and the amortisation
    ''' (years until the savings, rising by the price increase, pay the capital costs) lies
    ''' within the period exactly when the measures are economic.
    ''' </summary>
    <Fact>
    Public Sub Wirtschaftlichkeit_Gebaeude_und_Anlage_oder_nur_Anlage()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       f.NumericUpDownmaw.Value = 12
                       ' The price increase is stored as a percentage and is turned into a
                       ' fraction here; for example, 2 % becomes 0.02.
                       Dim p = Energieprofil.My.MySettings.Default.pKostenTeuerung / 100
                       ' The first-year saving is the difference between the current and the
                       ' modernised heating costs.
                       Dim jährlich = modul_Heizkosten.Heizkosten_Wärme - modul_Heizkosten.Heizkosten_Wärme_mod
                       Dim prüfe = Sub(kapital As Double, jahre As Integer, einsparung As Double)
                                       Assert.Equal(Euro(kapital), f.LabelErgebnisKkWert.Text)
                                       Assert.Equal(jahre & " Jahre", f.LabelDatenBzWert.Text)
                                       Assert.Equal(Euro(einsparung), f.LabelErgebnisHkEWert.Text)
                                       Assert.Equal(Euro(einsparung - kapital), f.LabelErgebnisUbWert.Text)
                                       ' Solves j·((1+p) + (1+p)² + … + (1+p)^n) = K for n, so
                                       ' even the first year's saving is already raised by the
                                       ' price increase. For example, with K = 10·j and p = 0.02,
                                       ' 1.02^(n+1) = 1.22 gives n ≈ 9.0 years.
                                       Dim n = Math.Log(kapital * p / jährlich + 1 + p) / Math.Log(1 + p) - 1
                                       Assert.Equal(n.ToString("N1") & " Jahre", f.LabelErgebnisAmWert.Text)
                                       Dim wirtschaftlich = einsparung >= kapital
                                       ' The verdict from the surplus and the verdict from the
                                       ' amortisation period must agree; the test fails if only
                                       ' one of them says the measures pay off.
                                       Assert.Equal(wirtschaftlich, n <= jahre)
                                       Assert.StartsWith(If(wirtschaftlich, "Die Maßnahmen sind wirtschaftlich!", "Die Maßnahmen sind nicht wirtschaftlich!"), f.LabelErgebnisBewertung.Text)
                                       ' A negative verdict is shown in red; a positive one is
                                       ' shown in the normal control text colour.
                                       Assert.Equal(If(wirtschaftlich, SystemColors.ControlText, Color.Red), f.LabelErgebnisBewertung.ForeColor)
                                   End Sub

                       f.NumericUpDownKapitalZins.Value = 2D
                       f.NumericUpDownKostenAw.Value = 5000
                       f.NumericUpDownKostenHzg.Value = 4000
                       ' Building costs of 5000 are spread over 30 years. The plant's 4000 is paid
                       ' now and once more at the raised price, each time as a 15-year annuity
                       ' summed over 15 years.
                       prüfe(5000 * Annuität(2, 30) * 30 + 4000 * (1 + 1.3458683383241299) * Annuität(2, 15) * 15,
                             30, modul_Heizkosten.Einsparung_Wärme_Summe_30)
                       ' The repayment share divides the average yearly capital cost by the total
                       ' investment of 5000 + 4000 = 9000 Euro and subtracts the 2 % interest.
                       Assert.Equal((((5000 * Annuität(2, 30) * 30 + 4000 * 2.3458683383241299 * Annuität(2, 15) * 15) / 30 / 9000 - 0.02) * 100).ToString("N2") & " %",
                                    f.LabelKapitalTilgungWert.Text)

                       ' Once the building costs are zero, the period shortens to the plant's 15
                       ' years and the 15-year savings sum is used.
                       f.NumericUpDownKostenAw.Value = 0
                       prüfe(4000 * Annuität(2, 15) * 15, 15, modul_Heizkosten.Einsparung_Wärme_Summe_15)
                       ' A higher plant cost can turn the verdict around; prüfe checks whichever
                       ' branch applies.
                       f.NumericUpDownKostenHzg.Value = 12000
                       prüfe(12000 * Annuität(2, 15) * 15, 15, modul_Heizkosten.Einsparung_Wärme_Summe_15)
                   Finally
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Modernised costs above the current ones: no amortisation, not economic.</summary>
    <Fact>
    Public Sub Wirtschaftlichkeit_ohne_Einsparung_ist_nicht_wirtschaftlich()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       ' Anlage-M: hot water from an electric instantaneous heater instead of gas.
                       f.ComboBoxmWWErzeugerArt.SelectedIndex = 2
                       Assert.Equal("Strom", f.Brennstoff_ww_mod)
                       Assert.True(modul_Heizkosten.Heizkosten_Wärme_mod > modul_Heizkosten.Heizkosten_Wärme)
                       f.NumericUpDownKostenWw.Value = 1500
                       ' Only plant costs were entered, so the 15-year period applies.
                       Assert.Equal("15 Jahre", f.LabelDatenBzWert.Text)
                       Assert.True(modul_Heizkosten.Einsparung_Wärme_Summe_15 < 0)
                       ' No interest rate is set here, so the expected value relies on a rate of
                       ' 2.5 % already being in place.
                       Assert.Equal(Euro(modul_Heizkosten.Einsparung_Wärme_Summe_15 - 1500 * Annuität(2.5, 15) * 15), f.LabelErgebnisUbWert.Text)
                       Assert.StartsWith("Die Maßnahmen sind nicht wirtschaftlich!", f.LabelErgebnisBewertung.Text)
                       Assert.Equal(Color.Red, f.LabelErgebnisUbWert.ForeColor)
                       ' Without a positive saving, no amortisation period is shown; both labels
                       ' stay empty.
                       Assert.Equal("", f.LabelErgebnisAm.Text)
                       Assert.Equal("", f.LabelErgebnisAmWert.Text)
                   Finally
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Verbrauch_zeigt_Bedarf_uebernimmt_Abweichung_Abgleich_nur_Vollversion()
        Dim f = Ui.Hauptfenster()
        ' The stored deviation is saved here so the Finally block can restore and save it, because
        ' the take-over below changes the persisted setting.
        Dim gespeichert = Energieprofil.My.MySettings.Default.VerbrauchHzg
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       ' The heating demand text is kept so the test can check later that the
                       ' refused calibration leaves it unchanged.
                       Dim qh = f.LabelBauteilQhWert.Text
                       f.TabControl1.SelectedIndex = 3
                       f.ButtonVerbrauch.PerformClick()
                       Dim v = Energieprofil.My.MyProject.Forms.VerbrauchForm
                       Assert.True(v.Visible)
                       ' The main window stays disabled while the consumption form is open, and is
                       ' enabled again when that form is closed.
                       Assert.False(f.Enabled)
                       ' One fuel (Erdgas) for heating and hot water: one row, the demand in m³.
                       Dim bedarf = (modul_Anlagenbewertung.QHEWE + modul_Anlagenbewertung.QTWWE) / f.heizwert_hzg
                       Assert.Equal("Erdgas", v.LabelBstHzgName.Text)
                       Assert.Equal("für Heizung und Warmwasser", v.LabelBstHZG.Text)
                       Assert.False(v.PanelBstWasser.Visible)
                       Assert.Equal(bedarf.ToString("N2"), v.LabelBstHzgBedarf.Text)
                       Assert.Equal("m³", v.LabelBstHzgVerbrauchEinheit.Text)
                       Assert.Equal("0 %", v.LabelBstAbweichung.Text)
                       ' With no deviation entered, there is nothing to take over, so the button
                       ' stays disabled.
                       Assert.False(v.ButtonÜbernahmeVerbrauch.Enabled)

                       v.NumericUpDownBstHzgDiff.Value = 10
                       ' A deviation of 10 % raises the consumption to 1.1 times the demand, and
                       ' the percentage is shown with a German decimal comma.
                       Assert.Equal((bedarf * 1.1).ToString("N2"), v.TextBoxBstHzgVerbrauch.Text)
                       Assert.Equal("10,0 %", v.LabelBstAbweichung.Text)
                       Assert.Equal(Color.Red, v.LabelBstAbweichung.ForeColor)
                       Ui.Answer(DialogResult.OK)
                       v.ButtonÜbernahmeVerbrauch.PerformClick()
                       Assert.Contains("Neue Verbrauchsangaben wurden übernommen.", Ui.Shown)
                       ' Taking over stores the deviation percentage in the user settings, not the
                       ' consumption figure itself.
                       Assert.Equal(10.0, Energieprofil.My.MySettings.Default.VerbrauchHzg)
                       v.ButtonVerbrauchClose.PerformClick()
                       ' Closing disposes the form; reading My.Forms.VerbrauchForm again
                       ' afterwards creates a new instance, which is why it is fetched again after
                       ' reopening.
                       Assert.True(v.IsDisposed)
                       Assert.True(f.Enabled)

                       ' Taken over: the form opens again with the deviation entered.
                       f.ButtonVerbrauch.PerformClick()
                       v = Energieprofil.My.MyProject.Forms.VerbrauchForm
                       Assert.Equal(10D, v.NumericUpDownBstHzgDiff.Value)
                       Assert.Equal("10,0 %", v.LabelBstAbweichung.Text)
                       v.ButtonVerbrauchClose.PerformClick()

                       ' The demo refuses the calibration: the box is cleared, the demand stays.
                       Ui.Reset()
                       Ui.Answer(DialogResult.OK)
                       f.CheckBoxVerbrauchsAbgleich.Checked = True
                       Assert.Equal({"Ein Verbrauchsabgleich ist nur mit der Vollversion möglich!"}, Ui.Shown.ToArray())
                       Assert.False(f.CheckBoxVerbrauchsAbgleich.Checked)
                       Assert.Equal("mit berechneten Energiebedarf", f.Verbrauchsstatus)
                       Assert.Equal(qh, f.LabelBauteilQhWert.Text)
                   Finally
                       Energieprofil.My.MySettings.Default.VerbrauchHzg = gespeichert
                       Energieprofil.My.MySettings.Default.Save()
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Two fuels: the factor weighs each deviation by its share of the demand in kWh; below 1 %
    ''' the deviation counts as matching.
    ''' </summary>
    <Fact>
    Public Sub Verbrauchsfaktor_gewichtet_Heizung_und_Warmwasser()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       ' Anlage: hot water from an electric instantaneous heater.
                       f.ComboBoxWWErzeugerArt.SelectedIndex = 2
                       f.TabControl1.SelectedIndex = 3
                       f.ButtonVerbrauch.PerformClick()
                       Dim v = Energieprofil.My.MyProject.Forms.VerbrauchForm
                       Dim qhz = modul_Anlagenbewertung.QHEWE, qww = modul_Anlagenbewertung.QTWWE
                       Assert.True(v.PanelBstWasser.Visible)
                       Assert.Equal("Strom", v.LabelBstWWName.Text)
                       Assert.Equal((qww / f.heizwert_ww).ToString("N2"), v.LabelBstWWBedarf.Text)

                       v.NumericUpDownBstHzgDiff.Value = 10
                       v.NumericUpDownBstWwDiff.Value = -20
                       ' Each deviation is weighted by its share of the demand. For example, with
                       ' 10,000 kWh heating, 2,000 kWh hot water, +10 % and −20 %: (11,000 +
                       ' 1,600) / 12,000 = 1.05, and the label reads "5,0 %".
                       Dim faktor = Math.Round((1.1 * qhz + 0.8 * qww) / (qhz + qww), 4)
                       Assert.Equal(faktor, v.Verbrauchsabgleich_Faktor, 6)
                       Assert.Equal(((faktor - 1) * 100).ToString("N1") & " %", v.LabelBstAbweichung.Text)

                       v.NumericUpDownBstHzgDiff.Value = 0
                       ' A 1 % deviation on hot water alone gives a factor below 1.01, so the
                       ' result counts as matching and is shown in green.
                       v.NumericUpDownBstWwDiff.Value = 1
                       Assert.InRange(v.Verbrauchsabgleich_Faktor, 1.0, 1.01)
                       Assert.Equal("< 1 %", v.LabelBstAbweichung.Text)
                       Assert.Equal(Color.Green, v.LabelBstAbweichung.ForeColor)
                       v.ButtonVerbrauchClose.PerformClick()
                       ' The form is closed without taking anything over, so the stored hot-water
                       ' deviation stays at 0.
                       Assert.Equal(0.0, Energieprofil.My.MySettings.Default.VerbrauchWw)
                   Finally
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Nutzerdaten_in_der_Demo_abgewiesen()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        ' The answer for the demo refusal is queued before the menu click, and no other dialog is
        ' expected: Shown must hold exactly that one message.
        Ui.Answer(DialogResult.OK)
        Ui.Run(Sub()
                   f.MenuItemNutzerdaten.PerformClick()
                   Assert.Equal({"Die Eingabe Ihrer Nutzerdaten ist nur mit der Vollversion möglich!"}, Ui.Shown.ToArray())
                   ' The refusal happens before any NutzerForm is opened, and the main window
                   ' stays enabled.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is NutzerForm)
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

End Class
