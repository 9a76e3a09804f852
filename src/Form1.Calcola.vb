Imports System.Drawing.Printing
Imports PdfSharp
Imports System.Drawing.Imaging
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out the reference price for the chosen section, category and subcategory from txtuno
    ''' and, for some entries, txtdue. Each formula is linear in its inputs and applies only inside
    ''' its own range. A value out of range shows a message and clears the box that failed.
    ''' </summary>
    Private Sub plscalcola_Click(sender As Object, e As EventArgs) Handles Plscalcola.Click
        ' Stays 0 when no branch matches or a range check fails. The label at the end shows that
        ' zero only in the first case.
        Dim prezzo As Double
        prezzo = 0
        ' An empty box is set to "0" before any test because every comparison below converts the
        ' Text to Double, and converting an empty string throws InvalidCastException. Text that
        ' still isn't a number, such as "1,,2", gets a message and no price. The "0" is written
        ' back into the box, so the user sees it.
        If txtuno.Text = "" Then
            ' Entries whose lower bound is 0 accept this value and give their price. Entries that
            ' start at 1 or above reject it, show their message and empty the box again.
            txtuno.Text = "0"
        End If
        ' txtdue is filled even when the selected entry reads only txtuno. The final check blanks
        ' the label whenever either box is empty, so without this step no one-value entry could
        ' show a price.
        If txtdue.Text = "" Then

            ' A box emptied by a failed range check on the previous click also comes back here as
            ' "0". A two-value entry whose minimum is above 0 then rejects it again and repeats
            ' its message until a valid value is typed.
            txtdue.Text = "0"

        End If
        ' Both boxes are tested even for entries that read only txtuno. Leftover text in txtdue
        ' from an earlier entry therefore blocks every price until it is corrected or cleared. Or
        ' evaluates both IsNumeric calls.
        If Not IsNumeric(txtuno.Text) Or Not IsNumeric(txtdue.Text) Then
            MessageBox.Show("Il valore imputato deve essere un numero")
            ' Clears any price left from an earlier click, so the label does not sit beside input
            ' that was just rejected.
            prnlistino.Text = ""
            ' Leaving here skips the final label update, and both boxes keep the text the user
            ' typed.
            Exit Sub
        End If
        ' cmdscelta picks the section (0 to 4), and cmbPrimaselez and cmbsecondascelta pick the
        ' formula inside it. An index with no matching branch, including -1 when nothing is
        ' selected, leaves the price at 0.
        If cmdscelta.SelectedIndex = 0 Then
            ' Most entries in this section have no Else. A value outside every range raises no
            ' message and keeps both boxes filled, and the label then shows a zero price. Each
            ' ElseIf tests both selections with And, which evaluates both sides.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
                ' The String-to-Double conversion follows the current culture, so decimal limits
                ' such as 1,94 in the messages must be typed with that culture's separator. And
                ' does not short-circuit, so txtuno is converted in every test even when the
                ' option in front is unchecked. In this subcategory the cab options matter only
                ' for standard, and optcvt ignores them.
                If optstandard.Checked = True And optcabina.Checked = True And txtuno.Text >= 48 And txtuno.Text <= 136 Then
                    'standard cabina
                    prezzo = 378.26 * txtuno.Text + 20247
                ElseIf optstandard.Checked = True And optnocabina.Checked = True And txtuno.Text >= 35 And txtuno.Text <= 114 Then
                    'standard no cabina
                    prezzo = 361.51 * txtuno.Text + 18871
                ElseIf optcvt.Checked = True And txtuno.Text >= 72 And txtuno.Text <= 620 Then
                    'cvt
                    prezzo = 799.17 * txtuno.Text + 18575
                ElseIf optpowershift.Checked = True And txtuno.Text >= 194 And txtuno.Text <= 265 Then
                    ' Powershift has two formulas split at 193/194, and the higher range is tried
                    ' first. The order doesn't change the result because the ranges don't overlap.
                    ' 194 gives 1689.09 × 194 − 179082 = 148601.46, and 265 gives 268526.85. A
                    ' value between 193 and 194 fits neither, so the price stays 0.
                    prezzo = 1689.09 * txtuno.Text - 179082
                ElseIf optpowershift.Checked = True And txtuno.Text >= 72 And txtuno.Text <= 193 Then
                    ' 193 gives 776.42 × 193 − 4733 = 145116.06, so the price rises by about 3485
                    ' between 193 and 194.
                    prezzo = 776.42 * txtuno.Text - 4733
                Else

                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Only optcvt is priced in this subcategory. Any other option leaves the price at
                ' 0.
                If optcvt.Checked = True And txtuno.Text >= 160 And txtuno.Text <= 517 Then
                    ' 160 gives 473.3 × 160 + 198341 = 274069. The cvt formula of the first
                    ' subcategory gives 146442.2 for the same 160.
                    prezzo = 473.3 * txtuno.Text + 198341
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then

                ' No optstandard test here, so the cab options alone choose the formula, and
                ' optcvt is tried only when neither cab option matched.
                If optcabina.Checked = True And txtuno.Text >= 72 And txtuno.Text <= 112 Then
                    'standard cabina
                    prezzo = 272.66 * txtuno.Text + 30496
                ElseIf optnocabina.Checked = True And txtuno.Text >= 38 And txtuno.Text <= 107 Then
                    'standard no cabina
                    prezzo = 417.35 * txtuno.Text + 9993
                ElseIf optcvt.Checked = True And txtuno.Text >= 68 And txtuno.Text <= 107 Then
                    ' cvt
                    prezzo = 435.88 * txtuno.Text + 56378
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
                ' This subcategory uses three separate If blocks, not one ElseIf chain. Every
                ' block is evaluated, and the last matching assignment wins. In all three, the cab
                ' variant costs exactly 8000 more than the no-cab one (17544/25544, 1971/9971,
                ' 1440/9440).
                If CBreversibile.Checked = True And optstandard.Checked = True And optnocabina.Checked = True Then
                    ' The option tests come first and the range sits inside them. A value outside
                    ' 48 to 98 therefore leaves prezzo untouched with no message, and the optcvt
                    ' block further down can still set it.
                    If txtuno.Text >= 48 And txtuno.Text <= 98 Then
                        ' Example: 60 gives 378.14 × 60 + 17544 = 40232.4. With cab, the same
                        ' input gives 48232.4.
                        prezzo = 378.14 * txtuno.Text + 17544
                    End If
                ElseIf CBreversibile.Checked = True And optstandard.Checked = True And optcabina.Checked = True Then
                    ' Reached only when the no-cab test above failed. The two conditions differ
                    ' only in which cab option is checked.
                    If txtuno.Text >= 48 And txtuno.Text <= 98 Then
                        prezzo = 378.14 * txtuno.Text + 25544
                    End If

                End If
                ' The non-reversible standard version accepts a lower minimum of 20 instead of 48,
                ' and uses a steeper slope.
                If CBreversibile.Checked = False And optstandard.Checked = True And optnocabina.Checked = True Then
                    ' 20 gives 480.97 × 20 + 1971 = 11590.4. At 48 this formula gives 25057.56,
                    ' while the reversible one gives 35694.72 for the same input.
                    If txtuno.Text >= 20 And txtuno.Text <= 98 Then
                        prezzo = 480.97 * txtuno.Text + 1971
                    End If
                ElseIf CBreversibile.Checked = False And optstandard.Checked = True And optcabina.Checked = True Then
                    ' Same bounds and slope as the no-cab block above. 98 gives 480.97 × 98 + 9971
                    ' = 57106.06.
                    If txtuno.Text >= 20 And txtuno.Text <= 98 Then
                        prezzo = 480.97 * txtuno.Text + 9971
                    End If

                End If
                ' Evaluated after the standard blocks, so when optcvt is checked and one of those
                ' also matched, this price replaces it.
                If optcvt.Checked = True Then
                    ' optcvt is tested apart from CBreversibile and optstandard, so the reversible
                    ' box does not change the cvt price. If neither cab option is checked, neither
                    ' inner branch matches and prezzo keeps whatever the blocks above set.
                    If optnocabina.Checked = True And txtuno.Text >= 38 And txtuno.Text <= 98 Then
                        ' 38 gives 675.65 × 38 + 1440 = 27114.7. With cab, the same input gives
                        ' 35114.7.
                        prezzo = 675.65 * txtuno.Text + 1440
                    ElseIf optcabina.Checked = True And txtuno.Text >= 38 And txtuno.Text <= 98 Then
                        prezzo = 675.65 * txtuno.Text + 9440
                    End If

                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 4 Then
                ' optgomma is tested first and wins whatever the cab options are. For optacciaio,
                ' the cab version costs 13000 more than the no-cab one (31749 vs 18749).
                If optgomma.Checked = True And txtuno.Text >= 310 And txtuno.Text <= 674 Then
                    ' 310 gives 461.48 × 310 + 224434 = 367492.8. No cab option is needed on this
                    ' branch.
                    prezzo = 461.48 * txtuno.Text + 224434
                ElseIf optcabina.Checked = True And optacciaio.Checked = True And txtuno.Text >= 75 And txtuno.Text <= 133 Then
                    ' 75 gives 404.64 × 75 + 31749 = 62097. The no-cab line below gives 49097 for
                    ' the same input.
                    prezzo = 404.64 * txtuno.Text + 31749
                ElseIf optnocabina.Checked = True And optacciaio.Checked = True And txtuno.Text >= 75 And txtuno.Text <= 133 Then
                    prezzo = 404.64 * txtuno.Text + 18749
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then
                ' ***** RIPARTITORI *****
                ' ***** RIPARTITORI *****
                ' ***** RIPARTITORI *****
                ' ***** RIPARTITORI *****
                If txtuno.Text >= 49 And txtuno.Text <= 170 Then
                    ' This is the only entry in the section that reads txtdue. It is also the only
                    ' one here that shows range messages and empties a box. At the lower bounds 49
                    ' and 4260, the formula gives 9891.14 + 32290.8 + 31971 = 74152.94.
                    If txtdue.Text >= 4260 And txtdue.Text <= 16250 Then
                        ' Both values must be in range. txtuno is checked first, so when both are
                        ' out, only the txtuno message appears. Example: 100 and 10000 give 20186
                        ' + 75800 + 31971 = 127957.
                        prezzo = 201.86 * txtuno.Text + 7.58 * txtdue.Text + 31971

                    Else
                        ' Only txtdue is cleared, so the txtuno value stays for the next attempt.
                        MessageBox.Show("Il valore imputato deveesere compreso tra 4260 e 16250 kg")
                        ' The emptied txtdue makes the final If leave the label blank, so this
                        ' assignment agrees with the one at the end.
                        txtdue.Text = ""
                        prnlistino.Text = ""
                    End If
                Else

                    ' Shown for any txtuno outside 49 to 170, whatever txtdue holds. txtdue keeps
                    ' its value, so only txtuno has to be retyped.
                    MessageBox.Show("Il valore imputato deveesere compreso tra 49 e 170 CV")
                    txtuno.Text = ""
                    prnlistino.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then
                ' ** motionservice
                '** motionservice
                ' ** motionservice
                '** motionservice
                ' ** motionservice

                If optfissa.Checked = True And txtuno.Text >= 167 And txtuno.Text <= 790 Then
                    ' 167 gives 840.54 × 167 + 25945 = 166315.18.
                    prezzo = 840.54 * txtuno.Text + 25945
                ElseIf optautolivellante.Checked = True And txtuno.Text >= 258 And txtuno.Text <= 381 Then
                    ' 258 gives 915.2 × 258 + 9110 = 245231.6. When neither option is checked,
                    ' prezzo stays 0 and the label shows a zero price.
                    prezzo = 915.2 * txtuno.Text + 9110
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then
                ' Each crop option has its own input scale: 4 to 12 and 3.7 to 10.7 for the first
                ' two, 1200 to 2500 for optgirasole. 4 gives 6687.9 × 4 + 3404 = 30155.6.
                If optmais.Checked = True And txtuno.Text >= 4 And txtuno.Text <= 12 Then
                    ' 12 gives 6687.9 × 12 + 3404 = 83658.8, the top of this option's range.
                    prezzo = 6687.9 * txtuno.Text + 3404
                ElseIf optfrumento.Checked = True And txtuno.Text >= 3.7 And txtuno.Text <= 10.7 Then
                    ' The negative constant is outweighed at the minimum: 3.7 gives 19483.09 − 943
                    ' = 18540.09.
                    prezzo = 5265.7 * txtuno.Text - 943
                ElseIf optgirasole.Checked = True And txtuno.Text >= 1200 And txtuno.Text <= 2500 Then
                    ' 1200 gives 17.12 × 1200 − 1639 = 18905.
                    prezzo = 17.12 * txtuno.Text - 1639
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then

                ' 60 gives 996.21 × 60 + 63437 = 123209.6.
                If optsemoventi.Checked = True And txtuno.Text >= 60 And txtuno.Text <= 175 Then
                    prezzo = 996.21 * txtuno.Text + 63437
                ElseIf opttrainate.Checked = True And txtuno.Text >= 450 And txtuno.Text <= 5200 Then
                    ' The second option works on a far larger scale than the first. 450 gives
                    ' 10.142 × 450 + 81431 = 85994.9.
                    prezzo = 10.142 * txtuno.Text + 81431
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then

                ' No option is consulted here. A value outside 408 to 1156 gives no message, and
                ' the label shows a zero price.
                If txtuno.Text >= 408 And txtuno.Text <= 1156 Then
                    ' 408 gives 414.61 × 408 + 193957 = 363117.88.
                    prezzo = 414.61 * txtuno.Text + 193957
                End If
            End If
        ElseIf cmdscelta.SelectedIndex = 1 Then
            ' ********************************************MEZZI AGRICOLI****************************************************
            ' ********************************************MEZZI AGRICOLI****************************************************
            ' ********************************************MEZZI AGRICOLI****************************************************
            ' ********************************************MEZZI AGRICOLI****************************************************
            '*************** TRATTORI

            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
                ' Out of range clears only txtuno. On the next click the empty box becomes "0",
                ' fails again and repeats the message until a valid value is typed.
                If txtuno.Text >= 320 And txtuno.Text <= 4850 Then
                    ' 320 gives 11.48 × 320 + 216 = 3889.6, and 4850 gives 55894. Unlike section
                    ' 0, most entries in this section answer a failed range with a message.
                    prezzo = 11.48 * txtuno.Text + 216
                Else
                    ' The handler does not stop after the message. It runs on to the final If,
                    ' where the emptied txtuno blanks the label.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 320kg e 4850kg")
                    ' Only txtuno is emptied. txtdue, which this entry does not read, keeps
                    ' whatever it held.
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 450 And txtuno.Text <= 5500 Then
                    ' 450 gives 14.32 × 450 + 1502 = 7946.
                    prezzo = 14.32 * txtuno.Text + 1502
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 450kg e 5500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
                ' The top of the range, 3000, gives 10.365 × 3000 = 31095.
                If txtuno.Text >= 950 And txtuno.Text <= 3000 Then
                    ' No constant term, so the price is proportional to the input: 950 gives
                    ' 9846.75. The same holds for the other entries in this group that have no
                    ' constant.
                    prezzo = 10.365 * txtuno.Text

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 950 kg e 3000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
                If txtuno.Text >= 160 And txtuno.Text <= 1800 Then
                    ' 160 gives 10.052 × 160 + 455 = 2063.32.
                    prezzo = 10.052 * txtuno.Text + 455
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 160 kg e 1800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 4 Then
                ' At the top of the range, 5500 gives 13.497 × 5500 − 4256 = 69977.5.
                If txtuno.Text >= 950 And txtuno.Text <= 5500 Then
                    ' The negative constant is outweighed at the minimum: 950 gives 12822.15 −
                    ' 4256 = 8566.15.
                    prezzo = 13.497 * txtuno.Text - 4256
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 950 kg e 5500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 5 Then
                ' At the top of the range, 9600 gives 7.8948 × 9600 − 356 = 75434.08.
                If txtuno.Text >= 520 And txtuno.Text <= 9600 Then
                    ' 520 gives 4105.30 − 356 = 3749.30.
                    prezzo = 7.8948 * txtuno.Text - 356
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 520 kg e 9600kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 6 Then
                If txtuno.Text >= 570 And txtuno.Text <= 11200 Then
                    ' 570 gives 10.707 × 570 + 1705 = 7807.99.
                    prezzo = 10.707 * txtuno.Text + 1705
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 570 kg e 11200kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 7 Then
                If txtuno.Text >= 205 And txtuno.Text <= 6026 Then
                    ' The price is proportional to the input. 205 gives 10.632 × 205 = 2179.56,
                    ' and doubling the input doubles the price.
                    prezzo = 10.632 * txtuno.Text
                Else

                    MessageBox.Show("Il valore imputato deve essere compreso tra 205 kg e 6026kg")
                    txtuno.Text = ""

                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 8 Then
                ' The bounds here are 2 and 12, in metres according to the message. The entries
                ' around it take kilograms in the hundreds or thousands.
                If txtuno.Text >= 2 And txtuno.Text <= 12 Then
                    ' 2 gives 2701.6 − 588 = 2113.6.
                    prezzo = 1350.8 * txtuno.Text - 588
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 2m e 12m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 9 Then
                If txtuno.Text >= 60 And txtuno.Text <= 9140 Then
                    ' 60 gives 9.739 × 60 = 584.34.
                    prezzo = 9.739 * txtuno.Text
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 60 kg e 9140kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 10 Then
                If txtuno.Text >= 2000 And txtuno.Text <= 8800 Then
                    ' 2000 gives 7.3872 × 2000 + 5731 = 20505.4.
                    prezzo = 7.3872 * txtuno.Text + 5731
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 2000 kg e 8800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 11 Then
                If txtuno.Text >= 4400 And txtuno.Text <= 9700 Then
                    ' 4400 gives 10.356 × 4400 + 13006 = 58572.4.
                    prezzo = 10.356 * txtuno.Text + 13006
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 4400 kg e 9700kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 12 Then
                If txtuno.Text >= 180 And txtuno.Text <= 4600 Then
                    ' 180 gives 11.699 × 180 = 2105.82.
                    prezzo = 11.699 * txtuno.Text
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 180 kg e 4600kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 13 Then
                If txtuno.Text >= 1180 And txtuno.Text <= 3900 Then
                    ' 1180 gives 11.96 × 1180 + 2043 = 16155.8.
                    prezzo = 11.96 * txtuno.Text + 2043
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1180 kg e 3900kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 14 Then
                If txtuno.Text >= 90 And txtuno.Text <= 4490 Then
                    ' 90 gives 12.332 × 90 = 1109.88.
                    prezzo = 12.332 * txtuno.Text
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 90 kg e 4490kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then

                ' ***** MIETITREBBIE *****
                ' ***** MIETITREBBIE *****
                ' ***** MIETITREBBIE *****
                ' ***** MIETITREBBIE *****
                ' ***** MIETITREBBIE *****


                If txtuno.Text >= 1.94 And txtuno.Text <= 4 Then
                    ' Fractional bounds such as 1.94 are compared as numbers, so input like "1,94"
                    ' only matches when the culture uses a comma decimal separator.
                    prezzo = 3651.9 * txtuno.Text + 1207

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,94m e 4m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 3 And txtuno.Text <= 7 Then
                    ' 3 gives 5547.3 × 3 + 1368 = 18009.9.
                    prezzo = 5547.3 * txtuno.Text + 1368
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3m e 7m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 2 Then
                If txtuno.Text >= 4 And txtuno.Text <= 6 Then
                    ' 4 gives 4068 × 4 + 19961 = 36233. The narrow 4 to 6 range covers only 8136
                    ' of price.
                    prezzo = 4068 * txtuno.Text + 19961
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 4m e 6m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 3 Then

                ' txtuno is checked before txtdue here, even though the formula lists txtdue
                ' first. The messages below name kg for txtuno and litres for txtdue.
                If txtuno.Text >= 280 And txtuno.Text <= 11400 Then
                    If txtdue.Text >= 15 And txtdue.Text <= 1800 Then
                        ' txtdue carries the 29.47 coefficient and txtuno the 16.52 one. 1000 and
                        ' 100 give 16520 + 2947 + 2509 = 21976.
                        prezzo = 29.47 * txtdue.Text + 16.52 * txtuno.Text + 2509
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 15 e 1800 lt.")
                        ' Clearing only txtdue keeps the valid txtuno. The final If blanks the
                        ' label because txtdue is now empty.
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 280 e 11400kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 4 Then

                If txtuno.Text >= 520 And txtuno.Text <= 11660 Then
                    ' 520 gives 16.51 × 520 + 14248 = 22833.2.
                    prezzo = 16.51 * txtuno.Text + 14248
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 520 e 11660kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 5 Then

                ' Fixed price. The range only requires at least 1, so an empty box (turned into
                ' "0") is rejected here. The fixed-price entries further down that start at 0
                ' accept it.
                If txtuno.Text >= 1 And txtuno.Text <= 999999999 Then
                    ' txtuno only gates this price. Any value from 1 to 999999999 gives the same
                    ' 20015.
                    prezzo = 20015
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 6 Then
                If txtuno.Text >= 2.6 And txtuno.Text <= 6 Then
                    ' 2.6 gives 7650.3 × 2.6 + 3271 = 23161.78.
                    prezzo = 7650.3 * txtuno.Text + 3271
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 2,6m e 6m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 7 Then
                If txtuno.Text >= 1.2 And txtuno.Text <= 7 Then
                    ' 1.2 gives 16700 × 1.2 + 3207 = 23247, and 7 gives 120107. This is the
                    ' steepest slope among the entries under cmbPrimaselez 1 in this section.
                    prezzo = 16700 * txtuno.Text + 3207
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,2m e 7m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then

                ' ------------------------semine------------------------
                ' ------------------------semine------------------------------------------
                ' ------------------------semine------------------------
                ' ------------------------semine------------------------

                If txtuno.Text >= 250 And txtuno.Text <= 2500 Then
                    ' 250 gives 2.0376 × 250 + 4067 = 4576.4.
                    prezzo = 2.0376 * txtuno.Text + 4067
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 250 e 2500 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 500 And txtuno.Text <= 3450 Then
                    ' 500 gives 2.1689 × 500 + 3336 = 4420.45. That is less than the 5085.8 the
                    ' previous entry gives at 500.
                    prezzo = 2.1689 * txtuno.Text + 3336

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 500 e 3450 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 2 Then

                If txtuno.Text >= 590 And txtuno.Text <= 5000 Then
                    ' 590 gives 3.2005 × 590 + 11848 = 13736.295. The currency format rounds this
                    ' when it is shown.
                    prezzo = 3.2005 * txtuno.Text + 11848
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 590 e 5000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 3 Then
                If txtuno.Text >= 2.1 And txtuno.Text <= 14 Then
                    ' 2.1 gives 1296.6 × 2.1 + 4426 = 7148.86. This entry and the next two take
                    ' cubic metres, according to their messages, instead of litres.
                    prezzo = 1296.6 * txtuno.Text + 4426
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 2,1 e 14 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 4 Then
                ' At the top of the range, 30 gives 3804.7 × 30 − 20185 = 93956.
                If txtuno.Text >= 9 And txtuno.Text <= 30 Then
                    ' The constant is large and negative. 9 gives 34242.3 − 20185 = 14057.3, and
                    ' the minimum of 9 keeps the result positive.
                    prezzo = 3804.7 * txtuno.Text - 20185
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 9 e 30 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 5 Then
                If txtuno.Text >= 3 And txtuno.Text <= 12.9 Then
                    ' 3 gives 1623.6 × 3 + 4207 = 9077.8.
                    prezzo = 1623.6 * txtuno.Text + 4207
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3 e 12,9 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 6 Then
                If txtuno.Text >= 1790 And txtuno.Text <= 8000 Then
                    ' 1790 gives 1.7767 × 1790 + 3670 = 6850.293.
                    prezzo = 1.7767 * txtuno.Text + 3670
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1790 e 8000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 7 Then
                If txtuno.Text >= 2050 And txtuno.Text <= 12500 Then
                    ' 2050 gives 2.2274 × 2050 + 5329 = 9895.17.
                    prezzo = 2.2274 * txtuno.Text + 5329
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 2050 e 12500 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 8 Then
                If txtuno.Text >= 5840 And txtuno.Text <= 20150 Then
                    ' Shares its 5840 to 20150 range with the next entry. At 5840 this one gives
                    ' 23632.552 and the next gives 27829.952.
                    prezzo = 2.2203 * txtuno.Text + 10666
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5840 e 20150 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 9 Then
                If txtuno.Text >= 5840 And txtuno.Text <= 20150 Then
                    prezzo = 2.3553 * txtuno.Text + 14075
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5840 e 20150 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 10 Then
                If txtuno.Text >= 5840 And txtuno.Text <= 37000 Then
                    ' Shares the 5840 to 37000 range with the next entry. At 5840 this one gives
                    ' 20021.328 and the next gives 21726.288.
                    prezzo = 2.9492 * txtuno.Text + 2798
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5840 e 37000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 11 Then
                If txtuno.Text >= 5840 And txtuno.Text <= 37000 Then
                    prezzo = 3.2182 * txtuno.Text + 2932
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5840 e 37000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then

                'semovente stalla
                'semovente stalla
                'semovente stalla
                'semovente stalla
                'semovente stalla
                'semovente stalla
                If txtuno.Text >= 200 And txtuno.Text <= 4000 Then
                    ' 200 gives 2432.2 − 1537 = 895.2.
                    prezzo = 12.161 * txtuno.Text - 1537
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 200 e 4000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then

                If txtuno.Text >= 800 And txtuno.Text <= 6600 Then
                    ' This entry and the next two share the 17.291 slope and differ only in the
                    ' constant: 24000 here, 20000 and 28000 in the other two.
                    prezzo = 17.291 * txtuno.Text + 24000
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 e 6600 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 2 Then

                If txtuno.Text >= 800 And txtuno.Text <= 4000 Then
                    ' The upper bound here is 4000, against 6600 for its two neighbours. 800 gives
                    ' 17.291 × 800 + 20000 = 33832.8.
                    prezzo = 17.291 * txtuno.Text + 20000
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 e 4000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 3 Then

                If txtuno.Text >= 800 And txtuno.Text <= 6600 Then
                    prezzo = 17.291 * txtuno.Text + 28000
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 e 6600 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 4 Then

                ' At the lower bounds 83 and 1500, the formula below gives 69087.54 + 12255 +
                ' 52640 = 133982.54.
                If txtuno.Text >= 83 And txtuno.Text <= 221 Then
                    If txtdue.Text >= 1500 And txtdue.Text <= 6600 Then
                        ' Example: 100 and 3000 give 83238 + 24510 + 52640 = 160388.
                        prezzo = 832.38 * txtuno.Text + 8.17 * txtdue.Text + 52640

                    Else
                        ' Clearing only txtdue keeps txtuno, and the final If leaves the label
                        ' blank.
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1500 e 6600 L")
                        txtdue.Text = ""
                    End If

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 83 e 121 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 5 Then

                If txtuno.Text >= 300 And txtuno.Text <= 4000 Then
                    ' 300 gives 4.21 × 300 + 3549 = 4812.
                    prezzo = 4.21 * txtuno.Text + 3549
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 4000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 6 Then

                ' At the top of the range, 4000 gives 5.935 × 4000 + 5520 = 29260.
                If txtuno.Text >= 300 And txtuno.Text <= 4000 Then
                    ' This entry and the next share the 5.935 slope. The next one costs exactly
                    ' 7000 more for the same input.
                    prezzo = 5.935 * txtuno.Text + 5520
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 4000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 7 Then

                If txtuno.Text >= 300 And txtuno.Text <= 4000 Then
                    ' 300 gives 5.935 × 300 + 12520 = 14300.5.
                    prezzo = 5.935 * txtuno.Text + 12520
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 4000 L")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 8 Then

                ' This entry checks txtdue before txtuno, the reverse of most two-value entries,
                ' so the txtdue message comes first.
                If txtdue.Text >= 1 And txtdue.Text <= 8 Then
                    ' Reached only when txtdue is between 1 and 8. The test does not require a
                    ' whole number, so a value such as 2.5 also passes.
                    If txtuno.Text >= 300 And txtuno.Text <= 3200 Then
                        ' Example: 1000 and 4 give 15881.61 + 7483.8 + 24160.44 = 47525.85.
                        prezzo = 15881.61 + 7.4838 * txtuno.Text + 6040.11 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 3200 dm3")
                        txtuno.Text = ""
                    End If
                Else
                    ' Shown whatever txtuno holds, because txtuno is checked only after txtdue
                    ' passes.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1 e 8 lati parete")
                    txtdue.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 9 Then

                If txtuno.Text >= 50 And txtuno.Text <= 500 Then
                    ' 50 gives 15.16 × 50 + 962 = 1720.
                    prezzo = 15.16 * txtuno.Text + 962
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50kg e 500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then
                If txtuno.Text >= 1.5 And txtuno.Text <= 2.5 Then
                    ' 1.5 gives 618.75 × 1.5 + 1840 = 2768.125, and 2.5 gives 3386.875.
                    prezzo = 618.75 * txtuno.Text + 1840
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,5 e 2,5m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 1 Then
                ' Three pieces: linear up to 1350, a steeper stretch from 1351 to 1450, then a
                ' flat 36150 with no upper limit in the code. The middle piece joins the other
                ' two: 1350 gives 21403.75, 1351 gives 21550.36 and 1450 gives 36139. Only inputs
                ' below 190, or fractions between 1350 and 1351, reach the message.
                If txtuno.Text >= 190 And txtuno.Text <= 1350 Then
                    ' The lowest accepted value, 190, gives 15.765 × 190 + 121 = 3116.35.
                    prezzo = 15.765 * txtuno.Text + 121
                ElseIf txtuno.Text >= 1351 And txtuno.Text <= 1450 Then
                    prezzo = 147.36 * txtuno.Text - 177533
                ElseIf txtuno.Text > 1450 Then
                    prezzo = 36150
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 190kg e 7000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Exactly 2300 takes the first formula, so no number reaches the message branch.
                ' There is no lower limit, so an empty box (turned into 0) prices at 3205.
                If txtuno.Text <= 2300 Then
                    ' 2300 gives 13.2 × 2300 + 3205 = 33565. On the next branch, 3000 gives 21.47
                    ' × 3000 − 19359.2 = 45050.8.
                    prezzo = 13.2 * txtuno.Text + 3205
                ElseIf txtuno.Text > 2300 Then
                    prezzo = 21.47 * txtuno.Text - 19359.2
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra !")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 3 Then

                If txtuno.Text >= 300 And txtuno.Text <= 6300 Then
                    ' 300 gives 12.32 × 300 + 940 = 4636.
                    prezzo = 12.32 * txtuno.Text + 940
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300kg e 6300kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 4 Then

                ' At the top of the range, 13300 gives 12.428 × 13300 − 135 = 165157.4.
                If txtuno.Text >= 1600 And txtuno.Text <= 13300 Then
                    ' 1600 gives 19884.8 − 135 = 19749.8.
                    prezzo = 12.428 * txtuno.Text - 135
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1600kg e 13300kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 5 Then

                ' At the top of the range, 15400 gives 19.928 × 15400 − 22542 = 284349.2.
                If txtuno.Text >= 1700 And txtuno.Text <= 15400 Then
                    ' 1700 gives 33877.6 − 22542 = 11335.6.
                    prezzo = 19.928 * txtuno.Text - 22542
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1700kg e 15400kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 6 Then

                ' Flat 12084 up to 1032, then linear. 1033 gives 13.788 × 1033 − 2154 = 12089, so
                ' the step between the pieces is about 5.
                If txtuno.Text >= 400 And txtuno.Text <= 1032 Then
                    prezzo = 12084
                ElseIf txtuno.Text >= 1033 And txtuno.Text <= 7000 Then
                    ' At the top of the range, 7000 gives 13.788 × 7000 − 2154 = 94362.
                    prezzo = 13.788 * txtuno.Text - 2154

                Else
                    ' Reached below 400, above 7000, and for fractions between 1032 and 1033.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 400 e 7000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 7 Then

                If txtuno.Text >= 50 And txtuno.Text <= 150 Then
                    ' Fixed price. The range only gates it.
                    prezzo = 3360
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50 e 150kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 8 Then

                ' Linear up to 599, then flat. 599 gives 12889.2, close to the 12900 flat price.
                If txtuno.Text >= 150 And txtuno.Text <= 599 Then
                    prezzo = 21.224 * txtuno.Text + 176
                ElseIf txtuno.Text >= 600 And txtuno.Text <= 1000 Then
                    prezzo = 12900
                Else
                    ' Reached below 150, above 1000, and for fractions between 599 and 600.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150kg e 1000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 9 Then

                ' Four pieces that alternate linear and flat. 599 gives 17236.5 before the 17300
                ' plateau. 1501 gives 17302.6 and 1600 gives 20827 before the 20850 plateau. The
                ' boundaries are whole numbers, so a fraction between two pieces, such as 599.5,
                ' reaches the message.
                If txtuno.Text >= 150 And txtuno.Text <= 599 Then
                    ' 150 gives 30.904 × 150 − 1275 = 3360.6.
                    prezzo = 30.904 * txtuno.Text - 1275
                ElseIf txtuno.Text >= 600 And txtuno.Text <= 1500 Then
                    prezzo = 17300
                ElseIf txtuno.Text >= 1501 And txtuno.Text <= 1600 Then
                    prezzo = 35.6 * txtuno.Text - 36133
                ElseIf txtuno.Text >= 1601 And txtuno.Text <= 2200 Then
                    prezzo = 20850
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150kg e 2200kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 0 Then
                If txtuno.Text >= 10 And txtuno.Text <= 40 Then
                    ' 10 gives 4138.3 × 10 + 98926 = 140309.
                    prezzo = 4138.3 * txtuno.Text + 98926
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 10 m3 e 40 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 120 And txtuno.Text <= 252 Then
                    ' 120 gives 654.73 × 120 + 53046 = 131613.6. This entry takes horsepower,
                    ' according to its message, unlike the cubic-metre entries around it.
                    prezzo = 654.73 * txtuno.Text + 53046
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 120 e 252 CV")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 2 Then
                If txtuno.Text >= 11 And txtuno.Text <= 31 Then
                    ' 11 gives 6452.3 × 11 + 65340 = 136315.3.
                    prezzo = 6452.3 * txtuno.Text + 65340
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11 m3 e 31 m3")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 3 Then

                If txtuno.Text >= 3.5 And txtuno.Text <= 46 Then
                    ' This entry and the next share the 1902.5 slope. The next one costs exactly
                    ' 7250 more for the same input.
                    prezzo = 1902.5 * txtuno.Text + 7337
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3,5 m3 e 46 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 4 Then

                If txtuno.Text >= 3.5 And txtuno.Text <= 46 Then
                    ' 3.5 gives 1902.5 × 3.5 + 14587 = 21245.75.
                    prezzo = 1902.5 * txtuno.Text + 14587
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3,5 m3 e 46 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 5 Then

                If txtuno.Text >= 5 And txtuno.Text <= 24 Then
                    ' Shares the 5 to 24 range with the next entry but not the slope. At 5 this
                    ' one gives 23568 and the next gives 31149.5.
                    prezzo = 1466.4 * txtuno.Text + 16236
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5 m3 e 24 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 6 Then

                If txtuno.Text >= 5 And txtuno.Text <= 24 Then
                    prezzo = 1532.7 * txtuno.Text + 23486
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5 m3 e 24 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 7 Then

                If txtuno.Text >= 7 And txtuno.Text <= 50 Then
                    ' 7 gives 1461.2 × 7 + 17692 = 27920.4.
                    prezzo = 1461.2 * txtuno.Text + 17692
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 7 m3 e 50 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 And cmbsecondascelta.SelectedIndex = 0 Then

                If txtuno.Text >= 250 And txtuno.Text <= 10800 Then
                    ' 250 gives 6.221 × 250 + 4764 = 6319.25. cmbPrimaselez 6 has only this entry,
                    ' so any other second selection matches nothing and shows a zero price.
                    prezzo = 6.221 * txtuno.Text + 4764
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 250kg e 10800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 0 Then

                ' At the top of the range, 2500 gives 9.93 × 2500 − 2852 = 21973.
                If txtuno.Text >= 450 And txtuno.Text <= 2500 Then
                    ' 450 gives 4468.5 − 2852 = 1616.5.
                    prezzo = 9.93 * txtuno.Text - 2852
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 450 kg e 2500 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 1 Then


                If txtuno.Text >= 1100 And txtuno.Text <= 8000 Then
                    ' 1100 gives 6.4893 × 1100 + 2543 = 9681.23.
                    prezzo = 6.4893 * txtuno.Text + 2543
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1100 e 8000 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 2 Then
                If txtuno.Text >= 4800 And txtuno.Text <= 12000 Then
                    ' 4800 gives 5.6406 × 4800 + 16353 = 43427.88.
                    prezzo = 5.6406 * txtuno.Text + 16353
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 4800 e 12000 kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 3 Then


                If txtuno.Text >= 450 And txtuno.Text <= 3700 Then
                    ' 450 gives 6.2946 × 450 + 1526 = 4358.57.
                    prezzo = 6.2946 * txtuno.Text + 1526
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 450 e 3700 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 4 Then


                If txtuno.Text >= 1500 And txtuno.Text <= 8000 Then
                    ' 1500 gives 4.22 × 1500 + 1266 = 7596.
                    prezzo = 4.22 * txtuno.Text + 1266
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1500 e 8000 kg")
                    txtuno.Text = ""
                End If


            ElseIf cmbPrimaselez.SelectedIndex = 8 And cmbsecondascelta.SelectedIndex = 0 Then

                If txtuno.Text >= 62 And txtuno.Text <= 6000 Then
                    ' 62 gives 8.3844 × 62 + 325 = 844.8328, which the currency format rounds when
                    ' it is shown.
                    prezzo = 8.3844 * txtuno.Text + 325
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 62kg e 6000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 8 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Also checks txtdue first. txtdue takes the 9.7215 coefficient.
                If txtdue.Text >= 300 And txtdue.Text <= 1750 Then
                    ' According to its message, txtuno here is a length from 1 to 7. A weight
                    ' typed into the wrong box fails one of the two ranges.
                    If txtuno.Text >= 1 And txtuno.Text <= 7 Then
                        ' Example: 1000 and 3 give 9721.5 + 1578.93 + 452 = 11752.43.
                        prezzo = 9.7215 * txtdue.Text + 526.31 * txtuno.Text + 452
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1m e 7m")
                        txtuno.Text = ""
                    End If

                Else
                    ' Only txtdue is emptied. txtuno is not examined when txtdue fails.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300kg e 1750kg")
                    txtdue.Text = ""
                End If

            End If
        ElseIf cmdscelta.SelectedIndex = 2 Then

            'aratrici
            'aratrici
            'aratrici
            'aratrici
            'aratrici
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
                ' The entries under cmbPrimaselez 0 here mix linear formulas with fixed prices. At
                ' the top of this range, 430 gives 38.354 × 430 − 5195 = 11297.22.
                If txtuno.Text >= 280 And txtuno.Text <= 430 Then
                    ' 280 gives 10739.12 − 5195 = 5544.12.
                    prezzo = 38.354 * txtuno.Text - 5195
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 280kg e 430kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 210 And txtuno.Text <= 500 Then
                    ' 210 gives 16.613 × 210 + 1275 = 4763.73.
                    prezzo = 16.613 * txtuno.Text + 1275
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 210kg e 500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
                If txtuno.Text >= 320 And txtuno.Text <= 850 Then
                    ' 320 gives 17.651 × 320 + 5626 = 11274.32.
                    prezzo = 17.651 * txtuno.Text + 5626
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 320kg e 850kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
                ' At the top of the range, 850 gives 21.771 × 850 − 673 = 17832.35.
                If txtuno.Text >= 350 And txtuno.Text <= 850 Then
                    ' 350 gives 7619.85 − 673 = 6946.85.
                    prezzo = 21.771 * txtuno.Text - 673
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 350kg e 850kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 4 Then
                If txtuno.Text >= 50 And txtuno.Text <= 400 Then
                    ' 50 gives 18.035 × 50 + 1764 = 2665.75.
                    prezzo = 18.035 * txtuno.Text + 1764
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 320kg e 850kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 5 Then
                ' The fixed-price entries in this group require at least 1, so an empty box is
                ' rejected with a message.
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    ' The bound 9999999 is only a ceiling. Any numeric value from 1 up to it
                    ' yields 6116.
                    prezzo = 6116
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 6 Then
                If txtuno.Text >= 185 And txtuno.Text <= 350 Then
                    ' 185 gives 11.906 × 185 + 1785 = 3987.61.
                    prezzo = 11.906 * txtuno.Text + 1785
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso tra 185 e 350 kg ")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 7 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    ' Same gate as the other fixed-price entries in this group. Only the amount
                    ' differs.
                    prezzo = 1470
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 8 Then
                If txtuno.Text >= 290 And txtuno.Text <= 680 Then
                    ' 290 gives 5.6768 × 290 + 6567 = 8213.272.
                    prezzo = 5.6768 * txtuno.Text + 6567
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso tra 290 e 680 kg ")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 9 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    ' A value below 1, including the 0 that replaces an empty box, gets the
                    ' message instead of 12500.
                    prezzo = 12500
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 10 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    prezzo = 1100
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 11 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    prezzo = 1530
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 12 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    prezzo = 1682
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 13 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    prezzo = 489
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 14 Then
                If txtuno.Text >= 1 And txtuno.Text <= 9999999 Then
                    prezzo = 1893
                Else
                    MessageBox.Show("Il valore imputato deve essere copreso prezzo fisso")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then

                'erpici

                'erpici

                'erpici

                'erpici
                If txtuno.Text >= 180 And txtuno.Text <= 650 Then
                    ' 180 gives 18.164 × 180 + 3896 = 7165.52.
                    prezzo = 18.164 * txtuno.Text + 3896
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 180kg e 650kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 1 Then

                If txtuno.Text >= 6 And txtuno.Text <= 28 Then
                    ' 6 gives 247.16 × 6 + 11826 = 13308.96. The message gives no unit for this
                    ' range.
                    prezzo = 247.16 * txtuno.Text + 11826
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 6 e 28")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 2 Then

                ' A lower bound of 0 lets an empty box through, since it was turned into "0" at
                ' the top.
                If txtuno.Text >= 0 And txtuno.Text <= 950000000 Then
                    ' Non-numeric text has already been stopped at the top. Only a negative value
                    ' or one above 950000000 reaches the message here.
                    prezzo = 19810
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 3 Then

                If txtuno.Text >= 0 And txtuno.Text <= 950000000 Then
                    ' Same gate as the previous entry. Any accepted value gives 25000.
                    prezzo = 25000
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 4 Then

                If txtuno.Text >= 0 And txtuno.Text <= 950000000 Then
                    prezzo = 35000
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero")
                    txtuno.Text = ""
                End If
                'rulli

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then

                'rulli

                If txtuno.Text >= 50 And txtuno.Text <= 190 Then
                    ' 50 gives 23.337 × 50 + 1759 = 2925.85.
                    prezzo = 23.337 * txtuno.Text + 1759
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50kg e 190kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then

                If txtuno.Text >= 150 And txtuno.Text <= 550 Then
                    ' 150 gives 12.92 × 150 + 5434 = 7372.
                    prezzo = 12.92 * txtuno.Text + 5434
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150kg e 390kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 2 Then
                '**********************************
                '**********************************
                '************Terranova***********
                '********************************************************************
                '********************************************************************
                '********************************************************************
                '********************************************************************
                '********terranova**********


                If txtuno.Text >= 220 And txtuno.Text <= 840 Then
                    ' 220 gives 18.484 × 220 + 3612 = 7678.48.
                    prezzo = 18.484 * txtuno.Text + 3612
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 220kg e 840kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then
                'TM SEMINA
                'TM SEMINA
                'TM SEMINA
                'TM SEMINA
                'TM SEMINA
                'TM SEMINA
                'TM SEMINA

                If txtuno.Text >= 1.65 And txtuno.Text <= 5.7 Then
                    ' 1.65 gives 1042.7 × 1.65 + 3231 = 4951.455.
                    prezzo = 1042.7 * txtuno.Text + 3231
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,65 e 5,7 m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 1.8 And txtuno.Text <= 8.6 Then
                    ' 1.8 gives 1781.6 × 1.8 + 4203 = 7409.88.
                    prezzo = 1781.6 * txtuno.Text + 4203
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,8 e 8,6 m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 2 Then
                If txtuno.Text >= 1.46 And txtuno.Text <= 4.8 Then
                    ' 1.46 gives 1174.1 × 1.46 + 4029 = 5743.186.
                    prezzo = 1174.1 * txtuno.Text + 4029
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,46 e 4,8 m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 3 Then
                If txtuno.Text >= 1.4 And txtuno.Text <= 9.18 Then
                    ' 1.4 gives 1884 × 1.4 + 6921 = 9558.6.
                    prezzo = 1884 * txtuno.Text + 6921
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,4 e 9,18 m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then
                'Fustirapide //F.RAPIDA
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                If txtuno.Text >= 0 And txtuno.Text <= 9000000000 Then
                    ' Same fixed-price pattern with a lower bound of 0. The value only has to be
                    ' numeric and not above the limit.
                    prezzo = 7805
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 1 Then
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                If txtuno.Text >= 88 And txtuno.Text <= 380 Then
                    ' 88 gives 38.217 × 88 + 6401 = 9764.096.
                    prezzo = 38.217 * txtuno.Text + 6401
                Else

                    MessageBox.Show("Il valore imputato deve essere compreso tra 88 e 380 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 2 Then
                'Fustirapide
                'Fustirapide

                If txtuno.Text >= 190 And txtuno.Text <= 370 Then
                    ' 190 gives 32.029 × 190 + 17057 = 23142.51.
                    prezzo = 32.029 * txtuno.Text + 17057
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 190 e 370 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 3 Then
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide
                'Fustirapide

                If txtuno.Text >= 0 And txtuno.Text <= 9000000000 Then
                    ' 9000000000 is too large for Integer, so the literal is typed as Long. The
                    ' text is still converted to Double for the comparison.
                    prezzo = 16232
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 4 Then
                'Fustirapide
                'Fustirapide
                If txtuno.Text >= 0 And txtuno.Text <= 9000000000 Then
                    ' Accepts 0 like the other fixed-price entries with this bound.
                    prezzo = 26267
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 5 Then
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                If txtuno.Text >= 0 And txtuno.Text <= 9000000000 Then
                    prezzo = 21619
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero prezzo fisso")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 6 Then
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                'sollevatore, forche
                If txtuno.Text >= 0 And txtuno.Text <= 9000000000 Then
                    prezzo = 26520
                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero prezzo fisso")
                    txtuno.Text = ""
                End If
            End If


        ElseIf cmdscelta.SelectedIndex = 3 Then


            ' This section looks only at cmbPrimaselez. The second selection is ignored.
            If cmbPrimaselez.SelectedIndex = 0 Then
                'pirolisi
                'pirolisi
                'pirolisi
                'pirolisi
                'pirolisi
                'pirolisi
                If txtuno.Text >= 0.25 And txtuno.Text <= 0.9 Then
                    ' 0.25 gives 161 + 391 = 552.
                    prezzo = 644 * txtuno.Text + 391
                Else
                    ' Reached below 0.25 or above 0.9, including for the 0 that replaces an empty
                    ' box.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 0,25 kWe e 0,9 kWe")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then
                'cogenerazzione
                'cogenerazzione
                'cogenerazzione
                'cogenerazzione
                'cogenerazzione
                'cogenerazzione
                If txtuno.Text >= 0.38 And txtuno.Text <= 0.9 Then
                    ' 0.38 gives 601.81 + 247 = 848.81.
                    prezzo = 1583.7 * txtuno.Text + 247
                Else
                    ' Reached outside 0.38 to 0.9. Inside the range, the top value 0.9 gives
                    ' 1583.7 × 0.9 + 247 = 1672.33.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 0,38 kWe e 0,9 kWe")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                'ESSICCATORE
                'ESSICCATORE
                'ESSICCATORE
                'ESSICCATORE
                'ESSICCATORE
                'ESSICCATORE
                prezzo = 420.73
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                ' The range is checked but the price is fixed. The input only gates it.
                If txtuno.Text >= 25 And txtuno.Text <= 35 Then
                    prezzo = 20840
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 25CV e 35CV")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                ' Fixed price with no input check, so the typed value is never read.
                prezzo = 113240
            ElseIf cmbPrimaselez.SelectedIndex = 5 Then

                If txtuno.Text >= 153 And txtuno.Text <= 175 Then
                    ' Like the entry at index 3, txtuno only gates the fixed 274400 and does not
                    ' enter the price.
                    prezzo = 274400
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 153CV e 175CV")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 Then

                If txtuno.Text >= 11.3 And txtuno.Text <= 14.9 Then
                    ' The fractional bounds 11.3 and 14.9 only gate the fixed price 1554.74.
                    prezzo = 1554.74
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11,3kg e 14,9kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 Then

                ' At the top of the range, 2700 gives 7.7787 × 2700 + 21139 = 42141.49.
                If txtuno.Text >= 280 And txtuno.Text <= 2700 Then
                    ' 280 gives 2178.04 + 21139 = 23317.04.
                    prezzo = 7.7787 * txtuno.Text + 21139
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 280Kg e 2700kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 8 Then

                ' At the top of the range, 140 gives 462.96 × 140 + 29406 = 94220.4.
                If txtuno.Text >= 59 And txtuno.Text <= 140 Then
                    ' 59 gives 27314.64 + 29406 = 56720.64.
                    prezzo = 462.96 * txtuno.Text + 29406
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 59CV e 140CV")
                    txtuno.Text = ""
                End If
            End If
            ' sezione 4 - costruzioni
            ' sezione 4 - costruzioni
            ' sezione 4 - costruzioni  
            '******************************************************************** 
        ElseIf cmdscelta.SelectedIndex = 4 Then
            ' In this section, entries under cmbPrimaselez 0, 1, 3, 4, 6 and 13 test both
            ' selections. The rest test only the first, so any second selection reaches them.
            ' Every two-value entry here checks txtuno before txtdue.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
                ' At the lower bounds 490 and 1500, the formula gives 4240.82 + 975.1 + 885 =
                ' 6100.92.
                If txtuno.Text >= 490 And txtuno.Text <= 3650 Then
                    If txtdue.Text >= 1500 And txtdue.Text <= 8000 Then
                        ' Example: 1000 and 3000 give 4240.82 + 1990 + 1770 = 8000.82.
                        prezzo = 4240.82 + 1.99 * txtuno.Text + 0.59 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1500 e 8000 Kg")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 490 e 3650 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 1450 And txtuno.Text <= 6000 Then
                    ' 1450 gives 4.0192 × 1450 + 11346 = 17173.84.
                    prezzo = 4.0192 * txtuno.Text + 11346
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1450 e 6000 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
                If txtuno.Text >= 1900 And txtuno.Text <= 5500 Then
                    ' 1900 gives 2.7408 × 1900 + 14760 = 19967.52.
                    prezzo = 2.7408 * txtuno.Text + 14760
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1900 e 5500 Kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
                ' When txtuno passes but txtdue fails, only txtdue is emptied, and the final If
                ' then blanks the label.
                If txtuno.Text >= 1370 And txtuno.Text <= 6600 Then
                    If txtdue.Text >= 10500 And txtdue.Text <= 14000 Then
                        ' The large negative constant is offset by the required minimums. 1370 and
                        ' 10500 give −76314.2 + 19536.2 + 72345 = 15567.
                        prezzo = -76314.2 + 14.26 * txtuno.Text + 6.89 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 10500 e 14000 Kg")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1370 e 6600 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then
                ' At the top of the range, 2650 gives 5.13 × 2650 − 263.05 = 13331.45.
                If txtuno.Text >= 1150 And txtuno.Text <= 2650 Then
                    ' 1150 gives 5899.5 − 263.05 = 5636.45.
                    prezzo = 5.13 * txtuno.Text - 263.05
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1150 e 2650 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 1350 And txtuno.Text <= 3100 Then
                    ' 1350 gives 5.1 × 1350 + 1514.1 = 8399.1.
                    prezzo = 5.1 * txtuno.Text + 1514.1
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1350 kg e 3100 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 2 Then
                ' At the top of the range, 2550 gives 13.21 × 2550 − 5839.7 = 27845.8.
                If txtuno.Text >= 920 And txtuno.Text <= 2550 Then
                    ' 920 gives 12153.2 − 5839.7 = 6313.5.
                    prezzo = 13.21 * txtuno.Text - 5839.7
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 920kg e 2550kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                '***serre standard***
                If txtuno.Text >= 25 And txtuno.Text <= 200 Then
                    ' Reached for any second selection under cmbPrimaselez 2.
                    If txtdue.Text >= 4.2 And txtdue.Text <= 10.1 Then
                        ' Example: 100 and 6 give 28184.66 + 133420 + 23106.9 = 184711.56.
                        prezzo = 28184.66 + 1334.2 * txtuno.Text + 3851.15 * txtdue.Text
                    Else
                        ' Only txtdue is emptied. txtuno, already accepted, stays for the next
                        ' click.
                        MessageBox.Show("Il valore imputato deve essere compreso tra 4,2 e 10,1 m")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 25 e 200 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then
                'silos Chioccia
                If txtuno.Text >= 350 And txtuno.Text <= 750 Then
                    ' 350 gives 21601.22 + 81.57 × 350 = 50150.72.
                    prezzo = 21601.22 + 81.57 * txtuno.Text
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 350 e 750 mm")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then
                ' silos rivestimento
                If txtuno.Text >= 280 And txtuno.Text <= 2450 Then
                    ' At the lower bounds 280 and 300, the formula gives 41706.06 + 7666.4 + 5574
                    ' = 54946.46.
                    If txtdue.Text >= 300 And txtdue.Text <= 1020 Then
                        ' Example: 1000 and 500 give 41706.06 + 27380 + 9290 = 78376.06.
                        prezzo = 41706.06 + 27.38 * txtuno.Text + 18.58 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 1020 mm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 280 e 2450 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then
                'gru semovente
                ' gru semovente
                If txtuno.Text >= 3.8 And txtuno.Text <= 9.8 Then
                    ' At the upper bounds 9.8 and 125, the formula gives −9193.15 + 35857.5 +
                    ' 27565.832 = 54230.182.
                    If txtdue.Text >= 12.9 And txtdue.Text <= 125 Then
                        ' txtdue feeds the 286.86 term and txtuno the 2812.84 term. At the
                        ' minimums 3.8 and 12.9, −9193.15 + 3700.49 + 10688.79 = 5196.14.
                        prezzo = -9193.15 + 286.86 * txtdue.Text + 2812.84 * txtuno.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 12,9 e 125 kNm ")
                        txtdue.Text = ""
                    End If

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3,8 e 9,8 m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 1 Then
                If txtuno.Text >= 13 And txtuno.Text <= 85 Then
                    ' 13 gives 5667.8 + 247.87 × 13 = 8890.11.
                    prezzo = 5667.8 + 247.87 * txtuno.Text
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 13 e 85 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 2 Then

                If txtuno.Text >= 4 And txtuno.Text <= 9.5 Then
                    ' At the upper bounds 9.5 and 102, the formula gives −3654.22 + 14477.88 +
                    ' 29908.185 = 40731.845.
                    If txtdue.Text >= 11 And txtdue.Text <= 102 Then
                        ' At the minimums 4 and 11, −3654.22 + 1561.34 + 12592.92 = 10500.04.
                        prezzo = -3654.22 + 141.94 * txtdue.Text + 3148.23 * txtuno.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 11 e 102 KNm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 4 e 9,5 m")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 5 Then
                ' Reached for any second selection. 800 gives 3627.84 − 3323.8 = 304.04.
                If txtuno.Text >= 800 And txtuno.Text <= 2322 Then
                    prezzo = 4.5348 * txtuno.Text - 3323.8
                Else
                    ' Reached for any value outside 800 to 2322, whatever the second selection is.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 e 2322 mm")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 And cmbsecondascelta.SelectedIndex = 0 Then
                ' muletto euro
                'muletto euro
                If txtuno.Text >= 95 And txtuno.Text <= 170 Then
                    ' 95 gives 125856 − 17590 = 108266.
                    prezzo = 1324.8 * txtuno.Text - 17590
                Else
                    ' Reached outside 95 to 170. Inside the range, the top value 170 gives 1324.8
                    ' × 170 − 17590 = 207626.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 95 e 170 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 And cmbsecondascelta.SelectedIndex = 1 Then
                ' muletto pesante
                'muletto pesante
                If txtuno.Text >= 1900 And txtuno.Text <= 2900 Then
                    ' 1900 gives 25.932 × 1900 + 6562.7 = 55833.5.
                    prezzo = 25.932 * txtuno.Text + 6562.7
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1900 e 2900 kg")
                    txtuno.Text = ""
                End If
                ' retro escavatore
            ElseIf cmbPrimaselez.SelectedIndex = 7 Then
                ' retro escavatore
                If txtuno.Text >= 400 And txtuno.Text <= 1100 Then
                    ' Reached for any second selection under cmbPrimaselez 7. The same holds for
                    ' the single-formula entries after it.
                    prezzo = 223.88 * txtuno.Text + 39893
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 400 e 1100 m")
                    txtuno.Text = ""
                End If
                'minipala
            ElseIf cmbPrimaselez.SelectedIndex = 8 Then

                'minipala
                If txtuno.Text >= 30 And txtuno.Text <= 170 Then
                    ' 30 gives 4321.2 − 2628.1 = 1693.1.
                    prezzo = 144.04 * txtuno.Text - 2628.1
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 30 e 170 kN")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 9 Then
                'nebulizzatore
                If txtuno.Text >= 1.4 And txtuno.Text <= 4.8 Then
                    ' 1.4 gives 1545.32 − 1102.9 = 442.42.
                    prezzo = 1103.8 * txtuno.Text - 1102.9
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,4 e 4,8 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 10 Then
                'vaglio
                If txtuno.Text >= 1 And txtuno.Text <= 6.4 Then
                    ' 1 gives 207.99 + 126.95 = 334.94, and 6.4 gives 1458.086.
                    prezzo = 207.99 * txtuno.Text + 126.95
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1 e 6,4 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 11 Then
                'rimorchio
                If txtuno.Text >= 110 And txtuno.Text <= 4500 Then
                    ' 110 gives 1628.66 − 318.41 = 1310.25.
                    prezzo = 14.806 * txtuno.Text - 318.41
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 110 e 4500 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 12 Then
                'bilancia suini
                If txtuno.Text >= 150 And txtuno.Text <= 890 Then
                    ' At the lower bounds 150 and 1500, the formula gives 8679.27 + 3411 + 3450 =
                    ' 15540.27.
                    If txtdue.Text >= 1500 And txtdue.Text <= 4500 Then
                        ' Example: 500 and 3000 give 8679.27 + 11370 + 6900 = 26949.27.
                        prezzo = 8679.27 + 22.74 * txtuno.Text + 2.3 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1500 e 4500 Kg")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150 e 890 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 13 And cmbsecondascelta.SelectedIndex = 0 Then
                'rotoballe quadre
                If txtuno.Text >= 455 And txtuno.Text <= 18000 Then
                    If txtdue.Text >= 130 And txtdue.Text <= 800 Then
                        ' At the minimums 455 and 130, −3776.34 + 8326.5 + 7554.3 = 12104.46.
                        prezzo = -3776.34 + 18.3 * txtuno.Text + 58.11 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 130 e 800 mm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 455 e 18000 Kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 13 And cmbsecondascelta.SelectedIndex = 1 Then
                'rotoballe Rotorapide
                If txtuno.Text >= 295 And txtuno.Text <= 16000 Then
                    If txtdue.Text >= 130 And txtdue.Text <= 800 Then
                        ' At the minimums 295 and 130, −4120.88 + 3433.8 + 7098 = 6410.92.
                        prezzo = -4120.88 + 11.64 * txtuno.Text + 54.6 * txtdue.Text
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 130 e 800 mm")
                        txtdue.Text = ""
                    End If
                Else
                    ' Under cmbPrimaselez 13, a second selection other than 0 or 1 matches no
                    ' branch, and the label shows a zero price.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 295 e 16000 Kg")
                    txtuno.Text = ""
                End If
            End If
        End If
        ' {0:C} formats with the current culture's currency symbol and decimal digits, so the same
        ' price reads differently on machines with other regional settings.
        Dim stringa As String
        '*****************************************************************************************************************************************************

        '*****************************************************************************************************************************************************
        '*****************************************************************************************************************************************************

        stringa = String.Format("Prezzo di riferimento {0:C}", prezzo)
        ' Any combination that left prezzo at 0 is shown as a zero price, followed by Label6's
        ' text. A failed range check has emptied a box, and then the label is left empty.
        If txtuno.Text = "" Or txtdue.Text = "" Then
            ' This check runs after all branches. Any message branch that emptied a box therefore
            ' also empties the label, and the 0 left in prezzo is never shown.
            prnlistino.Text = ""
        Else
            ' Label6.Text is appended as it stands, because this handler never sets it.
            prnlistino.Text = stringa + " - " + Label6.Text
        End If
    End Sub

End Class
