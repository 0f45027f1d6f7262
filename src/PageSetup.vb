Imports System.Drawing.Printing

''' <summary>
''' Seite einrichten: Papierformat, Ausrichtung und Ränder des Berichts im Textprogramm.
''' Das Textcontrol rechnet wie PageSettings in 1/100 Zoll, Werte werden daher unverändert übernommen.
''' </summary>
Public Class PageSetup

    ''' <summary>
    ''' Zeigt den Dialog mit den Seiteneinstellungen des Textcontrols. Nur mit OK werden Format,
    ''' Ausrichtung und Ränder auf das Dokument übertragen; Drucken und PDF-Export verwenden sie.
    ''' </summary>
    Public Shared Sub pageSetup_Click(ByVal sender As Object, ByVal e As EventArgs, ByVal textControl As TXTextControl.TextControl)
        Dim breite As Single = textControl.PageSize.Width
        Dim höhe As Single = textControl.PageSize.Height

        ' PaperSize wird immer hochkant angegeben, das Querformat dreht die Seite
        Dim einstellungen As New PageSettings()
        einstellungen.PaperSize = New PaperSize("Bericht", CInt(Math.Min(breite, höhe)), CInt(Math.Max(breite, höhe)))
        einstellungen.Landscape = breite > höhe
        einstellungen.Margins = New Margins(CInt(textControl.PageMargins.Left), CInt(textControl.PageMargins.Right), CInt(textControl.PageMargins.Top), CInt(textControl.PageMargins.Bottom))

        Dim dialog As New PageSetupDialog()
        dialog.PageSettings = einstellungen
        dialog.EnableMetric = True

        If dialog.ShowDialog() = DialogResult.OK Then
            breite = einstellungen.PaperSize.Width
            höhe = einstellungen.PaperSize.Height
            If einstellungen.Landscape Then
                textControl.PageSize.Width = höhe
                textControl.PageSize.Height = breite
            Else
                textControl.PageSize.Width = breite
                textControl.PageSize.Height = höhe
            End If
            textControl.PageMargins.Left = einstellungen.Margins.Left
            textControl.PageMargins.Right = einstellungen.Margins.Right
            textControl.PageMargins.Top = einstellungen.Margins.Top
            textControl.PageMargins.Bottom = einstellungen.Margins.Bottom
        End If
    End Sub

End Class
