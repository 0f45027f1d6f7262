Public Class InfoTests

    <Fact>
    Public Sub Falscher_Aktivierungscode_wird_abgewiesen()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Answer(DialogResult.OK)
        Ui.Run(Sub()
                   f.MenuItemAktivierung.PerformClick()
                   Dim a = Energieprofil.My.MyProject.Forms.AktivierungForm
                   Assert.True(a.Visible)
                   Assert.Equal(f.Registrierungsnummer.ToString(), a.LabelRegistrierungNr.Text)
                   Assert.StartsWith("Version 1.0.", a.LabelVersionsNummer.Text)
                   a.TextBoxAktivierung.Text = "12345"
                   a.ButtonAktivierung.PerformClick()
                   Assert.Contains("Aktivierungscode ist falsch!", Ui.Shown)
                   Assert.True(a.Visible)
                   Assert.Equal("", Energieprofil.My.MySettings.Default.Aktivierungscode)
                   Assert.Equal("Energieprofil Light (eingeschränkte Version)", f.Text)
                   a.ButtonAktivClose.PerformClick()
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Dokument_oeffnet_ueber_GetExecApp_oder_meldet_fehlenden_Betrachter()
        Dim f = Ui.Hauptfenster()
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Handbuch", "Nutzerhandbuch.pdf")))
        Dim pfad = Environment.GetEnvironmentVariable("PATH")
        Ui.Reset()
        Ui.Run(Sub()
                   ' This machine opens files with xdg-open, where it is installed.
                   Dim betrachter = f.GetExecApp("temp.pdf")
                   Assert.Equal(File.Exists("/usr/bin/xdg-open"), betrachter.Contains("/xdg-open"))
                   Try
                       Environment.SetEnvironmentVariable("PATH", "/nirgends")
                       Assert.Equal("", f.GetExecApp("temp.pdf"))
                       Ui.Answer(DialogResult.OK)
                       f.MenuItemHandbuch.PerformClick()
                   Finally
                       Environment.SetEnvironmentVariable("PATH", pfad)
                   End Try
                   Assert.Contains(Ui.Shown, Function(t) t.StartsWith("Das Dokument kann nicht angezeigt werden!"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ueber_Box_zeigt_Name_und_Version()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   f.MenuItemÜberEnergieprofil.PerformClick()
                   Dim a = Energieprofil.My.MyProject.Forms.AboutBox
                   Assert.True(a.Visible)
                   Assert.False(f.Enabled)
                   Assert.Equal("über Energieprofil", a.Text)
                   Assert.Equal("Version: 1.0.0", a.LabelVersion.Text)
                   Assert.Equal(f.Text, a.LabelProductName.Text)
                   Assert.NotEmpty(a.RichTextBox1.Text)
                   a.OKButton.PerformClick()
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

End Class
