''' <summary>
''' The U-value rules of modul_UWert_Berechnung_2009/2014 as the Bauteile tab shows them: typology
''' by age class and construction, retrofit insulation, own values, the window catalogue, and
''' both calculation modes.
''' </summary>
Public Class UWertTests

    <Fact>
    Public Sub Typologie_nach_Baualtersklasse_und_Konstruktion()
        Dim f = Ui.Hauptfenster()
        ' Year → (outer wall, basement ceiling), both solid: the classes change at 1919, 1949,
        ' 1958, 1969, 1979, 1984 and 1995; the basement ceiling of 1949–57 is worse than before.
        Dim tabelle As New Dictionary(Of Integer, Decimal()) From {
            {1918, {1.7D, 1.2D}}, {1948, {1.7D, 1.2D}}, {1949, {1.4D, 1.5D}}, {1957, {1.4D, 1.5D}},
            {1958, {1.4D, 1D}}, {1968, {1.4D, 1D}}, {1969, {1D, 1D}}, {1979, {0.8D, 0.8D}},
            {1984, {0.6D, 0.6D}}, {1994, {0.6D, 0.6D}}, {1995, {0.5D, 0.6D}}}
        Ui.Run(Sub()
                   Neu(f)
                   For Each jahr In tabelle
                       f.NumGrunddatenBaujahr.Value = jahr.Key
                       Assert.Equal(jahr.Value, {f.NumericUpDownAWUWert.Value, f.NumericUpDownKDUWert.Value})
                   Next
                   ' Light construction: roof 1,4 against 2,1 solid before 1969, top ceiling 0,8.
                   f.NumGrunddatenBaujahr.Value = 1960
                   Assert.Equal(1.4D, f.NumericUpDownSDUWert.Value)
                   f.ComboBoxSDKonstruktion.SelectedIndex = 0
                   Assert.Equal(2.1D, f.NumericUpDownSDUWert.Value)
                   f.ComboBoxOGDKonstruktion.SelectedIndex = 1
                   Assert.Equal(0.8D, f.NumericUpDownOGDUWert.Value)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Nachdaemmung_als_Reihenwiderstand_auf_ihrem_Flaechenanteil()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   ' U0 = 1,0 (solid wall, 1975); d cm at λ = 0,04 on a share p:
                   ' U = p / (1/U0 + d/100/0,04) + (1 − p) × U0.
                   f.NumericUpDownAWNachtragDicke.Value = 10
                   Assert.Equal(1D, f.NumericUpDownAWUWert.Value)
                   f.NumericUpDownAWNachtragAnteil.Value = 50
                   Assert.Equal(0.5 / 3.5 + 0.5, CDbl(f.NumericUpDownAWUWert.Value), 6)
                   f.NumericUpDownAWNachtragDicke.Value = 20
                   f.NumericUpDownAWNachtragAnteil.Value = 100
                   Assert.Equal(1 / 6, CDbl(f.NumericUpDownAWUWert.Value), 6)
                   ' The same rule on the basement ceiling, whose U-value weighs 0,6 in the balance.
                   Dim qh = GebaeudeTests.Wert(f.LabelBauteilQhWert)
                   f.NumericUpDownKDNachtragDicke.Value = 10
                   f.NumericUpDownKDNachtragAnteil.Value = 100
                   Assert.Equal(1 / 3.5, CDbl(f.NumericUpDownKDUWert.Value), 6)
                   Assert.True(GebaeudeTests.Wert(f.LabelBauteilQhWert) < qh)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Eigener_U_Wert_sperrt_die_Nachdaemmung_und_bestimmt_den_Status()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   Assert.Equal("U-Werte aus Typologie", f.Uwertstatus)
                   f.NumericUpDownAWNachtragDicke.Value = 10
                   f.NumericUpDownAWNachtragAnteil.Value = 50
                   f.ComboBoxAWUWertTypologie.SelectedIndex = 1
                   Assert.True(f.NumericUpDownAWUWert.Enabled)
                   Assert.False(f.NumericUpDownAWNachtragDicke.Enabled)
                   Assert.Equal({0D, 0D}, {f.NumericUpDownAWNachtragDicke.Value, f.NumericUpDownAWNachtragAnteil.Value})
                   f.NumericUpDownAWUWert.Value = 0.35D
                   f.NumGrunddatenBaujahr.Value = 1930
                   Assert.Equal(0.35D, f.NumericUpDownAWUWert.Value)
                   Assert.Equal("U-Werte aus Typologie, sowie eigenen Angaben", f.Uwertstatus)
                   ' Own values on every component the roof (part heated) and basement (part heated)
                   ' have, the window from the freely defined entries: all own data.
                   For Each c In {f.ComboBoxSDUWertTypologie, f.ComboBoxOGDUWertTypologie, f.ComboBoxKDUWertTypologie, f.ComboBoxKWUWertTypologie, f.ComboBoxBPUWertTypologie}
                       c.SelectedIndex = 1
                   Next
                   f.ComboBoxFEKonstruktion.SelectedIndex = 11
                   Assert.Equal("U-Werte aus eigenen Angaben", f.Uwertstatus)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Fensterkatalog_setzt_U_und_g_frei_definierbare_behalten_den_U_Wert()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   ' Catalogue windows fix U and g; the headings 0 and 8 move on to the next entry.
                   f.ComboBoxFEKonstruktion.SelectedIndex = 0
                   Assert.Equal(1, f.ComboBoxFEKonstruktion.SelectedIndex)
                   f.ComboBoxFEKonstruktion.SelectedIndex = 4
                   Assert.Equal({4.3D, 0.75D}, {f.NumericUpDownFEUWert.Value, CDec(f.TextBoxFEgwert.Text)})
                   Assert.False(f.NumericUpDownFEUWert.Enabled)
                   f.ComboBoxFEKonstruktion.SelectedIndex = 8
                   Assert.Equal(9, f.ComboBoxFEKonstruktion.SelectedIndex)
                   Assert.Equal({1.5D, 0.67D}, {f.NumericUpDownFEUWert.Value, CDec(f.TextBoxFEgwert.Text)})
                   ' Freely defined windows: a preset U the user may change, and the g of the entry.
                   f.ComboBoxFEKonstruktion.SelectedIndex = 12
                   Assert.True(f.NumericUpDownFEUWert.Enabled)
                   Dim qh = GebaeudeTests.Wert(f.LabelBauteilQhWert)
                   f.NumericUpDownFEUWert.Value = 0.7D
                   Assert.Equal({0.7D, 0.5D}, {f.NumericUpDownFEUWert.Value, CDec(f.TextBoxFEgwert.Text)})
                   Assert.True(GebaeudeTests.Wert(f.LabelBauteilQhWert) < qh)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Modus_2009_und_2014_rechnen_die_Huelle_gleich_mit_eigenen_EnEV_Werten()
        Dim f = Ui.Hauptfenster()
        Dim stand = Function() {f.NumericUpDownSDUWert.Value, f.NumericUpDownOGDUWert.Value, f.NumericUpDownAWUWert.Value,
                                f.NumericUpDownKDUWert.Value, f.NumericUpDownKWUWert.Value, f.NumericUpDownBPUWert.Value,
                                f.NumericUpDownFEUWert.Value, CDec(GebaeudeTests.Wert(f.LabelBauteilQhWert))}
        Ui.Run(Sub()
                   Neu(f)
                   f.NumGrunddatenBaujahr.Value = 1952
                   f.NumericUpDownOGDNachtragDicke.Value = 12
                   f.NumericUpDownOGDNachtragAnteil.Value = 60
                   f.ComboBoxFEKonstruktion.SelectedIndex = 2
                   Dim stand2014 = stand()
                   Assert.Equal(1.8, f.enev_utu)
                   f.ComboBoxBerechnungsmodus.SelectedIndex = 0
                   Assert.Equal(stand2014, stand())
                   ' Doors: 2,9 W/m²K under EnEV 2009, 1,8 under EnEV 2014.
                   Assert.Equal(2.9, f.enev_utu)
                   Neu(f)
               End Sub)
    End Sub

End Class
