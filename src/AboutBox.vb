Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialisieren Sie die Informationen zu den über...-Feldern mithilfe der Assemblyinformationen.
        Mainform.Enabled = False
        Dim applicationTitle As String
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            ' Wenn die Anwendung keinen Titel hat, den Programmnamen verwenden.
            applicationTitle = "Energieprofil"
        End If
        Me.Text = String.Format("über {0}", applicationTitle)
        Me.LabelProductName.Text = Mainform.Text
        Me.LabelVersion.Text = String.Format("Version: {0}.{1}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
        Me.LabelCopyrightText.Text = My.Application.Info.Copyright
    End Sub

    Private Sub LabelHomepageText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHomepageText.Click
        Mainform.Enabled = True
        Close()
        ' The main form is re-enabled and the dialog closed before the external handler is
        ' started.
        Process.Start("http://www.produktseite.example")
    End Sub
    Private Sub LabelMailText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelMailText.Click
        Mainform.Enabled = True
        Close()
        Process.Start("mailto:info@musterbuero.example")
    End Sub

    Private Sub AboutBox_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Mainform.Enabled = True
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Mainform.Enabled = True
        Close()
    End Sub
End Class
