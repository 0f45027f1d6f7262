' Keeps a second set of heating-storage and hot-water input controls consistent and recalculates
' after each edit. Every change handler shows or hides dependent fields, refills dependent combo
' boxes, sets the module-level abfrage_* flags and then calls Berechnung_starten. The hot-water
' controls form a chain: the generator-kind combo rebuilds the generator-type list, and the type
' handler then rebuilds the fuel list, the distribution list and the placement checkbox. So the
' order of assignments matters, and one user action can trigger several recalculations. A button
' copies the matching unprefixed controls into these ones, which runs the same handlers in turn.
' Radio-button clicks pick one of five evaluation panels, and the cost and interest inputs rerun
' Wirtschaftlichkeit.
Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    '==============================================================================
    Private Sub ComboBoxmHzgSpeicherungTyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxmHzgSpeicherungTyp.SelectedIndexChanged

        ' Index 0 hides the year input and sets abfrage_hzg_mSpeicherbaujahr to 0. Index 1 shows
        ' it and sets the flag to 1. Any other index leaves both unchanged but still reaches the
        ' recalculation below.
        If ComboBoxmHzgSpeicherungTyp.SelectedIndex = 0 Then

            NumModHzgSpeicherungJahr.Visible = False
            abfrage_hzg_mSpeicherbaujahr = 0
            LabelmHZGSpeicherungJahr.Visible = False

        ElseIf ComboBoxmHzgSpeicherungTyp.SelectedIndex = 1 Then

            NumModHzgSpeicherungJahr.Visible = True
            abfrage_hzg_mSpeicherbaujahr = 1
            LabelmHZGSpeicherungJahr.Visible = True

        End If

        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub NumModHzgSpeicherungJahr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumModHzgSpeicherungJahr.ValueChanged

        ' The bounds are applied inside ValueChanged, so they take effect only after the first
        ' change. The upper bound follows the current system year. If the new bounds push Value
        ' out of range, NumericUpDown clamps it and raises ValueChanged once more. That second
        ' pass sets the same bounds, so the cycle stops.
        NumModHzgSpeicherungJahr.Maximum = Date.Now.Year
        NumModHzgSpeicherungJahr.Minimum = 1960

        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub ComboBoxmWWErzeugerArt_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxmWWErzeugerArt.SelectedIndexChanged


        ' The heating kind at index 1 combined with hot-water kind 0 is rejected. Because `And` is
        ' not short-circuit, both indices are always read. Assigning index 1 raises this event
        ' again, and the nested call runs the index-1 branch and its own recalculation. When
        ' control returns, SelectedIndex is already 1, so the code below runs the index-1 branch a
        ' second time. The message appears only after the nested call has finished.
        If ComboBoxmHzgErzeugerArt.SelectedIndex = 1 And ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            ComboBoxmWWErzeugerArt.SelectedIndex = 1
            MsgBox("Warmwasseraufbereitung über Raumheizung nicht möglich!")
        End If

        ' Each branch rebuilds ComboBoxmWWErzeugerTyp and then sets .SelectedIndex = 0. That fires
        ' ComboBoxmWWErzeugerTyp_SelectedIndexChanged, which sees the new kind and refills the
        ' fuel, distribution and placement controls for it.
        If ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then

            ' indirekt beheizter Zentralspeicher
            With ComboBoxmWWErzeugerTyp
                .Items.Clear()
                .Items.Add("indirekt beheizter Zentralspeicher")
                ' At this point the type handler sees kind 0 and type 0, so it copies the current
                ' heating fuel into the hot-water fuel list.
                .SelectedIndex = 0

            End With
            ComboBoxmWWErzeugerTyp.Enabled = False
            ComboBoxmWWErzeugerTyp.Visible = False
            LabelmWWErzeugerTyp.Visible = False

            LabelmWWErzeugerJahr.Visible = False
            NumModWWErzeugerJahr.Visible = False

            LabelmWWErzeugerBrennstoff.Visible = False
            ComboBoxmWWErzeugerBrennstoff.Visible = False

            CheckBoxmWWErzeugerSolaranlage.Visible = True
            CheckBoxmWWErzeugerSolaranlage.Checked = False


            ' The insulation checkbox and abfrage_ww_mLeitungengedämmt depend on a 1979 cutoff.
            ' Example: a distribution year of 1975 shows the checkbox and sets the flag to 1,
            ' while 1979 hides it, unchecks it and sets 0. The flag follows visibility, not the
            ' checked state. This cutoff is repeated in both hot-water handlers and in the
            ' distribution-year handler, so a change to it must be made in all of them.
            If NumModWWVerteilungJahr.Value < 1979 Then
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_mLeitungengedämmt = 1
            Else
                CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_mLeitungengedämmt = 0
            End If


            ' The type list holds a single entry that was selected just above, so the storage text
            ' always matches that entry.
            TextBoxmWWSpeicherungTyp.Text = CStr(ComboBoxmWWErzeugerTyp.SelectedItem)
            TextBoxmWWSpeicherungTyp.Enabled = False
        ElseIf ComboBoxmWWErzeugerArt.SelectedIndex = 1 Then

            ' Zentralspeicher
            With ComboBoxmWWErzeugerTyp
                .Items.Clear()
                .Items.Add("gasbefeuerter Zentralspeicher")
                .Items.Add("elektrisch beheizter Zentralspeicher")
                .Items.Add("elektrisch beheizter Kleinspeicher")
                .SelectedIndex = 0

            End With
            ComboBoxmWWErzeugerTyp.Enabled = True
            ComboBoxmWWErzeugerTyp.Visible = True
            LabelmWWErzeugerTyp.Visible = True

            LabelmWWErzeugerJahr.Visible = True
            NumModWWErzeugerJahr.Visible = True

            LabelmWWErzeugerBrennstoff.Visible = True
            ComboBoxmWWErzeugerBrennstoff.Visible = True

            CheckBoxmWWErzeugerSolaranlage.Visible = False
            CheckBoxmWWErzeugerSolaranlage.Checked = False

            ' For kind 1 the storage text box shows a fixed, read-only text instead of a type
            ' name.
            TextBoxmWWSpeicherungTyp.Text = "Speicher im Erzeuger"
            TextBoxmWWSpeicherungTyp.Enabled = False

            If ComboBoxmWWErzeugerTyp.SelectedIndex = 2 Then

                CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_mLeitungengedämmt = 0

            Else

                If NumModWWVerteilungJahr.Value < 1979 Then
                    CheckBoxmWWVerteilungNachtragGedämmt.Visible = True
                    abfrage_ww_mLeitungengedämmt = 1
                Else
                    CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                    CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                    abfrage_ww_mLeitungengedämmt = 0
                End If


            End If
        ElseIf ComboBoxmWWErzeugerArt.SelectedIndex = 2 Then

            ' Durchlauferhitzer Gas/Strom
            With ComboBoxmWWErzeugerTyp
                .Items.Clear()
                .Items.Add("elektrischer Durchlauferhitzer")
                .Items.Add("Gas-Durchlauferhitzer")
                .SelectedIndex = 0

            End With
            ComboBoxmWWErzeugerTyp.Enabled = True
            ComboBoxmWWErzeugerTyp.Visible = True
            LabelmWWErzeugerTyp.Visible = True

            LabelmWWErzeugerJahr.Visible = True
            NumModWWErzeugerJahr.Visible = True

            LabelmWWErzeugerBrennstoff.Visible = True
            ComboBoxmWWErzeugerBrennstoff.Visible = True

            CheckBoxmWWErzeugerSolaranlage.Visible = False
            CheckBoxmWWErzeugerSolaranlage.Checked = False

            ' For flow heaters the checkbox is hidden and the flag is 0 whatever the distribution
            ' year is.
            CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
            CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
            abfrage_ww_mLeitungengedämmt = 0

            TextBoxmWWSpeicherungTyp.Text = "ohne Speicher"
            TextBoxmWWSpeicherungTyp.Enabled = False

        End If


        ' This recalculation runs after the ones already triggered by the rebuilt lists, so the
        ' last run sees the final state of every dependent control.
        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub ComboBoxmWWErzeugerTyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxmWWErzeugerTyp.SelectedIndexChanged

        ' The outer branch follows the generator kind and the inner branch follows the type. Each
        ' case sets the fuel list, the placement checkbox with abfrage_ww_mAufstellort, and the
        ' distribution list. Assigning their SelectedIndex raises their own handlers, each of
        ' which calls Berechnung_starten.
        If ComboBoxmWWErzeugerArt.SelectedIndex = 0 Then
            ' indirekt beheizter Zentralspeicher ====================================
            If ComboBoxmWWErzeugerTyp.SelectedIndex = 0 Then
                With ComboBoxmWWErzeugerBrennstoff
                    .Items.Clear()
                    ' The list holds only the item selected in the heating fuel combo at this
                    ' moment. A later change of heating fuel is not mirrored until the hot-water
                    ' type changes again.
                    .Items.Add(ComboBoxmHzgErzeugerBrennstoff.SelectedItem)
                    .SelectedIndex = 0
                End With
            End If


            ' The placement checkbox is always reset to unchecked. It stays visible, with flag 1,
            ' only for kind 0 and for kind 1 type 1; every other case hides it and sets 0.
            CheckBoxmWWSpeicherAufstellort.Checked = False
            CheckBoxmWWSpeicherAufstellort.Visible = True
            abfrage_ww_mAufstellort = 1

            ' Central storage types offer distribution with or without circulation and leave the
            ' combo enabled. Kind 1 type 2 and all flow heaters get a single disabled "dezentrale
            ' Verteilung" entry.
            With ComboBoxmWWVerteilungTyp
                .Items.Clear()
                .Items.Add("zentrale Verteilung ohne Zirkulation")
                .Items.Add("zentrale Verteilung mit Zirkulation")
                .SelectedIndex = 0
                .Enabled = True
            End With

            If NumModWWVerteilungJahr.Value < 1979 Then
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_mLeitungengedämmt = 1
            Else
                CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_mLeitungengedämmt = 0
            End If


        ElseIf ComboBoxmWWErzeugerArt.SelectedIndex = 1 Then
            ' Zentralspeicher ===========================================================
            If ComboBoxmWWErzeugerTyp.SelectedIndex = 0 Then
                With ComboBoxmWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
                CheckBoxmWWSpeicherAufstellort.Checked = False
                CheckBoxmWWSpeicherAufstellort.Visible = False
                abfrage_ww_mAufstellort = 0

                With ComboBoxmWWVerteilungTyp
                    .Items.Clear()
                    .Items.Add("zentrale Verteilung ohne Zirkulation")
                    .Items.Add("zentrale Verteilung mit Zirkulation")
                    .SelectedIndex = 0
                    .Enabled = True
                End With

                If NumModWWVerteilungJahr.Value < 1979 Then
                    CheckBoxmWWVerteilungNachtragGedämmt.Visible = True
                    abfrage_ww_mLeitungengedämmt = 1
                Else
                    CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                    CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                    abfrage_ww_mLeitungengedämmt = 0
                End If

            ElseIf ComboBoxmWWErzeugerTyp.SelectedIndex = 1 Then

                ' For electric generators the fuel is fixed to one disabled entry, so the user
                ' cannot pick a gas type for them.
                With ComboBoxmWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                CheckBoxmWWSpeicherAufstellort.Checked = False
                CheckBoxmWWSpeicherAufstellort.Visible = True
                abfrage_ww_mAufstellort = 1

                With ComboBoxmWWVerteilungTyp
                    .Items.Clear()
                    .Items.Add("zentrale Verteilung ohne Zirkulation")
                    .Items.Add("zentrale Verteilung mit Zirkulation")
                    .SelectedIndex = 0
                    .Enabled = True
                End With

                If NumModWWVerteilungJahr.Value < 1979 Then
                    CheckBoxmWWVerteilungNachtragGedämmt.Visible = True
                    abfrage_ww_mLeitungengedämmt = 1
                Else
                    CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                    CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                    abfrage_ww_mLeitungengedämmt = 0
                End If


            ElseIf ComboBoxmWWErzeugerTyp.SelectedIndex = 2 Then

                ' Kind 1 type 2 is the one kind-1 case that hides both checkboxes and forces
                ' decentral distribution. This matches the condition tested in
                ' NumModWWVerteilungJahr_ValueChanged.
                With ComboBoxmWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                CheckBoxmWWSpeicherAufstellort.Checked = False
                CheckBoxmWWSpeicherAufstellort.Visible = False

                abfrage_ww_mAufstellort = 0

                With ComboBoxmWWVerteilungTyp
                    .Items.Clear()
                    .Items.Add("dezentrale Verteilung")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
                CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_mLeitungengedämmt = 0

            End If
            ' This runs for every kind-1 type, which keeps the storage text in step with the text
            ' set by the kind handler.
            TextBoxmWWSpeicherungTyp.Text = "Speicher im Erzeuger"
            TextBoxmWWSpeicherungTyp.Enabled = False
        ElseIf ComboBoxmWWErzeugerArt.SelectedIndex = 2 Then
            ' Durchlauferhitzer ========================================================
            If ComboBoxmWWErzeugerTyp.SelectedIndex = 0 Then
                With ComboBoxmWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Strom")
                    .SelectedIndex = 0
                    .Enabled = False
                End With
            ElseIf ComboBoxmWWErzeugerTyp.SelectedIndex > 0 Then
                With ComboBoxmWWErzeugerBrennstoff
                    .Items.Clear()
                    .Items.Add("Erdgas")
                    .Items.Add("Flüssiggas")
                    .SelectedIndex = 0
                    .Enabled = True
                End With
            End If


            ' For flow heaters the placement checkbox is always hidden, its flag is 0, and the
            ' distribution is fixed to decentral whatever the type.
            CheckBoxmWWSpeicherAufstellort.Checked = False
            CheckBoxmWWSpeicherAufstellort.Visible = False
            abfrage_ww_mAufstellort = 0

            With ComboBoxmWWVerteilungTyp
                .Items.Clear()
                .Items.Add("dezentrale Verteilung")
                .SelectedIndex = 0
                .Enabled = False
            End With

            CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
            CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
            abfrage_ww_mLeitungengedämmt = 0


        End If

        ' This is reached for every kind, including a kind of -1, where no branch above changed
        ' anything.
        Berechnung_starten()


    End Sub
    '==============================================================================
    Private Sub CheckBoxmWWErzeugerSolaranlage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxmWWErzeugerSolaranlage.CheckedChanged

        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub NumModWWErzeugerJahr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumModWWErzeugerJahr.ValueChanged

        NumModWWErzeugerJahr.Maximum = Date.Now.Year
        NumModWWErzeugerJahr.Minimum = 1960

        Berechnung_starten()
    End Sub
    '==============================================================================
    Private Sub ComboBoxmWWErzeugerBrennstoff_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxmWWErzeugerBrennstoff.SelectedIndexChanged

        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub ComboBoxmWWVerteilungTyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxmWWVerteilungTyp.SelectedIndexChanged

        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub NumModWWVerteilungJahr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumModWWVerteilungJahr.ValueChanged

        ' The distribution year allows values back to 1900, while the generator and storage years
        ' stop at 1960.
        NumModWWVerteilungJahr.Maximum = Date.Now.Year
        NumModWWVerteilungJahr.Minimum = 1900

        ' The checkbox is hidden for all flow heaters (kind 2) and for kind 1 type 2. These are
        ' the cases with decentral distribution. Otherwise the 1979 cutoff decides: for example,
        ' kind 1, type 0 and year 1970 show it and set the flag to 1.
        If ComboBoxmWWErzeugerArt.SelectedIndex = 2 Or (ComboBoxmWWErzeugerArt.SelectedIndex = 1 And ComboBoxmWWErzeugerTyp.SelectedIndex = 2) Then

            CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
            CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
            abfrage_ww_mLeitungengedämmt = 0


        Else

            If NumModWWVerteilungJahr.Value < 1979 Then
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = True
                abfrage_ww_mLeitungengedämmt = 1
            Else
                CheckBoxmWWVerteilungNachtragGedämmt.Checked = False
                CheckBoxmWWVerteilungNachtragGedämmt.Visible = False
                abfrage_ww_mLeitungengedämmt = 0
            End If


        End If

        Berechnung_starten()
    End Sub
    '==============================================================================
    Private Sub CheckBoxmWWVerteilungNachtragGedämmt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxmWWVerteilungNachtragGedämmt.CheckedChanged

        ' Only the recalculation runs here. abfrage_ww_mLeitungengedämmt is not updated from the
        ' checked state and keeps the value set by the year and type handlers.
        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub CheckBoxmWWSpeicherAufstellort_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxmWWSpeicherAufstellort.CheckedChanged

        Berechnung_starten()

    End Sub
    '==============================================================================
    Private Sub ButtonmAnlageIstLaden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonmAnlageIstLaden.Click


        'Heizung============================================================

        ' Raumheizung ========================================================

        'Verteilung
        NumModHzgVerteilungJahr.Value = NumHzgVerteilungJahr.Value

        'Ferzeuger
        ComboBoxmHzgErzeugerArt.SelectedIndex = ComboBoxHzgErzeugerArt.SelectedIndex
        ' Each assignment raises the target control's change handler if the value differs. Indices
        ' are copied as numbers, so source and target combos must list their entries in the same
        ' order.
        ComboBoxmHzgErzeugerTyp.SelectedIndex = ComboBoxHzgErzeugerTyp.SelectedIndex
        NumModHzgErzeugerJahr.Value = NumHzgErzeugerJahr.Value
        ComboBoxmHzgErzeugerBrennstoff.SelectedIndex = ComboBoxHzgErzeugerBrennstoff.SelectedIndex
        CheckBoxmHzgHeizkreis.Checked = CheckBoxHzgHeizkreis.Checked

        CheckBoxmHzgZusatzheizung.Checked = CheckBoxHzgZusatzheizung.Checked

        'Übergabe
        TextBoxmHzgVerteilungTyp.Text = TextBoxHzgVerteilungTyp.Text
        CheckBoxmHzgVerteilungNachtragGedämmt.Checked = CheckBoxHzgVerteilungNachtragGedämmt.Checked
        ComboBoxmHzgÜbergabeTyp.SelectedIndex = ComboBoxHzgÜbergabeTyp.SelectedIndex

        ' Heizungsspeicher
        ComboBoxmHzgSpeicherungTyp.SelectedIndex = ComboBoxHzgSpeicherungTyp.SelectedIndex
        ' Storage type is copied before the year, so the handler above has already shown or hidden
        ' the year field and set its flag when the year arrives.
        NumModHzgSpeicherungJahr.Value = NumHzgSpeicherungJahr.Value

        '--------------------------------------------------------------------------------------------------------

        'WarmWasser=========================================================

        'Verteilung
        NumModWWVerteilungJahr.Value = NumWWVerteilungJahr.Value


        'Erzeuger
        ComboBoxmWWErzeugerArt.SelectedIndex = ComboBoxWWErzeugerArt.SelectedIndex
        ' The distribution year is copied first so that the 1979 checks in the kind and type
        ' handlers use it. Kind comes before type, and type before fuel, because each assignment
        ' rebuilds the list the next one indexes into.
        ComboBoxmWWErzeugerTyp.SelectedIndex = ComboBoxWWErzeugerTyp.SelectedIndex
        NumModWWErzeugerJahr.Value = NumWWErzeugerJahr.Value
        ComboBoxmWWErzeugerBrennstoff.SelectedIndex = ComboBoxWWErzeugerBrennstoff.SelectedIndex
        CheckBoxmWWErzeugerSolaranlage.Checked = CheckBoxWWErzeugerSolaranlage.Checked

        'Verteilung
        ComboBoxmWWVerteilungTyp.SelectedIndex = ComboBoxWWVerteilungTyp.SelectedIndex
        ' The type handler resets the distribution list and the insulation and placement
        ' checkboxes to defaults. So these values are copied only after kind and type, or they
        ' would be overwritten.
        CheckBoxmWWVerteilungNachtragGedämmt.Checked = CheckBoxWWVerteilungNachtragGedämmt.Checked

        'Speicher
        TextBoxmWWSpeicherungTyp.Text = TextBoxWWSpeicherungTyp.Text
        CheckBoxmWWSpeicherAufstellort.Checked = CheckBoxWWSpeicherAufstellort.Checked


    End Sub
    '==============================================================================

    Private Sub RadioButtonBewertungVe_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonBewertungVe.Click

        ' This is wired to Click, not CheckedChanged, so clicking an already-selected button
        ' rebuilds the same state. Each of the five handlers hides the other four panels and shows
        ' exactly one.
        PanelBewertungGebäudehülle.Visible = False
        PanelBewertungAnlage.Visible = False
        PanelBewertungÖkologie.Visible = False
        PanelBewertungWirtschaft.Visible = False

        PanelBewertungVerbrauch.Visible = True

    End Sub

    Private Sub RadioButtonBewertungGe_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonBewertungGe.Click

        PanelBewertungVerbrauch.Visible = False
        PanelBewertungAnlage.Visible = False
        PanelBewertungÖkologie.Visible = False
        PanelBewertungWirtschaft.Visible = False

        PanelBewertungGebäudehülle.Visible = True

    End Sub

    Private Sub RadioButtonBewertungAn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonBewertungAn.Click

        PanelBewertungVerbrauch.Visible = False
        PanelBewertungGebäudehülle.Visible = False
        PanelBewertungÖkologie.Visible = False
        PanelBewertungWirtschaft.Visible = False

        PanelBewertungAnlage.Visible = True

    End Sub

    Private Sub RadioButtonBewertungÖk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonBewertungÖk.Click

        PanelBewertungVerbrauch.Visible = False
        PanelBewertungGebäudehülle.Visible = False
        PanelBewertungAnlage.Visible = False
        PanelBewertungWirtschaft.Visible = False

        PanelBewertungÖkologie.Visible = True

    End Sub

    Private Sub RadioButtonBewertungWi_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonBewertungWi.Click

        PanelBewertungVerbrauch.Visible = False
        PanelBewertungGebäudehülle.Visible = False
        PanelBewertungAnlage.Visible = False
        PanelBewertungÖkologie.Visible = False

        PanelBewertungWirtschaft.Visible = True

    End Sub

    ''' <summary>
    ''' One handler serves the ten cost inputs and the interest input. A change to any of them
    ''' reruns Wirtschaftlichkeit, not Berechnung_starten.
    ''' </summary>
    Public Sub NumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownKostenBp.ValueChanged, NumericUpDownKostenAw.ValueChanged, NumericUpDownKostenFe.ValueChanged, NumericUpDownKostenHzg.ValueChanged, NumericUpDownKostenKd.ValueChanged, NumericUpDownKostenOd.ValueChanged, NumericUpDownKostenLu.ValueChanged, NumericUpDownKostenKw.ValueChanged, NumericUpDownKostenWw.ValueChanged, NumericUpDownKostenDa.ValueChanged, NumericUpDownKapitalZins.ValueChanged

        Wirtschaftlichkeit()

    End Sub


End Class
