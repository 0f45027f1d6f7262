Imports System.Reflection

''' <summary>
''' Projekt, Gebäude and Bauteile tabs: each input through the program's own controls, then the
''' rules of the statistical areas (modul_IWU_Verfahren) and the heating period balance
''' (modul_HP_Verfahren) that the figures rest on.
''' </summary>
Public Class GebaeudeTests

    ''' <summary>The number at the start of a result label ("181,0 kWh/m²").</summary>
    Friend Shared Function Wert(ByVal l As Label) As Double
        Return Double.Parse(l.Text.Split(" "c)(0))
    End Function

    ''' <summary>A user's click on a check box (CheckBox has no PerformClick).</summary>
    Friend Shared Sub Klick(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Projektangaben_stehen_im_Kopf_und_bleiben_im_Projekt()
        Dim f = Ui.Hauptfenster()
        Dim pfad = Path.Combine(Path.GetTempPath(), "gebaeudetest.eda")
        File.Delete(pfad)
        Ui.Run(Sub()
                   Neu(f)
                   f.TextBoxProjektName.Text = "Haus Müller"
                   f.TextBoxProjektVariante.Text = "Variante B"
                   Assert.Equal("Haus Müller", f.LabelProjektbezeichnung.Text)
                   Assert.Equal("Variante B", f.LabelVariante.Text)
                   f.TextBoxObjektStrasse.Text = "Lindenweg 3"
                   f.TextBoxObjektOrt.Text = "12345 Kassel"
                   f.ComboBoxEmpfängerAnrede.SelectedIndex = 1
                   f.TextBoxEmpfängerName.Text = "Erika Müller"
                   f.DateTimePickerEstellt.Value = New Date(2015, 3, 2)
                   ' Own areas are kept with the project.
                   Ui.Answer(DialogResult.OK)
                   Klick(f.CheckBoxBauteilflächeIwu)
                   f.NumAWFläche.Value = 300
                   f.NumBPFläche.Value = 80
                   Ui.Answer(Datei(pfad))
                   f.MenuItemSpeicherunter.PerformClick()
                   Neu(f)
                   Assert.Equal("neues Projekt", f.LabelProjektbezeichnung.Text)
                   Assert.Equal("", f.TextBoxObjektStrasse.Text)
                   Ui.Answer(Datei(pfad))
                   Ui.Answer(Datei(pfad))
                   f.MenuItemÖffnen.PerformClick()
                   Ui.Reset()
                   Assert.Equal("Haus Müller", f.LabelProjektbezeichnung.Text)
                   Assert.Equal("Variante B", f.LabelVariante.Text)
                   Assert.Equal("Lindenweg 3", f.TextBoxObjektStrasse.Text)
                   Assert.Equal("12345 Kassel", f.TextBoxObjektOrt.Text)
                   Assert.Equal(1, f.ComboBoxEmpfängerAnrede.SelectedIndex)
                   Assert.Equal("Erika Müller", f.TextBoxEmpfängerName.Text)
                   Assert.Equal(New Date(2015, 3, 2), f.DateTimePickerEstellt.Value.Date)
                   Assert.False(f.CheckBoxBauteilflächeIwu.Checked)
                   Assert.Equal({300D, 80D}, {f.NumAWFläche.Value, f.NumBPFläche.Value})
                   Neu(f)
               End Sub)
        File.Delete(pfad)
    End Sub

    <Fact>
    Public Sub Objektbild_wird_geladen_und_geloescht()
        Dim f = Ui.Hauptfenster()
        Dim arten = {Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif}
        For i = 0 To 2
            Dim pfad = Path.Combine(Path.GetTempPath(), "objektbild." & {"jpg", "png", "gif"}(i))
            Using b As New Bitmap(500, 200 + 100 * i)
                b.Save(pfad, arten(i))
            End Using
            Ui.Answer(Datei(pfad))
            ' The picture is scaled to a width of 250, keeping its aspect ratio.
            Ui.Run(Sub()
                       f.ButtonObjektBild.PerformClick()
                       Assert.Equal(New Size(250, 100 + 50 * i), f.PictureBoxObjektBild.Image.Size)
                   End Sub)
            File.Delete(pfad)
        Next
        Ui.Run(Sub()
                   f.ButtonObjektbildLöschen.PerformClick()
                   Assert.Equal(Energieprofil.My.Resources.Resources.projektbild_01.Size, f.PictureBoxObjektBild.Image.Size)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Berechnungsmodus_wechselt_Statustexte_und_rechnet_neu()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   Assert.Equal("2014", f.Berechnungsmodus)
                   Dim qp2014 = f.LabelAnlageQpWert.Text
                   f.ComboBoxBerechnungsmodus.SelectedIndex = 0
                   Assert.Equal("2009", f.Berechnungsmodus)
                   Assert.Equal("Energieprofil - Wohngebäude im Bestand - Berechnungsmodus 2009", f.LabelVersion.Text)
                   Assert.Equal("EnEV 2009 - bei Änderungen an Wohngebäuden im Bestand", f.LabelStatusEnevAnzeige.Text)
                   Assert.Equal("U-Wert (EnEV 2009)", f.LabelHeadBauteilEnevmod.Text)
                   Assert.NotEqual(qp2014, f.LabelAnlageQpWert.Text)
                   f.ComboBoxBerechnungsmodus.SelectedIndex = 1
                   Assert.Equal("aktuelle Randbedingungen für den Berechnungsmodus 2014:", f.LabelStatusRandbedingungen.Text)
                   Assert.Equal(qp2014, f.LabelAnlageQpWert.Text)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Jede_Gebaeudeangabe_aendert_den_Heizwaermebedarf_in_beiden_Modi()
        Dim f = Ui.Hauptfenster()
        Dim schritte As New Dictionary(Of String, Action) From {
            {"Gebäudetyp", Sub() f.TrackBarGebäudeTyp.Value = 1},
            {"Grundriss", Sub() f.TrackBarGebäudeGrundriss.Value = 1},
            {"Dach", Sub() f.TrackBarGebäudeDach.Value = 3},
            {"Gauben", Sub() f.CheckBoxGebäudeGauben.Checked = True},
            {"Keller", Sub() f.TrackBarGebäudeKeller.Value = 3},
            {"Wohneinheiten", Sub() f.NumGrunddatenWohneinheit.Value = 3},
            {"Luftdichtheit", Sub() f.TrackBarGebäudeLuftdichtheit.Value = 0},
            {"Baujahr", Sub() f.NumGrunddatenBaujahr.Value = 1950},
            {"Geschosse", Sub() f.NumGrunddatenGeschosse.Value = 2},
            {"Wohnfläche", Sub() f.NumGrunddatenWohnfläche.Value = 210.5D},
            {"Raumhöhe", Sub() f.NumGrunddatenRaumhöhe.Value = 3D},
            {"Dach teilbeheizt", Sub() f.TrackBarGebäudeDach.Value = 2},
            {"Anteil Dach", Sub() f.NumericUpDownDachTeilbeheizung.Value = 20},
            {"Keller teilbeheizt", Sub() f.TrackBarGebäudeKeller.Value = 2},
            {"Anteil Keller", Sub() f.NumericUpDownKellerTeilbeheizung.Value = 80}}
        Ui.Run(Sub()
                   For Each modus In {0, 1}
                       Neu(f)
                       f.ComboBoxBerechnungsmodus.SelectedIndex = modus
                       For Each s In schritte
                           Dim vorher = Wert(f.LabelBauteilQhWert)
                           s.Value.Invoke()
                           Assert.True(vorher <> Wert(f.LabelBauteilQhWert), s.Key & " im Modus " & f.Berechnungsmodus)
                       Next
                       Assert.Equal("Endhaus", f.LabelGebäudeTyp.Text)
                       Assert.Equal("gestreckt oder komplex", f.LabelGebäudeGrundriss.Text)
                       Assert.Equal("offensichtliche Luftundichtigkeit", f.LabelGebäudeLuftdichtheit.Text)
                       Assert.Equal("teilbeheizt zu", f.LabelGebäudeKeller.Text)
                       ' Typed living area: An = 1,2 × 210,5.
                       Assert.Equal(252.6, Wert(f.LabelBauteilAnWert))
                   Next
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Eigene_Flaechen_Konstruktion_Nachdaemmung_und_Fenster_geben_neue_Kennwerte()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   ' Own areas: the fields open, and an entered area is used.
                   Ui.Answer(DialogResult.OK)
                   Klick(f.CheckBoxBauteilflächeIwu)
                   Assert.Contains("Sie können jetzt berechnete Bauteilflächen eingeben!", Ui.Shown)
                   Assert.True(f.NumAWFläche.Enabled)
                   Dim ah = Wert(f.LabelBauteilAhWert)
                   Dim qh = Wert(f.LabelBauteilQhWert)
                   f.NumAWFläche.Value = 229.6D
                   Assert.Equal(ah + 100, Wert(f.LabelBauteilAhWert), 1)
                   Assert.True(Wert(f.LabelBauteilQhWert) > qh)
                   ' Construction, then retrofit insulation on the wall lower its U-value and the demand.
                   f.ComboBoxAWKonstruktion.SelectedIndex = 1
                   Assert.Equal(0.6D, f.NumericUpDownAWUWert.Value)
                   qh = Wert(f.LabelBauteilQhWert)
                   f.NumericUpDownAWNachtragDicke.Value = 10
                   f.NumericUpDownAWNachtragAnteil.Value = 100
                   Assert.Equal(0.24, CDbl(f.NumericUpDownAWUWert.Value), 3)
                   Assert.True(Wert(f.LabelBauteilQhWert) < qh)
                   ' Window from the catalogue: U and g.
                   qh = Wert(f.LabelBauteilQhWert)
                   f.ComboBoxFEKonstruktion.SelectedIndex = 1
                   Assert.Equal(5D, f.NumericUpDownFEUWert.Value)
                   Assert.Equal("0,87", f.TextBoxFEgwert.Text)
                   Assert.True(Wert(f.LabelBauteilQhWert) > qh)
                   ' Back to statistical areas: the wall area is estimated again and locked.
                   Ui.Answer(DialogResult.OK)
                   Klick(f.CheckBoxBauteilflächeIwu)
                   Assert.Equal(129.6D, f.NumAWFläche.Value)
                   Assert.False(f.NumAWFläche.Enabled)
                   Neu(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Flächengehalt = heated basement share + storeys + 0,75 × heated roof share, footprint G =
    ''' living area / Flächengehalt; floor 1,33 G, roof 1,5 G (heated) or 1,33 G (top ceiling),
    ''' storey wall 0,66 G + 50 (compact, detached), windows 0,2 × living area. Components the roof
    ''' and basement have not are 1,00 and not part of the envelope.
    ''' </summary>
    <Theory>
    <InlineData(2, 2, 1.0, 52.0, 46.1, 129.6, 46.1, 23.9, 46.1)>
    <InlineData(0, 0, 172.9, 1.0, 1.0, 109.8, 1.0, 1.0, 172.9)>
    <InlineData(1, 1, 1.0, 1.0, 172.9, 109.8, 172.9, 1.0, 1.0)>
    <InlineData(3, 3, 1.0, 70.9, 1.0, 156.7, 1.0, 40.6, 62.9)>
    Public Sub IWU_Flaechen_nach_Dach_und_Keller(ByVal dach As Integer, ByVal keller As Integer, ByVal fd As Double, ByVal sd As Double, ByVal ogd As Double, ByVal aw As Double, ByVal kd As Double, ByVal kw As Double, ByVal bp As Double)
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   f.TrackBarGebäudeDach.Value = dach
                   f.TrackBarGebäudeKeller.Value = keller
                   Dim ist = {f.NumFDFläche, f.NumSDFläche, f.NumOGDFläche, f.NumAWFläche, f.NumKDFläche, f.NumKWFläche, f.NumBPFläche}.Select(Function(n) CDbl(n.Value)).ToArray()
                   Assert.Equal({fd, sd, ogd, aw, kd, kw, bp}, ist)
                   Assert.Equal(26.0, CDbl(f.NumFEFläche.Value))
                   ' The envelope holds only the components that exist: the 1,00 fields do not count.
                   Dim ah = {fd, sd, ogd, aw, kd, kw, bp}.Where(Function(a) a <> 1.0).Sum() + 26.0
                   Assert.Equal(ah, Wert(f.LabelBauteilAhWert), 1)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub IWU_Aussenwand_nach_Gebaeudetyp_und_Grundriss_eigene_Flaechen_bleiben()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   ' Per storey 50 (detached), 30 (end) or 10 (middle house) m² of wall; with
                   ' Flächengehalt 1,875 and half the wall of the half-heated basement that is
                   ' 1,625 × 20 = 32,5 m² less wall per step.
                   f.TrackBarGebäudeTyp.Value = 1
                   Assert.Equal(129.6D - 32.5D, f.NumAWFläche.Value)
                   f.TrackBarGebäudeTyp.Value = 2
                   Assert.Equal(129.6D - 65D, f.NumAWFläche.Value)
                   ' An elongated plan takes 0,8 instead of 0,66 of the footprint 69,33 m²:
                   ' 1,625 × (0,8 × 69,33 + 10) − 26 = 80,4.
                   f.TrackBarGebäudeGrundriss.Value = 1
                   Assert.Equal(80.4D, f.NumAWFläche.Value)
                   ' Own areas keep the user's figure when the building changes; only the fields
                   ' that no longer exist are set to 1,00.
                   Ui.Answer(DialogResult.OK)
                   Klick(f.CheckBoxBauteilflächeIwu)
                   f.NumAWFläche.Value = 150
                   f.TrackBarGebäudeTyp.Value = 0
                   f.TrackBarGebäudeKeller.Value = 0
                   Assert.Equal(150D, f.NumAWFläche.Value)
                   Assert.Equal(46.1D, f.NumBPFläche.Value)
                   Assert.Equal(1D, f.NumKDFläche.Value)
                   Assert.Equal(1D, f.NumKWFläche.Value)
                   Ui.Answer(DialogResult.OK)
                   Klick(f.CheckBoxBauteilflächeIwu)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Nutzflaeche_und_Volumen_aus_Wohnflaeche_Wohneinheiten_und_Keller()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   ' An = 1,2 × living area, Ve = An / 0,32.
                   Assert.Equal(156.0, Wert(f.LabelBauteilAnWert))
                   Assert.Equal(487.5, Wert(f.LabelBauteilVeWert))
                   ' A house of one or two units with a fully heated basement: An = 1,35 × living area.
                   f.TrackBarGebäudeKeller.Value = 3
                   Assert.Equal(175.5, Wert(f.LabelBauteilAnWert))
                   f.NumGrunddatenWohneinheit.Value = 2
                   Assert.Equal(175.5, Wert(f.LabelBauteilAnWert))
                   f.NumGrunddatenWohneinheit.Value = 3
                   Assert.Equal(156.0, Wert(f.LabelBauteilAnWert))
                   Neu(f)
               End Sub)
    End Sub

End Class
