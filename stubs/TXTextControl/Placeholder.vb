' COMPILE-ONLY SKELETON of the TX Text Control stand-in API (to be replaced by the real stand-in).
Imports System.Drawing
Imports System.Windows.Forms
Namespace TXTextControl
    Public Enum StreamType
        RichTextFormat = 1
        AdobePDF = 2
    End Enum
    Public Enum EditMode
        Edit
        [ReadAndSelect]
    End Enum
    Public Enum FindOptions
        NoMessageBox = 0
        MatchCase = 1
    End Enum
    Public Enum HeaderFooterType
        Header
        Footer
    End Enum
    Public Enum HorizontalAlignment
        CharacterLeft
        CharacterRight
    End Enum
    Public Enum ImageInsertionMode
        AsCharacter
        InsertTextLine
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
    Public Class PageMargins
        Public Property Top As Double
    End Class
    Public Class SectionFormat
        Public ReadOnly Property PageMargins As New PageMargins
    End Class
    Public Class Selection
        Public Property Start As Integer
        Public Property Text As String
        Public ReadOnly Property SectionFormat As New SectionFormat
    End Class
    Public Class InputPosition
        Public Property TextPosition As Integer
        Public Property Location As Point
    End Class
    Public Class Image
        Public Sub New(img As System.Drawing.Image)
        End Sub
        Public Sub New(fileName As String, filterIndex As Integer)
        End Sub
    End Class
    Public Class ImageCollection
        Public Sub Add(img As Image, alignment As HorizontalAlignment, textPosition As Integer, mode As ImageInsertionMode)
        End Sub
        Public Sub Add(img As Image, textPosition As Integer)
        End Sub
        Public Function GetItem() As Image
            Return Nothing
        End Function
        Public ReadOnly Property ImportFilters As String = ""
    End Class
    Public Class TableCell
        Public Sub [Select]()
        End Sub
    End Class
    Public Class TableRow
        Public Sub [Select]()
        End Sub
    End Class
    Public Class TableColumn
        Public Sub [Select]()
        End Sub
    End Class
    Public Class TableCellCollection
        Public Function GetItem() As TableCell
            Return Nothing
        End Function
    End Class
    Public Class TableRowCollection
        Public Sub Add(position As TableAddPosition, count As Integer)
        End Sub
        Public Sub Remove()
        End Sub
        Public Function GetItem() As TableRow
            Return Nothing
        End Function
        Public ReadOnly Property CanAdd As Boolean
        Public ReadOnly Property CanRemove As Boolean
    End Class
    Public Class TableColumnCollection
        Public Sub Add(position As TableAddPosition)
        End Sub
        Public Sub Remove()
        End Sub
        Public Function GetItem() As TableColumn
            Return Nothing
        End Function
        Public ReadOnly Property CanAdd As Boolean
        Public ReadOnly Property CanRemove As Boolean
    End Class
    Public Class Table
        Public ReadOnly Property Columns As New TableColumnCollection
        Public ReadOnly Property Rows As New TableRowCollection
        Public ReadOnly Property Cells As New TableCellCollection
        Public Sub [Select]()
        End Sub
        Public Sub MergeCells()
        End Sub
        Public Sub SplitCells()
        End Sub
        Public Sub Split(position As TableAddPosition)
        End Sub
        Public ReadOnly Property CanMergeCells As Boolean
        Public ReadOnly Property CanSplitCells As Boolean
        Public ReadOnly Property CanSplit As Boolean
    End Class
    Public Class TableCollection
        Public Property GridLines As Boolean
        Public Function GetItem() As Table
            Return Nothing
        End Function
        Public Sub Add()
        End Sub
        Public Sub Remove()
        End Sub
        Public ReadOnly Property CanAdd As Boolean
    End Class
    Public Class HeaderFooter
        Public ReadOnly Property Selection As New Selection
        Public Function Find(text As String, start As Integer, options As FindOptions) As Integer
            Return -1
        End Function
    End Class
    Public Class HeaderFooterCollection
        Public Function GetItem(type As HeaderFooterType) As HeaderFooter
            Return Nothing
        End Function
    End Class
    Public Class Section
        Public ReadOnly Property HeadersAndFooters As New HeaderFooterCollection
    End Class
    Public Class SectionCollection
        Public Function GetItem() As Section
            Return New Section
        End Function
    End Class
    Public Class ImageEventArgs
        Inherits EventArgs
    End Class
    Public Class TextControl
        Inherits System.Windows.Forms.Control
        Public Event Changed As EventHandler
        Public Event InputPositionChanged As EventHandler
        Public Event ImageRightClicked(sender As Object, e As ImageEventArgs)
        Public ReadOnly Property Selection As New Selection
        Public ReadOnly Property Images As New ImageCollection
        Public ReadOnly Property Tables As New TableCollection
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property InputPosition As New InputPosition
        Public Property ScrollLocation As Point
        Public Property EditMode As EditMode
        Public Property ControlChars As Boolean
        Public ReadOnly Property CanCopy As Boolean
        Public ReadOnly Property CanPaste As Boolean
        Public ReadOnly Property CanUndo As Boolean
        Public ReadOnly Property CanRedo As Boolean
        Public Function Find(text As String, start As Integer, options As FindOptions) As Integer
            Return -1
        End Function
        Public Sub Find()
        End Sub
        Public Sub Replace()
        End Sub
        Public Sub Load(fileName As String, type As StreamType)
        End Sub
        Public Sub Load(fileName As String, type As StreamType, settings As LoadSettings)
        End Sub
        Public Function Load(type As StreamType, settings As LoadSettings) As DialogResult
            Return DialogResult.Cancel
        End Function
        Public Sub Save(fileName As String, type As StreamType)
        End Sub
        Public Sub Save(fileName As String, type As StreamType, settings As SaveSettings)
        End Sub
        Public Function Save(type As StreamType, settings As SaveSettings) As DialogResult
            Return DialogResult.Cancel
        End Function
        Public Sub Save(type As StreamType)
        End Sub
        Public Sub Print(docName As String)
        End Sub
        Public Sub ResetContents()
        End Sub
        Public Sub ClearUndo()
        End Sub
        Public Sub Cut()
        End Sub
        Public Sub Copy()
        End Sub
        Public Sub Paste()
        End Sub
        Public Sub Undo()
        End Sub
        Public Sub Redo()
        End Sub
        Public Sub SelectAll()
        End Sub
        Public Sub FontDialog()
        End Sub
        Public Sub ParagraphFormatDialog()
        End Sub
        Public Sub TabDialog()
        End Sub
        Public Sub ListFormatDialog()
        End Sub
        Public Sub ImageAttributesDialog()
        End Sub
        Public Sub TableFormatDialog()
        End Sub
    End Class
    Public Class ButtonBar
        Inherits System.Windows.Forms.Control
    End Class
    Public Class RulerBar
        Inherits System.Windows.Forms.Control
    End Class
    Public Class StatusBar
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
