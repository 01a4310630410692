' Generates a 9x9 number-placement puzzle into the shared grid QI in one of three ways, each wired
' to a button. The first scatters random digits, empties some cells and then checks the result
' with repeated deduction passes. The second places a requested number of non-conflicting givens.
' The third loads a stored example and reshapes it with random transforms. The generators share
' the form-level arrays QI, DTAna and DTAdd, all indexed 1 to 9, pass the grid through helpers
' such as QItoTBAns and QItoDTAna, and each ends by setting startpush to 1 before calling Shiji.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zeroes every cell of QI and QP, all nine DTAna entries per cell and all five DTAdd slots per
    ''' cell; index 0 of each dimension is left as it is.
    ''' </summary>
    Public Sub QIclear()
        For i As Integer = 1 To 9
            For j As Integer = 1 To 9
                QI(i, j) = 0
                QP(i, j) = 0
                For k As Integer = 1 To 9
                    DTAna(i, j, k) = 0
                Next
                For k As Integer = 1 To 5
                    DTAdd(i, j, k) = 0
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds a puzzle by trial: each attempt scatters digits, empties some cells, then repeatedly
    ''' fills cells the DTAdd rules below can deduce, and keeps the first attempt that ends with all
    ''' 81 cells filled.
    ''' </summary>
    Private Sub ButtonM01_Click(sender As Object, e As EventArgs) Handles cmd21MakeQuestionM01.Click
        ButtonColorReset()
        cmd21MakeQuestionM01.BackColor = Color.Violet
        cmd21MakeQuestionM01.Update()

        ProgressBar1.Maximum = 100

        Dim i As Integer
        Dim j As Integer

        Dim u As Integer
        Dim ansTate As Integer
        Dim ansYoko As Integer
        Dim k1 As Integer
        Dim k2 As Integer
        Dim k3 As Integer
        Dim k4 As Integer
        Dim k6 As Integer

        Dim tateY1, tateY2, yokoX1, yokoX2 As Integer
        Dim RtNum As Integer

        ' Up to 100 attempts, with the progress bar showing the attempt number; if none succeeds,
        ' the last attempt's grid is what the closing calls receive.
        For ByCnt = 1 To 100
            ProgressBar1.Value = ByCnt
            ProgressBar1.Update()

            For r = 1 To 9
                For c = 1 To 9
                    QI(r, c) = 0
                Next
            Next

            u = 0
            ' Each digit j gets nine placements, one per pass of l, so a full run puts nine copies
            ' of every digit on the grid.
            For j = 1 To 9    'jはセット$と確認
                RtNum = 0
                For l = 1 To 9
                    u = 0
                    ' Int(9 * Rnd()) gives 0 to 8, so both coordinates fall in 1 to 9.
                    yokoX1 = 1 + Int(9 * Rnd())
                    tateY1 = 1 + Int(9 * Rnd())
                    ' A draw is rejected if the cell is taken or j already sits elsewhere in
                    ' either of the two lines through the cell; only those two lines are checked
                    ' here, not the 3x3 block.
                    If QI(yokoX1, tateY1) <> 0 Then u = 1
                    For i = 1 To 9
                        If i <> yokoX1 Then If QI(i, tateY1) = j Then u = 1
                    Next
                    For i = 1 To 9
                        If i <> tateY1 Then If QI(yokoX1, i) = j Then u = 1
                    Next
                    If u = 0 Then QI(yokoX1, tateY1) = j
                    ' Stepping l back stops a rejected draw from counting, so drawing goes on
                    ' until nine copies of j are placed or the rejection bound ends it.
                    If u = 1 Then l = l - 1
                    ' Rejected draws of one digit are bounded, so a digit no free cell can take is
                    ' left and the attempt goes on.
                    If u = 1 Then RtNum = RtNum + 1
                    If RtNum > 1000 Then Exit For
                Next
            Next

            ' The upper bound is evaluated once when the loop starts, giving 27 to 35; because i
            ' is stepped back each time a filled cell is emptied, the loop ends only after that
            ' many draws have landed on cells that were already empty.
            For i = 1 To 27 + Int(9 * Rnd())
                yokoX2 = 1 + Int(9 * Rnd())
                tateY2 = 1 + Int(9 * Rnd())
                If QI(yokoX2, tateY2) <> 0 Then
                    QI(yokoX2, tateY2) = 0
                    i = i - 1
                End If
            Next

            QItoTBAns()
            StartView()

            ' Up to 99 deduction passes; each recomputes DTAna from the current QI and writes
            ' deduced digits straight back into QI, so later passes build on earlier ones.
            For j = 1 To 99
                ProgressBar1.Value = j
                QItoDTAna_Calc()

                For TateS = 1 To 9
                    For YokoS = 1 To 9
                        ' Block bounds from the cell position: for TateS = 5, Int(4 / 3) = 1, so
                        ' k3 = 4 and ansTate = 6, covering indices 4 to 6.
                        ansTate = (Int((TateS - 1) / 3) * 3) + 3
                        ansYoko = (Int((YokoS - 1) / 3) * 3) + 3
                        k3 = (Int((TateS - 1) / 3) * 3) + 1
                        k4 = (Int((YokoS - 1) / 3) * 3) + 1
                        For AddNum = 1 To 5
                            DTAdd(TateS, YokoS, AddNum) = 0
                        Next

                        ' Slot 1 holds the single digit whose DTAna entry for this cell is zero;
                        ' with two or more zero entries, or none, it stays 0.
                        k1 = 0
                        k6 = 0
                        For NumCnt = 1 To 9
                            If DTAna(TateS, YokoS, NumCnt) = 0 Then
                                k1 = k1 + 1
                                k6 = NumCnt
                            End If
                        Next
                        If k1 = 1 Then DTAdd(TateS, YokoS, 1) = k6 Else DTAdd(TateS, YokoS, 1) = 0

                        ' Slot 2: for each digit, count the cells sharing this cell's second index
                        ' whose entry is zero along with this cell's own; a count of exactly 1
                        ' means only this cell qualifies. k6 keeps the last such digit, so if two
                        ' digits qualify the larger wins.
                        k6 = 0
                        For NumCnt = 1 To 9
                            k1 = 0
                            For kt = 1 To 9
                                If DTAna(TateS, YokoS, NumCnt) = 0 And DTAna(kt, YokoS, NumCnt) = 0 Then k1 = k1 + 1
                            Next
                            If k1 = 1 Then k6 = NumCnt
                        Next
                        ' Filled cells get 0 in slots 2 to 4, so these deductions never overwrite
                        ' a given.
                        If QI(TateS, YokoS) <> 0 Then DTAdd(TateS, YokoS, 2) = 0 Else DTAdd(TateS, YokoS, 2) = k6

                        ' Slot 3 repeats the slot 2 count along the first index.
                        k6 = 0
                        For NumCnt = 1 To 9
                            k1 = 0
                            For ky = 1 To 9
                                If DTAna(TateS, YokoS, NumCnt) = 0 And DTAna(TateS, ky, NumCnt) = 0 Then k1 = k1 + 1
                            Next
                            If k1 = 1 Then k6 = NumCnt
                        Next
                        If QI(TateS, YokoS) <> 0 Then DTAdd(TateS, YokoS, 3) = 0 Else DTAdd(TateS, YokoS, 3) = k6

                        ' Slot 4 repeats the count over the 3x3 block bounded by k3 to ansTate and
                        ' k4 to ansYoko.
                        k6 = 0
                        For NumCnt = 1 To 9
                            k1 = 0
                            For KtS = k3 To ansTate
                                For KyS = k4 To ansYoko
                                    If DTAna(TateS, YokoS, NumCnt) = 0 And DTAna(KtS, KyS, NumCnt) = 0 Then k1 = k1 + 1
                                Next
                            Next
                            If k1 = 1 Then k6 = NumCnt
                        Next
                        If QI(TateS, YokoS) <> 0 Then DTAdd(TateS, YokoS, 4) = 0 Else DTAdd(TateS, YokoS, 4) = k6

                    Next
                Next

                ' Slot 5 takes the last positive slot in order 1 to 4, so a block deduction
                ' overrides a line or single-entry one; it was reset with the other slots above,
                ' so a cell with no deduction leaves it 0.
                For TateS = 1 To 9
                    For YokoS = 1 To 9
                        For AddNum = 1 To 4
                            If DTAdd(TateS, YokoS, AddNum) > 0 Then DTAdd(TateS, YokoS, 5) = DTAdd(TateS, YokoS, AddNum)
                        Next
                    Next
                Next

                k2 = 0
                For TateS = 1 To 9
                    For YokoS = 1 To 9
                        ' Only empty cells take the deduced digit; this k2 count is recomputed
                        ' below after DTAddtoTBAdd.
                        If DTAdd(TateS, YokoS, 5) > 0 And QI(TateS, YokoS) = 0 Then QI(TateS, YokoS) = DTAdd(TateS, YokoS, 5)
                        If QI(TateS, YokoS) > 0 Then k2 = k2 + 1
                    Next
                Next

                DTAddtoTBAdd()

                k2 = 0
                For TateS = 1 To 9
                    For YokoS = 1 To 9
                        If QI(TateS, YokoS) > 0 Then k2 = k2 + 1
                    Next
                Next
                ' Setting j to 99 makes this the last pass once every cell is filled.
                If k2 = 81 Then j = 99
            Next
            u = 0

            ' u marks whether any cell is still empty; a fully filled grid ends the attempt loop
            ' through Exit For.
            For TateS = 1 To 9
                For YokoS = 1 To 9
                    If QI(TateS, YokoS) = 0 Then u = 1
                Next
            Next
            If u = 0 Then Exit For
        Next

        ' This closing sequence runs whether or not an attempt succeeded; QItoDTAna runs a second
        ' time after TBAnstoQI.
        QItoTBAns()
        QItoDTAna()
        NInVClear()
        DTAddtoTBAdd()
        QVtoQin()
        TBAnstoQI()
        QItoDTAna()
        startpush = 1
        Shiji()


    End Sub
    ''' <summary>
    ''' Places random non-conflicting digits until NumCellMin have been placed or 256 draws have
    ''' been made, whichever comes first, so the grid can hold fewer givens than asked for.
    ''' </summary>
    Private Sub Button00_Click(sender As Object, e As EventArgs) Handles cmd20MakeQuestion00.Click
        Dim cnt1, cnt2 As Integer
        Dim cnt3, cnt4, cnt5, cnt6, cnt7, cnt8 As Integer
        ' NDN mirrors the digits placed in QI and is used to test whether a drawn cell is already
        ' occupied.
        Dim NDN(9, 9) As Integer
        Dim cnt9 As Integer

        Dim c01 As Integer
        Dim c02 As Integer
        Dim c03, c04 As Integer
        Dim c07, c08 As Integer
        Dim NumCellMin As Integer

        ButtonColorReset()
        cmd20MakeQuestion00.BackColor = Color.Violet
        cmd20MakeQuestion00.Update()

        ProgressBar1.Maximum = 81

        ' Val returns 0 for non-numeric text, so blank or invalid input, like any value outside 1
        ' to 80, falls back to 25 givens.
        If Val(txtDataN.Text) < 1 Or Val(txtDataN.Text) > 80 Then
            NumCellMin = 25
        Else
            NumCellMin = Val(txtDataN.Text)
        End If

        cnt7 = 0
        For cnt1 = 1 To 9
            For cnt2 = 1 To 9
                QI(cnt1, cnt2) = 0
                NDN(cnt1, cnt2) = 0
            Next
        Next

        ' cnt1 is stepped back on every rejected draw, so only successful placements advance it;
        ' cnt6 counts successes and cnt7 counts every draw.
        cnt6 = 0
        For cnt1 = 1 To 81
            ProgressBar1.Value = cnt1
            ProgressBar1.Update()
            cnt5 = 0
            cnt3 = 1 + Int(9 * Rnd())
            cnt4 = 1 + Int(9 * Rnd())
            cnt9 = 1 + Int(9 * Rnd())
            ' An occupied cell keeps its digit and the draw counts as rejected; the checks below
            ' then compare that existing digit against its neighbours.
            If NDN(cnt3, cnt4) = 0 Then
                QI(cnt3, cnt4) = cnt9
                NDN(cnt3, cnt4) = cnt9
            Else
                cnt5 = cnt5 + 1
            End If
            ' A match anywhere in either line clears the new digit and rejects the draw; once
            ' cleared, QI here is 0, and matches against empty cells only add to cnt5, which is
            ' already nonzero.
            For cnt2 = 1 To 9
                If (cnt3 <> cnt2) And (QI(cnt3, cnt4) = QI(cnt2, cnt4)) Then
                    QI(cnt3, cnt4) = 0
                    NDN(cnt3, cnt4) = 0
                    cnt5 = cnt5 + 1
                End If
            Next
            For cnt2 = 1 To 9
                If (cnt4 <> cnt2) And (QI(cnt3, cnt4) = QI(cnt3, cnt2)) Then
                    QI(cnt3, cnt4) = 0
                    NDN(cnt3, cnt4) = 0
                    cnt5 = cnt5 + 1
                End If
            Next
            ' Block bounds: cnt3 = 8 gives Int(7 / 3) = 2, so c01 = 7 and c02 = 9.
            c01 = (Int((cnt3 - 1) / 3) * 3) + 1
            c02 = (Int((cnt3 - 1) / 3) * 3) + 3
            c03 = (Int((cnt4 - 1) / 3) * 3) + 1
            c04 = (Int((cnt4 - 1) / 3) * 3) + 3
            For cnt2 = c01 To c02
                For cnt8 = c03 To c04
                    ' Cells sharing a line with the drawn cell are skipped here because the line
                    ' checks above already covered them.
                    If (cnt3 <> cnt2) And (cnt4 <> cnt8) And (QI(cnt3, cnt4) = QI(cnt2, cnt8)) Then
                        QI(cnt3, cnt4) = 0
                        NDN(cnt3, cnt4) = 0
                        cnt5 = cnt5 + 1
                    End If
                Next
            Next
            ' A draw with no rejection counts as a placement; any rejection steps cnt1 back so the
            ' loop draws again.
            If cnt5 = 0 Then cnt6 = cnt6 + 1
            If cnt5 = 0 Then NDN(cnt3, cnt4) = cnt9
            If cnt5 > 0 Then cnt1 = cnt1 - 1
            ' Reaching the target forces cnt1 to 81 so the loop ends at the next Next and fills
            ' the progress bar; the draw limit below ends it the same way.
            If cnt6 >= NumCellMin Then ProgressBar1.Value = ProgressBar1.Maximum
            If cnt6 >= NumCellMin Then cnt1 = 81
            cnt7 = cnt7 + 1
            If cnt7 > 256 Then ProgressBar1.Value = ProgressBar1.Maximum
            If cnt7 > 256 Then cnt1 = 81
        Next

        QItoTBAns()
        StartView()
        QItoDTAna()
        ' Slot 5 of DTAdd is cleared for every cell before DTAddtoTBAdd, so that call sees no
        ' deduced digits left from an earlier puzzle.
        For c07 = 1 To 9
            For c08 = 1 To 9
                DTAdd(c07, c08, 5) = 0
            Next
        Next
        DTAddtoTBAdd()
        NInVClear()

        cmd20MakeQuestion00.BackColor = Color.Violet

        startpush = 1
        Shiji()
    End Sub

    ''' <summary>
    ''' Loads one of 30 stored examples into QI, applies a random rotation, a reversal and two
    ''' rearrangements, and joins the choices into one code on Label100.
    ''' </summary>
    Private Sub Button01_Click(sender As Object, e As EventArgs) Handles cmd01Reidai.Click
        Dim i, j As Integer
        Dim cnt14 As Integer
        Dim RndMe As Random

        Dim a, b, c, d As Integer
        ButtonColorReset()
        cmd01Reidai.BackColor = Color.Violet
        cmd01Reidai.Update()

        ' Clears QI and the three text-box grids and resets their fore colours, so the example
        ' starts from a blank board.
        For i = 1 To 9
            For j = 1 To 9
                QI(i, j) = 0
                TBAns(i, j).Text = ""
                TBAns(i, j).ForeColor = Color.DarkSlateGray
                TBAns(i, j).Update()
                DTAdd(i, j, 5) = 0
                TBAdd(i, j).Text = ""
                TBAdd(i, j).Update()
                TBQue(i, j).Text = ""
                TBQue(i, j).ForeColor = Color.DarkSlateGray
                TBQue(i, j).Update()
            Next
        Next

        RndMe = New Random()
        ' Random.Next(30) returns 0 to 29, so cnt14 is 1 to 30 and selects QuesExample001 to
        ' QuesExample030.
        cnt14 = RndMe.Next(30) + 1

        ' Pads single-digit numbers so the label always shows two characters, e.g. 7 becomes "07".
        If cnt14 < 10 Then
            Label101.Text = "0" & cnt14
        Else
            Label101.Text = cnt14
        End If

        Select Case cnt14
            Case 1
                QuesExample001()
            Case 2
                QuesExample002()
            Case 3
                QuesExample003()
            Case 4
                QuesExample004()
            Case 5
                QuesExample005()
            Case 6
                QuesExample006()
            Case 7
                QuesExample007()
            Case 8
                QuesExample008()
            Case 9
                QuesExample009()
            Case 10
                QuesExample010()
            Case 11
                QuesExample011()
            Case 12
                QuesExample012()
            Case 13
                QuesExample013()
            Case 14
                QuesExample014()
            Case 15
                QuesExample015()
            Case 16
                QuesExample016()
            Case 17
                QuesExample017()
            Case 18
                QuesExample018()
            Case 19
                QuesExample019()
            Case 20
                QuesExample020()
            Case 21
                QuesExample021()
            Case 22
                QuesExample022()
            Case 23
                QuesExample023()
            Case 24
                QuesExample024()
            Case 25
                QuesExample025()
            Case 26
                QuesExample026()
            Case 27
                QuesExample027()
            Case 28
                QuesExample028()
            Case 29
                QuesExample029()
            Case 30
                QuesExample030()
        End Select
        ' The transforms act on QI in a fixed order: rotation, reversal, then the two
        ' rearrangements; choice 1 of each is QuesNoChange, so any step can be skipped, giving 4 ×
        ' 2 × 6 × 6 = 288 combinations per example.
        a = 1 + RndMe.Next(4)
        Label102.Text = a
        Select Case a
            Case 1
                QuesNoChange()
            Case 2
                QuesRight090()
            Case 3
                QuesRight180()
            Case 4
                QuesRight270()
        End Select
        b = 1 + RndMe.Next(2)
        Label103.Text = b
        Select Case b
            Case 1
                QuesNoChange()
            Case 2
                QuesReverse()
        End Select
        c = 1 + RndMe.Next(6)
        Label104.Text = c
        Select Case c
            Case 1
                QuesNoChange()
            Case 2
                QuesYokoAcb()
            Case 3
                QuesYokoBac()
            Case 4
                QuesYokoBca()
            Case 5
                QuesYokoCab()
            Case 6
                QuesYokoCba()
        End Select
        d = 1 + RndMe.Next(6)
        Label105.Text = d
        Select Case d
            Case 1
                QuesNoChange()
            Case 2
                QuesTateAcb()
            Case 3
                QuesTateBac()
            Case 4
                QuesTateBca()
            Case 5
                QuesTateCab()
            Case 6
                QuesTateCba()
        End Select

        QItoTBAns()
        QItoDTAna()
        NInVClear()
        StartView()

        startpush = 1
        Shiji()

        ' Joins the four choices and the example number: rotation 3, reversal 1, choices 5 and 2
        ' and example 7 give "315207".
        Label100.Text = Label102.Text & Label103.Text & Label104.Text & Label105.Text & Label101.Text


    End Sub

    ''' <summary>
    ''' Does nothing; it serves as choice 1 of each transform, leaving QI as it is.
    ''' </summary>
    Public Sub QuesNoChange()
    End Sub
    ''' <summary>
    ''' Sets QT(r, c) = QI(c, 10 - r) for every cell, working into a local copy so reads from QI are
    ''' never disturbed by earlier writes; QT is declared 0 to 9 and index 0 stays unused.
    ''' </summary>
    Public Sub QuesRight090()
        Dim QT(9, 9) As Integer
        Dim kcnt1, kcnt2 As Integer

        ' Each block fills one second index of QT from the matching first index of QI read
        ' backwards, e.g. QT(2, 1) takes QI(1, 8).
        QT(1, 1) = QI(1, 9)
        QT(2, 1) = QI(1, 8)
        QT(3, 1) = QI(1, 7)
        QT(4, 1) = QI(1, 6)
        QT(5, 1) = QI(1, 5)
        QT(6, 1) = QI(1, 4)
        QT(7, 1) = QI(1, 3)
        QT(8, 1) = QI(1, 2)
        QT(9, 1) = QI(1, 1)

        QT(1, 2) = QI(2, 9)
        QT(2, 2) = QI(2, 8)
        QT(3, 2) = QI(2, 7)
        QT(4, 2) = QI(2, 6)
        QT(5, 2) = QI(2, 5)
        QT(6, 2) = QI(2, 4)
        QT(7, 2) = QI(2, 3)
        QT(8, 2) = QI(2, 2)
        QT(9, 2) = QI(2, 1)

        QT(1, 3) = QI(3, 9)
        QT(2, 3) = QI(3, 8)
        QT(3, 3) = QI(3, 7)
        QT(4, 3) = QI(3, 6)
        QT(5, 3) = QI(3, 5)
        QT(6, 3) = QI(3, 4)
        QT(7, 3) = QI(3, 3)
        QT(8, 3) = QI(3, 2)
        QT(9, 3) = QI(3, 1)

        QT(1, 4) = QI(4, 9)
        QT(2, 4) = QI(4, 8)
        QT(3, 4) = QI(4, 7)
        QT(4, 4) = QI(4, 6)
        QT(5, 4) = QI(4, 5)
        QT(6, 4) = QI(4, 4)
        QT(7, 4) = QI(4, 3)
        QT(8, 4) = QI(4, 2)
        QT(9, 4) = QI(4, 1)

        QT(1, 5) = QI(5, 9)
        QT(2, 5) = QI(5, 8)
        QT(3, 5) = QI(5, 7)
        QT(4, 5) = QI(5, 6)
        QT(5, 5) = QI(5, 5)
        QT(6, 5) = QI(5, 4)
        QT(7, 5) = QI(5, 3)
        QT(8, 5) = QI(5, 2)
        QT(9, 5) = QI(5, 1)

        QT(1, 6) = QI(6, 9)
        QT(2, 6) = QI(6, 8)
        QT(3, 6) = QI(6, 7)
        QT(4, 6) = QI(6, 6)
        QT(5, 6) = QI(6, 5)
        QT(6, 6) = QI(6, 4)
        QT(7, 6) = QI(6, 3)
        QT(8, 6) = QI(6, 2)
        QT(9, 6) = QI(6, 1)

        QT(1, 7) = QI(7, 9)
        QT(2, 7) = QI(7, 8)
        QT(3, 7) = QI(7, 7)
        QT(4, 7) = QI(7, 6)
        QT(5, 7) = QI(7, 5)
        QT(6, 7) = QI(7, 4)
        QT(7, 7) = QI(7, 3)
        QT(8, 7) = QI(7, 2)
        QT(9, 7) = QI(7, 1)

        QT(1, 8) = QI(8, 9)
        QT(2, 8) = QI(8, 8)
        QT(3, 8) = QI(8, 7)
        QT(4, 8) = QI(8, 6)
        QT(5, 8) = QI(8, 5)
        QT(6, 8) = QI(8, 4)
        QT(7, 8) = QI(8, 3)
        QT(8, 8) = QI(8, 2)
        QT(9, 8) = QI(8, 1)

        QT(1, 9) = QI(9, 9)
        QT(2, 9) = QI(9, 8)
        QT(3, 9) = QI(9, 7)
        QT(4, 9) = QI(9, 6)
        QT(5, 9) = QI(9, 5)
        QT(6, 9) = QI(9, 4)
        QT(7, 9) = QI(9, 3)
        QT(8, 9) = QI(9, 2)
        QT(9, 9) = QI(9, 1)

        ' Copies the result back over QI only after every QT cell is set.
        For kcnt1 = 1 To 9
            For kcnt2 = 1 To 9
                QI(kcnt1, kcnt2) = QT(kcnt1, kcnt2)
            Next
        Next

    End Sub
    ''' <summary>
    ''' Sets QT(r, c) = QI(10 - r, 10 - c), e.g. QT(2, 1) = QI(8, 9), which matches applying
    ''' QuesRight090 twice, using the same copy-then-write-back scheme.
    ''' </summary>
    Public Sub QuesRight180()
        Dim QT(9, 9) As Integer
        Dim kcnt1, kcnt2 As Integer

        QT(1, 1) = QI(9, 9)
        QT(2, 1) = QI(8, 9)
        QT(3, 1) = QI(7, 9)
        QT(4, 1) = QI(6, 9)
        QT(5, 1) = QI(5, 9)
        QT(6, 1) = QI(4, 9)
        QT(7, 1) = QI(3, 9)
        QT(8, 1) = QI(2, 9)
        QT(9, 1) = QI(1, 9)

        QT(1, 2) = QI(9, 8)
        QT(2, 2) = QI(8, 8)
        QT(3, 2) = QI(7, 8)
        QT(4, 2) = QI(6, 8)
        QT(5, 2) = QI(5, 8)
        QT(6, 2) = QI(4, 8)
        QT(7, 2) = QI(3, 8)
        QT(8, 2) = QI(2, 8)
        QT(9, 2) = QI(1, 8)

        QT(1, 3) = QI(9, 7)
        QT(2, 3) = QI(8, 7)
        QT(3, 3) = QI(7, 7)
        QT(4, 3) = QI(6, 7)
        QT(5, 3) = QI(5, 7)
        QT(6, 3) = QI(4, 7)
        QT(7, 3) = QI(3, 7)
        QT(8, 3) = QI(2, 7)
        QT(9, 3) = QI(1, 7)

        QT(1, 4) = QI(9, 6)
        QT(2, 4) = QI(8, 6)
        QT(3, 4) = QI(7, 6)
        QT(4, 4) = QI(6, 6)
        QT(5, 4) = QI(5, 6)
        QT(6, 4) = QI(4, 6)
        QT(7, 4) = QI(3, 6)
        QT(8, 4) = QI(2, 6)
        QT(9, 4) = QI(1, 6)

        QT(1, 5) = QI(9, 5)
        QT(2, 5) = QI(8, 5)
        QT(3, 5) = QI(7, 5)
        QT(4, 5) = QI(6, 5)
        QT(5, 5) = QI(5, 5)
        QT(6, 5) = QI(4, 5)
        QT(7, 5) = QI(3, 5)
        QT(8, 5) = QI(2, 5)
        QT(9, 5) = QI(1, 5)

        QT(1, 6) = QI(9, 4)
        QT(2, 6) = QI(8, 4)
        QT(3, 6) = QI(7, 4)
        QT(4, 6) = QI(6, 4)
        QT(5, 6) = QI(5, 4)
        QT(6, 6) = QI(4, 4)
        QT(7, 6) = QI(3, 4)
        QT(8, 6) = QI(2, 4)
        QT(9, 6) = QI(1, 4)

        QT(1, 7) = QI(9, 3)
        QT(2, 7) = QI(8, 3)
        QT(3, 7) = QI(7, 3)
        QT(4, 7) = QI(6, 3)
        QT(5, 7) = QI(5, 3)
        QT(6, 7) = QI(4, 3)
        QT(7, 7) = QI(3, 3)
        QT(8, 7) = QI(2, 3)
        QT(9, 7) = QI(1, 3)

        QT(1, 8) = QI(9, 2)
        QT(2, 8) = QI(8, 2)
        QT(3, 8) = QI(7, 2)
        QT(4, 8) = QI(6, 2)
        QT(5, 8) = QI(5, 2)
        QT(6, 8) = QI(4, 2)
        QT(7, 8) = QI(3, 2)
        QT(8, 8) = QI(2, 2)
        QT(9, 8) = QI(1, 2)

        QT(1, 9) = QI(9, 1)
        QT(2, 9) = QI(8, 1)
        QT(3, 9) = QI(7, 1)
        QT(4, 9) = QI(6, 1)
        QT(5, 9) = QI(5, 1)
        QT(6, 9) = QI(4, 1)
        QT(7, 9) = QI(3, 1)
        QT(8, 9) = QI(2, 1)
        QT(9, 9) = QI(1, 1)

        ' Write back once QT is complete, as in QuesRight090.
        For kcnt1 = 1 To 9
            For kcnt2 = 1 To 9
                QI(kcnt1, kcnt2) = QT(kcnt1, kcnt2)
            Next
        Next

    End Sub

End Class
