' Stand-in for TX Text Control (the commercial word-processing control, namespace TXTextControl).
' TextControl holds the document in a Windows Forms RichTextBox, which shows, edits and searches
' it; images, tables, page breaks and the footer are kept as described in Objects.vb and RtfText.vb.
' Undo works on snapshots of the whole document: all changes between two idle moments of the
' message loop are one step. Only the members the report editor calls are here.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Namespace TXTextControl

    ''' <summary>
    ''' Unlike the library's TextControl, which derives from Control rather than RichTextBox, this
    ''' stub also exposes every RichTextBox member (Rtf, Lines, SelectionFont and the rest) to
    ''' callers.
    ''' </summary>
    Public Class TextControl
        Inherits RichTextBox

        Public Event Changed As EventHandler
        Public Event InputPositionChanged As EventHandler
        Public Event ImageRightClicked(ByVal sender As Object, ByVal e As ImageEventArgs)
        Friend ReadOnly ImageTable As New List(Of Image)
        Friend Footer As HeaderFooter
        Friend HeaderGroups As String = ""
        Friend TableBorder As Single = 0.5F
        Private ReadOnly pageSizeValue As New PageSize
        Private ReadOnly pageMarginsValue As New PageMargins
        Private ReadOnly undoStack As New Stack(Of String), redoStack As New Stack(Of String)
        Private stable As String
        Private inUnit, quiet, clipboardFilled As Boolean
        Private textMenu As ContextMenuStrip
        Public Sub New()
            HideSelection = False
            BackColor = Color.White
        End Sub
        Friend Shared Function Comparison(ByVal options As FindOptions) As StringComparison
            Return If((options And FindOptions.MatchCase) <> 0, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
        End Function

#Region "Document"
        Public ReadOnly Property PageSize As PageSize
            Get
                Return pageSizeValue
            End Get
        End Property
        Public ReadOnly Property PageMargins As PageMargins
            Get
                Return pageMarginsValue
            End Get
        End Property
        Public ReadOnly Property Selection As Selection
            Get
                Return New Selection(Me)
            End Get
        End Property
        Public ReadOnly Property Images As ImageCollection
            Get
                Return New ImageCollection(Me)
            End Get
        End Property
        Public ReadOnly Property Tables As New TableCollection(Me)
        Public ReadOnly Property Sections As Section
            Get
                Return New Section(Me)
            End Get
        End Property
        Public ReadOnly Property InputPosition As InputPosition
            Get
                Return New InputPosition(Me)
            End Get
        End Property
        Public Property EditMode As EditMode
            Get
                Return If([ReadOnly], EditMode.ReadAndSelect, EditMode.Edit)
            End Get
            Set(ByVal value As EditMode)
                [ReadOnly] = (value <> EditMode.Edit)
                BackColor = Color.White
            End Set
        End Property
        ''' <summary>Whether control characters are shown; RichTextBox has no such view.</summary>
        Public Property ControlChars As Boolean

        ''' <summary>Replaces a range of the text, read-only or not (the program's own changes).</summary>
        Friend Sub ReplaceRange(ByVal start As Integer, ByVal length As Integer, ByVal value As String)
            Me.Select(start, length)
            SelectedText = If(value, "")
        End Sub
        ''' <summary>Replaces a range and keeps the caret on the text it stood at (table changes).</summary>
        Friend Sub ReplaceKeepingCaret(ByVal start As Integer, ByVal length As Integer, ByVal value As String)
            Dim caret As Integer = SelectionStart
            ReplaceRange(start, length, value)
            If start <= caret Then caret = Math.Max(start, caret + value.Length - length)
            Me.Select(caret, 0)
        End Sub
        Friend Function ImageCode(ByVal image As Image) As Integer
            Dim i As Integer = ImageTable.IndexOf(image)
            If i < 0 Then
                ' The stub stores each image as one character from U+E000 upward, so a document
                ' can hold at most &H1900 (6400) images, the size of Unicode's private use area
                ' U+E000 to U+F8FF; the library keeps images as separate objects and has no such
                ' cap.
                If ImageTable.Count >= &H1900 Then Throw New InvalidOperationException("Zu viele Bilder im Dokument.")
                ImageTable.Add(image)
                i = ImageTable.Count - 1
            End If
            Return &HE000 + i
        End Function
        Friend Function ImageOf(ByVal c As Char) As Image
            Dim i As Integer = AscW(c) - &HE000
            Return If(i >= 0 AndAlso i < ImageTable.Count, ImageTable(i), Nothing)
        End Function
        Friend Function ImageAt(ByVal pos As Integer) As Image
            If pos < 0 OrElse pos >= TextLength Then Return Nothing
            Return ImageOf(Text(pos))
        End Function
        ''' <summary>The place of a character in the document (from its top left), in twips.</summary>
        Friend Function DocumentPoint(ByVal pos As Integer) As Point
            Dim p0 As Point = GetPositionFromCharIndex(0), p As Point = GetPositionFromCharIndex(pos)
            Dim tw As Single = 1440 / Dpi()
            Return New Point(CInt((p.X - p0.X) * tw), CInt((p.Y - p0.Y) * tw))
        End Function
        Private Function Dpi() As Single
            Using g As Graphics = CreateGraphics()
                Return g.DpiX
            End Using
        End Function
        ''' <summary>The scrolled-off part of the document (twips). Setting it brings the text at
        ''' that height to the top of the view.</summary>
        Public Property ScrollLocation As Point
            Get
                Dim p0 As Point = GetPositionFromCharIndex(0)
                Return New Point(CInt(-p0.X * 1440 / Dpi()), CInt(-p0.Y * 1440 / Dpi()))
            End Get
            Set(ByVal value As Point)
                ' Only value.Y is used: a binary search finds the first character at or below that
                ' height, and value.X is ignored. In the library, setting ScrollLocation scrolls
                ' horizontally as well.
                Dim lo As Integer = 0, hi As Integer = TextLength
                While lo < hi
                    Dim m As Integer = (lo + hi) \ 2
                    If DocumentPoint(m).Y < value.Y Then lo = m + 1 Else hi = m
                End While
                Dim s As Integer = SelectionStart, l As Integer = SelectionLength
                Me.Select(TextLength, 0)
                ScrollToCaret()
                Me.Select(lo, 0)
                ScrollToCaret()
                Me.Select(s, l)
            End Set
        End Property
        Public Overloads Function Find(ByVal searchText As String, ByVal start As Integer, ByVal options As FindOptions) As Integer
            Dim i As Integer = Text.IndexOf(searchText, Math.Max(0, Math.Min(start, TextLength)), Comparison(options))
            If i >= 0 Then Me.Select(i, searchText.Length)
            Return i
        End Function
        Public Overloads Sub Find()
            SearchDialog.Open(Me, False)
        End Sub
        Public Sub Replace()
            SearchDialog.Open(Me, True)
        End Sub
#End Region

#Region "Changes and undo"
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            NoteChange()
        End Sub
        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If Not quiet Then RaiseEvent InputPositionChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>A change begins an undo step unless one is open; the step ends when the program is idle.</summary>
        Friend Sub NoteChange()
            If quiet Then Return
            If Not inUnit Then
                If stable Is Nothing Then stable = Snapshot()
                undoStack.Push(stable)
                redoStack.Clear()
                inUnit = True
                AddHandler Application.Idle, AddressOf EndStep
            End If
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Private Sub EndStep(ByVal sender As Object, ByVal e As EventArgs)
            RemoveHandler Application.Idle, AddressOf EndStep
            If inUnit Then
                inUnit = False
                stable = Snapshot()
            End If
        End Sub
        Private Function Snapshot() As String
            Return SelectionStart & ";" & RtfText.Export(Me, False)
        End Function
        Private Sub Restore(ByVal state As String)
            Dim cut As Integer = state.IndexOf(";"c)
            quiet = True
            Try
                RtfText.Import(Me, state.Substring(cut + 1), True)
                Me.Select(Math.Min(CInt(state.Substring(0, cut)), TextLength), 0)
            Finally
                quiet = False
            End Try
            stable = state
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Shadows ReadOnly Property CanUndo As Boolean
            Get
                Return undoStack.Count > 0
            End Get
        End Property
        Public Shadows ReadOnly Property CanRedo As Boolean
            Get
                Return redoStack.Count > 0
            End Get
        End Property
        Public Shadows Sub Undo()
            If [ReadOnly] OrElse undoStack.Count = 0 Then Return
            EndStep(Nothing, EventArgs.Empty)
            redoStack.Push(stable)
            Restore(undoStack.Pop())
        End Sub
        Public Shadows Sub Redo()
            If [ReadOnly] OrElse redoStack.Count = 0 Then Return
            EndStep(Nothing, EventArgs.Empty)
            undoStack.Push(stable)
            Restore(redoStack.Pop())
        End Sub
        Public Shadows Sub ClearUndo()
            RemoveHandler Application.Idle, AddressOf EndStep
            inUnit = False
            undoStack.Clear()
            redoStack.Clear()
            stable = Snapshot()
        End Sub
        Public Sub ResetContents()
            quiet = True
            Try
                Clear()
                ImageTable.Clear()
                Footer = Nothing
                HeaderGroups = ""
            Finally
                quiet = False
            End Try
            ClearUndo()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            RemoveHandler Application.Idle, AddressOf EndStep
            MyBase.Dispose(disposing)
        End Sub
#End Region

#Region "Clipboard and keys"
        Public ReadOnly Property CanCopy As Boolean
            Get
                Return SelectionLength > 0
            End Get
        End Property
        ''' <summary>Asked on every change, so the clipboard is looked at only when the control gets the focus.</summary>
        Public ReadOnly Property CanPaste As Boolean
            Get
                Return Not [ReadOnly] AndAlso clipboardFilled
            End Get
        End Property
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            Try
                clipboardFilled = Clipboard.ContainsText()
            Catch ex As Exception
                clipboardFilled = False
            End Try
            MyBase.OnGotFocus(e)
        End Sub
        Public Shadows Sub Copy()
            If SelectionLength = 0 Then Return
            Dim data As New DataObject()
            data.SetData(DataFormats.UnicodeText, SelectedText)
            data.SetData(DataFormats.Rtf, RtfText.Fix(SelectedRtf, SelectedText))
            Clipboard.SetDataObject(data, True)
            clipboardFilled = True
        End Sub
        Public Shadows Sub Cut()
            If [ReadOnly] OrElse SelectionLength = 0 Then Return
            Copy()
            SelectedText = ""
        End Sub
        Public Shadows Sub Paste()
            If [ReadOnly] Then Return
            Dim data As IDataObject = Clipboard.GetDataObject()
            If data Is Nothing Then Return
            If data.GetDataPresent(DataFormats.Rtf) Then
                RtfText.Import(Me, CStr(data.GetData(DataFormats.Rtf)), False)
                NoteChange()
            ElseIf data.GetDataPresent(DataFormats.UnicodeText) Then
                SelectedText = CStr(data.GetData(DataFormats.UnicodeText))
            End If
        End Sub
        ''' <summary>Mono's RichTextBox can fail to paint a selection after some edits: the view
        ''' is then painted again without it.</summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            Try
                MyBase.WndProc(m)
            Catch ex As IndexOutOfRangeException When m.Msg = &HF
                Me.Select(SelectionStart, 0)
                Invalidate()
            End Try
        End Sub
        ''' <summary>The editing keys go through the control's own clipboard and undo.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Control Or Keys.C, Keys.Control Or Keys.Insert : Copy()
                Case Keys.Control Or Keys.X, Keys.Shift Or Keys.Delete : Cut()
                Case Keys.Control Or Keys.V, Keys.Shift Or Keys.Insert : Paste()
                Case Keys.Control Or Keys.Z : Undo()
                Case Keys.Control Or Keys.Y : Redo()
                Case Else : Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
            Return True
        End Function
        ''' <summary>A click on an image selects it; a right click there raises ImageRightClicked
        ''' instead of opening the text's context menu.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim i As Integer = GetCharIndexFromPosition(e.Location)
            Dim onImage As Boolean = ImageAt(i) IsNot Nothing
            If e.Button = MouseButtons.Right Then
                If onImage AndAlso ContextMenuStrip IsNot Nothing Then
                    textMenu = ContextMenuStrip
                    ContextMenuStrip = Nothing
                ElseIf Not onImage AndAlso textMenu IsNot Nothing Then
                    ContextMenuStrip = textMenu
                    textMenu = Nothing
                End If
            End If
            MyBase.OnMouseDown(e)
            If onImage Then Me.Select(i, 1)
        End Sub
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right AndAlso Images.GetItem() IsNot Nothing Then RaiseEvent ImageRightClicked(Me, New ImageEventArgs())
        End Sub
#End Region

#Region "Files, print, PDF"
        Private Shared Function Filter(ByVal type As StreamType) As String
            Return If(type = StreamType.AdobePDF, "Adobe PDF (*.pdf)|*.pdf", "Richtext (*.rtf)|*.rtf")
        End Function
        Public Overloads Sub Load(ByVal fileName As String, ByVal streamType As StreamType)
            ' Only RTF can be read here; any other StreamType throws, whereas the library loads
            ' further formats such as HTML and plain text.
            If streamType <> StreamType.RichTextFormat Then Throw New ArgumentException("Dieses Format kann nicht geladen werden.")
            Dim rtf As String = File.ReadAllText(fileName, Encoding.GetEncoding(28591))
            quiet = True
            Try
                ImageTable.Clear()
                RtfText.Import(Me, rtf, True)
                Me.Select(0, 0)
            Finally
                quiet = False
            End Try
            ClearUndo()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Overloads Sub Load(ByVal fileName As String, ByVal streamType As StreamType, ByVal settings As LoadSettings)
            Load(fileName, streamType)
            settings.LoadedFile = fileName
            settings.LoadedStreamType = streamType
        End Sub
        Public Overloads Function Load(ByVal streamType As StreamType, ByVal settings As LoadSettings) As DialogResult
            Using dlg As New OpenFileDialog With {.Filter = Filter(streamType)}
                Dim result As DialogResult = dlg.ShowDialog(FindForm())
                If result = DialogResult.OK Then Load(dlg.FileName, streamType, settings)
                Return result
            End Using
        End Function
        Public Overloads Sub Save(ByVal fileName As String, ByVal streamType As StreamType)
            If streamType = StreamType.AdobePDF Then
                File.WriteAllBytes(fileName, Pages.Pdf(Me))
            Else
                File.WriteAllText(fileName, RtfText.Export(Me, True), Encoding.GetEncoding(28591))
            End If
        End Sub
        Public Overloads Sub Save(ByVal fileName As String, ByVal streamType As StreamType, ByVal settings As SaveSettings)
            Save(fileName, streamType)
            settings.SavedFile = fileName
            settings.SavedStreamType = streamType
        End Sub
        Public Overloads Function Save(ByVal streamType As StreamType, ByVal settings As SaveSettings) As DialogResult
            Using dlg As New SaveFileDialog With {.Filter = Filter(streamType)}
                Dim result As DialogResult = dlg.ShowDialog(FindForm())
                If result = DialogResult.OK Then Save(dlg.FileName, streamType, settings)
                Return result
            End Using
        End Function
        ''' <summary>Asks for the file name, then saves (AdobePDF: exports the pages as PDF).</summary>
        Public Overloads Sub Save(ByVal streamType As StreamType)
            Save(streamType, New SaveSettings())
        End Sub
        Public Sub Print(ByVal docName As String)
            Pages.Print(Me, docName)
        End Sub
