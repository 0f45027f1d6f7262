''' <summary>
''' Dialog that compares the entered activation code with the one held by Mainform and switches the
''' main form to full or trial mode. While it is open the main form is disabled, and it is
''' re-enabled when the dialog closes, whichever way that happens. A correct code is stored in the
''' application settings before Mainform.Vollversion runs.
''' </summary>
Public Class AktivierungForm

    Private Sub AktivierungForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the user in this dialog until it closes.
        Mainform.Enabled = False

        LabelVersionsNummer.Text = "Version " + My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString

        LabelRegistrierungNr.Text = Mainform.Registrierungsnummer

        ' Puts the caret at the start without selecting any text.
        TextBoxAktivierung.Select(0, 0)
    End Sub

    Private Sub AktivierungForm_close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Mainform.Enabled = True
    End Sub

    Private Sub ButtonAktivierungClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAktivClose.Click
        Mainform.Enabled = True
        Me.Close()
    End Sub

    Private Sub ButtonAktivierung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAktivierung.Click

        ' Exact string comparison against the expected code, converted to text.
        If TextBoxAktivierung.Text = Mainform.Aktivierungscode.ToString Then

            'Aktivierungscode in Einstellungen (App.Config) speichern bzw. ablegen

            My.Settings.Aktivierungscode = TextBoxAktivierung.Text


            ' Without Save the stored code would be lost when the application exits.
            My.Settings.Save()

            MessageBox.Show("Aktivierung erfolgreich abgeschlossen!", "Hinweis - Aktivierung", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Locks input so a successful activation cannot be repeated from this dialog.
            TextBoxAktivierung.Enabled = False
            ButtonAktivierung.Enabled = False

            Mainform.Vollversion()

        Else

            MessageBox.Show("Aktivierungscode ist falsch!", "Hinweis - Aktivierung", MessageBoxButtons.OK, MessageBoxIcon.Error)


            ' Restores the prompt text and places the caret before it for a new attempt.
            TextBoxAktivierung.Text = "hier eingeben"

            TextBoxAktivierung.Select()
            TextBoxAktivierung.Select(0, 0)

            TextBoxAktivierung.Enabled = True

            ' A wrong entry also drops the main form back to trial mode.
            Mainform.Testversion()


        End If

    End Sub

End Class
