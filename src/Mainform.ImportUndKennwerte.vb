' Reads a semicolon-separated text file into DataGridView1 and copies values from fixed row
' positions of that grid into the form's input controls. The first file line becomes the column
' headers and every further line becomes a grid row. DataGrid_to_Controls relies on
' CSV_to_Datagrid having filled the grid first, because it fetches each value by row index from
' the second column. After the transfer it loads the current state and clears the grid. The
' remaining button handlers each run Berechnung_starten before calling a module's display routine,
' so the calculation always comes before the display.
Imports System.Math
Imports System.IO
Imports System.Text

Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    ' CSV-Datei in Datagrid einstellen
    Private Sub CSV_to_Datagrid(ByVal [file] As String)
        Dim i As Integer
        Dim columns(), line As String
        ' aktuelle Daten im Grid entfernen
        DataGridView1.Columns.Clear()
        ' If the file does not exist, the grid is left without columns and no message is shown.
        If System.IO.File.Exists([file]) Then
            ' The text is decoded with the platform's default encoding, so the file must be saved
            ' in that encoding for umlauts to read correctly.
            Using objReader As New StreamReader([file], System.Text.Encoding.Default)
                ' erste Zeile enthält Überschriften
                line = objReader.ReadLine
                ' The split has no quote handling, so a header text containing a semicolon becomes
                ' two columns.
                columns = line.Split(";")
                ' Spaltennamen eintragen
                For i = 0 To columns.Count - 1
                    ' One text column is created per header field, so the header line fixes how
                    ' many columns the data rows can fill.
                    Dim column As New DataGridViewTextBoxColumn
                    ' Name für Spalte
                    column.Name = columns(i)
                    ' Überschrift für Spalte
                    column.HeaderText = columns(i)
                    DataGridView1.Columns.Add(column)
                Next
                ' EigenschaftenListe mit Wert einlesen
                Do While objReader.Peek <> -1
                    line = objReader.ReadLine
                    columns = line.Split(";")
                    ' The split fields are added as strings, so every later read in
                    ' DataGrid_to_Controls converts from text.
                    DataGridView1.Rows.Add(columns)
                Loop
            End Using
        End If
    End Sub
    ' gesammelte Daten an Controls übergeben
    Private Sub DataGrid_to_Controls()
        ' Everything runs inside one Try. A failed conversion or a missing row stops the remaining
        ' assignments, while the controls already set keep their new values.
        Try
            ' Datafields sammeln
            Startwerte_einfangen()
            ' Controls füllen
            ' Objektadresse
            TextBoxProjektName.Text = Convert.ToString(DataGridView1.Rows(5).Cells(1).Value)
            ' Row indexes count data lines after the header: row 5 is the sixth line below the
            ' header.
            TextBoxObjektStrasse.Text = Convert.ToString(DataGridView1.Rows(13).Cells(1).Value)
            TextBoxObjektOrt.Text = Convert.ToString(DataGridView1.Rows(14).Cells(1).Value)
            ' Empfängeradresse 
            ComboBoxEmpfängerAnrede.SelectedIndex = DataGridView1.Rows(8).Cells(1).Value
            TextBoxEmpfängerName.Text = Convert.ToString(DataGridView1.Rows(9).Cells(1).Value)
            TextBoxEmpfängerStrasse.Text = Convert.ToString(DataGridView1.Rows(10).Cells(1).Value)
            TextBoxEmpfängerOrt.Text = Convert.ToString(DataGridView1.Rows(11).Cells(1).Value)
            TextBoxEmpfängerTelefon.Text = Convert.ToString(DataGridView1.Rows(12).Cells(1).Value)
            ' Grunddaten
            NumGrunddatenBaujahr.Value = Convert.ToDecimal(DataGridView1.Rows(17).Cells(1).Value)
            NumGrunddatenGeschosse.Value = Convert.ToDecimal(DataGridView1.Rows(18).Cells(1).Value)
            NumGrunddatenWohneinheit.Value = Convert.ToDecimal(DataGridView1.Rows(19).Cells(1).Value)
            NumGrunddatenWohnfläche.Value = Convert.ToDecimal(DataGridView1.Rows(20).Cells(1).Value)
            NumGrunddatenRaumhöhe.Value = Convert.ToDecimal(DataGridView1.Rows(21).Cells(1).Value)
            ' Gebäudehülle
            TrackBarGebäudeLuftdichtheit.Value = DataGridView1.Rows(29).Cells(1).Value
            ' Bauart
            TrackBarGebäudeTyp.Value = DataGridView1.Rows(22).Cells(1).Value
            ' The roof and cellar track bars must be set before the insulation section, because
            ' the later branches test the bars' values rather than the grid text.
            TrackBarGebäudeGrundriss.Value = DataGridView1.Rows(23).Cells(1).Value
            ' Dacheigenschaften
            TrackBarGebäudeDach.Value = DataGridView1.Rows(24).Cells(1).Value
            ' Teilbeheizung
            If DataGridView1.Rows(24).Cells(1).Value = 2 Then
                NumericUpDownDachTeilbeheizung.Value = Convert.ToDecimal(DataGridView1.Rows(25).Cells(1).Value)
            End If
            ' Checked receives a string that is converted to Boolean, so the cell must hold text
            ' such as "True" or "False"; other text throws.
            CheckBoxGebäudeGauben.Checked = Convert.ToString(DataGridView1.Rows(26).Cells(1).Value)
            ' Keller
            TrackBarGebäudeKeller.Value = DataGridView1.Rows(27).Cells(1).Value
            ' Teilbeheizung
            If DataGridView1.Rows(27).Cells(1).Value = 2 Then
                NumericUpDownKellerTeilbeheizung.Value = Convert.ToDecimal(DataGridView1.Rows(28).Cells(1).Value)
            End If
            ' Wärmedämmung
            ' Decke
            If TrackBarGebäudeDach.Value = 0 Then
                ComboBoxFDKonstruktion.SelectedIndex = DataGridView1.Rows(33).Cells(1).Value
                NumericUpDownFDNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(34).Cells(1).Value)
                NumericUpDownFDNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(35).Cells(1).Value)
            End If
            If TrackBarGebäudeDach.Value = 2 Or TrackBarGebäudeDach.Value = 3 Then
                ' Sparren
                ComboBoxSDKonstruktion.SelectedIndex = DataGridView1.Rows(39).Cells(1).Value
                NumericUpDownSDNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(40).Cells(1).Value)
                NumericUpDownSDNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(41).Cells(1).Value)
            End If
            'Oberste Geschossdecke
            If TrackBarGebäudeDach.Value = 1 Or TrackBarGebäudeDach.Value = 2 Then
                ComboBoxOGDKonstruktion.SelectedIndex = DataGridView1.Rows(45).Cells(1).Value
                NumericUpDownOGDNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(46).Cells(1).Value)
                NumericUpDownOGDNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(47).Cells(1).Value)
            End If
            ' Außenwand
            ComboBoxAWKonstruktion.SelectedIndex = DataGridView1.Rows(51).Cells(1).Value
            NumericUpDownAWNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(52).Cells(1).Value)
            NumericUpDownAWNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(53).Cells(1).Value)
            ' Kellerdecke
            If TrackBarGebäudeKeller.Value = 1 Or TrackBarGebäudeKeller.Value = 2 Then
                ComboBoxKDKonstruktion.SelectedIndex = DataGridView1.Rows(57).Cells(1).Value
                NumericUpDownKDNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(58).Cells(1).Value)
                NumericUpDownKDNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(59).Cells(1).Value)
            End If
            ' Kellerwand
            If TrackBarGebäudeKeller.Value = 2 Or TrackBarGebäudeKeller.Value = 3 Then
                ComboBoxKWKonstruktion.SelectedIndex = DataGridView1.Rows(63).Cells(1).Value
                NumericUpDownKWNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(64).Cells(1).Value)
                NumericUpDownKWNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(65).Cells(1).Value)
            End If
            ' Bodenplatte
            If TrackBarGebäudeKeller.Value = 0 Or TrackBarGebäudeKeller.Value = 2 Or TrackBarGebäudeKeller.Value = 3 Then
                ComboBoxBPKonstruktion.SelectedIndex = DataGridView1.Rows(69).Cells(1).Value
                NumericUpDownBPNachtragDicke.Value = Convert.ToDecimal(DataGridView1.Rows(70).Cells(1).Value)
                NumericUpDownBPNachtragAnteil.Value = Convert.ToDecimal(DataGridView1.Rows(71).Cells(1).Value)
            End If
            ComboBoxFEKonstruktion.SelectedIndex = DataGridView1.Rows(75).Cells(1).Value
            '  Werte nur übertragen, wenn Zentralheizungsanlage vorliegt
            If DataGridView1.Rows(88).Cells(1).Value > 0 Then
                NumHzgVerteilungJahr.Value = Convert.ToDecimal(DataGridView1.Rows(88).Cells(1).Value)
            End If
            ' The heating rows are read out of file order: row 88 is read before rows 81–91.
            ComboBoxHzgErzeugerArt.SelectedIndex = DataGridView1.Rows(81).Cells(1).Value
            ComboBoxHzgErzeugerTyp.SelectedIndex = DataGridView1.Rows(82).Cells(1).Value
            NumHzgErzeugerJahr.Value = Convert.ToDecimal(DataGridView1.Rows(83).Cells(1).Value)
            ComboBoxHzgErzeugerBrennstoff.SelectedIndex = DataGridView1.Rows(84).Cells(1).Value
            CheckBoxHzgHeizkreis.Checked = Convert.ToString(DataGridView1.Rows(85).Cells(1).Value)
            CheckBoxHzgZusatzheizung.Checked = Convert.ToString(DataGridView1.Rows(86).Cells(1).Value)
            CheckBoxHzgVerteilungNachtragGedämmt.Checked = Convert.ToString(DataGridView1.Rows(89).Cells(1).Value)
            ComboBoxHzgÜbergabeTyp.SelectedIndex = DataGridView1.Rows(90).Cells(1).Value
            ComboBoxHzgSpeicherungTyp.SelectedIndex = DataGridView1.Rows(91).Cells(1).Value
            '  Werte nur übertragen, wenn WW-Speicher-Anlage vorliegt
            If DataGridView1.Rows(92).Cells(1).Value > 0 Then
                NumHzgSpeicherungJahr.Value = Convert.ToDecimal(DataGridView1.Rows(92).Cells(1).Value)
            End If
            ' Row 101 has no zero check, so its value goes straight to the control and must lie
            ' within its range.
            NumWWVerteilungJahr.Value = Convert.ToDecimal(DataGridView1.Rows(101).Cells(1).Value)
            ComboBoxWWErzeugerArt.SelectedIndex = DataGridView1.Rows(95).Cells(1).Value
            ComboBoxWWErzeugerTyp.SelectedIndex = DataGridView1.Rows(96).Cells(1).Value
            NumWWErzeugerJahr.Value = Convert.ToDecimal(DataGridView1.Rows(97).Cells(1).Value)
            ComboBoxWWErzeugerBrennstoff.SelectedIndex = DataGridView1.Rows(98).Cells(1).Value
            CheckBoxWWErzeugerSolaranlage.Checked = Convert.ToString(DataGridView1.Rows(99).Cells(1).Value)
            ComboBoxWWVerteilungTyp.SelectedIndex = DataGridView1.Rows(100).Cells(1).Value
            CheckBoxWWVerteilungNachtragGedämmt.Checked = Convert.ToString(DataGridView1.Rows(102).Cells(1).Value)
            CheckBoxWWSpeicherAufstellort.Checked = Convert.ToString(DataGridView1.Rows(104).Cells(1).Value)
            ' Ist-Zustände laden und Energiebilanz starten
            ButtonmAnlageIstLaden_Click(Nothing, Nothing)
            ' The grid is emptied only on success. After an error the imported table stays
            ' visible.
            DataGridView1.Columns.Clear()
            MessageBox.Show("Der Datensatz für den Ist-Zustand wurden erfolgreich importiert!" & vbLf + vbLf + "nächste Schritte zur Bearbeitung:" + vbLf + "- ggf. Verbrauchdaten einpflegen, wenn Daten in Mail vorliegen" + vbLf + "- aktuelle Energiepreise einpflegen" + vbLf + "- Energiesparmaßnahmen simulieren ...", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' The same message is shown for every exception type, so the actual cause is not
            ' displayed.
            MessageBox.Show("Fehler 303 - Datenfehler in Importdatei" & vbCrLf & vbCrLf & "Der Import wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#Region "Import-Menufuntionen"
    Private Sub MenuItemImporttool_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemImporttool_Info.Click
        ' Show opens the info box non-modally, so the main form stays usable.
        AboutBoxImport.Show()
    End Sub
#End Region

#Region "Ausgabefenster-Menufunktionen"
    ' Daten für das Heiz ANlagenMenu berechnen und anzeigen
    Private Sub ButtonKennwerteHeizung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKennwerteHeizung.Click
        ' Anlagenkennwerte berechnen
        Berechnung_starten()
        ' Anlagenkennwerte anzeigen
        modul_Heizung_2009.Anlagenkennwerte_anzeigen()
    End Sub
    ' Daten für das Wasser AnlagenMenu berechnen und anzeigen
    Private Sub ButtonKennwerteWasser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKennwerteWasser.Click
        ' Anlagenkennwerte berechnen
        Berechnung_starten()
        ' Anlagenkennwerte anzeigen
        modul_Wasser_2009.Anlagenkennwerte_anzeigen()
    End Sub
    ' Daten für das Heiz/Wasser BrennstoffMenu berechnen und anzeigen
    Private Sub ButtonKennwerteBrennstoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKennwerteBrennstoff.Click
        ' Anlagenkennwerte berechnen
        Berechnung_starten()
        ' Brennstoffkennwerte anzeigen
        modul_Brennstoff_2009.Brennstoffkennwerte_anzeigen()
    End Sub
    ' Daten für das Heiz Anlagenbewertung berechnen und anzeigen
    Private Sub ButtonAnlagenbewertung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnlagenbewertung.Click
        ' Anlagenkennwerte berechnen
        Berechnung_starten()
        ' One calculation run serves all three displays: heating, hot water and the overall
        ' assessment.
        modul_Anlagenbewertung.Anlagenbewertung_Hzg_anzeigen()
        modul_Anlagenbewertung.Anlagenbewertung_WW_anzeigen()
        modul_Anlagenbewertung.Anlagenbewertung_Gesamt_anzeigen()
    End Sub
    ' Energiebilanz berechnen und anzeigen
    Private Sub ButtonEnergiebilanz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnergiebilanz.Click
        ' Anlagenkennwerte berechnen
        Berechnung_starten()
        ' Energiebilanz anzeigen
        modul_Bilanz.Energiebilanz_Gesamt_anzeigen()
    End Sub
#End Region

End Class
