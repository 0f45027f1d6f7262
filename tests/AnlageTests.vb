Imports Energieprofil
Imports Bew = Energieprofil.modul_Anlagenbewertung

''' <summary>
''' Anlage tab: heating and hot-water plant -> DIN 4701-10 figures, in Berechnungsmodus 2009 and 2014.
''' </summary>
Public Class AnlageTests

    ''' <summary>
    ''' Labels are read with German number rules, where '.' groups thousands and ',' marks the
    ''' decimal. The culture the test run uses need not share these rules.
    ''' </summary>
    Private Shared ReadOnly De As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("de-DE")

    ''' <summary>The number a figure label shows ("51.782 kWh", "ep = 1,93").</summary>
    Private Shared Function Zahl(ByVal text As String) As Double
        ' Drops an "ep = " prefix and anything after the first space, then parses the rest:
        ' "51.782 kWh" gives 51782 and "ep = 1,93" gives 1.93.
        Return Double.Parse(text.Replace("ep = ", "").Split(" "c)(0), De)
    End Function

    ''' <summary>A value of the 150/500 m² table columns at the default project's An (156 m²).</summary>
    Private Shared Function Tabelle(ByVal w150 As Double, ByVal w500 As Double) As Double
        ' Linear interpolation between the two columns holds only inside them, so an An outside
        ' 150 to 500 fails here instead of being extrapolated.
        Assert.InRange(modul_HP_Verfahren.An, 150.0, 500.0)
        ' A straight line from the 500 m² value toward the 150 m² value. At An = 156,
        ' Tabelle(1.47, 1.36) = 1.36 + 0.11 / 350 * 344 ≈ 1.468114.
        Return w500 + (w150 - w500) / 350 * (500 - modul_HP_Verfahren.An)
    End Function

    ''' <summary>Datei › Neu, answering its save prompt with No if it asks.</summary>
    Private Shared Sub Neu(ByVal f As Mainform)
        Ui.Neu(f)
        ' Going back to the first tab gives the next test the same starting tab, whatever tab this
        ' one left selected.
        f.TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Runs a test body on the tab at index 3, then always restores a new project, so one test's
    ''' plant settings cannot leak into the next.
    ''' </summary>
    Private Shared Sub AufAnlage(ByVal f As Mainform, ByVal action As Action)
        Ui.Run(Sub()
                   Ui.Reset()
                   Try
                       f.TabControl1.SelectedIndex = 3
                       action()
                   Finally
                       ' Sits in Finally so that a failed assertion still resets the project
                       ' before any later test runs.
                       Neu(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A condensing boiler must lower Qe, ep and Qp by 1 % to 20 % against the default boiler, and
    ''' each label must match the computed figure it shows.
    ''' </summary>
    <Fact>
    Public Sub Erzeugerwechsel_rechnet_die_DIN_4701_10_Kennwerte_neu()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         ' Default: Niedertemperaturkessel 1999, Erdgas.
                         Dim qe = Zahl(f.LabelAnlageQeWert.Text), ep = Zahl(f.LabelAnlageepWert.Text)
                         ' These are baseline readings of the default plant, taken before any
                         ' control changes.
                         Dim qp = Zahl(f.LabelAnlageQpWert.Text)
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel"
                         ' For example, a baseline of 51782 kWh allows a new Qe from 41425.6 to
                         ' 51264.18, so an unchanged figure fails and so does one that drops too
                         ' far.
                         Assert.InRange(Zahl(f.LabelAnlageQeWert.Text), qe * 0.8, qe * 0.99)
                         Assert.InRange(Zahl(f.LabelAnlageepWert.Text), ep * 0.8, ep * 0.99)
                         Assert.InRange(Zahl(f.LabelAnlageQpWert.Text), qp * 0.8, qp * 0.99)
                         ' The labels show the computed figures: Qe, Qhe in kWh, Qp per m², ep = Qp / (QH + QTW).
                         Assert.Equal(Bew.Endenergie_Wärme, Zahl(f.LabelAnlageQeWert.Text), 0)
                         ' Precision 0 rounds both sides to whole numbers, matching labels that
                         ' show whole kWh. Qp is compared to one decimal and ep to two.
                         Assert.Equal(Bew.Endenergie_Hilfsenergie, Zahl(f.LabelAnlageQheWert.Text), 0)
                         Assert.Equal(Bew.Primärenergie / modul_HP_Verfahren.An, Zahl(f.LabelAnlageQpWert.Text), 1)
                         Assert.Equal(Bew.Primärenergie / (modul_HP_Verfahren.QH + Bew.QTW), Zahl(f.LabelAnlageepWert.Text), 2)
                         Assert.Empty(Ui.Shown)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Kessel_Aufwandszahl_folgt_Baujahrband_und_Nutzflaeche()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Konstanttemperaturkessel"
                         ' Each entry is year, 150 m² value and 500 m² value. The literal infers
                         ' Double, so the year needs CDec for the Decimal Value. The values differ
                         ' from 1986 to 1987 and again by 1995, so both sides of a band edge are
                         ' checked.
                         For Each band In {({1986, 1.47, 1.36}), ({1987, 1.34, 1.26}), ({1995, 1.33, 1.23})}
                             f.NumHzgErzeugerJahr.Value = CDec(band(0))
                             Assert.Equal(Tabelle(band(1), band(2)), f.eg, 6)
                         Next
                         ' The improved condensing boiler has one table for all years.
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Brennwertkessel, verbessert"
                         ' A year as old as 1970 still gives the single table's value, so no year
                         ' band applies to this type. At An = 156 the expected eg is 0.98 + 0.01 /
                         ' 350 * 344 ≈ 0.989829.
                         f.NumHzgErzeugerJahr.Value = 1970
                         Assert.Equal(Tabelle(0.99, 0.98), f.eg, 6)
                         Assert.Equal(Tabelle(0.7, 0.4), f.qghe, 6)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Waermepumpe_mit_Zusatzheizung_Flaechenheizung_und_Pufferspeicher()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         ' Picking an air-source heat pump sets fuel, storage and the storage year
                         ' field by itself, and the test then expects qs above zero.
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Außenluft)"
                         Assert.Equal("Strom", f.ComboBoxHzgErzeugerBrennstoff.Text)
                         Assert.Equal("mit Pufferspeicher", f.ComboBoxHzgSpeicherungTyp.Text)
                         Assert.True(f.NumHzgSpeicherungJahr.Visible)
                         Assert.True(f.qs > 0)
                         ' The expected values form a chain: without the extra heater 0.39 * 0.91
                         ' = 0.3549, with it 0.39, with panel heating 0.39 * 0.88 = 0.3432, and
                         ' for a 1994 unit 0.41 * 0.88 = 0.3608.
                         Assert.Equal(0.39 * 0.91, f.eg, 6)
                         f.CheckBoxHzgZusatzheizung.Checked = True
                         Assert.Equal(0.39, f.eg, 6)
                         f.ComboBoxHzgÜbergabeTyp.SelectedItem = "Flächenheizung, thermostatisch geregelt"
                         Assert.Equal(0.39 * 0.88, f.eg, 6)
                         f.NumHzgErzeugerJahr.Value = 1994
                         Assert.Equal(0.41 * 0.88, f.eg, 6)
                         ' Ground source: the extra heater raises eg by 9 %.
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)"
                         ' Expected eg is 0.33 * 0.88 * 1.09 = 0.316536, and unchecking the extra
                         ' heater drops the 1.09 to leave 0.2904. So for ground source the factor
                         ' applies with the heater, while for air source the 0.91 applies without
                         ' it.
                         Assert.Equal(0.33 * 0.88 * 1.09, f.eg, 6)
                         f.CheckBoxHzgZusatzheizung.Checked = False
                         Assert.Equal(0.33 * 0.88, f.eg, 6)
                         ' At An = 156 this is 1.0 + 0.2 / 350 * 344 ≈ 1.196571.
                         Assert.Equal(Tabelle(1.2, 1.0), f.qghe, 6)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Verteilung_vor_1979_fragt_nach_nachtraeglicher_Daemmung()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         ' Default: boiler, pipes of 1975 (70/55 table).
                         Assert.True(f.CheckBoxHzgVerteilungNachtragGedämmt.Visible)
                         ' Pipes of 1975 with no retrofit use the 75.1/43.5 columns, which at An =
                         ' 156 give 43.5 + 31.6 / 350 * 344 ≈ 74.558286.
                         Assert.Equal(Tabelle(75.1, 43.5), f.qd, 6)
                         Dim qe = Bew.Endenergie_Wärme
                         ' Ticking the retrofit switches to the lower 40.9/28.2 columns, and the
                         ' final heat energy must drop with them.
                         f.CheckBoxHzgVerteilungNachtragGedämmt.Checked = True
                         Assert.Equal(Tabelle(40.9, 28.2), f.qd, 6)
                         Assert.True(Bew.Endenergie_Wärme < qe)
                         ' From 1979 on, the question is hidden and its tick cleared, so a stale
                         ' tick cannot keep the retrofit columns in use.
                         f.NumHzgVerteilungJahr.Value = 1979
                         Assert.False(f.CheckBoxHzgVerteilungNachtragGedämmt.Visible)
                         Assert.False(f.CheckBoxHzgVerteilungNachtragGedämmt.Checked)
                         Assert.Equal(Tabelle(20.2, 13.8), f.qd, 6)
                         ' A gas wall heater uses the apartment table, which has no insulation split.
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Gas-Therme (Umlaufwasserheizer)"
                         ' Back to 1978, where a boiler would ask about insulation, yet the wall
                         ' heater's value stays 8.4 whether the box is ticked or not.
                         f.NumHzgVerteilungJahr.Value = 1978
                         Assert.Equal(8.4, f.qd, 6)
                         f.CheckBoxHzgVerteilungNachtragGedämmt.Checked = True
                         Assert.Equal(8.4, f.qd, 6)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Raumheizung_ohne_Verteilung_und_ohne_Warmwasser_ueber_die_Heizung()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         ' Switching the kind to a room heater fills type, distribution and
                         ' emission with fixed choices and hides the pipe year. The test then
                         ' expects eg 1.4 and the four loss figures summing to zero.
                         f.ComboBoxHzgErzeugerArt.SelectedItem = "Raumheizung"
                         Assert.Equal("Ölofen", f.ComboBoxHzgErzeugerTyp.Text)
                         Assert.Equal("ohne Verteilung", f.TextBoxHzgVerteilungTyp.Text)
                         Assert.Equal("direkt im Raum", f.ComboBoxHzgÜbergabeTyp.Text)
                         Assert.False(f.NumHzgVerteilungJahr.Visible)
                         Assert.Equal(1.4, f.eg, 6)
                         Assert.Equal(0.0, f.qd + f.qce + f.qs + f.qghe, 6)
                         Assert.Equal("direkt beheizter Speicher", f.ComboBoxWWErzeugerArt.Text)
                         Ui.Answer(DialogResult.OK)
                         ' Index 0 is refused with a room heater: the expected box appears and the
                         ' selection returns to index 1, the direct-heated storage.
                         f.ComboBoxWWErzeugerArt.SelectedIndex = 0
                         Assert.Contains("Warmwasseraufbereitung über Raumheizung nicht möglich!", Ui.Shown)
                         Assert.Equal(1, f.ComboBoxWWErzeugerArt.SelectedIndex)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Warmwasser_ueber_Heizung_mit_Solaranlage_und_Zirkulation()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         ' The hot water heated by the boiler burns the boiler's fuel.
                         f.ComboBoxHzgErzeugerBrennstoff.SelectedItem = "Heizöl"
                         ' Hot water heated by the boiler offers only the boiler's fuel as its
                         ' single item.
                         Assert.Equal({"Heizöl"}, f.ComboBoxWWErzeugerBrennstoff.Items.Cast(Of String)())
                         ' Compared with no precision argument, so the value must equal the
                         ' literal 10.08 exactly.
                         Assert.Equal(10.08, f.heizwert_ww)
                         Assert.Equal(Tabelle(1.19, 1.15), f.etwg, 6)
                         Dim qe = Bew.Endenergie_Wärme, qhe = Bew.Endenergie_Hilfsenergie
                         ' Solar support must lower the final heat energy but raise the auxiliary
                         ' energy.
                         f.CheckBoxWWErzeugerSolaranlage.Checked = True
                         Assert.Equal(Tabelle(11.3, 8.0), f.setwg, 6)
                         Assert.True(Bew.Endenergie_Wärme < qe)
                         Assert.True(Bew.Endenergie_Hilfsenergie > qhe)
                         ' Takes a fresh baseline, so the next comparison sees only the effect of
                         ' circulation.
                         qe = Bew.Endenergie_Wärme
                         f.ComboBoxWWVerteilungTyp.SelectedItem = "zentrale Verteilung mit Zirkulation"
                         ' At An = 156 this is 47.4 + 21.2 / 350 * 344 ≈ 68.236571.
                         Assert.Equal(Tabelle(68.6, 47.4), f.qtwd, 6)
                         Assert.True(f.qtwdhe > 0)
                         Assert.True(Bew.Endenergie_Wärme > qe)
                         ' An electric instantaneous heater: no storage, decentral pipes.
                         f.ComboBoxWWErzeugerArt.SelectedItem = "Durchlauferhitzer"
                         Assert.Equal("ohne Speicher", f.TextBoxWWSpeicherungTyp.Text)
                         Assert.Equal("Strom", f.ComboBoxWWErzeugerBrennstoff.Text)
                         Assert.Equal(1.0, f.etwg, 6)
                         Assert.Equal(3.8, f.qtwd, 6)
                         Assert.Equal(0.0, f.qtws, 6)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Modus_2009_und_2014_unterscheiden_sich_im_Primaerenergiefaktor_fuer_Strom()
        Dim f = Ui.Hauptfenster()
        AufAnlage(f, Sub()
                         ' A heat pump that also heats the water: every kWh is electricity.
                         f.ComboBoxHzgErzeugerTyp.SelectedItem = "Wärmepumpe (Erdreich)"
                         ' The lambda is evaluated on each call, so each call snapshots the
                         ' figures after the current mode switch. Indexes 0 and 1 are final heat
                         ' and auxiliary energy, 2 is primary energy, and 3 and 4 are eg and etwg.
                         Dim figures = Function() {Bew.Endenergie_Wärme, Bew.Endenergie_Hilfsenergie, Bew.Primärenergie, f.eg, f.etwg}
                         ' Index 0 is the 2009 mode, as the version label confirms, and index 1 is
                         ' the 2014 mode.
                         f.ComboBoxBerechnungsmodus.SelectedIndex = 0
                         Assert.Equal("Energieprofil - Wohngebäude im Bestand - Berechnungsmodus 2009", f.LabelVersion.Text)
                         Dim m2009 = figures()
                         Assert.Equal(2.6, f.fp_strom)
                         f.ComboBoxBerechnungsmodus.SelectedIndex = 1
                         Dim m2014 = figures()
                         Assert.Equal(2.4, f.fp_strom)
                         ' Same DIN 4701-10 tables, so the same final energy; only Qp follows fp.
                         For i = 0 To 1
                             Assert.Equal(m2009(i), m2014(i), 6)
                         Next
                         Assert.Equal(m2009(3), m2014(3), 6)
                         Assert.Equal(m2009(4), m2014(4), 6)
                         ' With a heat pump heating both space and water, all energy is
                         ' electricity, so primary = (heat + auxiliary) * fp. For example, 10000
                         ' kWh gives 26000 in 2009 and 24000 in 2014.
                         Assert.Equal((m2009(0) + m2009(1)) * 2.6, m2009(2), 3)
                         Assert.Equal((m2014(0) + m2014(1)) * 2.4, m2014(2), 3)
                     End Sub)
    End Sub

End Class
