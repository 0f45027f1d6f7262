Imports Energieprofil
Imports Bew = Energieprofil.modul_Anlagenbewertung
Imports HP = Energieprofil.modul_HP_Verfahren

''' <summary>
''' Bauteil-M and Anlage-M tabs: modernised envelope and plant, figures beside the current ones.
''' </summary>
Public Class ModernisierungTests

    ''' <summary>
    ''' Labels are read with German number format, where the decimal separator is a comma, as the
    ''' "0,0 %" texts show.
    ''' </summary>
    Private Shared ReadOnly De As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("de-DE")

    ''' <summary>
    ''' Only the text before the first space is parsed, dropping the unit: "0,226 W/m²K" becomes
    ''' 0.226. A label that does not start with a number makes Parse throw.
    ''' </summary>
    Private Shared Function Zahl(ByVal text As String) As Double
        Return Double.Parse(text.Split(" "c)(0), De)
    End Function

    ''' <summary>Runs the action on the given tab, then Datei › Neu (answering its save prompt with No).</summary>
    Private Shared Sub AufSeite(ByVal f As Mainform, ByVal seite As Integer, ByVal action As Action)
        ' Finally always gives Ui.Answer a No, clicks Neu and returns to tab 0, so even a failed
        ' assertion leaves the next test a new project.
        Ui.Run(Sub()
                   Ui.Reset()
                   Try
                       f.TabControl1.SelectedIndex = seite
                       action()
                   Finally
                       Ui.Answer(DialogResult.No)
                       f.MenuItemNeu.PerformClick()
                       Ui.Reset()
                       f.TabControl1.SelectedIndex = 0
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Daemmung_und_Luftdichtheit_senken_den_neuen_Heizwaermebedarf()
        Dim f = Ui.Hauptfenster()
        AufSeite(f, 4, Sub()
                           Dim ist = Zahl(f.LabelBauteiliQhWert.Text)
                           ' Before any change, the modernised demand equals the current one.
                           Assert.Equal(ist, Zahl(f.LabelBauteilmQhWert.Text))
                           ' 12 cm of WLG 035 on a wall of U = 1.0: 1 / (1 + 0.12 / 0.035).
                           f.NumericUpDownmaw.Value = 12
                           ' Worked number: 0.12 / 0.035 is 3.4286, plus 1 gives 4.4286, and its
                           ' inverse, 0.2258, prints as 0,226 with three decimals.
                           Assert.Equal((1 / (1 + 0.12 / 0.035)).ToString("N3") & " W/m²K", f.Labelmaw4.Text)
                           Dim neu = Zahl(f.LabelBauteilmQhWert.Text)
                           ' Insulating the wall must cut the demand to between 50 and 95 percent
                           ' of the current value.
                           Assert.InRange(neu, ist * 0.5, ist * 0.95)
                           ' The current-state label is untouched by the modernisation inputs.
                           Assert.Equal(ist, Zahl(f.LabelBauteiliQhWert.Text))
                           ' The percentage is the ratio times 100 minus 100, with one decimal, so
                           ' a ratio of 0.8 shows as -20,0 %.
                           Assert.Equal((HP.QH_mod / HP.QH * 100 - 100).ToString("N1") & " %", f.LabelBauteilmVerWert.Text)
                           ' Airtightness: the current state, obvious leaks sealed (n50 class of 0.19), blower door test.
                           Assert.Equal(HP.fvl, HP.fvl_mod)
                           ' The second and third options set the factor to 0.19 and 0.163, and
                           ' the ventilation value follows as 0.163 times Ve to six decimals.
                           f.RadioButtonmdicht2.Checked = True
                           Assert.Equal(0.19, HP.fvl_mod)
                           f.RadioButtonmdicht3.Checked = True
                           Assert.Equal(0.163, HP.fvl_mod)
                           Assert.Equal(0.163 * HP.Ve, HP.HV_mod, 6)
                           ' Sealing lowers the demand below the value reached by insulation
                           ' alone.
                           Assert.True(Zahl(f.LabelBauteilmQhWert.Text) < neu)
                           ' The lower demand reaches the modernised plant's final energy.
                           Assert.True(Bew.Endenergie_Wärme_mod < Bew.Endenergie_Wärme)
                           ' Only the envelope status is set to 1; the plant status stays 0
                           ' because no plant input changed.
                           Assert.Equal(1, f.modstatus_gebäudehülle)
                           Assert.Equal(0, f.modstatus_anlage)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Modernisierte_Anlage_steht_neben_der_Ist_Anlage()
        Dim f = Ui.Hauptfenster()
        AufSeite(f, 5, Sub()
                           Dim ist = Zahl(f.LabelmAnlageQeWertist.Text)
                           Assert.Equal(ist, Zahl(f.LabelmAnlageQeWertneu.Text))
                           ' With nothing changed, the saving reads 0,0 %.
                           Assert.Equal("0,0 %", f.LabelAnlagemVerWert.Text)
                           f.ComboBoxmHzgErzeugerTyp.SelectedItem = "Brennwertkessel"
                           f.NumModHzgErzeugerJahr.Value = 2010
                           Assert.Equal("Erdgas", f.ComboBoxmWWErzeugerBrennstoff.Text)
                           Dim neu = Zahl(f.LabelmAnlageQeWertneu.Text)
                           ' The newer condensing boiler must bring final energy to between 80 and
                           ' 99 percent of the current value.
                           Assert.InRange(neu, ist * 0.8, ist * 0.99)
                           Assert.Equal(ist, Zahl(f.LabelmAnlageQeWertist.Text))
                           ' Precision 0 rounds both values to whole numbers before comparing
                           ' them, allowing for the label's rounding.
                           Assert.Equal(Bew.Endenergie_Wärme_mod, neu, 0)
                           Assert.Equal((neu / ist * 100 - 100).ToString("N1") & " %", f.LabelAnlagemVerWert.Text)
                           ' The modernised factor must match Tabelle interpolated between 1.07
                           ' and 1.05, to six decimals.
                           Assert.Equal(Tabelle(1.07, 1.05), f.eg_mod, 6)
                           Assert.Equal(1, f.modstatus_anlage)
                           Assert.Equal(0, f.modstatus_gebäudehülle)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Ist_Anlage_laden_uebernimmt_die_aktuelle_Anlage()
        Dim f = Ui.Hauptfenster()
        AufSeite(f, 3, Sub()
                           ' Current plant: ground source heat pump with extra heater, circulation, solar.
                           f.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)"
                           ' Several current-plant inputs are changed on tab 3 so that loading has
                           ' something to copy.
                           f.CheckBoxHzgZusatzheizung.Checked = True
                           f.NumHzgSpeicherungJahr.Value = 2005
                           f.ComboBoxWWVerteilungTyp.SelectedIndex = 1
                           f.CheckBoxWWErzeugerSolaranlage.Checked = True
                           f.CheckBoxWWSpeicherAufstellort.Checked = True
                           f.TabControl1.SelectedIndex = 5
                           Assert.NotEqual(f.LabelmAnlageQeWertist.Text, f.LabelmAnlageQeWertneu.Text)
                           ' The button must carry each input changed above into its modernised
                           ' counterpart, checked one by one below.
                           f.ButtonmAnlageIstLaden.PerformClick()
                           Assert.Equal("Wärmepumpe (Erdreich)", f.ComboBoxmHzgErzeugerTyp.Text)
                           Assert.True(f.CheckBoxmHzgZusatzheizung.Checked)
                           Assert.Equal(2005D, f.NumModHzgSpeicherungJahr.Value)
                           Assert.Equal("zentrale Verteilung mit Zirkulation", f.ComboBoxmWWVerteilungTyp.Text)
                           Assert.True(f.CheckBoxmWWErzeugerSolaranlage.Checked)
                           Assert.True(f.CheckBoxmWWSpeicherAufstellort.Checked)
                           ' After loading, both columns match, the saving is 0,0 %, primary and
                           ' auxiliary energy agree to six decimals, and the plant status stays 0
                           ' with no message shown.
                           Assert.Equal(f.LabelmAnlageQeWertist.Text, f.LabelmAnlageQeWertneu.Text)
                           Assert.Equal("0,0 %", f.LabelAnlagemVerWert.Text)
                           Assert.Equal(Bew.Primärenergie, Bew.Primärenergie_mod, 6)
                           Assert.Equal(Bew.Endenergie_Hilfsenergie, Bew.Endenergie_Hilfsenergie_mod, 6)
                           Assert.Equal(0, f.modstatus_anlage)
                           Assert.Empty(Ui.Shown)
                       End Sub)
    End Sub

    Private Shared Function Tabelle(ByVal w150 As Double, ByVal w500 As Double) As Double
        ' Linear in HP.An between the two anchor values: An of 500 gives w500 and 150 gives w150,
        ' and 325 with 1.07 and 1.05 gives 1.05 + 0.02 / 350 × 175 = 1.06; values outside 150 to
        ' 500 extend the same line.
        Return w500 + (w150 - w500) / 350 * (500 - HP.An)
    End Function

End Class
