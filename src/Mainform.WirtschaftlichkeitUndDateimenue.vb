Option Strict On 
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO


Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the economic assessment from the cost inputs on the form and writes every result
    ''' label. Building-envelope costs are financed over 30 years and plant costs over 15 years,
    ''' each with an annuity factor taken from the interest rate. Which of three cases runs depends
    ''' on whether building costs, plant costs or both are positive. The heating-cost values it
    ''' reads (Heizkosten_Wärme, Heizkosten_Wärme_mod and the Kosten_/Einsparung_Wärme_Summe fields)
    ''' are not set here, so they must already hold current values when this runs.
    ''' </summary>
    Private Sub Wirtschaftlichkeit()

        ' The eight building-component inputs are summed into one building amount, and this amount
        ' is later financed with the 30-year factor only.
        Gebäudekosten = (NumericUpDownKostenDa.Value + NumericUpDownKostenOd.Value + NumericUpDownKostenAw.Value + NumericUpDownKostenFe.Value + _
                         NumericUpDownKostenKd.Value + NumericUpDownKostenKw.Value + NumericUpDownKostenBp.Value + NumericUpDownKostenLu.Value)

        ' Heating and hot-water inputs form the plant amount, which is financed with the 15-year
        ' factor.
        Anlagenkosten = (NumericUpDownKostenHzg.Value + NumericUpDownKostenWw.Value)

        ' A fixed multiple of the plant amount, financed a second time over 15 years in the
        ' combined case, so that plant financing spans the same 30 years as the envelope. For
        ' example, 10,000 of plant costs gives about 13,459 here.
        Anlagenkosten2 = Anlagenkosten * 1.3458683383241299

        ' Only the building and plant amounts go into the total shown and tested below; the scaled
        ' plant amount is not included.
        Massnahmenkosten = Gebäudekosten + Anlagenkosten

        LabelKostenMaWert.Text = Massnahmenkosten.ToString("N0") & " Euro"

        ' A non-positive total sends control to the reset branch at the end, which disables both
        ' print buttons and puts placeholders in the result labels.
        If Massnahmenkosten > 0 Then

            ButtonDruckWirtschaft.Enabled = True
            ButtonDruckTabelleWirtschaft.Enabled = True

            ' The rate is a percentage, so each formula below divides it by 100 before use.
            Zinssatz = NumericUpDownKapitalZins.Value

            ' Annuity factor q = i(1+i)^n / ((1+i)^n - 1), which is the yearly payment per unit of
            ' capital repaid over n years. At 4 % this gives about 0.05783 for n = 30 and about
            ' 0.08994 for n = 15. A rate of 0 makes the numerator and denominator both zero, so
            ' the factor is not a finite number.
            Annuität_30 = ((Zinssatz / 100) * ((1 + (Zinssatz / 100)) ^ 30)) / (((1 + (Zinssatz / 100)) ^ 30) - 1)
            Annuität_15 = ((Zinssatz / 100) * ((1 + (Zinssatz / 100)) ^ 15)) / (((1 + (Zinssatz / 100)) ^ 15) - 1)

            ' These are yearly capital costs: the amount times its annuity factor. For example,
            ' 20,000 of building costs at 4 % gives about 1,157 per year.
            Kapitalkosten_Gebäudehülle = Gebäudekosten * Annuität_30
            Kapitalkosten_Anlage = Anlagenkosten * Annuität_15
            Kapitalkosten_Anlage_Nachtrag = Anlagenkosten2 * Annuität_15

            ' The three branches below correspond to costs in both areas, building costs only, and
            ' plant costs only. Each branch sets the assessment period, the total capital cost and
            ' the repayment rate, then rates the result.
            If Gebäudekosten > 0 And Anlagenkosten > 0 Then

                Gebäudekosten = Gebäudekosten
                Anlagenkosten = Anlagenkosten
                Anlagenkosten2 = Anlagenkosten2

                ' In this case the scaled plant amount is counted together with the building and
                ' plant amounts.
                Massnahmenkosten2 = Gebäudekosten + Anlagenkosten + Anlagenkosten2

                ' Thirty years in this case because the envelope sets the period and the plant is
                ' financed twice for 15 years.
                Betrachtungszeitraum = 30

                ' Total capital cost over 30 years is the envelope annuity for 30 years plus two
                ' 15-year plant annuities. With 20,000 building costs, 10,000 plant costs and 4 %:
                ' 34,698 + 13,491 + 18,157, which is about 66,346.
                Kapitalkosten_Summe = Kapitalkosten_Gebäudehülle * 30 + Kapitalkosten_Anlage * 15 + Kapitalkosten_Anlage_Nachtrag * 15

                LabelErgebnisKkWert.Text = Kapitalkosten_Summe.ToString("N0") & " Euro"

                ' Average yearly capital cost is the total divided by the assessment period.
                LabelKapitalKoWert.Text = (Kapitalkosten_Summe / Betrachtungszeitraum).ToString("N0") & " Euro"

                LabelDatenBzWert.Text = Betrachtungszeitraum & " Jahre"

                ' This is an effective annuity rate: the average yearly capital cost as a share of
                ' Massnahmenkosten. Because the numerator includes the scaled plant financing but
                ' the denominator does not, this rate can be higher than either of the two
                ' factors.
                Annuität = (Kapitalkosten_Summe / Betrachtungszeitraum) / Massnahmenkosten
                ' The repayment rate is the annuity rate minus the interest rate, expressed in
                ' percent. For example, 0.05783 at 4 % gives 1.78 %.
                Tilgungssatz = (Annuität - (Zinssatz / 100)) * 100

                LabelKapitalTilgungWert.Text = Tilgungssatz.ToString("N2") & " %"

                ' The surplus computed next is the 30-year heating-cost difference between the
                ' current and modified state, minus the total capital cost. A negative surplus
                ' marks the measures as not economic.
                LabelErgebnisHkEWert.Text = (Einsparung_Wärme_Summe_30).ToString("N0") & " Euro"

                Überschuss = (Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod) - Kapitalkosten_Summe

                ' Label colours are set in every branch below as well as in the reset branch, so a
                ' red state from an earlier run is always overwritten.
                LabelErgebnisUbWert.Text = Überschuss.ToString("N0") & " Euro"

                ' If there are no positive savings over 30 years, the code skips the rating with a
                ' payback period and uses the red text with empty payback labels.
                If Einsparung_Wärme_Summe_30 > 0 Then

                    ' Savings are positive here. The sign of the surplus decides only colour and
                    ' wording; the payback period is computed in both sub-cases.
                    If Überschuss < 0 Then

                        LabelErgebnisUbWert.ForeColor = Color.Red

                        LabelErgebnisAm.ForeColor = Color.Red
                        LabelErgebnisAmWert.ForeColor = Color.Red

                        LabelErgebnisBewertung.ForeColor = Color.Red
                        LabelErgebnisBewertung.Text = "Die Maßnahmen sind nicht wirtschaftlich!" & vbCrLf + vbCrLf & _
                        "Die erforderlichen Kapitalkosten können nicht durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                        ' Berechnung der Amortisationsdauer in Jahren

                        Amortisationsdauer = (Kapitalkosten_Summe * ((1 + My.Settings.pKostenTeuerung / 100) - 1)) / (Heizkosten_Wärme - Heizkosten_Wärme_mod) + (1 + My.Settings.pKostenTeuerung / 100)
                        ' Together with the step above, this solves S·q·(q^n − 1)/(q − 1) = K for
                        ' n. Here K is the total capital cost, S is the yearly heating-cost
                        ' difference and q is 1 plus the escalation rate, so n is the number of
                        ' years until savings that rise each year add up to the capital cost.
                        ' Example: K = 34,698, S = 1,500 and 3 % give log10(1.72396)/log10(1.03) −
                        ' 1, which is about 17.4 years. An escalation rate of 0 or a zero cost
                        ' difference leaves the formula without a finite result.
                        Amortisationsdauer = Math.Log10(Amortisationsdauer) / Math.Log10(1 + My.Settings.pKostenTeuerung / 100) - 1

                        LabelErgebnisAm.Text = "Amortisationsdauer"
                        LabelErgebnisAmWert.Text = Amortisationsdauer.ToString("N1") & " Jahre"

                        ' Ende Berechnung der Amortisationsdauer in Jahren

                    Else

                        ' A non-negative surplus resets the colours to the system text colour,
                        ' undoing red from an earlier run.
                        LabelErgebnisUbWert.ForeColor = SystemColors.ControlText

                        LabelErgebnisAm.ForeColor = SystemColors.ControlText
                        LabelErgebnisAmWert.ForeColor = SystemColors.ControlText

                        LabelErgebnisBewertung.ForeColor = SystemColors.ControlText
                        LabelErgebnisBewertung.Text = "Die Maßnahmen sind wirtschaftlich!" & vbCrLf + vbCrLf & _
                        "Die erforderlichen Kapitalkosten können durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                        ' Berechnung der Amortisationsdauer in Jahren

                        Amortisationsdauer = (Kapitalkosten_Summe * ((1 + My.Settings.pKostenTeuerung / 100) - 1)) / (Heizkosten_Wärme - Heizkosten_Wärme_mod) + (1 + My.Settings.pKostenTeuerung / 100)
                        ' This is the same payback calculation as in the uneconomic case; only the
                        ' colour and wording differ.
                        Amortisationsdauer = Math.Log10(Amortisationsdauer) / Math.Log10(1 + My.Settings.pKostenTeuerung / 100) - 1

                        LabelErgebnisAm.Text = "Amortisationsdauer"
                        LabelErgebnisAmWert.Text = Amortisationsdauer.ToString("N1") & " Jahre"

                        ' Ende Berechnung der Amortisationsdauer in Jahren

                    End If

                    ' Wärmekosteneinsparung < 0

                Else

                    ' When savings are zero or negative, no payback period can be given, so both
                    ' payback labels are cleared below and the rating is shown in red.
                    LabelErgebnisUbWert.ForeColor = Color.Red

                    LabelErgebnisAm.ForeColor = Color.Red
                    LabelErgebnisAmWert.ForeColor = Color.Red

                    LabelErgebnisBewertung.ForeColor = Color.Red
                    LabelErgebnisBewertung.Text = "Die Maßnahmen sind nicht wirtschaftlich!" & vbCrLf + vbCrLf & _
                    "Die erforderlichen Kapitalkosten können nicht durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdaue von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                    LabelErgebnisAmWert.Text = ""

                    LabelErgebnisAm.Text = ""

                End If

                ' Ende Wärmekosteneinsparung < 0

            ElseIf Gebäudekosten > 0 And Anlagenkosten = 0 Then

                ' These three self-assignments leave the values as they are; the case is decided
                ' by the branch condition above.
                Gebäudekosten = Gebäudekosten
                Anlagenkosten = Anlagenkosten
                Anlagenkosten2 = Anlagenkosten2

                ' Only envelope measures are financed, so the 30-year period and the 30-year
                ' factor apply unchanged.
                Betrachtungszeitraum = 30

                Massnahmenkosten2 = Gebäudekosten + Anlagenkosten

                ' With a single financing, the annuity rate is just the 30-year factor, so the
                ' repayment rate below is that factor minus the interest rate.
                Annuität = Annuität_30
                ' The total is the yearly envelope annuity times 30. For example, 20,000 at 4 %
                ' gives about 34,698.
                Kapitalkosten_Summe = Kapitalkosten_Gebäudehülle * 30


                LabelErgebnisKkWert.Text = Kapitalkosten_Summe.ToString("N0") & " Euro"

                LabelKapitalKoWert.Text = (Kapitalkosten_Summe / Betrachtungszeitraum).ToString("N0") & " Euro"

                LabelDatenBzWert.Text = Betrachtungszeitraum & " Jahre"

                ' The same repayment formula as in the combined case, now applied directly to the
                ' 30-year factor.
                Tilgungssatz = (Annuität - (Zinssatz / 100)) * 100

                LabelKapitalTilgungWert.Text = Tilgungssatz.ToString("N2") & " %"

                LabelErgebnisHkEWert.Text = (Einsparung_Wärme_Summe_30).ToString("N0") & " Euro"

                Überschuss = (Kosten_Wärme_Summe_30 - Kosten_Wärme_Summe_30_mod) - Kapitalkosten_Summe

                ' The surplus still uses the 30-year heating-cost sums, matching the 30-year
                ' period of this branch.
                LabelErgebnisUbWert.Text = Überschuss.ToString("N0") & " Euro"

                ' From here on, the rating logic matches the combined case line for line, only
                ' with the envelope-only capital total.
                If Einsparung_Wärme_Summe_30 > 0 Then

                    If Überschuss < 0 Then

                        LabelErgebnisUbWert.ForeColor = Color.Red

                        LabelErgebnisAm.ForeColor = Color.Red
                        LabelErgebnisAmWert.ForeColor = Color.Red

                        LabelErgebnisBewertung.ForeColor = Color.Red
                        LabelErgebnisBewertung.Text = "Die Maßnahmen sind nicht wirtschaftlich!" & vbCrLf + vbCrLf & _
                        "Die erforderlichen Kapitalkosten können nicht durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                        ' Berechnung der Amortisationsdauer in Jahren

                        Amortisationsdauer = (Kapitalkosten_Summe * ((1 + My.Settings.pKostenTeuerung / 100) - 1)) / (Heizkosten_Wärme - Heizkosten_Wärme_mod) + (1 + My.Settings.pKostenTeuerung / 100)
                        ' Payback is computed exactly as in the combined case, using this branch's
                        ' Kapitalkosten_Summe.
                        Amortisationsdauer = Math.Log10(Amortisationsdauer) / Math.Log10(1 + My.Settings.pKostenTeuerung / 100) - 1

                        LabelErgebnisAm.Text = "Amortisationsdauer"
                        LabelErgebnisAmWert.Text = Amortisationsdauer.ToString("N1") & " Jahre"

                        ' Ende Berechnung der Amortisationsdauer in Jahren


                    Else

                        LabelErgebnisUbWert.ForeColor = SystemColors.ControlText

                        LabelErgebnisAm.ForeColor = SystemColors.ControlText
                        LabelErgebnisAmWert.ForeColor = SystemColors.ControlText

                        LabelErgebnisBewertung.ForeColor = SystemColors.ControlText
                        LabelErgebnisBewertung.Text = "Die Maßnahmen sind wirtschaftlich!" & vbCrLf + vbCrLf & _
                        "Die erforderlichen Kapitalkosten können durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                        ' Berechnung der Amortisationsdauer in Jahren

                        Amortisationsdauer = (Kapitalkosten_Summe * ((1 + My.Settings.pKostenTeuerung / 100) - 1)) / (Heizkosten_Wärme - Heizkosten_Wärme_mod) + (1 + My.Settings.pKostenTeuerung / 100)
                        Amortisationsdauer = Math.Log10(Amortisationsdauer) / Math.Log10(1 + My.Settings.pKostenTeuerung / 100) - 1

                        LabelErgebnisAm.Text = "Amortisationsdauer"
                        LabelErgebnisAmWert.Text = Amortisationsdauer.ToString("N1") & " Jahre"

                        ' Ende Berechnung der Amortisationsdauer in Jahren

                    End If

                    ' Wärmekosteneinsparung < 0

                Else

                    LabelErgebnisUbWert.ForeColor = Color.Red

                    LabelErgebnisAm.ForeColor = Color.Red
                    LabelErgebnisAmWert.ForeColor = Color.Red

                    LabelErgebnisBewertung.ForeColor = Color.Red
                    LabelErgebnisBewertung.Text = "Die Maßnahmen sind nicht wirtschaftlich!" & vbCrLf + vbCrLf & _
                    "Die erforderlichen Kapitalkosten können nicht durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                    LabelErgebnisAmWert.Text = ""

                    LabelErgebnisAm.Text = ""

                End If

                ' Ende Wärmekosteneinsparung < 0

            ElseIf Gebäudekosten = 0 And Anlagenkosten > 0 Then

                ' This branch covers plant measures without envelope measures; it is financed over
                ' 15 years with no second financing.
                Gebäudekosten = Gebäudekosten
                Anlagenkosten = Anlagenkosten
                ' The scaled plant amount is set to zero, so the extra plant financing is not
                ' counted in this case.
                Anlagenkosten2 = 0

                ' For this case the recorded measure total is just the plant amount.
                Massnahmenkosten2 = Anlagenkosten

                ' The period, annuity rate and capital total are all switched to 15 years here.
                ' For example, 10,000 at 4 % gives 0.08994 × 10,000 × 15, which is about 13,491.
                Betrachtungszeitraum = 15
                Annuität = Annuität_15
                Kapitalkosten_Summe = Kapitalkosten_Anlage * 15

                LabelErgebnisKkWert.Text = Kapitalkosten_Summe.ToString("N0") & " Euro"

                LabelKapitalKoWert.Text = (Kapitalkosten_Summe / Betrachtungszeitraum).ToString("N0") & " Euro"

                LabelDatenBzWert.Text = Betrachtungszeitraum & " Jahre"

                ' The repayment rate comes from the 15-year factor, so at 4 % it is about 4.99 %.
                Tilgungssatz = (Annuität - (Zinssatz / 100)) * 100

                LabelKapitalTilgungWert.Text = Tilgungssatz.ToString("N2") & " %"

                ' The savings label and the surplus below use the 15-year heating-cost sums,
                ' matching this branch's period.
                LabelErgebnisHkEWert.Text = (Einsparung_Wärme_Summe_15).ToString("N0") & " Euro"

                Überschuss = (Kosten_Wärme_Summe_15 - Kosten_Wärme_Summe_15_mod) - Kapitalkosten_Summe

                LabelErgebnisUbWert.Text = Überschuss.ToString("N0") & " Euro"

                ' This check decides between the rating with a payback period and the red result
                ' with no payback period, just as in the other two branches.
                If Einsparung_Wärme_Summe_30 > 0 Then

                    If Überschuss < 0 Then

                        LabelErgebnisUbWert.ForeColor = Color.Red

                        LabelErgebnisAm.ForeColor = Color.Red
                        LabelErgebnisAmWert.ForeColor = Color.Red

                        LabelErgebnisBewertung.ForeColor = Color.Red
                        LabelErgebnisBewertung.Text = "Die Maßnahmen sind nicht wirtschaftlich!" & vbCrLf + vbCrLf & _
                        "Die erforderlichen Kapitalkosten können nicht durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                        ' Berechnung der Amortisationsdauer in Jahren

                        Amortisationsdauer = (Kapitalkosten_Summe * ((1 + My.Settings.pKostenTeuerung / 100) - 1)) / (Heizkosten_Wärme - Heizkosten_Wärme_mod) + (1 + My.Settings.pKostenTeuerung / 100)
                        ' This is the same payback formula as above; the result depends only on
                        ' this branch's 15-year capital total and on the yearly cost difference.
                        Amortisationsdauer = Math.Log10(Amortisationsdauer) / Math.Log10(1 + My.Settings.pKostenTeuerung / 100) - 1


                        LabelErgebnisAm.Text = "Amortisationsdauer"
                        LabelErgebnisAmWert.Text = Amortisationsdauer.ToString("N1") & " Jahre"

                        ' Ende Berechnung der Amortisationsdauer in Jahren


                    Else

                        LabelErgebnisUbWert.ForeColor = SystemColors.ControlText

                        LabelErgebnisAm.ForeColor = SystemColors.ControlText
                        LabelErgebnisAmWert.ForeColor = SystemColors.ControlText

                        LabelErgebnisBewertung.ForeColor = SystemColors.ControlText
                        LabelErgebnisBewertung.Text = "Die Maßnahmen sind wirtschaftlich!" & vbCrLf + vbCrLf & _
                        "Die erforderlichen Kapitalkosten können durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                        ' Berechnung der Amortisationsdauer in Jahren

                        Amortisationsdauer = (Kapitalkosten_Summe * ((1 + My.Settings.pKostenTeuerung / 100) - 1)) / (Heizkosten_Wärme - Heizkosten_Wärme_mod) + (1 + My.Settings.pKostenTeuerung / 100)
                        Amortisationsdauer = Math.Log10(Amortisationsdauer) / Math.Log10(1 + My.Settings.pKostenTeuerung / 100) - 1

                        LabelErgebnisAm.Text = "Amortisationsdauer"
                        LabelErgebnisAmWert.Text = Amortisationsdauer.ToString("N1") & " Jahre"

                        ' Ende Berechnung der Amortisationsdauer in Jahren

                    End If

                    ' Wärmekosteneinsparung < 0

                Else

                    ' Savings are not positive here, so the result is shown in red and the payback
                    ' labels are cleared.
                    LabelErgebnisUbWert.ForeColor = Color.Red

                    LabelErgebnisAm.ForeColor = Color.Red
                    LabelErgebnisAmWert.ForeColor = Color.Red

                    LabelErgebnisBewertung.ForeColor = Color.Red
                    LabelErgebnisBewertung.Text = "Die Maßnahmen sind nicht wirtschaftlich!" & vbCrLf + vbCrLf & _
                    "Die erforderlichen Kapitalkosten können nicht durch die Heizkosteneinsparung innerhalb der üblichen Nutzungsdauer von " & Betrachtungszeitraum.ToString & " Jahren erwirtschaftet werden."

                    LabelErgebnisAmWert.Text = ""

                    LabelErgebnisAm.Text = ""

                End If

                ' Ende Wärmekosteneinsparung < 0


            End If

        Else

            ' Without a positive total there is nothing to print, so both print buttons are
            ' disabled until a later run with costs re-enables them.
            ButtonDruckWirtschaft.Enabled = False
            ButtonDruckTabelleWirtschaft.Enabled = False

            ' Zurücksetzen Wirtschaftlichkeit

            LabelErgebnisUbWert.ForeColor = SystemColors.ControlText

            LabelErgebnisAm.ForeColor = SystemColors.ControlText
            LabelErgebnisAmWert.ForeColor = SystemColors.ControlText

            LabelErgebnisBewertung.ForeColor = SystemColors.ControlText

            ' Placeholder texts replace every result value, so no figures from an earlier
            ' calculation stay visible.
            LabelErgebnisKkWert.Text = "-- Euro"

            LabelKapitalKoWert.Text = "-- Euro"
            LabelDatenBzWert.Text = "-- Jahre"

            LabelKapitalTilgungWert.Text = "-- %"

            LabelErgebnisHkEWert.Text = "-- Euro"

            LabelErgebnisUbWert.Text = "-- Euro"

            LabelKostenMaWert.Text = "-- Euro"

            ' The payback heading is cleared as well as its value, so the label pair disappears
            ' entirely.
            LabelErgebnisAmWert.Text = ""
            LabelErgebnisAm.Text = ""

            LabelErgebnisBewertung.Text = ""

            ' Ende Zurücksetzen

        End If

        ' These three labels are written on every path, including the reset, so the current and
        ' modified heating costs and the escalation rate are always shown.
        LabelDatenHkIstWert.Text = Heizkosten_Wärme.ToString("N0") & " Euro"
        LabelDatenHkNeuWert.Text = Heizkosten_Wärme_mod.ToString("N0") & " Euro"
        LabelDatenTrWert.Text = My.Settings.pKostenTeuerung & " %"

    End Sub

    ''' <summary>
    ''' Runs once at startup. A project file passed on the command line is loaded; otherwise the
    ''' default settings are loaded. Both paths then run the same display and baseline steps, and
    ''' the evaluation view is preset to consumption.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Aktivierungscode ermitteln

        Call Aktivierung_berechen()

        ' Aktivierungscode ermitteln (Ende)

        If My.Application.CommandLineArgs.Count <> 0 Then

            ' Only the first command-line argument is used, and it becomes strFileName, so a later
            ' Save writes back to that same path.
            Dim myBinaryFormatter As BinaryFormatter
            Dim mystream As FileStream
            Dim strHomeFile As String = My.Application.CommandLineArgs.Item(0)

            strFileName = strHomeFile

            ' FileMode.Open fails if the path does not exist. DirectCast below throws if the
            ' stored object is not a LoanClass.Loan.
            mystream = New FileStream(strHomeFile, FileMode.Open)
            ' A ProjektdateiBinder is attached only when reading; the save paths in this class
            ' serialize with a plain BinaryFormatter.
            myBinaryFormatter = New BinaryFormatter() With {.Binder = New ProjektdateiBinder()}
            myProjektkonfig = DirectCast(myBinaryFormatter.Deserialize(mystream), LoanClass.Loan)
            mystream.Close()

            ' Lade Projekt zu öffnender Projektdatei

            Call Projekt_Einstellung_laden()
            ' After the project's settings are applied, the calculation-mode display is refreshed,
            ' then Startwerte_einfangen runs last. Every path in this class that loads or saves a
            ' project ends the same way.
            Call show_Berechnungsmodus()

            ' Startwerte_einfangen

            Call Startwerte_einfangen()

        Else

            ' With no file argument, the default settings are loaded, and strFileName is not
            ' changed here.
            Call Start_Einstellung_laden()
            Call show_Berechnungsmodus()

            ' Startwerte_einfangen

            Call Startwerte_einfangen()

        End If

        ' Radiobuttons zur Auswahl der Bewertungsbereiche vorbelegen

        RadioButtonBewertungVe.Checked = True

        ' Exactly one evaluation panel is visible at a time; this shows the consumption panel to
        ' match the radio button checked above.
        PanelBewertungVerbrauch.Visible = True
        PanelBewertungGebäudehülle.Visible = False
        PanelBewertungAnlage.Visible = False
        PanelBewertungÖkologie.Visible = False
        PanelBewertungWirtschaft.Visible = False

    End Sub

    ''' <summary>
    ''' Asks whether unsaved changes should be kept before the window closes. Changes are detected
    ''' by Änderung_feststellen, which sets Unterschied. Setting e.Cancel keeps the form open when
    ''' the user cancels or when Save As does not report "OK".
    ''' </summary>
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Von Application.Exit ausgelöst (Beenden, unten): ohne erneute Nachfrage schließen
        If e.CloseReason = CloseReason.ApplicationExitCall Then Exit Sub

        ' Hinweisboxen vor Programsende

        Call Änderung_feststellen()

        ' Unterschied must be exactly "nein" for the form to close without a prompt; any other
        ' value counts as changed.
        If Unterschied = "nein" Then

            Application.Exit()

        Else

            ' When strFileName equals this marker string, there is no file to write back to, so
            ' the Yes answer leads to Save As instead of overwriting a file.
            If strFileName <> "cosinus369" Then

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor die Anwendung beendet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If myDialog = Windows.Forms.DialogResult.Yes Then

                    ' This runs before serialization, so whatever it updates is in place before
                    ' myProjektkonfig is written.
                    Call Projekt_Einstellung_sichern()

                    ' Sicher Projekt aktuelle Projektdatei

                    Dim myStream As Stream = File.Create(strFileName)
                    ' File.Create above truncates an existing file, so the old project content is
                    ' replaced by this serialization.
                    Dim myBinaryFormatter As BinaryFormatter = New BinaryFormatter()

                    myBinaryFormatter.Serialize(myStream, myProjektkonfig)
                    myStream.Close()

                    ' Application.Exit raises FormClosing again with ApplicationExitCall, and the
                    ' early return at the top of this handler ends that second pass.
                    Application.Exit()

                ElseIf myDialog = Windows.Forms.DialogResult.No Then

                    Application.Exit()

                Else

                    ' Cancel, or closing the message box, keeps the form open.
                    e.Cancel = True

                End If

            Else

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor die Anwendung beendet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Dialog_Datei_speichern_unter()

                    ' Dialog_Datei_speichern_unter reports its result through strExitName; only
                    ' "OK" lets the close go ahead.
                    If strExitName = "OK" Then

                        Application.Exit()

                    Else

                        e.Cancel = True

                    End If

                ElseIf myDialog = Windows.Forms.DialogResult.No Then

                    Application.Exit()

                Else

                    e.Cancel = True

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Starts a new project with the default settings, first offering to save unsaved changes. This
    ''' follows the same decision tree as closing, but without the option to cancel the close.
    ''' </summary>
    Private Sub MenuItemNeu_Click(sender As Object, e As EventArgs) Handles MenuItemNeu.Click

        ' Hinweisboxen vor Projektprogsende

        Call Änderung_feststellen()

        If Unterschied = "nein" Then

            ' A new project is loaded the same way as at startup without a file: defaults, then
            ' mode display, then baseline.
            Call Start_Einstellung_laden()
            Call show_Berechnungsmodus()
            Call Startwerte_einfangen()

        Else

            If strFileName <> "cosinus369" Then

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor neues Projekt geladen wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                ' If the user cancels, no branch below matches, so the current project stays
                ' loaded unchanged.
                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Projekt_Einstellung_sichern()

                    ' Sicher Projekt aktuelle Projektdatei

                    Dim myStream As Stream = File.Create(strFileName)
                    Dim myBinaryFormatter As BinaryFormatter = New BinaryFormatter()

                    myBinaryFormatter.Serialize(myStream, myProjektkonfig)
                    myStream.Close()

                    Call Start_Einstellung_laden()
                    Call show_Berechnungsmodus()
                    Call Startwerte_einfangen()

                ElseIf myDialog = Windows.Forms.DialogResult.No Then

                    Call Start_Einstellung_laden()
                    Call show_Berechnungsmodus()
                    Call Startwerte_einfangen()


                End If

            Else

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor neues Projekt geladen wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Dialog_Datei_speichern_unter()

                    ' If Save As does not report "OK", nothing is reset and the unsaved project
                    ' stays open.
                    If strExitName = "OK" Then
                        Call Start_Einstellung_laden()
                        Call show_Berechnungsmodus()
                        Call Startwerte_einfangen()
                    End If

                ElseIf myDialog = Windows.Forms.DialogResult.No Then

                    Call Start_Einstellung_laden()
                    Call show_Berechnungsmodus()
                    Call Startwerte_einfangen()

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens an existing project through Dialog_Datei_öffnen, first offering to save unsaved
    ''' changes in the same way as for a new project.
    ''' </summary>
    Private Sub MenuItemÖffnen_Click(sender As Object, e As EventArgs) Handles MenuItemÖffnen.Click

        ' Hinweisboxen vor Projektprogsende

        Call Änderung_feststellen()

        If Unterschied = "nein" Then

            Call Dialog_Datei_öffnen()

        Else

            If strFileName <> "cosinus369" Then

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor bestehendes Projekt geöffnet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                ' Cancel is not handled below, so the open dialog is skipped and the current
                ' project is kept.
                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Projekt_Einstellung_sichern()

                    ' Sicher Projekt aktuelle Projektdatei

                    Dim myStream As Stream = File.Create(strFileName)
                    Dim myBinaryFormatter As BinaryFormatter = New BinaryFormatter()

                    myBinaryFormatter.Serialize(myStream, myProjektkonfig)
                    myStream.Close()

                    ' The open dialog is shown only after the current file has been written and
                    ' its stream closed.
                    Call Dialog_Datei_öffnen()

                ElseIf myDialog = Windows.Forms.DialogResult.No Then

                    Call Dialog_Datei_öffnen()

                End If

            Else

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor bestehendes Projekt geöffnet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Dialog_Datei_speichern_unter()

                    ' The open dialog appears only if Save As reports "OK"; otherwise nothing more
                    ' happens.
                    If strExitName = "OK" Then
                        Call Dialog_Datei_öffnen()
                    End If


                ElseIf myDialog = Windows.Forms.DialogResult.No Then

                    Call Dialog_Datei_öffnen()


                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Saves to the current file without asking, unless strFileName holds the marker string, in
    ''' which case Save As is used.
    ''' </summary>
    Private Sub MenuItemSpeichern_Click(sender As Object, e As EventArgs) Handles MenuItemSpeichern.Click

        ' Unterpunkt "Projekt" im ToolMenü

        ' Speichern aktuelles Projekt

        ' Prüfen, ob die aktuell gelade Projektdatei schreibbar ist

        If strFileName <> "cosinus369" Then

            ' Sicher Projekt aktuelle Projektdatei

            Call Projekt_Einstellung_sichern()

            ' Sicher Projekt aktuelle Projektdatei

            Dim myStream As Stream = File.Create(strFileName)
            ' No binder is set for writing; the binder matters only when deserializing.
            Dim myBinaryFormatter As BinaryFormatter = New BinaryFormatter()

            myBinaryFormatter.Serialize(myStream, myProjektkonfig)
            myStream.Close()

            ' Startwerte_einfangen

            Call Startwerte_einfangen()

        Else

            ' Speichern unter

            Call Dialog_Datei_speichern_unter()

        End If
    End Sub

    ''' <summary>
    ''' Always opens Save As, even when a current file name is known.
    ''' </summary>
    Private Sub MenuItemSpeicherunter_Click(sender As Object, e As EventArgs) Handles MenuItemSpeicherunter.Click

        ' Unterpunkt "Projekt" im ToolMenü

        ' Speichern unter

        Call Dialog_Datei_speichern_unter()

    End Sub

    ''' <summary>
    ''' Handles the menu command for quitting. It uses the same prompts as closing the window, but
    ''' since a menu click cannot be cancelled, Cancel simply returns.
    ''' </summary>
    Private Sub MenuItemBeenden_Click(sender As Object, e As EventArgs) Handles MenuItemBeenden.Click

        ' Hinweisboxen vor Programsende

        Call Änderung_feststellen()

        If Unterschied = "nein" Then

            ' The FormClosing event raised by Application.Exit returns at once because its reason
            ' is ApplicationExitCall, so no second prompt appears.
            Application.Exit()

        Else

            If strFileName <> "cosinus369" Then

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor die Anwendung beendet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Projekt_Einstellung_sichern()

                    ' Sicher Projekt aktuelle Projektdatei

                    Dim myStream As Stream = File.Create(strFileName)
                    Dim myBinaryFormatter As BinaryFormatter = New BinaryFormatter()
                    myBinaryFormatter.Serialize(myStream, myProjektkonfig)
                    myStream.Close()

                    Application.Exit()

                ElseIf myDialog = DialogResult.No Then

                    Application.Exit()

                End If

            Else

                Dim myDialog As DialogResult
                myDialog = MessageBox.Show("Änderungen am aktuellen Projekt speichern, bevor die Anwendung beendet wird?", strProgName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If myDialog = Windows.Forms.DialogResult.Yes Then

                    Call Dialog_Datei_speichern_unter()

                    ' The application quits only if Save As reports "OK"; otherwise the
                    ' application stays open.
                    If strExitName = "OK" Then

                        Application.Exit()

                    End If

                ElseIf myDialog = DialogResult.No Then

                    Application.Exit()

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the user-data form only when the code computed by Aktivierung_berechen at startup,
    ''' converted to a string, matches the code stored in the settings; otherwise only an
    ''' information message is shown.
    ''' </summary>
    Private Sub MenuItemNutzerdaten_Click(sender As Object, e As EventArgs) Handles MenuItemNutzerdaten.Click

        ' Unterpunkt "Extras" im ToolMenü

        ' Formular Eingabe Nutzerdaten öffnen

        ' Prüfen, ob Vollversion

        If Aktivierungscode.ToString = My.Settings.Aktivierungscode Then

            ' Vollversion

            ' Formulare Eingabe Nutzerdaten öffnen

            NutzerForm.Show()

        Else

            ' Fehlermeldung

            MessageBox.Show("Die Eingabe Ihrer Nutzerdaten ist nur mit der Vollversion möglich!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Opens the fuel-data form for the current project's costs. Kosteneinstellung is set before
    ''' Show, so the value is already in place when the form opens.
    ''' </summary>
    Private Sub MenuItemKostenAktuell_Click(sender As Object, e As EventArgs) Handles MenuItemKostenAktuell.Click

        ' Formular Brennstoffdaten öffnen

        Kosteneinstellung = "Projekt"

        BrennstoffdatenForm.Show()

    End Sub

    ''' <summary>
    ''' Uses the same fuel-data form as the menu item above, but first sets Kosteneinstellung to
    ''' "Programmstandard" instead of "Projekt".
    ''' </summary>
    Private Sub MenuItemKostenStandard_Click(sender As Object, e As EventArgs) Handles MenuItemKostenStandard.Click

        ' Formular Brennstoffdaten öffnen

        Kosteneinstellung = "Programmstandard"

        BrennstoffdatenForm.Show()


    End Sub

End Class
