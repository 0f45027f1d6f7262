' Handles Mainform's help, activation and print menus and buttons, works out modernisation flags
' by comparing existing inputs against modified ones, and starts the CSV project import. The help
' handlers open PDFs under the startup folder only after a viewer check. The print buttons pick a
' report type on Mainform, or set Drucken_Wirtschaft, before showing PrintFormEdit. Several
' features compare Aktivierungscode with the stored setting and show a notice when they differ.
' Modernisierungsstatus fills the modstatus_* fields from the controls and rolls the detail flags
' up to modstatus_geb, while the import path first settles unsaved changes, resets to start
' settings and then loads a chosen CSV through DataGridView1 into the controls.
Imports System.IO

Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Öffnet das Programm mit dem zugehörigen Executeable
    ''' </summary>
    Private Sub MenuItemHandbuch_Click(sender As Object, e As EventArgs) Handles MenuItemHandbuch.Click
        ' The relative path begins with a backslash because it is appended directly to
        ' Application.StartupPath; a startup folder C:\Prog gives
        ' C:\Prog\Handbuch\Nutzerhandbuch.pdf.
        Dim Handbuch_url As String = "\Handbuch\Nutzerhandbuch.pdf"
        ' Existence is checked first so the user gets error 300 with the full expected path rather
        ' than a shell error; the sibling handlers use 301 and 302 for their documents.
        If File.Exists(Application.StartupPath + Handbuch_url) = True Then

            Dim PathOfExeFile As String
            ' Only whether GetExecApp returns a non-empty string is used, as the sign that a
            ' program is available for .pdf files; the returned path itself is not passed on.
            PathOfExeFile = GetExecApp("temp.pdf")

            If PathOfExeFile.Length > 0 Then
                ' Process.Start on a document path lets the Windows shell open it with its
                ' associated program, so no executable is named here.
                Process.Start(Application.StartupPath + Handbuch_url)
            Else
                MessageBox.Show("Das Dokument kann nicht angezeigt werden!" & vbLf & vbLf & "Es ist kein Programm zur Anzeige von PDF-Dateien vorhanden!" & vbLf & "Installieren Sie z.B. den Acrobat Reader.", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MsgBox("Fehler 300 - Datei existiert nicht am Installationsort!" + vbCrLf + vbCrLf + Application.StartupPath + Handbuch_url)
        End If

    End Sub

    ''' <summary>
    ''' Öffnet das Programm mit dem zugehörigen Executeable
    ''' </summary>
    Private Sub MenuItemErfassungsbogen_Click(sender As Object, e As EventArgs) Handles MenuItemErfassungsbogen.Click
        ' Same sequence as the handbook handler (existence check, viewer check, shell open); only
        ' the file name and error number 301 differ.
        Dim Handbuch_url As String = "\Handbuch\Erfassungsbogen.pdf"
        If File.Exists(Application.StartupPath + Handbuch_url) = True Then

            Dim PathOfExeFile As String
            PathOfExeFile = GetExecApp("temp.pdf")

            If PathOfExeFile.Length > 0 Then
                Process.Start(Application.StartupPath + Handbuch_url)
            Else
                MessageBox.Show("Das Dokument kann nicht angezeigt werden!" & vbLf & vbLf & "Es ist kein Programm zur Anzeige von PDF-Dateien vorhanden!" & vbLf & "Installieren Sie z.B. den Acrobat Reader.", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MsgBox("Fehler 301 - Datei existiert nicht am Installationsort!" + vbCrLf + vbCrLf + Application.StartupPath + Handbuch_url)
        End If

    End Sub

    ''' <summary>
    ''' Öffnet das Programm mit dem zugehörigen Executeable
    ''' </summary>
    Private Sub MenuItemWasIstNeu_Click(sender As Object, e As EventArgs) Handles MenuItemWasIstNeu.Click
        ' Same sequence again, for the release notes document, with error number 302.
        Dim Handbuch_url As String = "\Handbuch\Was_ist_neu.pdf"
        If File.Exists(Application.StartupPath + Handbuch_url) = True Then

            Dim PathOfExeFile As String
            PathOfExeFile = GetExecApp("temp.pdf")

            If PathOfExeFile.Length > 0 Then
                Process.Start(Application.StartupPath + Handbuch_url)
            Else
                MessageBox.Show("Das Dokument kann nicht angezeigt werden!" & vbLf & vbLf & "Es ist kein Programm zur Anzeige von PDF-Dateien vorhanden!" & vbLf & "Installieren Sie z.B. den Acrobat Reader.", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MsgBox("Fehler 302 - Datei existiert nicht am Installationsort!" + vbCrLf + vbCrLf + Application.StartupPath + Handbuch_url)
        End If

    End Sub

    ''' <summary>
    ''' Öffnet das Aktivierungsformular 
    ''' </summary>
    Private Sub MenuItemAktivierung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAktivierung.Click
        ' The Not around <> reduces to equality, so this branch runs when Aktivierungscode matches
        ' the stored setting. With a match AktivierungscodeForm opens, otherwise AktivierungForm.
        ' The same test guards the preview button and the consumption comparison below.
        If Not Aktivierungscode.ToString() <> My.Settings.Aktivierungscode Then
            AktivierungscodeForm.Show()
        Else
            AktivierungForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Öffnet die Internet-Seite des Herstellers
    ''' </summary>
    Private Sub MenuItemZurHomepage_Click(sender As Object, e As EventArgs) Handles MenuItemZurHomepage.Click
        ' Passing a web address to Process.Start hands it to the shell's default handler for that
        ' protocol.
        Process.Start("http://www.hersteller-homepage.example")
    End Sub

    ''' <summary>
    ''' Öffnet das Über-Feld des Programms
    ''' </summary>
    Private Sub MenuItemÜberEnergieprofil_Click(sender As Object, e As EventArgs) Handles MenuItemÜberEnergieprofil.Click
        AboutBox.Show()
    End Sub

    ''' <summary>
    ''' The preview button's caption follows the selected option: Öffnen for an own template,
    ''' Erstellen for a new one, Vorschau otherwise. Each handler sets Vorschau when its own radio
    ''' button is cleared.
    ''' </summary>
    Private Sub RadioButtonEigenerBericht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEigenerBericht.CheckedChanged
        If RadioButtonEigenerBericht.Checked = True Then
            ButtonDruckvorschau.Text = "Öffnen"
        Else
            ButtonDruckvorschau.Text = "Vorschau"
        End If
    End Sub

    Private Sub RadioButtonBerichtErstellen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBerichtErstellen.CheckedChanged
        If RadioButtonBerichtErstellen.Checked = True Then
            ButtonDruckvorschau.Text = "Erstellen"
        Else
            ButtonDruckvorschau.Text = "Vorschau"
        End If
    End Sub

    ''' <summary>
    ''' Öffnet die Druckvorschau und lässt den Benutzer eigene Vorlagen auswählen 
    ''' </summary>
    Private Sub ButtonDruckvorschau_click(sender As Object, e As EventArgs) Handles ButtonDruckvorschau.Click
        ' With a matching activation code, an own template goes through the file dialog, and both
        ' other choices show PrintFormEdit directly. Without a match only the plain preview
        ' (neither radio button checked) opens, and the two template options show a notice
        ' instead.
        If Not Aktivierungscode.ToString() <> My.Settings.Aktivierungscode Then
            If RadioButtonEigenerBericht.Checked = True Then
                Dialog_Vorlage_öffnen()
            ElseIf RadioButtonBerichtErstellen.Checked = True Then
                PrintFormEdit.Show()
            Else
                PrintFormEdit.Show()
            End If
        Else
            If RadioButtonEigenerBericht.Checked = True Then
                MessageBox.Show("Das Öffnen eigener Vorlagen ist nur mit der Vollversion möglich!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf RadioButtonBerichtErstellen.Checked = True Then
                MessageBox.Show("Das Erstellen eigener Vorlagen ist nur mit der Vollversion möglich!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                PrintFormEdit.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Öffnet den Dateiöffnen-Dialog zum Importieren von RTF-Dateien
    ''' </summary>
    Private Sub Dialog_Vorlage_öffnen()
        Dim open_dialog As OpenFileDialog = New OpenFileDialog
        open_dialog.Title = "Öffnen"
        ' RestoreDirectory makes the dialog restore the process's current directory after closing,
        ' so the folder browsed to does not change later relative paths.
        open_dialog.RestoreDirectory = True
        open_dialog.Filter = "Richtext (*.rtf)|*.rtf"
        open_dialog.FilterIndex = 1

        If open_dialog.ShowDialog() = DialogResult.OK Then

            ' Pfad holds only the extension, with its leading dot. The user can type a name of
            ' another type past the *.rtf filter, so the extension is checked again.
            Dim Pfad As String = Path.GetExtension(open_dialog.FileName)
            ' OrdinalIgnoreCase accepts .RTF or .Rtf as well as .rtf.
            If Pfad.Equals(".rtf", StringComparison.OrdinalIgnoreCase) Then
                ' myfile is assigned before Show so the template path is already on PrintFormEdit
                ' when it appears.
                PrintFormEdit.myfile = open_dialog.FileName
                PrintFormEdit.Show()
            Else
                MessageBox.Show("Das gewählte Dateiformat (" & Pfad & ") steht nicht zur Verfügung!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Drucken: Bauteile
    ''' </summary>
    Private Sub ButtonBauteilDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBauteilDrucken.Click
        ' Checking this radio button clears the others in its container, so exactly one report
        ' type is selected on Mainform when PrintFormEdit is shown; the next three buttons work
        ' the same way.
        RadioButtonHPVerfahren.Checked = True
        PrintFormEdit.Show()
    End Sub
    ''' <summary>
    ''' Drucken: Anlage
    ''' </summary>
    Private Sub ButtonAnlageDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnlageDrucken.Click
        RadioButtonAnlagenbewertung.Checked = True
        PrintFormEdit.Show()
    End Sub
    ''' <summary>
    ''' Drucken: Auflistung Bauteile
    ''' </summary>
    Private Sub ButtonDruckenmErgebnis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDruckenmErgebnis.Click
        RadioButtonHPVerfahrenmod.Checked = True
        PrintFormEdit.Show()
    End Sub
    ''' <summary>
    ''' Drucken: Auflistung Anlage
    ''' </summary>
    Private Sub ButtonAnlagemDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnlagemDrucken.Click
        RadioButtonAnlagenbewertungmod.Checked = True
        PrintFormEdit.Show()
    End Sub

    Private Sub ButtonErgebnisTabelleWirtschaft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDruckWirtschaft.Click
        ' Show returns without waiting for the form to close, so Drucken_Wirtschaft is 1 only
        ' while Show runs and is 0 again afterwards. Anything that reads the flag must do so
        ' during that call.
        Drucken_Wirtschaft = 1
        PrintFormEdit.Show()
        Drucken_Wirtschaft = 0
    End Sub

    Private Sub ButtonErgebnisWirtschaft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDruckTabelleWirtschaft.Click
        ' ButtonDruckTabelleWirtschaft uses value 2 and ButtonDruckWirtschaft uses 1, whatever the
        ' handler names suggest. Resetting to 0 keeps other buttons' PrintFormEdit.Show calls from
        ' seeing a leftover value.
        Drucken_Wirtschaft = 2
        PrintFormEdit.Show()
        Drucken_Wirtschaft = 0
    End Sub

    ''' <summary>
    ''' Öffnet das Programm mit dem zugehörigen Executeable
    ''' </summary>
    Private Sub ButtonEigeneBerichte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEigeneBerichte.Click

        ' Same open sequence as the menu handlers, but its missing-file message carries no error
        ' number.
        Dim Handbuch_url As String = "\Handbuch\Eigene_Berichte.pdf"
        If IO.File.Exists(Application.StartupPath + Handbuch_url) = True Then

            Dim PathOfExeFile As String
            PathOfExeFile = GetExecApp("temp.pdf")

            If PathOfExeFile.Length > 0 Then
                Process.Start(Application.StartupPath + Handbuch_url)
            Else
                MessageBox.Show("Das Dokument kann nicht angezeigt werden!" & vbLf & vbLf & "Es ist kein Programm zur Anzeige von PDF-Dateien vorhanden!" & vbLf & "Installieren Sie z.B. den Acrobat Reader.", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MsgBox("Datei existiert nicht am Installationsort!" + vbCrLf + vbCrLf + Application.StartupPath + Handbuch_url)
        End If

    End Sub
    ''' <summary>
    ''' Aufruf Tabelle Verbrauch-Einstellungen
    ''' </summary>
    Private Sub ButtonVerbrauch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVerbrauch.Click
        ' Berechnung_starten runs before VerbrauchForm is shown, so the form opens after a
        ' calculation of the current inputs.
        Berechnung_starten()
        Call VerbrauchForm.Show()
    End Sub
    ''' <summary>
    ''' Verbrauchsfaktor bestimmen; Abfrage in der Anzeige
    ''' </summary>
    Private Sub CheckBoxVerbrauchsAbgleich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVerbrauchsAbgleich.CheckedChanged
        ' With a matching activation code the box toggles freely. Unchecked uses the calculated
        ' demand with factor 1. Checked switches Verbrauchsstatus to the consumption-based text
        ' and keeps whatever factor VerbrauchForm already holds. In both cases the calculation
        ' runs before the factor is assigned.
        If Not Aktivierungscode.ToString() <> My.Settings.Aktivierungscode Then
            If CheckBoxVerbrauchsAbgleich.Checked = False Then
                Verbrauchsstatus = "mit berechneten Energiebedarf"
                Berechnung_starten()
                VerbrauchForm.Verbrauchsabgleich_Faktor = 1

            Else
                Verbrauchsstatus = "aus Verbrauchsangaben"
                Call Berechnung_starten()
                VerbrauchForm.Verbrauchsabgleich_Faktor = VerbrauchForm.Verbrauchsabgleich_Faktor
            End If
        Else
            ' Without a matching code only the unchecked state is allowed; a checked box is
            ' reverted below.
            If (CheckBoxVerbrauchsAbgleich.CheckState = CheckState.Unchecked) Then
                Verbrauchsstatus = "mit berechneten Energiebedarf"
                Call Berechnung_starten()
                VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            Else
                ' Setting CheckState to Unchecked changes Checked and so re-enters this handler.
                ' Its unchecked branch recalculates with factor 1 before the message appears, and
                ' the steps after the message repeat that same result.
                CheckBoxVerbrauchsAbgleich.CheckState = CheckState.Unchecked
                MessageBox.Show("Ein Verbrauchsabgleich ist nur mit der Vollversion möglich!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Verbrauchsstatus = "mit berechneten Energiebedarf"
                Call Berechnung_starten()
                VerbrauchForm.Verbrauchsabgleich_Faktor = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the modstatus_* fields to 0 (unchanged or absent) or 1 (modernised or changed) and
    ''' rolls them up. Envelope parts feed modstatus_gebäudehülle, heating parts feed modstatus_hzg
    ''' and hot-water parts feed modstatus_ww. Those two form modstatus_anlage, and envelope plus
    ''' plant form modstatus_geb. Envelope parts count when their modernisation input is non-zero;
    ''' plant parts count when text built from existing inputs differs from text built from modified
    ''' inputs.
    ''' </summary>
    Private Sub Modernisierungsstatus()

        '' 1. Auswertung Bauteile: wird wie folgt ausgewertet:
        '-Beide Werte leer: kein Bestandswert, dann wird Bauteil als "neu" erkannt und für die Neuberechnung ausgeschlossen!
        '-Wird von "keine Angabe" auf einen Wert geändert und umgekehrt: waren vorher gleich ==> Änderung!

        If Me.TrackBarGebäudeDach.Value = 0 Then
            ' TrackBarGebäudeDach picks which roof parts exist. At 0 only NumericUpDownmfd decides
            ' modstatus_da, at 1 only NumericUpDownmod decides modstatus_od, at 2 msd and mod
            ' decide both, and at 3 only msd decides. The absent part is forced to 0. Example: at
            ' 2 with msd 0 and mod 12, da is 0 and od is 1. A value outside 0 to 3 leaves both
            ' fields from the previous call.
            If Me.NumericUpDownmfd.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_da = 1
            Else
                Me.modstatus_da = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            Me.modstatus_od = 0
        ElseIf Me.TrackBarGebäudeDach.Value = 1 Then
            If Me.NumericUpDownmod.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_od = 1
            Else
                Me.modstatus_od = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            Me.modstatus_da = 0
        ElseIf Me.TrackBarGebäudeDach.Value = 2 Then
            If Me.NumericUpDownmsd.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_da = 1
            Else
                Me.modstatus_da = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            If Me.NumericUpDownmod.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_od = 1
            Else
                Me.modstatus_od = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If


        ElseIf Me.TrackBarGebäudeDach.Value = 3 Then
            If Me.NumericUpDownmsd.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_da = 1
            Else
                Me.modstatus_da = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            Me.modstatus_od = 0

        End If

        ' The outer wall is evaluated regardless of either track bar; any non-zero modernisation
        ' value marks it.
        If Me.NumericUpDownmaw.Value <> 0 Then 'dann ist es modernisiert
            Me.modstatus_aw = 1
        Else
            Me.modstatus_aw = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
        End If

        ' Index 0 of ComboBoxmfe counts as no window modernisation; any other entry sets the flag.
        If Me.ComboBoxmfe.SelectedIndex = 0 Then
            Me.modstatus_fe = 0
        Else
            Me.modstatus_fe = 1
        End If

        'Gebäudehülle

        If TrackBarGebäudeKeller.Value = 0 Then
            ' TrackBarGebäudeKeller decides which lower boundaries apply. At 0 only
            ' NumericUpDownmbp counts, at 1 only mkd, at 2 all of mkd, mkw and mbp, and at 3 mkw
            ' and mbp. Parts not present are set to 0, and values outside 0 to 3 leave the three
            ' fields unchanged.
            If Me.NumericUpDownmbp.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_bp = 1
            Else
                Me.modstatus_bp = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            Me.modstatus_kd = 0
            Me.modstatus_kw = 0
        ElseIf TrackBarGebäudeKeller.Value = 1 Then
            If Me.NumericUpDownmkd.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_kd = 1
            Else
                Me.modstatus_kd = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            Me.modstatus_kw = 0
            Me.modstatus_bp = 0
        ElseIf TrackBarGebäudeKeller.Value = 2 Then
            If Me.NumericUpDownmkd.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_kd = 1
            Else
                Me.modstatus_kd = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If

            If Me.NumericUpDownmkw.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_kw = 1
            Else
                Me.modstatus_kw = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If

            If Me.NumericUpDownmbp.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_bp = 1
            Else
                Me.modstatus_bp = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If

        ElseIf TrackBarGebäudeKeller.Value = 3 Then
            If Me.NumericUpDownmkw.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_kw = 1
            Else
                Me.modstatus_kw = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            If Me.NumericUpDownmbp.Value <> 0 Then 'dann ist es modernisiert
                Me.modstatus_bp = 1
            Else
                Me.modstatus_bp = 0  ' ist nicht vorhanden und auch nicht modernisiert um 0
            End If
            Me.modstatus_kd = 0
        End If


        ' modstatus_dicht is 0 only while RadioButtonmdicht1 is selected; any other airtightness
        ' choice counts as a change.
        If RadioButtonmdicht1.Checked = True Then
            Me.modstatus_dicht = 0
        Else
            modstatus_dicht = 1
        End If

        ' Eight 0/1 flags add up to between 0 and 8, and the following test squeezes that to 0 or
        ' 1. Example: roof 1 plus windows 1 gives 2, which becomes 1.
        Me.modstatus_gebäudehülle = Me.modstatus_da + Me.modstatus_od + Me.modstatus_aw + _
                                    Me.modstatus_fe + Me.modstatus_kd + Me.modstatus_kw + _
                                    Me.modstatus_bp + Me.modstatus_dicht


        If Me.modstatus_gebäudehülle = 0 Then
            Me.modstatus_gebäudehülle = 0
        Else
            Me.modstatus_gebäudehülle = 1
        End If

        '' Anlagentechnik
        ''
        ''Auswertungskriterien: Bestandswerte
        Dim string_ori_hzg_erz As String = Me.ComboBoxHzgErzeugerArt.SelectedItem & "#" _
                    & Me.ComboBoxHzgErzeugerTyp.SelectedItem & "#" _
                    & Me.NumHzgErzeugerJahr.Value & "#" _
                    & Me.ComboBoxHzgErzeugerBrennstoff.SelectedItem
        ' Heating generator kind, type, year and fuel are joined with # on both sides. The
        ' generator counts as changed when these texts, plus the optional circuit and
        ' supplementary-heating flags, differ in any character.
        Dim string_ori_hzg_ver, string_ori_hzg_mischer As String

        'modifizierte Werte
        Dim string_mod_hzg_erz As String = Me.ComboBoxmHzgErzeugerArt.SelectedItem & "#" _
                    & Me.ComboBoxmHzgErzeugerTyp.SelectedItem & "#" _
                    & Me.NumModHzgErzeugerJahr.Value & "#" _
                    & Me.ComboBoxmHzgErzeugerBrennstoff.SelectedItem
        Dim string_mod_hzg_ver, string_mod_hzg_mischer As String

        ' Prüfen, ob die Angaben des Vorhaltens eventuell inaktiv geschaltet wurden
        If Me.abfrage_hzg_Heizkreis = 1 And Me.abfrage_hzg_mHeizkreis = 1 Then
            ' Assigning a Boolean to a String gives True or False, so a toggled check box changes
            ' the compared text. If either query flag is not 1, both sides get an empty string and
            ' the item drops out of the comparison.
            string_ori_hzg_ver = Me.CheckBoxHzgHeizkreis.Checked
            string_mod_hzg_ver = Me.CheckBoxmHzgHeizkreis.Checked
        Else
            string_ori_hzg_ver = ""
            string_mod_hzg_ver = ""
        End If

        If Me.abfrage_hzg_Zusatzheizung = 1 And Me.abfrage_hzg_mZusatzheizung = 1 Then
            string_ori_hzg_mischer = Me.CheckBoxHzgZusatzheizung.Checked
            string_mod_hzg_mischer = Me.CheckBoxmHzgZusatzheizung.Checked
        Else
            string_ori_hzg_mischer = ""
            string_mod_hzg_mischer = ""
        End If

        ' Prüfen, ob sich ein Änderung ergeben hat!

        If string_ori_hzg_erz + string_ori_hzg_ver + string_ori_hzg_mischer = string_mod_hzg_erz + string_mod_hzg_ver + string_mod_hzg_mischer Then
            Me.modstatus_hzg_erz = 0 ' kein Unterschied
        Else
            Me.modstatus_hzg_erz = 1 'Unterschied
        End If

        'Auswertungskriterien: Bestandswerte
        'Verteilung
        Dim string_ori_hzg_ver_ab As String = Me.TextBoxHzgVerteilungTyp.Text
        ' Distribution compares the type text together with the insulation flag and the pipe year.
        ' Each of those two is included only when both matching abfrage_* flags are 1.
        Dim string_ori_hzg_ver_dämmug As String
        Dim string_ori_hzg_ver_jahr As String
        'modifizierte Werte
        Dim string_mod_hzg_ver_ab As String = Me.TextBoxmHzgVerteilungTyp.Text
        Dim string_mod_hzg_ver_dämmug As String
        Dim string_mod_hzg_ver_jahr As String

        ' Prüfen, ob die Angaben des Vorhaltens eventuell inaktiv geschaltet wurden
        If Me.abfrage_hzg_Leitungengedämmt = 1 And Me.abfrage_hzg_mLeitungengedämmt = 1 Then
            string_ori_hzg_ver_dämmug = Me.CheckBoxHzgVerteilungNachtragGedämmt.Checked
            string_mod_hzg_ver_dämmug = Me.CheckBoxmHzgVerteilungNachtragGedämmt.Checked
        Else
            string_ori_hzg_ver_dämmug = ""
            string_mod_hzg_ver_dämmug = ""
        End If

        If Me.abfrage_hzg_Leitungenbaujahr = 1 And Me.abfrage_hzg_mLeitungenbaujahr = 1 Then
            ' The numeric years become text here, so 1985 against 1995 makes the joined strings
            ' differ.
            string_ori_hzg_ver_jahr = Me.NumHzgVerteilungJahr.Value
            string_mod_hzg_ver_jahr = Me.NumModHzgVerteilungJahr.Value
        Else
            string_ori_hzg_ver_jahr = ""
            string_mod_hzg_ver_jahr = ""
        End If

        If string_ori_hzg_ver_ab + string_ori_hzg_ver_dämmug + string_ori_hzg_ver_jahr = string_mod_hzg_ver_ab + string_mod_hzg_ver_dämmug + string_mod_hzg_ver_jahr Then
            Me.modstatus_hzg_ver = 0 ' kein Unterschied
        Else
            Me.modstatus_hzg_ver = 1    'Unterschied
        End If

        'Auswertungskriterien: Bestandswerte Übergabe

        Dim string_ori_hzg_über_ab As String = Me.ComboBoxHzgÜbergabeTyp.SelectedItem
        ' Heat transfer is compared by its selected item alone. Two empty selections both become
        ' Nothing, compare equal and count as unchanged.
        Dim string_mod_hzg_über_ab As String = Me.ComboBoxmHzgÜbergabeTyp.SelectedItem

        If string_ori_hzg_über_ab = string_mod_hzg_über_ab Then
            Me.modstatus_hzg_über = 0  ' kein Unterschied, da beide Werte gleich
        Else
            Me.modstatus_hzg_über = 1 '  Unterschied!
        End If
        'Auswertungskriterien: Bestandswerte Speicherung
        Dim string_ori_hzg_spei_ab As String = Me.ComboBoxHzgSpeicherungTyp.SelectedItem
        ' Storage compares the type text plus the storage year, the year only when both query
        ' flags are 1.
        Dim string_ori_hzg_spei_jahr As String
        'modifizierte Werte
        Dim string_mod_hzg_spei_ab As String = Me.ComboBoxmHzgSpeicherungTyp.SelectedItem
        Dim string_mod_hzg_spei_jahr As String
        ' Prüfen, ob die Angaben des Vorhaltens eventuell inaktiv geschaltet wurden
        If Me.abfrage_hzg_Speicherbaujahr = 1 And Me.abfrage_hzg_mSpeicherbaujahr = 1 Then
            string_ori_hzg_spei_jahr = Me.NumHzgSpeicherungJahr.Value
            string_mod_hzg_spei_jahr = Me.NumModHzgSpeicherungJahr.Value
        Else
            string_ori_hzg_spei_jahr = ""
            string_mod_hzg_spei_jahr = ""
        End If


        If string_ori_hzg_spei_ab + string_ori_hzg_spei_jahr = string_mod_hzg_spei_ab + string_mod_hzg_spei_jahr Then
            Me.modstatus_hzg_spei = 0    'kein Unterschied
        Else
            Me.modstatus_hzg_spei = 1
        End If
        ' The four heating part flags add up to between 0 and 4 and are clamped to 0 or 1 below.
        Me.modstatus_hzg = Me.modstatus_hzg_erz + Me.modstatus_hzg_ver + Me.modstatus_hzg_über + Me.modstatus_hzg_spei
        If Me.modstatus_hzg = 0 Then
            Me.modstatus_hzg = 0
        Else
            Me.modstatus_hzg = 1
        End If
        '
        'TWW
        'Auswertungskriterien: Bestandswerte Erzeuger ==> wenn Indexauswahl = 0 ==> dann ist kein Erzeuger ausgewählt.
        ''
        Dim sring_ori_ww_erz, string_mod_ww_erz As String
        ' Index 0 means no hot-water generator is selected. Full details are compared only when
        ' both sides have one; otherwise just the two kind selections are compared, so switching
        ' from none to a generator, or back, shows as a change.
        If Me.ComboBoxWWErzeugerArt.SelectedIndex > 0 And Me.ComboBoxmWWErzeugerArt.SelectedIndex > 0 Then
            sring_ori_ww_erz = Me.ComboBoxWWErzeugerArt.SelectedItem & "#" _
                             & Me.ComboBoxWWErzeugerTyp.SelectedItem & "#" _
                             & Me.NumWWErzeugerJahr.Value & "#" _
                             & Me.ComboBoxWWErzeugerBrennstoff.SelectedItem
            string_mod_ww_erz = Me.ComboBoxmWWErzeugerArt.SelectedItem & "#" _
                              & Me.ComboBoxmWWErzeugerTyp.SelectedItem & "#" _
                              & Me.NumModWWErzeugerJahr.Value & "#" _
                              & Me.ComboBoxmWWErzeugerBrennstoff.SelectedItem

        Else
            sring_ori_ww_erz = Me.ComboBoxWWErzeugerArt.SelectedItem
            string_mod_ww_erz = Me.ComboBoxmWWErzeugerArt.SelectedItem
        End If

        ' A changed heating generator also marks the hot-water generator as changed when no
        ' modified hot-water generator is selected, ahead of the text comparison. This depends on
        ' modstatus_hzg_erz having been set earlier in this same call.
        If Me.modstatus_hzg_erz = 1 And Me.ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            Me.modstatus_ww_erz = 1
        ElseIf sring_ori_ww_erz = string_mod_ww_erz Then
            Me.modstatus_ww_erz = 0    'kein Unterschied
        Else
            Me.modstatus_ww_erz = 1

        End If

        Dim sring_ori_ww_sol, string_mod_ww_sol As String
        ' Solar flags are compared as their True or False text.
        sring_ori_ww_sol = Me.CheckBoxWWErzeugerSolaranlage.Checked
        string_mod_ww_sol = Me.CheckBoxmWWErzeugerSolaranlage.Checked

        If sring_ori_ww_sol = string_mod_ww_sol Then
            Me.modstatus_ww_sol = 0    'kein Unterschied
        Else
            Me.modstatus_ww_sol = 1

        End If

        ' Hot-water distribution joins year and type with #, and adds the insulation flag only
        ' when both query flags are 1.
        Dim sring_ori_ww_ver_ab As String = Me.NumWWVerteilungJahr.Value & "#" _
                                & Me.ComboBoxWWVerteilungTyp.SelectedItem
        Dim sring_ori_ww_ver_dämmung As String
        Dim string_mod_ww_ver_ab As String = Me.NumModWWVerteilungJahr.Value & "#" _
                                 & Me.ComboBoxmWWVerteilungTyp.SelectedItem
        Dim string_mod_ww_ver_dämmung As String

        If Me.abfrage_ww_Leitungengedämmt = 1 And Me.abfrage_ww_mLeitungengedämmt = 1 Then
            sring_ori_ww_ver_dämmung = Me.CheckBoxWWVerteilungNachtragGedämmt.Checked
            string_mod_ww_ver_dämmung = Me.CheckBoxmWWVerteilungNachtragGedämmt.Checked
        Else
            sring_ori_ww_ver_dämmung = ""
            string_mod_ww_ver_dämmung = ""
        End If

        If sring_ori_ww_ver_ab + sring_ori_ww_ver_dämmung = string_mod_ww_ver_ab + string_mod_ww_ver_dämmung Then
            Me.modstatus_ww_ver = 0    'kein Unterschied
        Else
            Me.modstatus_ww_ver = 1

        End If

        'Auswertungskriterien: Bestandswerte Speicherung
        Dim sring_ori_ww_spei_ab As String = Me.TextBoxWWSpeicherungTyp.Text
        ' Hot-water storage compares the type text plus the location flag, the flag only when both
        ' query flags are 1.
        Dim sring_ori_ww_spei_lage As String
        'modifizierte Werte
        Dim string_mod_ww_spei_ab As String = Me.TextBoxmWWSpeicherungTyp.Text
        Dim string_mod_ww_spei_lage As String
        ' Prüfen, ob die Angaben des Vorhaltens eventuell inaktiv geschaltet wurden
        If Me.abfrage_ww_Aufstellort = 1 And Me.abfrage_ww_mAufstellort = 1 Then
            sring_ori_ww_spei_lage = Me.CheckBoxWWSpeicherAufstellort.Checked
            string_mod_ww_spei_lage = Me.CheckBoxmWWSpeicherAufstellort.Checked
        Else
            sring_ori_ww_spei_lage = ""
            string_mod_ww_spei_lage = ""
        End If

        If sring_ori_ww_spei_ab + sring_ori_ww_spei_lage = string_mod_ww_spei_ab + string_mod_ww_spei_lage Then
            Me.modstatus_ww_spei = 0    'kein Unterschied
        Else
            Me.modstatus_ww_spei = 1

        End If

        ' The four hot-water flags are summed and clamped to 0 or 1 in the same way as heating.
        Me.modstatus_ww = Me.modstatus_ww_erz + Me.modstatus_ww_sol + Me.modstatus_ww_ver + Me.modstatus_ww_spei
        If Me.modstatus_ww = 0 Then
            Me.modstatus_ww = 0
        Else
            Me.modstatus_ww = 1
        End If

        ' Plant and then building totals are combined the same way, so modstatus_geb is 1 as soon
        ' as any envelope, heating or hot-water part has changed.
        Me.modstatus_anlage = Me.modstatus_hzg + Me.modstatus_ww

        If Me.modstatus_anlage = 0 Then
            Me.modstatus_anlage = 0
        Else
            Me.modstatus_anlage = 1
        End If


        Me.modstatus_geb = Me.modstatus_gebäudehülle + Me.modstatus_anlage
        If Me.modstatus_geb = 0 Then
            Me.modstatus_geb = 0
        Else
            Me.modstatus_geb = 1
        End If


    End Sub

    ''' <summary>
    ''' Änderung_feststellen is called first because Unterschied is read right after, and nein
    ''' starts the import at once. Every path that continues runs Start_Einstellung_laden,
    ''' show_Berechnungsmodus and Import_Dialog in that order. Cancel on either question ends
    ''' without importing.
    ''' </summary>
    Private Sub MenuItemImporttool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemImporttool_Start.Click
        'Testen, ob eventuelle Änderungen vorgenommen wurden 
        Call Änderung_feststellen()
        If (Unterschied = "nein") Then
            Call Start_Einstellung_laden()
            show_Berechnungsmodus()
            Call Import_Dialog()
        Else
            ' When strFileName differs from this fixed name, Yes saves straight to strFileName as
            ' the target path. When it equals the name, Yes goes through the Save As dialog
            ' instead.
            If strFileName <> "cosinus369" Then
                Dim saveResult6 As DialogResult

                'Die Einsprung-Meldung wird ausgegeben!

                saveResult6 = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor der Importvorgang gestartet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If saveResult6 = DialogResult.Yes Then
                    'alle Angaben sichern
                    Call Projekt_Einstellung_sichern()

                    ' Projekt_Einstellung_sichern runs first so myProjektkonfig holds the current
                    ' inputs before it is binary-serialised. File.Create overwrites any existing
                    ' file at that path.
                    Dim ebene_xyz As String = strFileName
                    Dim fs As Stream = File.Create(ebene_xyz)
                    Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                    formatter.Serialize(fs, myProjektkonfig)
                    ' The stream is closed before the settings are reset, so the written file is
                    ' complete.
                    fs.Close()
                    '
                    Call Start_Einstellung_laden()
                    show_Berechnungsmodus()
                    Call Import_Dialog()
                ElseIf saveResult6 = DialogResult.No Then
                    'vorhandene Daten werden verworfen
                    Call Start_Einstellung_laden()
                    show_Berechnungsmodus()
                    Call Import_Dialog()
                End If
            Else
                Dim saveResult3 As DialogResult

                'Die Einsprung-Meldung wird ausgegeben!

                saveResult3 = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor der Importvorgang gestartet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                ' The import continues only when strExitName reads OK after
                ' Dialog_Datei_speichern_unter; otherwise the current project stays loaded.
                If saveResult3 = DialogResult.Yes Then
                    'alle Angaben sichern
                    Call Dialog_Datei_speichern_unter()
                    '
                    If strExitName = "OK" Then
                        Call Start_Einstellung_laden()
                        show_Berechnungsmodus()
                        Call Import_Dialog()
                    End If
                ElseIf saveResult3 = DialogResult.No Then
                    'vorhandene Daten werden verworfen
                    Call Start_Einstellung_laden()
                    show_Berechnungsmodus()
                    Call Import_Dialog()
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Asks for a CSV file and loads it into DataGridView1 through CSV_to_Datagrid.
    ''' DataGrid_to_Controls moves the data into the controls only when the marker cell matches.
    ''' Start values are captured before the dialog opens.
    ''' </summary>
    Private Sub Import_Dialog()
        Dim _Stream As Stream = Nothing
        Dim open_dialog As OpenFileDialog = New OpenFileDialog
        open_dialog.Title = "CSV-Import-Datei öffnen"
        ' The dialog opens in the user's documents folder.
        open_dialog.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
        open_dialog.Filter = "Richtext (*.csv)|*.csv"
        open_dialog.FilterIndex = 1
        ' Startwerte des neuen Projekts, auch wenn der Import abgebrochen oder abgewiesen wird
        Startwerte_einfangen()

        If (open_dialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim Pfad = System.IO.Path.GetExtension(open_dialog.FileName)

            ' The extension test is case-sensitive, so a file ending in .CSV is turned away with
            ' the format message.
            If Pfad = ".csv" Then
                Try

                    ' After loading, the cell at row 1, column 1 (the second row, second column)
                    ' must read Import_Energieprofil. A file with fewer than two rows or columns
                    ' throws there and ends in the Catch.
                    Call CSV_to_Datagrid(open_dialog.FileName) ' durch den Start dieses Sub wird die
                    ' Importdatei nach DataGridView1 geladen!
                    If DataGridView1.Rows(1).Cells(1).Value = "Import_Energieprofil" Then
                        Call DataGrid_to_Controls()
                    Else
                        MessageBox.Show("Fehler 301 - Dies ist keine gültige Importdatei (" & open_dialog.FileName & ")" & vbCrLf & vbCrLf & "Der Import wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch Ex As Exception
                    ' Any exception from loading or transferring shows error 302, and Mainform is
                    ' then closed.
                    MessageBox.Show("Fehler 302 - Inkompatible Datei (" & open_dialog.FileName & ") ! Fehlermeldung: " & Ex.Message & vbCrLf & vbCrLf & "Das Textprogramm wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End Try
            Else
                ' Pfad again holds only the extension, so the message shows the rejected suffix.
                MessageBox.Show("Das gewählte Dateiformat (" & Pfad & ") steht nicht zur Verfügung!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

End Class
