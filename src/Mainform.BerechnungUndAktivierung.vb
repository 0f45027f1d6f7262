' Drives the main form's calculation and licensing behaviour. Berechnung_starten runs the full
' energy-profile chain for the selected mode and then copies shared result values into labels, and
' most input handlers here re-run it on every change. The mode lives in the shared
' Berechnungsmodus string; show_Berechnungsmodus and the combo box handler keep it, the combo
' selection and the status labels in step. Aktivierung_berechen checks WMI, finds the first local
' fixed disk and its volume serial, derives the registration and activation numbers from it and
' switches the title between full and trial. The tab handler reuses the stored activation value to
' show a demo notice, and image helpers scale a picked project picture or average its pixel
' colours.
Imports System.Management
Imports System.IO
Imports System.Drawing.Imaging
Imports Microsoft.Win32


Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Samples a Quality × Quality grid of pixels spaced by Width/Quality and Height/Quality, sums
    ''' red, green and blue over the samples and returns their per-channel mean; any exception
    ''' during sampling returns white instead. Example: a 250×200 image with Quality 100 gives steps
    ''' 2 and 2, so x and y run over 1, 3, …, 199 and 10000 pixels are read.
    ''' </summary>
    Private Function GetAverageColor(ByVal img As Bitmap, Optional ByVal Quality As Integer = 100) As Color
        'List for all the pixels to be evaluated
        Dim lstR As New ArrayList
        'Steps for x and for y
        Dim stepsX As Integer = Math.Floor(img.Width / Quality)
        Dim stepsY As Integer = Math.Floor(img.Height / Quality)

        'Initialize average color with white
        Dim AVG As Color = Color.White
        Try
            For x As Integer = 1 To Quality
                'If Quality is set to 100, this will select pixels X =  
                '1 * stepsX - 1 = stepsX-1, 
                '2 * stepsX-1, ... until 99  * stepsX - 1
                'We start with 0, so the largest one will be stepsX-1, 
                'which is correct.  The largest X val is img.Width -1, 
                'which is what the largest x val is in this example 
                Dim xVal As Integer = stepsX * x - 1

                For y As Integer = 1 To Quality
                    'See explanation above about values
                    Dim yVal As Integer = stepsY * y - 1
                    'Add all of the color vals to the list
                    lstR.Add(img.GetPixel(xVal, yVal))
                    'The list should now be 10000 items long
                Next y
            Next x

            ' x2 accumulates blue and x3 green, so the FromArgb call passes x1, x3, x2 to get red,
            ' green, blue in the right order. The sums stay well inside Integer: 10000 samples ×
            ' 255 is 2,550,000.
            Dim x1 As Integer, x2 As Integer, x3 As Integer
            For Each c As Color In lstR
                x1 += c.R
                x2 += c.B
                x3 += c.G
            Next c

            'Now, divide x1, x2, and x3 by 10000 to get the 
            'average red, green, and blue values
            'http://msdn.microsoft.com/en-us/library/system.collections.ienumerable_members.aspx
            Dim AvgColor As Color = Color.FromArgb(x1 / lstR.Count, x3 / lstR.Count, x2 / lstR.Count)

            AVG = AvgColor
        Catch ex As Exception
            Return AVG
        End Try

        Return AVG

    End Function


    ''' <summary>
    ''' Scales the image to NewWidth and keeps the aspect ratio: height = NewWidth / Width × Height,
    ''' rounded by Convert.ToInt32. Example: 1000×750 at width 250 gives 0.25 × 750 = 187.5, which
    ''' rounds to 188. The Graphics is disposed by Using; the returned Bitmap belongs to the caller.
    ''' </summary>
    Public Function PicResizeByWidth(ByVal SourceImage As Image, ByVal NewWidth As Integer) As Bitmap
        Dim NewHeight As Integer = Convert.ToInt32(Decimal.Multiply(New Decimal(NewWidth / SourceImage.Width), New Decimal(SourceImage.Height)))
        Dim newImage As New Bitmap(NewWidth, NewHeight)
        Using g As Graphics = Graphics.FromImage(newImage)
            g.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(SourceImage, New Rectangle(0, 0, NewWidth, NewHeight))
        End Using
        Return newImage
    End Function

    ''' <summary>
    ''' Looks up the program associated with sFile's extension through FindExecutable and returns
    ''' its path, or an empty string when the call returns 32 or less or yields nothing. sBuff is a
    ''' 255-space string passed as the result buffer, and Trim strips the leftover padding.
    ''' </summary>
    Public Function GetExecApp(sFile As String) As String
        Dim sBuff As New String(" "c, 255)
        Dim lRet As Long
        Dim bExists As Boolean
        Dim sTempFile As String

        bExists = File.Exists(sFile)
        ' When the file does not exist, an empty file named temp plus the same extension is
        ' written to the user's documents folder so the lookup has a real file, and it is removed
        ' again after the call. A name without a dot makes Substring(-1) throw.
        If bExists = False Then
            sTempFile = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            sTempFile = sTempFile + "\temp" + sFile.Substring(sFile.LastIndexOf("."))
            Dim sw As StreamWriter = File.CreateText(sTempFile)
            sw.Write("")
            sw.Close()
            sFile = sTempFile
        End If
        Dim sDir As String = ""
        lRet = FindExecutable(sFile, sDir, sBuff)
        sBuff = sBuff.Trim()
        ' Only the temporary file is deleted here, because sFile was replaced by it above; an
        ' existing caller file is left alone.
        If bExists = False Then Kill(sFile)
        If lRet <= 32 Or sBuff = String.Empty Then
            Return ""
        End If
        Return sBuff
    End Function


    ''' <summary>
    ''' Runs the whole calculation for the current Berechnungsmodus and then refreshes the result
    ''' labels. Each branch follows the same sequence: current-state U-values and heating-period
    ''' balance, plant and fuel values, plant evaluation; then the consumption-adjusted pass; then
    ''' the modernised variant; then the scale drawings and the economic evaluation. The branches
    ''' differ only in the year-specific U-value, heating, hot-water and fuel modules, so a change
    ''' to one branch normally needs the same change in the other. Any other mode value skips both
    ''' branches but still refreshes the labels.
    ''' </summary>
    Public Sub Berechnung_starten()

        If Berechnungsmodus = "2009" Then

            'Berechnung der Kennwerte (2009)

            modul_IWU_Verfahren.IWU()

            modul_UWert_Berechnung_2009.FD_Uwert()
            modul_UWert_Berechnung_2009.SD_Uwert()
            modul_UWert_Berechnung_2009.OGD_Uwert()
            modul_UWert_Berechnung_2009.AW_Uwert()
            modul_UWert_Berechnung_2009.FE_Uwert()
            modul_UWert_Berechnung_2009.KD_Uwert()
            modul_UWert_Berechnung_2009.KW_Uwert()
            modul_UWert_Berechnung_2009.BP_Uwert()
            modul_UWert_Berechnung_2009.UWert_Status()

            modul_HP_Verfahren.HP_Verfahren()

            modul_Heizung_2009.Anlagenkennwerte()
            modul_Wasser_2009.Anlagenkennwerte()

            modul_Brennstoff_2009.Brennstoffkennwert_Hzg()
            modul_Brennstoff_2009.Brennstoffkennwert_WW()
            modul_Brennstoff_2009.Brennstoffkennwert_Hilfsenergie()

            modul_Anlagenbewertung.Anlagenbewertung()

            'Berechnung mit Verbräuchen (2009)

            VerbrauchForm.Verbrauchsabgleich_berechnen()

            modul_HP_Verfahren.HP_Verfahren_Verbrauch()

            modul_Heizung_2009.Anlagenkennwerte_Verbrauch()
            modul_Wasser_2009.Anlagenkennwerte_Verbrauch()

            modul_Anlagenbewertung.Anlagenbewertung()
            modul_Bilanz.Energiebilanz()

            modul_Heizkosten.Heizkosten_berechnen()
            modul_Heizkosten.Co2_Emission_berechnen()

            'Berechnung modernisierte Randbedingungen (2009)

            modul_UWert_Berechnung_2009.Datenbank_U_Wert()
            modul_UWert_Berechnung_2009.FD_Uwert_mod()
            modul_UWert_Berechnung_2009.SD_Uwert_mod()
            modul_UWert_Berechnung_2009.OD_Uwert_mod()
            modul_UWert_Berechnung_2009.AW_Uwert_mod()
            modul_UWert_Berechnung_2009.KD_Uwert_mod()
            modul_UWert_Berechnung_2009.KW_Uwert_mod()
            modul_UWert_Berechnung_2009.BP_Uwert_mod()
            modul_UWert_Berechnung_2009.FE_Uwert_mod()
            modul_HP_Verfahren.HP_Verfahren_mod()

            modul_Heizung_2009.Anlagenkennwerte_mod()
            modul_Wasser_2009.Anlagenkennwerte_mod()

            modul_Brennstoff_2009.Brennstoffkennwert_Hzg_mod()
            modul_Brennstoff_2009.Brennstoffkennwert_WW_mod()
            modul_Brennstoff_2009.Brennstoffkennwert_Hilfsenergie()

            modul_Anlagenbewertung.Anlagenbewertung_mod()
            modul_Bilanz.Energiebilanz_mod()
            modul_Heizkosten.Heizkosten_berechnen_mod()
            modul_Heizkosten.Co2_Emission_berechnen_mod()

            Me.Modernisierungsstatus()

            'Erstellung der Energieprofildaten (2009)

            modul_Drawings.Skala_QH_both()
            modul_Drawings.Skala_Qe_both()
            modul_Drawings.Skala_eg_hzg_both()
            modul_Drawings.Skala_eg_ww_both()
            modul_Drawings.Skala_Qp_both()
            modul_Drawings.Skala_ep_both()
            modul_Drawings.Skala_co2_both()
            modul_Drawings.Skala_kz_hzg_both()
            modul_Drawings.Skala_kz_ww_both()
            modul_Drawings.Skala_Liter_Haus_both()

            modul_Drawings.Skala_QH()
            modul_Drawings.Skala_Qe()
            modul_Drawings.Skala_eg_hzg()
            modul_Drawings.Skala_eg_ww()
            modul_Drawings.Skala_Qp()
            modul_Drawings.Skala_ep()
            modul_Drawings.Skala_co2()
            modul_Drawings.Skala_kz_hzg()
            modul_Drawings.Skala_kz_ww()
            modul_Drawings.Skala_Liter_Haus()
            modul_Drawings.Skala_Heizkosten_Rechnen_both()

            'Wirtschaftlichkeit (2009)

            Wirtschaftlichkeit()


        ElseIf Berechnungsmodus = "2014" Then

            'Berechnung der Kennwerte (2014)

            modul_IWU_Verfahren.IWU()

            modul_UWert_Berechnung_2014.FD_Uwert()
            modul_UWert_Berechnung_2014.SD_Uwert()
            modul_UWert_Berechnung_2014.OGD_Uwert()
            modul_UWert_Berechnung_2014.AW_Uwert()
            modul_UWert_Berechnung_2014.FE_Uwert()
            modul_UWert_Berechnung_2014.KD_Uwert()
            modul_UWert_Berechnung_2014.KW_Uwert()
            modul_UWert_Berechnung_2014.BP_Uwert()
            modul_UWert_Berechnung_2014.UWert_Status()

            modul_HP_Verfahren.HP_Verfahren()

            modul_Heizung_2014.Anlagenkennwerte()
            modul_Wasser_2014.Anlagenkennwerte()

            modul_Brennstoff_2014.Brennstoffkennwert_Hzg()
            modul_Brennstoff_2014.Brennstoffkennwert_WW()
            modul_Brennstoff_2014.Brennstoffkennwert_Hilfsenergie()

            modul_Anlagenbewertung.Anlagenbewertung()

            'Berechnung mit Verbräuchen (2014)

            VerbrauchForm.Verbrauchsabgleich_berechnen()

            modul_HP_Verfahren.HP_Verfahren_Verbrauch()

            modul_Heizung_2014.Anlagenkennwerte_Verbrauch()
            modul_Wasser_2014.Anlagenkennwerte_Verbrauch()

            modul_Anlagenbewertung.Anlagenbewertung()
            modul_Bilanz.Energiebilanz()

            modul_Heizkosten.Heizkosten_berechnen()
            modul_Heizkosten.Co2_Emission_berechnen()

            'Berechnung modernisierte Randbedingungen (2014)

            modul_UWert_Berechnung_2014.Datenbank_U_Wert()
            modul_UWert_Berechnung_2014.FD_Uwert_mod()
            modul_UWert_Berechnung_2014.SD_Uwert_mod()
            modul_UWert_Berechnung_2014.OD_Uwert_mod()
            modul_UWert_Berechnung_2014.AW_Uwert_mod()
            modul_UWert_Berechnung_2014.KD_Uwert_mod()
            modul_UWert_Berechnung_2014.KW_Uwert_mod()
            modul_UWert_Berechnung_2014.BP_Uwert_mod()
            modul_UWert_Berechnung_2014.FE_Uwert_mod()

            modul_HP_Verfahren.HP_Verfahren_mod()

            modul_Heizung_2014.Anlagenkennwerte_mod()
            modul_Wasser_2014.Anlagenkennwerte_mod()

            modul_Brennstoff_2014.Brennstoffkennwert_Hzg_mod()
            modul_Brennstoff_2014.Brennstoffkennwert_WW_mod()
            modul_Brennstoff_2014.Brennstoffkennwert_Hilfsenergie()

            modul_Anlagenbewertung.Anlagenbewertung_mod()
            modul_Bilanz.Energiebilanz_mod()
            modul_Heizkosten.Heizkosten_berechnen_mod()
            modul_Heizkosten.Co2_Emission_berechnen_mod()

            Me.Modernisierungsstatus()

            'Erstellung der Energieprofildaten (2014)

            modul_Drawings.Skala_QH_both()
            modul_Drawings.Skala_Qe_both()
            modul_Drawings.Skala_eg_hzg_both()
            modul_Drawings.Skala_eg_ww_both()
            modul_Drawings.Skala_Qp_both()
            modul_Drawings.Skala_ep_both()
            modul_Drawings.Skala_co2_both()
            modul_Drawings.Skala_kz_hzg_both()
            modul_Drawings.Skala_kz_ww_both()
            modul_Drawings.Skala_Liter_Haus_both()

            modul_Drawings.Skala_QH()
            modul_Drawings.Skala_Qe()
            modul_Drawings.Skala_eg_hzg()
            modul_Drawings.Skala_eg_ww()
            modul_Drawings.Skala_Qp()
            modul_Drawings.Skala_ep()
            modul_Drawings.Skala_co2()
            modul_Drawings.Skala_kz_hzg()
            modul_Drawings.Skala_kz_ww()
            modul_Drawings.Skala_Liter_Haus()
            modul_Drawings.Skala_Heizkosten_Rechnen_both()

            'Wirtschaftlichkeit (2014)

            Wirtschaftlichkeit()

        End If

        ' The labels read shared results left by the calls above, so they stay after both
        ' branches.
        LabelAnlageQeWert.Text = Endenergie_Wärme.ToString("N0") & " kWh"
        LabelAnlageepWert.Text = "ep = " & Anlagenaufwandszahl.ToString("N2")
        ' Primärenergie is shown per m² of An, while heat and auxiliary end energy stay as annual
        ' totals in kWh.
        LabelAnlageQpWert.Text = (Primärenergie / An).ToString("N1") & " kWh/m²"

        LabelAnlageQheWert.Text = Endenergie_Hilfsenergie.ToString("N0") & " kWh"


        LabelBauteilQhWert.Text = qhm2.ToString("N1") & " kWh/m²"
        LabelBauteilAnWert.Text = An.ToString("N1") & " m²"

        LabelBauteilAhWert.Text = Ah.ToString("N1") & " m²"
        LabelBauteilVeWert.Text = Ve.ToString("N1") & " m³"

        LabelBauteiliQhWert.Text = qhm2.ToString("N1") & " kWh/m²"
        LabelBauteilmQhWert.Text = qhm2_mod.ToString("N1") & " kWh/m²"
        LabelBauteilmVerWert.Text = HT_mod_Verbesserung.ToString("N1") & " %"

        LabelmAnlageQeWertneu.Text = Endenergie_Wärme_mod.ToString("N0") & " kWh"
        LabelmAnlageQeWertist.Text = Endenergie_Wärme.ToString("N0") & " kWh"

        ' Relative change of heating end energy after modernisation: modernised / current × 100 −
        ' 100, so a drop from 10000 to 8000 kWh shows -20.0 %.
        LabelAnlagemVerWert.Text = (Endenergie_Wärme_mod / Endenergie_Wärme * 100 - 100).ToString("N1") & " %"

    End Sub


    ''' <summary>
    ''' Rebuilds the two mode entries, selects the one matching Berechnungsmodus and writes the
    ''' matching rule and method texts into the status labels. Because Items.Clear leaves no
    ''' selection, setting SelectedIndex raises SelectedIndexChanged, so this also runs
    ''' ComboBoxBerechnungsmodus_SelectedIndexChanged and with it a full recalculation.
    ''' </summary>
    Private Sub show_Berechnungsmodus()

        Me.ComboBoxBerechnungsmodus.Items.Clear()
        Me.ComboBoxBerechnungsmodus.Items.Add("2009")
        Me.ComboBoxBerechnungsmodus.Items.Add("2014")

        ' Index 0 is 2009 and index 1 is 2014, matching the Add order above; the combo handler
        ' relies on the same mapping.
        If Berechnungsmodus = "2009" Then

            Me.ComboBoxBerechnungsmodus.SelectedIndex = 0

            Me.LabelVersion.Text = "Energieprofil - Wohngebäude im Bestand - Berechnungsmodus " & Berechnungsmodus

            Typologiestatus = "Bekanntmachung der Regeln zur Datenaufnahme und Datenverwendung im Wohngebäudebestand, 30.07.2009"

            Me.LabelStatusTypologieKennwerteAnzeige.Text = Typologiestatus

            EnEVstatus = "EnEV 2009"

            Me.LabelStatusEnevAnzeige.Text = EnEVstatus & " - bei Änderungen an Wohngebäuden im Bestand"
            Me.LabelHeadBauteilEnevmod.Text = "U-Wert (" & EnEVstatus & ")"

            Me.LabelStatusRandbedingungen.Text = "aktuelle Randbedingungen für den Berechnungsmodus " & Berechnungsmodus & ":"
            Me.LabelStatusHeizwärmebedarfAnzeige.Text = "Heizperiodenbilanz-Verfahren für Wohngebäude im Bestand"
            Me.LabelStatusAnlagenbewertungAnzeige.Text = "Tabellenverfahren DIN 4701-10"

            Me.LabelStatusHinweis.Text = "Das Projekt unterliegt nachfolgendem Berechnungsmodus bzw. dessen Randbedingungen."

        ElseIf Berechnungsmodus = "2014" Then

            Me.ComboBoxBerechnungsmodus.SelectedIndex = 1

            Me.LabelVersion.Text = "Energieprofil - Wohngebäude im Bestand - Berechnungsmodus " & Berechnungsmodus

            Typologiestatus = "Bekanntmachung der Regeln zur Datenaufnahme und Datenverwendung im Wohngebäudebestand, 30.07.2009"

            Me.LabelStatusTypologieKennwerteAnzeige.Text = Typologiestatus

            EnEVstatus = "EnEV 2014"

            Me.LabelStatusEnevAnzeige.Text = EnEVstatus & " - bei Änderungen an Wohngebäuden im Bestand"
            Me.LabelHeadBauteilEnevmod.Text = "U-Wert (" & EnEVstatus & ")"

            Me.LabelStatusRandbedingungen.Text = "aktuelle Randbedingungen für den Berechnungsmodus " & Berechnungsmodus & ":"
            Me.LabelStatusHeizwärmebedarfAnzeige.Text = "Heizperiodenbilanz-Verfahren für Wohngebäude im Bestand"
            Me.LabelStatusAnlagenbewertungAnzeige.Text = "Tabellenverfahren DIN 4701-10"

            Me.LabelStatusHinweis.Text = "Das Projekt unterliegt nachfolgendem Berechnungsmodus bzw. dessen Randbedingungen. Durch Modusauswahl können die Randbedingungen für die Berechnung geändert werden."

        Else

            ' For an unknown mode only the title label is set; the combo box stays filled but
            ' without a selection and the status labels keep their old text.
            Me.LabelVersion.Text = "Fehler - Projektdatei ohne Berechnungsmodus"

        End If

    End Sub


    ''' <summary>
    ''' Maps the selected index back to Berechnungsmodus and updates the same status labels as
    ''' show_Berechnungsmodus, except LabelStatusHinweis, then recalculates. An index of -1 changes
    ''' no label but still triggers the recalculation.
    ''' </summary>
    Private Sub ComboBoxBerechnungsmodus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBerechnungsmodus.SelectedIndexChanged

        If Me.ComboBoxBerechnungsmodus.SelectedIndex = 0 Then

            Berechnungsmodus = "2009"

            Me.LabelVersion.Text = "Energieprofil - Wohngebäude im Bestand - Berechnungsmodus " & Berechnungsmodus

            Typologiestatus = "Bekanntmachung der Regeln zur Datenaufnahme und Datenverwendung im Wohngebäudebestand, 30.07.2009"

            Me.LabelStatusTypologieKennwerteAnzeige.Text = Typologiestatus

            EnEVstatus = "EnEV 2009"

            Me.LabelStatusEnevAnzeige.Text = EnEVstatus & " - bei Änderungen an Wohngebäuden im Bestand"
            Me.LabelHeadBauteilEnevmod.Text = "U-Wert (" & EnEVstatus & ")"

            Me.LabelStatusRandbedingungen.Text = "aktuelle Randbedingungen für den Berechnungsmodus " & Berechnungsmodus & ":"
            Me.LabelStatusHeizwärmebedarfAnzeige.Text = "Heizperiodenbilanz-Verfahren für Wohngebäude im Bestand"
            Me.LabelStatusAnlagenbewertungAnzeige.Text = "Tabellenverfahren DIN 4701-10"

        ElseIf Me.ComboBoxBerechnungsmodus.SelectedIndex = 1 Then

            Berechnungsmodus = "2014"

            Me.LabelVersion.Text = "Energieprofil - Wohngebäude im Bestand - Berechnungsmodus " & Berechnungsmodus

            Typologiestatus = "Bekanntmachung der Regeln zur Datenaufnahme und Datenverwendung im Wohngebäudebestand, 30.07.2009"

            Me.LabelStatusTypologieKennwerteAnzeige.Text = Typologiestatus

            EnEVstatus = "EnEV 2014"

            Me.LabelStatusEnevAnzeige.Text = EnEVstatus & " - bei Änderungen an Wohngebäuden im Bestand"
            Me.LabelHeadBauteilEnevmod.Text = "U-Wert (" & EnEVstatus & ")"

            Me.LabelStatusRandbedingungen.Text = "aktuelle Randbedingungen für den Berechnungsmodus " & Berechnungsmodus & ":"
            Me.LabelStatusHeizwärmebedarfAnzeige.Text = "Heizperiodenbilanz-Verfahren für Wohngebäude im Bestand"
            Me.LabelStatusAnlagenbewertungAnzeige.Text = "Tabellenverfahren DIN 4701-10"

        End If

        Call Berechnung_starten()

    End Sub


    ''' <summary>
    ''' Full and trial state differ here only in the window title; Aktivierung_berechen chooses
    ''' between the two.
    ''' </summary>
    Public Sub Vollversion()
        Me.Text = "Energieprofil"
    End Sub


    Public Sub Testversion()
        Me.Text = "Energieprofil Light (eingeschränkte Version)"
    End Sub


    ''' <summary>
    ''' Returns True when binding to the WMI service through GetObject raises no error; On Error
    ''' Resume Next turns any failure into a non-zero Err.Number instead of an exception.
    ''' </summary>
    Public Function getWMIAccess() As Boolean
        On Error Resume Next
        Dim wmi As Object
        wmi = GetObject("winmgmts:")
        Return (Err.Number = 0)
    End Function


    ''' <summary>
    ''' Queries WMI for logical disks with DriveType 3, the local fixed disks, and returns the
    ''' DeviceID of the first one found. With no such disk or on a ManagementException it returns
    ''' the text NoLocalHardDrive, which Aktivierung_berechen tests for; other exception types are
    ''' not caught here.
    ''' </summary>
    Public Function getDriveTypeDeviceID()
        Try
            Dim searcher As ManagementObjectSearcher
            searcher = New ManagementObjectSearcher( _
              "root\CIMV2", "SELECT * FROM Win32_LogicalDisk WHERE " _
              & "DriveType=3")
            For Each objWMI As ManagementObject In searcher.Get()
                Return objWMI("DeviceID").ToString()
            Next

            Return "NoLocalHardDrive"
        Catch ex As ManagementException
            MessageBox.Show("Fehler 100 - WMI-Data" _
              & vbCrLf & vbCrLf & ex.Message)
            Return "NoLocalHardDrive"
        End Try
    End Function


    Public Function getDriveTypeVolumeSerialNumber(ByVal drive As String) As Long
        Try
            Dim strVolumeSerialNumber As String = String.Empty
            Dim m_searcher As ManagementObjectSearcher
            ' Doubles backslashes and escapes single quotes so the drive name can sit inside the
            ' quoted WQL literal; Nothing becomes an empty name.
            Dim safeDrive As String = If(drive, String.Empty).Replace("\", "\\").Replace("'", "\'")
            m_searcher = New ManagementObjectSearcher( _
              "root\CIMV2", "Select * from " _
              & "Win32_LogicalDisk Where Name = '" _
              & safeDrive & "'")
            ' The hexadecimal VolumeSerialNumber text gets the &H prefix so CLng reads it as hex,
            ' for example 1A2B3C4D becomes 439041101. Only the first matching disk is used.
            For Each objWMI As ManagementObject In m_searcher.Get()
                strVolumeSerialNumber = Convert.ToString( _
                  objWMI("VolumeSerialNumber"))
                strVolumeSerialNumber = _
                  "&H" + strVolumeSerialNumber
                strVolumeSerialNumber = _
                  CLng(strVolumeSerialNumber)
                Return CLng(strVolumeSerialNumber)
            Next
            ' No matching disk and a WMI error both yield the fixed value 1234567890, which
            ' Aktivierung_berechen treats as an unidentified disk.
            Return CLng("1234567890")
        Catch ex As ManagementException
            MessageBox.Show("Fehler 101 - WMI-Data: " _
              & vbCrLf & vbCrLf & ex.Message)
            Return CLng("1234567890")
        End Try
    End Function


    ''' <summary>
    ''' Checks, in order, WMI access, a local fixed disk and a readable volume serial; the first
    ''' failing check shows a stop message and calls Application.Exit. When all pass it derives
    ''' Registrierungsnummer and Aktivierungscode from the serial and shows full or trial mode
    ''' depending on whether the code matches the saved setting. Each helper call re-runs its WMI
    ''' query, so the disk is looked up again for every value.
    ''' </summary>
    Private Sub Aktivierung_berechen()

        If getWMIAccess() = False Then
            MessageBox.Show("Der WMI-Dienst ist nicht verfügbar! Entweder ist " _
              & "der Dienst nicht aktiviert und/oder Sie verwenden ein Benutzerkonto " _
              & "(z.B. Gastkonto) mit eingeschränkten Rechten." & vbCrLf & vbCrLf _
              & "Starten Sie den Dienst (Windows-Verwaltunginstrumentation) und/oder melden " _
              & "Sie sich mit einem Standard- oder Administratorkonto am PC an." _
              & vbCrLf & vbCrLf & "Die Anwendung wird nun beendet!", _
              strProgName, _
            MessageBoxButtons.OK, MessageBoxIcon.Stop, _
            MessageBoxDefaultButton.Button1)
            Application.Exit()

        ElseIf getDriveTypeDeviceID() = "NoLocalHardDrive" Then
            MessageBox.Show("Es wurde keine lokale Festplatte auf Ihrem PC gefunden!" _
              & vbCrLf & vbCrLf & "Die Anwendung wird nun beendet!", _
              strProgName, _
            MessageBoxButtons.OK, MessageBoxIcon.Stop, _
            MessageBoxDefaultButton.Button1)
            Application.Exit()

        ElseIf getDriveTypeVolumeSerialNumber(getDriveTypeDeviceID()) = "1234567890" Then
            ' The Long serial is compared with the string 1234567890 through VB's implicit
            ' conversion, matching the fallback value of getDriveTypeVolumeSerialNumber.
            MessageBox.Show("Die lokale Festplatte auf Ihrem PC konnte nicht identifiziert " _
              & "werden!" & vbCrLf & vbCrLf & "Die Anwendung wird nun beendet!", _
              strProgName, _
            MessageBoxButtons.OK, MessageBoxIcon.Stop, _
            MessageBoxDefaultButton.Button1)
            Application.Exit()
        Else
            Dim f As Integer = 1
            ' The serial's decimal text gets the digit 2 appended and the result is halved with /,
            ' a Double division. Example: serial 439041101 gives 4390411012 / 2 = 2195205506.
            Registrierungsnummer = (getDriveTypeVolumeSerialNumber(getDriveTypeDeviceID()) & "2") / 2
            ' The same step is wrapped around f: the text 1, the halved value and 2 are
            ' concatenated and halved again, so 2195205506 gives 121952055062 / 2 = 60976027531.
            Aktivierungscode = (f & ((getDriveTypeVolumeSerialNumber(getDriveTypeDeviceID()) & "2") / 2) & "2") / 2
            ' The text form must equal My.Settings.Aktivierungscode exactly for the full version.
            If Aktivierungscode.ToString = My.Settings.Aktivierungscode Then
                Vollversion()
            Else
                Testversion()
            End If
        End If

    End Sub


    ''' <summary>
    ''' On the tab with index 2 the eight component-area inputs are locked while
    ''' CheckBoxBauteilflächeIwu is checked and unlocked otherwise, evaluated each time that tab is
    ''' entered. Without a matching activation code, entering tab 6 or 7 shows the demo notice; the
    ''' tab switch itself is not cancelled.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        If Me.TabControl1.SelectedIndex = 2 Then

            If Me.CheckBoxBauteilflächeIwu.Checked = True Then
                Me.NumFDFläche.Enabled = False
                Me.NumSDFläche.Enabled = False
                Me.NumOGDFläche.Enabled = False
                Me.NumAWFläche.Enabled = False
                Me.NumKDFläche.Enabled = False
                Me.NumKWFläche.Enabled = False
                Me.NumBPFläche.Enabled = False
                Me.NumFEFläche.Enabled = False
            Else
                Me.NumFDFläche.Enabled = True
                Me.NumSDFläche.Enabled = True
                Me.NumOGDFläche.Enabled = True
                Me.NumAWFläche.Enabled = True
                Me.NumKDFläche.Enabled = True
                Me.NumKWFläche.Enabled = True
                Me.NumBPFläche.Enabled = True
                Me.NumFEFläche.Enabled = True
            End If

        End If

        ' The empty first branch means a matching code shows nothing; Aktivierungscode is the
        ' shared value set by Aktivierung_berechen.
        If Aktivierungscode.ToString = My.Settings.Aktivierungscode Then

        ElseIf Me.TabControl1.SelectedIndex = 6 Or Me.TabControl1.SelectedIndex = 7 Then
            MessageBox.Show("Dies ist eine Demoversion mit eingeschränkten Funktionen!" & vbLf + vbLf + "Die Vollversion ist gegen Entrichtung einer Schutzgebühr erhältlich." & vbLf + "Mail-Kontakt: info@vertrieb.example.", "Energieprofil Light", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub TextBoxProjektName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxProjektName.TextChanged

        Me.LabelProjektbezeichnung.Text = Me.TextBoxProjektName.Text

    End Sub


    Private Sub TextBoxProjektVariante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxProjektVariante.TextChanged

        Me.LabelVariante.Text = Me.TextBoxProjektVariante.Text

    End Sub


    ''' <summary>
    ''' Loads the chosen picture and stores a copy scaled to 250 pixels wide, aspect ratio kept,
    ''' through PicResizeByWidth.
    ''' </summary>
    Private Sub ButtonProjektBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObjektBild.Click

        Dim ladedialog As New OpenFileDialog()

        ladedialog.InitialDirectory = meineDokumente
        ladedialog.Filter = "Bilder (*)|*.jpg;*.png;*.gif"
        ladedialog.FilterIndex = 1
        ladedialog.RestoreDirectory = True
        ladedialog.Title = "Projektbild laden"

        If ladedialog.ShowDialog() = DialogResult.OK Then
            Me.PictureBoxObjektBild.Image = PicResizeByWidth((System.Drawing.Image.FromFile(ladedialog.FileName)), 250)
        End If

    End Sub


    Private Sub ButtonProjektbildLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObjektbildLöschen.Click

        ' Clearing first and then assigning the bundled projektbild_01 resource restores the
        ' default picture.
        Me.PictureBoxObjektBild.Image = Nothing

        Me.PictureBoxObjektBild.Image = My.Resources.projektbild_01

    End Sub


    Private Sub NumGrunddatenBaujahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenBaujahr.ValueChanged

        ' The upper limit follows the current year each time the value changes, before the
        ' calculation runs again.
        Me.NumGrunddatenBaujahr.Maximum = CDec(System.DateTime.Now.Year)
        Call Berechnung_starten()

    End Sub


    Private Sub NumGrunddatenGeschosse_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenGeschosse.ValueChanged

        ' Every basic-data and building-type control here re-runs Berechnung_starten on each
        ' change, so one spinner step triggers the whole calculation chain.
        Call Berechnung_starten()

    End Sub


    Private Sub NumGrunddatenWohneinheit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenWohneinheit.ValueChanged

        Call Berechnung_starten()

    End Sub


    Private Sub NumGrunddatenWohnfläche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenWohnfläche.MouseDoubleClick, NumGrunddatenWohnfläche.Click

        Me.NumGrunddatenWohnfläche.Increment = 0.1D

    End Sub


    ''' <summary>
    ''' MouseDown sets a step of 0.9 and Click or MouseDoubleClick sets it back to 0.1; since a
    ''' click's MouseDown comes first, a completed click leaves the step at 0.1.
    ''' </summary>
    Private Sub NumGrunddatenWohnfläche_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenWohnfläche.MouseDown

        Me.NumGrunddatenWohnfläche.Increment = 0.9D

    End Sub


    Private Sub NumGrunddatenWohnfläche_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenWohnfläche.ValueChanged

        Call Berechnung_starten()

    End Sub


    Private Sub NumGrunddatenRaumhöhe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumGrunddatenRaumhöhe.ValueChanged

        Call Berechnung_starten()

    End Sub


    ''' <summary>
    ''' Values 0, 1 and 2 map to detached, end-of-row and mid-row house labels; any other value
    ''' leaves the label as it was, and the calculation runs either way.
    ''' </summary>
    Private Sub TrackBarGebäudetyp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGebäudeTyp.ValueChanged

        If Me.TrackBarGebäudeTyp.Value = 0 Then
            Me.LabelGebäudeTyp.Text = "freistehendes Haus"
        End If

        If Me.TrackBarGebäudeTyp.Value = 1 Then
            Me.LabelGebäudeTyp.Text = "Endhaus"
        End If

        If Me.TrackBarGebäudeTyp.Value = 2 Then
            Me.LabelGebäudeTyp.Text = "Mittelhaus"
        End If

        Call Berechnung_starten()

    End Sub


    ''' <summary>
    ''' Only values 0 (compact) and 1 (elongated or complex) set a label; the recalculation runs for
    ''' any value.
    ''' </summary>
    Private Sub TrackBarGrundriss_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGebäudeGrundriss.ValueChanged

        If Me.TrackBarGebäudeGrundriss.Value = 0 Then
            Me.LabelGebäudeGrundriss.Text = "kompakt"
        End If

        If Me.TrackBarGebäudeGrundriss.Value = 1 Then
            Me.LabelGebäudeGrundriss.Text = "gestreckt oder komplex"
        End If

        Call Berechnung_starten()

    End Sub


End Class
