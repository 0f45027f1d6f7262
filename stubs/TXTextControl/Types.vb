' Stand-in for TX Text Control (the commercial word-processing control, namespace TXTextControl):
' the small types of its API that the report editor (PrintFormEdit) uses. The document itself
' lives in TextControl, a Windows Forms RichTextBox; see TextControl.vb.
Imports System.Drawing
Imports System.Windows.Forms

Namespace TXTextControl

    Public Enum StreamType
        RichTextFormat = 1
        AdobePDF = 2
    End Enum

    Public Enum EditMode
        Edit
        ReadAndSelect
    End Enum

    Public Enum FindOptions
        MatchCase = 1
    End Enum

    Public Enum HeaderFooterType
        Footer = 2
    End Enum

    ''' <summary>Where an image stands on its line (both sides of the text line it is put on).</summary>
    Public Enum HorizontalAlignment
        CharacterLeft
        CharacterRight
    End Enum

    Public Enum ImageInsertionMode
        InsertTextLine = 1
    End Enum

    Public Enum TableAddPosition
        Before
        After
    End Enum

    Public Class LoadSettings
        Public Property LoadedFile As String
        Public Property LoadedStreamType As StreamType
    End Class

    Public Class SaveSettings
        Public Property SavedFile As String
        Public Property SavedStreamType As StreamType
    End Class

    ''' <summary>Paper size in 1/100 inch (A4 at first).</summary>
    Public Class PageSize
        Public Property Width As Single = 827
        Public Property Height As Single = 1169
    End Class

    ''' <summary>Page margins in 1/100 inch (2 cm at first).</summary>
    Public Class PageMargins
        Public Property Left As Single = 79
        Public Property Top As Single = 79
        Public Property Right As Single = 79
        Public Property Bottom As Single = 79
    End Class

    Public Class SectionFormat
        Private ReadOnly tc As TextControl
        Friend Sub New(ByVal owner As TextControl)
            tc = owner
        End Sub
        Public ReadOnly Property PageMargins As PageMargins
            Get
                Return tc.PageMargins
            End Get
        End Property
    End Class

    ''' <summary>The selection of the document body or of a footer.</summary>
    Public Class Selection
        Private ReadOnly tc As TextControl
        Private ReadOnly hf As HeaderFooter
        Friend Sub New(ByVal owner As TextControl)
            tc = owner
        End Sub
        Friend Sub New(ByVal footer As HeaderFooter)
            hf = footer
            tc = footer.Owner
        End Sub
        ''' <summary>Setting it moves the caret there (an empty selection).</summary>
        Public Property Start As Integer
            Get
                Return If(hf Is Nothing, tc.SelectionStart, hf.SelStart)
            End Get
            Set(ByVal value As Integer)
                If hf Is Nothing Then
                    tc.Select(value, 0)
                Else
                    hf.SelStart = Math.Max(0, Math.Min(value, hf.Text.Length))
                    hf.SelLength = 0
                End If
            End Set
        End Property
        ''' <summary>-1 selects to the end of the text.</summary>
        Public Property Length As Integer
            Get
                Return If(hf Is Nothing, tc.SelectionLength, hf.SelLength)
            End Get
            Set(ByVal value As Integer)
                If hf Is Nothing Then
                    tc.Select(tc.SelectionStart, If(value < 0, tc.TextLength - tc.SelectionStart, value))
                Else
                    hf.SelLength = If(value < 0, hf.Text.Length - hf.SelStart, Math.Min(value, hf.Text.Length - hf.SelStart))
                End If
            End Set
        End Property
        ''' <summary>Setting it replaces the selection; the caret ends right after the new text.</summary>
        Public Property Text As String
            Get
                Return If(hf Is Nothing, tc.SelectedText, hf.Text.Substring(hf.SelStart, hf.SelLength))
            End Get
            Set(ByVal value As String)
                If hf Is Nothing Then
                    tc.ReplaceRange(tc.SelectionStart, tc.SelectionLength, value)
                Else
                    hf.Text = hf.Text.Remove(hf.SelStart, hf.SelLength).Insert(hf.SelStart, If(value, ""))
                    hf.SelStart += If(value, "").Length
                    hf.SelLength = 0
                    tc.NoteChange()
                End If
            End Set
        End Property
        Public ReadOnly Property SectionFormat As SectionFormat
            Get
                Return New SectionFormat(tc)
            End Get
        End Property
    End Class

    ''' <summary>The caret: its index in Text and its place in the document (twips).</summary>
    Public Class InputPosition
        Private ReadOnly tc As TextControl
        Friend Sub New(ByVal owner As TextControl)
            tc = owner
        End Sub
        Public ReadOnly Property TextPosition As Integer
            Get
                Return tc.SelectionStart
            End Get
        End Property
        Public ReadOnly Property Location As Point
            Get
                Return tc.DocumentPoint(tc.SelectionStart)
            End Get
        End Property
    End Class

    ''' <summary>The document's one section: TextControl.Sections, the section it gives and the
    ''' section's headers and footers are all this object.</summary>
    Public Class Section
        Private ReadOnly tc As TextControl
        Friend Sub New(ByVal owner As TextControl)
            tc = owner
        End Sub
        Public Function GetItem() As Section
            Return Me
        End Function
        Public ReadOnly Property HeadersAndFooters As Section
            Get
                Return Me
            End Get
        End Property
        ''' <summary>The footer (read from the RTF's \footer group), or Nothing.</summary>
        Public Function GetItem(ByVal type As HeaderFooterType) As HeaderFooter
            Return tc.Footer
        End Function
    End Class

    ''' <summary>A footer: plain text, printed at the foot of every page.</summary>
    Public Class HeaderFooter
        Friend ReadOnly Owner As TextControl
        Friend Text As String
        Friend SelStart, SelLength As Integer
        Private ReadOnly sel As Selection
        Friend Sub New(ByVal tc As TextControl, ByVal footerText As String)
            Owner = tc
            Text = footerText
            sel = New Selection(Me)
        End Sub
        Public ReadOnly Property Selection As Selection
            Get
                Return sel
            End Get
        End Property
        ''' <summary>Selects the first hit at or after start; returns its index or -1.</summary>
        Public Function Find(ByVal searchText As String, ByVal start As Integer, ByVal options As FindOptions) As Integer
            Dim i As Integer = Text.IndexOf(searchText, Math.Min(start, Text.Length), TextControl.Comparison(options))
            If i >= 0 Then
                SelStart = i
                SelLength = searchText.Length
            End If
            Return i
        End Function
    End Class

    Public Class ImageEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The control's bars: shown or hidden by the editor.</summary>
    Public Class ButtonBar
        Inherits Control
    End Class

    Public Class RulerBar
        Inherits Control
    End Class

    Public Class StatusBar
        Inherits Control
    End Class

End Namespace
