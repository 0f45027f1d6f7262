' Event handlers on the main form keep the hot-water, envelope, airtightness and space-heating
' inputs consistent with each other and start a recalculation after every change. Choosing a
' generator kind refills the dependent type list. Selecting that list's first entry raises the
' type handler, which refills the fuel, storage and distribution lists, and the fuel handler can
' reshape storage again, so choices cascade kind → type → fuel. Along the way each abfrage_* field
' is set to 1 or 0 together with showing or hiding its optional control. Every handler ends in
' Berechnung_starten, so one user action can run it several times through the cascade.
Imports TXTextControl 'Für den Zugriff auf den TextControl
Imports System.Drawing.Printing 'Für den Zugriff auf den Drucker

Partial Public Class Mainform
    Inherits System.Windows.Forms.Form


#Region "Warmwasser"


    'BENÖTIGTE EINGABEN
    '   ComboBoxWWErzeugerArt    0)  Speicher     1)  Durchlauferhitzer
    '   comboBoxWWErzeugerTyp   0-2) Speicher entspricht Heizungserzeugertyp
    '                           0-1) Durchlauferhitzer
    '   ComboBoxWWErzeugerBrennstoff    0-1) Speicher      0) Energieträger der Heizung/Strom Durchlauferhitzer      1) Gas Durchlauferhitzer
    '   CheckBoxWWErzeugerSolaranlage    Solaranlage
    '   NumWWVerteilungJahr Bauzeit Speicher
    '   comboBoxMWWVerteilung 0) Zentral       1-2) dezentral      
    '   CheckBoxmHzgVerteilungNachtragGedämmt   

    Private Sub ComboBoxWWErzeugerArt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxWWErzeugerArt.SelectedIndexChanged
        'Speicherung Warmwasser
        If ComboBoxHzgErzeugerArt.SelectedIndex = 1 And ComboBoxWWErzeugerArt.SelectedIndex = 0 Then
            ' Heating kind index 1 rules out hot-water kind 0. Setting the index here raises this
            ' handler again, and that inner call builds the index-1 layout. When it returns, this
            ' call goes on with index 1 as well, so that branch runs twice before the message box
            ' appears.
            ComboBoxWWErzeugerArt.SelectedIndex = 1
            MsgBox("Warmwasseraufbereitung über Raumheizung nicht möglich!")
        End If
        ' Kind 0 offers a single generator type and hides the type, year and fuel inputs. Only the
        ' solar checkbox is offered, and it is reset to unchecked each time this kind is chosen.
        If ComboBoxWWErzeugerArt.SelectedIndex = 0 Then ' Speicher
            ' Clearing the list and then selecting index 0 raises
            ' ComboBoxWWErzeugerTyp_SelectedIndexChanged. That handler fills the fuel,
            ' storage-location and distribution inputs before the rest of this branch runs.
            With ComboBoxWWErzeugerTyp
                .Items.Clear()
                .Items.Add("indirekt beheizter Zentralspeicher")
                .SelectedIndex = 0
            End With
            ComboBoxWWErzeugerTyp.Enabled = False
            ComboBoxWWErzeugerTyp.Visible = False
            LabelWWErzeugerTyp.Visible = False
            LabelWWErzeugerJahr.Visible = False
            NumWWErzeugerJahr.Visible = False
            LabelWWErzeugerBrennstoff.Visible = False
            ComboBoxWWErzeugerBrennstoff.Visible = False
            CheckBoxWWErzeugerSolaranlage.Visible = True
            CheckBoxWWErzeugerSolaranlage.Checked = False
            ' Only distribution years below 1979 offer the later-insulation checkbox, and
            ' abfrage_ww_Leitungengedämmt is 1 exactly while it is shown. Example: 1975 shows it
            ' and sets 1, while 1990 unchecks and hides it and sets 0.
            If NumWWVerteilungJahr.Value < 1979 Then
                CheckBoxWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_Leitungengedämmt = 1
            Else
                CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_Leitungengedämmt = 0
            End If
            ' Copies the single type entry into the read-only storage text box.
            TextBoxWWSpeicherungTyp.Text = ComboBoxWWErzeugerTyp.SelectedItem
            TextBoxWWSpeicherungTyp.Enabled = False
        ElseIf ComboBoxWWErzeugerArt.SelectedIndex = 1 Then 'Durchlauferhitzer
            With ComboBoxWWErzeugerTyp
                .Items.Clear()
                .Items.Add("gasbefeuerter Zentralspeicher")
                .Items.Add("elektrisch beheizter Zentralspeicher")
                .Items.Add("elektrisch beheizter Kleinspeicher")
                .SelectedIndex = 0
            End With
            ComboBoxWWErzeugerTyp.Enabled = True
            ComboBoxWWErzeugerTyp.Visible = True
            LabelWWErzeugerTyp.Visible = True
            LabelWWErzeugerJahr.Visible = True
            NumWWErzeugerJahr.Visible = True
            LabelWWErzeugerBrennstoff.Visible = True
            ComboBoxWWErzeugerBrennstoff.Visible = True
            CheckBoxWWErzeugerSolaranlage.Visible = False
            CheckBoxWWErzeugerSolaranlage.Checked = False
            ' Type index 2 never offers later insulation; for the other types the 1979 rule
            ' applies as for kind 0.
            If ComboBoxWWErzeugerTyp.SelectedIndex = 2 Then
                CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_Leitungengedämmt = 0
            ElseIf NumWWVerteilungJahr.Value < 1979 Then
                CheckBoxWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_Leitungengedämmt = 1
            Else
                CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_Leitungengedämmt = 0
            End If
            ' For kinds 1 and 2 the storage box shows fixed text instead of a list entry.
            TextBoxWWSpeicherungTyp.Text = "Speicher im Erzeuger"
            TextBoxWWSpeicherungTyp.Enabled = False
        ElseIf ComboBoxWWErzeugerArt.SelectedIndex = 2 Then 'Erhitzer ohne Speicher
            With ComboBoxWWErzeugerTyp
                .Items.Clear()
                .Items.Add("elektrischer Durchlauferhitzer")
                .Items.Add("Gas-Durchlauferhitzer")
                .SelectedIndex = 0
            End With
            ComboBoxWWErzeugerTyp.Enabled = True
            ComboBoxWWErzeugerTyp.Visible = True
            LabelWWErzeugerTyp.Visible = True
            LabelWWErzeugerJahr.Visible = True
            NumWWErzeugerJahr.Visible = True
            LabelWWErzeugerBrennstoff.Visible = True
            ComboBoxWWErzeugerBrennstoff.Visible = True
            CheckBoxWWErzeugerSolaranlage.Visible = False
            CheckBoxWWErzeugerSolaranlage.Checked = False
            CheckBoxWWVerteilungNachtragGedämmt.Checked = False
            CheckBoxWWVerteilungNachtragGedämmt.Visible = False
            abfrage_ww_Leitungengedämmt = 0
            TextBoxWWSpeicherungTyp.Text = "ohne Speicher"
            TextBoxWWSpeicherungTyp.Enabled = False
        End If
        ' Runs once all dependent controls are settled; the cascaded handlers above have already
        ' recalculated too.
        Berechnung_starten()
    End Sub

    ''' <summary>
    ''' Rebuilds the fuel, storage-location and distribution inputs for the selected type. It
    ''' branches on the kind first, because the same type index names a different device in each
    ''' kind's list.
    ''' </summary>
    Private Sub ComboBoxWWErzeugerTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxWWErzeugerTyp.SelectedIndexChanged


        If ComboBoxWWErzeugerArt.SelectedIndex = 0 Then ' Zentralspeicher
            If ComboBoxWWErzeugerTyp.SelectedIndex = 0 Then
                ' A kind-0 store is fed by the space heating, so its only fuel entry is the item
                ' selected in ComboBoxHzgErzeugerBrennstoff at this moment.
                With ComboBoxWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add(ComboBoxHzgErzeugerBrennstoff.SelectedItem)
                    .SelectedIndex = 0
                End With
            End If
            ' A central store offers the installation-location checkbox, reset to unchecked, and
            ' abfrage_ww_Aufstellort is set to 1.
            CheckBoxWWSpeicherAufstellort.Checked = False
            CheckBoxWWSpeicherAufstellort.Visible = True
            abfrage_ww_Aufstellort = 1
            ' Central kinds choose distribution without or with circulation. Refilling this list
            ' raises ComboBoxWWVerteilungTyp_SelectedIndexChanged and thus another recalculation.
            With ComboBoxWWVerteilungTyp
                .Items.Clear()
                .Items.Add("zentrale Verteilung ohne Zirkulation")
                .Items.Add("zentrale Verteilung mit Zirkulation")
                .SelectedIndex = 0
                .Enabled = True
            End With
            If NumWWVerteilungJahr.Value < 1979 Then
                CheckBoxWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_Leitungengedämmt = 1
            Else
                CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_Leitungengedämmt = 0
            End If
        ElseIf ComboBoxWWErzeugerArt.SelectedIndex = 1 Then 'Durchlauferhitzer
            ' Gas-fired store: two gas fuels to choose from, no location option, central
            ' distribution and the 1979 insulation rule.
            If ComboBoxWWErzeugerTyp.SelectedIndex = 0 Then 'mit Speicher: gasbefeuerter Zentralspeicher
                With ComboBoxWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
                CheckBoxWWSpeicherAufstellort.Checked = False
                CheckBoxWWSpeicherAufstellort.Visible = False
                abfrage_ww_Aufstellort = 0
                With ComboBoxWWVerteilungTyp
                    .Items.Clear()
                    .Items.Add("zentrale Verteilung ohne Zirkulation")
                    .Items.Add("zentrale Verteilung mit Zirkulation")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
                If NumWWVerteilungJahr.Value < 1979 Then
                    CheckBoxWWVerteilungNachtragGedämmt.Visible = True
                    abfrage_ww_Leitungengedämmt = 1
                Else
                    CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                    CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                    abfrage_ww_Leitungengedämmt = 0
                End If
            ElseIf ComboBoxWWErzeugerTyp.SelectedIndex = 1 Then 'elektrisch betriebener Zentralspeicher
                ' Electric central store: the fuel is fixed to power and the list disabled, while
                ' the location checkbox is offered.
                With ComboBoxWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                CheckBoxWWSpeicherAufstellort.Checked = False
                CheckBoxWWSpeicherAufstellort.Visible = True
                abfrage_ww_Aufstellort = 1
                With ComboBoxWWVerteilungTyp
                    .Items.Clear()
                    .Items.Add("zentrale Verteilung ohne Zirkulation")
                    .Items.Add("zentrale Verteilung mit Zirkulation")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
                If NumWWVerteilungJahr.Value < 1979 Then
                    CheckBoxWWVerteilungNachtragGedämmt.Visible = True
                    abfrage_ww_Leitungengedämmt = 1
                Else
                    CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                    CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                    abfrage_ww_Leitungengedämmt = 0
                End If
            ElseIf ComboBoxWWErzeugerTyp.SelectedIndex = 2 Then
                ' Small electric store: power only, decentral distribution with the list disabled,
                ' and neither a location nor an insulation option.
                With ComboBoxWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                CheckBoxWWSpeicherAufstellort.Checked = False
                CheckBoxWWSpeicherAufstellort.Visible = False
                abfrage_ww_Aufstellort = 0
                With ComboBoxWWVerteilungTyp
                    .Items.Clear()
                    .Items.Add("dezentrale Verteilung")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_Leitungengedämmt = 0
            End If
            TextBoxWWSpeicherungTyp.Text = "Speicher im Erzeuger"
            TextBoxWWSpeicherungTyp.Enabled = False
        ElseIf ComboBoxWWErzeugerArt.SelectedIndex = 2 Then
            ' Type 0 is the electric heater with fixed power. Any higher index gets the two
            ' selectable gas fuels.
            If (ComboBoxWWErzeugerTyp.SelectedIndex = 0) Then 'Durchflusserhitzer, elektrisch
                With ComboBoxWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
            ElseIf (ComboBoxWWErzeugerTyp.SelectedIndex > 0) Then 'Durchlauferhitzer, gasbetrieben
                With ComboBoxWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            End If
            ' Without storage, neither location nor later insulation applies, and distribution is
            ' always decentral and locked.
            CheckBoxWWSpeicherAufstellort.Checked = False
            CheckBoxWWSpeicherAufstellort.Visible = False
            abfrage_ww_Aufstellort = 0
            With ComboBoxWWVerteilungTyp
                .Items.Clear()
                .Items.Add("dezentrale Verteilung")
                .SelectedIndex = 0
                .Enabled = False
            End With
            CheckBoxWWVerteilungNachtragGedämmt.Checked = False
            CheckBoxWWVerteilungNachtragGedämmt.Visible = False
            abfrage_ww_Leitungengedämmt = 0
        End If
        Berechnung_starten()
    End Sub

    Private Sub CheckBoxWWErzeugerSolaranlage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWWErzeugerSolaranlage.CheckedChanged
        ' The solar, fuel, distribution-type, insulation and location handlers below change no
        ' other control and only recalculate.
        Berechnung_starten()
    End Sub

    Private Sub NumWWErzeugerJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumWWErzeugerJahr.ValueChanged
        ' The bounds are reapplied on every change, so the upper limit follows the current
        ' calendar year. 1960 is the lowest generator year accepted.
        NumWWErzeugerJahr.Maximum = Date.Now.Year
        NumWWErzeugerJahr.Minimum = 1960
        Berechnung_starten()
    End Sub

    Private Sub ComboBoxWWErzeugerBrennstoff_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxWWErzeugerBrennstoff.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub ComboBoxWWVerteilungTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxWWVerteilungTyp.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub NumWWVerteilungJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumWWVerteilungJahr.ValueChanged
        ' Distribution years range from 1900 to the current calendar year.
        NumWWVerteilungJahr.Maximum = Date.Now.Year
        NumWWVerteilungJahr.Minimum = 1900
        ' This uses the same rule as the kind and type handlers. Instantaneous heaters (kind 2)
        ' and the small electric store (kind 1, type 2) never offer later insulation; all other
        ' combinations depend on the 1979 threshold.
        If ComboBoxWWErzeugerArt.SelectedIndex = 2 Or (ComboBoxWWErzeugerArt.SelectedIndex = 1 And ComboBoxWWErzeugerTyp.SelectedIndex = 2) Then
            CheckBoxWWVerteilungNachtragGedämmt.Checked = False
            CheckBoxWWVerteilungNachtragGedämmt.Visible = False
            abfrage_ww_Leitungengedämmt = 0
        Else
            If NumWWVerteilungJahr.Value < 1979 Then
                CheckBoxWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_Leitungengedämmt = 1
            Else
                CheckBoxWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_Leitungengedämmt = 0
            End If
        End If
        Berechnung_starten()
    End Sub

    Private Sub CheckBoxWWVerteilungNachtragGedämmt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWWVerteilungNachtragGedämmt.CheckedChanged
        Berechnung_starten()
    End Sub

    Private Sub CheckBoxWWSpeicherAufstellort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWWSpeicherAufstellort.CheckedChanged
        Berechnung_starten()
    End Sub


#End Region '=================================================== WARMWASSER =============================================


#Region "mantel"


    'Endenergiebedarfsmantel Raumheizung
    Private Sub NumericUpDownmfd_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmfd.ValueChanged, ComboBoxmfd.SelectedIndexChanged
        ' Each envelope component pairs a NumericUpDown with a ComboBox wired to the same handler,
        ' so changing either input recalculates. The following handlers repeat this pattern per
        ' component.
        Berechnung_starten()
    End Sub

    Private Sub NumericUpDownmsd_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmsd.ValueChanged, ComboBoxmsd.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub NumericUpDownmod_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmod.ValueChanged, ComboBoxmod.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub NumericUpDownmaw_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmaw.ValueChanged, ComboBoxmaw.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub NumericUpDownmkd_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmkd.ValueChanged, ComboBoxmkd.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub NumericUpDownmkw_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmkw.ValueChanged, ComboBoxmkw.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub NumericUpDownmbp_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles NumericUpDownmbp.ValueChanged, ComboBoxmbp.SelectedIndexChanged
        Berechnung_starten()
    End Sub

    Private Sub ComboBoxmfe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxmfe.SelectedIndexChanged
        If ComboBoxmfe.SelectedIndex = 0 Then 'bekannt
            ' Index 0 shows NumericUpDownFEUWert with two decimals plus the unit; for example 1.3
            ' becomes "1.30 W/m²K", with the decimal separator of the current culture. Other
            ' indices leave the label text as it was.
            Labelmfe4.Text = NumericUpDownFEUWert.Value.ToString("N2") + " W/m²K"
            Berechnung_starten()
        Else
            Berechnung_starten()
        End If
    End Sub

#End Region '=================================================== mantel endenergiebedarf ==================================


#Region "Dichtheit"
    'Dichtheit
    Private Sub RadioButtonmdicht1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles RadioButtonmdicht1.CheckedChanged, RadioButtonmdicht2.CheckedChanged, _
RadioButtonmdicht3.CheckedChanged
        ' Switching to another radio button raises CheckedChanged on both the newly checked and
        ' the unchecked button, so one switch recalculates twice.
        Berechnung_starten()
    End Sub

#End Region '=================================================== Dichtheit ===============================================


#Region "Raumheizung Heizungsart/Erzeuger/Speicherung/Verteilung/Übergabe "
    'Raumheizung, Heizungssystem, Erzeugerumstellung, Speicherung, Verteilung, Übergabe

    Private Sub ComboBoxmHzgErzeugerArt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxmHzgErzeugerArt.SelectedIndexChanged
        'Erzeugerart Raumheizung
        If ComboBoxmHzgErzeugerArt.SelectedIndex = 0 Then ' Zentralheizung
            ' Central heating offers eleven generator types. Their indices drive the range checks
            ' in ComboBoxmHzgErzeugerTyp_SelectedIndexChanged, so inserting or reordering entries
            ' here must be matched there. Selecting index 0 raises that handler before the
            ' distribution and transfer settings below are written.
            With ComboBoxmHzgErzeugerTyp
                .Items.Clear()
                .Items.Add("Konstanttemperaturkessel")
                .Items.Add("Niedertemperaturkessel")
                .Items.Add("Brennwertkessel")
                .Items.Add("Brennwertkessel, verbessert")
                .Items.Add("Wärmepumpe (Außenluft)")
                .Items.Add("Wärmepumpe (Erdreich)")
                .Items.Add("Wärmepumpe (Grundwasser)")
                .Items.Add("Elektro-Speicher (Blockspeicher)")
                .Items.Add("Nah-/Fernwärme")
                .Items.Add("Gas-Therme (Umlaufwasserheizer)")
                .Items.Add("Gas-Brennwerttherme")
                .SelectedIndex = 0
            End With

            'Verteilung
            TextBoxmHzgVerteilungTyp.Text = "zentrale Verteilung"
            ' Central heating always has central distribution with a year input, signalled by
            ' abfrage_hzg_mLeitungenbaujahr = 1.
            TextBoxmHzgVerteilungTyp.Enabled = False
            LabelmHZGVerteilungJahr.Visible = True
            NumModHzgVerteilungJahr.Visible = True
            abfrage_hzg_mLeitungenbaujahr = 1

            ' Same 1979 rule as for hot water: pipes from earlier years offer the later-insulation
            ' checkbox and set its flag to 1.
            If NumModHzgVerteilungJahr.Value < 1979 Then
                CheckBoxmHzgVerteilungNachtragGedämmt.Visible = True
                abfrage_hzg_mLeitungengedämmt = 1
            Else
                CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False
                CheckBoxmHzgVerteilungNachtragGedämmt.Visible = False
                abfrage_hzg_mLeitungengedämmt = 0
            End If
            'Übergabe
            With ComboBoxmHzgÜbergabeTyp
                ' Central systems choose between thermostatically controlled radiators and surface
                ' heating.
                .Items.Clear()
                .Items.Add("Heizkörper, thermostatisch geregelt")
                .Items.Add("Flächenheizung, thermostatisch geregelt")
                .SelectedIndex = 0
                .Enabled = True
            End With
        Else ' Einzelraumheizgeräte 
            ' Room heaters get six types, no heating-circuit or supplementary-heater option, no
            ' distribution, transfer directly in the room and no buffer store. Each matching
            ' abfrage flag is set to 0.
            With ComboBoxmHzgErzeugerTyp
                .Items.Clear()
                .Items.Add("Ölofen")
                .Items.Add("Kohleofen")
                .Items.Add("Holzofen")
                .Items.Add("Gasraumheizer")
                .Items.Add("Elektro-Nachtspeicherheizung")
                .Items.Add("Elektro-Direktheizgerät")
                .SelectedIndex = 0
            End With
            CheckBoxmHzgHeizkreis.Checked = False
            CheckBoxmHzgHeizkreis.Visible = False
            abfrage_hzg_mHeizkreis = 0
            CheckBoxmHzgZusatzheizung.Checked = False
            CheckBoxmHzgZusatzheizung.Visible = False
            abfrage_hzg_mZusatzheizung = 0
            'Verteilung
            TextBoxmHzgVerteilungTyp.Text = "ohne Verteilung"
            TextBoxmHzgVerteilungTyp.Enabled = False
            LabelmHZGVerteilungJahr.Visible = False
            NumModHzgVerteilungJahr.Visible = False
            abfrage_hzg_mLeitungenbaujahr = 0
            CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False
            CheckBoxmHzgVerteilungNachtragGedämmt.Visible = False
            abfrage_hzg_mLeitungengedämmt = 0
            'Übergabe
            With ComboBoxmHzgÜbergabeTyp
                .Items.Clear()
                .Items.Add("direkt im Raum")
                .SelectedIndex = 0
                .Enabled = False
            End With
            'Speicherung
            With ComboBoxmHzgSpeicherungTyp
                ' This is written after ComboBoxmHzgErzeugerTyp was refilled, so it overrides
                ' whatever storage list the cascaded type and fuel handlers left.
                .Items.Clear()
                .Items.Add("ohne Pufferspeicher")
                .SelectedIndex = 0
                .Enabled = False
            End With
            NumModHzgSpeicherungJahr.Visible = False
            abfrage_hzg_mSpeicherbaujahr = 0
            LabelmHZGSpeicherungJahr.Visible = False

            'Abfrage für Warmwasser
            With ComboBoxmWWErzeugerArt
                ' Forces ComboBoxmWWErzeugerArt to index 1 whenever room heaters are chosen,
                ' whatever was selected before.
                .SelectedIndex = 1
            End With
        End If
        Berechnung_starten()
    End Sub

    Private Sub ComboBoxmHzgErzeugerTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxmHzgErzeugerTyp.SelectedIndexChanged
        'Auswahl des Heizungstyps
        If ComboBoxmHzgErzeugerArt.SelectedIndex = 0 Then ' Heizungssystem
            ' Index map of the central list: 0 constant-temperature boiler, 1–3 low-temperature
            ' and condensing boilers, 4–6 heat pumps, 7 electric block store, 8 district heat,
            ' 9–10 gas wall units. Each range gets its own fuel list.
            If ComboBoxmHzgErzeugerTyp.SelectedIndex = 0 Then
                'Wärmeerzeugung
                With ComboBoxmHzgErzeugerBrennstoff
                    ' Only type 0 lists solid fuels, with the three wood fuels at indices 6–8.
                    ' ComboBoxmHzgErzeugerBrennstoff_SelectedIndexChanged tests index > 5 to offer
                    ' an optional buffer store for them. Selecting index 0 here raises that
                    ' handler at once.
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .Items.Add("Heizöl")
                    .Items.Add("Steinkohle")
                    .Items.Add("Braunkohle")
                    .Items.Add("Koks")
                    .Items.Add("Stückholz")
                    .Items.Add("Holzpellets")
                    .Items.Add("Holzhackschnitzel")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex > 0 And ComboBoxmHzgErzeugerTyp.SelectedIndex < 4 Then
                With ComboBoxmHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .Items.Add("Heizöl")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex > 3 And ComboBoxmHzgErzeugerTyp.SelectedIndex < 8 Then
                'Wärmepumpe und Elektro-Blockspeicher
                With ComboBoxmHzgErzeugerBrennstoff
                    ' Heat pumps and the block store run on power only, so the single entry is
                    ' locked.
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With

            ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 8 Then 'Wärmenetz
                ' District heat offers four supply variants instead of fuels; they are combined
                ' heat-and-power or heat-only, each fossil or renewable.
                With ComboBoxmHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("KWK, fossile Brennstoffe")
                    .Items.Add("KWK, erneuerbare Energien")
                    .Items.Add("HW, fossile Brennstoffe")
                    .Items.Add("HW, erneuerbare Energien")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex > 8 Then 'Gas-Therme und Gas-Brennwerttherme
                With ComboBoxmHzgErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With

            End If
            ' The block store (7) and district heat (8) offer the heating-circuit checkbox. For
            ' every other type it is unchecked and hidden, with abfrage_hzg_mHeizkreis kept in
            ' step.
            If ComboBoxmHzgErzeugerTyp.SelectedIndex = 7 Or ComboBoxmHzgErzeugerTyp.SelectedIndex = 8 Then 'Wärmenetz, Elektro-Blockspeicher
                CheckBoxmHzgHeizkreis.Visible = True
                abfrage_hzg_mHeizkreis = 1
            Else
                CheckBoxmHzgHeizkreis.Checked = False
                CheckBoxmHzgHeizkreis.Visible = False
                abfrage_hzg_mHeizkreis = 0
            End If
            ' Only the three heat pumps (4–6) offer the supplementary-heater checkbox.
            If ComboBoxmHzgErzeugerTyp.SelectedIndex = 4 Or ComboBoxmHzgErzeugerTyp.SelectedIndex = 5 Or ComboBoxmHzgErzeugerTyp.SelectedIndex = 6 Then
                'Wärmepumpen
                CheckBoxmHzgZusatzheizung.Visible = True
                abfrage_hzg_mZusatzheizung = 1
            Else
                CheckBoxmHzgZusatzheizung.Checked = False
                CheckBoxmHzgZusatzheizung.Visible = False
                abfrage_hzg_mZusatzheizung = 0
            End If
            'Speicherung 
            If ComboBoxmHzgErzeugerTyp.SelectedIndex = 4 Or ComboBoxmHzgErzeugerTyp.SelectedIndex = 5 Or ComboBoxmHzgErzeugerTyp.SelectedIndex = 6 Or ComboBoxmHzgErzeugerTyp.SelectedIndex = 7 Then 'WP und Blockspeicher
                ' The order matters here. The fuel assignment above raised the fuel handler, which
                ' resets storage to "no buffer" and hides the storage year. This block then sets a
                ' buffer store with year input for types 4–7; placed before the fuel block, that
                ' setting would be lost.
                With ComboBoxmHzgSpeicherungTyp
                    .Items.Clear()
                    .Items.Add("mit Pufferspeicher")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                NumModHzgSpeicherungJahr.Visible = True
                abfrage_hzg_mSpeicherbaujahr = 1
                LabelmHZGSpeicherungJahr.Visible = True
            Else 'sonstige Erzeuger
                ' Other central types end with no buffer and no storage year. Type 0 with a wood
                ' fuel is reopened for a choice only when the user picks that fuel, in the fuel
                ' handler.
                With ComboBoxmHzgSpeicherungTyp
                    .Items.Clear()
                    .Items.Add("ohne Pufferspeicher")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                NumModHzgSpeicherungJahr.Visible = False
                abfrage_hzg_mSpeicherbaujahr = 0
                LabelmHZGSpeicherungJahr.Visible = False
            End If

        ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 0 Then ' Bei Ölofen nur Heizöl
            ' These branches cover room heaters only, because the outer test already handled every
            ' central case. They set the fuel list alone and leave circuit, storage and
            ' distribution as the kind handler left them.
            With ComboBoxmHzgErzeugerBrennstoff
                .Items.Clear()
                .Items.Add("Heizöl")
                .SelectedIndex = 0
                .Enabled = False
            End With
        ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 1 Then  'Kohleofen
            With ComboBoxmHzgErzeugerBrennstoff
                .Items.Clear()
                .Items.Add("Steinkohle")
                .Items.Add("Braunkohle")
                .Items.Add("Koks")
                .SelectedIndex = 0
                .Enabled = True
            End With
        ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 2 Then  'Holzofen
            With ComboBoxmHzgErzeugerBrennstoff
                .Items.Clear()
                .Items.Add("Stückholz")
                .Items.Add("Holzpellets")
                .Items.Add("Holzhackschnitzel")
                .SelectedIndex = 0
                .Enabled = True
            End With
        ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 3 Then  'Gasraumheizer
            With ComboBoxmHzgErzeugerBrennstoff
                .Items.Clear()
                .Items.Add("Erdgas")
                .Items.Add("Flüssiggas")
                .SelectedIndex = 0
                .Enabled = True
            End With
        ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 4 Then ' Elektro-Nachtspeicherheizung
            With ComboBoxmHzgErzeugerBrennstoff
                .Items.Clear()
                .Items.Add("Strom")
                .SelectedIndex = 0
                .Enabled = False
            End With
        ElseIf ComboBoxmHzgErzeugerTyp.SelectedIndex = 5 Then 'Elektro-Direktheizgerät
            With ComboBoxmHzgErzeugerBrennstoff
                .Items.Clear()
                .Items.Add("Strom")
                .SelectedIndex = 0
                .Enabled = False
            End With
        End If
        ' Reached for every kind and type, so a type change recalculates again after the fuel
        ' handler has already done so.
        Berechnung_starten()
    End Sub

    Private Sub NumModHzgErzeugerJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumModHzgErzeugerJahr.ValueChanged
        ' Generator years range from 1960 to the current calendar year, with the bounds reapplied
        ' on every change.
        NumModHzgErzeugerJahr.Maximum = Date.Now.Year
        NumModHzgErzeugerJahr.Minimum = 1960
        Berechnung_starten()
    End Sub

    Private Sub ComboBoxmHzgErzeugerBrennstoff_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxmHzgErzeugerBrennstoff.SelectedIndexChanged
        ' Type 0 with a fuel index above 5 is the constant-temperature boiler burning wood, the
        ' one case where the user may pick a buffer store. The storage-year input keeps its
        ' current visibility here. In the room-heater list, type 0 has a single fuel, so the test
        ' is false there.
        If ComboBoxmHzgErzeugerTyp.SelectedIndex = 0 And ComboBoxmHzgErzeugerBrennstoff.SelectedIndex > 5 Then
            With ComboBoxmHzgSpeicherungTyp
                .Items.Clear()
                .Items.Add("ohne Pufferspeicher")
                .Items.Add("mit Pufferspeicher")
                .SelectedIndex = 0
                .Enabled = True
            End With
        Else
            ' All other cases fall back to no buffer and hide the storage year.
            ' ComboBoxmHzgErzeugerTyp_SelectedIndexChanged overwrites this afterwards for types
            ' 4–7.
            With ComboBoxmHzgSpeicherungTyp
                .Items.Clear()
                .Items.Add("ohne Pufferspeicher")
                .SelectedIndex = 0
                .Enabled = False
            End With
            NumModHzgSpeicherungJahr.Visible = False
            abfrage_hzg_mSpeicherbaujahr = 0
            LabelmHZGSpeicherungJahr.Visible = False
        End If
        'Vorbelegung für Abfrage Brennstoff zur Berechnung der Energieträger
        If ComboBoxmHzgErzeugerArt.SelectedIndex = 0 And ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            ' With central heating and hot-water kind 0, the hot-water fuel list is cut down to
            ' the heating fuel just chosen, so both use the same energy carrier.
            With ComboBoxmWWErzeugerBrennstoff
                .Items.Clear()
                .Items.Add(ComboBoxmHzgErzeugerBrennstoff.SelectedItem)
                .SelectedIndex = 0
            End With
        End If

        Berechnung_starten()
    End Sub

    Private Sub CheckBoxmHzgHeizkreis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxmHzgHeizkreis.CheckedChanged
        Berechnung_starten()
    End Sub

    Private Sub CheckBoxmHzgZusatzheizung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxmHzgZusatzheizung.CheckedChanged
        Berechnung_starten()
    End Sub

    Private Sub NumModHzgVerteilungJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumModHzgVerteilungJahr.ValueChanged
        ' Distribution years range from 1900 to the current calendar year.
        NumModHzgVerteilungJahr.Maximum = Date.Now.Year
        NumModHzgVerteilungJahr.Minimum = 1900

        ' Only central heating has pipes to date. With room heaters the later-insulation checkbox
        ' stays hidden and unchecked and its flag is 0, whatever the year.
        If ComboBoxmHzgErzeugerArt.SelectedIndex = 0 Then
            If NumModHzgVerteilungJahr.Value < 1979 Then
                CheckBoxmHzgVerteilungNachtragGedämmt.Visible = True
                abfrage_hzg_mLeitungengedämmt = 1
            Else
                CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False
                CheckBoxmHzgVerteilungNachtragGedämmt.Visible = False
                abfrage_hzg_mLeitungengedämmt = 0
            End If
        Else
            CheckBoxmHzgVerteilungNachtragGedämmt.Checked = False
            CheckBoxmHzgVerteilungNachtragGedämmt.Visible = False
            abfrage_hzg_mLeitungengedämmt = 0
        End If
        Berechnung_starten()
    End Sub

    Private Sub CheckBoxmHzgVerteilungNachtragGedämmt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxmHzgVerteilungNachtragGedämmt.CheckedChanged
        Berechnung_starten()
    End Sub

    Private Sub ComboBoxmHzgÜbergabeTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxmHzgÜbergabeTyp.SelectedIndexChanged
        ' The transfer type changes no other control; this handler only recalculates.
        Berechnung_starten()
    End Sub


#End Region '============================================================ Heizungssysteme ===========================================



End Class
