''' <summary>
''' Derives U-values in W/m²K for the building parts held on Mainform and writes them back into its
''' controls and fields. Each typology sub maps the construction year to one of eight age classes
''' and looks up a base value in a 2×8 table per construction type. It then blends that base value
''' with an insulated value for a retrofitted share, using the series rule 1/(1/U + d/λ) with λ
''' fixed at 0.04. FE_Uwert sets window U and g values from fixed lists, and UWert_Status counts
''' which present parts come from the typology or from the user to set a status text. The *_mod subs
''' read the resulting U-values, add a chosen insulation material, and show the EnEV reference
''' values that Datenbank_U_Wert fills, so that sub must run before them.
''' </summary>
Module modul_UWert_Berechnung_2009

    ''' <summary>
    ''' Fills two sets of fixed reference values on Mainform, one WSchVO set and one EnEV set.
    ''' Within this module only the EnEV set is read, by the *_mod subs for their label 5. The EnEV
    ''' set has two entries, ugl and utu, that the WSchVO set lacks.
    ''' </summary>
    Public Sub Datenbank_U_Wert()
        'Werte Nutzung
        'WSchVO
        Mainform.wschvo_ufd = 0.3
        Mainform.wschvo_usd = 0.3
        Mainform.wschvo_uod = 0.3
        Mainform.wschvo_uaw = 0.4
        Mainform.wschvo_ufe = 1.8
        Mainform.wschvo_ukd = 0.5
        Mainform.wschvo_ukw = 0.5
        Mainform.wschvo_ubp = 0.5
        'EnEV
        Mainform.enev_ufd = 0.2
        Mainform.enev_usd = 0.24
        Mainform.enev_uod = 0.24
        Mainform.enev_uaw = 0.24
        Mainform.enev_ufe = 1.3
        Mainform.enev_ugl = 1.1
        Mainform.enev_utu = 2.9
        Mainform.enev_ukd = 0.3
        Mainform.enev_ukw = 0.3
        Mainform.enev_ubp = 0.5
    End Sub

#Region "Aufrufende funktionen aus den Formular"

    ''' <summary>
    ''' Computes the typology U-value only when the typology combo box is at index 0. For any other
    ''' index it returns without touching NumericUpDownFDUWert, so a value typed by the user stays,
    ''' and UWert_Status counts that as an own entry.
    ''' </summary>
    Public Sub FD_Uwert()

        If Mainform.ComboBoxFDUWertTypologie.SelectedIndex = 0 Then



            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte
            dict = CDbl(Mainform.NumericUpDownFDNachtragDicke.Value)
            ' Retrofitted share as a fraction, so 25 % becomes 0.25; the remainder 1 - dt keeps
            ' the untreated table value.
            dt = CDbl(Mainform.NumericUpDownFDNachtragAnteil.Value / 100)


            Dim uwst(1, 7) As Double
            Dim typ As Integer

            ' Selects the table row. uwst has only rows 0 and 1, so any other index, including -1
            ' with nothing selected, throws IndexOutOfRangeException at the lookup.
            typ = Mainform.ComboBoxFDKonstruktion.SelectedIndex
            ' baujahr first holds the year from the form and is then overwritten with an age-class
            ' index from 0 to 7 that selects the table column.
            baujahr = Mainform.NumGrunddatenBaujahr.Value 'eingabewerte aus dem Formular

            ' Thresholds are checked from newest to oldest, so the first match wins. For example,
            ' 1965 fails 1995, 1984, 1979 and 1969 and lands in class 3, and any year before 1919
            ' is class 0.
            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            ' Base U-values per construction type (row) and age class (column). Each sub builds
            ' its own table on every call, so a change in one part's values does not reach the
            ' others.
            uwst(0, 0) = 2.1
            uwst(0, 1) = 2.1
            uwst(0, 2) = 2.1
            uwst(0, 3) = 2.1
            uwst(0, 4) = 0.6
            uwst(0, 5) = 0.5
            uwst(0, 6) = 0.4
            uwst(0, 7) = 0.3
            uwst(1, 0) = 2.6
            uwst(1, 1) = 1.4
            uwst(1, 2) = 1.4
            uwst(1, 3) = 1.4
            uwst(1, 4) = 0.8
            uwst(1, 5) = 0.5
            uwst(1, 6) = 0.4
            uwst(1, 7) = 0.3


            ' Adds the insulation resistance d/λ, with λ fixed at 0.04, to the base resistance
            ' 1/U. For U = 2.1 and 10 cm: 0.476 + 0.1/0.04 = 2.976, which inverts to about 0.336.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)
            'gewichtung
            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            ' Area-weighted mix of the insulated and untreated values: with dt = 0.5 the example
            ' gives 0.336·0.5 + 2.1·0.5 ≈ 1.218. CDec is needed for NumericUpDown.Value, which
            ' throws if the result lies outside the control's Minimum to Maximum range.
            Mainform.NumericUpDownFDUWert.Value = CDec(uwags * dt + uwbgs * gesu)

        End If

    End Sub

    ''' <summary>
    ''' Same scheme as FD_Uwert, reading and writing the SD controls. Its table holds the same
    ''' numbers as the FD table, but as a separate copy.
    ''' </summary>
    Public Sub SD_Uwert()
        If Mainform.ComboBoxSDUWertTypologie.SelectedIndex = 0 Then


            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte
            dict = CDbl(Mainform.NumericUpDownSDNachtragDicke.Value)
            ' Like the FD share, this is a percentage turned into a fraction; shares above 100
            ' would make gesu negative in the blend.
            dt = CDbl(Mainform.NumericUpDownSDNachtragAnteil.Value / 100)

            Dim uwst(1, 7) As Double
            Dim typ As Integer

            ' typ must again be 0 or 1 to stay inside uwst.
            typ = Mainform.ComboBoxSDKonstruktion.SelectedIndex
            ' Every typology sub reads the same NumGrunddatenBaujahr, so changing the year only
            ' affects parts whose sub is called again afterwards.
            baujahr = Mainform.NumGrunddatenBaujahr.Value  'eingabewerte aus dem Formular

            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            uwst(0, 0) = 2.1
            uwst(0, 1) = 2.1
            uwst(0, 2) = 2.1
            uwst(0, 3) = 2.1
            uwst(0, 4) = 0.6
            uwst(0, 5) = 0.5
            uwst(0, 6) = 0.4
            uwst(0, 7) = 0.3
            uwst(1, 0) = 2.6
            uwst(1, 1) = 1.4
            uwst(1, 2) = 1.4
            uwst(1, 3) = 1.4
            uwst(1, 4) = 0.8
            uwst(1, 5) = 0.5
            uwst(1, 6) = 0.4
            uwst(1, 7) = 0.3

            ' With dict = 0 the added term is zero and uwags equals the table value, so the result
            ' is the plain table value whatever dt is.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)
            'gewichtung
            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            Mainform.NumericUpDownSDUWert.Value = CDec(uwags * dt + uwbgs * gesu)
        End If

    End Sub

    ''' <summary>
    ''' Same scheme as FD_Uwert for the OGD controls; row 0 of its table matches the FD table, while
    ''' row 1 holds lower values.
    ''' </summary>
    Public Sub OGD_Uwert()
        If Mainform.ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then
            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte
            dict = CDbl(Mainform.NumericUpDownOGDNachtragDicke.Value)
            ' With a share of 0, gesu is 1 and the result is the plain table value; at 100 % the
            ' result is the fully insulated value.
            dt = CDbl(Mainform.NumericUpDownOGDNachtragAnteil.Value / 100)

            Dim uwst(1, 7) As Double
            Dim typ As Integer

            ' Row 0 or 1 of the OGD table; with the same year, the two rows give different base
            ' values from class 0 to class 6.
            typ = Mainform.ComboBoxOGDKonstruktion.SelectedIndex
            baujahr = Mainform.NumGrunddatenBaujahr.Value  'eingabewerte aus dem Formular

            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            uwst(0, 0) = 2.1
            uwst(0, 1) = 2.1
            uwst(0, 2) = 2.1
            uwst(0, 3) = 2.1
            uwst(0, 4) = 0.6
            uwst(0, 5) = 0.5
            uwst(0, 6) = 0.4
            uwst(0, 7) = 0.3
            ' Row 1 starts at 1.0 for the oldest class, against 2.6 in the FD and SD tables.
            uwst(1, 0) = 1.0
            uwst(1, 1) = 0.8
            uwst(1, 2) = 0.8
            uwst(1, 3) = 0.8
            uwst(1, 4) = 0.6
            uwst(1, 5) = 0.4
            uwst(1, 6) = 0.3
            uwst(1, 7) = 0.3


            ' Example with row 1, class 7 (0.3) and 20 cm: 3.333 + 0.2/0.04 = 8.333, which inverts
            ' to 0.12.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)

            'gewichtung

            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            Mainform.NumericUpDownOGDUWert.Value = CDec(uwags * dt + uwbgs * gesu)
        End If

    End Sub

    ''' <summary>
    ''' Same scheme for the AW controls, with a wall table whose values fall from 1.7 or 2.0 in the
    ''' oldest class to 0.5 or 0.4 in the newest.
    ''' </summary>
    Public Sub AW_Uwert()
        If Mainform.ComboBoxAWUWertTypologie.SelectedIndex = 0 Then
            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte Wand
            dict = CDbl(Mainform.NumericUpDownAWNachtragDicke.Value)
            ' Here the share refers to the retrofitted part of the wall; the same
            ' percent-to-fraction rule applies.
            dt = CDbl(Mainform.NumericUpDownAWNachtragAnteil.Value / 100)

            Dim uwst(1, 7) As Double
            Dim typ As Integer

            typ = Mainform.ComboBoxAWKonstruktion.SelectedIndex
            baujahr = Mainform.NumGrunddatenBaujahr.Value 'eingabewerte aus dem Formular

            ' Each typology sub repeats this classification, so moving a year boundary has to be
            ' done in all seven of them.
            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            ' Row 0 keeps 1.7 for classes 0 and 1 and 1.4 for classes 2 and 3 before dropping
            ' further.
            uwst(0, 0) = 1.7
            uwst(0, 1) = 1.7
            uwst(0, 2) = 1.4
            uwst(0, 3) = 1.4
            uwst(0, 4) = 1.0
            uwst(0, 5) = 0.8
            uwst(0, 6) = 0.6
            uwst(0, 7) = 0.5
            uwst(1, 0) = 2.0
            uwst(1, 1) = 2.0
            uwst(1, 2) = 1.4
            uwst(1, 3) = 1.4
            uwst(1, 4) = 0.6
            uwst(1, 5) = 0.5
            uwst(1, 6) = 0.4
            uwst(1, 7) = 0.4

            ' Example with row 0, class 4 (1.0), 8 cm and a 40 % share: 1/(1 + 2) ≈ 0.333, blended
            ' as 0.333·0.4 + 1.0·0.6 ≈ 0.733.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)
            'gewichtung
            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            Mainform.NumericUpDownAWUWert.Value = CDec(uwags * dt + uwbgs * gesu)
        End If

    End Sub

    ''' <summary>
    ''' Same scheme for the KD controls; its table holds the same numbers as the BP table.
    ''' </summary>
    Public Sub KD_Uwert()
        If Mainform.ComboBoxKDUWertTypologie.SelectedIndex = 0 Then
            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte

            dict = CDbl(Mainform.NumericUpDownKDNachtragDicke.Value)
            ' Percent share divided by 100, as in the other subs.
            dt = CDbl(Mainform.NumericUpDownKDNachtragAnteil.Value / 100)

            Dim uwst(1, 7) As Double
            Dim typ As Integer

            ' Only indices 0 and 1 are valid rows of uwst.
            typ = Mainform.ComboBoxKDKonstruktion.SelectedIndex
            baujahr = Mainform.NumGrunddatenBaujahr.Value  'eingabewerte aus dem Formular


            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            ' Row 0 is not monotonic: class 2 (1949 to 1957) is 1.5, above both neighbouring
            ' classes.
            uwst(0, 0) = 1.2
            uwst(0, 1) = 1.2
            uwst(0, 2) = 1.5
            uwst(0, 3) = 1.0
            uwst(0, 4) = 1.0
            uwst(0, 5) = 0.8
            uwst(0, 6) = 0.6
            uwst(0, 7) = 0.6
            uwst(1, 0) = 1.0
            uwst(1, 1) = 0.8
            uwst(1, 2) = 0.8
            uwst(1, 3) = 0.8
            uwst(1, 4) = 0.6
            uwst(1, 5) = 0.6
            uwst(1, 6) = 0.4
            uwst(1, 7) = 0.4

            ' Same series rule with λ = 0.04. With row 1, class 4 (0.6) and 5 cm: 1.667 + 1.25 =
            ' 2.917, which inverts to about 0.343.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)
            'gewichtung
            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            Mainform.NumericUpDownKDUWert.Value = CDec(uwags * dt + uwbgs * gesu)
        End If

    End Sub


    ''' <summary>
    ''' Same scheme for the KW controls; its table holds the same numbers as the AW table.
    ''' </summary>
    Public Sub KW_Uwert()
        If Mainform.ComboBoxKWUWertTypologie.SelectedIndex = 0 Then
            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte Wand
            dict = CDbl(Mainform.NumericUpDownKWNachtragDicke.Value)
            ' With a share of 0 the thickness has no effect on the written value.
            dt = CDbl(Mainform.NumericUpDownKWNachtragAnteil.Value / 100)

            Dim uwst(1, 7) As Double
            Dim typ As Integer

            ' Row index must be 0 or 1 for the lookup below.
            typ = Mainform.ComboBoxKWKonstruktion.SelectedIndex
            baujahr = Mainform.NumGrunddatenBaujahr.Value  'eingabewerte aus dem Formular


            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            uwst(0, 0) = 1.7
            uwst(0, 1) = 1.7
            uwst(0, 2) = 1.4
            uwst(0, 3) = 1.4
            uwst(0, 4) = 1.0
            uwst(0, 5) = 0.8
            uwst(0, 6) = 0.6
            uwst(0, 7) = 0.5
            uwst(1, 0) = 2.0
            uwst(1, 1) = 2.0
            uwst(1, 2) = 1.4
            uwst(1, 3) = 1.4
            uwst(1, 4) = 0.6
            uwst(1, 5) = 0.5
            uwst(1, 6) = 0.4
            uwst(1, 7) = 0.4

            ' The insulated value never exceeds the table value, because adding d/λ ≥ 0 only
            ' raises the resistance.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)
            'gewichtung
            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            Mainform.NumericUpDownKWUWert.Value = CDec(uwags * dt + uwbgs * gesu)
        End If

    End Sub

    ''' <summary>
    ''' Same scheme for the BP controls; its values match the KD table.
    ''' </summary>
    Public Sub BP_Uwert()
        If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then
            Dim baujahr As String
            Dim uwbgs, uwags, gesu, dt, dict As Double


            'eingabewerte

            dict = CDbl(Mainform.NumericUpDownBPNachtragDicke.Value)
            dt = CDbl(Mainform.NumericUpDownBPNachtragAnteil.Value / 100)

            Dim uwst(1, 7) As Double
            Dim typ As Integer

            ' Same 0-or-1 row rule as the other typology subs.
            typ = Mainform.ComboBoxBPKonstruktion.SelectedIndex
            baujahr = Mainform.NumGrunddatenBaujahr.Value  'eingabewerte aus dem Formular


            If baujahr >= 1995 Then
                baujahr = 7
            ElseIf baujahr >= 1984 Then
                baujahr = 6
            ElseIf baujahr >= 1979 Then
                baujahr = 5
            ElseIf baujahr >= 1969 Then
                baujahr = 4
            ElseIf baujahr >= 1958 Then
                baujahr = 3
            ElseIf baujahr >= 1949 Then
                baujahr = 2
            ElseIf baujahr >= 1919 Then
                baujahr = 1
            Else
                baujahr = 0
            End If


            uwst(0, 0) = 1.2
            uwst(0, 1) = 1.2
            uwst(0, 2) = 1.5
            uwst(0, 3) = 1.0
            uwst(0, 4) = 1.0
            uwst(0, 5) = 0.8
            uwst(0, 6) = 0.6
            uwst(0, 7) = 0.6
            uwst(1, 0) = 1.0
            uwst(1, 1) = 0.8
            uwst(1, 2) = 0.8
            uwst(1, 3) = 0.8
            uwst(1, 4) = 0.6
            uwst(1, 5) = 0.6
            uwst(1, 6) = 0.4
            uwst(1, 7) = 0.4

            ' Example with row 1, class 0 (1.0) and 6 cm: 1 + 0.06/0.04 = 2.5, which inverts to
            ' 0.4.
            uwags = ((1 / uwst(typ, baujahr)) + (dict / 100 / 0.04))
            uwags = (1 / uwags)
            'gewichtung

            uwbgs = uwst(typ, baujahr)
            gesu = 1 - dt
            Mainform.NumericUpDownBPUWert.Value = CDec(uwags * dt + uwbgs * gesu)
        End If

    End Sub


    ''' <summary>
    ''' Sets window U and g values from ComboBoxFEKonstruktion. Indices 1 to 7 set both from fixed
    ''' pairs, while indices 9 to 12 set only g and leave the U-value as entered. UWert_Status
    ''' likewise treats any index of 8 or more as an own entry.
    ''' </summary>
    Public Sub FE_Uwert()

        Dim x As Integer = 0
        x = Mainform.ComboBoxFEKonstruktion.SelectedIndex
        Dim u_wert As Double
        Dim g_wert As Double


        ' Indices 0 and 8 fail this range test and reach the Else branch, where no case matches
        ' them, so g_wert keeps its default 0 and that 0 is written to the text box.
        If Mainform.ComboBoxFEKonstruktion.SelectedIndex > 0 And Mainform.ComboBoxFEKonstruktion.SelectedIndex < 8 Then
            If x = 1 Then
                'Einfachverglasung
                u_wert = 5.0
                g_wert = 0.87
            ElseIf x = 2 Then
                'Holzverglasung doppelt
                u_wert = 2.7
                g_wert = 0.75
            ElseIf x = 3 Then
                'Wärmeschutzverglasung doppelt
                u_wert = 1.8
                g_wert = 0.75

            ElseIf x = 4 Then
                'Holzfenster 2-fach mit Edelgas
                u_wert = 4.3
                g_wert = 0.75

            ElseIf x = 5 Then
                'Gasgefülltes Fenster 2-fach WS
                'mit Argon / Krypton 90% Fl.
                'Isolierglasdicke 12-16mm

                'Kunststoffrahmen, Stahlrahmen, Holzrahmen ohne Dämmung

                u_wert = 1.8
                g_wert = 0.75

            ElseIf x = 6 Then
                ' Doppeltes Fenster Einfachverglasung
                u_wert = 3.0
                g_wert = 0.75

            ElseIf x = 7 Then
                ' Fenster 2-fach Wärmeschutzverglasung mit
                ' niedrigem Emissionsgrad, 28mm, langes SZR
                'Kunststoff-, Alu-, Stahl- oder Holzrahmen,
                'ungedämmt, ohne luftdichte Montage

                u_wert = 1.8
                g_wert = 0.75

            End If

            ' Both controls are written only in this branch. The g-value is turned into text by
            ' implicit conversion, which uses the current culture's number format.
            Mainform.NumericUpDownFEUWert.Value = CDec(u_wert)
            Mainform.TextBoxFEgwert.Text = g_wert

        Else
            If x = 9 Then
                ' alle Ug-Werte: Nächstahrere Isolierglasdicke für einen U-Wert von 1,6 W/m²K wählen
                ' Stahlrahmen, kleine Uf-Werte
                ' Ug-Werte um 1,2 W/m²K: Isoliergläser WSG aus TM (z.B. AGC-TOP N+/4/16/4+)
                g_wert = 0.67
                ' Assigning the value to itself leaves the user's U-value unchanged; only the
                ' g-value differs between these cases.
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value

            ElseIf x = 10 Then
                'VSG aus WSG aus Low-E-Glas mit ¡n = 0.1
                ' Zweifachverglasung aus eloxierten Materialien

                g_wert = 0.37
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value


            ElseIf x = 11 Then
                ' Kunststoff, Uf = 1.3 W/m²K

                g_wert = 0.7
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value

            ElseIf x = 12 Then
                ' Kunststoff mit 3-fach -Verglasung-

                g_wert = 0.5
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value

            End If


            ' Runs for every index that reaches the Else branch and writes whichever g_wert was
            ' set there.
            Mainform.TextBoxFEgwert.Text = g_wert
        End If


    End Sub
