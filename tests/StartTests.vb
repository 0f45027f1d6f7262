''' <summary>
''' Opens the main window as at program start and checks, on the UI thread, its title, tab count,
''' menu and a plausible default heat figure.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_Demo_und_berechnetes_Standardprojekt()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Assert.Equal("Energieprofil Light (eingeschränkte Version)", f.Text)
                   Assert.Equal(8, f.TabControl1.TabPages.Count)
                   Assert.NotNull(f.Menu)
                   ' "181,0 kWh/m²": a figure computed from the default project.
                   Dim qh = Double.Parse(f.LabelBauteilQhWert.Text.Split(" "c)(0))
                   Assert.InRange(qh, 1.0, 1000.0)
               End Sub)
    End Sub

End Class
