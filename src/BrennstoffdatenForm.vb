''' <summary>
''' Shows the fifteen fuel and energy cost values for editing and writes them back to one of two
''' groups of user settings: the p-prefixed project values or the unprefixed program defaults.
''' Mainform.Kosteneinstellung picks the group when the form loads, and only the matching save
''' button stays visible. The main form is disabled while this form is open and re-enabled when it
''' closes. Saving project values also restarts the main form's calculation. Saving defaults leaves
''' the current project's numbers untouched.
''' </summary>
Public Class BrennstoffdatenForm

    Private Sub BrennstoffdatenForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Blocks input to the main form while costs are edited. The FormClosing handler turns it
        ' back on, so every way of closing ends with the main form usable again.
        Mainform.Enabled = False
        ' Only the exact string "Projekt" selects project values. Any other value, including
        ' Nothing, falls through to the program defaults.
        If Mainform.Kosteneinstellung = "Projekt" Then
            Me.Text = "Brennstoffe - " & "für aktuelles Projekt"
            ' Each of these assignments can raise ValueChanged, which enables both save buttons. A
            ' NumericUpDown also throws if a stored setting lies outside that control's
            ' Minimum/Maximum range.
            Me.NumericKostenHeizöl.Value = My.Settings.pKostenHeizöl
            Me.NumericKostenErdgas.Value = My.Settings.pKostenErdgas
            Me.NumericKostenFlüssiggas.Value = My.Settings.pKostenFlüssiggas
            Me.NumericKostenSteinkohle.Value = My.Settings.pKostenSteinkohle
            Me.NumericKostenBraunkohle.Value = My.Settings.pKostenBraunkohle
            Me.NumericKostenKoks.Value = My.Settings.pKostenKoks
            Me.NumericKostenPellets.Value = My.Settings.pKostenPellets
            Me.NumericKostenHolzhack.Value = My.Settings.pKostenHolzhack
            Me.NumericKostenStückholz.Value = My.Settings.pKostenStückholz
            Me.NumericKostenKWKfossil.Value = My.Settings.pKostenKWKfossil
            Me.NumericKostenKWKerneuerbar.Value = My.Settings.pKostenKWKerneuerbar
            Me.NumericKostenHWfossil.Value = My.Settings.pKostenHWfossil
            Me.NumericKostenHWerneuerbar.Value = My.Settings.pKostenHWerneuerbar
            Me.NumericKostenStrom.Value = My.Settings.pKostenStrom
            Me.NumericKostenTeuerung.Value = My.Settings.pKostenTeuerung
            ' This must run after all the values are loaded, because the ValueChanged events
            ' raised above would enable the button again. The button stays disabled until the user
            ' actually edits a value.
            Me.ButtonKostenProjekt.Enabled = False
            Me.ButtonKostenStandard.Visible = False
        Else
            Me.Text = "Brennstoffe - " & "Programmstandard"
            Me.NumericKostenHeizöl.Value = My.Settings.KostenHeizöl
            Me.NumericKostenErdgas.Value = My.Settings.KostenErdgas
            Me.NumericKostenFlüssiggas.Value = My.Settings.KostenFlüssiggas
            Me.NumericKostenSteinkohle.Value = My.Settings.KostenSteinkohle
            Me.NumericKostenBraunkohle.Value = My.Settings.KostenBraunkohle
            Me.NumericKostenKoks.Value = My.Settings.KostenKoks
            Me.NumericKostenPellets.Value = My.Settings.KostenPellets
            Me.NumericKostenHolzhack.Value = My.Settings.KostenHolzhack
            Me.NumericKostenStückholz.Value = My.Settings.KostenStückholz
            Me.NumericKostenKWKfossil.Value = My.Settings.KostenKWKfossil
            Me.NumericKostenKWKerneuerbar.Value = My.Settings.KostenKWKerneuerbar
            Me.NumericKostenHWfossil.Value = My.Settings.KostenHWfossil
            Me.NumericKostenHWerneuerbar.Value = My.Settings.KostenHWerneuerbar
            Me.NumericKostenStrom.Value = My.Settings.KostenStrom
            Me.NumericKostenTeuerung.Value = My.Settings.KostenTeuerung
            ' Same ordering as in the project branch: the button is disabled after the values are
            ' loaded so an unchanged form starts with nothing to save.
            Me.ButtonKostenStandard.Enabled = False
            Me.ButtonKostenProjekt.Visible = False
        End If

    End Sub

    Private Sub BrennstoffdatenForm_close(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Mainform.Enabled = True

    End Sub

    Private Sub ButtonKostenStandard_Click(sender As System.Object, e As System.EventArgs) Handles ButtonKostenStandard.Click

        ' Writes only the unprefixed default keys. The p-prefixed project values and the current
        ' calculation stay as they are.
        My.Settings.KostenHeizöl = Me.NumericKostenHeizöl.Value
        My.Settings.KostenErdgas = Me.NumericKostenErdgas.Value
        My.Settings.KostenFlüssiggas = Me.NumericKostenFlüssiggas.Value
        My.Settings.KostenSteinkohle = Me.NumericKostenSteinkohle.Value
        My.Settings.KostenBraunkohle = Me.NumericKostenBraunkohle.Value
        My.Settings.KostenKoks = Me.NumericKostenKoks.Value
        My.Settings.KostenPellets = Me.NumericKostenPellets.Value
        My.Settings.KostenHolzhack = Me.NumericKostenHolzhack.Value
        My.Settings.KostenStückholz = Me.NumericKostenStückholz.Value
        My.Settings.KostenKWKfossil = Me.NumericKostenKWKfossil.Value
        My.Settings.KostenKWKerneuerbar = Me.NumericKostenKWKerneuerbar.Value
        My.Settings.KostenHWfossil = Me.NumericKostenHWfossil.Value
        My.Settings.KostenHWerneuerbar = Me.NumericKostenHWerneuerbar.Value
        My.Settings.KostenStrom = Me.NumericKostenStrom.Value
        My.Settings.KostenTeuerung = Me.NumericKostenTeuerung.Value
        ' Persists the user settings. Unlike the project save, no recalculation is started,
        ' because the defaults don't feed the open project.
        My.Settings.Save()

        MessageBox.Show("Neue Einstellungen werden als Programmstandard ab dem" & ControlChars.Lf &
                        "nächsten neuen Projekt verwendet!" & ControlChars.Lf & ControlChars.Lf &
                        "Einstellungen im aktuellen Projekt bleiben unverändert!", "Hinweis - Änderung",
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ButtonKostenProjekt_Click(sender As System.Object, e As System.EventArgs) Handles ButtonKostenProjekt.Click

        ' Writes the project-specific p-prefixed keys, the same ones the Load handler reads in
        ' project mode.
        My.Settings.pKostenHeizöl = Me.NumericKostenHeizöl.Value
        My.Settings.pKostenErdgas = Me.NumericKostenErdgas.Value
        My.Settings.pKostenFlüssiggas = Me.NumericKostenFlüssiggas.Value
        My.Settings.pKostenSteinkohle = Me.NumericKostenSteinkohle.Value
        My.Settings.pKostenBraunkohle = Me.NumericKostenBraunkohle.Value
        My.Settings.pKostenKoks = Me.NumericKostenKoks.Value
        My.Settings.pKostenPellets = Me.NumericKostenPellets.Value
        My.Settings.pKostenHolzhack = Me.NumericKostenHolzhack.Value
        My.Settings.pKostenStückholz = Me.NumericKostenStückholz.Value
        My.Settings.pKostenKWKfossil = Me.NumericKostenKWKfossil.Value
        My.Settings.pKostenKWKerneuerbar = Me.NumericKostenKWKerneuerbar.Value
        My.Settings.pKostenHWfossil = Me.NumericKostenHWfossil.Value
        My.Settings.pKostenHWerneuerbar = Me.NumericKostenHWerneuerbar.Value
        My.Settings.pKostenStrom = Me.NumericKostenStrom.Value
        My.Settings.pKostenTeuerung = Me.NumericKostenTeuerung.Value
        My.Settings.Save()

        ' Runs after the settings are saved so the main form's calculation picks up the new costs.
        ' It runs before the message box, so the results are updated before the user confirms.
        Mainform.Berechnung_starten()

        MessageBox.Show("Neue Einstellungen werden nun im aktuellen Projekt verwendet!",
                        "Hinweis - Kostenänderung", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' One handler serves all fifteen cost controls. It enables both buttons, but the one hidden in
    ''' Load stays invisible, so only the save for the current mode can be clicked.
    ''' </summary>
    Private Sub NumericKosten_ValueChanged(sender As System.Object, e As System.EventArgs) _
        Handles NumericKostenHeizöl.ValueChanged, NumericKostenErdgas.ValueChanged, _
        NumericKostenFlüssiggas.ValueChanged, NumericKostenSteinkohle.ValueChanged, _
        NumericKostenBraunkohle.ValueChanged, NumericKostenKoks.ValueChanged, NumericKostenPellets.ValueChanged, _
        NumericKostenHolzhack.ValueChanged, NumericKostenStückholz.ValueChanged, NumericKostenKWKfossil.ValueChanged, _
        NumericKostenKWKerneuerbar.ValueChanged, NumericKostenHWfossil.ValueChanged, NumericKostenHWerneuerbar.ValueChanged, _
        NumericKostenStrom.ValueChanged, NumericKostenTeuerung.ValueChanged

        Me.ButtonKostenStandard.Enabled = True
        Me.ButtonKostenProjekt.Enabled = True

    End Sub

    Private Sub ButtonKostenClose_Click(sender As System.Object, e As System.EventArgs) Handles ButtonKostenClose.Click

        ' Close also raises FormClosing, which enables the main form again as well.
        Mainform.Enabled = True
        Me.Close()

    End Sub

End Class