#End Region

    'Uwerte aus welcher Quelle

    Public Sub UWert_Status()
        ' Each u* flag is 1 when that part's value counts as the user's own (typology combo box
        ' not at index 0, or window index 8 or more) and 0 otherwise. Each ant* counter is 1 when
        ' that part is present for the chosen roof and cellar setting.
        Dim gewuwert, gewusbg, ufd, usd, uod, uaw, ufe, ukd, ukw, ubp, ants, antt, antfd, uants, uantf, uantk, uantkw, uantb As Integer


        ' Roof position 0 counts only the FD part. A position outside 0 to 3 matches none of these
        ' blocks and leaves all roof values at 0.
        If Mainform.TrackBarGebäudeDach.Value = 0 Then
            uod = 0
            usd = 0
            antt = 0
            ants = 0
            antfd = 1
            If Mainform.ComboBoxFDUWertTypologie.SelectedIndex = 0 Then
                ufd = 0
            Else
                ufd = 1
            End If
        End If

        ' Position 1 counts the SD part through ants, but the flag usd here follows the OGD
        ' typology combo box.
        If Mainform.TrackBarGebäudeDach.Value = 1 Then
            uod = 0
            ufd = 0
            antt = 0
            antfd = 0
            ants = 1
            If Mainform.ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then
                usd = 0
            Else
                usd = 1
            End If
        End If

        ' Position 2 counts two roof parts; uod follows the SD combo box and usd the OGD combo
        ' box.
        If Mainform.TrackBarGebäudeDach.Value = 2 Then
            ufd = 0
            antfd = 0
            antt = 1
            ants = 1
            If Mainform.ComboBoxSDUWertTypologie.SelectedIndex = 0 Then
                uod = 0
            Else
                uod = 1
            End If
            If Mainform.ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then
                usd = 0
            Else
                usd = 1
            End If
        End If
        'Gewicht ob u-werte ausgwewählt sind erhöhen
        If Mainform.TrackBarGebäudeDach.Value = 3 Then
            ' Position 3 counts only antt, with uod taken from the SD combo box.
            usd = 0
            ufd = 0
            ants = 0
            antfd = 0
            antt = 1
            If Mainform.ComboBoxSDUWertTypologie.SelectedIndex = 0 Then
                uod = 0
            Else
                uod = 1
            End If

        End If

        ' The wall is counted in every case; only its flag depends on the combo box.
        If Mainform.ComboBoxAWUWertTypologie.SelectedIndex = 0 Then
            uaw = 0
            uants = 1
        Else
            uaw = 1
            uants = 1
        End If


        ' The window count is always 1. Indices below 8, including -1, count as typology, in line
        ' with FE_Uwert setting U only for indices 1 to 7.
        If Mainform.ComboBoxFEKonstruktion.SelectedIndex < 8 Then
            ufe = 0
            uantf = 1
        Else
            ufe = 1
            uantf = 1
        End If

        ' Cellar position 0 counts only BP.
        If Mainform.TrackBarGebäudeKeller.Value = 0 Then
            ukd = 0
            ukw = 0
            uantk = 0
            uantkw = 0
            uantb = 1
            If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then
                ubp = 0
            Else
                ubp = 1
            End If

        End If

        ' Position 1 counts only KD.
        If Mainform.TrackBarGebäudeKeller.Value = 1 Then
            ukw = 0
            ubp = 0
            uantkw = 0
            uantb = 0
            uantk = 1

            If Mainform.ComboBoxKDUWertTypologie.SelectedIndex = 0 Then
                ukd = 0
            Else
                ukd = 1
            End If
        End If

        ' Position 2 counts KD, KW and BP, and each flag is set from its own combo box.
        If Mainform.TrackBarGebäudeKeller.Value = 2 Then
            uantk = 1
            uantkw = 1
            uantb = 1

            If Mainform.ComboBoxKDUWertTypologie.SelectedIndex = 0 Then
                ukd = 0
            Else
                ukd = 1
            End If
            If Mainform.ComboBoxKWUWertTypologie.SelectedIndex = 0 Then
                ukw = 0
            Else
                ukw = 1
            End If

            If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then
                ubp = 0
            Else
                ubp = 1
            End If
        End If

        ' Position 3 counts KW and BP and excludes KD.
        If Mainform.TrackBarGebäudeKeller.Value = 3 Then
            ukd = 0
            uantk = 0
            uantkw = 1
            uantb = 1
            If Mainform.ComboBoxKWUWertTypologie.SelectedIndex = 0 Then
                ukw = 0
            Else
                ukw = 1
            End If

            If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then
                ubp = 0
            Else
                ubp = 1
            End If

        End If

        ' Worked case: roof at 0 and cellar at 0 give gewusbg = antfd + uants + uantf + uantb = 4.
        ' If FD, AW, window and BP all carry user values, gewuwert is also 4.
        gewusbg = antfd + antt + ants + uants + uantf + uantk + uantkw + uantb
        gewuwert = ufd + uod + usd + uaw + ufe + ukd + ukw + ubp

        ' Zero flags means every counted part comes from the typology, equality means every
        ' counted part is the user's, and anything between is the mixed case. The text is stored
        ' in Mainform.Uwertstatus, not returned.
        If gewuwert = 0 Then
            Mainform.Uwertstatus = "U-Werte aus Typologie"
        ElseIf gewuwert = gewusbg Then

            Mainform.Uwertstatus = "U-Werte aus eigenen Angaben"
        Else
            Mainform.Uwertstatus = "U-Werte aus Typologie, sowie eigenen Angaben"
        End If

    End Sub

