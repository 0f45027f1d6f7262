Imports System.Text.RegularExpressions
Imports Energieprofil

''' <summary>
''' Report window (PrintFormEdit): the Berichte tab's preview, the print buttons of the other tabs
''' and the demo limits, each through the program's own controls, then the rules they rest on.
''' </summary>
Public Class BerichtTests

    ''' <summary>
    ''' These are the texts of the two boxes a preview raises, in this order, after the demo notice
    ''' of tab 7.
    ''' </summary>
    Private Const Aktualisiert As String = "Bericht wird nach Bestätigung aktualisiert."
    Private Const NurVorschau As String = "Mit Energieprofil Light ist nur eine Druckvorschau möglich!"

    ''' <summary>Selects a tab, answering the demo notice of tabs 6 and 7.</summary>
    Private Shared Sub Tab(ByVal f As Mainform, ByVal index As Integer)
        ' Setting the index that is already selected raises no SelectedIndexChanged, so no notice
        ' appears and none must be answered.
        If f.TabControl1.SelectedIndex = index Then Return
        If index >= 6 Then Ui.Answer(DialogResult.OK)
        f.TabControl1.SelectedIndex = index
    End Sub

    ''' <summary>Clicks a button that opens a report, answering the two boxes of the preview.</summary>
    Private Shared Function Vorschau(ByVal knopf As Button) As PrintFormEdit
        Ui.Answer(DialogResult.OK)
        Ui.Answer(DialogResult.OK)
        knopf.PerformClick()
        Return Bericht()
    End Function

    ''' <summary>The open report window (Mono's OpenForms may still list a form closed in its Load).</summary>
    Private Shared Function Bericht() As PrintFormEdit
        ' Disposed forms are filtered out. SingleOrDefault gives Nothing when no report is open
        ' and throws if two live ones are, so a duplicate window also fails a test.
        Return Application.OpenForms.OfType(Of PrintFormEdit)().Where(Function(b) Not b.IsDisposed).SingleOrDefault()
    End Function

    ''' <summary>The #placeholders# left in a text.</summary>
    Private Shared Function Platzhalter(ByVal text As String) As String()
        ' A placeholder is text between two '#' with no '#' or whitespace inside. Distinct lists
        ' each one once, so "#A# und #A#" gives {"#A#"}, and an empty array means the template was
        ' fully filled.
        Return Regex.Matches(text, "#[^#\s]+#").Cast(Of Match)().Select(Function(m) m.Value).Distinct().ToArray()
    End Function

    ''' <summary>Closes the report window, puts back the default report and tab, then Datei › Neu.</summary>
    Private Shared Sub Aufräumen(ByVal f As Mainform)
        ' The ?. skips closing when no report is open, as after a refused or failed preview.
        Bericht()?.Close()
        ' Puts the Berichte tab back on its default report, because the tests select other reports
        ' by clicking their radio buttons.
        f.RadioButtonGebäudeCheck.Checked = True
        f.TabControl1.SelectedIndex = 0
        Neu(f)
    End Sub

    ''' <summary>The rows of the report's tables by their first cell (cells end with "│").</summary>
    Private Shared Function Zeilen(ByVal b As PrintFormEdit) As Dictionary(Of String, String())
        ' Splits the text on LF and keeps only lines holding the bar U+2502, then splits each at
        ' the bar and keys it by its first cell. "16│a│b│" gives key "16" with cells
        ' {"16","a","b",""}, and a repeated first cell would make ToDictionary throw.
        Return b.TextControlPrintFormEdit.Text.Split(ChrW(10)).Where(Function(l) l.Contains(ChrW(&H2502))).
            Select(Function(l) l.Split(ChrW(&H2502))).ToDictionary(Function(z) z(0))
    End Function

    <Fact>
    Public Sub Vorschau_fuellt_die_Vorlage_mit_den_Projektwerten()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       Neu(f)
                       ' Street and town feed the footer that is checked further down.
                       f.TextBoxObjektStrasse.Text = "Lindenweg 7"
                       f.TextBoxObjektOrt.Text = "12345 Musterstadt"
                       ' Different constructions for floor slab and flat roof make a mix-up of the
                       ' two visible in the report text.
                       f.ComboBoxBPKonstruktion.SelectedItem = "leicht"
                       f.ComboBoxFDKonstruktion.SelectedItem = "massiv"
                       Tab(f, 7)
                       f.RadioButtonDetailbericht.PerformClick()
                       Assert.Equal("Vorschau", f.ButtonDruckvorschau.Text)
                       Dim b = Vorschau(f.ButtonDruckvorschau)
                       ' Skip(1) leaves out the tab's demo notice, so exactly the preview's two
                       ' boxes are compared, in order.
                       Assert.Equal({Aktualisiert, NurVorschau}, Ui.Shown.Skip(1).ToArray())
                       Assert.EndsWith("Template_Detailbericht.rtf", b.myfile)
                       Assert.Equal("Druckvorschau", b.Text)
                       ' The main window stays disabled while the report is open and must be
                       ' enabled again after cleanup.
                       Assert.False(f.Enabled)
                       Dim tc = b.TextControlPrintFormEdit
                       Dim text = tc.Text
                       Assert.Empty(Platzhalter(text))
                       ' The floor slab's construction, not the flat roof's.
                       Assert.Contains("KBP: leicht" & vbLf, text)
                       Assert.Contains("Gebäudebaujahr: " & f.NumGrunddatenBaujahr.Value.ToString() & vbLf, text)
                       Assert.Contains("Projekt: " & f.TextBoxProjektName.Text & vbLf, text)
                       ' A scale and a rating icon stand where their placeholders stood.
                       For Each feld In {"Skala_QH_2: ", "Skala_kz_ww: ", "WAW: "}
                           ' Selects the single character right after the label, where the
                           ' placeholder stood, so that Images.GetItem looks at that position.
                           tc.Select(text.IndexOf(feld) + feld.Length, 1)
                           Assert.NotNull(tc.Images.GetItem())
                       Next
                       ' The footer of the current section must carry the project address as
                       ' "Objekt: street, town".
                       Dim fuss = tc.Sections.GetItem().HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Footer)
                       Assert.Equal("Objekt: Lindenweg 7, 12345 Musterstadt", fuss.Selection.Text)
                       b.Close()
                       ' A new project's two checks leave no placeholder either.
                       For Each k In {f.RadioButtonGebäudeCheck, f.RadioButtonEnergieCheck}
                           k.PerformClick()
                           b = Vorschau(f.ButtonDruckvorschau)
                           Assert.Empty(Platzhalter(b.TextControlPrintFormEdit.Text))
                           b.Close()
                       Next
                   Finally
                       Aufräumen(f)
                   End Try
                   ' Checked after cleanup, so closing the report must have re-enabled the main
                   ' window.
                   Assert.True(f.Enabled)
               End Sub)
        ' No shown text may begin with "UNERWARTET", across the whole run including cleanup.
        Assert.DoesNotContain(Ui.Shown, Function(t) t.StartsWith("UNERWARTET"))
    End Sub

    <Fact>
    Public Sub Druckknoepfe_waehlen_ihre_Vorlage()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       Neu(f)
                       ' Each tuple holds a tab index, that tab's print button, the Berichte radio
                       ' button the click must select, and the template file it must load.
                       Dim knöpfe = {
                           Tuple.Create(2, f.ButtonBauteilDrucken, f.RadioButtonHPVerfahren, "Template_Heizperiodenverfahren.rtf"),
                           Tuple.Create(3, f.ButtonAnlageDrucken, f.RadioButtonAnlagenbewertung, "Template_Anlagenbewertung.rtf"),
                           Tuple.Create(4, f.ButtonDruckenmErgebnis, f.RadioButtonHPVerfahrenmod, "Template_Heizperiodenverfahren_mod.rtf"),
                           Tuple.Create(5, f.ButtonAnlagemDrucken, f.RadioButtonAnlagenbewertungmod, "Template_Anlagenbewertung_mod.rtf")}
                       For Each k In knöpfe
                           Tab(f, k.Item1)
                           Dim b = Vorschau(k.Item2)
                           ' The template name serves as the failure message, so a failure names
                           ' the row that failed.
                           Assert.True(k.Item3.Checked, k.Item4)
                           Assert.EndsWith(k.Item4, b.myfile)
                           Assert.Empty(Platzhalter(b.TextControlPrintFormEdit.Text))
                           b.Close()
                       Next

                       Tab(f, 6)
                       f.RadioButtonBewertungWi.PerformClick()
                       ' The economy print button stays disabled until both numeric fields below
                       ' hold a value.
                       Assert.False(f.ButtonDruckWirtschaft.Enabled)
                       f.NumericUpDownmaw.Value = 12
                       f.NumericUpDownKostenAw.Value = 12000
                       Assert.True(f.ButtonDruckWirtschaft.Enabled)
                       For Each k In {Tuple.Create(f.ButtonDruckWirtschaft, "Template_Wirtschaftlichkeit.rtf"),
                                      Tuple.Create(f.ButtonDruckTabelleWirtschaft, "Template_Tabelle_Wirtschaftlichkeit.rtf")}
                           Dim b = Vorschau(k.Item1)
                           Assert.EndsWith(k.Item2, b.myfile)
                           ' After each preview the Drucken_Wirtschaft value must be back at 0.
                           Assert.Equal(0, f.Drucken_Wirtschaft)
                           Assert.Empty(Platzhalter(b.TextControlPrintFormEdit.Text))
                           b.Close()
                       Next
                       ' Bericht erstellen, left checked on the Berichte tab, does not take over.
                       f.RadioButtonBerichtErstellen.Checked = True
                       Dim w = Vorschau(f.ButtonDruckWirtschaft)
                       Assert.Equal("Druckvorschau", w.Text)
                       Assert.Empty(Platzhalter(w.TextControlPrintFormEdit.Text))
                       ' N0 formats the cost with group separators and no decimals in the current
                       ' culture, the form the report text is expected to contain.
                       Assert.Contains(f.Massnahmenkosten.ToString("N0"), w.TextControlPrintFormEdit.Text)
                   Finally
                       Aufräumen(f)
                   End Try
               End Sub)
        Assert.DoesNotContain(Ui.Shown, Function(t) t.StartsWith("UNERWARTET"))
    End Sub

    <Fact>
    Public Sub Demo_Vorschau_ist_schreibgeschuetzt()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       Neu(f)
                       Tab(f, 7)
                       f.RadioButtonEnergiebilanz.PerformClick()
                       Dim b = Vorschau(f.ButtonDruckvorschau)
                       Dim tc = b.TextControlPrintFormEdit
                       ' ReadAndSelect allows selecting and copying text but not editing it.
                       Assert.Equal(TXTextControl.EditMode.ReadAndSelect, tc.EditMode)
                       Assert.False(b.ToolStripPrintFormEdit.Enabled)
                       ' Every toolbar item lies within the window or in the strip's overflow.
                       Dim leiste = b.ToolStripPrintFormEdit
                       ' The strip's right edge, in screen coordinates, must not pass the window's
                       ' client right edge.
                       Assert.InRange(leiste.PointToScreen(New Point(leiste.Width, 0)).X, 0, b.PointToScreen(New Point(b.ClientSize.Width, 0)).X)
                       For Each item As ToolStripItem In leiste.Items
                           ' Any item that does not fit must sit in the overflow menu instead of
                           ' being cut off at the strip's edge.
                           Assert.True(item.IsOnOverflow OrElse (item.Placement = ToolStripItemPlacement.Main AndAlso item.Bounds.Right <= leiste.Width), item.Text)
                       Next
                       Assert.False(b.ButtonBarPrintFormEdit.Visible)
                       Dim vorher = tc.Text
                       ' Selects the eight characters of "Projekt:". Copy must fill the clipboard,
                       ' while cut and paste must leave the text unchanged.
                       tc.Select(vorher.IndexOf("Projekt:"), 8)
                       b.KopierenKontextToolStripMenuItem.PerformClick()
                       b.AusschneidenKontextToolStripMenuItem.PerformClick()
                       b.EinfügenKontextToolStripMenuItem.PerformClick()
                       ' A typed character (WM_CHAR) as the keyboard sends it.
                       Dim taste = Message.Create(tc.Handle, &H102, New IntPtr(AscW("x"c)), IntPtr.Zero)
                       ' WndProc is protected, so reflection calls it. Invoke dispatches virtually
                       ' and reaches the control's own override, as a real key press would.
                       GetType(TextBoxBase).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tc, {taste})
                       ' Neither cut, paste nor the typed 'x' may alter the text.
                       Assert.Equal(vorher, tc.Text)
                       Assert.Equal("Projekt:", Clipboard.GetText())
                       Ui.Reset()
                       b.Close()
                       ' Closing the demo preview must raise no box.
                       Assert.Empty(Ui.Shown)
                       Assert.Null(Bericht())
                       Assert.True(f.Enabled)
                   Finally
                       Aufräumen(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Fehlende_Vorlage_endet_in_Fehler_201()
        Dim f = Ui.Hauptfenster()
        Dim vorlage = Path.Combine(Application.StartupPath, "Drucken", "System", "Detailberichte", "Template_Brennstoffdaten.rtf")
        Ui.Reset()
        ' The template is renamed rather than deleted, and the outer Finally restores it even if
        ' the test fails.
        File.Move(vorlage, vorlage & ".weg")
        Try
            Ui.Run(Sub()
                       Try
                           Neu(f)
                           Tab(f, 7)
                           f.RadioButtonBrennstoffdaten.PerformClick()
                           Ui.Answer(DialogResult.OK)
                           f.ButtonDruckvorschau.PerformClick()
                           ' Processes pending window messages, so whatever the click queued has
                           ' run before the checks.
                           Application.DoEvents()
                           ' Past the first entry there must be exactly one box, the 201 error,
                           ' and none of the preview's boxes.
                           Assert.Single(Ui.Shown.Skip(1))
                           Assert.StartsWith("Fehler 201 - Die gewählte Systemvorlage existiert nicht", Ui.Shown(1))
                           ' A failed preview leaves no report window open and leaves the main
                           ' window enabled.
                           Assert.Null(Bericht())
                           Assert.True(f.Enabled)
                       Finally
                           Aufräumen(f)
                       End Try
                   End Sub)
        Finally
            File.Move(vorlage & ".weg", vorlage)
        End Try
    End Sub

    <Fact>
    Public Sub Eigener_Bericht_und_Bericht_erstellen_in_der_Demo_abgelehnt()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       Neu(f)
                       Tab(f, 7)
                       For Each k In {Tuple.Create(f.RadioButtonEigenerBericht, "Öffnen", "Das Öffnen eigener Vorlagen ist nur mit der Vollversion möglich!"),
                                      Tuple.Create(f.RadioButtonBerichtErstellen, "Erstellen", "Das Erstellen eigener Vorlagen ist nur mit der Vollversion möglich!")}
                           ' Each radio button renames the print button, and clicking it in the
                           ' demo gives only the refusal box.
                           k.Item1.PerformClick()
                           Assert.Equal(k.Item2, f.ButtonDruckvorschau.Text)
                           Ui.Reset()
                           Ui.Answer(DialogResult.OK)
                           f.ButtonDruckvorschau.PerformClick()
                           ' The shown texts must be exactly the refusal, and no report window may
                           ' open.
                           Assert.Equal({k.Item3}, Ui.Shown.ToArray())
                           Assert.Null(Bericht())
                           Assert.True(f.Enabled)
                       Next
                   Finally
                       Aufräumen(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Kostentabelle_nach_Gebaeude_und_Anlagenkosten()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       Neu(f)
                       f.NumericUpDownmaw.Value = 12
                       Tab(f, 6)
                       f.RadioButtonBewertungWi.PerformClick()
                       f.NumericUpDownKostenAw.Value = 12000
                       ' With both hull and plant costs entered, the table runs for 30 years.
                       f.NumericUpDownKostenHzg.Value = 9000
                       Dim b = Vorschau(f.ButtonDruckTabelleWirtschaft)
                       Assert.Empty(Platzhalter(b.TextControlPrintFormEdit.Text))
                       ' Plant capital in years 1-15, its renewal (Nachtrag) in years 16-30.
                       Dim z = Zeilen(b)
                       ' Formats with two decimals in the current culture, the form in which the
                       ' table cells are compared.
                       Dim geld = Function(x As Double) x.ToString("N2")
                       ' In row "1", skipping four cells leaves hull, plant, an empty renewal cell
                       ' and the sum.
                       Assert.Equal({geld(f.Kapitalkosten_Gebäudehülle), geld(f.Kapitalkosten_Anlage), "", geld(f.Kapitalkosten_Gebäudehülle + f.Kapitalkosten_Anlage)}, z("1").Skip(4).Take(4).ToArray())
                       ' In row "16" the plant cell is empty, the renewal sits in the next cell,
                       ' and the sum uses the renewal.
                       Assert.Equal({geld(f.Kapitalkosten_Gebäudehülle), "", geld(f.Kapitalkosten_Anlage_Nachtrag), geld(f.Kapitalkosten_Gebäudehülle + f.Kapitalkosten_Anlage_Nachtrag)}, z("16").Skip(4).Take(4).ToArray())
                       b.Close()

                       ' Plant costs only: the table ends after 15 years.
                       f.NumericUpDownKostenAw.Value = 0
                       b = Vorschau(f.ButtonDruckTabelleWirtschaft)
                       Assert.Empty(Platzhalter(b.TextControlPrintFormEdit.Text))
                       z = Zeilen(b)
                       ' With the hull cost at 0, the hull cell is empty and year 15 is the last
                       ' plant year.
                       Assert.Equal({"", geld(f.Kapitalkosten_Anlage), "", geld(f.Kapitalkosten_Anlage)}, z("15").Skip(4).Take(4).ToArray())
                       For jahr = 16 To 30
                           ' Rows 16 to 30 still exist, but each cell after the year must be
                           ' empty.
                           Assert.All(z(jahr.ToString()).Skip(1), Sub(zelle) Assert.Equal("", zelle))
                       Next
                   Finally
                       Aufräumen(f)
                   End Try
               End Sub)
        Assert.DoesNotContain(Ui.Shown, Function(t) t.StartsWith("UNERWARTET"))
    End Sub

End Class
