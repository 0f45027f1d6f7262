''' <summary>
''' Tests the Info menu: a wrong activation code, the manual and the homepage handed to xdg-open,
''' and the about box. Geoeffnet writes a small shell script named xdg-open into a fresh temp
''' folder, puts that folder first on PATH through MitPfad, runs the action and returns the argument
''' the script recorded. MitPfad changes the process-wide PATH only around one Ui.Run call. The
''' manual test also runs with PATH reduced to a directory that does not exist, so no xdg-open can
''' be found and the no-viewer message is expected.
''' </summary>
Public Class InfoTests

    <Fact>
    Public Sub Falscher_Aktivierungscode_wird_abgewiesen()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        ' OK is handed to Ui.Answer before the run, ahead of the wrong-code message that the
        ' activation click produces.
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
                   ' The refused code is not stored: the setting stays empty and the title still
                   ' names the light edition.
                   Assert.Equal("", Energieprofil.My.MySettings.Default.Aktivierungscode)
                   Assert.Equal("Energieprofil Light (eingeschränkte Version)", f.Text)
                   a.ButtonAktivClose.PerformClick()
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

    ''' <summary>Runs the action on the UI thread with PATH set to pfad.</summary>
    Private Shared Sub MitPfad(ByVal pfad As String, ByVal action As Action)
        ' The old value is kept so Finally can put it back even when the action throws; if PATH
        ' was unset it is Nothing, and setting Nothing removes the variable again.
        Dim vorher = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", pfad)
        Try
            Ui.Run(action)
        Finally
            Environment.SetEnvironmentVariable("PATH", vorher)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread with a recording xdg-open first on PATH and returns what
    ''' it was handed.
    ''' </summary>
    Private Shared Function Geoeffnet(ByVal action As Action) As String
        Dim ordner = Path.Combine(Path.GetTempPath(), "energieprofil-" & Guid.NewGuid().ToString("N"))
        Dim protokoll = Path.Combine(ordner, "protokoll")
        Dim xdgOpen = Path.Combine(ordner, "xdg-open")
        Directory.CreateDirectory(ordner)
        Try
            ' The script writes its first argument without a newline to protokoll.neu and then
            ' renames it, so the log appears complete in one step and the polling loop never reads
            ' it half written.
            File.WriteAllText(xdgOpen, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & protokoll & ".neu"" && mv """ & protokoll & ".neu"" """ & protokoll & """" & vbLf)
            ' WriteAllText creates the script without the execute bit; chmod adds it, and
            ' WaitForExit ensures the bit is set before PATH is used.
            System.Diagnostics.Process.Start("chmod", "+x " & xdgOpen).WaitForExit()
            ' The colon is the Unix PATH separator, and putting the folder first makes this script
            ' win over any installed xdg-open.
            MitPfad(ordner & ":" & Environment.GetEnvironmentVariable("PATH"), action)
            ' The script may still be running when the click returns, so the log is polled every
            ' 50 ms for up to 10 seconds.
            Dim bis = DateTime.Now.AddSeconds(10)
            While Not File.Exists(protokoll) AndAlso DateTime.Now < bis
                Threading.Thread.Sleep(50)
            End While
            ' If the log never appeared, ReadAllText throws and the test fails.
            Return File.ReadAllText(protokoll)
        Finally
            Directory.Delete(ordner, True)
        End Try
    End Function

    <Fact>
    Public Sub Dokument_geht_an_xdg_open_ohne_Betrachter_kommt_die_Meldung()
        Dim f = Ui.Hauptfenster()
        ' The manual must exist next to the program, so the first half tests the hand-off to
        ' xdg-open rather than a missing file.
        Dim handbuch = Path.Combine(Application.StartupPath, "Handbuch", "Nutzerhandbuch.pdf")
        Assert.True(File.Exists(handbuch))
        Ui.Reset()
        Assert.Equal(handbuch, Geoeffnet(Sub() f.MenuItemHandbuch.PerformClick()))
        Assert.True(f.Visible)
        Assert.Empty(Ui.Shown)
        MitPfad("/nirgends", Sub()
                                 Ui.Answer(DialogResult.OK)
                                 f.MenuItemHandbuch.PerformClick()
                             End Sub)
        Assert.Contains(Ui.Shown, Function(t) t.StartsWith("Das Dokument kann nicht angezeigt werden!" & vbLf & vbLf & "Es ist kein Programm zur Anzeige von PDF-Dateien"))
    End Sub

    <Fact>
    Public Sub Homepage_geht_an_xdg_open()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Assert.Equal("http://www.hersteller-homepage.example", Geoeffnet(Sub() f.MenuItemZurHomepage.PerformClick()))
        Assert.True(f.Visible)
        Assert.Empty(Ui.Shown)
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
                   ' The product label must match whatever title the main window currently shows.
                   Assert.Equal(f.Text, a.LabelProductName.Text)
                   Assert.NotEmpty(a.RichTextBox1.Text)
                   a.OKButton.PerformClick()
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

End Class
