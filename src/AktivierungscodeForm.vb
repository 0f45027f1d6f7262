''' <summary>
''' Shows the stored activation code and the program version while disabling the main window, then
''' re-enables it when closing. Load disables Mainform, and every close path, whether by button or
''' otherwise, re-enables it through FormClosing.
''' </summary>
Public Class AktivierungscodeForm

    ''' <summary>
    ''' Form-Load
    ''' </summary>
    Private Sub AktivierungscodeForm_Load(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles MyBase.Load

        ' Deaktivieren des Hauptfensters
        Mainform.Enabled = False

        ' The saved setting is shown as stored, with no formatting or check.
        LabelAktivierungInfo.Text = My.Settings.Aktivierungscode

        ' Anzeigen der Programmversion
        LabelVersionsNummer.Text = "Version " + My.Application.Info.Version.Major.ToString + "." + _
             My.Application.Info.Version.Minor.ToString & "." + _
            My.Application.Info.Version.Build.ToString

    End Sub

    ''' <summary>
    ''' This runs on every close, including the title-bar X, so Mainform never stays disabled.
    ''' </summary>
    Private Sub AktivierungscodeForm_close(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Aktivieren des Hauptfensters
        Mainform.Enabled = True

    End Sub

    ''' <summary>
    ''' Close-Button Klick()
    ''' </summary>
    Private Sub ButtonAktivierungscodeClose_Click(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) _
                                                  Handles ButtonAktivcodeClose.Click
        ' Aktivieren des Hauptfensters
        Mainform.Enabled = True

        ' Close raises FormClosing, which enables Mainform again.
        Me.Close()

    End Sub

End Class
