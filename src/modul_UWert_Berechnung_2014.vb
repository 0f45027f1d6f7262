''' <summary>
''' Computes thermal transmittance (U) values for building elements from Mainform's inputs and
''' writes the results back into Mainform's controls, labels and fields. Datenbank_U_Wert fills two
''' reference sets. The per-element routines look up a starting U-value by construction choice and
''' construction-year class, then blend in retrofitted insulation by area share. FE_Uwert maps
''' window choices to fixed U- and g-value pairs, and UWert_Status counts which elements use table
''' values and which use the user's own. The _mod routines add a planned insulation layer, or choose
''' a target window value, starting from the U-value controls the first group fills and showing the
''' enev_ values as reference.
''' </summary>
Module modul_UWert_Berechnung_2014
    'Dieses Modul bietet die entwicklten Funktionen zur Berechnung der U-Werte und des modifizirten U-Werts

    Public Sub Datenbank_U_Wert()

        'Funktion zur Bestimmung der Default-U-Werte für die Datenbank
        'Werte werden als Fließkommazahlen gespeichert
        'Wärmeschutzverordnung
        Mainform.wschvo_ufd = 0.3
        ' Only assigns fixed constants to Mainform fields and computes nothing; none of the
        ' wschvo_ values is read anywhere in this module.
        Mainform.wschvo_usd = 0.3
        Mainform.wschvo_uod = 0.3
        Mainform.wschvo_uaw = 0.4
        Mainform.wschvo_ufe = 1.8
        Mainform.wschvo_ukd = 0.5
        Mainform.wschvo_ukw = 0.5
        Mainform.wschvo_ubp = 0.5

        'Energieeinsparverordnung
        Mainform.enev_ufd = 0.2
        ' The enev_ set has two entries, ugl and utu, that the wschvo_ set lacks. The _mod
        ' routines show enev_ufd, usd, uod, uaw, ufe, ukd, ukw and ubp as their reference label,
        ' so this routine has to run before them for those labels to show these numbers.
        Mainform.enev_usd = 0.24
        Mainform.enev_uod = 0.24
        Mainform.enev_uaw = 0.24
        Mainform.enev_ufe = 1.3
        Mainform.enev_ugl = 1.1
        Mainform.enev_utu = 1.8
        Mainform.enev_ukd = 0.3
        Mainform.enev_ukw = 0.3
        Mainform.enev_ubp = 0.5
    End Sub

    ''' <summary>
    ''' Recomputes the FD U-value only while the FD typology choice is index 0, and leaves the
    ''' control untouched for any other choice. It picks a starting U-value from a 2×8 table by
    ''' construction choice and year class, derives the value with added insulation, and writes the
    ''' area-weighted mix into NumericUpDownFDUWert, which FD_Uwert_mod reads. SD_Uwert, OGD_Uwert,
    ''' AW_Uwert, KD_Uwert, KW_Uwert and BP_Uwert repeat these steps with their own controls and
    ''' tables.
    ''' </summary>
    Public Sub FD_Uwert()
        If Mainform.ComboBoxFDUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahrfd As String, uwertufd As Double, uwertuisofd As Double
            ' anteilaufd is the insulated share as a fraction, since the percent entry is divided
            ' by 100; anteil2fd is the remainder, so the two weights always add up to 1.
            Dim anteilaufd As Double, anteil2fd As Double, uwertufd_neu As Double
            ' The thickness entry is divided by 100 and then by a fixed conductivity of 0.04, so
            ' an entry of 10 adds a resistance of 10 / 100 / 0.04 = 2.5. An entry of 0 leaves the
            ' insulated value equal to the starting value, and the result then equals the table
            ' value whatever the share.
            Dim vDickeiso As Double
            ' Serves as the first array index, so only 0 and 1 fall inside the table. A
            ' construction combo with no selection (-1) or a third item would index outside the
            ' bounds and throw.
            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [m]
            vDickeiso = (Mainform.NumericUpDownFDNachtragDicke.Value)

            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilaufd = Mainform.NumericUpDownFDNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxFDKonstruktion.SelectedIndex

            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahrfd = Mainform.NumGrunddatenBaujahr.Value
            ' The year is held as text and compared with the numeric thresholds through implicit
            ' conversion; the branches then overwrite it with a class 0–7 that selects the table
            ' column. Before 1919 gives 0, 1919–1948 gives 1, 1949–1957 gives 2, 1958–1968 gives
            ' 3, 1969–1978 gives 4, 1979–1983 gives 5, 1984–1994 gives 6, and 1995 on gives 7. For
            ' example, 1975 fails the 1995, 1984 and 1979 checks and stops at 1969, giving 4.
            If indexbaujahrfd >= 1995 Then
                indexbaujahrfd = 7
            ElseIf indexbaujahrfd >= 1984 Then
                indexbaujahrfd = 6
            ElseIf indexbaujahrfd >= 1979 Then
                indexbaujahrfd = 5
            ElseIf indexbaujahrfd >= 1969 Then
                indexbaujahrfd = 4
            ElseIf indexbaujahrfd >= 1958 Then
                indexbaujahrfd = 3
            ElseIf indexbaujahrfd >= 1949 Then
                indexbaujahrfd = 2
            ElseIf indexbaujahrfd >= 1919 Then
                indexbaujahrfd = 1
            Else
                indexbaujahrfd = 0
            End If

            ' The lookup reads ausgangsuwerte(construction, year class), so each row is a
            ' construction choice and each column a year class. The table is rebuilt on every
            ' call.
            ausgangsuwerte(0, 0) = 2.1
            ausgangsuwerte(0, 1) = 2.1
            ausgangsuwerte(0, 2) = 2.1
            ausgangsuwerte(0, 3) = 2.1
            ausgangsuwerte(0, 4) = 0.6
            ausgangsuwerte(0, 5) = 0.5
            ausgangsuwerte(0, 6) = 0.4
            ausgangsuwerte(0, 7) = 0.3

            ausgangsuwerte(1, 0) = 2.6
            ausgangsuwerte(1, 1) = 1.4
            ausgangsuwerte(1, 2) = 1.4
            ausgangsuwerte(1, 3) = 1.4
            ausgangsuwerte(1, 4) = 0.8
            ausgangsuwerte(1, 5) = 0.5
            ausgangsuwerte(1, 6) = 0.4
            ausgangsuwerte(1, 7) = 0.3

            'U-Wert der Dämmung
            uwertuisofd = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahrfd) + vDickeiso / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertufd = ausgangsuwerte(konstruktionsindex, indexbaujahrfd)

            'Bestimmung der flächengewichteten U-Werte
            anteil2fd = 1 - anteilaufd
            ' The insulated value adds the layer's resistance to the table value's in series, 1 /
            ' (1 / U + thickness / 100 / 0.04); the result mixes it linearly with the uninsulated
            ' value by share. Example: construction 0, built 1955 (class 2, U = 2.1), thickness
            ' 10, share 60 %: 1 / (0.476 + 2.5) = 0.336, then 0.336 × 0.6 + 2.1 × 0.4 = 1.04.
            uwertufd_neu = uwertuisofd * anteilaufd + uwertufd * anteil2fd
            ' The Double result is converted to the control's Decimal Value; NumericUpDown throws
            ' ArgumentOutOfRangeException if it lies outside the control's Minimum to Maximum.
            Mainform.NumericUpDownFDUWert.Value = uwertufd_neu
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert for the SD controls, with an identical starting-value table, writing
    ''' NumericUpDownSDUWert for SD_Uwert_mod; nothing changes unless the SD typology choice is
    ''' index 0.
    ''' </summary>
    Public Sub SD_Uwert()
        If Mainform.ComboBoxSDUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahrsd As String, uwertusd As Double, uwertuisosd As Double
            Dim anteilausd As Double, anteil2sd As Double, uwertusd_neu As Double
            Dim nachdicke As Double

            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [mm]
            nachdicke = (Mainform.NumericUpDownSDNachtragDicke.Value)
            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilausd = Mainform.NumericUpDownSDNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxSDKonstruktion.SelectedIndex

            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahrsd = Mainform.NumGrunddatenBaujahr.Value
            If indexbaujahrsd >= 1995 Then
                indexbaujahrsd = 7
            ElseIf indexbaujahrsd >= 1984 Then
                indexbaujahrsd = 6
            ElseIf indexbaujahrsd >= 1979 Then
                indexbaujahrsd = 5
            ElseIf indexbaujahrsd >= 1969 Then
                indexbaujahrsd = 4
            ElseIf indexbaujahrsd >= 1958 Then
                indexbaujahrsd = 3
            ElseIf indexbaujahrsd >= 1949 Then
                indexbaujahrsd = 2
            ElseIf indexbaujahrsd >= 1919 Then
                indexbaujahrsd = 1
            Else
                indexbaujahrsd = 0
            End If

            ausgangsuwerte(0, 0) = 2.1
            ausgangsuwerte(0, 1) = 2.1
            ausgangsuwerte(0, 2) = 2.1
            ausgangsuwerte(0, 3) = 2.1
            ausgangsuwerte(0, 4) = 0.6
            ausgangsuwerte(0, 5) = 0.5
            ausgangsuwerte(0, 6) = 0.4
            ausgangsuwerte(0, 7) = 0.3

            ausgangsuwerte(1, 0) = 2.6
            ausgangsuwerte(1, 1) = 1.4
            ausgangsuwerte(1, 2) = 1.4
            ausgangsuwerte(1, 3) = 1.4
            ausgangsuwerte(1, 4) = 0.8
            ausgangsuwerte(1, 5) = 0.5
            ausgangsuwerte(1, 6) = 0.4
            ausgangsuwerte(1, 7) = 0.3


            'U-Wert der Dämmung
            uwertuisosd = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahrsd) + nachdicke / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertusd = ausgangsuwerte(konstruktionsindex, indexbaujahrsd)

            'Bestimmung der flächengewichteten U-Werte
            anteil2sd = 1 - anteilausd
            ' Example: construction 1, built 1990 (class 6, U = 0.4), thickness 8, share 50 %: 1 /
            ' (2.5 + 2.0) = 0.222, then 0.222 × 0.5 + 0.4 × 0.5 = 0.311.
            uwertusd_neu = uwertuisosd * anteilausd + uwertusd * anteil2sd
            Mainform.NumericUpDownSDUWert.Value = uwertusd_neu
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert for the OGD controls. Row 0 of its table matches FD's, while row 1
    ''' holds lower starting values, from 1.0 down to 0.3. The result goes to NumericUpDownOGDUWert,
    ''' which OD_Uwert_mod reads.
    ''' </summary>
    Public Sub OGD_Uwert()
        If Mainform.ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahrogd As String, uwertuogd As Double, uwertuisoogd As Double
            Dim anteilaogd As Double, anteil2ogd As Double, uwertuogd_neu As Double
            Dim nachdicke As Double

            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [mm]
            nachdicke = (Mainform.NumericUpDownOGDNachtragDicke.Value)
            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilaogd = Mainform.NumericUpDownOGDNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxOGDKonstruktion.SelectedIndex


            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahrogd = Mainform.NumGrunddatenBaujahr.Value
            If indexbaujahrogd >= 1995 Then
                indexbaujahrogd = 7
            ElseIf indexbaujahrogd >= 1984 Then
                indexbaujahrogd = 6
            ElseIf indexbaujahrogd >= 1979 Then
                indexbaujahrogd = 5
            ElseIf indexbaujahrogd >= 1969 Then
                indexbaujahrogd = 4
            ElseIf indexbaujahrogd >= 1958 Then
                indexbaujahrogd = 3
            ElseIf indexbaujahrogd >= 1949 Then
                indexbaujahrogd = 2
            ElseIf indexbaujahrogd >= 1919 Then
                indexbaujahrogd = 1
            Else
                indexbaujahrogd = 0
            End If

            ausgangsuwerte(0, 0) = 2.1
            ausgangsuwerte(0, 1) = 2.1
            ausgangsuwerte(0, 2) = 2.1
            ausgangsuwerte(0, 3) = 2.1
            ausgangsuwerte(0, 4) = 0.6
            ausgangsuwerte(0, 5) = 0.5
            ausgangsuwerte(0, 6) = 0.4
            ausgangsuwerte(0, 7) = 0.3

            ausgangsuwerte(1, 0) = 1.0
            ausgangsuwerte(1, 1) = 0.8
            ausgangsuwerte(1, 2) = 0.8
            ausgangsuwerte(1, 3) = 0.8
            ausgangsuwerte(1, 4) = 0.6
            ausgangsuwerte(1, 5) = 0.4
            ausgangsuwerte(1, 6) = 0.3
            ausgangsuwerte(1, 7) = 0.3

            'U-Wert der Dämmung
            uwertuisoogd = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahrogd) + nachdicke / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertuogd = ausgangsuwerte(konstruktionsindex, indexbaujahrogd)

            'Bestimmung der flächengewichteten U-Werte
            anteil2ogd = 1 - anteilaogd
            ' Example: construction 1, built 1930 (class 1, U = 0.8), thickness 4, share 100 %: 1
            ' / (1.25 + 1.0) = 0.444, and with zero weight on the original value the result is
            ' 0.444.
            uwertuogd_neu = uwertuisoogd * anteilaogd + uwertuogd * anteil2ogd
            Mainform.NumericUpDownOGDUWert.Value = uwertuogd_neu
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert for the AW controls and NumericUpDownAWUWert. Its table has row 0
    ''' running from 1.7 down to 0.5 and row 1 from 2.0 down to 0.4; KW_Uwert uses the same numbers.
    ''' </summary>
    Public Sub AW_Uwert()
        If Mainform.ComboBoxAWUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahraw As String, uwertuaw As Double, uwertuisoaw As Double
            Dim anteilaaw As Double, anteil2aw As Double, uwertuaw_neu As Double
            Dim aw_nachdicke As Double

            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [mm]
            aw_nachdicke = (Mainform.NumericUpDownAWNachtragDicke.Value)
            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilaaw = Mainform.NumericUpDownAWNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            'Spalte stellt Konstruktion dar, Zeile Baujahr
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxAWKonstruktion.SelectedIndex

            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahraw = Mainform.NumGrunddatenBaujahr.Value
            If indexbaujahraw >= 1995 Then
                indexbaujahraw = 7
            ElseIf indexbaujahraw >= 1984 Then
                indexbaujahraw = 6
            ElseIf indexbaujahraw >= 1979 Then
                indexbaujahraw = 5
            ElseIf indexbaujahraw >= 1969 Then
                indexbaujahraw = 4
            ElseIf indexbaujahraw >= 1958 Then
                indexbaujahraw = 3
            ElseIf indexbaujahraw >= 1949 Then
                indexbaujahraw = 2
            ElseIf indexbaujahraw >= 1919 Then
                indexbaujahraw = 1
            Else
                indexbaujahraw = 0
            End If

            ' As the lookup ausgangsuwerte(konstruktionsindex, year class) below shows, the first
            ' index picks the construction and the second the year class.
            ausgangsuwerte(0, 0) = 1.7
            ausgangsuwerte(0, 1) = 1.7
            ausgangsuwerte(0, 2) = 1.4
            ausgangsuwerte(0, 3) = 1.4
            ausgangsuwerte(0, 4) = 1.0
            ausgangsuwerte(0, 5) = 0.8
            ausgangsuwerte(0, 6) = 0.6
            ausgangsuwerte(0, 7) = 0.5

            ausgangsuwerte(1, 0) = 2.0 'in Abhängigkeit der Konstruktion
            ausgangsuwerte(1, 1) = 2.0
            ausgangsuwerte(1, 2) = 1.4
            ausgangsuwerte(1, 3) = 1.4
            ausgangsuwerte(1, 4) = 0.6
            ausgangsuwerte(1, 5) = 0.5
            ausgangsuwerte(1, 6) = 0.4
            ausgangsuwerte(1, 7) = 0.4

            'U-Wert der Dämmung
            uwertuisoaw = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahraw) + aw_nachdicke / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertuaw = ausgangsuwerte(konstruktionsindex, indexbaujahraw)

            'Bestimmung der flächengewichteten U-Werte
            anteil2aw = 1 - anteilaaw
            ' Example: construction 0, built 1980 (class 5, U = 0.8), thickness 12, share 25 %: 1
            ' / (1.25 + 3.0) = 0.235, then 0.235 × 0.25 + 0.8 × 0.75 = 0.659.
            uwertuaw_neu = uwertuisoaw * anteilaaw + uwertuaw * anteil2aw
            Mainform.NumericUpDownAWUWert.Value = uwertuaw_neu
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert for the KD controls and NumericUpDownKDUWert. Row 0 of its table
    ''' peaks at 1.5 for class 2, above the 1.2 of the two older classes; BP_Uwert uses the same
    ''' numbers.
    ''' </summary>
    Public Sub KD_Uwert()
        If Mainform.ComboBoxKDUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahrkd As String, uwertukd As Double, uwertuisokd As Double
            Dim anteilakd As Double, anteil2kd As Double, uwertukd_neu As Double
            Dim kd_nachdicke As Double

            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [mm]
            kd_nachdicke = (Mainform.NumericUpDownKDNachtragDicke.Value)
            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilakd = Mainform.NumericUpDownKDNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxKDKonstruktion.SelectedIndex

            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahrkd = Mainform.NumGrunddatenBaujahr.Value
            If indexbaujahrkd >= 1995 Then
                indexbaujahrkd = 7
            ElseIf indexbaujahrkd >= 1984 Then
                indexbaujahrkd = 6
            ElseIf indexbaujahrkd >= 1979 Then
                indexbaujahrkd = 5
            ElseIf indexbaujahrkd >= 1969 Then
                indexbaujahrkd = 4
            ElseIf indexbaujahrkd >= 1958 Then
                indexbaujahrkd = 3
            ElseIf indexbaujahrkd >= 1949 Then
                indexbaujahrkd = 2
            ElseIf indexbaujahrkd >= 1919 Then
                indexbaujahrkd = 1
            Else
                indexbaujahrkd = 0
            End If

            ausgangsuwerte(0, 0) = 1.2
            ausgangsuwerte(0, 1) = 1.2
            ausgangsuwerte(0, 2) = 1.5
            ausgangsuwerte(0, 3) = 1.0
            ausgangsuwerte(0, 4) = 1.0
            ausgangsuwerte(0, 5) = 0.8
            ausgangsuwerte(0, 6) = 0.6
            ausgangsuwerte(0, 7) = 0.6

            ausgangsuwerte(1, 0) = 1 'in Abhängigkeit der Konstruktion
            ausgangsuwerte(1, 1) = 0.8
            ausgangsuwerte(1, 2) = 0.8
            ausgangsuwerte(1, 3) = 0.8
            ausgangsuwerte(1, 4) = 0.6
            ausgangsuwerte(1, 5) = 0.6
            ausgangsuwerte(1, 6) = 0.4
            ausgangsuwerte(1, 7) = 0.4

            'U-Wert der Dämmung
            uwertuisokd = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahrkd) + kd_nachdicke / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertukd = ausgangsuwerte(konstruktionsindex, indexbaujahrkd)

            'Bestimmung der flächengewichteten U-Werte
            anteil2kd = 1 - anteilakd
            ' Example: construction 0, built 1900 (class 0, U = 1.2), thickness 0: the insulated
            ' value is also 1.2, so the result is 1.2 whatever the share.
            uwertukd_neu = uwertuisokd * anteilakd + uwertukd * anteil2kd
            Mainform.NumericUpDownKDUWert.Value = uwertukd_neu
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert for the KW controls and NumericUpDownKWUWert, with a table equal to
    ''' AW_Uwert's.
    ''' </summary>
    Public Sub KW_Uwert()
        If Mainform.ComboBoxKWUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahrkw As String, uwertukw As Double, uwertuisokw As Double
            Dim anteilakw As Double, anteil2kw As Double, uwertukw_neu As Double
            Dim kw_nachdicke As Double

            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [mm]
            kw_nachdicke = (Mainform.NumericUpDownKWNachtragDicke.Value)
            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilakw = Mainform.NumericUpDownKWNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxKWKonstruktion.SelectedIndex

            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahrkw = Mainform.NumGrunddatenBaujahr.Value
            If indexbaujahrkw >= 1995 Then
                indexbaujahrkw = 7
            ElseIf indexbaujahrkw >= 1984 Then
                indexbaujahrkw = 6
            ElseIf indexbaujahrkw >= 1979 Then
                indexbaujahrkw = 5
            ElseIf indexbaujahrkw >= 1969 Then
                indexbaujahrkw = 4
            ElseIf indexbaujahrkw >= 1958 Then
                indexbaujahrkw = 3
            ElseIf indexbaujahrkw >= 1949 Then
                indexbaujahrkw = 2
            ElseIf indexbaujahrkw >= 1919 Then
                indexbaujahrkw = 1
            Else
                indexbaujahrkw = 0
            End If

            ausgangsuwerte(0, 0) = 1.7
            ausgangsuwerte(0, 1) = 1.7
            ausgangsuwerte(0, 2) = 1.4
            ausgangsuwerte(0, 3) = 1.4
            ausgangsuwerte(0, 4) = 1.0
            ausgangsuwerte(0, 5) = 0.8
            ausgangsuwerte(0, 6) = 0.6
            ausgangsuwerte(0, 7) = 0.5

            ausgangsuwerte(1, 0) = 2.0 'in Abhängigkeit der Konstruktion
            ausgangsuwerte(1, 1) = 2.0
            ausgangsuwerte(1, 2) = 1.4
            ausgangsuwerte(1, 3) = 1.4
            ausgangsuwerte(1, 4) = 0.6
            ausgangsuwerte(1, 5) = 0.5
            ausgangsuwerte(1, 6) = 0.4
            ausgangsuwerte(1, 7) = 0.4

            'U-Wert der Dämmung
            uwertuisokw = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahrkw) + kw_nachdicke / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertukw = ausgangsuwerte(konstruktionsindex, indexbaujahrkw)

            'Bestimmung der flächengewichteten U-Werte
            anteil2kw = 1 - anteilakw
            ' With a share of 0 the result is just the table value; for example, construction 1
            ' built 2000 (class 7) gives 0.4 whatever the thickness.
            uwertukw_neu = uwertuisokw * anteilakw + uwertukw * anteil2kw
            Mainform.NumericUpDownKWUWert.Value = uwertukw_neu
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert for the BP controls and NumericUpDownBPUWert, with a table equal to
    ''' KD_Uwert's.
    ''' </summary>
    Public Sub BP_Uwert()
        If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then
            'Funktion bestimmt flächenengewichteten U-Wert bei Nach- bzw. Innendämmung
            Dim indexbaujahrbp As String, uwertubp As Double, uwertuisobp As Double
            Dim anteilabp As Double, anteil2bp As Double, uwertubp_neu As Double
            Dim bp_nachdicke As Double

            Dim konstruktionsindex As Integer

            'Bestimmung der Zwischendämmdicke in [mm]
            bp_nachdicke = (Mainform.NumericUpDownBPNachtragDicke.Value)
            'Bestimmung des Flächenanteils der Nachtragsdämmung in [%]
            anteilabp = Mainform.NumericUpDownBPNachtragAnteil.Value / 100

            'Eintragen der Default-Werte in die Berechnungs-Datenbank
            Dim ausgangsuwerte(1, 7) As Double

            konstruktionsindex = Mainform.ComboBoxBPKonstruktion.SelectedIndex

            'Bestimmung der Bauteile in Abhängigkeit des Baujahres
            indexbaujahrbp = Mainform.NumGrunddatenBaujahr.Value
            If indexbaujahrbp >= 1995 Then
                indexbaujahrbp = 7
            ElseIf indexbaujahrbp >= 1984 Then
                indexbaujahrbp = 6
            ElseIf indexbaujahrbp >= 1979 Then
                indexbaujahrbp = 5
            ElseIf indexbaujahrbp >= 1969 Then
                indexbaujahrbp = 4
            ElseIf indexbaujahrbp >= 1958 Then
                indexbaujahrbp = 3
            ElseIf indexbaujahrbp >= 1949 Then
                indexbaujahrbp = 2
            ElseIf indexbaujahrbp >= 1919 Then
                indexbaujahrbp = 1
            Else
                indexbaujahrbp = 0
            End If

            ausgangsuwerte(0, 0) = 1.2
            ausgangsuwerte(0, 1) = 1.2
            ausgangsuwerte(0, 2) = 1.5
            ausgangsuwerte(0, 3) = 1.0
            ausgangsuwerte(0, 4) = 1.0
            ausgangsuwerte(0, 5) = 0.8
            ausgangsuwerte(0, 6) = 0.6
            ausgangsuwerte(0, 7) = 0.6

            ausgangsuwerte(1, 0) = 1.0 'in Abhängigkeit der Konstruktion
            ausgangsuwerte(1, 1) = 0.8
            ausgangsuwerte(1, 2) = 0.8
            ausgangsuwerte(1, 3) = 0.8
            ausgangsuwerte(1, 4) = 0.6
            ausgangsuwerte(1, 5) = 0.6
            ausgangsuwerte(1, 6) = 0.4
            ausgangsuwerte(1, 7) = 0.4

            'U-Wert der Dämmung
            uwertuisobp = 1 / (1 / ausgangsuwerte(konstruktionsindex, indexbaujahrbp) + bp_nachdicke / 100 / 0.04)

            'Ausgangs-U-Wert auslesen
            uwertubp = ausgangsuwerte(konstruktionsindex, indexbaujahrbp)

            'Bestimmung der flächengewichteten U-Werte
            anteil2bp = 1 - anteilabp
            ' Example: construction 1, built 1970 (class 4, U = 0.6), thickness 6, share 80 %: 1 /
            ' (1.667 + 1.5) = 0.316, then 0.316 × 0.8 + 0.6 × 0.2 = 0.373.
            uwertubp_neu = uwertuisobp * anteilabp + uwertubp * anteil2bp
            Mainform.NumericUpDownBPUWert.Value = uwertubp_neu
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other element routines, this one ignores the construction year; the window
    ''' construction choice alone decides. Choices 1–7 set both the U-value control and the g-value
    ''' text from fixed pairs, while choices 9–12 keep the U-value as entered and set only the
    ''' g-value.
    ''' </summary>
    Public Sub FE_Uwert()

        'Feststellen der Typologie (hier nur eine Auswahl) der Fenster und Türen
        'Eingabe des U-Wert z.B. 79-83, 1995, e-glas
        Dim konstruktionsindex As Integer
        Dim uwertfe As Double, gwertfe As Double
        konstruktionsindex = Mainform.ComboBoxFEKonstruktion.SelectedIndex

        'Angabe der Type durch Benutzer --> pschvo/enev/...
        If Mainform.ComboBoxFEKonstruktion.SelectedIndex > 0 And Mainform.ComboBoxFEKonstruktion.SelectedIndex < 8 Then

            ' Within 1–7, choices 3, 5 and 7 share U = 1.8, and every choice except 1 has g =
            ' 0.75.
            If konstruktionsindex = 1 Then
                uwertfe = 5
                gwertfe = 0.87
            ElseIf konstruktionsindex = 2 Then
                uwertfe = 2.7
                gwertfe = 0.75
            ElseIf konstruktionsindex = 3 Then
                uwertfe = 1.8
                gwertfe = 0.75
            ElseIf konstruktionsindex = 4 Then
                uwertfe = 4.3
                gwertfe = 0.75
            ElseIf konstruktionsindex = 5 Then
                uwertfe = 1.8
                gwertfe = 0.75
            ElseIf konstruktionsindex = 6 Then
                uwertfe = 3
                gwertfe = 0.75
            ElseIf konstruktionsindex = 7 Then
                uwertfe = 1.8
                gwertfe = 0.75
            End If

            ' The Double is converted to the control's Decimal Value; a value outside the
            ' control's range makes NumericUpDown throw.
            Mainform.NumericUpDownFEUWert.Value = uwertfe
            ' The g-value is written as text through implicit Double-to-String conversion, so its
            ' decimal separator follows the current culture.
            Mainform.TextBoxFEgwert.Text = gwertfe
        Else
            'Benutzerdefinierte Eintragung der  U-Werte erfordert zusätzliche Angabe des g-Wertes
            If konstruktionsindex = 9 Then
                gwertfe = 0.67
                ' Assigning the control's own value back leaves the user-entered U-value
                ' unchanged; in this branch only the g-value depends on the choice.
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value
            ElseIf konstruktionsindex = 10 Then
                gwertfe = 0.37
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value
            ElseIf konstruktionsindex = 11 Then
                gwertfe = 0.7
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value
            ElseIf konstruktionsindex = 12 Then
                gwertfe = 0.5
                Mainform.NumericUpDownFEUWert.Value = Mainform.NumericUpDownFEUWert.Value
            End If

            ' For choice 0, 8, -1 or anything above 12, no branch above runs, gwertfe keeps its
            ' initial 0, and the text becomes 0.
            Mainform.TextBoxFEgwert.Text = gwertfe
        End If


    End Sub

    ''' <summary>
    ''' Classifies where the U-values come from by counting, over the elements present in the
    ''' building, how many are present (the …1 variables) and how many use own input (the plain test
    ''' variables). It then writes one of three texts to Mainform.Uwertstatus. A typology choice of
    ''' index 0 counts as table-derived and any other index as own input; the roof and basement
    ''' track bars decide which elements are present.
    ''' </summary>
    Public Sub UWert_Status()
        'Funktion soll den U-Wert-Status bestimmen
        'Status U-Wert aus Typologie
        'Status Änderung Typologie
        'Status weitere Angaben erforderlich

        Dim statusgesamtmax As Integer, statusvorhanden As Integer
        ' VB initialises these locals to 0, so a track-bar value outside 0–3 leaves its whole
        ' group at 0, counted neither as present nor as own input.
        Dim testFD As Integer, testSD As Integer, testOD As Integer, testAW As Integer, testFE As Integer
        Dim testKD As Integer, testKW As Integer, testBP As Integer
        Dim testFD1 As Integer, testSD1 As Integer, testOD1 As Integer, testAW1 As Integer, testFE1 As Integer
        Dim testKD1 As Integer, testKW1 As Integer, testBP1 As Integer

        'Abhängig von der Eintragung der Geometrie wird die U-Wert-Möglichkeit eingeschränkt
        If Mainform.TrackBarGebäudeDach.Value = 0 Then
            'Fläche FD = SD = OD Nachtrag möglich
            testSD = 0
            ' Roof setting 0 counts FD alone; the following blocks count OD alone (1), SD and OD
            ' (2), and SD alone (3).
            testOD = 0
            testSD1 = 0
            testOD1 = 0
            testFD1 = 1
            If Mainform.ComboBoxFDUWertTypologie.SelectedIndex = 0 Then testFD = 0 Else testFD = 1
        End If

        If Mainform.TrackBarGebäudeDach.Value = 1 Then
            'Fläche OD Nachtrag möglich
            testSD = 0
            testFD = 0
            testSD1 = 0
            testFD1 = 0
            testOD1 = 1
            If Mainform.ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then testOD = 0 Else testOD = 1
        End If

        If Mainform.TrackBarGebäudeDach.Value = 2 Then
            'Fläche SD und OD Nachtrag möglich
            testFD = 0
            testFD1 = 0
            testSD1 = 1
            testOD1 = 1
            If Mainform.ComboBoxSDUWertTypologie.SelectedIndex = 0 Then testSD = 0 Else testSD = 1
            If Mainform.ComboBoxOGDUWertTypologie.SelectedIndex = 0 Then testOD = 0 Else testOD = 1
        End If

        If Mainform.TrackBarGebäudeDach.Value = 3 Then
            'Fläche SD Nachtrag möglich
            testOD = 0
            testFD = 0
            testOD1 = 0
            testFD1 = 0
            testSD1 = 1
            If Mainform.ComboBoxSDUWertTypologie.SelectedIndex = 0 Then testSD = 0 Else testSD = 1
        End If

        ' AW is marked present in both branches, so it always adds 1 to the maximum.
        If Mainform.ComboBoxAWUWertTypologie.SelectedIndex = 0 Then testAW = 0 : testAW1 = 1 Else testAW = 1 : testAW1 = 1

        ' Window choices below 8, including 0 and -1, count as table values, and 8 and up count as
        ' own input; FE is always present.
        If Mainform.ComboBoxFEKonstruktion.SelectedIndex < 8 Then testFE = 0 : testFE1 = 1 Else testFE = 1 : testFE1 = 1

        ' Basement setting 0 counts BP alone, 1 counts KD alone, 2 counts KD, KW and BP, and 3
        ' counts KW and BP.
        If Mainform.TrackBarGebäudeKeller.Value = 0 Then
            'bei Kellerdecke / ggf. Bodenplatte Nachträge möglich 
            testKD = 0
            testKW = 0
            testKD1 = 0
            testKW1 = 0
            testBP1 = 1
            If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then testBP = 0 Else testBP = 1
        End If

        If Mainform.TrackBarGebäudeKeller.Value = 1 Then
            'bei KD Nachträge möglich 
            testKW = 0
            testBP = 0
            testKW1 = 0
            testBP1 = 0
            testKD1 = 1
            If Mainform.ComboBoxKDUWertTypologie.SelectedIndex = 0 Then testKD = 0 Else testKD = 1
        End If

        If Mainform.TrackBarGebäudeKeller.Value = 2 Then
            'bei KW und KD Nachträge möglich
            testKD1 = 1
            testKW1 = 1
            testBP1 = 1
            If Mainform.ComboBoxKDUWertTypologie.SelectedIndex = 0 Then testKD = 0 Else testKD = 1
            If Mainform.ComboBoxKWUWertTypologie.SelectedIndex = 0 Then testKW = 0 Else testKW = 1
            If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then testBP = 0 Else testBP = 1
        End If

        If Mainform.TrackBarGebäudeKeller.Value = 3 Then
            'bei KW und bei BP Nachträge möglich
            testKD = 0
            testKD1 = 0
            testKW1 = 1
            testBP1 = 1
            If Mainform.ComboBoxKWUWertTypologie.SelectedIndex = 0 Then testKW = 0 Else testKW = 1
            If Mainform.ComboBoxBPUWertTypologie.SelectedIndex = 0 Then testBP = 0 Else testBP = 1
        End If

        'Bestimmung des maximalen Status
        statusgesamtmax = testFD1 + testSD1 + testOD1 + testAW1 + testFE1 + testKD1 + testKW1 + testBP1

        'Bestimmung des vorhandenen Status
        statusvorhanden = testFD + testSD + testOD + testAW + testFE + testKD + testKW + testBP

        'Bestimmung der Statusausgabe
        If statusvorhanden = 0 Then
            ' Tested first; because AW and FE always count, the maximum is at least 2 and can
            ' never equal a present count of 0.
            Mainform.Uwertstatus = "U-Werte aus Typologie"
        ElseIf statusvorhanden = statusgesamtmax Then
            ' Example: roof setting 2 and basement setting 1 give a maximum of 5 (SD, OD, AW, FE,
            ' KD). With only SD on own input the present count is 1, neither 0 nor 5, so the mixed
            ' text follows; with all five on own input the count is 5 and this text is used.
            Mainform.Uwertstatus = "U-Werte aus eigenen Angaben"
        Else
            Mainform.Uwertstatus = "U-Werte aus Typologie, sowie eigenen Angaben"
        End If

    End Sub


    ''' <summary>
    ''' Shows the current FD U-value and the enev_ufd reference, then stores in Mainform.U_Mod_fd
    ''' the U-value after a planned extra insulation layer and shows it. The starting point is
    ''' NumericUpDownFDUWert, which FD_Uwert writes. The SD, OD, AW, KD, KW and BP routines below
    ''' repeat these steps with their own controls and fields.
    ''' </summary>
    Public Sub FD_Uwert_mod()

        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmfd2.Text = Mainform.NumericUpDownFDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmfd5.Text = Mainform.enev_ufd.ToString("N2") & " W/m²K"


        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmfd.Value = 0 Then
            ' A planned thickness of 0 means no modernisation: the starting value is carried over
            ' unchanged and shown with two decimals, whereas a computed value is shown with three.
            Mainform.U_Mod_fd = Mainform.NumericUpDownFDUWert.Value
            Mainform.Labelmfd4.Text = Mainform.U_Mod_fd.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        ' Maps the insulation choice to a conductivity from 0.025 to 0.04 and stores it in
        ' Mainform.mod_wlg_fd. For an index outside 0–5 no branch runs and the field keeps
        ' whatever value it held before.
        If Mainform.ComboBoxmfd.SelectedIndex = 0 Then : Mainform.mod_wlg_fd = 0.025
        ElseIf Mainform.ComboBoxmfd.SelectedIndex = 1 Then : Mainform.mod_wlg_fd = 0.028
        ElseIf Mainform.ComboBoxmfd.SelectedIndex = 2 Then : Mainform.mod_wlg_fd = 0.03
        ElseIf Mainform.ComboBoxmfd.SelectedIndex = 3 Then : Mainform.mod_wlg_fd = 0.032
        ElseIf Mainform.ComboBoxmfd.SelectedIndex = 4 Then : Mainform.mod_wlg_fd = 0.035
        ElseIf Mainform.ComboBoxmfd.SelectedIndex = 5 Then : Mainform.mod_wlg_fd = 0.04
        End If

        ' Adds the layer's resistance to the starting resistance in series, with the thickness
        ' divided by 100 as in FD_Uwert. Example: start 1.4, thickness 12, conductivity 0.035: 1 /
        ' (0.714 + 3.429) = 0.241. A starting value of 0 makes 1 divided by a Decimal zero, which
        ' throws DivideByZeroException.
        Mainform.U_Mod_fd = 1 / (1 / Mainform.NumericUpDownFDUWert.Value + (Mainform.NumericUpDownmfd.Value / 100) / Mainform.mod_wlg_fd)

        'Ausgabe
        Mainform.Labelmfd4.Text = Mainform.U_Mod_fd.ToString("N3") & " W/m²K"

    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for SD, starting from NumericUpDownSDUWert and writing
    ''' Mainform.U_Mod_sd and mod_wlg_sd.
    ''' </summary>
    Public Sub SD_Uwert_mod()
        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmsd2.Text = Mainform.NumericUpDownSDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmsd5.Text = Mainform.enev_usd.ToString("N2") & " W/m²K"


        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmsd.Value = 0 Then
            Mainform.U_Mod_sd = Mainform.NumericUpDownSDUWert.Value
            Mainform.Labelmsd4.Text = Mainform.U_Mod_sd.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        If Mainform.ComboBoxmsd.SelectedIndex = 0 Then : Mainform.mod_wlg_sd = 0.025
        ElseIf Mainform.ComboBoxmsd.SelectedIndex = 1 Then : Mainform.mod_wlg_sd = 0.028
        ElseIf Mainform.ComboBoxmsd.SelectedIndex = 2 Then : Mainform.mod_wlg_sd = 0.03
        ElseIf Mainform.ComboBoxmsd.SelectedIndex = 3 Then : Mainform.mod_wlg_sd = 0.032
        ElseIf Mainform.ComboBoxmsd.SelectedIndex = 4 Then : Mainform.mod_wlg_sd = 0.035
        ElseIf Mainform.ComboBoxmsd.SelectedIndex = 5 Then : Mainform.mod_wlg_sd = 0.04
        End If

        ' Example: start 0.8, thickness 10, conductivity 0.04: 1 / (1.25 + 2.5) = 0.267.
        Mainform.U_Mod_sd = 1 / (1 / Mainform.NumericUpDownSDUWert.Value + (Mainform.NumericUpDownmsd.Value / 100) / Mainform.mod_wlg_sd)

        'Ausgabe
        Mainform.Labelmsd4.Text = Mainform.U_Mod_sd.ToString("N3") & " W/m²K"

    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for OD, starting from NumericUpDownOGDUWert, which OGD_Uwert
    ''' writes, and filling Mainform.U_Mod_od and mod_wlg_od.
    ''' </summary>
    Public Sub OD_Uwert_mod()
        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmod2.Text = Mainform.NumericUpDownOGDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmod5.Text = Mainform.enev_uod.ToString("N2") & " W/m²K"


        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmod.Value = 0 Then
            Mainform.U_Mod_od = Mainform.NumericUpDownOGDUWert.Value
            Mainform.Labelmod4.Text = Mainform.U_Mod_od.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        If Mainform.ComboBoxmod.SelectedIndex = 0 Then : Mainform.mod_wlg_od = 0.025
        ElseIf Mainform.ComboBoxmod.SelectedIndex = 1 Then : Mainform.mod_wlg_od = 0.028
        ElseIf Mainform.ComboBoxmod.SelectedIndex = 2 Then : Mainform.mod_wlg_od = 0.03
        ElseIf Mainform.ComboBoxmod.SelectedIndex = 3 Then : Mainform.mod_wlg_od = 0.032
        ElseIf Mainform.ComboBoxmod.SelectedIndex = 4 Then : Mainform.mod_wlg_od = 0.035
        ElseIf Mainform.ComboBoxmod.SelectedIndex = 5 Then : Mainform.mod_wlg_od = 0.04
        End If

        ' Example: start 2.1, thickness 5, conductivity 0.025: 1 / (0.476 + 2.0) = 0.404.
        Mainform.U_Mod_od = 1 / (1 / Mainform.NumericUpDownOGDUWert.Value + (Mainform.NumericUpDownmod.Value / 100) / Mainform.mod_wlg_od)

        'Ausgabe
        Mainform.Labelmod4.Text = Mainform.U_Mod_od.ToString("N3") & " W/m²K"
    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for AW, starting from NumericUpDownAWUWert and writing
    ''' Mainform.U_Mod_aw and mod_wlg_aw.
    ''' </summary>
    Public Sub AW_Uwert_mod()
        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmaw2.Text = Mainform.NumericUpDownAWUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmaw5.Text = Mainform.enev_uaw.ToString("N2") & " W/m²K"

        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmaw.Value = 0 Then
            Mainform.U_Mod_aw = Mainform.NumericUpDownAWUWert.Value
            Mainform.Labelmaw4.Text = Mainform.U_Mod_aw.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        If Mainform.ComboBoxmaw.SelectedIndex = 0 Then : Mainform.mod_wlg_aw = 0.025
        ElseIf Mainform.ComboBoxmaw.SelectedIndex = 1 Then : Mainform.mod_wlg_aw = 0.028
        ElseIf Mainform.ComboBoxmaw.SelectedIndex = 2 Then : Mainform.mod_wlg_aw = 0.03
        ElseIf Mainform.ComboBoxmaw.SelectedIndex = 3 Then : Mainform.mod_wlg_aw = 0.032
        ElseIf Mainform.ComboBoxmaw.SelectedIndex = 4 Then : Mainform.mod_wlg_aw = 0.035
        ElseIf Mainform.ComboBoxmaw.SelectedIndex = 5 Then : Mainform.mod_wlg_aw = 0.04
        End If

        ' Example: start 1.0, thickness 16, conductivity 0.032: 1 / (1.0 + 5.0) = 0.167.
        Mainform.U_Mod_aw = 1 / (1 / Mainform.NumericUpDownAWUWert.Value + (Mainform.NumericUpDownmaw.Value / 100) / Mainform.mod_wlg_aw)

        'Ausgabe
        Mainform.Labelmaw4.Text = Mainform.U_Mod_aw.ToString("N3") & " W/m²K"

    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for KD, starting from NumericUpDownKDUWert and writing
    ''' Mainform.U_Mod_kd and mod_wlg_kd.
    ''' </summary>
    Public Sub KD_Uwert_mod()
        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmkd2.Text = Mainform.NumericUpDownKDUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmkd5.Text = Mainform.enev_ukd.ToString("N2") & " W/m²K"

        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmkd.Value = 0 Then
            Mainform.U_Mod_kd = Mainform.NumericUpDownKDUWert.Value
            Mainform.Labelmkd4.Text = Mainform.U_Mod_kd.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        If Mainform.ComboBoxmkd.SelectedIndex = 0 Then : Mainform.mod_wlg_kd = 0.025
        ElseIf Mainform.ComboBoxmkd.SelectedIndex = 1 Then : Mainform.mod_wlg_kd = 0.028
        ElseIf Mainform.ComboBoxmkd.SelectedIndex = 2 Then : Mainform.mod_wlg_kd = 0.03
        ElseIf Mainform.ComboBoxmkd.SelectedIndex = 3 Then : Mainform.mod_wlg_kd = 0.032
        ElseIf Mainform.ComboBoxmkd.SelectedIndex = 4 Then : Mainform.mod_wlg_kd = 0.035
        ElseIf Mainform.ComboBoxmkd.SelectedIndex = 5 Then : Mainform.mod_wlg_kd = 0.04
        End If

        ' Example: start 0.6, thickness 8, conductivity 0.028: 1 / (1.667 + 2.857) = 0.221.
        Mainform.U_Mod_kd = 1 / (1 / Mainform.NumericUpDownKDUWert.Value + (Mainform.NumericUpDownmkd.Value / 100) / Mainform.mod_wlg_kd)

        'Ausgabe
        Mainform.Labelmkd4.Text = Mainform.U_Mod_kd.ToString("N3") & " W/m²K"

    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for KW, starting from NumericUpDownKWUWert and writing
    ''' Mainform.U_Mod_kw and mod_wlg_kw.
    ''' </summary>
    Public Sub KW_Uwert_mod()
        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmkw2.Text = Mainform.NumericUpDownKWUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmkw5.Text = Mainform.enev_ukw.ToString("N2") & " W/m²K"

        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmkw.Value = 0 Then
            Mainform.U_Mod_kw = Mainform.NumericUpDownKWUWert.Value
            Mainform.Labelmkw4.Text = Mainform.U_Mod_kw.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        If Mainform.ComboBoxmkw.SelectedIndex = 0 Then : Mainform.mod_wlg_kw = 0.025
        ElseIf Mainform.ComboBoxmkw.SelectedIndex = 1 Then : Mainform.mod_wlg_kw = 0.028
        ElseIf Mainform.ComboBoxmkw.SelectedIndex = 2 Then : Mainform.mod_wlg_kw = 0.03
        ElseIf Mainform.ComboBoxmkw.SelectedIndex = 3 Then : Mainform.mod_wlg_kw = 0.032
        ElseIf Mainform.ComboBoxmkw.SelectedIndex = 4 Then : Mainform.mod_wlg_kw = 0.035
        ElseIf Mainform.ComboBoxmkw.SelectedIndex = 5 Then : Mainform.mod_wlg_kw = 0.04
        End If

        Mainform.U_Mod_kw = 1 / (1 / Mainform.NumericUpDownKWUWert.Value + (Mainform.NumericUpDownmkw.Value / 100) / Mainform.mod_wlg_kw)

        'Ausgabe
        Mainform.Labelmkw4.Text = Mainform.U_Mod_kw.ToString("N3") & " W/m²K"

    End Sub

    ''' <summary>
    ''' Same steps as FD_Uwert_mod for BP, starting from NumericUpDownBPUWert and writing
    ''' Mainform.U_Mod_bp and mod_wlg_bp.
    ''' </summary>
    Public Sub BP_Uwert_mod()
        'Funktion bestimmt den modifizierten U-Wert, Dicke nur in [mm]

        'Ausgabe
        Mainform.Labelmbp2.Text = Mainform.NumericUpDownBPUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmbp5.Text = Mainform.enev_ubp.ToString("N2") & " W/m²K"

        'Prüfung ob wirklich modernisiert wurde
        If Mainform.NumericUpDownmbp.Value = 0 Then
            Mainform.U_Mod_bp = Mainform.NumericUpDownBPUWert.Value
            Mainform.Labelmbp4.Text = Mainform.U_Mod_bp.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        If Mainform.ComboBoxmbp.SelectedIndex = 0 Then : Mainform.mod_wlg_bp = 0.025
        ElseIf Mainform.ComboBoxmbp.SelectedIndex = 1 Then : Mainform.mod_wlg_bp = 0.028
        ElseIf Mainform.ComboBoxmbp.SelectedIndex = 2 Then : Mainform.mod_wlg_bp = 0.03
        ElseIf Mainform.ComboBoxmbp.SelectedIndex = 3 Then : Mainform.mod_wlg_bp = 0.032
        ElseIf Mainform.ComboBoxmbp.SelectedIndex = 4 Then : Mainform.mod_wlg_bp = 0.035
        ElseIf Mainform.ComboBoxmbp.SelectedIndex = 5 Then : Mainform.mod_wlg_bp = 0.04
        End If

        Mainform.U_Mod_bp = 1 / (1 / Mainform.NumericUpDownBPUWert.Value + (Mainform.NumericUpDownmbp.Value / 100) / Mainform.mod_wlg_bp)

        'Ausgabe
        Mainform.Labelmbp4.Text = Mainform.U_Mod_bp.ToString("N3") & " W/m²K"
    End Sub

    ''' <summary>
    ''' Window counterpart of the _mod routines: instead of adding a layer, it replaces the window
    ''' U-value with a target picked from a list. Choice 0 carries over NumericUpDownFEUWert, and
    ''' choices 1–7 set Mainform.U_Mod_fe from 1.3 down to 0.7 in steps of 0.1.
    ''' </summary>
    Public Sub FE_Uwert_mod()
        'Funktion bestimmt den Zieluwert, wenn neue Fenster eingebaut werden sollen

        'Ausgabe
        Mainform.Labelmfe2.Text = Mainform.NumericUpDownFEUWert.Value.ToString("N2") & " W/m²K"
        Mainform.Labelmfe5.Text = Mainform.enev_ufe.ToString("N2") & " W/m²K"

        'Prüfung ob wirklich modernisiert wurde
        If Mainform.ComboBoxmfe.SelectedIndex = 0 Then
            Mainform.U_Mod_fe = Mainform.NumericUpDownFEUWert.Value
            Mainform.Labelmfe4.Text = Mainform.U_Mod_fe.ToString("N2") & " W/m²K"
            Exit Sub
        End If

        ' For an index above 7 no branch runs and U_Mod_fe keeps its previous value, while the
        ' label and g_fe_mod below are still updated.
        If Mainform.ComboBoxmfe.SelectedIndex = 1 Then : Mainform.U_Mod_fe = 1.3
        ElseIf Mainform.ComboBoxmfe.SelectedIndex = 2 Then : Mainform.U_Mod_fe = 1.2
        ElseIf Mainform.ComboBoxmfe.SelectedIndex = 3 Then : Mainform.U_Mod_fe = 1.1
        ElseIf Mainform.ComboBoxmfe.SelectedIndex = 4 Then : Mainform.U_Mod_fe = 1.0
        ElseIf Mainform.ComboBoxmfe.SelectedIndex = 5 Then : Mainform.U_Mod_fe = 0.9
        ElseIf Mainform.ComboBoxmfe.SelectedIndex = 6 Then : Mainform.U_Mod_fe = 0.8
        ElseIf Mainform.ComboBoxmfe.SelectedIndex = 7 Then : Mainform.U_Mod_fe = 0.7
        End If

        'Ausgabe
        Mainform.Labelmfe4.Text = Mainform.U_Mod_fe.ToString("N2") & " W/m²K"
        ' Set to 0.75 for every choice except 0, whatever target was picked; the early exit for
        ' choice 0 leaves g_fe_mod untouched.
        Mainform.g_fe_mod = 0.75
    End Sub

End Module