#Region "Dämmung mit Material"

    ''' <summary>
    ''' Shows the current FD U-value and the EnEV reference, then stores in U_Mod_fd the value after
    ''' adding the insulation chosen in ComboBoxmfd at the thickness in NumericUpDownmfd. It reads
    ''' NumericUpDownFDUWert, so FD_Uwert must have run first for a typology value to be used.
    ''' </summary>
    Public Sub FD_Uwert_mod()
        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmfd2.Text = Mainform.NumericUpDownFDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmfd5.Text = Mainform.enev_ufd.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmfd.Value = 0 Then
            ' No thickness means no change: the existing value is copied and shown with two
            ' decimals, while a modified value is shown with three.
            Mainform.U_Mod_fd = Mainform.NumericUpDownFDUWert.Value
            Mainform.Labelmfd4.Text = Mainform.U_Mod_fd.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            ' Each material sets its conductivity λ. An index outside 0 to 5 sets nothing, so the
            ' previous mod_wlg_fd on Mainform is used.
            If Mainform.ComboBoxmfd.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_fd = 0.025

            ElseIf Mainform.ComboBoxmfd.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_fd = 0.028


            ElseIf Mainform.ComboBoxmfd.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_fd = 0.03

            ElseIf Mainform.ComboBoxmfd.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_fd = 0.032

            ElseIf Mainform.ComboBoxmfd.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_fd = 0.035

            ElseIf Mainform.ComboBoxmfd.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_fd = 0.04

            End If
            ' Same series rule as the typology subs, but with the chosen λ. For U = 1.4 and 12 cm
            ' of mineral wool: 1/(0.714 + 0.12/0.04) = 1/3.714 ≈ 0.269. A U-value of 0 in the
            ' control makes the Decimal division 1 / 0 throw DivideByZeroException.
            Mainform.U_Mod_fd = (1 / (CDbl(1 / Mainform.NumericUpDownFDUWert.Value) + CDbl(Mainform.NumericUpDownmfd.Value / 100) / Mainform.mod_wlg_fd))
            Mainform.Labelmfd4.Text = Mainform.U_Mod_fd.ToString("N3") & " W/m²K"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for the SD controls, writing U_Mod_sd and mod_wlg_sd.
    ''' </summary>
    Public Sub SD_Uwert_mod()

        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmsd2.Text = Mainform.NumericUpDownSDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmsd5.Text = Mainform.enev_usd.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmsd.Value = 0 Then
            ' U_Mod_sd is set in both branches, so after each call it reflects the current inputs.
            Mainform.U_Mod_sd = Mainform.NumericUpDownSDUWert.Value
            Mainform.Labelmsd4.Text = Mainform.U_Mod_sd.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            If Mainform.ComboBoxmsd.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_sd = 0.025

            ElseIf Mainform.ComboBoxmsd.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_sd = 0.028


            ElseIf Mainform.ComboBoxmsd.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_sd = 0.03

            ElseIf Mainform.ComboBoxmsd.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_sd = 0.032

            ElseIf Mainform.ComboBoxmsd.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_sd = 0.035

            ElseIf Mainform.ComboBoxmsd.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_sd = 0.04

            End If


            ' Example with U = 0.6 and 16 cm of Polystyrolschaum (0.032): 1.667 + 5 = 6.667, which
            ' inverts to 0.15.
            Mainform.U_Mod_sd = (1 / (CDbl(1 / Mainform.NumericUpDownSDUWert.Value) + CDbl(Mainform.NumericUpDownmsd.Value / 100) / Mainform.mod_wlg_sd))

            Mainform.Labelmsd4.Text = Mainform.U_Mod_sd.ToString("N3") & " W/m²K"

        End If

    End Sub

    ''' <summary>
    ''' Reads the OGD U-value but writes the *_od fields and labels, comparing against enev_uod.
    ''' </summary>
    Public Sub OD_Uwert_mod()
        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmod2.Text = Mainform.NumericUpDownOGDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmod5.Text = Mainform.enev_uod.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmod.Value = 0 Then
            Mainform.U_Mod_od = Mainform.NumericUpDownOGDUWert.Value
            Mainform.Labelmod4.Text = Mainform.U_Mod_od.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            If Mainform.ComboBoxmod.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_od = 0.025

            ElseIf Mainform.ComboBoxmod.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_od = 0.028


            ElseIf Mainform.ComboBoxmod.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_od = 0.03

            ElseIf Mainform.ComboBoxmod.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_od = 0.032

            ElseIf Mainform.ComboBoxmod.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_od = 0.035

            ElseIf Mainform.ComboBoxmod.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_od = 0.04

            End If


            ' Example with U = 2.1 and 4 cm of Kork (0.025): 0.476 + 1.6 = 2.076, which inverts to
            ' about 0.482.
            Mainform.U_Mod_od = (1 / (CDbl(1 / Mainform.NumericUpDownOGDUWert.Value) + CDbl(Mainform.NumericUpDownmod.Value / 100) / Mainform.mod_wlg_od))

            Mainform.Labelmod4.Text = Mainform.U_Mod_od.ToString("N3") & " W/m²K"

        End If

    End Sub

    ''' <summary>
    ''' Same steps for the AW controls, storing the result in U_Mod_aw.
    ''' </summary>
    Public Sub AW_Uwert_mod()
        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmaw2.Text = Mainform.NumericUpDownAWUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmaw5.Text = Mainform.enev_uaw.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmaw.Value = 0 Then
            Mainform.U_Mod_aw = Mainform.NumericUpDownAWUWert.Value
            Mainform.Labelmaw4.Text = Mainform.U_Mod_aw.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            If Mainform.ComboBoxmaw.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_aw = 0.025

            ElseIf Mainform.ComboBoxmaw.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_aw = 0.028


            ElseIf Mainform.ComboBoxmaw.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_aw = 0.03

            ElseIf Mainform.ComboBoxmaw.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_aw = 0.032

            ElseIf Mainform.ComboBoxmaw.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_aw = 0.035

            ElseIf Mainform.ComboBoxmaw.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_aw = 0.04

            End If


            ' Example with U = 1.4 and 10 cm of Polyurethanschaum (0.035): 0.714 + 2.857 = 3.571,
            ' which inverts to about 0.28.
            Mainform.U_Mod_aw = (1 / (CDbl(1 / Mainform.NumericUpDownAWUWert.Value) + CDbl(Mainform.NumericUpDownmaw.Value / 100) / Mainform.mod_wlg_aw))

            Mainform.Labelmaw4.Text = Mainform.U_Mod_aw.ToString("N3") & " W/m²K"

        End If
    End Sub

    ''' <summary>
    ''' Same steps for the KD controls, shown against enev_ukd.
    ''' </summary>
    Public Sub KD_Uwert_mod()
        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmkd2.Text = Mainform.NumericUpDownKDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmkd5.Text = Mainform.enev_ukd.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmkd.Value = 0 Then
            Mainform.U_Mod_kd = Mainform.NumericUpDownKDUWert.Value
            Mainform.Labelmkd4.Text = Mainform.U_Mod_kd.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            If Mainform.ComboBoxmkd.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_kd = 0.025

            ElseIf Mainform.ComboBoxmkd.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_kd = 0.028


            ElseIf Mainform.ComboBoxmkd.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_kd = 0.03

            ElseIf Mainform.ComboBoxmkd.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_kd = 0.032

            ElseIf Mainform.ComboBoxmkd.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_kd = 0.035

            ElseIf Mainform.ComboBoxmkd.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_kd = 0.04

            End If


            ' The thickness is divided by 100 as a Decimal and converted to Double before the
            ' division by λ.
            Mainform.U_Mod_kd = (1 / (CDbl(1 / Mainform.NumericUpDownKDUWert.Value) + CDbl(Mainform.NumericUpDownmkd.Value / 100) / Mainform.mod_wlg_kd))

            Mainform.Labelmkd4.Text = Mainform.U_Mod_kd.ToString("N3") & " W/m²K"

        End If
    End Sub
    ''' <summary>
    ''' Same steps for the KW controls, writing U_Mod_kw and mod_wlg_kw.
    ''' </summary>
    Public Sub KW_Uwert_mod()
        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmkw2.Text = Mainform.NumericUpDownKWUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmkw5.Text = Mainform.enev_ukw.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmkw.Value = 0 Then
            Mainform.U_Mod_kw = Mainform.NumericUpDownKWUWert.Value
            Mainform.Labelmkw4.Text = Mainform.U_Mod_kw.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            If Mainform.ComboBoxmkw.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_kw = 0.025

            ElseIf Mainform.ComboBoxmkw.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_kw = 0.028


            ElseIf Mainform.ComboBoxmkw.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_kw = 0.03

            ElseIf Mainform.ComboBoxmkw.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_kw = 0.032

            ElseIf Mainform.ComboBoxmkw.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_kw = 0.035

            ElseIf Mainform.ComboBoxmkw.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_kw = 0.04

            End If


            Mainform.U_Mod_kw = (1 / (CDbl(1 / Mainform.NumericUpDownKWUWert.Value) + CDbl(Mainform.NumericUpDownmkw.Value / 100) / Mainform.mod_wlg_kw))

            Mainform.Labelmkw4.Text = Mainform.U_Mod_kw.ToString("N3") & " W/m²K"

        End If
    End Sub
    ''' <summary>
    ''' Same steps for the BP controls, shown against enev_ubp.
    ''' </summary>
    Public Sub BP_Uwert_mod()
        'dämmmaterial eingefügt -> u-wert modifiziert
        'labels beschriften vorhandener u-wert
        Mainform.Labelmbp2.Text = Mainform.NumericUpDownBPUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmbp5.Text = Mainform.enev_ubp.ToString("N2") & " W/m²K"


        'wenn keine höhe vom dämmmaterial eingegeben wurde
        If Mainform.NumericUpDownmbp.Value = 0 Then
            Mainform.U_Mod_bp = Mainform.NumericUpDownBPUWert.Value
            Mainform.Labelmbp4.Text = Mainform.U_Mod_bp.ToString("N2") & " W/m²K"


        Else  ' höhe des dämmmaterials wurde eingegeben
            If Mainform.ComboBoxmbp.SelectedIndex = 0 Then
                'Kork

                Mainform.mod_wlg_bp = 0.025

            ElseIf Mainform.ComboBoxmbp.SelectedIndex = 1 Then
                'Holzfaserplatten

                Mainform.mod_wlg_bp = 0.028


            ElseIf Mainform.ComboBoxmbp.SelectedIndex = 2 Then
                'Hartschaumplatten

                Mainform.mod_wlg_bp = 0.03

            ElseIf Mainform.ComboBoxmbp.SelectedIndex = 3 Then
                'Polystyrolschaum

                Mainform.mod_wlg_bp = 0.032

            ElseIf Mainform.ComboBoxmbp.SelectedIndex = 4 Then
                'Polyurethanschaum

                Mainform.mod_wlg_bp = 0.035

            ElseIf Mainform.ComboBoxmbp.SelectedIndex = 5 Then
                'Mineralwollen

                Mainform.mod_wlg_bp = 0.04

            End If


            ' With the same material and thickness, a higher starting U-value drops by more in
            ' absolute terms, because the added resistance is the same.
            Mainform.U_Mod_bp = (1 / (CDbl(1 / Mainform.NumericUpDownBPUWert.Value) + CDbl(Mainform.NumericUpDownmbp.Value / 100) / Mainform.mod_wlg_bp))

            Mainform.Labelmbp4.Text = Mainform.U_Mod_bp.ToString("N3") & " W/m²K"

        End If
    End Sub

    ''' <summary>
    ''' Windows get no insulation layer: index 0 keeps the current window U-value, and indices 1 to
    ''' 7 replace it with fixed values from 1.3 down to 0.7 in steps of 0.1.
    ''' </summary>
    Public Sub FE_Uwert_mod()
        'labels beschriften vorhandener u-wert
        Mainform.Labelmfe2.Text = Mainform.NumericUpDownFEUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmfe5.Text = Mainform.enev_ufe.ToString("N2") & " W/m²K"


        'label 4 beschriften mit u-wert des fenster oder wert des moduls

        'Fenster wurde selected -> u-wert normaler oder modul auswählen
        If Mainform.ComboBoxmfe.SelectedIndex = 0 Then
            ' g_fe_mod is not touched in this branch, so it keeps whatever it held before.
            Mainform.U_Mod_fe = Mainform.NumericUpDownFEUWert.Value
            Mainform.Labelmfe4.Text = Mainform.U_Mod_fe.ToString("N2") & " W/m²K"

        Else
            ' An index above 7 matches no case, so U_Mod_fe keeps its previous value, which is
            ' then shown.
            If Mainform.ComboBoxmfe.SelectedIndex = 1 Then
                Mainform.U_Mod_fe = 1.3
            ElseIf Mainform.ComboBoxmfe.SelectedIndex = 2 Then
                Mainform.U_Mod_fe = 1.2
            ElseIf Mainform.ComboBoxmfe.SelectedIndex = 3 Then
                Mainform.U_Mod_fe = 1.1
            ElseIf Mainform.ComboBoxmfe.SelectedIndex = 4 Then
                Mainform.U_Mod_fe = 1.0

            ElseIf Mainform.ComboBoxmfe.SelectedIndex = 5 Then
                Mainform.U_Mod_fe = 0.9
            ElseIf Mainform.ComboBoxmfe.SelectedIndex = 6 Then
                Mainform.U_Mod_fe = 0.8
            ElseIf Mainform.ComboBoxmfe.SelectedIndex = 7 Then
                Mainform.U_Mod_fe = 0.7

            End If

            Mainform.Labelmfe4.Text = Mainform.U_Mod_fe.ToString("N2") & " W/m²K"

            ' Every replacement window gets the same g-value of 0.75, whatever U-value was chosen.
            Mainform.g_fe_mod = 0.75

        End If


    End Sub
#End Region

End Module
