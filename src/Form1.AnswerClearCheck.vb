' Handles three buttons on the puzzle form that work on a 9x9 grid held in QI. The solving button
' repeats passes. Each pass derives at most one value per cell from the candidate array DTAna and
' stages it in DTAdd. If the staged values would repeat a digit in a line or 3x3 box, the pass is
' rejected; otherwise they are written into QI and the helper data is rebuilt before the next
' pass. The clear button zeros QI and redraws, and the check button runs DTAddtoTBAdd and
' TBAnstoQI; each handler highlights its own button and calls Shiji.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd17kaitou.Click ''「次のステップ」で答え記入
        ButtonColorReset()

        ' Violet marks the button just pressed after ButtonColorReset. Update repaints at once
        ' because the long loop below runs on the UI thread and would otherwise delay painting.
        cmd17kaitou.BackColor = Color.Violet
        cmd17kaitou.Update()
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        Dim f As Integer
        Dim h As Integer
        Dim j As Integer
        Dim k As Integer
        Dim i As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim s As Integer
        Dim v As Integer
        Dim w As Integer

        ProgressBar1.Minimum = 0
        ' One progress step per pass; 81, the number of grid cells, is also the cap on passes.
        ProgressBar1.Maximum = 81
        ProgressBar1.Value = 0

        If language = "E" Then Label9.Text = "Now caluculating!"
        If language = "J" Then Label9.Text = "解答を計算中です"
        Label9.Update()
        Label15.Text = ""
        Label15.Update()
        Label16.Text = ""
        Label16.Update()
        Label17.Text = ""
        Label17.Update()

        ' Each pass either exits early (nothing to add, a conflict, or a full grid) or commits its
        ' additions to QI and continues.
        For a = 1 To 81
            ProgressBar1.Value = a

            For h = 1 To 9
                For j = 1 To 9
                    ' Box bounds for the cell are rows c..b and columns f..d; for example h=5
                    ' gives Int(4/3)=1, so c=4 and b=6.
                    c = 1 + 3 * Int((h - 1) / 3)
                    b = 3 + 3 * Int((h - 1) / 3)
                    f = 1 + 3 * Int((j - 1) / 3)
                    d = 3 + 3 * Int((j - 1) / 3)

                    ' Slots 1-4 hold one result per rule and slot 5 the chosen value; all are
                    ' cleared each pass so values from the previous pass cannot survive.
                    For v = 1 To 5
                        DTAdd(h, j, v) = 0
                    Next v
                    ' Slot 1: a zero in DTAna(h,j,m) counts m as open for the cell; if exactly one
                    ' m is open, that m is taken.
                    n = 0
                    o = 0
                    For m = 1 To 9
                        If DTAna(h, j, m) = 0 Then
                            n = n + 1
                            o = m
                        End If
                    Next m
                    If n = 1 Then
                        DTAdd(h, j, 1) = o
                    Else
                        DTAdd(h, j, 1) = 0
                    End If

                    ' Slot 2: m qualifies when no other cell along the first index (p varies, j
                    ' fixed) has m open. The count includes the cell itself, so n=1 means only
                    ' this cell allows m. If several m qualify, the last one wins.
                    o = 0
                    For m = 1 To 9
                        n = 0
                        For p = 1 To 9
                            If DTAna(h, j, m) = 0 And DTAna(p, j, m) = 0 Then
                                n = n + 1
                            End If
                        Next p
                        If n = 1 Then o = m
                    Next m
                    ' Slots 2-4 stay zero for cells already filled in QI.
                    If QI(h, j) <> 0 Then
                        DTAdd(h, j, 2) = 0
                    Else
                        DTAdd(h, j, 2) = o
                    End If
                    ' Slot 3: the same test along the second index, with h fixed.
                    o = 0
                    For m = 1 To 9
                        n = 0
                        For s = 1 To 9
                            If DTAna(h, j, m) = 0 And DTAna(h, s, m) = 0 Then
                                n = n + 1
                            End If
                        Next s
                        If n = 1 Then o = m
                    Next m
                    If QI(h, j) <> 0 Then
                        DTAdd(h, j, 3) = 0
                    Else
                        DTAdd(h, j, 3) = o
                    End If
                    ' Slot 4: the same test inside the cell's 3x3 box.
                    o = 0
                    For m = 1 To 9
                        n = 0
                        For p = c To b
                            For s = f To d
                                If DTAna(h, j, m) = 0 And DTAna(p, s, m) = 0 Then
                                    n = n + 1
                                End If
                            Next s
                        Next p
                        If n = 1 Then o = m
                    Next m
                    If QI(h, j) <> 0 Then
                        DTAdd(h, j, 4) = 0
                    Else
                        DTAdd(h, j, 4) = o
                    End If
                Next j
            Next h

            For h = 1 To 9
                For j = 1 To 9
                    ' Slot 5 takes the last positive slot, so box beats column beats row beats
                    ' single; for example slot 1=4 and slot 4=7 give 7.
                    For w = 1 To 4
                        If DTAdd(h, j, w) > 0 Then DTAdd(h, j, 5) = DTAdd(h, j, w)
                    Next w
                Next j
            Next h
            Call DTAddtoTBAdd()

            ' l counts cells with no proposal; 81 means this pass found nothing, so the loop ends
            ' with a message.
            l = 0
            For h = 1 To 9
                For j = 1 To 9
                    If DTAdd(h, j, 5) = 0 Then
                        l = l + 1
                    End If
                Next j
            Next h

            If l = 81 Then
                Label15.Text = ""
            End If

            If language = "E" And l = 81 Then
                Label16.Text = "There is no data to add for Add Table"
            End If
            If language = "J" And l = 81 Then
                Label16.Text = "Addテーブルに追加するデータは算出できません"
            End If

            If l = 81 Then Label17.Text = ""
            If l = 81 Then Label15.Update()
            If l = 81 Then Label16.Update()
            If l = 81 Then Label17.Update()
            If l = 81 Then Exit For

            ' QP is a trial grid, QI plus the proposals for empty cells, so conflicts are checked
            ' before anything is written to QI.
            For h = 1 To 9 'Asign Add value
                For j = 1 To 9
                    If DTAdd(h, j, 5) > 0 And QI(h, j) = 0 Then
                        QP(h, j) = DTAdd(h, j, 5)
                    Else
                        QP(h, j) = QI(h, j)
                    End If
                Next j
            Next h

            ' jdd flags a conflict, and k1,k2 and t1,t2 hold the two clashing cells; they are
            ' overwritten on each match, so only the last clash found is reported.
            Dim jdd As Integer = 0
            Dim k1 As Integer = 0
            Dim k2 As Integer = 0
            Dim t1 As Integer = 0
            Dim t2 As Integer = 0
            For i = 1 To 9
                For k = 1 To 9

                    c = 1 + (3 * Int((i - 1) / 3))
                    b = 3 + (3 * Int((i - 1) / 3))
                    f = 1 + (3 * Int((k - 1) / 3))
                    d = 3 + (3 * Int((k - 1) / 3))

                    ' Checks for the same nonzero value elsewhere along the first index.
                    For p = 1 To 9
                        If p <> i And QP(p, k) = QP(i, k) And QP(i, k) <> 0 And QP(p, k) <> 0 Then ''縦列並べ
                            jdd = 1
                            k1 = i
                            k2 = k
                            t1 = p
                            t2 = k
                        End If
                    Next p
                    For s = 1 To 9
                        If s <> k And QP(i, s) = QP(i, k) And QP(i, k) <> 0 And QP(i, s) <> 0 Then ''横列並べ
                            jdd = 1
                            k1 = i
                            k2 = k
                            t1 = i
                            t2 = s
                        End If
                    Next s
                    For p = 1 To 9
                        For s = 1 To 9
                            ' The cell itself is skipped by the empty branch, and the ElseIf
                            ' limits the match to the same box.
                            If p = i And s = k Then
                            ElseIf p >= c And p <= b And s >= f And s <= d And QP(p, s) = QP(i, k) And QP(i, k) <> 0 And QP(p, s) <> 0 Then
                                jdd = 1
                                k1 = i
                                k2 = k
                                t1 = p
                                t2 = s
                            End If
                        Next s
                    Next p
                Next k
            Next i

            Label15.Text = ""
            If language = "E" And jdd = 1 Then
                Label16.Text = "Value of horizontal " & k1 & " vertical " & k2 & " Cell is equal to horizontal " & t1 & " vertical " & t2 & "at Add Table"

            End If
            If language = "J" And jdd = 1 Then
                Label16.Text = "Addテーブルのデータを追加すると、横" & k1 & " 縦" & k2 & " のセルと 横" & t1 & " 縦" & t2 & " のセルの値が重複します"
            End If

            If jdd = 1 Then Label17.Text = ""
            If jdd = 1 Then Label15.Update()
            If jdd = 1 Then Label16.Update()
            If jdd = 1 Then Label17.Update()
            ' On a conflict the pass stops without touching QI, so the grid keeps only values from
            ' earlier passes.
            If jdd = 1 Then Exit For

            ' Commit step: only empty cells receive proposals, so given values are never
            ' overwritten.
            For h = 1 To 9
                For j = 1 To 9
                    If DTAdd(h, j, 5) > 0 And QI(h, j) = 0 Then
                        QI(h, j) = DTAdd(h, j, 5)
                    End If
                Next j
            Next h

            ' These run after the commit, before the next pass reads DTAna again.
            Call QItoTBAns()
            Call QItoDTAna()
            Call DTAnatoDTAdd()
            Call DTAddtoTBAdd()

            ' Stop once all 81 cells of QI are nonzero.
            l = 0
            For h = 1 To 9
                For j = 1 To 9
                    If QI(h, j) > 0 Then
                        l = l + 1
                    End If
                Next j
            Next h
            If l = 81 Then Exit For

        Next a

        ' Runs once more after the loop, whichever way it ended.
        Call QItoDTAna()
        Call DTAnatoDTAdd()
        Call DTAddtoTBAdd()

        Shiji()

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd18Delete.Click

        ' startpush is reset before the first Shiji call.
        startpush = 0
        Shiji()
        Dim a As Integer
        Dim b As Integer

        ' Empties all 81 cells of QI before the display calls below run.
        For a = 1 To 9
            For b = 1 To 9
                QI(a, b) = 0
            Next
        Next

        Call QItoTBAns()
        Call QItoDTAna()

        Call StartView()

        Call DTAddtoTBAdd()

        ButtonColorReset()
        cmd18Delete.BackColor = Color.Violet

        Shiji()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd19Check.Click
        '入力された問題が重複していないかを確認する
        Call DTAddtoTBAdd()
        ' TBAnstoQI runs after DTAddtoTBAdd, so QI changes last before Shiji.
        Call TBAnstoQI()
        ButtonColorReset()
        cmd19Check.BackColor = Color.Violet

        Shiji()
    End Sub

End Class
