Imports Energieprofil

''' <summary>
''' Einstellungen › Brennstoffe: the project's prices and the program's standard prices. The
''' default project heats and makes hot water with Erdgas, so its heating costs are proportional
''' to the Erdgas price.
''' </summary>
Public Class BrennstoffTests

    ''' <summary>
    ''' Shorthand for the default settings instance, which holds both the project prices (the
    ''' p-prefixed values) and the program's standard prices.
    ''' </summary>
    Private Shared ReadOnly Property Einstellungen As Energieprofil.My.MySettings
        Get
            Return Energieprofil.My.MySettings.Default
        End Get
    End Property

    Private Shared Function Euro(ByVal wert As Double) As String
        Return wert.ToString("N0") & " Euro"
    End Function

    <Fact>
    Public Sub Projektpreise_werden_gezeigt_und_berechnen_die_Kosten_neu()
        Dim f = Ui.Hauptfenster()
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       ' Since the default project uses only Erdgas, the heating costs scale
                       ' directly with this price.
                       Dim preis = Einstellungen.pKostenErdgas
                       Dim kosten = modul_Heizkosten.Heizkosten_Wärme
                       Assert.Equal("Erdgas", f.Brennstoff_hzg)
                       Assert.Equal(Euro(kosten), f.LabelDatenHkIstWert.Text)

                       f.MenuItemKostenAktuell.PerformClick()
                       Dim b = Energieprofil.My.MyProject.Forms.BrennstoffdatenForm
                       Assert.True(b.Visible)
                       Assert.False(f.Enabled)
                       Assert.Equal("Brennstoffe - für aktuelles Projekt", b.Text)
                       ' NumericUpDown works with Decimal, so the Double settings are converted
                       ' before they are compared.
                       Assert.Equal(CDec(preis), b.NumericKostenErdgas.Value)
                       Assert.Equal(CDec(Einstellungen.pKostenHeizöl), b.NumericKostenHeizöl.Value)
                       Assert.Equal(CDec(Einstellungen.pKostenStrom), b.NumericKostenStrom.Value)
                       Assert.Equal(CDec(Einstellungen.pKostenTeuerung), b.NumericKostenTeuerung.Value)
                       ' When opened for the current project, the form hides the standard button,
                       ' and the take-over stays disabled until a value is changed.
                       Assert.False(b.ButtonKostenStandard.Visible)
                       Assert.False(b.ButtonKostenProjekt.Enabled)

                       b.NumericKostenErdgas.Value = 0.8D
                       b.NumericKostenTeuerung.Value = 5D
                       Assert.True(b.ButtonKostenProjekt.Enabled)
                       Ui.Answer(DialogResult.OK)
                       b.ButtonKostenProjekt.PerformClick()
                       Assert.Contains("Neue Einstellungen werden nun im aktuellen Projekt verwendet!", Ui.Shown)
                       Assert.Equal(0.8, Einstellungen.pKostenErdgas)
                       ' The costs change in proportion to the new price; for example, a price of
                       ' 0.08 with 1,600 Euro of costs becomes 16,000 Euro at 0.8.
                       Assert.Equal(Euro(kosten * 0.8 / preis), f.LabelDatenHkIstWert.Text)
                       Assert.Equal("5 %", f.LabelDatenTrWert.Text)
                       b.ButtonKostenClose.PerformClick()
                       Assert.True(b.IsDisposed)
                       Assert.True(f.Enabled)
                   Finally
                       ' A new project takes the standard prices again; keep them saved as well.
                       Neu(f)
                       Einstellungen.Save()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Programmstandard_gilt_ab_dem_naechsten_neuen_Projekt()
        Dim f = Ui.Hauptfenster()
        ' The program standard KostenErdgas is kept separate from the project price pKostenErdgas
        ' and is restored in Finally.
        Dim standard = Einstellungen.KostenErdgas
        Ui.Reset()
        Ui.Run(Sub()
                   Try
                       Dim kosten = modul_Heizkosten.Heizkosten_Wärme
                       f.MenuItemKostenStandard.PerformClick()
                       Dim b = Energieprofil.My.MyProject.Forms.BrennstoffdatenForm
                       Assert.Equal("Brennstoffe - Programmstandard", b.Text)
                       Assert.Equal(CDec(standard), b.NumericKostenErdgas.Value)
                       Assert.Equal(CDec(Einstellungen.KostenPellets), b.NumericKostenPellets.Value)
                       Assert.False(b.ButtonKostenProjekt.Visible)
                       Assert.False(b.ButtonKostenStandard.Enabled)

                       b.NumericKostenErdgas.Value = 0.7D
                       Ui.Answer(DialogResult.OK)
                       b.ButtonKostenStandard.PerformClick()
                       Assert.Contains(Ui.Shown, Function(t) t.StartsWith("Neue Einstellungen werden als Programmstandard"))
                       Assert.Equal(0.7, Einstellungen.KostenErdgas)
                       ' The current project keeps its prices.
                       Assert.Equal(standard, Einstellungen.pKostenErdgas)
                       Assert.Equal(Euro(kosten), f.LabelDatenHkIstWert.Text)
                       b.ButtonKostenClose.PerformClick()
                       Assert.True(f.Enabled)

                       ' Only a new project copies the standard price; the costs then scale by 0.7
                       ' divided by the old price.
                       Neu(f)
                       Assert.Equal(0.7, Einstellungen.pKostenErdgas)
                       Assert.Equal(Euro(kosten * 0.7 / standard), f.LabelDatenHkIstWert.Text)
                   Finally
                       ' The old standard is restored before Neu, so the fresh project and the
                       ' saved settings both get the original price back.
                       Einstellungen.KostenErdgas = standard
                       Neu(f)
                       Einstellungen.Save()
                   End Try
               End Sub)
    End Sub

End Class
