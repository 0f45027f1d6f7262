''' <summary>
''' Lets the user edit the eight consultant contact fields kept in My.Settings while Mainform is
''' disabled. Load copies the settings into the text boxes. The apply button and every closing of
''' the form copy the boxes back and persist them with My.Settings.Save, and closing re-enables
''' Mainform.
''' </summary>
Public Class NutzerForm


    Private Sub NutzerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Mainform deaktivieren
        Mainform.Enabled = False

        'füllen der nutzerdaten
        TextBoxNutzerFirma.Text = My.Settings.BeraterFirma
        TextBoxNutzerName.Text = My.Settings.BeraterName
        TextBoxNutzerStrasse.Text = My.Settings.BeraterStrasse
        TextBoxNutzerOrt.Text = My.Settings.BeraterOrt
        TextBoxNutzerTel.Text = My.Settings.BeraterTel
        TextBoxNutzerFax.Text = My.Settings.BeraterFax
        TextBoxNutzerMail.Text = My.Settings.BeraterMail
        TextBoxNutzerWeb.Text = My.Settings.BeraterWeb
    End Sub

    ''' <summary>
    ''' Runs on every close, including the window's own close box, so edits are stored even when the
    ''' apply button was never pressed; the close is not cancelled here.
    ''' </summary>
    Private Sub NutzerForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Mainform aktivieren
        Mainform.Enabled = True

        'Übernehmen der Nutzerdaten
        My.Settings.BeraterFirma = TextBoxNutzerFirma.Text
        My.Settings.BeraterName = TextBoxNutzerName.Text
        My.Settings.BeraterStrasse = TextBoxNutzerStrasse.Text
        My.Settings.BeraterOrt = TextBoxNutzerOrt.Text
        My.Settings.BeraterTel = TextBoxNutzerTel.Text
        My.Settings.BeraterFax = TextBoxNutzerFax.Text
        My.Settings.BeraterMail = TextBoxNutzerMail.Text
        My.Settings.BeraterWeb = TextBoxNutzerWeb.Text
        'Übernahme Speichern:
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Saves without closing the form; its field-to-setting mapping matches the one in the closing
    ''' handler.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ButtonNutzerÜbernahme.Click
        'Übernehmen der Nutzerdaten
        My.Settings.BeraterFirma = TextBoxNutzerFirma.Text
        My.Settings.BeraterName = TextBoxNutzerName.Text
        My.Settings.BeraterStrasse = TextBoxNutzerStrasse.Text
        My.Settings.BeraterOrt = TextBoxNutzerOrt.Text
        My.Settings.BeraterTel = TextBoxNutzerTel.Text
        My.Settings.BeraterFax = TextBoxNutzerFax.Text
        My.Settings.BeraterMail = TextBoxNutzerMail.Text
        My.Settings.BeraterWeb = TextBoxNutzerWeb.Text

        'Übernahme Speichern:
        My.Settings.Save()
    End Sub

    Private Sub ButtonNutzerClose_Click(sender As Object, e As EventArgs) Handles ButtonNutzerClose.Click
        'Mainform aktivieren
        Mainform.Enabled = True
        ' Close raises FormClosing, which writes the text boxes back and saves the settings again.
        Me.Close()
    End Sub
End Class
