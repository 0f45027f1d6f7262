' Stand-in for TX Text Control (the commercial word-processing control, namespace TXTextControl):
' its built-in dialogs, made of plain Windows Forms controls: find, find and replace, and the small
' property dialogs (paragraph, tabs, list, image, table) of TextControl.
Imports System.Drawing
Imports System.Windows.Forms

Namespace TXTextControl

    Friend Module SearchDialog

        Friend Function Number(ByVal value As Decimal, ByVal maximum As Decimal) As NumericUpDown
            Return New NumericUpDown With {.Maximum = maximum, .Value = Math.Max(0D, Math.Min(value, maximum))}
        End Function
        ''' <summary>A dialog of labelled fields (label, control, label, control, ...) with OK and Abbrechen.</summary>
        Friend Function Ask(ByVal owner As Control, ByVal title As String, ByVal ParamArray fields As Object()) As Boolean
            Dim rows As Integer = fields.Length \ 2
            Using f As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                                      .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .ClientSize = New Size(380, 50 + 30 * rows)}
                For k As Integer = 0 To rows - 1
                    f.Controls.Add(New Label With {.Text = CStr(fields(2 * k)), .Location = New Point(10, 14 + 30 * k), .AutoSize = True})
                    Dim c As Control = CType(fields(2 * k + 1), Control)
                    c.Location = New Point(190, 10 + 30 * k)
                    c.Width = 180
                    f.Controls.Add(c)
                Next
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(200, 15 + 30 * rows)}
                Dim cancel As New Button With {.Text = "Abbrechen", .DialogResult = DialogResult.Cancel, .Location = New Point(290, 15 + 30 * rows)}
                f.Controls.AddRange(New Control() {ok, cancel})
                f.AcceptButton = ok
                f.CancelButton = cancel
                Return f.ShowDialog(owner.FindForm()) = DialogResult.OK
            End Using
        End Function
        ''' <summary>The find (or find and replace) window; it stays open beside the document.</summary>
        Friend Sub Open(ByVal tc As TextControl, ByVal replace As Boolean)
            Dim f As New Form With {.Text = If(replace, "Ersetzen", "Suchen"), .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterParent,
                                    .ShowInTaskbar = False, .ClientSize = New Size(440, If(replace, 130, 100))}
            Dim what As New TextBox With {.Location = New Point(110, 10), .Width = 200, .Text = tc.SelectedText}
            Dim withText As New TextBox With {.Location = New Point(110, 40), .Width = 200, .Visible = replace}
            Dim matchCase As New CheckBox With {.Text = "Groß-/Kleinschreibung beachten", .Location = New Point(10, If(replace, 75, 45)), .AutoSize = True}
            Dim findNext As New Button With {.Text = "Weitersuchen", .Location = New Point(325, 8), .Width = 105}
            Dim replaceOne As New Button With {.Text = "Ersetzen", .Location = New Point(325, 38), .Width = 105, .Visible = replace}
            Dim replaceAll As New Button With {.Text = "Alle ersetzen", .Location = New Point(325, 68), .Width = 105, .Visible = replace}
            Dim close As New Button With {.Text = "Schließen", .Location = New Point(325, If(replace, 98, 38)), .Width = 105}
            f.Controls.AddRange(New Control() {New Label With {.Text = "Suchen nach:", .Location = New Point(10, 13), .AutoSize = True}, what,
                                               New Label With {.Text = "Ersetzen durch:", .Location = New Point(10, 43), .AutoSize = True, .Visible = replace}, withText,
                                               matchCase, findNext, replaceOne, replaceAll, close})
            Dim options As Func(Of FindOptions) = Function() If(matchCase.Checked, FindOptions.MatchCase, CType(0, FindOptions))
            Dim search As Func(Of Boolean) =
                Function()
                    If what.Text = "" Then Return False
                    If tc.Find(what.Text, tc.SelectionStart + tc.SelectionLength, options()) >= 0 Then Return True
                    MessageBox.Show(f, "Der Suchbegriff """ & what.Text & """ wurde nicht gefunden.", f.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End Function
            AddHandler findNext.Click, Sub() search()
            AddHandler replaceOne.Click,
                Sub()
                    If tc.ReadOnly Then Return
                    If what.Text <> "" AndAlso String.Equals(tc.SelectedText, what.Text, TextControl.Comparison(options())) Then tc.Selection.Text = withText.Text
                    search()
                End Sub
            AddHandler replaceAll.Click,
                Sub()
                    If tc.ReadOnly OrElse what.Text = "" Then Return
                    Dim count As Integer = 0
                    Dim pos As Integer = tc.Find(what.Text, 0, options())
                    While pos >= 0
                        tc.Selection.Text = withText.Text
                        count += 1
                        pos = tc.Find(what.Text, tc.SelectionStart, options())
                    End While
                    MessageBox.Show(f, count & " Stelle(n) ersetzt.", f.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Sub
            AddHandler close.Click, Sub() f.Close()
            f.AcceptButton = findNext
            f.CancelButton = close
            f.Show(tc.FindForm())
        End Sub

    End Module

End Namespace
