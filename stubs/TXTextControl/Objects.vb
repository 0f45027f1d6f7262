' Stand-in for TX Text Control (the commercial word-processing control, namespace TXTextControl):
' images and tables. RichTextBox can't show either, so both are kept in the document's text:
' an image is one character of the private use area (U+E000 + its number in the control's image
' table), a table row is a paragraph whose cells each end with "│" (U+2502). Every call so acts
' on the text that is shown, searched, saved, printed and exported.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace TXTextControl

    Public Class Image
        Friend ReadOnly Picture As System.Drawing.Image
        Friend Alignment As HorizontalAlignment = HorizontalAlignment.CharacterLeft
        Friend OwnLine As Boolean
        ''' <summary>Size in per cent of the picture's own size (image attributes dialog).</summary>
        Friend Scale As Integer = 100
        Public Sub New(ByVal picture As System.Drawing.Image)
            Me.Picture = picture
        End Sub
        ''' <summary>Reads the picture from the file; the filter index only names the filter the
        ''' user chose, the format is read from the file itself.</summary>
        Public Sub New(ByVal fileName As String, ByVal filterIndex As Integer)
            Picture = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(fileName)))
        End Sub
    End Class

    Public Class ImageCollection
        Private ReadOnly tc As TextControl
        Friend Sub New(ByVal owner As TextControl)
            tc = owner
        End Sub
        Public ReadOnly Property ImportFilters As String
            Get
                Return "Alle Grafiken|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff|Bitmap (*.bmp)|*.bmp|GIF (*.gif)|*.gif|JPEG (*.jpg)|*.jpg;*.jpeg|PNG (*.png)|*.png|TIFF (*.tif)|*.tif;*.tiff"
            End Get
        End Property
        ''' <summary>Puts the image on its own text line at textPosition, left or right.</summary>
        Public Sub Add(ByVal image As Image, ByVal alignment As HorizontalAlignment, ByVal textPosition As Integer, ByVal insertionMode As ImageInsertionMode)
            image.Alignment = alignment
            image.OwnLine = (insertionMode = ImageInsertionMode.InsertTextLine)
            Add(image, textPosition)
        End Sub
        ''' <summary>Puts the image into the text at textPosition, as a character. An image
        ''' without a picture adds nothing. The caret stays in front of it.</summary>
        Public Sub Add(ByVal image As Image, ByVal textPosition As Integer)
            If image Is Nothing OrElse image.Picture Is Nothing Then Return
            Dim caret As Integer = tc.SelectionStart
            tc.ReplaceRange(textPosition, 0, ChrW(tc.ImageCode(image)))
            tc.Select(If(caret > textPosition, caret + 1, caret), 0)
        End Sub
        ''' <summary>The selected image (a selection of just that character), or Nothing.</summary>
        Public Function GetItem() As Image
            If tc.SelectionLength <> 1 Then Return Nothing
            Return tc.ImageAt(tc.SelectionStart)
        End Function
    End Class

    Public Class TableCollection
        Private ReadOnly tc As TextControl
        Friend Sub New(ByVal owner As TextControl)
            tc = owner
        End Sub
        ''' <summary>Whether cell borders are shown while editing (the "│" marks are always shown).</summary>
        Public Property GridLines As Boolean

        ''' <summary>The table at the caret, or Nothing.</summary>
        Public Function GetItem() As Table
            Return Table.At(tc, tc.SelectionStart)
        End Function
        Public ReadOnly Property CanAdd As Boolean
            Get
                Return Not tc.ReadOnly AndAlso GetItem() Is Nothing
            End Get
        End Property
        ''' <summary>Inserts a table of 3 rows and 3 columns at the caret; the caret goes into its first cell.</summary>
        Public Sub Add()
            Dim t As String = tc.Text
            Dim pos As Integer = tc.SelectionStart
            Dim before As String = If(pos > 0 AndAlso t(pos - 1) <> vbLf, vbLf, "")
            Dim row As String = New String(Table.Bar, 3)
            tc.ReplaceRange(pos, tc.SelectionLength, before & row & vbLf & row & vbLf & row & vbLf)
            tc.Select(pos + before.Length, 0)
        End Sub
        Public Sub Remove()
            Dim tab As Table = GetItem()
            If tab Is Nothing Then Return
            Dim rows As List(Of Point) = tab.RowRanges()
            Dim last As Integer = rows(rows.Count - 1).Y
            tc.ReplaceRange(tab.First, Math.Min(last + 1, tc.TextLength) - tab.First, "")
        End Sub
    End Class

    ''' <summary>A table: the run of row paragraphs around the caret, as found when it was asked for.</summary>
    Public Class Table
        Friend Const Bar As Char = ChrW(&H2502)
        Friend ReadOnly tc As TextControl
        Friend ReadOnly First, Row, Column As Integer
        Private Sub New(ByVal owner As TextControl, ByVal firstRow As Integer, ByVal rowIndex As Integer, ByVal columnIndex As Integer)
            tc = owner
            First = firstRow
            Row = rowIndex
            Column = columnIndex
        End Sub
        Friend Shared Function ParaStart(ByVal t As String, ByVal pos As Integer) As Integer
            Return If(pos <= 0, 0, t.LastIndexOf(vbLf, pos - 1) + 1)
        End Function
        Friend Shared Function ParaEnd(ByVal t As String, ByVal pos As Integer) As Integer
            Dim e As Integer = t.IndexOf(vbLf, Math.Min(pos, t.Length))
            Return If(e < 0, t.Length, e)
        End Function
        Friend Shared Function IsRow(ByVal para As String) As Boolean
            Return para.Length > 0 AndAlso para(para.Length - 1) = Bar
        End Function
        Friend Shared Function At(ByVal tc As TextControl, ByVal pos As Integer) As Table
            Dim t As String = tc.Text
            Dim ps As Integer = ParaStart(t, pos)
            If Not IsRow(t.Substring(ps, ParaEnd(t, ps) - ps)) Then Return Nothing
            Dim first As Integer = ps, row As Integer = 0
            While first > 0 AndAlso IsRow(t.Substring(ParaStart(t, first - 1), first - 1 - ParaStart(t, first - 1)))
                first = ParaStart(t, first - 1)
                row += 1
            End While
            Dim col As Integer = t.Substring(ps, pos - ps).Split(Bar).Length - 1
            Return New Table(tc, first, row, col)
        End Function
        ''' <summary>Start (X) and end (Y, at its line break) of every row.</summary>
        Friend Function RowRanges() As List(Of Point)
            Dim t As String = tc.Text
            Dim list As New List(Of Point)
            Dim s As Integer = First
            Do
                Dim e As Integer = ParaEnd(t, s)
                If Not IsRow(t.Substring(s, e - s)) Then Exit Do
                list.Add(New Point(s, e))
                If e >= t.Length Then Exit Do
                s = e + 1
            Loop
            Return list
        End Function
        ''' <summary>Start (X) and end (Y, at its "│") of cell col of a row; the last cell if the row has fewer.</summary>
        Friend Function CellRange(ByVal rowRange As Point, ByVal col As Integer) As Point
            Dim t As String = tc.Text
            Dim s As Integer = rowRange.X
            Dim e As Integer = t.IndexOf(Bar, s)
            For k As Integer = 1 To col
                If e + 1 >= rowRange.Y Then Exit For
                s = e + 1
                e = t.IndexOf(Bar, s)
            Next
            Return New Point(s, e)
        End Function
        ''' <summary>The rows; Rows.GetItem() is the caret's row (the same object).</summary>
        Public ReadOnly Property Rows As TableRow
            Get
                Return New TableRow(Me)
            End Get
        End Property
        Public ReadOnly Property Columns As TableColumn
            Get
                Return New TableColumn(Me)
            End Get
        End Property
        Public ReadOnly Property Cells As TableCell
            Get
                Return New TableCell(Me)
            End Get
        End Property
        Public Sub [Select]()
            Dim rows As List(Of Point) = RowRanges()
            tc.Select(First, rows(rows.Count - 1).Y - First)
        End Sub
        ''' <summary>"│" inside the selection that end a cell but not a row: merging turns them into blanks.</summary>
        Private Function InnerBars() As List(Of Integer)
            Dim list As New List(Of Integer)
            Dim t As String = tc.Text
            For p As Integer = tc.SelectionStart To tc.SelectionStart + tc.SelectionLength - 2
                If t(p) = Bar AndAlso p + 1 < t.Length AndAlso t(p + 1) <> vbLf Then list.Add(p)
            Next
            Return list
        End Function
        Public ReadOnly Property CanMergeCells As Boolean
            Get
                Return Not tc.ReadOnly AndAlso InnerBars().Count > 0
            End Get
        End Property
        Public Sub MergeCells()
            For Each p As Integer In InnerBars()
                tc.ReplaceKeepingCaret(p, 1, " ")
            Next
        End Sub
        Public ReadOnly Property CanSplitCells As Boolean
            Get
                Return Not tc.ReadOnly
            End Get
        End Property
        ''' <summary>Splits the cell at the caret into two.</summary>
        Public Sub SplitCells()
            tc.ReplaceRange(tc.SelectionStart, 0, Bar)
        End Sub
        Public ReadOnly Property CanSplit As Boolean
            Get
                Return Not tc.ReadOnly AndAlso RowRanges().Count > 1
            End Get
        End Property
        ''' <summary>Splits the table above or below the caret's row by an empty paragraph.</summary>
        Public Sub Split(ByVal position As TableAddPosition)
            Dim r As Point = RowRanges()(Row)
            If position = TableAddPosition.Before Then
                tc.ReplaceKeepingCaret(r.X, 0, vbLf)
            Else
                tc.ReplaceKeepingCaret(r.Y, 0, vbLf)
            End If
        End Sub
    End Class

    Public Class TableRow
        Private ReadOnly tab As Table
        Friend Sub New(ByVal table As Table)
            tab = table
        End Sub
        Public ReadOnly Property CanAdd As Boolean
            Get
                Return Not tab.tc.ReadOnly
            End Get
        End Property
        Public ReadOnly Property CanRemove As Boolean
            Get
                Return Not tab.tc.ReadOnly AndAlso tab.RowRanges().Count > 1
            End Get
        End Property
        ''' <summary>Adds count empty rows, with as many cells as the caret's row, above or below it.</summary>
        Public Sub Add(ByVal position As TableAddPosition, ByVal count As Integer)
            Dim r As Point = tab.RowRanges()(tab.Row)
            Dim t As String = tab.tc.Text
            Dim cells As New String(Table.Bar, t.Substring(r.X, r.Y - r.X).Split(Table.Bar).Length - 1)
            Dim rows As String = ""
            For k As Integer = 1 To count
                rows &= cells & vbLf
            Next
            If position = TableAddPosition.Before Then
                tab.tc.ReplaceKeepingCaret(r.X, 0, rows)
            Else
                tab.tc.ReplaceKeepingCaret(r.Y, 0, vbLf & rows.Substring(0, rows.Length - 1))
            End If
        End Sub
        Public Sub Remove()
            Dim r As Point = tab.RowRanges()(tab.Row)
            If r.Y < tab.tc.TextLength Then
                tab.tc.ReplaceKeepingCaret(r.X, r.Y - r.X + 1, "")
            Else
                tab.tc.ReplaceKeepingCaret(r.X - 1, r.Y - r.X + 1, "")
            End If
        End Sub
        Public Function GetItem() As TableRow
            Return Me
        End Function
        Public Sub [Select]()
            Dim r As Point = tab.RowRanges()(tab.Row)
            tab.tc.Select(r.X, r.Y - r.X)
        End Sub
    End Class

    Public Class TableColumn
        Private ReadOnly tab As Table
        Friend Sub New(ByVal table As Table)
            tab = table
        End Sub
        Public ReadOnly Property CanAdd As Boolean
            Get
                Return Not tab.tc.ReadOnly
            End Get
        End Property
        Public ReadOnly Property CanRemove As Boolean
            Get
                Dim r As Point = tab.RowRanges()(tab.Row)
                Return Not tab.tc.ReadOnly AndAlso tab.tc.Text.Substring(r.X, r.Y - r.X).Split(Table.Bar).Length > 2
            End Get
        End Property
        ''' <summary>Adds an empty cell left or right of the caret's column in every row (last row first).</summary>
        Public Sub Add(ByVal position As TableAddPosition)
            Dim rows As List(Of Point) = tab.RowRanges()
            For k As Integer = rows.Count - 1 To 0 Step -1
                Dim c As Point = tab.CellRange(rows(k), tab.Column)
                tab.tc.ReplaceKeepingCaret(If(position = TableAddPosition.Before, c.X, c.Y + 1), 0, Table.Bar)
            Next
        End Sub
        ''' <summary>Removes the caret's column from every row that has more than one cell.</summary>
        Public Sub Remove()
            Dim rows As List(Of Point) = tab.RowRanges()
            For k As Integer = rows.Count - 1 To 0 Step -1
                If tab.tc.Text.Substring(rows(k).X, rows(k).Y - rows(k).X).Split(Table.Bar).Length > 2 Then
                    Dim c As Point = tab.CellRange(rows(k), tab.Column)
                    tab.tc.ReplaceKeepingCaret(c.X, c.Y - c.X + 1, "")
                End If
            Next
        End Sub
        Public Function GetItem() As TableColumn
            Return Me
        End Function
        ''' <summary>RichTextBox selects one range, so a column's selection spans its cells from the first row to the last.</summary>
        Public Sub [Select]()
            Dim rows As List(Of Point) = tab.RowRanges()
            Dim s As Integer = tab.CellRange(rows(0), tab.Column).X
            tab.tc.Select(s, tab.CellRange(rows(rows.Count - 1), tab.Column).Y - s)
        End Sub
    End Class

    Public Class TableCell
        Private ReadOnly tab As Table
        Friend Sub New(ByVal table As Table)
            tab = table
        End Sub
        Public Function GetItem() As TableCell
            Return Me
        End Function
        Public Sub [Select]()
            Dim c As Point = tab.CellRange(tab.RowRanges()(tab.Row), tab.Column)
            tab.tc.Select(c.X, c.Y - c.X)
        End Sub
    End Class




End Namespace
