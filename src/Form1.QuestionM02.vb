' Builds a random 9x9 grid in which no digit repeats in a row, column or 3x3 box, using trial
' placement with rejection. Each round picks a random cell and digit and writes them into QI and
' the answer box. It then recomputes DTAna and DTAdd and runs a series of checks over QI, DTAna
' and a merged QI/DTAdd grid. Any failed check restores the cell's previous value and repeats the
' round. A round is accepted only when the chosen cell was empty, so 81 accepted rounds fill every
' cell, unless the 1000-attempt cap ends the loop first. The final grid is then pushed to the
' answer boxes, the analysis arrays are rebuilt, and the display routines run.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------------
    Private Sub ButtonM02_Click(sender As Object, e As EventArgs) Handles cmd22MakeQuestionM02.Click 'make question
        ' i and j serve only as loop counters: for the grid reset, and then for the loops that
        ' discard random numbers.
        Dim i, j As Integer
        ' Indices run 0 to 9, but only 1 to 9 are used; it holds the merged grid built later in
        ' each round.
        Dim intTemp(9, 9) As Integer

        ' The handler keeps the UI thread busy until the whole loop ends, so each Update call
        ' forces a repaint now rather than after the click returns.
        ButtonColorReset()
        cmd22MakeQuestionM02.BackColor = Drawing.Color.Violet
        cmd22MakeQuestionM02.Update()

        '---------------------------------------------------------------------------
        '----------ProgressBar1-----------------------------------------------------
        ProgressBar1.Maximum = 81
        '----------------------------------------------------------------

        Dim numloop2 As Integer
        Dim number_done As Integer
        Dim r1, c1, r2, c2 As Integer
        Dim test_r_qp As Integer
        Dim test_c_qp As Integer
        Dim flag_p As Integer
        Dim flag_backtrack As Integer
        Dim temp_r, temp_c As Integer
        Dim start_r_loop, start_c_loop, end_r_loop, end_c_loop As Integer
        Dim TimeCOUNT As Integer

        ' For any language value other than "E" or "J", Label9 keeps its old text.
        If language = "E" Then Label9.Text = "Now caluculating!"
        If language = "J" Then Label9.Text = "計算中です"
        Label9.Update()

        Label15.Text = ""
        Label15.Update()

        Label16.Text = ""
        Label16.Update()

        '--------------------------------------------------
        For i = 1 To 9
            For j = 1 To 9
                ' Zero marks an empty cell. A leftover digit from an earlier grid would make every
                ' later round that picks this cell fail the emptiness test.
                QI(i, j) = 0
                TBAns(i, j).Text = ""
                TBAns(i, j).ForeColor = Drawing.Color.DarkSlateGray
                TBAns(i, j).Update()
                ' Only slot 5 of DTAdd is cleared here, and slot 5 is the one the merged-grid
                ' check reads.
                DTAdd(i, j, 5) = 0
                TBAdd(i, j).Text = ""
                TBAdd(i, j).Update()
            Next j
        Next i

        ' Counts accepted rounds only; rejected rounds leave it unchanged.
        number_done = 0

        ' Counts every attempt, accepted or rejected, and drives the 1000-attempt cap at the end
        ' of the loop.
        TimeCOUNT = 0

        ' A rejected round decrements numloop2, so the loop ends only after 81 accepted rounds.
        ' For example, 81 successes and 40 rejections take 121 passes.
        For numloop2 = 1 To 81
            ' Shows the number of accepted rounds so far. After a rejection the same value is
            ' shown again on the next pass.
            ProgressBar1.Value = numloop2
            ProgressBar1.Update()
            '---------------------------------------------------------------------------------

            For i = 1 To 1 + (Second(Now) Mod 9)
                ' Discards between 1 and 9 random values, depending on the clock's current second.
                ' At second 47, 47 Mod 9 = 2, so three values are drawn. The rounded value stored
                ' in flag_p is never read before flag_p is reused as a loop counter.
                flag_p = Rnd()
            Next i

            flag_backtrack = 0
            ' Rnd returns a value in [0, 1), so 1 + Int(9 * Rnd()) lies in 1..9. For example, 0.73
            ' gives Int(6.57) = 6, so the row is 7.
            test_r_qp = 1 + Int((9 * Rnd()))
            For i = 1 To 1 + (Second(Now) Mod 9)
                flag_p = Rnd()
            Next i
            test_c_qp = 1 + Int((9 * Rnd()))
            For i = 1 To 1 + (Second(Now) Mod 9)
                flag_p = Rnd()
            Next i

            ' QP keeps the cell's old value, both to restore it on rejection and to tell whether
            ' the cell was empty.
            QP(test_r_qp, test_c_qp) = QI(test_r_qp, test_c_qp)

            ' The digit is drawn with the same 1..9 formula and may repeat the old value or clash
            ' with neighbours; the checks below decide whether it stays.
            QI(test_r_qp, test_c_qp) = 1 + Int((9 * Rnd()))

            TBAns(test_r_qp, test_c_qp).Text = QI(test_r_qp, test_c_qp)

            ' DTAna must reflect the new QI before the candidate checks below read it.
            Call QItoDTAna_Calc() 'you must use this subroutine

            Call DTAnatoDTAdd()

            ' A nonzero old value means the round overwrote a filled cell. Rejecting it guarantees
            ' that each accepted round fills a new cell.
            If QP(test_r_qp, test_c_qp) <> 0 Then
                flag_backtrack = 1
            End If


            '----------------------------------------------------------------------
            'Checking all rows and columns having double numbers.
            '----------------------------------------------------------------------

            For flag_p = 1 To 9

                ' Scans the chosen cell's column, skipping the cell itself, for the same digit.
                If test_r_qp <> flag_p And QI(flag_p, test_c_qp) = QI(test_r_qp, test_c_qp) Then

                    flag_backtrack = 1
                End If

            Next flag_p
            '----------------------------------------------------------------------
            For flag_p = 1 To 9

                ' Scans the chosen cell's row, skipping the cell itself, for the same digit.
                If test_c_qp <> flag_p And QI(test_r_qp, flag_p) = QI(test_r_qp, test_c_qp) Then

                    flag_backtrack = 1
                End If

            Next flag_p
            '----------------------------------------------------------------------

            start_r_loop = 1 + (3 * (Int((test_r_qp - 1) / 3)))
            ' The box bounds come from integer division by 3. For a row of 5, Int(4 / 3) = 1, so
            ' the box rows are 4 to 6; for a row of 9, Int(8 / 3) = 2, so they are 7 to 9.
            start_c_loop = 1 + (3 * (Int((test_c_qp - 1) / 3)))
            end_r_loop = 3 + (3 * (Int((test_r_qp - 1) / 3)))
            end_c_loop = 3 + (3 * (Int((test_c_qp - 1) / 3)))

            ' The test requires both the row and the column to differ, so only the four box cells
            ' off the chosen row and column are compared; the other box cells were already covered
            ' by the row and column scans.
            For temp_r = start_r_loop To end_r_loop
                For temp_c = start_c_loop To end_c_loop

                    '-------------------------------------------------------------------------

                    If test_r_qp <> temp_r And test_c_qp <> temp_c And QI(temp_r, temp_c) = QI(test_r_qp, test_c_qp) Then

                        flag_backtrack = 1
                    End If

                Next temp_c
            Next temp_r
            '----------------------------------------------------------------------
            'Checking if there any lack of number in 9x9 cells.
            '----------------------------------------------------------------------
            For r1 = 1 To 9
                For c1 = 1 To 9
                    ' Rejects the round when an empty cell has all nine DTAna entries positive,
                    ' meaning no digit index holds a zero. VB's And does not short-circuit, so all
                    ' ten terms are evaluated for every cell.
                    If QI(r1, c1) = 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c1, 9) > 0 Then
                        flag_backtrack = 1
                    End If
                Next c1
            Next r1


            '-------------------------------------------------------------------
            'How many same number exist the same row
            '-------------------------------------------------------------------
            For r1 = 1 To 9
                ' Here r1 and r2 vary while c1 is fixed, so each pair is two different cells of
                ' the same column. Each of the nine tests handles one digit index k and rejects
                ' when both cells have zero at k and positive values at the other eight. Every
                ' pair is visited in both orders.
                For c1 = 1 To 9
                    For r2 = 1 To 9
                        If r1 <> r2 And DTAna(r2, c1, 1) = 0 And DTAna(r1, c1, 1) = 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) = 0 And DTAna(r1, c1, 2) = 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) = 0 And DTAna(r1, c1, 3) = 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If

                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) = 0 And DTAna(r1, c1, 4) = 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) = 0 And DTAna(r1, c1, 5) = 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) = 0 And DTAna(r1, c1, 6) = 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) = 0 And DTAna(r1, c1, 7) = 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) = 0 And DTAna(r1, c1, 8) = 0 And DTAna(r2, c1, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If r1 <> r2 And DTAna(r2, c1, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c1, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c1, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c1, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c1, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c1, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c1, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c1, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c1, 9) = 0 And DTAna(r1, c1, 9) = 0 Then
                            flag_backtrack = 1
                        End If

                    Next r2
                Next c1
            Next r1
            '-------------------------------------------------------------------
            'How many same number exist the same column
            '-------------------------------------------------------------------
            For r1 = 1 To 9
                ' Same test as the previous block, but c1 and c2 vary with r1 fixed, so the pairs
                ' are two cells of the same row.
                For c1 = 1 To 9
                    For c2 = 1 To 9
                        If c1 <> c2 And DTAna(r1, c2, 1) = 0 And DTAna(r1, c1, 1) = 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) = 0 And DTAna(r1, c1, 2) = 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) = 0 And DTAna(r1, c1, 3) = 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If

                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) = 0 And DTAna(r1, c1, 4) = 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) = 0 And DTAna(r1, c1, 5) = 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) = 0 And DTAna(r1, c1, 6) = 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) = 0 And DTAna(r1, c1, 7) = 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) = 0 And DTAna(r1, c1, 8) = 0 And DTAna(r1, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                            flag_backtrack = 1
                        End If
                        If c1 <> c2 And DTAna(r1, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r1, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r1, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r1, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r1, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r1, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r1, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r1, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r1, c2, 9) = 0 And DTAna(r1, c1, 9) = 0 Then
                            flag_backtrack = 1
                        End If

                    Next c2
                Next c1
            Next r1

            '-------------------------------------------------------------------
            'How many same number exist the same 3x3cells
            '-------------------------------------------------------------------
            For r1 = 1 To 9
                ' Same test over cells sharing a 3x3 box. The r1 <> r2 condition skips the cell
                ' itself and its same-row neighbours in the box; those pairs are already compared
                ' by the row block.
                For c1 = 1 To 9
                    ' The box bounds are derived as before: r1 = 5 gives rows 4 to 6.
                    start_r_loop = 1 + (3 * (Int((r1 - 1) / 3)))
                    end_r_loop = 3 + (3 * (Int((r1 - 1) / 3)))
                    start_c_loop = 1 + (3 * (Int((c1 - 1) / 3)))
                    end_c_loop = 3 + (3 * (Int((c1 - 1) / 3)))
                    For r2 = start_r_loop To end_r_loop
                        For c2 = start_c_loop To end_c_loop
                            If r1 <> r2 And DTAna(r2, c2, 1) = 0 And DTAna(r1, c1, 1) = 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) = 0 And DTAna(r1, c1, 2) = 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) = 0 And DTAna(r1, c1, 3) = 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If

                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) = 0 And DTAna(r1, c1, 4) = 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) = 0 And DTAna(r1, c1, 5) = 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) = 0 And DTAna(r1, c1, 6) = 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) = 0 And DTAna(r1, c1, 7) = 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) = 0 And DTAna(r1, c1, 8) = 0 And DTAna(r2, c2, 9) > 0 And DTAna(r1, c1, 9) > 0 Then
                                flag_backtrack = 1
                            End If
                            If r1 <> r2 And DTAna(r2, c2, 1) > 0 And DTAna(r1, c1, 1) > 0 And DTAna(r2, c2, 2) > 0 And DTAna(r1, c1, 2) > 0 And DTAna(r2, c2, 3) > 0 And DTAna(r1, c1, 3) > 0 And DTAna(r2, c2, 4) > 0 And DTAna(r1, c1, 4) > 0 And DTAna(r2, c2, 5) > 0 And DTAna(r1, c1, 5) > 0 And DTAna(r2, c2, 6) > 0 And DTAna(r1, c1, 6) > 0 And DTAna(r2, c2, 7) > 0 And DTAna(r1, c1, 7) > 0 And DTAna(r2, c2, 8) > 0 And DTAna(r1, c1, 8) > 0 And DTAna(r2, c2, 9) = 0 And DTAna(r1, c1, 9) = 0 Then
                                flag_backtrack = 1
                            End If
                        Next c2
                    Next r2
                Next c1
            Next r1

            '-------------------------------------------------------------------
            'Same numbers including the added numbers
            '-------------------------------------------------------------------
            For r1 = 1 To 9
                ' Builds a merged grid: an empty cell takes the value in DTAdd slot 5 when that
                ' value is positive; otherwise the cell keeps its QI value, including zero.
                For c1 = 1 To 9
                    If QI(r1, c1) = 0 And DTAdd(r1, c1, 5) > 0 Then
                        intTemp(r1, c1) = DTAdd(r1, c1, 5)
                    Else
                        intTemp(r1, c1) = QI(r1, c1)
                    End If
                Next c1
            Next r1

            ' Rejects the round on any repeated nonzero value in the merged grid. The checks cover
            ' same-column cells outside the box, same-row cells outside the box, and every other
            ' cell inside the box. Zeros never match, so empty cells cause no conflict.
            For r1 = 1 To 9
                For c1 = 1 To 9
                    start_r_loop = 1 + (3 * (Int((r1 - 1) / 3)))
                    end_r_loop = 3 + (3 * (Int((r1 - 1) / 3)))
                    start_c_loop = 1 + (3 * (Int((c1 - 1) / 3)))
                    end_c_loop = 3 + (3 * (Int((c1 - 1) / 3)))
                    For r2 = 1 To 9
                        For c2 = 1 To 9
                            ' Row and column pairs inside the box are left to the box test below,
                            ' so no pair is counted by two tests.
                            If r2 < start_r_loop Or r2 > end_r_loop Then
                                If r2 <> r1 And c2 = c1 And intTemp(r2, c2) = intTemp(r1, c1) And intTemp(r1, c1) <> 0 And intTemp(r2, c2) <> 0 Then flag_backtrack = 1
                            End If
                            If c2 < start_c_loop Or c2 > end_c_loop Then
                                If r2 = r1 And c2 <> c1 And intTemp(r2, c2) = intTemp(r1, c1) And intTemp(r1, c1) <> 0 And intTemp(r2, c2) <> 0 Then flag_backtrack = 1
                            End If
                            ' The empty Then branch only excludes the cell from being compared
                            ' with itself.
                            If r2 = r1 And c2 = c1 Then
                            Else
                                If r2 >= start_r_loop And r2 <= end_r_loop And c2 >= start_c_loop And c2 <= end_c_loop And intTemp(r2, c2) = intTemp(r1, c1) And intTemp(r1, c1) <> 0 And intTemp(r2, c2) <> 0 Then flag_backtrack = 1
                            End If
                        Next c2
                    Next r2
                Next c1
            Next r1

            '-------------------------------------------------------------------
            If flag_backtrack = 1 Then
                ' Restores the old value (zero for a previously empty cell) in both QI and the
                ' answer box.
                QI(test_r_qp, test_c_qp) = QP(test_r_qp, test_c_qp)
                TBAns(test_r_qp, test_c_qp).Text = QI(test_r_qp, test_c_qp)
            End If

            ' Rebuilds DTAna from the restored QI, so the next round's checks do not see the
            ' rejected digit.
            If flag_backtrack = 1 Then Call QItoDTAna_Calc()
            ' Undoes the coming Next increment so that the same step repeats. If step 12 is
            ' rejected, numloop2 becomes 11 and Next sets it back to 12.
            If flag_backtrack = 1 Then numloop2 = numloop2 - 1
            If flag_backtrack = 0 Then number_done = number_done + 1
            TimeCOUNT = TimeCOUNT + 1
            ' Once 1001 attempts have run, the bar is forced full, the current QI is shown and the
            ' loop exits. In that case some cells can still be zero.
            If TimeCOUNT > 1000 Then ProgressBar1.Value = ProgressBar1.Maximum
            If TimeCOUNT > 1000 Then Call QItoTBAns()
            If TimeCOUNT > 1000 Then Exit For
        Next numloop2


        ' On the capped path this repeats the display done just before the Exit For.
        Call QItoTBAns() 'QI(i, j) --- > TBAns(i, j).Text

        ' After the loop, QItoDTAna is used rather than the QItoDTAna_Calc routine that ran inside
        ' it.
        Call QItoDTAna() 'QI --->DTAna & DTAdd 

        Call DTAnatoDTAdd() 'above two are done

        ' StartView runs only after QI, DTAna and DTAdd hold the finished grid.
        Call StartView() '2015/12/10

        ' The answer boxes were just filled from QI, so the grid read back here is the one built
        ' above.
        call TBAnstoQI()
        ' Shiji runs twice, once before and once after startpush is set to 1, so the two calls see
        ' different startpush values and their order must be kept.
        Call Shiji()

        startpush = 1
        Call Shiji()

    End Sub

End Class