#End Region

#Region "Dialogs"
        Public Sub FontDialog()
            Using dlg As New System.Windows.Forms.FontDialog With {.ShowColor = True, .Font = If(SelectionFont, Font), .Color = SelectionColor}
                If dlg.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                SelectionFont = dlg.Font
                SelectionColor = dlg.Color
                NoteChange()
            End Using
        End Sub
        Private Shared ReadOnly Alignments As System.Windows.Forms.HorizontalAlignment() = {System.Windows.Forms.HorizontalAlignment.Left, System.Windows.Forms.HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment.Right}
        ''' <summary>
        ''' This dialog offers only alignment and left and right indents; the library's own
        ''' paragraph dialog also sets line and paragraph spacing.
        ''' </summary>
        Public Sub ParagraphFormatDialog()
            Dim align As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
            align.Items.AddRange(New Object() {"Links", "Zentriert", "Rechts"})
            align.SelectedIndex = Array.IndexOf(Alignments, SelectionAlignment)
            Dim left As NumericUpDown = SearchDialog.Number(ToMm(SelectionIndent), 200), right As NumericUpDown = SearchDialog.Number(ToMm(SelectionRightIndent), 200)
            If Not SearchDialog.Ask(Me, "Absatz", "Ausrichtung", align, "Einzug links (mm)", left, "Einzug rechts (mm)", right) Then Return
            SelectionAlignment = Alignments(Math.Max(0, align.SelectedIndex))
            SelectionIndent = ToPixels(left.Value)
            SelectionRightIndent = ToPixels(right.Value)
            NoteChange()
        End Sub
        Public Sub TabDialog()
            Dim stops As New TextBox With {.Text = String.Join("; ", Array.ConvertAll(SelectionTabs, Function(p) ToMm(p).ToString()))}
            If Not SearchDialog.Ask(Me, "Tabulatoren", "Tabstopps (mm, mit ; getrennt)", stops) Then Return
            Dim list As New List(Of Integer)
            For Each part As String In stops.Text.Split(";"c)
                Dim mm As Decimal
                If Decimal.TryParse(part.Trim(), mm) AndAlso mm > 0 Then list.Add(ToPixels(mm))
            Next
            list.Sort()
            SelectionTabs = list.ToArray()
            NoteChange()
        End Sub
        Public Sub ListFormatDialog()
            Dim bullets As New CheckBox With {.Checked = SelectionBullet}
            Dim indent As NumericUpDown = SearchDialog.Number(ToMm(BulletIndent), 100)
            If Not SearchDialog.Ask(Me, "Aufzählung", "Aufzählungszeichen", bullets, "Einzug (mm)", indent) Then Return
            SelectionBullet = bullets.Checked
            BulletIndent = ToPixels(indent.Value)
            NoteChange()
        End Sub
        Public Sub ImageAttributesDialog()
            Dim image As Image = Images.GetItem()
            If image Is Nothing Then Return
            Dim size As NumericUpDown = SearchDialog.Number(image.Scale, 1000)
            Dim side As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
            side.Items.AddRange(New Object() {"Links", "Rechts"})
            side.SelectedIndex = CInt(image.Alignment)
            Dim ownLine As New CheckBox With {.Checked = image.OwnLine}
            If Not SearchDialog.Ask(Me, "Bild", "Größe (%)", size, "Ausrichtung", side, "Eigene Zeile", ownLine) Then Return
            image.Scale = Math.Max(1, CInt(size.Value))
            image.Alignment = CType(side.SelectedIndex, HorizontalAlignment)
            image.OwnLine = ownLine.Checked
            NoteChange()
        End Sub
        Public Sub TableFormatDialog()
            Dim border As NumericUpDown = SearchDialog.Number(CDec(TableBorder), 6)
            border.DecimalPlaces = 1
            border.Increment = 0.5D
            If Not SearchDialog.Ask(Me, "Tabelle", "Rahmenlinien (Punkt)", border) Then Return
            TableBorder = CSng(border.Value)
            NoteChange()
        End Sub
        Private Function ToMm(ByVal pixels As Integer) As Decimal
            Return Math.Round(CDec(pixels * 25.4 / Dpi()), 1)
        End Function
        Private Function ToPixels(ByVal mm As Decimal) As Integer
            Return CInt(mm / 25.4D * CDec(Dpi()))
        End Function
#End Region

    End Class

End Namespace
