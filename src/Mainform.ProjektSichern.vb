Imports TXTextControl
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Math


Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

#Region "Procedures"

    ''' <summary>
    ''' Diese Prozedur setzt alle Werte des Projektkonfig Objektes aufgrund der Usereingabe
    ''' </summary>
    Private Sub Projekt_Einstellung_sichern()
        ' Copies the whole form into myProjektkonfig. Both saving and change detection
        ' (Projektstand) read the object only after this runs. A control that is not copied here
        ' is therefore neither saved nor noticed as a change. Version comes from the form's
        ' Berechnungsmodus field, not from a control.
        myProjektkonfig.Version = Berechnungsmodus
        myProjektkonfig.Projektname = TextBoxProjektName.Text
        myProjektkonfig.Projektvariante = TextBoxProjektVariante.Text
        ' CDate parses the picker's displayed text with the current culture rather than using its
        ' Value. The picker's format must produce a string CDate can read, or an
        ' InvalidCastException is thrown.
        myProjektkonfig.Erstelldatum = CDate(DateTimePickerEstellt.Text)
        ' A picture box with no image gives Nothing here. An image that is not a Bitmap makes
        ' CType throw InvalidCastException.
        myProjektkonfig.Projektbild = CType(PictureBoxObjektBild.Image, System.Drawing.Bitmap)
        myProjektkonfig.Objektstrasse = TextBoxObjektStrasse.Text
        myProjektkonfig.Objektort = TextBoxObjektOrt.Text
        ' Combo boxes are stored by position, with -1 when nothing is selected. Reloading a file
        ' only restores the same choice if the item list keeps the same order.
        myProjektkonfig.Empfängeranrede = ComboBoxEmpfängerAnrede.SelectedIndex
        myProjektkonfig.Empfängername = TextBoxEmpfängerName.Text
        myProjektkonfig.Empfängerstrasse = TextBoxEmpfängerStrasse.Text
        myProjektkonfig.Empfängerort = TextBoxEmpfängerOrt.Text
        myProjektkonfig.Empfängertelefon = TextBoxEmpfängerTelefon.Text

        ' The NumericUpDown Decimal values are stored as text. CStr formats with the current
        ' culture, so a floor area of 120.5 becomes "120,5" under a German culture, and reading it
        ' back relies on the same culture.
        myProjektkonfig.Baujahr = CStr(NumGrunddatenBaujahr.Value)
        myProjektkonfig.Geschosse = CStr(NumGrunddatenGeschosse.Value)
        myProjektkonfig.Wohneinheit = CStr(NumGrunddatenWohneinheit.Value)
        myProjektkonfig.Wohnfläche = CStr(NumGrunddatenWohnfläche.Value)
        myProjektkonfig.Raumhöhe = CStr(NumGrunddatenRaumhöhe.Value)

        ' Track bars store their integer slider positions, so the meaning of each number depends
        ' on the slider's Minimum and Maximum.
        myProjektkonfig.Luftdichheit = TrackBarGebäudeLuftdichtheit.Value
        myProjektkonfig.Gebäudetyp = TrackBarGebäudeTyp.Value
        myProjektkonfig.Grundriss = TrackBarGebäudeGrundriss.Value
        myProjektkonfig.Dach = TrackBarGebäudeDach.Value
        ' CInt rounds a Decimal to the nearest integer and sends .5 to the even neighbour, so 2.5
        ' becomes 2 and 3.5 becomes 4. This only matters if the control allows decimal places.
        myProjektkonfig.Dachteilbeheizung = CInt(NumericUpDownDachTeilbeheizung.Value)
        myProjektkonfig.Gaube = CheckBoxGebäudeGauben.Checked
        myProjektkonfig.Keller = TrackBarGebäudeKeller.Value
        myProjektkonfig.Kellerteilbeheizung = CInt(NumericUpDownKellerTeilbeheizung.Value)

        ' Each envelope part below is saved in the same pattern: area as text, construction and
        ' typology as combo index, added insulation thickness and share as integers, and the
        ' U-value as Double.
        myProjektkonfig.Flachdachfläche = CStr(NumFDFläche.Value)
        myProjektkonfig.Flachdachkonstruktion = ComboBoxFDKonstruktion.SelectedIndex
        myProjektkonfig.FlachdachDämmungcm = CInt(NumericUpDownFDNachtragDicke.Value)
        myProjektkonfig.FlachdachDämmunganteil = CInt(NumericUpDownFDNachtragAnteil.Value)
        myProjektkonfig.Flachdachtypologie = ComboBoxFDUWertTypologie.SelectedIndex
        myProjektkonfig.Flachdachuwert = CDbl(NumericUpDownFDUWert.Value)

        myProjektkonfig.Steildachfläche = CStr(NumSDFläche.Value)
        myProjektkonfig.Steildachkonstruktion = ComboBoxSDKonstruktion.SelectedIndex
        myProjektkonfig.SteildachDämmungcm = CInt(NumericUpDownSDNachtragDicke.Value)
        myProjektkonfig.SteildachDämmunganteil = CInt(NumericUpDownSDNachtragAnteil.Value)
        myProjektkonfig.Steildachtypologie = ComboBoxSDUWertTypologie.SelectedIndex
        myProjektkonfig.Steildachuwert = CDbl(NumericUpDownSDUWert.Value)


        myProjektkonfig.ObersteGeschossdeckefläche = CStr(NumOGDFläche.Value)
        myProjektkonfig.ObersteGeschossdeckekonstruktion = ComboBoxOGDKonstruktion.SelectedIndex
        myProjektkonfig.ObersteGeschossdeckeDämmungcm = CInt(NumericUpDownOGDNachtragDicke.Value)
        myProjektkonfig.ObersteGeschossdeckeDämmunganteil = CInt(NumericUpDownOGDNachtragAnteil.Value)
        myProjektkonfig.ObersteGeschossdecketypologie = ComboBoxOGDUWertTypologie.SelectedIndex
        myProjektkonfig.ObersteGeschossdeckeuwert = CDbl(NumericUpDownOGDUWert.Value)


        myProjektkonfig.Außenwandfläche = CStr(NumAWFläche.Value)
        myProjektkonfig.Außenwandkonstruktion = ComboBoxAWKonstruktion.SelectedIndex
        myProjektkonfig.AußenwandDämmungcm = CInt(NumericUpDownAWNachtragDicke.Value)
        myProjektkonfig.AußenwandDämmunganteil = CInt(NumericUpDownAWNachtragAnteil.Value)
        myProjektkonfig.Außenwandtypologie = ComboBoxAWUWertTypologie.SelectedIndex
        myProjektkonfig.Außenwanduwert = CDbl(NumericUpDownAWUWert.Value)


        myProjektkonfig.Kellerdeckefläche = CStr(NumKDFläche.Value)
        myProjektkonfig.Kellerdeckekonstruktion = ComboBoxKDKonstruktion.SelectedIndex
        myProjektkonfig.KellerdeckeDämmungcm = CInt(NumericUpDownKDNachtragDicke.Value)
        myProjektkonfig.KellerdeckeDämmunganteil = CInt(NumericUpDownKDNachtragAnteil.Value)
        myProjektkonfig.Kellerdecketypologie = ComboBoxKDUWertTypologie.SelectedIndex
        myProjektkonfig.Kellerdeckeuwert = CDbl(NumericUpDownKDUWert.Value)


        myProjektkonfig.Kellerwandfläche = CStr(NumKWFläche.Value)
        myProjektkonfig.Kellerwandkonstruktion = ComboBoxKWKonstruktion.SelectedIndex
        myProjektkonfig.KellerwandDämmungcm = CInt(NumericUpDownKWNachtragDicke.Value)
        myProjektkonfig.KellerwandDämmunganteil = CInt(NumericUpDownKWNachtragAnteil.Value)
        myProjektkonfig.Kellerwandtypologie = ComboBoxKWUWertTypologie.SelectedIndex
        myProjektkonfig.Kellerwanduwert = CDbl(NumericUpDownKWUWert.Value)


        myProjektkonfig.Bodenplattefläche = CStr(NumBPFläche.Value)
        myProjektkonfig.Bodenplattekonstruktion = ComboBoxBPKonstruktion.SelectedIndex
        myProjektkonfig.BodenplatteDämmungcm = CInt(NumericUpDownBPNachtragDicke.Value)
        myProjektkonfig.BodenplatteDämmunganteil = CInt(NumericUpDownBPNachtragAnteil.Value)
        myProjektkonfig.Bodenplattetypologie = ComboBoxBPUWertTypologie.SelectedIndex
        myProjektkonfig.Bodenplatteuwert = CDbl(NumericUpDownBPUWert.Value)


        ' Windows store only area, construction index and U-value, with no typology, thickness or
        ' share.
        myProjektkonfig.Fensterfläche = CStr(NumFEFläche.Value)
        myProjektkonfig.Fensterkonstruktion = ComboBoxFEKonstruktion.SelectedIndex
        myProjektkonfig.Fensteruwert = CDbl(NumericUpDownFEUWert.Value)

        myProjektkonfig.IWUVerfahren = CheckBoxBauteilflächeIwu.Checked

        myProjektkonfig.HeizungverteilungJahr = CInt(NumHzgVerteilungJahr.Value)
        myProjektkonfig.Heizungart = ComboBoxHzgErzeugerArt.SelectedIndex
        myProjektkonfig.Heizungtyp = ComboBoxHzgErzeugerTyp.SelectedIndex
        myProjektkonfig.Heizungbaujahr = CInt(NumHzgErzeugerJahr.Value)
        myProjektkonfig.Heizungbrennstoff = ComboBoxHzgErzeugerBrennstoff.SelectedIndex
        myProjektkonfig.Heizkreistemperatur = CheckBoxHzgHeizkreis.Checked
        myProjektkonfig.Zusatzheizung = CheckBoxHzgZusatzheizung.Checked
        ' The heating distribution type is taken from a text box, unlike the neighbouring heating
        ' fields, which are combo indices.
        myProjektkonfig.Heizungverteilung = TextBoxHzgVerteilungTyp.Text
        myProjektkonfig.Heizungverteilunggedämmt = CheckBoxHzgVerteilungNachtragGedämmt.Checked
        myProjektkonfig.Heizungübergabe = ComboBoxHzgÜbergabeTyp.SelectedIndex
        myProjektkonfig.Pufferspeicher = ComboBoxHzgSpeicherungTyp.SelectedIndex
        myProjektkonfig.Pufferspeicherbaujahr = CInt(NumHzgSpeicherungJahr.Value)

        myProjektkonfig.Wasserverteilungjahr = CInt(NumWWVerteilungJahr.Value)
        myProjektkonfig.Wasserart = ComboBoxWWErzeugerArt.SelectedIndex
        myProjektkonfig.Wassertyp = ComboBoxWWErzeugerTyp.SelectedIndex
        myProjektkonfig.Wasserbaujahr = CInt(NumWWErzeugerJahr.Value)
        myProjektkonfig.Wasserbrennstoff = ComboBoxWWErzeugerBrennstoff.SelectedIndex
        myProjektkonfig.Solaranlage = CheckBoxWWErzeugerSolaranlage.Checked
        myProjektkonfig.Wasserverteilung = ComboBoxWWVerteilungTyp.SelectedIndex
        myProjektkonfig.Wasserverteilunggedämmt = CheckBoxWWVerteilungNachtragGedämmt.Checked
        ' The hot-water storage type is likewise text, while its location is a check box.
        myProjektkonfig.Wasserspeicher = TextBoxWWSpeicherungTyp.Text
        myProjektkonfig.Wasserspeicherort = CheckBoxWWSpeicherAufstellort.Checked

        ' Flachdach
        myProjektkonfig.mod_FlachdachDämmungcm = CInt(NumericUpDownmfd.Value)
        ' The mod_ fields hold the modernised variant. For each envelope part that is a new
        ' insulation thickness plus the selected WLG index.
        myProjektkonfig.mod_FlachdachWLG = ComboBoxmfd.SelectedIndex

        ' Steildach
        myProjektkonfig.mod_SteildachDämmungcm = CInt(NumericUpDownmsd.Value)
        myProjektkonfig.mod_SteildachWLG = ComboBoxmsd.SelectedIndex

        ' OGD
        myProjektkonfig.mod_ObersteGeschossdeckeDämmungcm = CInt(NumericUpDownmod.Value)
        myProjektkonfig.mod_ObersteGeschossdeckeWLG = ComboBoxmod.SelectedIndex

        ' Außenwand
        myProjektkonfig.mod_AußenwandDämmungcm = CInt(NumericUpDownmaw.Value)
        myProjektkonfig.mod_AußenwandWLG = ComboBoxmaw.SelectedIndex

        ' Kellerdecke
        myProjektkonfig.mod_KellerdeckeDämmungcm = CInt(NumericUpDownmkd.Value)
        myProjektkonfig.mod_KellerdeckeWLG = ComboBoxmkd.SelectedIndex

        ' Kellerwand
        myProjektkonfig.mod_KellerwandDämmungcm = CInt(NumericUpDownmkw.Value)
        myProjektkonfig.mod_KellerwandWLG = ComboBoxmkw.SelectedIndex

        ' Bodenplatte
        myProjektkonfig.mod_BodenplatteDämmungcm = CInt(NumericUpDownmbp.Value)
        myProjektkonfig.mod_BodenplatteWLG = ComboBoxmbp.SelectedIndex

        ' Fenster
        myProjektkonfig.mod_FensterUwert = ComboBoxmfe.SelectedIndex

        ' All three radio button states are stored as separate booleans rather than as one index.
        myProjektkonfig.mod_Dicht1 = RadioButtonmdicht1.Checked
        myProjektkonfig.mod_Dicht2 = RadioButtonmdicht2.Checked
        myProjektkonfig.mod_Dicht3 = RadioButtonmdicht3.Checked

        ' Berechnung modifizierte Heizung
        myProjektkonfig.mod_HeizungverteilungJahr = CInt(NumModHzgVerteilungJahr.Value)
        myProjektkonfig.mod_Heizungart = ComboBoxmHzgErzeugerArt.SelectedIndex
        myProjektkonfig.mod_Heizungtyp = ComboBoxmHzgErzeugerTyp.SelectedIndex
        myProjektkonfig.mod_Heizungbaujahr = CInt(NumModHzgErzeugerJahr.Value)
        myProjektkonfig.mod_Heizungbrennstoff = ComboBoxmHzgErzeugerBrennstoff.SelectedIndex
        myProjektkonfig.mod_Heizkreistemperatur = CheckBoxmHzgHeizkreis.Checked
        myProjektkonfig.mod_Zusatzheizung = CheckBoxmHzgZusatzheizung.Checked
        myProjektkonfig.mod_Heizungverteilung = TextBoxmHzgVerteilungTyp.Text
        myProjektkonfig.mod_Heizungverteilunggedämmt = CheckBoxmHzgVerteilungNachtragGedämmt.Checked
        myProjektkonfig.mod_Heizungübergabe = ComboBoxmHzgÜbergabeTyp.SelectedIndex
        myProjektkonfig.mod_Heizungübergabe = ComboBoxmHzgÜbergabeTyp.SelectedIndex
        myProjektkonfig.mod_Pufferspeicher = ComboBoxmHzgSpeicherungTyp.SelectedIndex
        myProjektkonfig.mod_Pufferspeicherbaujahr = CInt(NumModHzgSpeicherungJahr.Value)

        myProjektkonfig.mod_Wasserverteilungjahr = CInt(NumModWWVerteilungJahr.Value)
        myProjektkonfig.mod_Wasserart = ComboBoxmWWErzeugerArt.SelectedIndex
        myProjektkonfig.mod_Wassertyp = ComboBoxmWWErzeugerTyp.SelectedIndex
        myProjektkonfig.mod_Wasserbaujahr = CInt(NumModWWErzeugerJahr.Value)
        myProjektkonfig.mod_Wasserbrennstoff = ComboBoxmWWErzeugerBrennstoff.SelectedIndex
        myProjektkonfig.mod_Solaranlage = CheckBoxmWWErzeugerSolaranlage.Checked
        myProjektkonfig.mod_Wasserverteilung = ComboBoxmWWVerteilungTyp.SelectedIndex
        myProjektkonfig.mod_Wasserverteilunggedämmt = CheckBoxmWWVerteilungNachtragGedämmt.Checked
        myProjektkonfig.mod_Wasserspeicher = TextBoxmWWSpeicherungTyp.Text
        myProjektkonfig.mod_Wasserspeicherort = CheckBoxmWWSpeicherAufstellort.Checked

        ' Cost inputs and the interest rate are stored as Double.
        myProjektkonfig.Kosten_DA = CDbl(NumericUpDownKostenDa.Value)
        myProjektkonfig.Kosten_OD = CDbl(NumericUpDownKostenOd.Value)
        myProjektkonfig.Kosten_AW = CDbl(NumericUpDownKostenAw.Value)
        myProjektkonfig.Kosten_FE = CDbl(NumericUpDownKostenFe.Value)
        myProjektkonfig.Kosten_KD = CDbl(NumericUpDownKostenKd.Value)
        myProjektkonfig.Kosten_KW = CDbl(NumericUpDownKostenKw.Value)
        myProjektkonfig.Kosten_BP = CDbl(NumericUpDownKostenBp.Value)
        myProjektkonfig.Kosten_LU = CDbl(NumericUpDownKostenLu.Value)
        myProjektkonfig.Kosten_HZ = CDbl(NumericUpDownKostenHzg.Value)
        myProjektkonfig.Kosten_WW = CDbl(NumericUpDownKostenWw.Value)
        myProjektkonfig.Kosten_Zins = CDbl(NumericUpDownKapitalZins.Value)

        ' Energy prices are not read from controls but copied from the p-prefixed working
        ' settings. Start_Einstellung_laden resets these from the stored prices when a new project
        ' starts. Because Projektstand also runs this method, changing a working price marks the
        ' project as changed.
        myProjektkonfig.KostenHeizöl = My.Settings.pKostenHeizöl
        myProjektkonfig.KostenErdgas = My.Settings.pKostenErdgas
        myProjektkonfig.KostenFlüssiggas = My.Settings.pKostenFlüssiggas
        myProjektkonfig.KostenSteinkohle = My.Settings.pKostenSteinkohle
        myProjektkonfig.KostenBraunkohle = My.Settings.pKostenBraunkohle
        myProjektkonfig.KostenKoks = My.Settings.pKostenKoks
        myProjektkonfig.KostenPellets = My.Settings.pKostenPellets
        myProjektkonfig.KostenHolzhack = My.Settings.pKostenHolzhack
        myProjektkonfig.KostenStückholz = My.Settings.pKostenStückholz
        myProjektkonfig.KostenKWKfossil = My.Settings.pKostenKWKfossil
        myProjektkonfig.KostenKWKerneuerbar = My.Settings.pKostenKWKerneuerbar
        myProjektkonfig.KostenHWfossil = My.Settings.pKostenHWfossil
        myProjektkonfig.KostenHWerneuerbar = My.Settings.pKostenHWerneuerbar
        myProjektkonfig.KostenStrom = My.Settings.pKostenStrom
        myProjektkonfig.KostenTeuerung = My.Settings.pKostenTeuerung

        ' The consumption differences also come from My.Settings. Start_Einstellung_laden fills
        ' those settings from myStartkonfig.
        myProjektkonfig.Verbrauch_Hzg_Diff = My.Settings.VerbrauchHzg
        myProjektkonfig.Verbrauch_Ww_Diff = My.Settings.VerbrauchWw
        myProjektkonfig.CheckboxVerbrauch = CheckBoxVerbrauchsAbgleich.Checked

    End Sub


    ''' <summary>
    ''' Diese Prozedur öffnet ein Projekt mittels FileDialog und Dialogboxen
    ''' </summary>
    Private Sub Dialog_Datei_öffnen()

        ' Declared before the Try so the Finally block can close it whatever path is taken.
        Dim myStream As Stream = Nothing       ' Ein Stream für die einzulesende Datei

        ' Öffnungs FileDialog 
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = CStr(meineDokumente)
        openFileDialog1.DefaultExt = "eda"
        openFileDialog1.Filter = "Projektdatei (*.eda)|*.eda"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Title = "Projekt öffnen"
        ' On Cancel nothing is read and the current project stays untouched.
        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Try
                myStream = openFileDialog1.OpenFile()

                If (Not (myStream Is Nothing)) Then

                    ' Das Projekt laden
                    Dim myFormatter As New BinaryFormatter() With {.Binder = New ProjektdateiBinder()}
                    ' myProjektkonfig is replaced only if deserialization succeeds and the result
                    ' casts to LoanClass.Loan. A file holding another type throws here and ends in
                    ' the Catch with the old project still in place.
                    myProjektkonfig = CType(myFormatter.Deserialize(myStream), LoanClass.Loan)
                    ' Closing here and again in Finally is harmless, because closing an already
                    ' closed stream does nothing.
                    myStream.Close()

                    ' The remaining steps must run in this order. The form is filled from the
                    ' loaded object first, then the mode is shown, and the start snapshot is taken
                    ' last. The snapshot reads the controls through Projekt_Einstellung_sichern,
                    ' so taking it earlier would compare against the previous form contents.
                    strFileName = openFileDialog1.FileName

                    ' Das Projekt in die Eingabemaske laden
                    Projekt_Einstellung_laden()

                    ' Berechnungsmodus anzeigen
                    show_Berechnungsmodus()

                    ' Startwerte  einfangen
                    Startwerte_einfangen()

                End If
            Catch Ex As Exception
                ' Any exception from opening, deserializing or filling the form lands here. If it
                ' happens inside Projekt_Einstellung_laden, myProjektkonfig and strFileName have
                ' already been replaced.
                MessageBox.Show("Kann die gewählte Datei nicht öffnen! Fehlermeldung: " & Ex.Message)
            Finally

                ' Runs on success, on error and when OpenFile returned Nothing.
                If (myStream IsNot Nothing) Then myStream.Close()
            End Try
        End If
    End Sub

    '  Dialog zum speichern der Projekte
    Private Sub Dialog_Datei_speichern_unter()

        ' Diese Prozedur bringt den Dialog zum Speichern der Projektdatei zur Anzeige und speichert die Projektdatei.
        Dim myStream As Stream
        ' Unlike opening, the save dialog adds the .eda extension itself and validates the entered
        ' name.
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = CStr(meineDokumente)

        saveFileDialog1.DefaultExt = "eda"
        saveFileDialog1.AddExtension = True
        saveFileDialog1.ValidateNames = True
        saveFileDialog1.Filter = "Projektdatei (*.eda)|*.eda"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.RestoreDirectory = True
        saveFileDialog1.Title = "Projekt speichern unter"
        ' Every Save As starts with the default name, even if the project already has a file name.
        saveFileDialog1.FileName = "unbenannt.eda"
        ' Cleared before the dialog and set to "OK" only when the user confirms, so after the call
        ' it shows whether a file was chosen.
        Me.strExitName = ""

        If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The save dialog's OpenFile opens the chosen file for writing and replaces its
            ' contents.
            myStream = saveFileDialog1.OpenFile()
            Me.strExitName = "OK"

            ' The project's file name switches to the new path as soon as the dialog is confirmed.
            strFileName = saveFileDialog1.FileName

            If (myStream IsNot Nothing) Then

                ' Die Projekteinstellungen sichern
                Projekt_Einstellung_sichern()

                Dim myFormatter As New BinaryFormatter()

                ' The form is copied into myProjektkonfig just before this call, so the file holds
                ' the current on-screen state.
                myFormatter.Serialize(myStream, myProjektkonfig)
                myStream.Close()

                ' Taking the snapshot after writing makes the saved state the new baseline, so
                ' Änderung_feststellen reports "nein" until something is edited again.
                Startwerte_einfangen()
            End If
        End If
    End Sub

    ' Hält den Projektstand fest, wie er gespeichert würde.
    Private Function Projektstand() As String
        ' Calling Projekt_Einstellung_sichern first means each call overwrites myProjektkonfig
        ' from the controls before taking the snapshot.
        Projekt_Einstellung_sichern()
        Using ms As New MemoryStream()
            Dim myFormatter As New BinaryFormatter()
            myFormatter.Serialize(ms, myProjektkonfig)
            ' The whole serialized object, including the picture, becomes one Base64 string. Two
            ' snapshots are equal only if their serialized bytes are identical, which makes string
            ' comparison a full field-by-field comparison.
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    Private Sub Startwerte_einfangen()
        ' StartWerte is the baseline that Änderung_feststellen compares against.
        StartWerte = Projektstand()
        ' The change flag is the string "nein" or "ja", not a Boolean.
        Unterschied = "nein"
    End Sub

    Private Sub Änderung_feststellen()
        ' The comparison is by content, not by edit history. If Wohnfläche goes from 120 to 125
        ' and back to 120, the new snapshot equals StartWerte and Unterschied becomes "nein". A
        ' changed working energy price alone gives "ja".
        EndWerte = Projektstand()
        If EndWerte = StartWerte Then
            Unterschied = "nein"
        Else
            Unterschied = "ja"
        End If
    End Sub


#End Region

End Class
