Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_Demo_und_berechnetes_Standardprojekt()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Assert.Equal("Energieprofil Light (eingeschränkte Version)", f.Text)
                   Assert.Equal(8, f.TabControl1.TabPages.Count)
                   Assert.NotNull(f.Menu)
                   Dim qh As Double
                   Assert.True(Double.TryParse(f.LabelBauteilQhWert.Text, qh), f.LabelBauteilQhWert.Text)
                   Assert.True(qh > 0)
               End Sub)
    End Sub

End Class
