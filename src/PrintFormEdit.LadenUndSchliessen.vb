' Loads a report template into the text editor when the form opens, fills in its placeholders, and
' asks whether to save changes when the form closes. On load the main form is disabled. A template
' path is then picked from the main form's Drucken_Wirtschaft value or from its checked report
' radio button. In report-creation mode the editor opens empty and editable. Otherwise the
' template is loaded, Platzhalter_ersetzen_2 replaces its placeholders, and editing is allowed
' only when the activation code matches the stored setting. The onlyview and Contentunterschied
' fields set during loading decide whether the closing handler offers to save, and the main form
' is enabled again only when the close is not cancelled.
Partial Public Class PrintFormEdit
    Inherits System.Windows.Forms.Form

    Private WithEvents AusschneidenToolStripButton As System.Windows.Forms.ToolStripButton

    Private Sub PrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The main form stays disabled for as long as this editor is open, and the closing handler
        ' is what enables it again.
        Mainform.Enabled = False

        ' Drucken_Wirtschaft is tested before any radio button, so a value of 1 or 2 selects a
        ' profitability template whichever report button is checked. In the rest of the chain the
        ' first checked button wins.
        If Mainform.Drucken_Wirtschaft = 1 Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Wirtschaftlichkeit.rtf"
        ElseIf Mainform.Drucken_Wirtschaft = 2 Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Tabelle_Wirtschaftlichkeit.rtf"
        ElseIf Mainform.RadioButtonGebäudeCheck.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Energiechecks\Template_Gebäudecheck.rtf"
        ElseIf Mainform.RadioButtonEnergieCheck.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Energiechecks\Template_Energiecheck.rtf"
        ElseIf Mainform.RadioButtonHPVerfahren.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Heizperiodenverfahren.rtf"
        ElseIf Mainform.RadioButtonHPVerfahrenmod.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Heizperiodenverfahren_mod.rtf"
        ElseIf Mainform.RadioButtonAnlagenbewertung.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Anlagenbewertung.rtf"
        ElseIf Mainform.RadioButtonAnlagenbewertungmod.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Anlagenbewertung_mod.rtf"
        ElseIf Mainform.RadioButtonEnergiebilanz.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Energiebilanz.rtf"
        ElseIf Mainform.RadioButtonEnergiebilanzmod.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Energiebilanz_mod.rtf"
        ElseIf Mainform.RadioButtonBrennstoffdaten.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Brennstoffdaten.rtf"
        ElseIf Mainform.RadioButtonBrennstoffdatenmod.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Brennstoffdaten_mod.rtf"
        ElseIf Mainform.RadioButtonDetailbericht.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Detailbericht.rtf"
        ElseIf Mainform.RadioButtonDetailberichtmod.Checked = True Then
            myfile = Application.StartupPath & "\Drucken\System\Detailberichte\Template_Detailbericht_mod.rtf"
        ElseIf Mainform.RadioButtonEigenerBericht.Checked = True Then
            ' For an own report the path is not built here, so myfile keeps whatever value it held
            ' when the form loaded.
            myfile = myfile
        ElseIf Mainform.RadioButtonBerichtErstellen.Checked = True Then
            ' myfile ist auf ""
        End If

        ' The blank editable document is used only when report creation is selected and
        ' Drucken_Wirtschaft is 0. Report creation with 1 or 2 still loads the profitability
        ' template in the branch below.
        If Mainform.RadioButtonBerichtErstellen.Checked = True AndAlso Mainform.Drucken_Wirtschaft = 0 Then
            ToolStripPrintFormEdit.Enabled = True
            RulerBarVerticalPrintFormEdit.Visible = True
            RulerBarHorizontalPrintFormEdit.Visible = True
            ButtonBarPrintFormEdit.Visible = True
            NeuToolStripButton.Enabled = True
            ÖffnenToolStripButton.Enabled = True
            PDFToolStripButton.Enabled = False

            TextControlPrintFormEdit.EditMode = TXTextControl.EditMode.Edit
            TextControlPrintFormEdit.ControlChars = True
            TextControlPrintFormEdit.Tables.GridLines = True
            TextControlPrintFormEdit.Focus()

            ' With onlyview False the closing handler may offer to save the new document.
            onlyview = False
        Else
            ' A missing template leads to error 201 and closes the form. A template that exists
            ' but fails to load, or a failure during placeholder replacement, ends in the error
            ' 200 handler instead.
            If System.IO.File.Exists(myfile) Then
                Try

                    TextControlPrintFormEdit.Load(myfile, TXTextControl.StreamType.RichTextFormat)
                    ' Gridlines stay hidden for the preview, and the edit branch below switches
                    ' them back on.
                    TextControlPrintFormEdit.Tables.GridLines = False

                    MessageBox.Show("Bericht wird nach Bestätigung aktualisiert.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The control and the cursor stay hidden while the placeholders are replaced.
                    ' The cursor comes back when Platzhalter_ersetzen_2 ends, also when it throws;
                    ' the control only once it returns.
                    TextControlPrintFormEdit.Visible = False 'erst mal cursor ausblenden das auch alles zu sehen ist 
                    Cursor.Hide()
                    Try
                        Call Platzhalter_ersetzen_2()
                    Finally
                        Cursor.Show()
                    End Try
                    TextControlPrintFormEdit.Visible = True


                    ' Full editing requires the main form's activation code, as text, to equal the
                    ' stored setting. Any other value leaves the form as a preview, retitled and
                    ' with onlyview True.
                    If Mainform.Aktivierungscode.ToString = My.Settings.Aktivierungscode Then
                        ToolStripPrintFormEdit.Enabled = True
                        RulerBarVerticalPrintFormEdit.Visible = True
                        RulerBarHorizontalPrintFormEdit.Visible = True
                        ButtonBarPrintFormEdit.Visible = True

                        TextControlPrintFormEdit.EditMode = TXTextControl.EditMode.Edit
                        TextControlPrintFormEdit.ControlChars = True
                        TextControlPrintFormEdit.Tables.GridLines = True
                        TextControlPrintFormEdit.Focus()

                        onlyview = False
                    Else
                        Me.Text = "Druckvorschau"
                        MessageBox.Show("Mit Energieprofil Light ist nur eine Druckvorschau möglich!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        TextControlPrintFormEdit.Focus()
                        onlyview = True
                    End If
                    ' Undo is cleared after the placeholders are filled, so undo cannot bring back
                    ' the raw template. Contentunterschied set to "nein" marks the filled document
                    ' as unchanged, so closing without edits asks nothing.
                    TextControlPrintFormEdit.ClearUndo()
                    Contentunterschied = "nein"
                Catch ex As Exception
                    MessageBox.Show("Fehler 200 - Inkompatible Datei (" & myfile & ") ! Fehlermeldung: " & ex.Message & vbCrLf & vbCrLf & "Das Textprogramm wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Setting onlyview True before Close makes the closing handler skip the save
                    ' prompt and go straight to enabling the main form again.
                    onlyview = True
                    Me.Close()
                End Try
            Else
                MessageBox.Show("Fehler 201 - Die gewählte Systemvorlage existiert nicht am Installationsort!" & vbCrLf & vbCrLf & myfile & vbCrLf & vbCrLf & "Das Textprogramm wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                onlyview = True
                Me.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' A save prompt appears only for an editable document whose Contentunterschied is "ja". The
    ''' answer is turned into e.Cancel, which keeps the form open or lets it close.
    ''' </summary>
    Private Sub PrintForm_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If onlyview = False Then

            If Contentunterschied = "ja" Then
                Dim res As DialogResult

                ' An empty DocumentFileName means the document has no file yet, so Yes goes
                ' through Save As rather than a plain save.
                If DocumentFileName = "" Then 'und sich geändert hat
                    res = MessageBox.Show("Dokument speichern bevor Textverarbeitung geschlossen wird?", "Hinweis", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                    If res = Windows.Forms.DialogResult.Yes Then
                        CustomDialog_FileSaveAs()
                        ' If the Save As dialog was aborted, saveAsAbbruch keeps the form open so
                        ' the unsaved changes stay in the editor.
                        If saveAsAbbruch = False Then
                            e.Cancel = False
                        Else
                            e.Cancel = True
                        End If
                    ElseIf res = Windows.Forms.DialogResult.No Then
                        e.Cancel = False
                    ElseIf res = Windows.Forms.DialogResult.Cancel Then
                        e.Cancel = True
                    End If
                Else
                    res = MessageBox.Show(System.IO.Path.GetFileName(DocumentFileName) & " speichern bevor Textverarbeitung geschlossen wird?", "Hinweis", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    If res = Windows.Forms.DialogResult.Yes Then
                        ' Yes saves under the existing file name and then lets the form close.
                        FileSave()
                        e.Cancel = False
                    ElseIf res = Windows.Forms.DialogResult.No Then
                        e.Cancel = False
                    ElseIf res = Windows.Forms.DialogResult.Cancel Then
                        e.Cancel = True
                    End If
                End If
            End If
        End If
        ' Mainform is enabled again only when the close goes ahead.
        If Not e.Cancel Then
            ' The error paths in the load handler also reach this point, because they close with
            ' onlyview True and an uncancelled event, so the main form is enabled after them as
            ' well.
            Mainform.Enabled = True
        End If
    End Sub
End Class
