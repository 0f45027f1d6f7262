' Stand-in for TX Text Control (the commercial word-processing control, namespace TXTextControl):
' reading and writing RTF around RichTextBox. On reading, what RichTextBox can't hold is taken
' out: page size and margins (\paperw...), the footer (kept as the control's footer), headers (kept
' as they are), pictures (into the image table, leaving their character), \page (a form feed),
' table cells and rows ("│" and paragraphs). On writing, all of it is put back.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions

Namespace TXTextControl

    Friend Module RtfText

        ''' <summary>Mono's RichTextBox writes a character above 255 as \' with 3 or 4 hex digits;
        ''' those of the text are rewritten as \uN?.</summary>
        Friend Function Fix(ByVal rtf As String, ByVal text As String) As String
            Dim wide As New HashSet(Of Integer)(text.Where(Function(c) AscW(c) > 255).Select(Function(c) AscW(c)))
            If wide.Count = 0 Then Return rtf
            Return Regex.Replace(rtf, "\\'([0-9A-F]{3,4})",
                Function(m As Match)
                    Dim hex As String = m.Groups(1).Value
                    For n As Integer = hex.Length To 3 Step -1
                        Dim code As Integer = Convert.ToInt32(hex.Substring(0, n), 16)
                        If wide.Contains(code) Then Return Unicode(code) & hex.Substring(n)
                    Next
                    Return m.Value
                End Function)
        End Function
        Private Function Unicode(ByVal code As Integer) As String
            Return "\u" & If(code > 32767, code - 65536, code).ToString(CultureInfo.InvariantCulture) & "?"
        End Function
        ''' <summary>Index of the brace closing the group that opens at start.</summary>
        Friend Function GroupEnd(ByVal s As String, ByVal start As Integer) As Integer
            Dim depth As Integer = 0
            Dim i As Integer = start
            While i < s.Length
                Select Case s(i)
                    Case "\"c : i += 1
                    Case "{"c : depth += 1
                    Case "}"c
                        depth -= 1
                        If depth = 0 Then Return i
                End Select
                i += 1
            End While
            Throw New FormatException("Die RTF-Datei ist unvollständig.")
        End Function
        Private Function Twips(ByVal hundredths As Single) As String
            Return CInt(hundredths * 14.4F).ToString(CultureInfo.InvariantCulture)
        End Function
        ''' <summary>The document as RTF: for a file with pictures, for an undo step with image characters.</summary>
        Friend Function Export(ByVal tc As TextControl, ByVal forFile As Boolean) As String
            Dim text As String = tc.Text
            Dim rtf As String = Fix(tc.Rtf, text).Replace(ChrW(12), "\page ")
            ' RichTextBox ends the last line with \par, which would add an empty paragraph on reading
            Dim last As Integer = rtf.LastIndexOf("\par")
            If last > 0 AndAlso rtf.Substring(last + 4).Trim().Trim("}"c).Trim() = "" Then rtf = rtf.Remove(last, 4)
            If forFile Then
                rtf = Regex.Replace(rtf, "\\u(-?\d+)\?",
                    Function(m As Match)
                        Dim code As Integer = CInt(m.Groups(1).Value) And &HFFFF
                        Dim image As Image = tc.ImageOf(ChrW(code))
                        Return If(image Is Nothing, m.Value, Picture(image))
                    End Function)
            End If
            Dim head As New StringBuilder
            head.Append("\paperw" & Twips(tc.PageSize.Width) & "\paperh" & Twips(tc.PageSize.Height))
            head.Append("\margl" & Twips(tc.PageMargins.Left) & "\margr" & Twips(tc.PageMargins.Right))
            head.Append("\margt" & Twips(tc.PageMargins.Top) & "\margb" & Twips(tc.PageMargins.Bottom) & " ")
            head.Append(tc.HeaderGroups)
            If tc.Footer IsNot Nothing Then head.Append("{\footer\pard " & Escape(tc.Footer.Text) & "\par}")
            Dim at As Integer = rtf.IndexOf("\pard")
            If at < 0 Then at = rtf.LastIndexOf("}"c)
            Return rtf.Insert(at, head.ToString())
        End Function
        Private Function Picture(ByVal image As Image) As String
            Dim data As New MemoryStream()
            image.Picture.Save(data, Imaging.ImageFormat.Png)
            Dim hex As New StringBuilder(CInt(data.Length) * 2 + 200)
            hex.Append("{\pict\pngblip\picw" & image.Picture.Width & "\pich" & image.Picture.Height)
            hex.Append("\picscalex" & image.Scale & "\picscaley" & image.Scale)
            If image.OwnLine Then hex.Append(If(image.Alignment = HorizontalAlignment.CharacterRight, "{\*\txline r}", "{\*\txline l}"))
            hex.Append(vbCrLf)
            For Each b As Byte In data.ToArray()
                hex.Append(b.ToString("x2"))
            Next
            Return hex.Append("}").ToString()
        End Function
        Private Function Escape(ByVal text As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In text
                Select Case c
                    Case "\"c, "{"c, "}"c : sb.Append("\" & c)
                    Case ChrW(10) : sb.Append("\par ")
                    Case ChrW(9) : sb.Append("\tab ")
                    Case Else
                        If AscW(c) > 127 Then sb.Append(Unicode(AscW(c))) Else sb.Append(c)
                End Select
            Next
            Return sb.ToString()
        End Function
        ''' <summary>Loads RTF into the control: a whole document, or (whole = False) pasted at the selection.</summary>
        Friend Sub Import(ByVal tc As TextControl, ByVal rtf As String, ByVal whole As Boolean)
            If Not rtf.TrimStart().StartsWith("{\rtf") Then Throw New FormatException("Die Datei ist kein RTF-Dokument.")
            If whole Then
                tc.Footer = Nothing
                tc.HeaderGroups = ""
                Dim page As Single() = {tc.PageSize.Width, tc.PageSize.Height, tc.PageMargins.Left, tc.PageMargins.Right, tc.PageMargins.Top, tc.PageMargins.Bottom}
                Dim names As String() = {"paperw", "paperh", "margl", "margr", "margt", "margb"}
                For k As Integer = 0 To 5
                    Dim m As Match = Regex.Match(rtf, "\\" & names(k) & "(\d+)")
                    If m.Success Then page(k) = CSng(CInt(m.Groups(1).Value) / 14.4)
                Next
                tc.PageSize.Width = page(0) : tc.PageSize.Height = page(1)
                tc.PageMargins.Left = page(2) : tc.PageMargins.Right = page(3)
                tc.PageMargins.Top = page(4) : tc.PageMargins.Bottom = page(5)
            End If
            rtf = rtf.Replace("{\*\shppict", "{")
            Dim found As Match
            Do
                found = Regex.Match(rtf, "\{\\(header|footer|nonshppict)[lrf]?(?![a-z])")
                If Not found.Success Then Exit Do
                Dim group As String = rtf.Substring(found.Index, GroupEnd(rtf, found.Index) - found.Index + 1)
                ' Only the first footer group is kept, whether plain or its l, r or f variant, and
                ' any further footers are dropped. TX Text Control keeps a first-page footer apart
                ' from the others. Headers are only carried along as raw RTF for Export and are
                ' never shown.
                If whole AndAlso found.Groups(1).Value = "footer" AndAlso tc.Footer Is Nothing Then
                    tc.Footer = New HeaderFooter(tc, PlainText(group))
                ElseIf whole AndAlso found.Groups(1).Value = "header" Then
                    tc.HeaderGroups &= group
                End If
                rtf = rtf.Remove(found.Index, group.Length)
            Loop
            Do
                Dim at As Integer = rtf.IndexOf("{\pict")
                If at < 0 Then Exit Do
                Dim group As String = rtf.Substring(at, GroupEnd(rtf, at) - at + 1)
                Dim image As Image = ReadPicture(group)
                rtf = rtf.Remove(at, group.Length).Insert(at, If(image Is Nothing, "", Unicode(tc.ImageCode(image))))
            Loop
            rtf = Regex.Replace(rtf, "\\page(?![a-z])\s?", "\'0c")
            rtf = Regex.Replace(rtf, "\\cell(?![a-z])\s?", "\u9474?")
            rtf = Regex.Replace(rtf, "\\row(?![a-z])\s?", "\par ")
            If whole Then tc.Rtf = rtf Else tc.SelectedRtf = rtf
        End Sub
        ''' <summary>A picture group read as an image, or Nothing where the picture can't be read.</summary>
        Private Function ReadPicture(ByVal group As String) As Image
            Dim scale As Match = Regex.Match(group, "\\picscalex(\d+)")
            Dim line As Match = Regex.Match(group, "\{\\\*\\txline ([lr])\}")
            Dim body As String = Regex.Replace(group, "\{\\\*[^{}]*\}", "")
            body = Regex.Replace(body, "\\[a-z]+-?\d*\s?|[{}\s]", "")
            Try
                Dim bytes(body.Length \ 2 - 1) As Byte
                For i As Integer = 0 To bytes.Length - 1
                    bytes(i) = Convert.ToByte(body.Substring(2 * i, 2), 16)
                Next
                Dim image As New Image(New Bitmap(New MemoryStream(bytes)))
                If scale.Success Then image.Scale = Math.Max(1, CInt(scale.Groups(1).Value))
                If line.Success Then
                    image.OwnLine = True
                    image.Alignment = If(line.Groups(1).Value = "r", HorizontalAlignment.CharacterRight, HorizontalAlignment.CharacterLeft)
                End If
                Return image
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
        ''' <summary>The plain text of an RTF group (a footer).</summary>
        Friend Function PlainText(ByVal rtf As String) As String
            Dim at As Integer = rtf.IndexOf("{\*", 1)
            While at >= 0
                rtf = rtf.Remove(at, GroupEnd(rtf, at) - at + 1)
                at = rtf.IndexOf("{\*", 1)
            End While
            Dim sb As New StringBuilder
            For Each m As Match In Regex.Matches(rtf, "\\'([0-9a-fA-F]{2})|\\u(-?\d+)(\\'[0-9a-fA-F]{2}|\?)?|\\([a-z]+)-?\d* ?|\\(.)|([{}\r\n])|(.)", RegexOptions.Singleline)
                If m.Groups(1).Success Then
                    sb.Append(Encoding.GetEncoding(1252).GetString(New Byte() {Convert.ToByte(m.Groups(1).Value, 16)}))
                ElseIf m.Groups(2).Success Then
                    sb.Append(ChrW(CInt(m.Groups(2).Value) And &HFFFF))
                ElseIf m.Groups(4).Success Then
                    Select Case m.Groups(4).Value
                        Case "par", "line" : sb.Append(vbLf)
                        Case "tab" : sb.Append(vbTab)
                    End Select
                ElseIf m.Groups(5).Success Then
                    sb.Append(m.Groups(5).Value)
                ElseIf m.Groups(7).Success Then
                    sb.Append(m.Groups(7).Value)
                End If
            Next
            Return sb.ToString().TrimEnd(ChrW(10))
        End Function

    End Module

End Namespace
