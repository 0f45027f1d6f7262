' Stand-in for TX Text Control (the commercial word-processing control, namespace TXTextControl):
' pages for printing and PDF export. The document's text is laid out on the control's page size
' and margins in one font (Helvetica/Arial 10 pt): paragraphs wrapped, tabs, images (inline, or on
' their own line left or right), table rows as ruled cells, form feeds as page breaks, and the
' footer at the foot of every page. The PDF is written here (PDF 1.4, text and JPEG images).
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Namespace TXTextControl

    ''' <summary>One thing on a page, in points from the page's top left: text (top of its line), image or line.</summary>
    Friend Class PageItem
        Friend X, Y, W, H As Single
        Friend Text As String
        Friend Picture As System.Drawing.Image
    End Class

    Friend Module Pages
        Private Const FontSize As Single = 10, LineHeight As Single = 12.5F, TabWidth As Single = 35.4F
        Friend Function Layout(ByVal tc As TextControl) As List(Of List(Of PageItem))
            Dim pages As New List(Of List(Of PageItem))
            Dim pw As Single = tc.PageSize.Width * 0.72F, ph As Single = tc.PageSize.Height * 0.72F
            Dim left As Single = tc.PageMargins.Left * 0.72F, top As Single = tc.PageMargins.Top * 0.72F
            Dim width As Single = pw - left - tc.PageMargins.Right * 0.72F, bottom As Single = ph - tc.PageMargins.Bottom * 0.72F
            Dim page As List(Of PageItem) = Nothing
            Dim y As Single
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp), f As New Font("Arial", FontSize, GraphicsUnit.Point)
                g.PageUnit = GraphicsUnit.Point
                Dim format As New StringFormat(StringFormat.GenericTypographic)
                format.FormatFlags = format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
                Dim measure As Func(Of String, Single) = Function(s) g.MeasureString(s, f, PointF.Empty, format).Width
                Dim footer As List(Of List(Of PageItem)) = Nothing
                If tc.Footer IsNot Nothing Then footer = WrapLines(tc, tc.Footer.Text, width, measure)
                ' Each new page gets only the footer lines, set just below the bottom margin.
                ' Header groups read from RTF are never drawn on a page in this stub, unlike TX
                ' Text Control, which shows and prints a document's headers.
                Dim newPage As Action =
                    Sub()
                        page = New List(Of PageItem)
                        pages.Add(page)
                        y = top
                        If footer Is Nothing Then Return
                        Dim fy As Single = bottom + LineHeight / 2
                        For Each line As List(Of PageItem) In footer
                            Place(page, line, left, fy)
                            fy += LineHeight
                        Next
                    End Sub
                newPage()
                For Each para As String In tc.Text.Split(ChrW(10))
                    Dim parts As String() = para.Split(ChrW(12))
                    For k As Integer = 0 To parts.Length - 1
                        If k > 0 Then newPage()
                        If Table.IsRow(parts(k)) Then
                            Dim cells As String() = parts(k).Substring(0, parts(k).Length - 1).Split(Table.Bar)
                            Dim cw As Single = width / cells.Length
                            Dim wrapped As New List(Of List(Of List(Of PageItem)))
                            Dim rowHeight As Single = 0
                            For Each cell As String In cells
                                Dim lines As List(Of List(Of PageItem)) = WrapLines(tc, cell, cw - 4, measure)
                                wrapped.Add(lines)
                                rowHeight = Math.Max(rowHeight, Height(lines) + 4)
                            Next
                            If y + rowHeight > bottom AndAlso y > top Then newPage()
                            For c As Integer = 0 To cells.Length - 1
                                Dim ly As Single = y + 2
                                For Each line As List(Of PageItem) In wrapped(c)
                                    Place(page, line, left + c * cw + 2, ly)
                                    ly += LineHeightOf(line)
                                Next
                                If tc.TableBorder > 0 Then
                                    page.Add(New PageItem With {.X = left + c * cw, .Y = y, .W = cw, .H = rowHeight, .Text = Nothing})
                                End If
                            Next
                            y += rowHeight
                        Else
                            For Each line As List(Of PageItem) In WrapLines(tc, parts(k), width, measure)
                                Dim h As Single = LineHeightOf(line)
                                If y + h > bottom AndAlso y > top Then newPage()
                                Place(page, line, left, y)
                                y += h
                            Next
                        End If
                    Next
                Next
            End Using
            Return pages
        End Function
        Private Function LineHeightOf(ByVal line As List(Of PageItem)) As Single
            Dim h As Single = LineHeight
            For Each item As PageItem In line
                If item.Picture IsNot Nothing Then h = Math.Max(h, item.H + 2)
            Next
            Return h
        End Function
        Private Function Height(ByVal lines As List(Of List(Of PageItem))) As Single
            Dim h As Single = 0
            For Each line As List(Of PageItem) In lines
                h += LineHeightOf(line)
            Next
            Return h
        End Function
        ''' <summary>Puts a laid-out line on the page at (x, y); images sit on the line's foot.</summary>
        Private Sub Place(ByVal page As List(Of PageItem), ByVal line As List(Of PageItem), ByVal x As Single, ByVal y As Single)
            Dim h As Single = LineHeightOf(line)
            For Each item As PageItem In line
                Dim top As Single = If(item.Picture Is Nothing, y + h - LineHeight, y + h - 2 - item.H)
                page.Add(New PageItem With {.X = x + item.X, .Y = top, .W = item.W, .H = item.H, .Text = item.Text, .Picture = item.Picture})
            Next
        End Sub
        ''' <summary>Wraps one paragraph into lines of items with X relative to the line's start.</summary>
        Private Function WrapLines(ByVal tc As TextControl, ByVal para As String, ByVal width As Single, ByVal measure As Func(Of String, Single)) As List(Of List(Of PageItem))
            Dim lines As New List(Of List(Of PageItem))
            Dim line As New List(Of PageItem)
            Dim x As Single = 0
            Dim flush As Action = Sub()
                                      lines.Add(line)
                                      line = New List(Of PageItem)
                                      x = 0
                                  End Sub
            Dim tokens As New List(Of String)
            Dim word As New StringBuilder
            For Each c As Char In para
                If c = ChrW(9) OrElse tc.ImageOf(c) IsNot Nothing Then
                    If word.Length > 0 Then tokens.Add(word.ToString())
                    tokens.Add(c)
                    word.Clear()
                Else
                    word.Append(c)
                    If c = " "c Then
                        tokens.Add(word.ToString())
                        word.Clear()
                    End If
                End If
            Next
            If word.Length > 0 Then tokens.Add(word.ToString())
            For Each token As String In tokens
                Dim image As Image = If(token.Length = 1, tc.ImageOf(token(0)), Nothing)
                If token = vbTab Then
                    x = (Math.Floor(x / TabWidth) + 1) * TabWidth
                    If x > width Then flush()
                ElseIf image IsNot Nothing Then
                    Dim dpi As Single = If(image.Picture.HorizontalResolution > 0, image.Picture.HorizontalResolution, 96)
                    Dim w As Single = image.Picture.Width * 72.0F / dpi * image.Scale / 100
                    Dim h As Single = image.Picture.Height * 72.0F / dpi * image.Scale / 100
                    If w > width Then
                        h = h * width / w
                        w = width
                    End If
                    If image.OwnLine Then
                        If line.Count > 0 Then flush()
                        line.Add(New PageItem With {.X = If(image.Alignment = HorizontalAlignment.CharacterRight, width - w, 0), .W = w, .H = h, .Picture = image.Picture})
                        flush()
                    Else
                        If x + w > width AndAlso line.Count > 0 Then flush()
                        line.Add(New PageItem With {.X = x, .W = w, .H = h, .Picture = image.Picture})
                        x += w
                    End If
                Else
                    Dim w As Single = measure(token)
                    If x + measure(token.TrimEnd()) > width AndAlso x > 0 Then flush()
                    Dim last As PageItem = If(line.Count > 0, line(line.Count - 1), Nothing)
                    If last IsNot Nothing AndAlso last.Text IsNot Nothing AndAlso last.X + last.W = x Then
                        last.Text &= token   ' one run of text per stretch of line, set in the font's own spacing
                        last.W += w
                    Else
                        line.Add(New PageItem With {.X = x, .W = w, .H = FontSize, .Text = token})
                    End If
                    x += w
                End If
            Next
            If line.Count > 0 OrElse lines.Count = 0 Then lines.Add(line)
            Return lines
        End Function
        Private Function N(ByVal value As Single) As String
            Return value.ToString("0.##", CultureInfo.InvariantCulture)
        End Function
        ''' <summary>The document as a PDF file (Helvetica, WinAnsiEncoding; images as JPEG).</summary>
        Friend Function Pdf(ByVal tc As TextControl) As Byte()
            Dim pages As List(Of List(Of PageItem)) = Layout(tc)
            Dim ph As Single = tc.PageSize.Height * 0.72F, pw As Single = tc.PageSize.Width * 0.72F
            Dim ansi As Encoding = Encoding.GetEncoding(1252)
            ' The PDF names the standard Helvetica font and writes all text through code page
            ' 1252, so characters outside that code page do not come out as themselves. TX Text
            ' Control's own PDF export keeps the document's fonts and characters.
            Dim objects As New List(Of Byte()) From {Nothing, Nothing, ansi.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")}
            Dim imageObjects As New Dictionary(Of System.Drawing.Image, Integer)
            Dim kids As New StringBuilder
            For Each page As List(Of PageItem) In pages
                Dim content As New StringBuilder
                Dim used As New StringBuilder
                For Each item As PageItem In page
                    If item.Picture IsNot Nothing Then
                        If Not imageObjects.ContainsKey(item.Picture) Then
                            objects.Add(Jpeg(item.Picture, ansi))
                            imageObjects(item.Picture) = objects.Count
                        End If
                        Dim name As String = "/Im" & imageObjects(item.Picture)
                        If used.ToString().IndexOf(name & " ") < 0 Then used.Append(name & " " & imageObjects(item.Picture) & " 0 R ")
                        content.Append("q " & N(item.W) & " 0 0 " & N(item.H) & " " & N(item.X) & " " & N(ph - item.Y - item.H) & " cm " & name & " Do Q" & vbLf)
                    ElseIf item.Text Is Nothing Then
                        content.Append(N(tc.TableBorder) & " w " & N(item.X) & " " & N(ph - item.Y - item.H) & " " & N(item.W) & " " & N(item.H) & " re S" & vbLf)
                    Else
                        Dim s As String = item.Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                        content.Append("BT /F1 " & N(FontSize) & " Tf 1 0 0 1 " & N(item.X) & " " & N(ph - item.Y - FontSize * 0.8F) & " Tm (" & s & ") Tj ET" & vbLf)
                    End If
                Next
                objects.Add(StreamObject("", ansi.GetBytes(content.ToString()), ansi))
                objects.Add(ansi.GetBytes("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & N(pw) & " " & N(ph) & "] /Resources << /Font << /F1 3 0 R >> /XObject << " & used.ToString() & ">> >> /Contents " & objects.Count & " 0 R >>"))
                kids.Append(objects.Count & " 0 R ")
            Next
            objects(0) = ansi.GetBytes("<< /Type /Catalog /Pages 2 0 R >>")
            objects(1) = ansi.GetBytes("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pages.Count & " >>")
            Dim file As New MemoryStream()
            Dim write As Action(Of String) = Sub(s)
                                                 Dim b As Byte() = ansi.GetBytes(s)
                                                 file.Write(b, 0, b.Length)
                                             End Sub
            write("%PDF-1.4" & vbLf & "%" & ChrW(226) & ChrW(227) & ChrW(207) & ChrW(211) & vbLf)
            Dim offsets As New List(Of Long)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(file.Position)
                write((i + 1) & " 0 obj" & vbLf)
                file.Write(objects(i), 0, objects(i).Length)
                write(vbLf & "endobj" & vbLf)
            Next
            Dim xref As Long = file.Position
            write("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Long In offsets
                write(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            write("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return file.ToArray()
        End Function
        ''' <summary>An image XObject: the picture on white, as JPEG.</summary>
        Private Function Jpeg(ByVal picture As System.Drawing.Image, ByVal ansi As Encoding) As Byte()
            Dim data As New MemoryStream()
            Using flat As New Bitmap(picture.Width, picture.Height, Imaging.PixelFormat.Format24bppRgb), g As Graphics = Graphics.FromImage(flat)
                g.Clear(Color.White)
                g.DrawImage(picture, 0, 0, picture.Width, picture.Height)
                flat.Save(data, Imaging.ImageFormat.Jpeg)
            End Using
            Return StreamObject("/Type /XObject /Subtype /Image /Width " & picture.Width & " /Height " & picture.Height & " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode ", data.ToArray(), ansi)
        End Function

        Private Function StreamObject(ByVal entries As String, ByVal data As Byte(), ByVal ansi As Encoding) As Byte()
            Dim body As New MemoryStream()
            Dim head As Byte() = ansi.GetBytes("<< " & entries & "/Length " & data.Length & " >>" & vbLf & "stream" & vbLf)
            Dim tail As Byte() = ansi.GetBytes(vbLf & "endstream")
            body.Write(head, 0, head.Length)
            body.Write(data, 0, data.Length)
            body.Write(tail, 0, tail.Length)
            Return body.ToArray()
        End Function
        ''' <summary>Prints the pages after the print dialog, on the printer chosen there.</summary>
        Friend Sub Print(ByVal tc As TextControl, ByVal docName As String)
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                MessageBox.Show("Es ist kein Drucker installiert.", "Drucken", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim pages As List(Of List(Of PageItem)) = Layout(tc)
            Dim index As Integer = 0
            Using doc As New PrintDocument(), dlg As New PrintDialog(), f As New Font("Arial", FontSize, GraphicsUnit.Point), pen As New Pen(Color.Black, tc.TableBorder)
                doc.DocumentName = docName
                doc.DefaultPageSettings.PaperSize = New PaperSize("Dokument", CInt(tc.PageSize.Width), CInt(tc.PageSize.Height))
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        For Each item As PageItem In pages(index)
                            If item.Picture IsNot Nothing Then
                                e.Graphics.DrawImage(item.Picture, item.X, item.Y, item.W, item.H)
                            ElseIf item.Text Is Nothing Then
                                e.Graphics.DrawRectangle(pen, item.X, item.Y, item.W, item.H)
                            Else
                                e.Graphics.DrawString(item.Text, f, Brushes.Black, item.X, item.Y, StringFormat.GenericTypographic)
                            End If
                        Next
                        index += 1
                        e.HasMorePages = index < pages.Count
                    End Sub
                dlg.Document = doc
                If dlg.ShowDialog(tc.FindForm()) = DialogResult.OK Then doc.Print()
            End Using
        End Sub

    End Module

End Namespace
