Imports System.Reflection

Public Class ProjektdateiTests

    ''' <summary>
    ''' The common start of every save prompt; the full texts add an ending, such as the one used
    ''' when closing.
    ''' </summary>
    Private Const Frage As String = "Änderungen am aktuellen Projekt speichern"

    Private Shared Function Feld(ByVal f As Object, ByVal name As String) As Object
        ' Reads a private instance field by reflection; a wrong name makes GetField return
        ' Nothing, and the GetValue call then throws.
        Return GetType(Energieprofil.Mainform).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Function TempDatei(ByVal endung As String) As String
        ' A fresh GUID keeps each temp path unique; callers delete the file themselves.
        Return Path.Combine(Path.GetTempPath(), "energieprofil-" & Guid.NewGuid().ToString("N") & endung)
    End Function

    <Fact>
    Public Sub Speichern_und_Oeffnen_stellen_das_Projekt_berechnet_wieder_her()
        Dim f = Ui.Hauptfenster()
        Dim pfad = TempDatei(".eda")
        Try
            Ui.Run(Sub()
                       Neu(f)
                       Dim qhStandard = f.LabelBauteilQhWert.Text
                       f.TextBoxProjektName.Text = "Testhaus"
                       ' The building type at its maximum changes the computed demand, so the
                       ' saved project differs from a new one.
                       f.TrackBarGebäudeTyp.Value = f.TrackBarGebäudeTyp.Maximum
                       Ui.Answer(Datei(pfad))
                       f.MenuItemSpeicherunter.PerformClick()
                       ' Speichern unter remembers the chosen path, which the later Speichern
                       ' writes to.
                       Assert.Equal(pfad, f.strFileName)
                       ' Speichern writes to the same file and counts as saved.
                       f.NumGrunddatenBaujahr.Value = 1965
                       f.MenuItemSpeichern.PerformClick()
                       Dim qh = f.LabelBauteilQhWert.Text
                       ' The demand after the year change is kept to compare with the value after
                       ' reopening.
                       Assert.NotEqual(qhStandard, qh)
                       f.MenuItemNeu.PerformClick()
                       f.MenuItemNeu.PerformClick()
                       ' Two Neu clicks bring back the standard demand value.
                       Assert.Equal(qhStandard, f.LabelBauteilQhWert.Text)
                       Ui.Answer(Datei(pfad))
                       ' Reopening must recompute the same demand and show no message.
                       f.MenuItemÖffnen.PerformClick()
                       Assert.Empty(Ui.Shown)
                       Assert.Equal("Testhaus", f.TextBoxProjektName.Text)
                       Assert.Equal(1965D, f.NumGrunddatenBaujahr.Value)
                       Assert.Equal(qh, f.LabelBauteilQhWert.Text)
                       ' Every field as saved: the project read back from the controls is the file.
                       Assert.Equal(Convert.ToBase64String(File.ReadAllBytes(pfad)), Feld(f, "StartWerte"))
                       f.MenuItemNeu.PerformClick()
                       f.MenuItemNeu.PerformClick()
                       Assert.Empty(Ui.Shown)
                       ' A new project, changed, closed, saving chosen, the save dialog cancelled: the window stays.
                       f.TextBoxProjektName.Text = "Ungespeichert"
                       ' Yes goes to the save prompt and Cancel to the save dialog that follows
                       ' it.
                       Ui.Answer(DialogResult.Yes)
                       Ui.Answer(DialogResult.Cancel)
                       f.Close()
                       ' Cancelling the save dialog keeps the window open, and the closing prompt
                       ' is the only message.
                       Assert.True(f.Visible)
                       Assert.Equal({Frage & ", bevor die Anwendung beendet wird?"}, Ui.Shown)
                       ' Neu, Öffnen and the import, saving chosen, the save dialog cancelled: the project stays.
                       For Each menü In {f.MenuItemNeu, f.MenuItemÖffnen, f.MenuItemImporttool_Start}
                           Ui.Reset()
                           Ui.Answer(DialogResult.Yes)
                           Ui.Answer(DialogResult.Cancel)
                           ' A file answer is also given, so a menu that went past the cancelled
                           ' save would find something to open and would change the name checked
                           ' below.
                           Ui.Answer(Datei(pfad))
                           menü.PerformClick()
                           Assert.Equal("Ungespeichert", f.TextBoxProjektName.Text)
                       Next
                       Ui.Reset()
                       ' Ends on a new project so that later tests start from one.
                       Neu(f)
                   End Sub)
        Finally
            File.Delete(pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Nur_ein_geaendertes_Projekt_fragt_und_Abbrechen_behaelt_es()
        Dim f = Ui.Hauptfenster()
        Ui.Run(Sub()
                   Neu(f)
                   ' A new project is unchanged, so Neu asks nothing.
                   f.MenuItemNeu.PerformClick()
                   Assert.Empty(Ui.Shown)
                   f.TextBoxProjektName.Text = "Geändert"
                   ' Each of Neu, Öffnen and Beenden asks once, and Cancel keeps the project; the
                   ' three prompts are counted by their common start.
                   For Each menü In {f.MenuItemNeu, f.MenuItemÖffnen, f.MenuItemBeenden}
                       Ui.Answer(DialogResult.Cancel)
                       menü.PerformClick()
                   Next
                   Assert.Equal(3, Ui.Shown.Where(Function(t) t.StartsWith(Frage)).Count())
                   Ui.Reset()
                   Ui.Answer(DialogResult.Cancel)
                   ' Closing the window with Cancel leaves it visible with the changed name.
                   f.Close()
                   Assert.Equal({Frage & ", bevor die Anwendung beendet wird?"}, Ui.Shown)
                   Assert.True(f.Visible)
                   Assert.Equal("Geändert", f.TextBoxProjektName.Text)
                   Neu(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Nach_abgewiesenem_Oeffnen_speichert_Speichern_in_die_Projektdatei()
        Dim f = Ui.Hauptfenster()
        Dim haus = TempDatei(".eda")
        Dim notiz = TempDatei(".eda")
        ' A plain text file, not a serialized project.
        File.WriteAllText(notiz, "Notiz")
        Dim fremd = TempDatei(".eda")
        Using s = File.Create(fremd)
            ' A serialized ArrayList, a well-formed stream of the wrong type, which opening must
            ' refuse by its type.
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(s, New ArrayList From {"Notiz"})
        End Using
        Try
            Ui.Run(Sub()
                       Neu(f)
                       Ui.Answer(Datei(haus))
                       f.MenuItemSpeicherunter.PerformClick()
                       ' The bytes of the first save, kept to show later that Speichern rewrote
                       ' this file.
                       Dim gespeichert = File.ReadAllBytes(haus)
                       Ui.Answer(Datei(notiz))
                       Ui.Answer(DialogResult.OK)
                       f.MenuItemÖffnen.PerformClick()
                       ' Single also proves that exactly one message was shown.
                       Assert.StartsWith("Kann die gewählte Datei nicht öffnen!", Ui.Shown.Single())
                       ' A file that holds another object than a project: its type is refused, no such object is built.
                       Ui.Reset()
                       Ui.Answer(Datei(fremd))
                       Ui.Answer(DialogResult.OK)
                       f.MenuItemÖffnen.PerformClick()
                       Assert.Equal("Kann die gewählte Datei nicht öffnen! Fehlermeldung: Der Typ System.Collections.ArrayList gehört nicht in eine Projektdatei.", Ui.Shown.Single())
                       f.NumGrunddatenBaujahr.Value = 1965
                       ' After two refused openings, Speichern still writes to the project saved
                       ' first: the text file keeps "Notiz", the project file changes, and
                       ' StartWerte matches its new bytes.
                       f.MenuItemSpeichern.PerformClick()
                       Assert.Equal("Notiz", File.ReadAllText(notiz))
                       Assert.NotEqual(gespeichert, File.ReadAllBytes(haus))
                       Assert.Equal(Convert.ToBase64String(File.ReadAllBytes(haus)), Feld(f, "StartWerte"))
                       Neu(f)
                   End Sub)
        Finally
            File.Delete(haus)
            File.Delete(notiz)
            File.Delete(fremd)
        End Try
    End Sub

    <Fact>
    Public Sub Kommandozeile_oeffnet_die_Projektdatei_beim_Start()
        Dim f = Ui.Hauptfenster()
        Dim pfad = TempDatei(".eda")
        ' InternalCommandLine is a non-public property of the Visual Basic application base, set
        ' by reflection to give the program a command line.
        Dim befehlszeile = GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).
            GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            Ui.Run(Sub()
                       Neu(f)
                       f.TextBoxProjektName.Text = "Kommandozeile"
                       Ui.Answer(Datei(pfad))
                       f.MenuItemSpeicherunter.PerformClick()
                       Neu(f)
                       ' The program's start with "Energieprofil.exe <pfad>": the command line, then Load.
                       befehlszeile.SetValue(Energieprofil.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)({pfad}))
                       ' MainForm_Load is private, so it is called by reflection with the form as
                       ' sender, as at startup.
                       GetType(Energieprofil.Mainform).GetMethod("MainForm_Load", BindingFlags.NonPublic Or BindingFlags.Instance).
                           Invoke(f, {f, EventArgs.Empty})
                       Assert.Equal("Kommandozeile", f.TextBoxProjektName.Text)
                       ' The path given on the command line becomes the current file, and
                       ' StartWerte matches its bytes.
                       Assert.Equal(pfad, f.strFileName)
                       Assert.Equal(Convert.ToBase64String(File.ReadAllBytes(pfad)), Feld(f, "StartWerte"))
                       f.MenuItemNeu.PerformClick()
                       Assert.Empty(Ui.Shown)
                   End Sub)
        Finally
            ' The command line is set back to empty inside Ui.Run, so later Load calls find no
            ' argument, not even the path deleted next.
            Ui.Run(Sub() befehlszeile.SetValue(Energieprofil.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)({})))
            File.Delete(pfad)
        End Try
    End Sub

    ''' <summary>Ends the program in a fresh application domain (its own default forms and UI thread).</summary>
    Private Shared Function Beendet(ByVal ablauf As CrossAppDomainDelegate) As String
        ' The new domain copies the current setup; DoCallBack runs the Shared method there, and
        ' its answer comes back through the domain's "ergebnis" data slot before Unload in
        ' Finally.
        Dim domäne = AppDomain.CreateDomain("Beenden", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            domäne.DoCallBack(ablauf)
            Return CStr(domäne.GetData("ergebnis"))
        Finally
            AppDomain.Unload(domäne)
        End Try
    End Function

    Private Shared Sub BeendenOhneAenderung()
        Dim f = Ui.Hauptfenster()
        Dim zu = Ui.Run(Function()
                            f.MenuItemBeenden.PerformClick()
                            Return f.IsDisposed
                        End Function)
        ' The result is IsDisposed, a space, then all messages joined by |; with no message it
        ' ends in the space, as the expected "True " below shows.
        AppDomain.CurrentDomain.SetData("ergebnis", zu & " " & String.Join("|", Ui.Shown))
    End Sub

    Private Shared Sub SchliessenNachAenderung()
        Dim f = Ui.Hauptfenster()
        Dim zu = Ui.Run(Function()
                            f.TextBoxProjektName.Text = "Geändert"
                            ' No answers the closing prompt for the changed name, so the form
                            ' closes without saving.
                            Ui.Answer(DialogResult.No)
                            f.Close()
                            Return f.IsDisposed
                        End Function)
        AppDomain.CurrentDomain.SetData("ergebnis", zu & " " & String.Join("|", Ui.Shown))
    End Sub

    <Fact>
    Public Sub Beenden_und_Schliessen_beenden_das_Programm()
        ' Beenden on an unchanged project closes the form with no message.
        Assert.Equal("True ", Beendet(AddressOf BeendenOhneAenderung))
        ' Closing after a change asks once, then closes when the answer is No.
        Assert.Equal("True " & Frage & ", bevor die Anwendung beendet wird?", Beendet(AddressOf SchliessenNachAenderung))
    End Sub

End Class
