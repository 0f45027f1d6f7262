''' <summary>
''' Shows an info dialog for the import add-on: loading it disables Mainform and fills the title,
''' product name, description and the homepage and mail labels. Clicking either label re-enables
''' Mainform, closes the dialog and hands a web or mail link to the system's default handler through
''' Process.Start. The close button does the same without opening anything, and the FormClosing
''' handler re-enables Mainform for any other way of closing.
''' </summary>
Public NotInheritable Class AboutBoxImport

    Private Sub AboutBoxImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mainform stays disabled while the dialog is open, so every exit path below has to set
        ' Enabled back to True.
        Mainform.Enabled = False
        Dim ApplicationTitle As [String]

        ApplicationTitle = "Info"

        Me.Text = [String].Format(ApplicationTitle)

        Me.LabelProductName.Text = "Das Import-Tool  -  eine optionale Erweiterung für Energieprofil"

        Me.TextBoxDescription.Text = "Das Import-Tool erspart Ihnen die Datenerfassung vor Ort und Dateneingabe in Energieprofil. " _
        & "Mit einem ausfüllbarem Formular auf Ihrer Homepage liefert Ihr Kunde alle Daten, die zur " _
        & "Erfassung des Ist-Zustandes notwendig sind. Es entsteht ein Datensatz, den Sie automatisch " _
        & "per Mail empfangen und den Sie anschließend direkt in Energieprofil importieren und weiterverarbeiten können."

        Me.LabelHomepage.Text = "www.produkt-seite.example"

        Me.LabelMailanfrage.Text = "info@beispiel-buero.example"

    End Sub

    Private Sub LabelHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHomepage.Click
        Mainform.Enabled = True
        Me.Close()
        ' The dialog is already closed and Mainform enabled before the link is handed off, so the
        ' user can work again while the browser or mail program starts.
        Process.Start("http://www.produkt-seite.example")
    End Sub

    Private Sub LabelMailanfrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelMailanfrage.Click
        Mainform.Enabled = True
        Me.Close()
        Process.Start("mailto:info@beispiel-buero.example")
    End Sub

    Private Sub AboutBoxImport_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This covers closes that skip the click handlers, such as the title-bar button; when a
        ' handler already re-enabled Mainform, setting it again changes nothing.
        Mainform.Enabled = True
    End Sub

    Private Sub ButtonSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchliessen.Click
        Mainform.Enabled = True
        Me.Close()
    End Sub

End Class
