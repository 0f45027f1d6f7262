' Holds the editing logic of a form that edits a rich text document in a TX Text Control. It has
' shared search-and-replace helpers that swap a word for text, for an image, or for text plus a
' coloured marker image. It also has the toolbar, menu and context-menu handlers for files,
' clipboard, formatting, images and tables. File commands share DocumentFileName,
' DocumentStreamType, Contentunterschied and saveAsAbbruch: the Changed event sets
' Contentunterschied, New and Open read it to offer saving first, and CustomDialog_FileSaveAs
' reports a cancelled save through saveAsAbbruch so the pending New or Open is skipped. Drop-down
' menus recompute which table and image items are enabled each time they open, and a failed load
' or toolbar update sets onlyview and closes the form.
Imports TXTextControl

Partial Public Class PrintFormEdit
    Inherits System.Windows.Forms.Form

#Region "Replace Dialog"

    ''' <summary>
    ''' Replaces every occurrence of word in the main text with replacement. ignoreCase affects both
    ''' how hits are located and how Find selects them.
    ''' </summary>
    Public Shared Sub Replace_All_2(ByVal Txtext As TXTextControl.TextControl, ByVal word As String, ByVal replacement As String, ByVal ignoreCase As Boolean)
        ' New Integer() yields 0, so the first search starts at the beginning of the text;
        ' afterwards index always holds the position just past the last replacement.
        Dim index As New Integer()
        If ignoreCase Then
            Do
                ' The invariant-culture ignore-case comparison makes "Wert" match "wert" and
                ' "WERT", which is why Find below is called without MatchCase.
                index = Txtext.Text.IndexOf(word, index, StringComparison.InvariantCultureIgnoreCase)

                If Not index = -1 Then
                    ' Find starts at the hit found at index, without MatchCase, so that hit is the
                    ' one replaced, and the search goes on after the replacement.
                    Txtext.Find(word, index, CType(0, FindOptions))
                    Txtext.Selection.Text = replacement
                    ' Skipping past the inserted text keeps a replacement that contains the word
                    ' from being matched again. Example: word "ab", replacement "xab", text "ab
                    ' ab": the hit at 0 gives "xab ab", index becomes 3, and the next search finds
                    ' the second "ab" at 4, not the one inside "xab".
                    index += replacement.Length
                End If

            Loop While Not index = -1
        Else
            Do
                ' The overload without a StringComparison compares case-sensitively, matching the
                ' MatchCase option passed to Find on the next line.
                index = Txtext.Text.IndexOf(word, index)

                If Not index = -1 Then
                    Txtext.Find(word, index, FindOptions.MatchCase)
                    Txtext.Selection.Text = replacement
                    index += replacement.Length
                End If

            Loop While Not index = -1
        End If
        ' After the loop, the caret goes back to the start of the text and focus returns to the
        ' control, so the user sees the document from the top.
        Txtext.Selection.Start = 0
        Txtext.Focus()
    End Sub

    ''' <summary>
    ''' Replaces each occurrence of word with the image bild. The matched text is cleared and the
    ''' image is inserted at the caret as its own text line. ignoreCase chooses both the IndexOf
    ''' comparison and whether Find uses MatchCase.
    ''' </summary>
    Public Shared Sub Replace_Bild(ByVal Txtext As TXTextControl.TextControl, ByVal word As String, ByVal bild As TXTextControl.Image, ByVal ignoreCase As Boolean)
        ' index is never advanced after a hit: the word's characters are cleared, so the next
        ' search from the same position looks at the text that followed them.
        Dim index As New Integer()

        If ignoreCase Then
            Do
                index = Txtext.Text.IndexOf(word, index, StringComparison.InvariantCultureIgnoreCase)

                If Not index = -1 Then
                    ' Find searches from position 0, so it selects the first occurrence still in
                    ' the text, not necessarily the one that starts at index.
                    Txtext.Find(word, 0, CType(0, FindOptions))
                    ' Clearing the selection deletes the word and leaves Selection.Start at the
                    ' place where it stood, which is where the next line inserts the image.
                    Txtext.Selection.Text = ""
                    Txtext.Images.Add(bild, HorizontalAlignment.CharacterLeft, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        Else
            Do
                index = Txtext.Text.IndexOf(word, index)

                If Not index = -1 Then
                    Txtext.Find(word, 0, FindOptions.MatchCase)
                    Txtext.Selection.Text = ""
                    Txtext.Images.Add(bild, HorizontalAlignment.CharacterLeft, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        End If
        Txtext.Selection.Start = 0
        Txtext.Focus()
    End Sub

    ''' <summary>
    ''' Works on the whole text of the header or footer, selected before each search. With
    ''' ignoreCase False there is no branch, so nothing is replaced. Caret and focus are not
    ''' touched.
    ''' </summary>
    Public Shared Sub Replace_Footer_2(ByVal Txtext As TXTextControl.HeaderFooter, ByVal word As String, ByVal replacement As String, ByVal ignoreCase As Boolean)
        Dim index As New Integer()
        If ignoreCase Then
            Do
                ' Only text inside the selection counts as a hit, so all of the footer is selected.
                Txtext.Selection.Start = 0
                Txtext.Selection.Length = -1
                ' Offsets in Selection.Text are counted from position 0 of the header or footer,
                ' because the selection starts there, so index can be handed straight to Find.
                index = Txtext.Selection.Text.IndexOf(word, index, StringComparison.InvariantCultureIgnoreCase)

                If Not index = -1 Then
                    Txtext.Find(word, index, CType(0, FindOptions))
                    Txtext.Selection.Text = replacement
                    ' As in Replace_All_2, index jumps past the replacement so that a replacement
                    ' containing the word is not found again.
                    index += replacement.Length
                End If

            Loop While Not index = -1
        End If

    End Sub

    ''' <summary>
    ''' Writes replacement over each occurrence of word and inserts the green resource image at the
    ''' caret after it. The ignore-case branch aligns the image CharacterRight, and the
    ''' case-sensitive branch aligns it CharacterLeft.
    ''' </summary>
    Public Shared Sub find_Bauteilwertung_green(ByVal Txtext As TXTextControl.TextControl, ByVal word As String, ByVal replacement As String, ByVal ignoreCase As Boolean)
        Dim index As New Integer()
        ' A single Image object is built from My.Resources.green once and is passed to every
        ' Images.Add call in the loops below.
        Dim image As New TXTextControl.Image(My.Resources.green)
        If ignoreCase Then
            Do
                ' index is not moved on after a hit; the next IndexOf starts again at the position
                ' of the hit just replaced.
                index = Txtext.Text.IndexOf(word, index, StringComparison.InvariantCultureIgnoreCase)

                If Not index = -1 Then
                    ' Find starts at 0 and without MatchCase, so it selects the first occurrence
                    ' in the whole text that matches regardless of case.
                    Txtext.Find(word, 0, CType(0, FindOptions))


                    Txtext.Selection.Text = replacement
                    ' The image goes to Selection.Start as it stands after the replacement text
                    ' was written.
                    Txtext.Images.Add(image, HorizontalAlignment.CharacterRight, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        Else
            Do
                index = Txtext.Text.IndexOf(word, index)

                If Not index = -1 Then


                    ' MatchCase makes Find select only exact-case matches, in step with the
                    ' case-sensitive IndexOf above.
                    Txtext.Find(word, 0, FindOptions.MatchCase)
                    Txtext.Selection.Text = replacement
                    Txtext.Images.Add(image, HorizontalAlignment.CharacterLeft, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)


                End If

            Loop While Not index = -1
        End If
        ' The caret is moved back to the start and the control is focused once all hits are
        ' handled.
        Txtext.Selection.Start = 0
        Txtext.Focus()
    End Sub

    ''' <summary>
    ''' Same scheme as find_Bauteilwertung_green, but it uses the yellow resource image, again
    ''' CharacterRight in the ignore-case branch and CharacterLeft otherwise.
    ''' </summary>
    Public Shared Sub find_Bauteilwertung_yellow(ByVal Txtext As TXTextControl.TextControl, ByVal word As String, ByVal replacement As String, ByVal ignoreCase As Boolean)
        Dim index As New Integer()
        ' Like the green variant, one Image object from My.Resources.yellow is reused for every
        ' inserted marker.
        Dim image As New TXTextControl.Image(My.Resources.yellow)
        If ignoreCase Then
            Do
                index = Txtext.Text.IndexOf(word, index, StringComparison.InvariantCultureIgnoreCase)

                If Not index = -1 Then
                    ' Find runs from position 0, so the selected hit is the first match in the
                    ' text rather than the one at index.
                    Txtext.Find(word, 0, CType(0, FindOptions))


                    Txtext.Selection.Text = replacement
                    Txtext.Images.Add(image, HorizontalAlignment.CharacterRight, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        Else
            Do
                index = Txtext.Text.IndexOf(word, index)

                If Not index = -1 Then


                    ' The case-sensitive branch pairs an ordinal IndexOf with MatchCase, so both
                    ' steps agree on what counts as a hit.
                    Txtext.Find(word, 0, FindOptions.MatchCase)
                    Txtext.Selection.Text = replacement
                    Txtext.Images.Add(image, HorizontalAlignment.CharacterLeft, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        End If
        Txtext.Selection.Start = 0
        Txtext.Focus()
    End Sub

    ''' <summary>
    ''' Same scheme as find_Bauteilwertung_green, but with the red resource image.
    ''' </summary>
    Public Shared Sub find_Bauteilwertung_red(ByVal Txtext As TXTextControl.TextControl, ByVal word As String, ByVal replacement As String, ByVal ignoreCase As Boolean)
        Dim index As New Integer()
        ' One Image object from My.Resources.red is shared by all insertions in this call.
        Dim image As New TXTextControl.Image(My.Resources.red)
        If ignoreCase Then
            Do
                index = Txtext.Text.IndexOf(word, index, StringComparison.InvariantCultureIgnoreCase)

                If Not index = -1 Then
                    ' Starting Find at 0 selects the first match in the whole text, as in the
                    ' green and yellow variants.
                    Txtext.Find(word, 0, CType(0, FindOptions))


                    Txtext.Selection.Text = replacement
                    Txtext.Images.Add(image, HorizontalAlignment.CharacterRight, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        Else
            Do
                index = Txtext.Text.IndexOf(word, index)

                If Not index = -1 Then


                    ' The case-sensitive branch inserts the red image with CharacterLeft
                    ' alignment, unlike the CharacterRight used above.
                    Txtext.Find(word, 0, FindOptions.MatchCase)
                    Txtext.Selection.Text = replacement
                    Txtext.Images.Add(image, HorizontalAlignment.CharacterLeft, Txtext.Selection.Start, ImageInsertionMode.InsertTextLine)

                End If

            Loop While Not index = -1
        End If
        Txtext.Selection.Start = 0
        Txtext.Focus()
    End Sub

#End Region

#Region "Seiteneinstellungen"

#Region "File"

#Region "New File"

    ''' <summary>
    ''' Starts a new document, first offering to save when Contentunterschied is "ja". A never-saved
    ''' document goes through Save As and is only cleared if that save was not aborted. A named
    ''' document is saved in place, then cleared. Cancel leaves everything as it is.
    ''' </summary>
    Private Sub NeuToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripButton.Click
        If Contentunterschied = "ja" Then

            ' An empty DocumentFileName means the document was never opened from or saved to a
            ' file (FileNew sets it to ""), so there is no path for FileSave to use.
            If DocumentFileName = "" Then
                Dim ergebnis As DialogResult
                ergebnis = MessageBox.Show("Dokument speichern bevor neues Dokument geöffnet wird?", "Hinweis", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If ergebnis = Windows.Forms.DialogResult.Yes Then
                    CustomDialog_FileSaveAs()

                    ' CustomDialog_FileSaveAs sets saveAsAbbruch to True when the dialog is
                    ' cancelled or a non-RTF name is chosen; in that case the current text is kept
                    ' and no new document is started.
                    If saveAsAbbruch = False Then
                        FileNew()
                    Else

                    End If
                ElseIf ergebnis = Windows.Forms.DialogResult.No Then
                    FileNew()
                ElseIf ergebnis = Windows.Forms.DialogResult.Cancel Then
                End If


            Else
                Dim ergebnis As DialogResult
                ergebnis = MessageBox.Show(System.IO.Path.GetFileName(DocumentFileName) & " speichern bevor neues Dokument geöffnet wird?", "Hinweis", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If ergebnis = Windows.Forms.DialogResult.Yes Then
                    ' FileSave writes to the known DocumentFileName without a dialog, so the new
                    ' document is started straight after.
                    FileSave()
                    FileNew()
                ElseIf ergebnis = Windows.Forms.DialogResult.No Then
                    FileNew()
                ElseIf ergebnis = Windows.Forms.DialogResult.Cancel Then
                End If

            End If
        Else
            FileNew()
        End If

    End Sub

    ''' <summary>
    ''' Clears the document and forgets its file name, so the next save has to go through Save As.
    ''' </summary>
    Private Sub FileNew()
        'create a new ContentFileName. This variable 
        'will save the current file name in the code
        'after an open or save operation
        DocumentFileName = ""

        'reset the contents of the TextControl
        TextControlPrintFormEdit.ResetContents()
        ' The plain Save button is disabled because FileSave needs a file name; opening a file or
        ' a successful Save As enables it again.
        SpeichernToolStripButton.Enabled = False


        ' The title shows "[unbenannt]" until a file is opened or saved.
        Me.Text = "Dokument - [unbenannt]"
    End Sub


#End Region

#Region "Open File"

    ''' <summary>
    ''' Follows the same save-first logic as the New handler, but ends by showing
    ''' CustomDialog_FileOpen instead of clearing the document.
    ''' </summary>
    Private Sub ÖffnenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripButton.Click
        If Contentunterschied = "ja" Then

            If DocumentFileName = "" Then
                Dim ergebnis As DialogResult
                ergebnis = MessageBox.Show("Dokument speichern bevor neues Dokument geöffnet wird?", "Hinweis", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If ergebnis = Windows.Forms.DialogResult.Yes Then
                    CustomDialog_FileSaveAs()

                    ' If Save As was cancelled or refused, the open dialog is not shown, so
                    ' unsaved text is not replaced.
                    If saveAsAbbruch = False Then
                        CustomDialog_FileOpen()
                    Else

                    End If
                ElseIf ergebnis = Windows.Forms.DialogResult.No Then
                    CustomDialog_FileOpen()
                ElseIf ergebnis = Windows.Forms.DialogResult.Cancel Then
                End If


            Else
                Dim ergebnis As DialogResult
                ergebnis = MessageBox.Show(System.IO.Path.GetFileName(DocumentFileName) & " speichern bevor neues Dokument geöffnet wird?", "Hinweis", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If ergebnis = Windows.Forms.DialogResult.Yes Then
                    FileSave()
                    CustomDialog_FileOpen()
                ElseIf ergebnis = Windows.Forms.DialogResult.No Then
                    CustomDialog_FileOpen()
                ElseIf ergebnis = Windows.Forms.DialogResult.Cancel Then
                End If

            End If
        Else
            CustomDialog_FileOpen()
        End If

    End Sub
#Region "Custom File Open Dialog"

    ''' <summary>
    ''' Loads an RTF file chosen by the user. The extension is compared against ".rtf" without
    ''' regard to case; other extensions are rejected with a message.
    ''' </summary>
    Public Sub CustomDialog_FileOpen()

        'initialize StreamReader and declare a OpenFileDialog
        Dim file As IO.Stream = Nothing
        Dim ofdDialog As New OpenFileDialog()
        'initialize the LoadSettings class for the Load method
        Dim ls As New TXTextControl.LoadSettings()
        ofdDialog.Title = "Öffnen"
        ' The dialog starts in the folder held by Mainform.meineDokumente.
        ofdDialog.InitialDirectory = Mainform.meineDokumente
        ofdDialog.Filter = "Richtext (*.rtf)|*.rtf"
        ofdDialog.FilterIndex = 1

        If ofdDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim type As String = IO.Path.GetExtension(ofdDialog.FileName)
            ' The comparison ignores case, so "Brief.RTF" is accepted as well as "brief.rtf".
            If type.Equals(".rtf", StringComparison.OrdinalIgnoreCase) Then
                Try
                    ' The LoadSettings object reports the file and stream type actually loaded;
                    ' these are stored so that a later FileSave writes back to the same file in
                    ' the same format.
                    TextControlPrintFormEdit.Load(ofdDialog.FileName, TXTextControl.StreamType.RichTextFormat, ls)
                    DocumentFileName = ls.LoadedFile
                    DocumentStreamType = ls.LoadedStreamType
                    SpeichernToolStripButton.Enabled = True
                    Me.Text = "Dokument - " & System.IO.Path.GetFileName(DocumentFileName)

                    'Contentunterschied
                    Contentunterschied = "nein"
                Catch ex As Exception
                    ' A file that fails to load ends the editor: onlyview is set to True and the
                    ' form is closed.
                    MessageBox.Show("Fehler 202 - Inkompatible Datei (" & ofdDialog.FileName & ") ! Fehlermeldung: " & ex.Message & vbNewLine & vbNewLine & "Das Textprogramm wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    onlyview = True
                    Me.Close()
                End Try
            Else
                ' Any other extension only shows a message; the current document stays loaded.
                MessageBox.Show("Das gewählte Dateiformat (" & type & ") steht nicht zur Verfügung!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

#End Region


    ''' <summary>
    ''' Opens through the TextControl's own file dialog instead of an OpenFileDialog; on OK it
    ''' stores the same file name, stream type, button state and title as CustomDialog_FileOpen, but
    ''' it leaves Contentunterschied unchanged.
    ''' </summary>
    Private Sub BuildInDialog_FileOpen()
        'declare a DialogResult
        Dim dlgResult As DialogResult

        'initialize the LoadSettings class for the Load method
        Dim ls As New TXTextControl.LoadSettings()

        ' This Load overload shows the control's dialog itself and returns the user's choice as a
        ' DialogResult.
        dlgResult = TextControlPrintFormEdit.Load(TXTextControl.StreamType.RichTextFormat, ls)

        ' if the user clicks the open button
        If dlgResult = Windows.Forms.DialogResult.OK Then
            DocumentFileName = ls.LoadedFile
            DocumentStreamType = ls.LoadedStreamType
            SpeichernToolStripButton.Enabled = True
            Me.Text = "Dokument - " & System.IO.Path.GetFileName(DocumentFileName)
        End If
    End Sub
#End Region

#Region "Save File"


    Private Sub Speichern(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripButton.Click
        FileSave()
    End Sub


    ''' <summary>
    ''' Saves with no dialog to DocumentFileName in DocumentStreamType, as last set by an open or
    ''' Save As. The Save button that leads here is only enabled once such a name exists.
    ''' </summary>
    Private Sub FileSave()
        TextControlPrintFormEdit.Save(DocumentFileName, DocumentStreamType)
    End Sub


#End Region

#Region "Save File As"
    ''' <summary>
    ''' Always goes through the Save As dialog, even when the document already has a file name.
    ''' </summary>
    Private Sub Speichern_unter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernAsToolStripButton.Click
        CustomDialog_FileSaveAs()
    End Sub


#Region "Custom Dialog"

    ''' <summary>
    ''' Asks for an RTF file name and saves the document there. It records the name and format for
    ''' later FileSave calls and reports the outcome in saveAsAbbruch, which the New and Open
    ''' handlers check before they go on.
    ''' </summary>
    Private Sub CustomDialog_FileSaveAs()

        'declare a SaveFileDialog and initialize a SaveSettings class
        Dim sfdDialog As New SaveFileDialog()
        Dim ss As New TXTextControl.SaveSettings()
        sfdDialog.Title = "Speichern unter"
        sfdDialog.InitialDirectory = Mainform.meineDokumente
        sfdDialog.Filter = "Richtext (*.rtf)|*.rtf"
        sfdDialog.FilterIndex = 1
        ' "unbenannt.rtf" is offered as the default name, so pressing OK at once saves under that
        ' name in the chosen folder.
        sfdDialog.FileName = "unbenannt.rtf"


        'if the user clicks the save button
        If sfdDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim type As String = IO.Path.GetExtension(sfdDialog.FileName)
            ' The ".rtf" check ignores case; any other extension is refused and counts as an
            ' aborted save.
            If type.Equals(".rtf", StringComparison.OrdinalIgnoreCase) Then
                TextControlPrintFormEdit.Save(sfdDialog.FileName, TXTextControl.StreamType.RichTextFormat, ss)
                ' SaveSettings returns the file actually written, which becomes the document's
                ' name for FileSave and the title bar.
                DocumentFileName = ss.SavedFile
                DocumentStreamType = ss.SavedStreamType
                SpeichernToolStripButton.Enabled = True
                Me.Text = "Dokument - " & System.IO.Path.GetFileName(DocumentFileName)
                ' saveAsAbbruch = False tells a waiting New or Open handler that it may go on.
                saveAsAbbruch = False
            Else
                saveAsAbbruch = True
                MessageBox.Show("Das gewählte Dateiformat (" & type & ") steht nicht zur Verfügung!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Else
            saveAsAbbruch = True

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Save As through the TextControl's built-in dialog; it sets saveAsAbbruch the same way as
    ''' CustomDialog_FileSaveAs, but it has no extension check.
    ''' </summary>
    Private Sub BuildInDialog_FileSaveAs_old()
        'declare a DialogResult
        Dim dlgResult As DialogResult

        'initialize the SaveSettings class for the Save method
        Dim ss As New TXTextControl.SaveSettings()


        ' This Save overload shows the control's own dialog and returns the user's choice.
        dlgResult = TextControlPrintFormEdit.Save(TXTextControl.StreamType.RichTextFormat, ss)

        'if the user clicks the save button
        If dlgResult = Windows.Forms.DialogResult.OK Then
            DocumentFileName = ss.SavedFile
            DocumentStreamType = ss.SavedStreamType
            SpeichernToolStripButton.Enabled = True
            Me.Text = "Dokument - " & System.IO.Path.GetFileName(DocumentFileName)
            saveAsAbbruch = False
        Else
            saveAsAbbruch = True
        End If
    End Sub

#End Region

#Region "Export to PDF"

    Private Sub ExportAsPDF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDFToolStripButton.Click
        Try
            TextControlPrintFormEdit.Sections.GetItem()
            ' Save is called with only the AdobePDF stream type and no file name; the loaded
            ' document, its name and Contentunterschied are not changed by the export.
            TextControlPrintFormEdit.Save(TXTextControl.StreamType.AdobePDF)


        Catch ex As Exception
            ' Any exception is reported with its message appended, and the editor stays open.
            MessageBox.Show("Fehler 202 - PDF-Export gescheitert" & ex.Message, "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Print"

    Private Sub Drucken(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        TextControlPrintFormEdit.Print(CStr(8))
    End Sub

#End Region
    Private Sub SeiteEinrichten(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichtenToolStripButton.Click
        ' The page setup work is handed to PageSetup.pageSetup_Click, together with this form's
        ' TextControl.
        PageSetup.pageSetup_Click(sender, e, TextControlPrintFormEdit)
    End Sub

    Private Sub Seitenumbruch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageBreakToolStripButton.Click

        ' No page break is inserted while the caret is in a table or an image is selected; the
        ' handler just returns.
        If Not TextControlPrintFormEdit.Tables.GetItem Is Nothing Or Not TextControlPrintFormEdit.Images.GetItem Is Nothing Then
            Exit Sub
        End If


        Dim twipsProPixel As Integer
        Using g As System.Drawing.Graphics = TextControlPrintFormEdit.CreateGraphics
            ' Twips per pixel is 1440 divided by the horizontal DPI and stored as an Integer: at
            ' 96 DPI this is 15, at 120 DPI 12, and at 110 DPI 13.09 is rounded to 13.
            twipsProPixel = 1440 / (g.DpiX)
        End Using


        ' Writing a form feed character at the selection inserts the page break.
        TextControlPrintFormEdit.Selection.Text = vbFormFeed

        ' The horizontal scroll position is kept, and the vertical one is set to the caret's Y
        ' location minus the section's top page margin multiplied by twipsProPixel.
        TextControlPrintFormEdit.ScrollLocation = New System.Drawing.Point(TextControlPrintFormEdit.ScrollLocation.X, TextControlPrintFormEdit.InputPosition.Location.Y - TextControlPrintFormEdit.Selection.SectionFormat.PageMargins.Top * twipsProPixel)

    End Sub

#Region "Cut/Copy/Paste/Undo/Redo"

    ''' <summary>
    ''' The toolbar clipboard and undo buttons call the control directly; EnableToolbarButtons keeps
    ''' them disabled while the action is not possible.
    ''' </summary>
    Private Sub Ausschneiden(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripButton.Click
        TextControlPrintFormEdit.Cut()
    End Sub

    Private Sub Kopieren(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripButton.Click
        TextControlPrintFormEdit.Copy()
    End Sub

    Private Sub Einfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenToolStripButton.Click
        TextControlPrintFormEdit.Paste()
    End Sub

    Private Sub Undo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripButton.Click
        TextControlPrintFormEdit.Undo()
    End Sub

    Private Sub Redo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripButton.Click
        TextControlPrintFormEdit.Redo()
    End Sub
#End Region

#Region "Text"
#Region "Font"
    ''' <summary>
    ''' The formatting buttons below each open one of the TextControl's built-in dialogs for the
    ''' current selection.
    ''' </summary>
    Private Sub FontDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontDialogToolStripButton.Click
        TextControlPrintFormEdit.FontDialog()
    End Sub
#End Region

#Region "Absatz"

    Private Sub AbsatzDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbsatzDialogToolStripButton.Click
        TextControlPrintFormEdit.ParagraphFormatDialog()
    End Sub

#End Region

#Region "Tabs"
    Private Sub TabDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabDialogToolStripButton.Click
        TextControlPrintFormEdit.TabDialog()
    End Sub
#End Region

#Region "Aufzählung / Nummerierung"
    Private Sub NumberDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberDialogToolStripButton.Click
        TextControlPrintFormEdit.ListFormatDialog()
    End Sub
#End Region

#End Region

#Region "Grafik"
#Region "Grafik einfügen"
    Private Sub Bild_Einfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildEinfügenToolStripMenuItem.Click

        Dim dlgDialog As New OpenFileDialog()
        ' The file filter comes from the image formats the control can import.
        dlgDialog.Filter = TextControlPrintFormEdit.Images.ImportFilters
        dlgDialog.Title = "Grafik einfügen"
        dlgDialog.CheckFileExists = True


        ' FilterIndex 5 preselects the fifth entry of the import filter list.
        dlgDialog.FilterIndex = 5

        If dlgDialog.ShowDialog().Equals(Windows.Forms.DialogResult.OK) Then
            ' The filter index the user ended up with is passed to the Image constructor together
            ' with the file name.
            Dim Image As New TXTextControl.Image(dlgDialog.FileName, dlgDialog.FilterIndex)
            TextControlPrintFormEdit.Images.Add(Image, TextControlPrintFormEdit.InputPosition.TextPosition)
            ' The caret is moved one position past the place where the image was inserted.
            TextControlPrintFormEdit.Selection.Start = TextControlPrintFormEdit.InputPosition.TextPosition + 1
        End If

    End Sub
#End Region

#Region "Grafik-Eigenschaften"
    Private Sub Bild_Eigenschaften(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EigenschaftenBildToolStripMenuItem.Click
        ' The image attributes dialog opens only while an image is selected; otherwise the click
        ' does nothing.
        If TextControlPrintFormEdit.Images.GetItem Is Nothing Then

        Else
            TextControlPrintFormEdit.ImageAttributesDialog()
        End If
    End Sub
#End Region
#End Region

#End Region

#Region "Edit"

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripButton.Click
        TextControlPrintFormEdit.SelectAll()
    End Sub

#Region "Find"
    Private Sub FindToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripButton.Click
        TextControlPrintFormEdit.Find()
    End Sub

#End Region

#Region "Replace"
    Private Sub ReplaceToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceToolStripButton.Click
        TextControlPrintFormEdit.Replace()
    End Sub

#End Region

#End Region

#Region "Table"
#Region "Tabelle einfügen"
    ''' <summary>
    ''' Inserts a table at the caret with Tables.Add() and no arguments, then collapses the
    ''' selection to the input position.
    ''' </summary>
    Private Sub TabelleEinfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelleEinfügenToolStripMenuItem.Click
        TextControlPrintFormEdit.Tables.Add()
        TextControlPrintFormEdit.Selection.Start = TextControlPrintFormEdit.InputPosition.TextPosition
    End Sub
#Region "Spalte einfügen"
    Private Sub SpalteLinksEinfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpalteLinksEinfügenToolStripMenuItem.Click
        ' Tables.GetItem() returns Nothing when the caret is not in a table, so this and the
        ' following table commands do nothing in that case.
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            TextControlPrintFormEdit.Tables.GetItem.Columns.Add(TXTextControl.TableAddPosition.Before)
        End If
    End Sub

    Private Sub SpalteRechtsEinfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpalteRechtsEinfügenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            TextControlPrintFormEdit.Tables.GetItem.Columns.Add(TXTextControl.TableAddPosition.After)
        End If
    End Sub
#End Region
#Region "Zeile einfügen"
    Private Sub ZeileObenEinfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeileObenEinfügenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            ' Adds exactly one row above the current one; the handler below adds one row after it.
            TextControlPrintFormEdit.Tables.GetItem.Rows.Add(TXTextControl.TableAddPosition.Before, 1)
        End If
    End Sub

    Private Sub ZeileUntenEinfügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeileUntenEinfügenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            TextControlPrintFormEdit.Tables.GetItem.Rows.Add(TXTextControl.TableAddPosition.After, 1)
        End If
    End Sub
#End Region
#End Region
#Region "Tabelle löschen"
    Private Sub TabelleLöschen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelleLöschenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else
            ' Tables.Remove() is called without arguments and removes the table at the current
            ' input position.
            TextControlPrintFormEdit.Tables.Remove()
        End If


    End Sub
#End Region

#Region "Spalte löschen"
    Private Sub SpalteLöschen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpalteLöschenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else
            TextControlPrintFormEdit.Tables.GetItem.Columns.Remove()
        End If

    End Sub
#End Region
#Region "Zeile löschen"
    Private Sub ZeileLöschen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeileLöschenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else
            TextControlPrintFormEdit.Tables.GetItem.Rows.Remove()
        End If

    End Sub
#End Region
#Region "Tabelle Markieren"
    Private Sub TabelleMarkieren(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelleMarkierenToolStripMenuItem.Click
        ' The select commands have no null check; they depend on MarkierenToolStripMenuItem_Click
        ' and TableToolStripDropDownButton_Click disabling these items when there is no table,
        ' row, column or cell at the caret.
        TextControlPrintFormEdit.Tables.GetItem.Select()
    End Sub
#End Region
#Region "Zeile Markieren"
    Private Sub ZeileMarkieren(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeileMarkierenToolStripMenuItem.Click

        TextControlPrintFormEdit.Tables.GetItem.Rows.GetItem.Select()
    End Sub
#End Region
#Region "Spalte Markieren"
    Private Sub SpalteMarkieren(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpalteMarkierenToolStripMenuItem.Click
        TextControlPrintFormEdit.Tables.GetItem.Columns.GetItem.Select()
    End Sub
#End Region
#Region "Zelle Markieren"
    Private Sub ZelleMarkieren(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZelleMarkierenToolStripMenuItem.Click
        TextControlPrintFormEdit.Tables.GetItem.Cells.GetItem.Select()
    End Sub
#End Region
#Region "Zellen verbinden"
    Private Sub ZellenVerbinden(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZellenVerbindenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            TextControlPrintFormEdit.Tables.GetItem.MergeCells()
        End If

    End Sub
#End Region

#Region "Zellen teilen"
    Private Sub ZellenTeilen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZellenTeilenToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            TextControlPrintFormEdit.Tables.GetItem.SplitCells()
        End If

    End Sub
#End Region

#Region "Tabelle teilen"
    Private Sub TabelleTeilenÜber(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelleTeilenÜberToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            ' Split takes Before or After to tell the control on which side of the current row the
            ' table is divided.
            TextControlPrintFormEdit.Tables.GetItem.Split(TXTextControl.TableAddPosition.Before)
        End If

    End Sub
    Private Sub TabelleTeilenUnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelleTeilenUnterToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else

            TextControlPrintFormEdit.Tables.GetItem.Split(TXTextControl.TableAddPosition.After)
        End If

    End Sub
#End Region
#Region "Tabellen-Eigenschaften"

    Private Sub EigenschaftenTabelle(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EigenschaftenTabelleToolStripMenuItem.Click
        If TextControlPrintFormEdit.Tables.GetItem Is Nothing Then

        Else
            TextControlPrintFormEdit.TableFormatDialog()
        End If

    End Sub
#End Region
#End Region

#Region "Kontextmenü"
#Region "Editieren"
    Private Sub Kontext_Kopieren_Text(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenKontextToolStripMenuItem.Click
        TextControlPrintFormEdit.Copy()
    End Sub
    Private Sub Kontext_Ausschneiden_Text(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenKontextToolStripMenuItem.Click
        TextControlPrintFormEdit.Cut()
    End Sub
    Private Sub Kontext_Einfügen_Text(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenKontextToolStripMenuItem.Click
        TextControlPrintFormEdit.Paste()
    End Sub
#End Region

#Region "Grafik"
#Region "Kontextmenü anzeigen"
    Private Sub TextControl_ImageRightClicked(ByVal sender As System.Object, ByVal e As TXTextControl.ImageEventArgs) Handles TextControlPrintFormEdit.ImageRightClicked

        ' The cursor's screen position is converted to form client coordinates so the image
        ' context menu opens where the user right-clicked.
        ContextMenuImage.Show(Me, Me.PointToClient(Cursor.Position))

    End Sub
#End Region
#Region "Kontextmenü -> Kopieren"
    Private Sub Kontext_Kopieren_Bild(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenBildToolStripMenuItem.Click
        TextControlPrintFormEdit.Copy()
    End Sub
    Private Sub Kontext_Ausschneiden_Bild(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenBildToolStripMenuItem.Click
        TextControlPrintFormEdit.Cut()
    End Sub
    Private Sub Kontext_Einfügen_Bild(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenBildToolStripMenuItem.Click
        TextControlPrintFormEdit.Paste()
    End Sub
#End Region

    Private Sub Eigenschaften_Bild(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EigenschaftenToolStripMenuItem.Click
        ' No check is made here for a selected image; this item belongs to the image context menu,
        ' which opens only from the ImageRightClicked handler.
        TextControlPrintFormEdit.ImageAttributesDialog()
    End Sub
#End Region

#End Region

#Region "Toolbar"

    ''' <summary>
    ''' Runs each time the table drop-down opens, so the enabled state of its items always reflects
    ''' where the caret is at that moment.
    ''' </summary>
    Private Sub TableToolStripDropDownButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableToolStripDropDownButton.DropDownOpening
        'black all toolstrip table items if the selection of the TextControl
        'is outside of a table, thus the CurrentTable variable will be NULL
        Dim currentTable As TXTextControl.Table = TextControlPrintFormEdit.Tables.GetItem()

        'the TableFormatDialog button depends on the existence of the current table
        EigenschaftenTabelleToolStripMenuItem.Enabled = Not currentTable Is Nothing


        'if the CurrentTable variable holds an active table object,
        'enable the appropriate table items
        If Not currentTable Is Nothing Then

            LöschenTableToolStripMenuItem.Enabled = True
            ' Merge, split-cells and split-table follow the control's own CanMergeCells,
            ' CanSplitCells and CanSplit answers instead of only checking for a table.
            ZellenVerbindenToolStripMenuItem.Enabled = currentTable.CanMergeCells
            ZellenTeilenToolStripMenuItem.Enabled = currentTable.CanSplitCells
            TabelleTeilenToolStripMenuItem.Enabled = currentTable.CanSplit
            MarkierenToolStripMenuItem.Enabled = True
        Else
            LöschenTableToolStripMenuItem.Enabled = False
            ZellenVerbindenToolStripMenuItem.Enabled = False
            ZellenTeilenToolStripMenuItem.Enabled = False
            TabelleTeilenToolStripMenuItem.Enabled = False
            MarkierenToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs when the select submenu opens: each select item is enabled only if the matching table,
    ''' row, cell or column object exists at the caret.
    ''' </summary>
    Private Sub MarkierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkierenToolStripMenuItem.DropDownOpening
        Dim currentCell As TXTextControl.TableCell = Nothing
        Dim currentColumn As TXTextControl.TableColumn = Nothing
        Dim currentRow As TXTextControl.TableRow = Nothing
        Dim currentTable As TXTextControl.Table = Nothing

        ' try to catch the current table level
        currentTable = TextControlPrintFormEdit.Tables.GetItem()

        ' if the selection is in a table
        If Not currentTable Is Nothing Then
            'catch the current table level objects
            currentRow = currentTable.Rows.GetItem()
            ' Cells.GetItem() and Columns.GetItem() return the cell and column at the input
            ' position; a Nothing result disables the matching item below.
            currentCell = currentTable.Cells.GetItem()
            currentColumn = currentTable.Columns.GetItem()

        End If

        ' make sure the selection are enabled or disabled
        TabelleMarkierenToolStripMenuItem.Enabled = Not currentTable Is Nothing
        ZeileMarkierenToolStripMenuItem.Enabled = Not currentRow Is Nothing
        ZelleMarkierenToolStripMenuItem.Enabled = Not currentCell Is Nothing
        SpalteMarkierenToolStripMenuItem.Enabled = Not currentColumn Is Nothing
    End Sub


    Private Sub EinfügenTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenTableToolStripMenuItem.DropDownOpening

        'black all table-insert toolstrip items if the selection of the TextControl
        'is outside of a table, thus the CurrentTable variable will be NULL
        Dim currentTable As TXTextControl.Table = TextControlPrintFormEdit.Tables.GetItem()

        ' Inserting a table is governed only by Tables.CanAdd and does not depend on whether the
        ' caret is already inside a table.
        TabelleEinfügenToolStripMenuItem.Enabled = TextControlPrintFormEdit.Tables.CanAdd

        If currentTable Is Nothing Then
            SpalteLinksEinfügenToolStripMenuItem.Enabled = False
            SpalteRechtsEinfügenToolStripMenuItem.Enabled = False
            ZeileObenEinfügenToolStripMenuItem.Enabled = False
            ZeileUntenEinfügenToolStripMenuItem.Enabled = False
        Else
            SpalteLinksEinfügenToolStripMenuItem.Enabled = currentTable.Columns.CanAdd
            SpalteRechtsEinfügenToolStripMenuItem.Enabled = currentTable.Columns.CanAdd
            ZeileObenEinfügenToolStripMenuItem.Enabled = currentTable.Rows.CanAdd
            ZeileUntenEinfügenToolStripMenuItem.Enabled = currentTable.Rows.CanAdd
        End If


    End Sub


    Private Sub LöschenTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenTableToolStripMenuItem.DropDownOpening
        'black all toolstrip table items if the selection of the TextControl
        'is outside of a table, thus the CurrentTable variable will be NULL
        Dim currentTable As TXTextControl.Table = TextControlPrintFormEdit.Tables.GetItem()

        If currentTable Is Nothing Then
            TabelleLöschenToolStripMenuItem.Enabled = False
            SpalteLöschenToolStripMenuItem.Enabled = False
            ZeileLöschenToolStripMenuItem.Enabled = False
        Else
            ' The whole-table delete item is enabled from Columns.CanRemove, the same value as the
            ' column delete item.
            TabelleLöschenToolStripMenuItem.Enabled = currentTable.Columns.CanRemove
            SpalteLöschenToolStripMenuItem.Enabled = currentTable.Columns.CanRemove
            ZeileLöschenToolStripMenuItem.Enabled = currentTable.Rows.CanRemove
        End If

    End Sub

    Private Sub GrafikToolStripDropDownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrafikToolStripDropDownButton.DropDownOpening
        ' The image properties item is enabled only while an image is selected.
        EigenschaftenBildToolStripMenuItem.Enabled = Not TextControlPrintFormEdit.Images.GetItem Is Nothing
    End Sub

    ''' <summary>
    ''' Runs on every content change and updates the toolbar and the Contentunterschied flag that
    ''' the New and Open handlers read.
    ''' </summary>
    Private Sub textControl_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextControlPrintFormEdit.Changed
        ' enable or disable all toolbar buttons which depend
        ' on the current selection
        EnableToolbarButtons()

        ' The flag follows CanUndo: as long as an undo step is available it reads "ja", and once
        ' the control reports none left it is set back to "nein".
        If TextControlPrintFormEdit.CanUndo Then

            Contentunterschied = "ja"

        Else
            Contentunterschied = "nein"
        End If


    End Sub

    ''' <summary>
    ''' Selection-dependent buttons such as cut and copy are refreshed every time the caret moves.
    ''' </summary>
    Private Sub textControl_InputPositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextControlPrintFormEdit.InputPositionChanged
        ' enable or disable all toolbar buttons which 
        ' depend on the input position
        EnableToolbarButtons()
    End Sub

    Private Sub textControl_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextControlPrintFormEdit.GotFocus
        ' enable or disable all toolbar buttons
        EnableToolbarButtons()
    End Sub


    ''' <summary>
    ''' Sets the toolbar's clipboard and undo buttons from the TextControl's Can* properties. It is
    ''' called from the Changed, InputPositionChanged and GotFocus handlers, so the buttons follow
    ''' every edit and caret move.
    ''' </summary>
    Public Sub EnableToolbarButtons()

        ' enable or disable all toolbar buttons depending on the current selection

        Try
            ' Items are looked up by name; if a name is not found, setting Enabled on the Nothing
            ' result throws, which the Catch below handles by closing the form. Cut uses CanCopy
            ' because both need a selection.
            ToolStripPrintFormEdit.Items("AusschneidenToolStripButton").Enabled = TextControlPrintFormEdit.CanCopy
            ToolStripPrintFormEdit.Items("KopierenToolStripButton").Enabled = TextControlPrintFormEdit.CanCopy
            ToolStripPrintFormEdit.Items("EinfügenToolStripButton").Enabled = TextControlPrintFormEdit.CanPaste
            ToolStripPrintFormEdit.Items("UndoToolStripButton").Enabled = TextControlPrintFormEdit.CanUndo
            ToolStripPrintFormEdit.Items("RedoToolStripButton").Enabled = TextControlPrintFormEdit.CanRedo

        Catch ex As Exception
            MessageBox.Show("Fehler 203 - Inkompatible Datei! Fehlermeldung: " & ex.Message & vbNewLine & vbNewLine & "Das Textprogramm wird beendet!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' As with a failed file load, onlyview is set to True before the form closes.
            onlyview = True
            Me.Close()
        End Try


    End Sub

#End Region

#End Region

End Class
