''' <summary>
''' Exercises the import tool through the main form's menus. Csv writes a temporary
''' semicolon-separated file with one line per grid row. Importieren hands Ui.Answer the file choice
''' and then DialogResult.OK before clicking the import item. The tests then compare Ui.Shown with
''' the expected message texts and read the controls back. An accepted file fills the inputs and
''' changes the heat demand label, a file whose row 1 lacks the import marker is refused with error
''' 301, and the Info item opens the import about box while the main form is disabled. The two file
''' tests delete their temporary files in Finally blocks, whatever the assertions did.
''' </summary>
Public Class ImportTests

    ''' <summary>A CSV as Mainform.ImportUndKennwerte.vb reads it: a header line, then row r of the grid in line r + 2, value in column 1.</summary>
    Private Shared Function Csv(ByVal zeilen As Dictionary(Of Integer, Object)) As String
        ' A fresh GUID in the name gives each call its own file in the temp folder; the caller
        ' owns it and must delete it.
        Dim pfad = Path.Combine(Path.GetTempPath(), "energieprofil-" & Guid.NewGuid().ToString("N") & ".csv")
        ' The header takes the first line, which is why grid row 0 sits on the second line.
        Dim text As New System.Text.StringBuilder("Feld;Wert" & vbCrLf)
        ' All 105 rows from 0 to 104 are written even when the dictionary has no entry for them,
        ' leaving an empty value, so every row keeps its fixed line; keys outside that range are
        ' never written. Example: key 5 with "Importhaus" becomes the line "Zeile5;Importhaus".
        For r = 0 To 104
            ' CStr turns Booleans into True or False and Decimals into text in the current
            ' culture, so the values reach the file in that form.
            text.Append("Zeile" & r & ";" & If(zeilen.ContainsKey(r), CStr(zeilen(r)), "") & vbCrLf)
        Next
        File.WriteAllText(pfad, text.ToString(), System.Text.Encoding.Default)
        Return pfad
    End Function

    Private Shared Sub Importieren(ByVal f As Energieprofil.Mainform, ByVal pfad As String)
        ' Both answers are given before the click, the file first and OK second, since the click
        ' handler runs synchronously inside PerformClick.
        Ui.Answer(Datei(pfad))
        Ui.Answer(DialogResult.OK)
        f.MenuItemImporttool_Start.PerformClick()
    End Sub

    <Fact>
    Public Sub Import_fuellt_die_Eingaben_und_berechnet()
        Dim f = Ui.Hauptfenster()
        Dim pfad As String = Nothing
        Try
            Ui.Run(Sub()
                       Neu(f)
                       ' The demand label of the untouched new project, kept to show that the
                       ' import changes it and that a later Neu restores it.
                       Dim qhStandard = f.LabelBauteilQhWert.Text
                       ' The rows the import reads, filled from the new project, a few of them changed.
                       Dim z As New Dictionary(Of Integer, Object) From {
                           {1, "Import_Energieprofil"}, {5, "Importhaus"}, {8, f.ComboBoxEmpfängerAnrede.SelectedIndex},
                           {9, "Frau Muster"}, {10, f.TextBoxEmpfängerStrasse.Text}, {11, f.TextBoxEmpfängerOrt.Text}, {12, f.TextBoxEmpfängerTelefon.Text},
                           {13, "Lindenweg 3"}, {14, f.TextBoxObjektOrt.Text},
                           {17, 1958}, {18, f.NumGrunddatenGeschosse.Value}, {19, f.NumGrunddatenWohneinheit.Value},
                           {20, f.NumGrunddatenWohnfläche.Value + 40}, {21, f.NumGrunddatenRaumhöhe.Value},
                           {22, f.TrackBarGebäudeTyp.Value}, {23, f.TrackBarGebäudeGrundriss.Value}, {24, f.TrackBarGebäudeDach.Value},
                           {25, f.NumericUpDownDachTeilbeheizung.Value}, {26, f.CheckBoxGebäudeGauben.Checked}, {27, f.TrackBarGebäudeKeller.Value},
                           {28, f.NumericUpDownKellerTeilbeheizung.Value}, {29, f.TrackBarGebäudeLuftdichtheit.Value},
                           {33, f.ComboBoxFDKonstruktion.SelectedIndex}, {34, f.NumericUpDownFDNachtragDicke.Value}, {35, f.NumericUpDownFDNachtragAnteil.Value},
                           {39, f.ComboBoxSDKonstruktion.SelectedIndex}, {40, f.NumericUpDownSDNachtragDicke.Value}, {41, f.NumericUpDownSDNachtragAnteil.Value},
                           {45, f.ComboBoxOGDKonstruktion.SelectedIndex}, {46, f.NumericUpDownOGDNachtragDicke.Value}, {47, f.NumericUpDownOGDNachtragAnteil.Value},
                           {51, f.ComboBoxAWKonstruktion.SelectedIndex}, {52, 12}, {53, 100},
                           {57, f.ComboBoxKDKonstruktion.SelectedIndex}, {58, f.NumericUpDownKDNachtragDicke.Value}, {59, f.NumericUpDownKDNachtragAnteil.Value},
                           {63, f.ComboBoxKWKonstruktion.SelectedIndex}, {64, f.NumericUpDownKWNachtragDicke.Value}, {65, f.NumericUpDownKWNachtragAnteil.Value},
                           {69, f.ComboBoxBPKonstruktion.SelectedIndex}, {70, f.NumericUpDownBPNachtragDicke.Value}, {71, f.NumericUpDownBPNachtragAnteil.Value},
                           {75, f.ComboBoxFEKonstruktion.SelectedIndex},
                           {81, f.ComboBoxHzgErzeugerArt.SelectedIndex}, {82, f.ComboBoxHzgErzeugerTyp.SelectedIndex}, {83, f.NumHzgErzeugerJahr.Value},
                           {84, f.ComboBoxHzgErzeugerBrennstoff.SelectedIndex}, {85, f.CheckBoxHzgHeizkreis.Checked}, {86, f.CheckBoxHzgZusatzheizung.Checked},
                           {88, f.NumHzgVerteilungJahr.Value}, {89, f.CheckBoxHzgVerteilungNachtragGedämmt.Checked},
                           {90, f.ComboBoxHzgÜbergabeTyp.SelectedIndex}, {91, f.ComboBoxHzgSpeicherungTyp.SelectedIndex}, {92, f.NumHzgSpeicherungJahr.Value},
                           {95, f.ComboBoxWWErzeugerArt.SelectedIndex}, {96, f.ComboBoxWWErzeugerTyp.SelectedIndex}, {97, f.NumWWErzeugerJahr.Value},
                           {98, f.ComboBoxWWErzeugerBrennstoff.SelectedIndex}, {99, f.CheckBoxWWErzeugerSolaranlage.Checked},
                           {100, f.ComboBoxWWVerteilungTyp.SelectedIndex}, {101, f.NumWWVerteilungJahr.Value},
                           {102, f.CheckBoxWWVerteilungNachtragGedämmt.Checked}, {104, f.CheckBoxWWSpeicherAufstellort.Checked}}
                       ' Assigned inside the lambda so the Finally block can delete the file; it
                       ' stays Nothing if anything fails before Csv runs, which the guard there
                       ' allows for.
                       pfad = Csv(z)
                       ' The same value as row 20, taken before the import replaces the control's
                       ' value: a starting area of 100 puts 140 in the file, and 140 is expected
                       ' afterwards.
                       Dim wohnfläche = f.NumGrunddatenWohnfläche.Value + 40
                       Importieren(f, pfad)
                       ' Exactly one message, the success report, with no prompt or error
                       ' alongside it.
                       Assert.Equal(1, Ui.Shown.Count)
                       Assert.StartsWith("Der Datensatz für den Ist-Zustand wurden erfolgreich importiert!", Ui.Shown(0))
                       Assert.Equal("Importhaus", f.TextBoxProjektName.Text)
                       Assert.Equal("Frau Muster", f.TextBoxEmpfängerName.Text)
                       Assert.Equal("Lindenweg 3", f.TextBoxObjektStrasse.Text)
                       Assert.Equal(1958D, f.NumGrunddatenBaujahr.Value)
                       Assert.Equal(wohnfläche, f.NumGrunddatenWohnfläche.Value)
                       ' Row 52 carried 12 into this control; together with the larger area from
                       ' row 20 it is a change the demand label must reflect.
                       Assert.Equal(12D, f.NumericUpDownAWNachtragDicke.Value)
                       Assert.NotEqual(qhStandard, f.LabelBauteilQhWert.Text)
                       ' The imported project is a change: New asks to save it.
                       Ui.Reset()
                       ' No answers the save prompt that Neu raises for the imported, unsaved
                       ' project.
                       Ui.Answer(DialogResult.No)
                       f.MenuItemNeu.PerformClick()
                       Assert.Equal({"Änderungen am aktuellen Projekt speichern, bevor neues Projekt geladen wird?"}, Ui.Shown)
                       ' After declining to save, Neu brings back the new project's demand value.
                       Assert.Equal(qhStandard, f.LabelBauteilQhWert.Text)
                   End Sub)
        Finally
            If pfad IsNot Nothing Then File.Delete(pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Import_ohne_Kennung_wird_mit_Fehler_301_abgewiesen()
        Dim f = Ui.Hauptfenster()
        ' Row 1 holds a text other than the import marker used in the first test, and row 5 holds
        ' a name that must not reach the form.
        Dim pfad = Csv(New Dictionary(Of Integer, Object) From {{1, "Export_Irgendwas"}, {5, "Fremdhaus"}})
        ' The project file shares the CSV's base name with another extension, so both can be
        ' removed in Finally.
        Dim eda = Path.ChangeExtension(pfad, ".eda")
        Try
            Ui.Run(Sub()
                       Neu(f)
                       ' A distinct name, saved before the import, lets the checks below tell a
                       ' reset project from the saved one.
                       f.TextBoxProjektName.Text = "Gespeichert"
                       Ui.Answer(Datei(eda))
                       f.MenuItemSpeicherunter.PerformClick()
                       ' Saved, so no prompt: the import starts a new project, then refuses the file.
                       Importieren(f, pfad)
                       Assert.Equal(1, Ui.Shown.Count)
                       Assert.StartsWith("Fehler 301 - Dies ist keine gültige Importdatei", Ui.Shown(0))
                       ' Neither the file's name nor the saved one remains, so the project was
                       ' replaced but nothing was taken from the file.
                       Assert.NotEqual("Fremdhaus", f.TextBoxProjektName.Text)
                       Assert.NotEqual("Gespeichert", f.TextBoxProjektName.Text)
                       ' That new project is unchanged: New does not ask.
                       Ui.Reset()
                       f.MenuItemNeu.PerformClick()
                       ' No prompt at all: the refused import leaves an unchanged project behind.
                       Assert.Empty(Ui.Shown)
                   End Sub)
        Finally
            File.Delete(pfad)
            File.Delete(eda)
        End Try
    End Sub

    <Fact>
    Public Sub Import_Info_zeigt_AboutBoxImport()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   f.MenuItemImporttool_Info.PerformClick()
                   ' The about box is the default instance from My.Forms, the same object the menu
                   ' item shows.
                   Dim a = Energieprofil.My.MyProject.Forms.AboutBoxImport
                   Assert.True(a.Visible)
                   ' The main form stays disabled while the box is open and is enabled again once
                   ' the close button is clicked.
                   Assert.False(f.Enabled)
                   Assert.Equal("Das Import-Tool  -  eine optionale Erweiterung für Energieprofil", a.LabelProductName.Text)
                   a.ButtonSchliessen.PerformClick()
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

End Class
