' Builds a new puzzle in the 9 by 9 grid QI when the make-question button is clicked, retrying
' until a deduction pass can refill every cleared cell. Each attempt writes a complete grid from a
' shifted digit pattern and keeps a copy in QP. It then clears random cells and runs up to 99
' passes. Each pass reads DTAna, records per-cell results in DTAdd slots 1 to 5, and writes the
' digits it finds into QI. An attempt is kept only when no QI cell is left at 0; otherwise a new
' attempt starts, up to 100000 in all.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ButtonM04_Click(sender As Object, e As EventArgs) Handles cmd23MakeQuestionM04.Click
        Call ButtonColorReset()
        cmd23MakeQuestionM04.BackColor = Color.Violet
        cmd23MakeQuestionM04.Update()
        ' The bar tracks the pass counter basho, which runs 1 to 99, so its maximum matches that
        ' range.
        ProgressBar1.Maximum = 99
        Dim PNo As Integer
        ' Each pass of this loop is one full attempt: build, clear and solve. The loop exits early
        ' at the first attempt whose grid ends with no empty cell.
        For PNo = 1 To 100000
            Dim h As Integer
            Dim i As Integer
            Dim remo As Integer
            Dim t As Integer
            Dim c As Integer
            Dim d As Integer
            Dim f As Integer
            Dim g As Integer
            Dim Nseep As Integer
            Dim p As Integer
            Dim q As Integer
            Dim v As Integer
            Dim w As Integer
            Dim mcheck As Integer
            Dim mcheckx As Integer
            Dim m1 As Integer
            Dim basho As Integer
            Dim remmember As Integer
            ' Rnd returns a value in [0,1), so Nseep is a shift from 0 to 8. remo is 0 or 1, each
            ' with about even odds, and picks which of the two fill loops below writes the grid.
            Nseep = Int(9 * Rnd())
            remo = Int(0.5 + Rnd())
            h = 1
            ' When remo is 1, the value depends on the row h plus a fixed offset per column. The
            ' offsets for columns 1 to 9 are 0,6,3,8,5,2,7,4,1, and a result of 0 mod 9 is shown
            ' as 9. Every row, column and 3x3 block gets each digit once. For example, with Nseep
            ' 0: cell (1,1) is 1, cell (9,1) is 9, and cell (1,2) is 7.
            Do Until h > 9
                i = 1
                Do Until i > 9
                    If i = 1 And remo = 1 Then
                        If (h + Nseep) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep) Mod 9
                        End If
                    End If
                    If i = 2 And remo = 1 Then
                        If (h + Nseep + 6) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 6) Mod 9
                        End If
                    End If
                    If i = 3 And remo = 1 Then
                        If (h + Nseep + 3) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 3) Mod 9
                        End If
                    End If
                    If i = 4 And remo = 1 Then
                        If (h + Nseep + 8) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 8) Mod 9
                        End If
                    End If
                    If i = 5 And remo = 1 Then
                        If (h + Nseep + 5) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 5) Mod 9
                        End If
                    End If
                    If i = 6 And remo = 1 Then
                        If (h + Nseep + 2) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 2) Mod 9
                        End If
                    End If
                    If i = 7 And remo = 1 Then
                        If (h + Nseep + 7) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 7) Mod 9
                        End If
                    End If
                    If i = 8 And remo = 1 Then
                        If (h + Nseep + 4) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 4) Mod 9
                        End If
                    End If
                    If i = 9 And remo = 1 Then
                        If (h + Nseep + 1) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (h + Nseep + 1) Mod 9
                        End If
                    End If
                    i = i + 1
                Loop
                h = h + 1
            Loop
            ' When remo is 0, this is the same pattern transposed: the column i supplies the base
            ' and the row h picks the offset. Both loops always run, but only the one matching
            ' remo writes any cell.
            i = 1
            Do Until i > 9
                h = 1
                Do Until h > 9
                    If h = 1 And remo = 0 Then
                        If (i + Nseep) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep) Mod 9
                        End If
                    End If
                    If h = 2 And remo = 0 Then
                        If (i + Nseep + 6) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 6) Mod 9
                        End If
                    End If
                    If h = 3 And remo = 0 Then
                        If (i + Nseep + 3) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 3) Mod 9
                        End If
                    End If
                    If h = 4 And remo = 0 Then
                        If (i + Nseep + 8) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 8) Mod 9
                        End If
                    End If
                    If h = 5 And remo = 0 Then
                        If (i + Nseep + 5) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 5) Mod 9
                        End If
                    End If
                    If h = 6 And remo = 0 Then
                        If (i + Nseep + 2) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 2) Mod 9
                        End If
                    End If
                    If h = 7 And remo = 0 Then
                        If (i + Nseep + 7) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 7) Mod 9
                        End If
                    End If
                    If h = 8 And remo = 0 Then
                        If (i + Nseep + 4) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 4) Mod 9
                        End If
                    End If
                    If h = 9 And remo = 0 Then
                        If (i + Nseep + 1) Mod 9 = 0 Then
                            QI(h, i) = 9
                        Else
                            QI(h, i) = (i + Nseep + 1) Mod 9
                        End If
                    End If
                    h = h + 1
                Loop
                i = i + 1
            Loop
            ' QP keeps the full grid before any cells are cleared, so it still holds every digit
            ' after QI is blanked.
            h = 1
            Do Until h > 9
                i = 1
                Do Until i > 9
                    QP(h, i) = QI(h, i)
                    i = i + 1
                Loop
                h = h + 1
            Loop
            ' The upper bound is evaluated once, giving 27 to 35. When a pick clears a filled
            ' cell, h is stepped back, so the counter advances only on picks that land on an
            ' already empty cell. The loop ends after that many such picks.
            For h = 1 To 27 + Int(9 * Rnd())
                p = 1 + Int(9 * Rnd())
                q = 1 + Int(9 * Rnd())
                If QI(p, q) <> 0 Then
                    QI(p, q) = 0
                    h = h - 1
                End If
            Next

            Call QItoTBAns()
            Call StartView()

            ProgressBar1.Maximum = 99
            ' Each pass can fill more cells, because later passes see the digits that earlier
            ' passes placed.
            For basho = 1 To 99
                ProgressBar1.Value = basho
                ' DTAna is rebuilt from the current QI at the start of every pass, so the tests
                ' below read this pass's state.
                Call QItoDTAna_Calc()
                For h = 1 To 9
                    For i = 1 To 9
                        ' d..c and g..f are the first and last row and column of the 3x3 block
                        ' holding (h,i). For example, h=5 gives d=4 and c=6.
                        d = 1 + 3 * Int((h - 1) / 3)
                        c = 3 + 3 * Int((h - 1) / 3)
                        g = 1 + 3 * Int((i - 1) / 3)
                        f = 3 + 3 * Int((i - 1) / 3)
                        ' All five slots, including slot 5, are zeroed for every cell, so results
                        ' from the previous pass never carry over.
                        For t = 1 To 5
                            DTAdd(h, i, t) = 0 'Initialize DTAdd
                        Next
                        mcheck = 0
                        remmember = 0
                        ' Slot 1 receives the digit m1 only when it is the single digit with a
                        ' zero DTAna entry for this cell; zero or several such digits leave the
                        ' slot at 0.
                        For m1 = 1 To 9
                            If DTAna(h, i, m1) = 0 Then
                                mcheck = mcheck + 1
                                remmember = m1
                            End If
                        Next
                        If mcheck = 1 Then
                            DTAdd(h, i, 1) = remmember
                        Else
                            DTAdd(h, i, 1) = 0
                        End If
                        remmember = 0
                        ' For each digit, this counts the cells in column i where both this cell
                        ' and that cell have a zero entry. A count of 1 means only this cell
                        ' qualifies. When several digits match, remmember keeps the highest.
                        For m1 = 1 To 9
                            mcheck = 0
                            For mcheckx = 1 To 9
                                If DTAna(h, i, m1) = 0 And DTAna(mcheckx, i, m1) = 0 Then
                                    mcheck = mcheck + 1
                                End If
                            Next
                            If mcheck = 1 Then
                                remmember = m1
                            End If
                        Next
                        ' Cells already filled in QI get 0 in slots 2 to 4, so they never yield a
                        ' digit there.
                        If QI(h, i) <> 0 Then
                            DTAdd(h, i, 2) = 0
                        Else
                            DTAdd(h, i, 2) = remmember
                        End If
                        remmember = 0
                        ' This is the same test as slot 2, but it scans row h instead of column i.
                        For m1 = 1 To 9
                            mcheck = 0
                            For mcheckx = 1 To 9
                                If DTAna(h, i, m1) = 0 And DTAna(h, mcheckx, m1) = 0 Then
                                    mcheck = mcheck + 1
                                End If
                            Next
                            If mcheck = 1 Then
                                remmember = m1
                            End If
                        Next
                        If QI(h, i) <> 0 Then
                            DTAdd(h, i, 3) = 0
                        Else
                            DTAdd(h, i, 3) = remmember
                        End If
                        remmember = 0
                        ' This is the same test again over the 3x3 block bounded by d..c and g..f.
                        For m1 = 1 To 9
                            mcheck = 0
                            For v = d To c
                                For w = g To f
                                    If DTAna(h, i, m1) = 0 And DTAna(v, w, m1) = 0 Then
                                        mcheck = mcheck + 1
                                    End If
                                Next
                            Next
                            If mcheck = 1 Then
                                remmember = m1
                            End If
                        Next
                        If QI(h, i) <> 0 Then
                            DTAdd(h, i, 4) = 0
                        Else
                            DTAdd(h, i, 4) = remmember
                        End If
                    Next
                Next
                ' Slot 5 ends up holding the nonzero value from the highest-numbered slot 1 to 4,
                ' so a later test overrides an earlier one. For example, slot 1 = 3 and slot 4 = 7
                ' gives 7.
                For h = 1 To 9
                    For i = 1 To 9
                        For t = 1 To 4
                            If DTAdd(h, i, t) > 0 Then
                                DTAdd(h, i, 5) = DTAdd(h, i, t)
                            End If
                        Next
                    Next
                Next
                Dim countquestion As Integer
                countquestion = 0
                ' Digits are written only into empty QI cells, and only after every cell's slots
                ' have been worked out. This means all placements in a pass come from the same
                ' DTAna snapshot.
                For h = 1 To 9
                    For i = 1 To 9
                        If DTAdd(h, i, 5) > 0 And QI(h, i) = 0 Then
                            QI(h, i) = DTAdd(h, i, 5)
                        End If
                        If QI(h, i) > 0 Then
                            countquestion = countquestion + 1
                        End If
                    Next
                Next
                Call DTAddtoTBAdd()
                countquestion = 0
                For h = 1 To 9
                    For i = 1 To 9
                        If QI(h, i) > 0 Then
                            countquestion = countquestion + 1
                        End If
                    Next
                Next
                ' Once all 81 cells hold a digit, setting basho to 99 makes this the last pass,
                ' since Next then moves it past the bound.
                If countquestion = 81 Then
                    basho = 99
                End If
                ProgressBar1.Value = basho
            Next

            ' mcheck becomes 1 if any QI cell is still 0 after the passes, meaning the attempt
            ' failed and the next attempt starts over with a new grid.
            mcheck = 0
            For h = 1 To 9
                For i = 1 To 9
                    If QI(h, i) = 0 Then
                        mcheck = 1
                    End If
                Next
            Next
            If mcheck = 0 Then
                ' PNo can go far above 99, so it is capped at Maximum. ProgressBar throws when
                ' Value is set above Maximum.
                ProgressBar1.Value = Math.Min(PNo, ProgressBar1.Maximum)
            End If
            If mcheck = 0 Then Exit For
        Next

        ' These calls run in a fixed order on QI as it stands after the loop. If all 100000
        ' attempts fail, that is the last attempt's grid, still with empty cells. QItoDTAna runs
        ' both before and after TBAnstoQI, so the final call reads QI as TBAnstoQI leaves it.
        Call QItoTBAns()
        Call QItoDTAna()
        Call NInVClear()
        Call DTAddtoTBAdd()
        Call QVtoQin()
        Call TBAnstoQI()
        Call QItoDTAna()
        cmd23MakeQuestionM04.BackColor = Color.Violet
        startpush = 1
        Call Shiji()
    End Sub
End Class
