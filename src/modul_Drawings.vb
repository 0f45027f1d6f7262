''' <summary>
''' Draws horizontal rating scales as bitmaps and shows them in picture boxes on Mainform. Each
''' scale has a green-yellow-red bar spanning x 0 to 500, white divider lines, category and tick
''' labels, and an icon with a vertical marker at a computed position. Each position routine maps a
''' result value to a pixel position, clamps it, stores it in the shared fields pos1 (and pos2 for a
''' modified value) and then calls its matching drawing routine, which reads those fields; positions
''' must therefore be set before drawing. The comparison variants also write current and modified
''' values into result labels and choose icons from a status flag on Mainform. A last routine draws
''' two proportional cost bars. Every drawing routine hands its finished bitmap to Bild_zeigen,
''' which releases the picture the box showed before.
''' </summary>
Module modul_Drawings
    ''' <summary>
    ''' Shared by all scales: position routines write pos1 (current value) and, in the comparison
    ''' variants, pos2 (modified value) as x pixel coordinates from 0 to 500, and the drawing
    ''' routines read them. Every scale uses the same two fields. Calling a drawing routine on its
    ''' own therefore draws with whatever the last position routine stored, which may belong to
    ''' another scale. Only the comparison variants set pos2.
    ''' </summary>
    Public pos1 As Integer, pos2 As Integer

    ''' <summary>Shows bmp in the picture box and releases the picture it showed before.</summary>
    Private Sub Bild_zeigen(ByVal box As PictureBox, ByVal bmp As Bitmap)
        ' The old image is kept aside and released only after the box already points at the new
        ' bitmap, so the box never holds a released image.
        Dim oldImage As Image = box.Image
        ' From here on the picture box owns bmp, so the caller must not dispose it. The next call
        ' of this routine for the same box releases it.
        box.Image = bmp
        ' On the first call for a box there is no previous image, and the Nothing check skips
        ' disposal.
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' Releases any number of resources in one call and skips entries that are Nothing. The drawing
    ''' routines use it to free their brushes, fonts, string formats and icon bitmaps once drawing
    ''' is finished.
    ''' </summary>
    Private Sub DisposeAll(ParamArray items() As IDisposable)
        For Each item As IDisposable In items
            If item IsNot Nothing Then item.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Maps qhm2 linearly onto the bar at 2 pixels per unit, so 250 reaches the right end at 500.
    ''' The result goes into pos1 before drawing.
    ''' </summary>
    Public Sub Skala_QH()

        ' Values above 250 are pinned to the right end, so the marker never goes past x = 500.
        If qhm2 > 250 Then
            pos1 = 500
        ElseIf qhm2 < 9 Then
            ' Below 9 the marker is held at 17. With the icon offset of 15, this keeps the
            ' 30-pixel house icon starting at x = 2 instead of running off the left edge.
            pos1 = 17
        Else
            ' Example: qhm2 = 100 gives 100 * 500 / 250 = 200. The Double result is rounded to the
            ' nearest whole pixel when stored in the Integer pos1.
            pos1 = qhm2 * 500 / 250
        End If

        ' Drawing must follow the assignment above, because the drawing routine takes no parameter
        ' and reads pos1.
        Skala_qh_Rechnen()
    End Sub

    ''' <summary>
    ''' Renders the single-value qh scale into a new bitmap sized to PictureBoxSkalaSingleQh and
    ''' replaces the box's image. It relies on pos1 having been set for this scale, normally by
    ''' Skala_QH.
    ''' </summary>
    Public Sub Skala_qh_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleQh.Width, Mainform.PictureBoxSkalaSingleQh.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' SourceOver blends each drawn element over what is already on the bitmap. With the opaque
        ' colours used here, later drawing simply covers earlier drawing, so the order of the
        ' steps below decides what stays visible.
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        ' A new 32-bit ARGB bitmap starts fully transparent, so it is filled with white first and
        ' uncovered areas do not show the control's background.
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleQh.Width, Mainform.PictureBoxSkalaSingleQh.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_psd, 30, 34)
        ' The Bitmap constructor has already scaled the resource to 30 by 34 pixels. HighQuality
        ' only turns on antialiasing for lines and shapes drawn after this point; it does not
        ' change how the icon is drawn.
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Subtracting half the icon width (15 of 30) centres the house icon on pos1. The icon
        ' covers y 0 to 33, just above the marker line that starts at y 36.
        g.DrawImage(bmHaus, pos1 - 15, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The bars are painted after the marker line. For positions inside the bar they cover the
        ' line from y 40 down, leaving only y 36 to 39 visible above the bar. This first segment
        ' covers x 0 to 174, and the second starts at 173. The two overlap by two pixels, and the
        ' later yellow-red fill covers that overlap.
        Dim rectf As New Rectangle(0, 40, 175, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(173, 40, 327, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        ' The second segment starts with yellow on its left edge, matching the right edge of the
        ' first, so the two fills read as one green-yellow-red bar ending at x 499.
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 80, 40, 80, 59)
        ' The dividers sit where the tick values land under the same mapping as pos1. The values
        ' 40, 80, 125 and 200 times 2 give 80, 160, 250 and 400, so a value exactly on a threshold
        ' puts the marker on its white line.
        g.DrawLine(Pens.White, 160, 40, 160, 59)
        g.DrawLine(Pens.White, 250, 40, 250, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)
        ' Category names are written inside the bar at y 43, one per band between the bar ends and
        ' the dividers. Their x positions are fixed constants, not derived from the divider
        ' positions, so they must be moved by hand if a divider moves.
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr gut", newFont, newBrush, 16, 43, newStringFormat)
        g.DrawString("gut", newFont, newBrush, 110, 43, newStringFormat)
        g.DrawString("mäßig", newFont, newBrush, 186, 43, newStringFormat)
        g.DrawString("ungünstig", newFont, newBrush, 298, 43, newStringFormat)
        g.DrawString("sehr ungünstig", newFont, newBrush, 411, 43, newStringFormat)


        ' Tick values go below the bar at y 62. Each starts a few pixels left of its divider, for
        ' example "40" at 72 for the line at 80, so the text sits roughly over the line.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("40", newFont2, newBrush2, 72, 62, newStringFormat2)
        g.DrawString("80", newFont2, newBrush2, 153, 62, newStringFormat2)
        g.DrawString("125", newFont2, newBrush2, 240, 62, newStringFormat2)
        g.DrawString("200", newFont2, newBrush2, 390, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleQh, bmp)
        ' Frees the icon bitmap and every brush, font and string format created above. The output
        ' bitmap is left out because the picture box now owns it.
        DisposeAll(bmHaus, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        ' Only clears the local reference; the bitmap stays alive as the box's image.
        bmp = Nothing
        ' The Graphics object is released last, after all drawing is done. Releasing it does not
        ' affect the bitmap it drew on.
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Maps Energiemenge_Hzg_WW_Wärme_m2 onto the bar so that 450 reaches the right end at 500,
    ''' about 1.11 pixels per unit.
    ''' </summary>
    Public Sub Skala_Qe()

        ' Values above 450 pin the marker to x = 500.
        If Energiemenge_Hzg_WW_Wärme_m2 > 450 Then
            pos1 = 500
        ElseIf Energiemenge_Hzg_WW_Wärme_m2 < 12 Then
            ' Below 12 the marker stays at 13, so the 23-pixel tank icon drawn at pos1 - 11 starts
            ' at x = 2.
            pos1 = 13
        Else
            ' Example: a value of 150 gives 150 * 500 / 450 = 166.67, which rounds to 167, exactly
            ' where the divider for the 150 label is drawn.
            pos1 = Energiemenge_Hzg_WW_Wärme_m2 * 500 / 450
        End If

        Skala_Qe_Rechnen()
    End Sub

    ''' <summary>
    ''' Draws the single end-energy scale into PictureBoxSkalaSingleQe. The steps match the qh
    ''' scale, but this scale uses the tank icon and six categories separated by five dividers.
    ''' </summary>
    Public Sub Skala_Qe_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleQe.Width, Mainform.PictureBoxSkalaSingleQe.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleQe.Width, Mainform.PictureBoxSkalaSingleQe.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_ist, 23, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Offsetting by 11 places the 23-pixel tank with 11 pixels left and 12 pixels right of the
        ' marker line.
        g.DrawImage(bmHzg, pos1 - 11, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' Green to yellow covers x 0 to 179 and yellow to red covers x 180 to 499. On this scale
        ' the two segments meet without overlapping.
        Dim rectf As New Rectangle(0, 40, 180, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(180, 40, 320, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 78, 40, 78, 59)
        ' The dividers follow value * 500 / 450 for the labels drawn below. The values 70, 150,
        ' 250, 320 and 400 map to about 78, 167, 278, 356 and 444, which is where the white lines
        ' sit to within a pixel.
        g.DrawLine(Pens.White, 167, 40, 167, 59)
        g.DrawLine(Pens.White, 278, 40, 278, 59)
        g.DrawLine(Pens.White, 355, 40, 355, 59)
        g.DrawLine(Pens.White, 444, 40, 444, 59)
        ' Six category names fill the six bands formed by the bar ends and the five dividers.
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 7, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 103, 43, newStringFormat)
        g.DrawString("akzeptabel", newFont, newBrush, 195, 43, newStringFormat)
        g.DrawString("mäßig", newFont, newBrush, 299, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 385, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 450, 43, newStringFormat)

        ' Tick labels at y 62 start between 8 and 12 pixels left of their dividers.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("70", newFont2, newBrush2, 70, 62, newStringFormat2)
        g.DrawString("150", newFont2, newBrush2, 155, 62, newStringFormat2)
        g.DrawString("250", newFont2, newBrush2, 268, 62, newStringFormat2)
        g.DrawString("320", newFont2, newBrush2, 345, 62, newStringFormat2)
        g.DrawString("400", newFont2, newBrush2, 433, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleQe, bmp)
        ' Frees the tank bitmap together with the drawing tools; bmp stays with the picture box.
        DisposeAll(bmHzg, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Maps Mainform.eg at 1000 pixels per unit, offset so that 0.9 falls on x = 0 and 1.4 on x =
    ''' 500. The coefficients carry tiny floating-point tails but act as 1000 and 900.
    ''' </summary>
    Public Sub Skala_eg_hzg()
        ' Values above 1.4 pin the marker to the right end.
        If Mainform.eg > 1.4 Then
            pos1 = 500
        ElseIf Mainform.eg < 0.915 Then
            ' At 0.915 the formula itself gives 15, so holding the marker at 15 below that point
            ' joins the line without a jump. The 26-pixel icon at pos1 - 13 then starts at x = 2.
            pos1 = 15
        Else
            ' Example: eg = 1.05 gives 1050 - 900 = 150, halfway between the dividers for 1,0 at
            ' 100 and 1,1 at 200.
            pos1 = 1000.0000000000002 * Mainform.eg - 900.0000000000002
        End If

        Skala_eg_hzg_Rechnen()

    End Sub

    ''' <summary>
    ''' Draws the heating eg scale into PictureBoxSkalaSingleegHzg. It shows the heating icon, two
    ''' bar halves meeting at x = 200, four evenly spaced dividers and the tick values 1,0 to 1,3.
    ''' </summary>
    Public Sub Skala_eg_hzg_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleegHzg.Width, Mainform.PictureBoxSkalaSingleegHzg.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleegHzg.Width, Mainform.PictureBoxSkalaSingleegHzg.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Thirteen is half of the 26-pixel icon width, so the icon is centred on pos1.
        g.DrawImage(bmHzg, pos1 - 13, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The two halves meet at x = 200, which the mapping assigns to eg = 1.1.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        ' Dividers every 100 pixels correspond to steps of 0.1 in eg. Position 100 is 1.0, 200 is
        ' 1.1, 300 is 1.2 and 400 is 1.3, matching the tick labels below.
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)

        ' Five category names, one per 100-pixel band.
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 18, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 131, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 220, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 429, 43, newStringFormat)

        ' The tick values are literal text with a comma as decimal separator, so they do not
        ' follow the current culture the way the N2 labels of the comparison scale do.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,0", newFont2, newBrush2, 91, 62, newStringFormat2)
        g.DrawString("1,1", newFont2, newBrush2, 191, 62, newStringFormat2)
        g.DrawString("1,2", newFont2, newBrush2, 291, 62, newStringFormat2)
        g.DrawString("1,3", newFont2, newBrush2, 391, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleegHzg, bmp)
        ' Frees the heating icon with the brushes, fonts and string formats; the output bitmap is
        ' not touched.
        DisposeAll(bmHzg, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Applies the same scheme to Mainform.etwg, shifted by 0.1: 1000 pixels per unit, with 1.0 at
    ''' x = 0 and 1.5 at x = 500.
    ''' </summary>
    Public Sub Skala_eg_ww()
        ' Values above 1.5 pin the marker to x = 500.
        If Mainform.etwg > 1.5 Then
            pos1 = 500
        ElseIf Mainform.etwg < 1.015 Then
            ' The formula gives exactly 15 at 1.015, so holding the marker at 15 below that point
            ' joins the line without a jump.
            pos1 = 15
        Else
            ' Example: etwg = 1.23 gives 1230 - 1000 = 230, between the dividers for 1,2 at 200
            ' and 1,3 at 300.
            pos1 = (1000 * Mainform.etwg) - 1000.0#
        End If

        Skala_eg_ww_Rechnen()

    End Sub

    ''' <summary>
    ''' Draws the hot-water eg scale into PictureBoxSkalaSingleegWw. The geometry matches the
    ''' heating eg scale; only the icon and the tick values differ.
    ''' </summary>
    Public Sub Skala_eg_ww_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleegWw.Width, Mainform.PictureBoxSkalaSingleegWw.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleegWw.Width, Mainform.PictureBoxSkalaSingleegWw.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmWW As Bitmap = New Bitmap(My.Resources.ww_psd, 26, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Like the heating icon, this one is 26 pixels wide and is centred with an offset of 13.
        g.DrawImage(bmWW, pos1 - 13, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The split at x = 200 corresponds here to etwg = 1.2.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        ' Each 100-pixel step is 0.1 in etwg, so the four dividers stand for 1.1, 1.2, 1.3 and
        ' 1.4.
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)

        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 18, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 131, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 220, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 429, 43, newStringFormat)

        ' The tick labels run one step higher than on the heating scale because this mapping is
        ' offset by 1.0 instead of 0.9.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,1", newFont2, newBrush2, 91, 62, newStringFormat2)
        g.DrawString("1,2", newFont2, newBrush2, 191, 62, newStringFormat2)
        g.DrawString("1,3", newFont2, newBrush2, 291, 62, newStringFormat2)
        g.DrawString("1,4", newFont2, newBrush2, 391, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleegWw, bmp)
        ' Releases the hot-water icon and the drawing tools after the bitmap has been handed to
        ' the box.
        DisposeAll(bmWW, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Maps Primärenergiem2 with the same 500 / 450 ratio as the end-energy scale, so 100 units
    ''' come to about 111 pixels.
    ''' </summary>
    Public Sub Skala_Qp()

        ' Values above 450 pin the marker at the right end.
        If Primärenergiem2 > 450 Then
            pos1 = 500
        ElseIf Primärenergiem2 < 9 Then
            ' Below 9 the marker is held at 17, so the house icon drawn at pos1 - 15 starts at x =
            ' 2.
            pos1 = 17
        Else
            ' Example: a value of 270 gives 270 * 500 / 450 = 300, between the dividers for 200 at
            ' 222 and 300 at 333.
            pos1 = Primärenergiem2 * 500 / 450
        End If

        Skala_Qp_Rechnen()
    End Sub

    ''' <summary>
    ''' Draws the single primary-energy scale into PictureBoxSkalaSingleQp with the house icon. Its
    ''' dividers fall every 111 pixels.
    ''' </summary>
    Public Sub Skala_Qp_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleQp.Width, Mainform.PictureBoxSkalaSingleQp.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleQp.Width, Mainform.PictureBoxSkalaSingleQp.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_psd, 30, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' On this single scale the 30-pixel house icon is centred with an offset of 15. The
        ' comparison drawing of the same scale uses 14.
        g.DrawImage(bmHaus, pos1 - 15, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The halves meet at x = 210 with no overlap; 210 corresponds to a value of 189 on the 500
        ' / 450 mapping.
        Dim rectf As New Rectangle(0, 40, 210, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(210, 40, 290, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 111, 40, 111, 59)
        ' The positions 111, 222, 333 and 444 are 100, 200, 300 and 400 times 500 / 450, rounded
        ' to whole pixels.
        g.DrawLine(Pens.White, 222, 40, 222, 59)
        g.DrawLine(Pens.White, 333, 40, 333, 59)
        g.DrawLine(Pens.White, 444, 40, 444, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 25, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 144, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 247, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 375, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 450, 43, newStringFormat)

        ' Tick values start about 11 pixels left of their dividers, for example "100" at 100 for
        ' the line at 111.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("100", newFont2, newBrush2, 100, 62, newStringFormat2)
        g.DrawString("200", newFont2, newBrush2, 211, 62, newStringFormat2)
        g.DrawString("300", newFont2, newBrush2, 323, 62, newStringFormat2)
        g.DrawString("400", newFont2, newBrush2, 433, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleQp, bmp)
        ' Frees the house icon with the drawing tools; the bitmap now belongs to the box.
        DisposeAll(bmHaus, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Maps Anlagenaufwandszahl linearly so that 0.65 would fall on x = 0 and 2.75 on x = 500. That
    ''' gives a slope of 500 / 2.1 ≈ 238.1 pixels per unit, and 154.76 is 0.65 times that slope.
    ''' </summary>
    Public Sub Skala_ep()
        ' Values above 2.75 pin the marker to the right end.
        If Anlagenaufwandszahl > 2.75 Then
            pos1 = 500
        ElseIf Anlagenaufwandszahl < 0.72 Then
            ' Below 0.72 the marker is held at 15; the formula itself would give about 16.7 at
            ' 0.72.
            pos1 = 15
        Else
            ' Example: 1.8 gives 238.1 * 1.8 - 154.76 ≈ 273.8, which rounds to 274, the divider
            ' for the 1,8 label.
            pos1 = 238.09523809523807 * Anlagenaufwandszahl - 154.76190476190476
        End If

        Skala_ep_Rechnen()

    End Sub

    ''' <summary>
    ''' Draws the ep scale into PictureBoxSkalaSingleep. Its dividers are unevenly spaced because
    ''' the tick values 1,0, 1,4, 1,8 and 2,25 are not equally far apart.
    ''' </summary>
    Public Sub Skala_ep_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleep.Width, Mainform.PictureBoxSkalaSingleep.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleep.Width, Mainform.PictureBoxSkalaSingleep.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Centres the 26-pixel heating icon on pos1.
        g.DrawImage(bmHzg, pos1 - 13, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The bar halves meet at x = 180, which corresponds to about 1.41 on this mapping.
        Dim rectf As New Rectangle(0, 40, 180, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(180, 40, 320, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 83, 40, 83, 59)
        ' The dividers at 83, 178, 274 and 381 are where 1.0, 1.4, 1.8 and 2.25 land on the
        ' mapping, each within a pixel.
        g.DrawLine(Pens.White, 178, 40, 178, 59)
        g.DrawLine(Pens.White, 274, 40, 274, 59)
        g.DrawLine(Pens.White, 381, 40, 381, 59)
        ' Five category names, one for each band between the bar ends and the four dividers.
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 11, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 110, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 195, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 310, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 419, 43, newStringFormat)

        ' The two-decimal label 2,25 starts 11 pixels left of its line, while the other tick
        ' values start 8 or 9 pixels left of theirs.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,0", newFont2, newBrush2, 75, 62, newStringFormat2)
        g.DrawString("1,4", newFont2, newBrush2, 169, 62, newStringFormat2)
        g.DrawString("1,8", newFont2, newBrush2, 266, 62, newStringFormat2)
        g.DrawString("2,25", newFont2, newBrush2, 370, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleep, bmp)
        ' Releases the icon and the drawing tools once the bitmap is shown.
        DisposeAll(bmHzg, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Maps co2_m2 at 4 pixels per unit, so 125 reaches the right end.
    ''' </summary>
    Public Sub Skala_co2()

        If co2_m2 > 125 Then
            pos1 = 500
        ElseIf co2_m2 < 2 Then
            ' Below 2 the marker is held at 6. The 14-pixel CO2 icon is drawn 3 pixels left of the
            ' marker, so it then starts at x = 3.
            pos1 = 6
        Else
            ' Example: co2_m2 = 60 gives 60 * 500 / 125 = 240, between the dividers for 50 at 200
            ' and 75 at 300.
            pos1 = co2_m2 * 500 / 125
        End If

        Skala_co2_Rechnen()
    End Sub

    ''' <summary>
    ''' Draws the single CO2 scale into PictureBoxSkalaSingleCo2 with the narrow CO2 icon.
    ''' </summary>
    Public Sub Skala_co2_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleCo2.Width, Mainform.PictureBoxSkalaSingleCo2.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleCo2.Width, Mainform.PictureBoxSkalaSingleCo2.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        Dim bmHaus As Bitmap = New Bitmap(My.Resources.co2_psd, 14, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Here the icon's left edge sits 3 pixels before pos1, rather than being centred as the
        ' wider icons of the other scales are.
        g.DrawImage(bmHaus, pos1 - 3, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The bar halves meet at x = 200, the position of a value of 50.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        ' Dividers every 100 pixels mark steps of 25 in co2_m2: 25, 50, 75 and 100.
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 18, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 131, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 220, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 429, 43, newStringFormat)


        ' Two-digit tick values start 7 pixels left of their divider, and the three-digit 100
        ' starts 10 pixels left.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("25", newFont2, newBrush2, 93, 62, newStringFormat2)
        g.DrawString("50", newFont2, newBrush2, 193, 62, newStringFormat2)
        g.DrawString("75", newFont2, newBrush2, 293, 62, newStringFormat2)
        g.DrawString("100", newFont2, newBrush2, 390, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleCo2, bmp)
        ' Frees the CO2 icon together with the brushes and fonts.
        DisposeAll(bmHaus, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub


    ''' <summary>
    ''' Uses the product of Mainform.eg and Mainform.fp_hzg as the value. 1666.67 is 500 / 0.3, so
    ''' 1.1 falls on x = 0 and 1.4 on x = 500, and 1833.33 = 1.1 * 1666.67.
    ''' </summary>
    Public Sub Skala_kz_hzg()
        ' A product above 1.4 pins the marker to the right end.
        If Mainform.eg * Mainform.fp_hzg > 1.4 Then
            pos1 = 500
        ElseIf Mainform.eg * Mainform.fp_hzg < 1.11 Then
            ' Below 1.11 the marker is held at 15, slightly under the 16.7 the formula gives at
            ' 1.11.
            pos1 = 15
        Else
            ' Example: eg = 1.1 and fp_hzg = 1.1 give a product of 1.21 and 1666.67 * 1.21 -
            ' 1833.33 ≈ 183, just right of the 1,20 divider at 167.
            pos1 = 1666.6666666666677 * Mainform.eg * Mainform.fp_hzg - 1833.3333333333346
        End If

        Skala_kz_hzg_Rechnen()

    End Sub

    ''' <summary>
    ''' Draws the heating figure scale into PictureBoxSkalaSingleKennzahlHzg. It has only three
    ''' categories and two dividers.
    ''' </summary>
    Public Sub Skala_kz_hzg_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleKennzahlHzg.Width, Mainform.PictureBoxSkalaSingleKennzahlHzg.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleKennzahlHzg.Width, Mainform.PictureBoxSkalaSingleKennzahlHzg.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmHaus As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Centres the 26-pixel heating icon on pos1.
        g.DrawImage(bmHaus, pos1 - 13, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The green-yellow half is wider here, covering x 0 to 248, with the yellow-red half from
        ' 249. Position 249 corresponds to a product of about 1.25.
        Dim rectf As New Rectangle(0, 40, 249, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(249, 40, 251, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 167, 40, 167, 59)
        ' The dividers at 167 and 350 are the positions of 1.20 and 1.31: (1.20 - 1.1) * 1666.67 ≈
        ' 167 and (1.31 - 1.1) * 1666.67 = 350.
        g.DrawLine(Pens.White, 350, 40, 350, 59)

        ' Three category names: left of 167, between the two dividers, and right of 350.
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("gut", newFont, newBrush, 74, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 226, 43, newStringFormat)
        g.DrawString("ungünstig", newFont, newBrush, 396, 43, newStringFormat)

        ' Both two-decimal tick values start 13 pixels left of their dividers.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,20", newFont2, newBrush2, 154, 62, newStringFormat2)
        g.DrawString("1,31", newFont2, newBrush2, 337, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleKennzahlHzg, bmp)
        DisposeAll(bmHaus, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub


    ''' <summary>
    ''' Uses Mainform.etwg times Mainform.fp_ww as the value. 833.33 is 500 / 0.6, so 1.1 falls on x
    ''' = 0 and 1.7 on x = 500, and 916.67 = 1.1 * 833.33.
    ''' </summary>
    Public Sub Skala_kz_ww()
        ' A product above 1.7 pins the marker to x = 500.
        If Mainform.etwg * Mainform.fp_ww > 1.7 Then
            pos1 = 500
        ElseIf Mainform.etwg * Mainform.fp_ww < 1.12 Then
            ' Below 1.12 the marker is held at 15; the formula would give about 16.7 there.
            pos1 = 15
        Else
            ' Example: a product of 1.36 gives 833.33 * 1.36 - 916.67 ≈ 216.7, which rounds to
            ' 217, between the dividers for 1,27 at 142 and 1,45 at 292.
            pos1 = 833.3333333333335 * Mainform.etwg * Mainform.fp_ww - 916.6666666666669
        End If

        Skala_kz_ww_Rechnen()

    End Sub

    ''' <summary>
    ''' Draws the hot-water figure scale into PictureBoxSkalaSingleKennzahlWw. The layout matches
    ''' the heating figure scale, with the split and dividers moved to fit this mapping.
    ''' </summary>
    Public Sub Skala_kz_ww_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleKennzahlWw.Width, Mainform.PictureBoxSkalaSingleKennzahlWw.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleKennzahlWw.Width, Mainform.PictureBoxSkalaSingleKennzahlWw.Height)

        Dim bmWW As Bitmap = New Bitmap(My.Resources.ww_psd, 26, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.DrawImage(bmWW, pos1 - 13, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The first half covers x 0 to 196 and the second starts at 195. They overlap by two
        ' pixels, and the yellow-red fill drawn later covers the overlap.
        Dim rectf As New Rectangle(0, 40, 197, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(195, 40, 305, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 142, 40, 142, 59)
        ' The dividers 142 and 292 are the positions of 1.27 and 1.45: (1.27 - 1.1) * 833.33 ≈ 142
        ' and (1.45 - 1.1) * 833.33 ≈ 292.
        g.DrawLine(Pens.White, 292, 40, 292, 59)

        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("gut", newFont, newBrush, 59, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 185, 43, newStringFormat)
        g.DrawString("ungünstig", newFont, newBrush, 368, 43, newStringFormat)

        ' Tick values again start 13 pixels left of their lines.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,27", newFont2, newBrush2, 129, 62, newStringFormat2)
        g.DrawString("1,45", newFont2, newBrush2, 279, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleKennzahlWw, bmp)
        DisposeAll(bmWW, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' The value is Endenergie_Wärme divided by ten times Aw, the figure the comparison variant
    ''' prints as litres per m². It is mapped at 10 pixels per unit, so 50 reaches the right end.
    ''' </summary>
    Public Sub Skala_Liter_Haus()

        ' The comparisons and the formula all divide by Aw * 10, so Aw must not be zero when this
        ' runs.
        If Endenergie_Wärme / (Aw * 10) > 50 Then
            pos1 = 500
        ElseIf Endenergie_Wärme / (Aw * 10) < 1.45 Then
            ' Below 1.45 the marker is held at 13, a little under the 14.5 that 1.45 maps to. The
            ' 23-pixel tank icon at pos1 - 11 then starts at x = 2.
            pos1 = 13
        Else
            ' Example: Endenergie_Wärme = 36000 and Aw = 150 give 36000 / 1500 = 24 and a marker
            ' at 240, between the dividers for 20 and 30.
            pos1 = Endenergie_Wärme / (Aw * 10) * 10
        End If

        Skala_Liter_Haus_Rechnen()
    End Sub

    ''' <summary>
    ''' Draws the single litres scale into PictureBoxSkalaSingleLiterHaus with the tank icon.
    ''' </summary>
    Public Sub Skala_Liter_Haus_Rechnen()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaSingleLiterHaus.Width, Mainform.PictureBoxSkalaSingleLiterHaus.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaSingleLiterHaus.Width, Mainform.PictureBoxSkalaSingleLiterHaus.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        Dim bmTank As Bitmap = New Bitmap(My.Resources.tank_ist, 23, 34)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.DrawImage(bmTank, pos1 - 11, 0)
        'zeichnen
        g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ' The halves meet at x = 200, which is a value of 20.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        ' Every 100 pixels is 10 on this scale, so the four dividers mark 10, 20, 30 and 40.
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)
        ' Five category names, one per 100-pixel band.
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 19, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 130, 43, newStringFormat)
        g.DrawString("mäßig", newFont, newBrush, 232, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 428, 43, newStringFormat)

        ' Tick values start 8 pixels left of their lines.
        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("10", newFont2, newBrush2, 92, 62, newStringFormat2)
        g.DrawString("20", newFont2, newBrush2, 192, 62, newStringFormat2)
        g.DrawString("30", newFont2, newBrush2, 292, 62, newStringFormat2)
        g.DrawString("40", newFont2, newBrush2, 392, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaSingleLiterHaus, bmp)
        ' Releases the tank icon and the drawing tools; the bitmap stays with the box.
        DisposeAll(bmTank, backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    '###################################################################################################
    '############## BOTH ################################################################################
    '###################################################################################################

    Public Sub Skala_QH_both()

        ' The current value is always written, formatted with N0 as a whole number using the
        ' culture's group separator, before the status is checked.
        Mainform.LabelErgebnisQh.Text = "Ist: " & qhm2.ToString("N0") & " kWh/m²"

        ' The status flag decides the second label: 0 clears it and 1 shows the modified value.
        ' For any other value this label keeps its previous text, and the drawing routine draws no
        ' icon or marker at all.
        If Mainform.modstatus_gebäudehülle = 0 Then
            Mainform.LabelErgebnismQh.Text = ""
        ElseIf Mainform.modstatus_gebäudehülle = 1 And qhm2 = qhm2_mod Then
            ' Equal and unequal values produce the same label text. The distinction only matters
            ' for the icon the drawing routine picks.
            Mainform.LabelErgebnismQh.Text = "Neu: " & qhm2_mod.ToString("N0") & " kWh/m²"
        ElseIf Mainform.modstatus_gebäudehülle = 1 Then
            Mainform.LabelErgebnismQh.Text = "Neu: " & qhm2_mod.ToString("N0") & " kWh/m²"
        End If

        ' pos1 uses the same clamps and 2-pixels-per-unit mapping as the single qh scale.
        If qhm2 > 250 Then
            pos1 = 500
        ElseIf qhm2 < 9 Then
            pos1 = 17
        Else
            pos1 = qhm2 * 500 / 250
        End If

        ' pos2 maps qhm2_mod the same way. It is computed even when the status is 0, where it is
        ' never drawn. Example: qhm2 = 180 and qhm2_mod = 70 give pos1 = 360 and pos2 = 140.
        If qhm2_mod > 250 Then
            pos2 = 500
        ElseIf qhm2_mod < 9 Then
            pos2 = 17
        Else
            pos2 = qhm2_mod * 500 / 250
        End If

        ' The drawing routine reads pos1 and pos2 and tests the same status flag and values again,
        ' rather than receiving the branch chosen here.
        Skala_qh_Rechnen_both()
    End Sub

    ''' <summary>
    ''' Comparison drawing of the qh scale for PictureBoxSkalaQh. Background, bar, dividers and
    ''' labels are the same as on the single scale; only the icon part depends on
    ''' modstatus_gebäudehülle.
    ''' </summary>
    Public Sub Skala_qh_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaQh.Width, Mainform.PictureBoxSkalaQh.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaQh.Width, Mainform.PictureBoxSkalaQh.Height)

        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        If Mainform.modstatus_gebäudehülle = 0 Then
            ' Status 0: only the current value is shown, with the normal house icon at pos1.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_psd, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 15, 0)
            ' Each icon bitmap is local to its branch and is released right after drawing. This is
            ' why no icon appears in the DisposeAll call at the end.
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_gebäudehülle = 1 And qhm2 = qhm2_mod Then
            ' Status 1 with equal values: a single marker at pos1 with its own resource image,
            ' since pos1 and pos2 would coincide. The equality is an exact comparison of the two
            ' stored values.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_2, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 15, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_gebäudehülle = 1 Then
            ' Status 1 with different values: the current icon and marker at pos1, then the
            ' modified icon and marker at pos2. The modified icon is drawn second, so it covers
            ' the current one wherever the two are less than 30 pixels apart.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_psd, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 15, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
            Dim bmHaus2 As Bitmap = New Bitmap(My.Resources.haus_mod, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus2, pos2 - 15, 0)
            bmHaus2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If

        ' From here the drawing is the same as on the single qh scale, including bars painted over
        ' the lower part of the marker lines. A layout change has to be made in both routines.
        Dim rectf As New Rectangle(0, 40, 175, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(173, 40, 327, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 80, 40, 80, 59)
        g.DrawLine(Pens.White, 160, 40, 160, 59)
        g.DrawLine(Pens.White, 250, 40, 250, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr gut", newFont, newBrush, 16, 43, newStringFormat)
        g.DrawString("gut", newFont, newBrush, 110, 43, newStringFormat)
        g.DrawString("mäßig", newFont, newBrush, 186, 43, newStringFormat)
        g.DrawString("ungünstig", newFont, newBrush, 298, 43, newStringFormat)
        g.DrawString("sehr ungünstig", newFont, newBrush, 411, 43, newStringFormat)


        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("40", newFont2, newBrush2, 72, 62, newStringFormat2)
        g.DrawString("80", newFont2, newBrush2, 153, 62, newStringFormat2)
        g.DrawString("125", newFont2, newBrush2, 240, 62, newStringFormat2)
        g.DrawString("200", newFont2, newBrush2, 390, 62, newStringFormat2)


        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaQh, bmp)
        ' The icon bitmaps were already freed inside the branches, so only the shared drawing
        ' tools are released here.
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for the end-energy value. It and its drawing routine both test
    ''' modstatus_geb, while the qh comparison uses a different flag.
    ''' </summary>
    Public Sub Skala_Qe_both()

        ' Example with N0: a value of 123.6 is shown as "Ist: 124 kWh/m²".
        Mainform.LabelErgebnisQe.Text = "Ist: " & Energiemenge_Hzg_WW_Wärme_m2.ToString("N0") & " kWh/m²"

        ' Status 0 empties the new-value label. Status values other than 0 or 1 leave it
        ' untouched.
        If Mainform.modstatus_geb = 0 Then
            Mainform.LabelErgebnismQe.Text = ""
        ElseIf Mainform.modstatus_geb = 1 And Energiemenge_Hzg_WW_Wärme_m2 = Energiemenge_Hzg_WW_Wärme_m2_mod Then
            Mainform.LabelErgebnismQe.Text = "Neu: " & Energiemenge_Hzg_WW_Wärme_m2_mod.ToString("N0") & " kWh/m²"
        ElseIf Mainform.modstatus_geb = 1 Then
            Mainform.LabelErgebnismQe.Text = "Neu: " & Energiemenge_Hzg_WW_Wärme_m2_mod.ToString("N0") & " kWh/m²"
        End If


        ' Same clamps and 500 / 450 mapping as the single end-energy scale.
        If Energiemenge_Hzg_WW_Wärme_m2 > 450 Then
            pos1 = 500
        ElseIf Energiemenge_Hzg_WW_Wärme_m2 < 12 Then
            pos1 = 13
        Else
            pos1 = Energiemenge_Hzg_WW_Wärme_m2 * 500 / 450
        End If

        ' Example: a modified value of 90 gives pos2 = 90 * 500 / 450 = 100, while a current value
        ' of 300 gives pos1 ≈ 333.
        If Energiemenge_Hzg_WW_Wärme_m2_mod > 450 Then
            pos2 = 500
        ElseIf Energiemenge_Hzg_WW_Wärme_m2_mod < 12 Then
            pos2 = 13
        Else
            pos2 = Energiemenge_Hzg_WW_Wärme_m2_mod * 500 / 450
        End If

        Skala_Qe_Rechnen_both()
    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaQe. The tank icons are 23 pixels wide and start 11
    ''' pixels left of their marker.
    ''' </summary>
    Public Sub Skala_Qe_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaQe.Width, Mainform.PictureBoxSkalaQe.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaQe.Width, Mainform.PictureBoxSkalaQe.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_geb = 0 Then
            ' Status 0: only the current tank icon and marker.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_ist, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 11, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_geb = 1 And Energiemenge_Hzg_WW_Wärme_m2 = Energiemenge_Hzg_WW_Wärme_m2_mod Then
            ' Equal values: one marker with the tank_2 image instead of two markers on top of each
            ' other.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_2, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 11, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_geb = 1 Then

            ' Different values: the current tank at pos1 first, then the modified tank at pos2,
            ' which is drawn over it where they overlap.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_ist, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 11, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHzg2 As Bitmap = New Bitmap(My.Resources.tank_mod, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg2, pos2 - 11, 0)
            bmHzg2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)

        End If

        ' Bar, dividers and labels below are the same as on the single end-energy scale.
        Dim rectf As New Rectangle(0, 40, 180, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(180, 40, 320, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 78, 40, 78, 59)
        g.DrawLine(Pens.White, 167, 40, 167, 59)
        g.DrawLine(Pens.White, 278, 40, 278, 59)
        g.DrawLine(Pens.White, 355, 40, 355, 59)
        g.DrawLine(Pens.White, 444, 40, 444, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 7, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 103, 43, newStringFormat)
        g.DrawString("akzeptabel", newFont, newBrush, 195, 43, newStringFormat)
        g.DrawString("mäßig", newFont, newBrush, 299, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 385, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 450, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("70", newFont2, newBrush2, 70, 62, newStringFormat2)
        g.DrawString("150", newFont2, newBrush2, 155, 62, newStringFormat2)
        g.DrawString("250", newFont2, newBrush2, 268, 62, newStringFormat2)
        g.DrawString("320", newFont2, newBrush2, 345, 62, newStringFormat2)
        g.DrawString("400", newFont2, newBrush2, 433, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaQe, bmp)
        ' Icons were freed in their branches, so DisposeAll receives only the brushes, fonts and
        ' string formats.
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for eg, driven by modstatus_hzg_erz. Both labels use N2, two decimals.
    ''' </summary>
    Public Sub Skala_eg_hzg_both()


        ' Example: eg = 1.156 shows as 1.16 with the current culture's decimal separator, unlike
        ' the fixed comma in the tick labels on the bar.
        Mainform.LabelErgebnisHzgeg.Text = "Ist: " & Mainform.eg.ToString("N2")

        ' Status 0 clears the label and 1 shows eg_mod; other status values leave it as it was.
        If Mainform.modstatus_hzg_erz = 0 Then
            Mainform.LabelErgebnismHzgeg.Text = ""
        ElseIf Mainform.modstatus_hzg_erz = 1 And Mainform.eg = Mainform.eg_mod Then
            Mainform.LabelErgebnismHzgeg.Text = "Neu: " & Mainform.eg_mod.ToString("N2")
        ElseIf Mainform.modstatus_hzg_erz = 1 Then
            Mainform.LabelErgebnismHzgeg.Text = "Neu: " & Mainform.eg_mod.ToString("N2")
        End If

        ' Same mapping as the single scale: 0.915 to 1.4 become 15 to 500.
        If Mainform.eg > 1.4 Then
            pos1 = 500
        ElseIf Mainform.eg < 0.915 Then
            pos1 = 15
        Else
            pos1 = 1000.0000000000002 * Mainform.eg - 900.0000000000002
        End If

        ' Example: eg = 1.25 and eg_mod = 1.02 give pos1 = 350 and pos2 = 120.
        If Mainform.eg_mod > 1.4 Then
            pos2 = 500
        ElseIf Mainform.eg_mod < 0.915 Then
            pos2 = 15
        Else
            pos2 = 1000.0000000000002 * Mainform.eg_mod - 900.0000000000002
        End If

        Skala_eg_hzg_Rechnen_both()

    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaegHzg. The heating icons are centred 13 pixels left of
    ''' their marker.
    ''' </summary>
    Public Sub Skala_eg_hzg_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaegHzg.Width, Mainform.PictureBoxSkalaegHzg.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaegHzg.Width, Mainform.PictureBoxSkalaegHzg.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_hzg_erz = 0 Then
            ' Status 0: one heating icon at pos1.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 13, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_hzg_erz = 1 And Mainform.eg = Mainform.eg_mod Then
            ' Equal eg and eg_mod: the hzg_2 image once, at pos1.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_2, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 13, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_hzg_erz = 1 Then
            ' Different values: the current icon first, then hzg_mod at pos2, which stays on top
            ' whenever the two markers are less than 26 pixels apart.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 13, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHzg2 As Bitmap = New Bitmap(My.Resources.hzg_mod, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg2, pos2 - 13, 0)
            bmHzg2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If



        ' The bar halves, dividers and labels below are the same as on the single eg scale, so a
        ' layout change has to be made in both routines.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)

        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 18, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 131, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 220, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 429, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,0", newFont2, newBrush2, 91, 62, newStringFormat2)
        g.DrawString("1,1", newFont2, newBrush2, 191, 62, newStringFormat2)
        g.DrawString("1,2", newFont2, newBrush2, 291, 62, newStringFormat2)
        g.DrawString("1,3", newFont2, newBrush2, 391, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaegHzg, bmp)
        ' Only the shared drawing tools remain to be freed here.
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Comparison version for etwg, driven by modstatus_ww_erz like the hot-water figure
    ''' comparison.
    ''' </summary>
    Public Sub Skala_eg_ww_both()

        ' The current value is written with N2, two decimals.
        Mainform.LabelErgebnisWWeg.Text = "Ist: " & Mainform.etwg.ToString("N2")

        ' Status 0 clears the label and 1 fills it; other status values leave it unchanged.
        If Mainform.modstatus_ww_erz = 0 Then
            Mainform.LabelErgebnismWWeg.Text = ""
        ElseIf Mainform.modstatus_ww_erz = 1 And Mainform.etwg = Mainform.etwg_mod Then
            Mainform.LabelErgebnismWWeg.Text = "Neu: " & Mainform.etwg_mod.ToString("N2")
        ElseIf Mainform.modstatus_ww_erz = 1 Then
            Mainform.LabelErgebnismWWeg.Text = "Neu: " & Mainform.etwg_mod.ToString("N2")
        End If

        ' Same 1.015 to 1.5 clamps as the single hot-water scale.
        If Mainform.etwg > 1.5 Then
            pos1 = 500
        ElseIf Mainform.etwg < 1.015 Then
            pos1 = 15
        Else
            pos1 = (1000 * Mainform.etwg) - 1000.0#
        End If

        ' Example: etwg = 1.6 is pinned to 500, while etwg_mod = 1.12 gives 1120 - 1000 = 120.
        If Mainform.etwg_mod > 1.5 Then
            pos2 = 500
        ElseIf Mainform.etwg_mod < 1.015 Then
            pos2 = 15
        Else
            pos2 = (1000 * Mainform.etwg_mod) - 1000.0#
        End If

        Skala_eg_ww_Rechnen_both()

    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaegWw with the 26-pixel hot-water icons.
    ''' </summary>
    Public Sub Skala_eg_ww_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaegWw.Width, Mainform.PictureBoxSkalaegWw.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaegWw.Width, Mainform.PictureBoxSkalaegWw.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_ww_erz = 0 Then
            ' Status 0: the current hot-water icon only.
            Dim bmWW As Bitmap = New Bitmap(My.Resources.ww_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmWW, pos1 - 13, 0)
            bmWW.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_ww_erz = 1 And Mainform.etwg = Mainform.etwg_mod Then
            ' Equal values: the ww_2 image once, at pos1.
            Dim bmWW As Bitmap = New Bitmap(My.Resources.ww_2, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmWW, pos1 - 13, 0)
            bmWW.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_ww_erz = 1 Then
            ' Different values: ww_psd at pos1, then ww_mod at pos2 drawn over it where they
            ' overlap.
            Dim bmWW As Bitmap = New Bitmap(My.Resources.ww_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmWW, pos1 - 13, 0)
            bmWW.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmWW2 As Bitmap = New Bitmap(My.Resources.ww_mod, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmWW2, pos2 - 13, 0)
            bmWW2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If
        ' Bar, dividers and labels are those of the single hot-water scale, with ticks 1,1 to 1,4.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)

        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 18, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 131, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 220, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 429, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,1", newFont2, newBrush2, 91, 62, newStringFormat2)
        g.DrawString("1,2", newFont2, newBrush2, 191, 62, newStringFormat2)
        g.DrawString("1,3", newFont2, newBrush2, 291, 62, newStringFormat2)
        g.DrawString("1,4", newFont2, newBrush2, 391, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaegWw, bmp)
        ' Frees the brushes, fonts and string formats; the icons were released in their branches.
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for Primärenergiem2, driven by modstatus_geb.
    ''' </summary>
    Public Sub Skala_Qp_both()

        ' Example: 212.4 shows as "Ist: 212 kWh/m²".
        Mainform.LabelErgebnisQp.Text = "Ist: " & Primärenergiem2.ToString("N0") & " kWh/m²"

        ' Status 0 clears the label and 1 fills it; other status values leave it unchanged.
        If Mainform.modstatus_geb = 0 Then
            Mainform.LabelErgebnismQp.Text = ""
        ElseIf Mainform.modstatus_geb = 1 And Primärenergiem2 = Primärenergiem2_mod Then
            Mainform.LabelErgebnismQp.Text = "Neu: " & Primärenergiem2_mod.ToString("N0") & " kWh/m²"
        ElseIf Mainform.modstatus_geb = 1 Then
            Mainform.LabelErgebnismQp.Text = "Neu: " & Primärenergiem2_mod.ToString("N0") & " kWh/m²"
        End If

        ' Same 500 / 450 mapping and clamps as the single primary-energy scale.
        If Primärenergiem2 > 450 Then
            pos1 = 500
        ElseIf Primärenergiem2 < 9 Then
            pos1 = 17
        Else
            pos1 = Primärenergiem2 * 500 / 450
        End If

        ' Example: Primärenergiem2_mod = 500 exceeds 450 and is pinned to 500, while a value of 45
        ' gives 50.
        If Primärenergiem2_mod > 450 Then
            pos2 = 500
        ElseIf Primärenergiem2_mod < 9 Then
            pos2 = 17
        Else
            pos2 = Primärenergiem2_mod * 500 / 450
        End If

        Skala_Qp_Rechnen_both()
    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaQp. Here the 30-pixel house icons are drawn 14 pixels
    ''' left of their markers.
    ''' </summary>
    Public Sub Skala_Qp_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaQp.Width, Mainform.PictureBoxSkalaQp.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaQp.Width, Mainform.PictureBoxSkalaQp.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_geb = 0 Then
            ' Status 0: the house icon at pos1 only.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_psd, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 14, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 And Primärenergiem2 = Primärenergiem2_mod Then
            ' Equal values: the haus_2 image once, at pos1.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_2, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 14, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 Then
            ' Different values: the current house at pos1 first, then the modified house at pos2.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.haus_psd, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 14, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            ' Drawn second, haus_mod covers the current house whenever pos1 and pos2 are less than
            ' 30 pixels apart.
            Dim bmHaus2 As Bitmap = New Bitmap(My.Resources.haus_mod, 30, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus2, pos2 - 14, 0)
            bmHaus2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If

        ' The remaining layout is the same as the single primary-energy scale, with dividers in
        ' 111-pixel steps.
        Dim rectf As New Rectangle(0, 40, 210, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(210, 40, 290, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 111, 40, 111, 59)
        g.DrawLine(Pens.White, 222, 40, 222, 59)
        g.DrawLine(Pens.White, 333, 40, 333, 59)
        g.DrawLine(Pens.White, 444, 40, 444, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 25, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 144, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 247, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 375, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 450, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("100", newFont2, newBrush2, 100, 62, newStringFormat2)
        g.DrawString("200", newFont2, newBrush2, 211, 62, newStringFormat2)
        g.DrawString("300", newFont2, newBrush2, 323, 62, newStringFormat2)
        g.DrawString("400", newFont2, newBrush2, 433, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaQp, bmp)
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for Anlagenaufwandszahl, using modstatus_geb and N2 labels.
    ''' </summary>
    Public Sub Skala_ep_both()

        ' The current value is shown with two decimals, for example 1.376 as 1.38.
        Mainform.LabelErgebnisep.Text = "Ist: " & Anlagenaufwandszahl.ToString("N2")

        ' Status 0 clears the label and 1 fills it; other status values leave it unchanged.
        If Mainform.modstatus_geb = 0 Then
            Mainform.LabelErgebnismep.Text = ""
        ElseIf Mainform.modstatus_geb = 1 And Anlagenaufwandszahl = Anlagenaufwandszahl_mod Then
            Mainform.LabelErgebnismep.Text = "Neu: " & Anlagenaufwandszahl_mod.ToString("N2")
        ElseIf Mainform.modstatus_geb = 1 Then
            Mainform.LabelErgebnismep.Text = "Neu: " & Anlagenaufwandszahl_mod.ToString("N2")
        End If

        ' Same 0.72 to 2.75 clamps and 238.1-per-unit slope as the single ep scale.
        If Anlagenaufwandszahl > 2.75 Then
            pos1 = 500
        ElseIf Anlagenaufwandszahl < 0.72 Then
            pos1 = 15
        Else
            pos1 = 238.09523809523807 * Anlagenaufwandszahl - 154.76190476190476
        End If

        ' Example: a modified value of 1.2 gives 238.1 * 1.2 - 154.76 ≈ 131, between the dividers
        ' for 1,0 and 1,4.
        If Anlagenaufwandszahl_mod > 2.75 Then
            pos2 = 500
        ElseIf Anlagenaufwandszahl_mod < 0.72 Then
            pos2 = 15
        Else
            pos2 = 238.09523809523807 * Anlagenaufwandszahl_mod - 154.76190476190476
        End If

        Skala_ep_Rechnen_both()

    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaep with the heating icons centred on their markers.
    ''' </summary>
    Public Sub Skala_ep_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaep.Width, Mainform.PictureBoxSkalaep.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaep.Width, Mainform.PictureBoxSkalaep.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_geb = 0 Then
            ' Status 0: the heating icon at pos1 only.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 13, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 And Anlagenaufwandszahl = Anlagenaufwandszahl_mod Then
            ' Equal values: the hzg_2 image once.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_2, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 13, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 Then

            ' Different values: hzg_psd at pos1, then hzg_mod at pos2 on top.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 13, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHzg2 As Bitmap = New Bitmap(My.Resources.hzg_mod, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg2, pos2 - 13, 0)
            bmHzg2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)

        End If

        ' The remaining layout is the same as the single ep scale, with dividers at 83, 178, 274
        ' and 381.
        Dim rectf As New Rectangle(0, 40, 180, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(180, 40, 320, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 83, 40, 83, 59)
        g.DrawLine(Pens.White, 178, 40, 178, 59)
        g.DrawLine(Pens.White, 274, 40, 274, 59)
        g.DrawLine(Pens.White, 381, 40, 381, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 11, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 110, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 195, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 310, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 419, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,0", newFont2, newBrush2, 75, 62, newStringFormat2)
        g.DrawString("1,4", newFont2, newBrush2, 169, 62, newStringFormat2)
        g.DrawString("1,8", newFont2, newBrush2, 266, 62, newStringFormat2)
        g.DrawString("2,25", newFont2, newBrush2, 370, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaep, bmp)
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for co2_m2, whose labels also show a yearly total.
    ''' </summary>
    Public Sub Skala_co2_both()

        ' The total multiplies the per-area value by An and divides by 1000. Example: co2_m2 = 40
        ' and An = 200 give 8000 / 1000 = 8, shown as "Ist: 40 kg/m² (8 to/Jahr)".
        Mainform.LabelErgebnisCo2.Text = "Ist: " & co2_m2.ToString("N0") & " kg/m² (" & (co2_m2 * An / 1000).ToString("N0") & " to/Jahr)"

        ' Status 0 clears the label, and 1 fills it with the same two-part text for co2_m2_mod;
        ' other status values leave it unchanged.
        If Mainform.modstatus_geb = 0 Then
            Mainform.LabelErgebnismCo2.Text = ""
        ElseIf Mainform.modstatus_geb = 1 And co2_m2 = co2_m2_mod Then
            Mainform.LabelErgebnismCo2.Text = "Neu: " & (co2_m2_mod).ToString("N0") & " kg/m² (" & (co2_m2_mod * An / 1000).ToString("N0") & " to/Jahr)"
        ElseIf Mainform.modstatus_geb = 1 Then
            Mainform.LabelErgebnismCo2.Text = "Neu: " & co2_m2_mod.ToString("N0") & " kg/m² (" & (co2_m2_mod * An / 1000).ToString("N0") & " to/Jahr)"
        End If

        ' Four pixels per unit, as on the single CO2 scale.
        If co2_m2 > 125 Then
            pos1 = 500
        ElseIf co2_m2 < 2 Then
            pos1 = 6
        Else
            pos1 = co2_m2 * 500 / 125
        End If

        ' Example: co2_m2_mod = 1.5 is below 2 and is pinned at 6.
        If co2_m2_mod > 125 Then
            pos2 = 500
        ElseIf co2_m2_mod < 2 Then
            pos2 = 6
        Else
            pos2 = co2_m2_mod * 500 / 125
        End If

        Skala_co2_Rechnen_both()
    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaCo2. The 14-pixel icons start 3 pixels left of their
    ''' marker.
    ''' </summary>
    Public Sub Skala_co2_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaCo2.Width, Mainform.PictureBoxSkalaCo2.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaCo2.Width, Mainform.PictureBoxSkalaCo2.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_geb = 0 Then
            ' Status 0: the CO2 icon at pos1 only.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.co2_psd, 14, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 3, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_geb = 1 And co2_m2 = co2_m2_mod Then
            ' Equal values: the co2_2 image once, at pos1.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.co2_2, 14, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 3, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 Then
            ' Different values: co2_psd at pos1, then co2_mod at pos2 on top.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.co2_psd, 14, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 3, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHaus2 As Bitmap = New Bitmap(My.Resources.co2_mod, 14, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus2, pos2 - 3, 0)
            bmHaus2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If

        ' The remaining layout is the same as the single CO2 scale.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 18, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 131, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 220, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 429, 43, newStringFormat)


        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("25", newFont2, newBrush2, 93, 62, newStringFormat2)
        g.DrawString("50", newFont2, newBrush2, 193, 62, newStringFormat2)
        g.DrawString("75", newFont2, newBrush2, 293, 62, newStringFormat2)
        g.DrawString("100", newFont2, newBrush2, 390, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaCo2, bmp)
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for the product eg * fp_hzg against eg_mod * fp_hzg_mod, driven by
    ''' modstatus_hzg_erz. The products are recomputed wherever they are needed.
    ''' </summary>
    Public Sub Skala_kz_hzg_both()

        ' Example: eg = 1.1 and fp_hzg = 1.1 show as 1.21 with N2 formatting.
        Mainform.LabelErgebnisKzHzg.Text = "Ist: " & (Mainform.eg * Mainform.fp_hzg).ToString("N2")

        ' Status 0 clears the label and 1 shows the modified product; other status values leave it
        ' as it was.
        If Mainform.modstatus_hzg_erz = 0 Then
            Mainform.LabelErgebnismKzHzg.Text = ""
        ElseIf Mainform.modstatus_hzg_erz = 1 And Mainform.eg * Mainform.fp_hzg = Mainform.eg_mod * Mainform.fp_hzg_mod Then
            Mainform.LabelErgebnismKzHzg.Text = "Neu: " & (Mainform.eg_mod * Mainform.fp_hzg_mod).ToString("N2")
        ElseIf Mainform.modstatus_hzg_erz = 1 Then
            Mainform.LabelErgebnismKzHzg.Text = "Neu: " & (Mainform.eg_mod * Mainform.fp_hzg_mod).ToString("N2")
        End If

        ' Same clamps as the single figure scale; products from 1.11 to 1.4 follow the line.
        If Mainform.eg * Mainform.fp_hzg > 1.4 Then
            pos1 = 500
        ElseIf Mainform.eg * Mainform.fp_hzg < 1.11 Then
            pos1 = 15
        Else
            pos1 = 1666.6666666666677 * Mainform.eg * Mainform.fp_hzg - 1833.3333333333346
        End If

        ' Example: a modified product of 1.16 gives 1666.67 * 1.16 - 1833.33 ≈ 100.
        If Mainform.eg_mod * Mainform.fp_hzg_mod > 1.4 Then
            pos2 = 500
        ElseIf Mainform.eg_mod * Mainform.fp_hzg_mod < 1.11 Then
            pos2 = 15
        Else
            pos2 = 1666.6666666666677 * Mainform.eg_mod * Mainform.fp_hzg_mod - 1833.3333333333346
        End If

        Skala_kz_hzg_Rechnen_both()

    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaKennzahlHzg. The equal case compares the two products
    ''' exactly, as the label routine does.
    ''' </summary>
    Public Sub Skala_kz_hzg_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaKennzahlHzg.Width, Mainform.PictureBoxSkalaKennzahlHzg.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaKennzahlHzg.Width, Mainform.PictureBoxSkalaKennzahlHzg.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_hzg_erz = 0 Then
            ' Status 0: the heating icon at pos1 only.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 13, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_hzg_erz = 1 And Mainform.eg * Mainform.fp_hzg = Mainform.eg_mod * Mainform.fp_hzg_mod Then
            ' Equal products: the hzg_2 image once. Equal products can come from different pairs
            ' of eg and fp_hzg.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.hzg_2, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 13, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

        ElseIf Mainform.modstatus_hzg_erz = 1 Then
            ' Different products: hzg_psd at pos1, then hzg_mod at pos2 on top.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.hzg_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 13, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHaus2 As Bitmap = New Bitmap(My.Resources.hzg_mod, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus2, pos2 - 13, 0)
            bmHaus2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If

        ' The remaining layout is the same as the single figure scale: split at 249, dividers at
        ' 167 and 350.
        Dim rectf As New Rectangle(0, 40, 249, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(249, 40, 251, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 167, 40, 167, 59)
        g.DrawLine(Pens.White, 350, 40, 350, 59)

        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("gut", newFont, newBrush, 74, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 226, 43, newStringFormat)
        g.DrawString("ungünstig", newFont, newBrush, 396, 43, newStringFormat)


        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,20", newFont2, newBrush2, 154, 62, newStringFormat2)
        g.DrawString("1,31", newFont2, newBrush2, 337, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaKennzahlHzg, bmp)
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for etwg * fp_ww, driven by modstatus_ww_erz.
    ''' </summary>
    Public Sub Skala_kz_ww_both()

        ' The product is formatted with N2; for example, 1.2 * 1.1 shows as 1.32.
        Mainform.LabelErgebnisKzWw.Text = "Ist: " & (Mainform.etwg * Mainform.fp_ww).ToString("N2")

        ' Status 0 clears the label and 1 fills it; other status values leave it unchanged.
        If Mainform.modstatus_ww_erz = 0 Then
            Mainform.LabelErgebnismKzWw.Text = ""
        ElseIf Mainform.modstatus_ww_erz = 1 And Mainform.etwg * Mainform.fp_ww = Mainform.etwg_mod * Mainform.fp_ww_mod Then
            Mainform.LabelErgebnismKzWw.Text = "Neu: " & (Mainform.etwg_mod * Mainform.fp_ww_mod).ToString("N2")
        ElseIf Mainform.modstatus_ww_erz = 1 Then
            Mainform.LabelErgebnismKzWw.Text = "Neu: " & (Mainform.etwg_mod * Mainform.fp_ww_mod).ToString("N2")
        End If

        ' Same 1.12 to 1.7 clamps and 833.33 slope as the single hot-water figure scale.
        If Mainform.etwg * Mainform.fp_ww > 1.7 Then
            pos1 = 500
        ElseIf Mainform.etwg * Mainform.fp_ww < 1.12 Then
            pos1 = 15
        Else
            pos1 = 833.3333333333335 * Mainform.etwg * Mainform.fp_ww - 916.6666666666669
        End If

        ' Example: a modified product of 1.5 gives 833.33 * 1.5 - 916.67 ≈ 333.
        If Mainform.etwg_mod * Mainform.fp_ww_mod > 1.7 Then
            pos2 = 500
        ElseIf Mainform.etwg_mod * Mainform.fp_ww_mod < 1.12 Then
            pos2 = 15
        Else
            pos2 = 833.3333333333335 * Mainform.etwg_mod * Mainform.fp_ww_mod - 916.6666666666669
        End If

        Skala_kz_ww_Rechnen_both()

    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaKennzahlWw with the hot-water icons.
    ''' </summary>
    Public Sub Skala_kz_ww_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaKennzahlWw.Width, Mainform.PictureBoxSkalaKennzahlWw.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaKennzahlWw.Width, Mainform.PictureBoxSkalaKennzahlWw.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1

        If Mainform.modstatus_ww_erz = 0 Then
            ' Status 0: the hot-water icon at pos1 only.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.ww_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 13, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_ww_erz = 1 And Mainform.etwg * Mainform.fp_ww = Mainform.etwg_mod * Mainform.fp_ww_mod Then
            ' Equal products: the ww_2 image once, at pos1.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.ww_2, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 13, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_ww_erz = 1 Then
            ' Different products: ww_psd at pos1, then ww_mod at pos2 on top.
            Dim bmHaus As Bitmap = New Bitmap(My.Resources.ww_psd, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus, pos1 - 13, 0)
            bmHaus.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHaus2 As Bitmap = New Bitmap(My.Resources.ww_mod, 26, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHaus2, pos2 - 13, 0)
            bmHaus2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If

        ' The remaining layout is the same as the single hot-water figure scale, with the halves
        ' overlapping at x 195 and 196.
        Dim rectf As New Rectangle(0, 40, 197, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(195, 40, 305, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 142, 40, 142, 59)
        g.DrawLine(Pens.White, 292, 40, 292, 59)

        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("gut", newFont, newBrush, 59, 43, newStringFormat)
        g.DrawString("mittelmäßig", newFont, newBrush, 185, 43, newStringFormat)
        g.DrawString("ungünstig", newFont, newBrush, 368, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("1,27", newFont2, newBrush2, 129, 62, newStringFormat2)
        g.DrawString("1,45", newFont2, newBrush2, 279, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaKennzahlWw, bmp)
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Comparison version for the litres figure. The quotient by Aw * 10 is computed for the label
    ''' and again for each position.
    ''' </summary>
    Public Sub Skala_Liter_Haus_both()

        ' N1 keeps one decimal. Example: Endenergie_Wärme = 27000 and Aw = 120 give 27000 / 1200 =
        ' 22.5, shown with the culture's decimal separator.
        Mainform.LabelErgebnisLiterHaus.Text = "Ist: " & (Endenergie_Wärme / (Aw * 10)).ToString("N1") & " Liter Heizöl pro m² Wohnfläche"

        ' Status 0 clears the label and 1 fills it. The equality test compares the
        ' Endenergie_Wärme values, which, with the same Aw, matches comparing the quotients.
        If Mainform.modstatus_geb = 0 Then
            Mainform.LabelErgebnismLiterHaus.Text = ""
        ElseIf Mainform.modstatus_geb = 1 And Endenergie_Wärme = Endenergie_Wärme_mod Then
            Mainform.LabelErgebnismLiterHaus.Text = "Neu: " & (Endenergie_Wärme_mod / (Aw * 10)).ToString("N1") & " Liter Heizöl pro m² Wohnfläche"
        ElseIf Mainform.modstatus_geb = 1 Then
            Mainform.LabelErgebnismLiterHaus.Text = "Neu: " & (Endenergie_Wärme_mod / (Aw * 10)).ToString("N1") & " Liter Heizöl pro m² Wohnfläche"
        End If

        ' Ten pixels per unit, with clamps at 1.45 and 50 as on the single litres scale.
        If Endenergie_Wärme / (Aw * 10) > 50 Then
            pos1 = 500
        ElseIf Endenergie_Wärme / (Aw * 10) < 1.45 Then
            pos1 = 13
        Else
            pos1 = Endenergie_Wärme / (Aw * 10) * 10
        End If

        ' Example: Endenergie_Wärme_mod = 15000 with Aw = 120 gives 12.5 and pos2 = 125.
        If Endenergie_Wärme_mod / (Aw * 10) > 50 Then
            pos2 = 500
        ElseIf Endenergie_Wärme_mod / (Aw * 10) < 1.45 Then
            pos2 = 13
        Else
            pos2 = Endenergie_Wärme_mod / (Aw * 10) * 10
        End If

        Skala_Liter_Haus_Rechnen_both()
    End Sub

    ''' <summary>
    ''' Comparison drawing for PictureBoxSkalaLiterHaus with the tank icons.
    ''' </summary>
    Public Sub Skala_Liter_Haus_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaLiterHaus.Width, Mainform.PictureBoxSkalaLiterHaus.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaLiterHaus.Width, Mainform.PictureBoxSkalaLiterHaus.Height)
        'Gradientenfarbe Grün nach Gelb festlegen (linear, horizontal) für PictureBox.1
        If Mainform.modstatus_geb = 0 Then
            ' Status 0: the current tank icon only.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_ist, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 11, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 And Endenergie_Wärme = Endenergie_Wärme_mod Then
            ' Equal values: the tank_2 image once, at pos1.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_2, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 11, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)
        ElseIf Mainform.modstatus_geb = 1 Then
            ' Different values: tank_ist at pos1, then tank_mod at pos2 on top.
            Dim bmHzg As Bitmap = New Bitmap(My.Resources.tank_ist, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg, pos1 - 11, 0)
            bmHzg.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos1, 36, pos1, 59)

            Dim bmHzg2 As Bitmap = New Bitmap(My.Resources.tank_mod, 23, 34)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.DrawImage(bmHzg2, pos2 - 11, 0)
            bmHzg2.Dispose()
            'zeichnen
            g.DrawLine(Pens.DarkBlue, pos2, 36, pos2, 59)
        End If

        ' The remaining layout is the same as the single litres scale.
        Dim rectf As New Rectangle(0, 40, 200, 20)
        Dim grad As Drawing2D.LinearGradientBrush
        grad = New Drawing2D.LinearGradientBrush(rectf, Color.Green, Color.Yellow, 0.0F) '0 greift waagrecht
        g.FillRectangle(grad, rectf)
        'Gradientenfarbe Gelb nach Rot festlegen (linear, horizontal) für PictureBox.1
        Dim rectf2 As New Rectangle(200, 40, 300, 20)
        Dim grad2 As Drawing2D.LinearGradientBrush
        grad2 = New Drawing2D.LinearGradientBrush(rectf2, Color.Yellow, Color.Red, 0.0F)
        g.FillRectangle(grad2, rectf2)
        'zeichnen der 1. Linie im Balken (nicht Ränder) - allgemein
        '20,40 und 20, 60 geben Anfangs- und Endwert der Linie an!
        g.DrawLine(Pens.White, 100, 40, 100, 59)
        g.DrawLine(Pens.White, 200, 40, 200, 59)
        g.DrawLine(Pens.White, 300, 40, 300, 59)
        g.DrawLine(Pens.White, 400, 40, 400, 59)
        Dim newFont As New Font("Arial", 8)
        Dim newBrush As New SolidBrush(Color.Black)
        Dim newStringFormat As New StringFormat()
        g.DrawString("sehr niedrig", newFont, newBrush, 19, 43, newStringFormat)
        g.DrawString("niedrig", newFont, newBrush, 130, 43, newStringFormat)
        g.DrawString("mäßig", newFont, newBrush, 232, 43, newStringFormat)
        g.DrawString("hoch", newFont, newBrush, 335, 43, newStringFormat)
        g.DrawString("zu hoch", newFont, newBrush, 428, 43, newStringFormat)

        Dim newFont2 As New Font("Arial", 8)
        Dim newBrush2 As New SolidBrush(Color.Black)
        Dim newStringFormat2 As New StringFormat()
        g.DrawString("10", newFont2, newBrush2, 92, 62, newStringFormat2)
        g.DrawString("20", newFont2, newBrush2, 192, 62, newStringFormat2)
        g.DrawString("30", newFont2, newBrush2, 292, 62, newStringFormat2)
        g.DrawString("40", newFont2, newBrush2, 392, 62, newStringFormat2)

        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaLiterHaus, bmp)
        DisposeAll(backgroundBrush, grad, grad2, newFont, newBrush, newStringFormat, newFont2, newBrush2, newStringFormat2)
        bmp = Nothing
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Draws current and new heating costs as two horizontal bars in PictureBoxSkalaHeizkosten: the
    ''' current one at y 10 and the new one at y 40, each followed by its amount in euros. Unlike
    ''' the rating scales, it has no position routine and reads Heizkosten_Wärme and
    ''' Heizkosten_Wärme_mod directly.
    ''' </summary>
    Public Sub Skala_Heizkosten_Rechnen_both()
        'create the bitmap
        Dim bmp As New Bitmap(Mainform.PictureBoxSkalaHeizkosten.Width, Mainform.PictureBoxSkalaHeizkosten.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        'create a new Graphics object to draw to the bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CompositingMode = Drawing2D.CompositingMode.SourceOver
        'Hintergrundfarbe setzen
        Dim backgroundColor As Color = Color.White
        Dim backgroundBrush As Brush = New SolidBrush(backgroundColor)
        g.FillRectangle(backgroundBrush, 0, 0, Mainform.PictureBoxSkalaHeizkosten.Width, Mainform.PictureBoxSkalaHeizkosten.Height)

        ' With modstatus_geb = 0 only the current bar is drawn, at the full 400 pixels. Any other
        ' status value falls through to the cost comparisons below and shows both bars.
        If Mainform.modstatus_geb = 0 Then
            Dim rectf As New Rectangle(0, 10, 400, 20)
            Dim grad As Brush
            grad = New SolidBrush(Color.FromArgb(115, 133, 160))
            g.FillRectangle(grad, rectf)


            Dim newFont As New Font("Arial", 8)
            Dim newBrush As New SolidBrush(Color.Black)
            Dim newStringFormat As New StringFormat()
            ' The amount starts 10 pixels after the bar's right end, at x 410, formatted with N0.
            g.DrawString((Heizkosten_Wärme).ToString("N0") & " Euro (Ist)", newFont, newBrush, 410, 13, newStringFormat)
            ' Each branch frees its own brush, fonts and string formats because they are declared
            ' inside that branch.
            DisposeAll(grad, newFont, newBrush, newStringFormat)


        ElseIf Heizkosten_Wärme > Heizkosten_Wärme_mod Then
            ' Current cost higher: the current bar takes the full 400 pixels, and the new bar is
            ' scaled by the ratio of the two costs.
            Dim rectf As New Rectangle(0, 10, 400, 20)
            Dim grad As Brush
            grad = New SolidBrush(Color.FromArgb(115, 133, 160))
            g.FillRectangle(grad, rectf)

            Dim newFont As New Font("Arial", 8)
            Dim newBrush As New SolidBrush(Color.Black)
            Dim newStringFormat As New StringFormat()
            g.DrawString((Heizkosten_Wärme).ToString("N0") & " Euro (Ist)", newFont, newBrush, 410, 13, newStringFormat)

            ' Example: 2400 current and 1800 new give 400 * 0.75 = 300 pixels for the new bar. The
            ' Double width is converted to an Integer for the Rectangle.
            Dim rectf2 As New Rectangle(0, 40, (400 * (Heizkosten_Wärme_mod / Heizkosten_Wärme)), 20)
            Dim grad2 As Brush
            grad2 = New SolidBrush(Color.FromArgb(83, 184, 71))
            g.FillRectangle(grad2, rectf2)

            Dim newFont2 As New Font("Arial", 8)
            Dim newBrush2 As New SolidBrush(Color.Black)
            Dim newStringFormat2 As New StringFormat()
            ' The new amount is written 10 pixels after the scaled bar, at x 310 in the example
            ' above.
            g.DrawString((Heizkosten_Wärme_mod).ToString("N0") & " Euro (Neu)", newFont2, newBrush2, (400 * (Heizkosten_Wärme_mod / Heizkosten_Wärme)) + 10, 43, newStringFormat2)
            DisposeAll(grad, newFont, newBrush, newStringFormat, grad2, newFont2, newBrush2, newStringFormat2)

        ElseIf Heizkosten_Wärme < Heizkosten_Wärme_mod Then
            ' New cost higher: the roles swap, so the new bar takes 400 pixels and the current bar
            ' is scaled. Example: 1500 current and 2000 new give a current bar of 300 pixels.
            Dim rectf As New Rectangle(0, 10, (400 * (Heizkosten_Wärme / Heizkosten_Wärme_mod)), 20)
            Dim grad As Brush
            grad = New SolidBrush(Color.FromArgb(115, 133, 160))
            g.FillRectangle(grad, rectf)

            Dim newFont As New Font("Arial", 8)
            Dim newBrush As New SolidBrush(Color.Black)
            Dim newStringFormat As New StringFormat()
            ' The current amount follows its shortened bar at bar width plus 10.
            g.DrawString((Heizkosten_Wärme).ToString("N0") & " Euro (Ist)", newFont, newBrush, (400 * (Heizkosten_Wärme / Heizkosten_Wärme_mod)) + 10, 13, newStringFormat)

            Dim rectf2 As New Rectangle(0, 40, 400, 20)
            Dim grad2 As Brush
            grad2 = New SolidBrush(Color.FromArgb(83, 184, 71))
            g.FillRectangle(grad2, rectf2)

            Dim newFont2 As New Font("Arial", 8)
            Dim newBrush2 As New SolidBrush(Color.Black)
            Dim newStringFormat2 As New StringFormat()
            g.DrawString((Heizkosten_Wärme_mod).ToString("N0") & " Euro (Neu)", newFont2, newBrush2, 410, 43, newStringFormat2)
            DisposeAll(grad, newFont, newBrush, newStringFormat, grad2, newFont2, newBrush2, newStringFormat2)

        Else
            ' Equal costs reach this branch, and both bars are drawn at the full 400 pixels with
            ' their amounts at x 410.
            Dim rectf As New Rectangle(0, 10, 400, 20)
            Dim grad As Brush
            grad = New SolidBrush(Color.FromArgb(115, 133, 160))
            g.FillRectangle(grad, rectf)

            Dim newFont As New Font("Arial", 8)
            Dim newBrush As New SolidBrush(Color.Black)
            Dim newStringFormat As New StringFormat()
            g.DrawString((Heizkosten_Wärme).ToString("N0") & " Euro (Ist)", newFont, newBrush, 410, 13, newStringFormat)

            Dim rectf2 As New Rectangle(0, 40, 400, 20)
            Dim grad2 As Brush
            grad2 = New SolidBrush(Color.FromArgb(83, 184, 71))
            g.FillRectangle(grad2, rectf2)

            Dim newFont2 As New Font("Arial", 8)
            Dim newBrush2 As New SolidBrush(Color.Black)
            Dim newStringFormat2 As New StringFormat()
            g.DrawString((Heizkosten_Wärme_mod).ToString("N0") & " Euro (Neu)", newFont2, newBrush2, 410, 43, newStringFormat2)
            DisposeAll(grad, newFont, newBrush, newStringFormat, grad2, newFont2, newBrush2, newStringFormat2)
        End If
        'assign the bitmap to the PictureBox.Image property
        Bild_zeigen(Mainform.PictureBoxSkalaHeizkosten, bmp)
        ' The background brush was created outside the branches, so it is released separately
        ' after the image has been handed to the box.
        backgroundBrush.Dispose()
        bmp = Nothing
        g.Dispose()

    End Sub

End Module
