' Handles the Japanese relabeling, exit and hint buttons of a 9×9 grid with 3×3 blocks. Each hint
' button first runs TBAnstoQI and QItoDTAna to refresh QI and DTAna, then clears DTAdd and fills
' one or more of its layers. Layer 1 holds cells with a single open digit, and layers 2 and 3 hold
' digits confined to one cell along the first or second index. Layer 4 does the same for the 3×3
' block, and two-digit codes in layers 2 to 4 mark two cells that share the same two open digits.
' Layers 1 to 4 are merged into layer 5, which DTAddtoTBAdd and Shiji then use. The Add button
' commits single-digit values into empty answer cells and rebuilds the analysis.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the shared language flag to "J" and relabels labels and buttons in Japanese. The Label9
    ''' prompt depends on startpush: when it is 1 the user is asked to fill empty cells with 1 to 9,
    ''' otherwise to build an example or enter a puzzle and press Start.
    ''' </summary>
    Private Sub Button05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd05Japanese.Click
        language = "J"
        ButtonColorReset()
        Me.Label1.Text = "問題表示兼回答入力テーブル(Q＆A Table)"
        Me.Label3.Text = "次に追加する値の表示兼入力テーブル(Add Table)"
        Me.Label5.Text = "計算の進行状況"
        Me.Label5.Left = 755
        Me.Label7.Text = "問題表示テーブル(Question Table)"
        Me.Label8.Text = "分析データ表示テーブル(Analyze Table)"
        If startpush = 1 Then
            Me.Label9.Text = "空セルに正しい値(1～9)を入力して下さい"
        Else
            Me.Label9.Text = "[例題作成]or問題を入力後[ｽﾀｰﾄ]をclickして下さい"
        End If
        Me.Label15.Text = ""
        Me.cmd01Reidai.Text = "例題作成"
        Me.cmd02Start.Text = "スタート"
        Me.cmd03ReStart.Text = "再スタート"
        Me.cmd04English.Text = "English"
        Me.cmd05Japanese.Text = "日本語"
        Me.cmd10End.Text = "終了"
        Me.cmd11Kakutei.Text = "確定"
        Me.cmd12Yoko.Text = "横"
        Me.cmd13Tate.Text = "縦"
        Me.cmd14Block.Text = "Block"
        Me.cmd15Total.Text = "Total"
        Me.cmd16Add.Text = "追加"
        Me.cmd17kaitou.Text = "解答"
        Me.cmd18Delete.Text = "消去"
        Me.cmd19Check.Text = "チェック"

        ' ButtonColorReset runs a second time just before the highlight, so violet is the last
        ' color applied and only the Japanese button shows it.
        ButtonColorReset()
        Me.cmd05Japanese.BackColor = Color.Violet
    End Sub

    ''' <summary>
    ''' Closes this form, then calls Application.Exit so the whole program stops, not just this
    ''' window.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd10End.Click
        Me.Close()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Single-candidate hints. TBAnstoQI and QItoDTAna run first because every step below reads
    ''' only DTAna and QI; without them, hints would come from the grid as it stood at the previous
    ''' refresh.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd11Kakutei.Click
        ButtonColorReset()
        Me.cmd11Kakutei.BackColor = Color.Violet
        TBAnstoQI()
        QItoDTAna()
        Dim N1, N2, N3, N4, N5, N6 As Integer

        'DTAdd 配列のクリア
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N3 = 1 To 5
                    DTAdd(N1, N2, N3) = 0
                Next
            Next
        Next

        '候補数が１つなので, その値をDTAddに追加する
        For N1 = 1 To 9
            For N2 = 1 To 9
                N4 = 0
                N5 = 0
                For N3 = 1 To 9
                    If DTAna(N1, N2, N3) = 0 Then
                        N4 = N4 + 1
                        N5 = N3
                    End If
                Next
                If N4 = 1 Then
                    DTAdd(N1, N2, 1) = N5
                Else
                    DTAdd(N1, N2, 1) = 0
                End If
            Next
        Next
        '候補数が１つの値をDtAddNO,5　に追加する
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N6 = 1 To 4
                    If DTAdd(N1, N2, N6) > 0 Then
                        DTAdd(N1, N2, 5) = DTAdd(N1, N2, N6)
                    End If
                Next
            Next
        Next
        ' Both calls come after the merge so they see the final layer-5 values.
        DTAddtoTBAdd()
        Shiji()
    End Sub

    ''' <summary>
    ''' Row-direction hints that vary the first index with N2 fixed. It finds digits that fit only
    ''' one cell of the line, then pairs of cells with the same two open digits, and writes both
    ''' results to layer 2.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd12Yoko.Click
        ButtonColorReset()
        Me.cmd12Yoko.BackColor = Color.Violet
        TBAnstoQI()
        QItoDTAna()
        Dim N1, N2, N3, N4, N6, N7, N8, N9, N10, N11, N12 As Integer

        'DTAdd 配列のクリア
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N3 = 1 To 5
                    DTAdd(N1, N2, N3) = 0
                Next
            Next
        Next

        '行から見て追加値を設定する
        For N1 = 1 To 9
            For N2 = 1 To 9
                N4 = 0
                For N3 = 1 To 9
                    N10 = 0
                    For N9 = 1 To 9
                        If DTAna(N1, N2, N3) = 0 And DTAna(N9, N2, N3) = 0 Then
                            N10 = N10 + 1
                        End If
                    Next
                    If N10 = 1 Then
                        N4 = N3
                    End If
                Next
                ' Cells that already have a value in QI get 0, so hints never cover given or
                ' entered digits.
                If QI(N1, N2) <> 0 Then
                    DTAdd(N1, N2, 2) = 0
                Else
                    DTAdd(N1, N2, 2) = N4
                End If
            Next
        Next
        '行方向の候補数の整理をする


        For N1 = 1 To 9
            For N2 = 1 To 9
                N7 = 0
                N8 = 0
                For N9 = 1 To 9
                    N10 = 0
                    N11 = 0
                    N12 = 0
                    For N3 = 1 To 9
                        If N9 <> N1 And DTAna(N9, N2, N3) = 0 And DTAna(N1, N2, N3) > 0 Then N10 = 1
                        If N9 <> N1 And DTAna(N9, N2, N3) > 0 And DTAna(N1, N2, N3) = 0 Then N10 = 1
                        If N9 <> N1 And DTAna(N9, N2, N3) = 0 And DTAna(N1, N2, N3) = 0 Then
                            N11 = N11 + 1
                            N12 = 10 * N12 + N3
                        End If
                    Next
                    ' A match needs identical open sets of exactly two digits. N7 counts matching
                    ' partners, while N8 and N6 keep the last partner's index and its code.
                    If N9 <> N1 And N11 = 2 And N10 = 0 Then
                        N7 = N7 + 1
                        N8 = N9
                        N6 = N12
                    End If
                Next
                ' Only with exactly one matching partner do both cells get the code, e.g. 37, in
                ' layer 2. The <= 9 guard lets the code replace a single digit found above but
                ' never overwrite a code already written for a cell. Empty QI is required for each
                ' cell.
                If QI(N1, N2) = 0 And DTAdd(N1, N2, 2) <= 9 And N7 = 1 Then DTAdd(N1, N2, 2) = N6
                If QI(N8, N2) = 0 And DTAdd(N8, N2, 2) <= 9 And N7 = 1 Then DTAdd(N8, N2, 2) = N6
            Next
        Next
        '候補数が１つの値をDtAddNO,5　に追加する
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N6 = 1 To 4
                    If DTAdd(N1, N2, N6) > 0 Then
                        DTAdd(N1, N2, 5) = DTAdd(N1, N2, N6)
                    End If
                Next
            Next
        Next
        DTAddtoTBAdd()
        Shiji()
    End Sub

    ''' <summary>
    ''' Column-direction version of the Yoko handler. It varies the second index with N1 fixed and
    ''' uses layer 3.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd13Tate.Click
        ButtonColorReset()
        Me.cmd13Tate.BackColor = Color.Violet
        TBAnstoQI()
        QItoDTAna()
        Dim N1, N2, N3, N4, N6, N7, N8, N9, N10, N11, N12 As Integer

        'DTAdd 配列のクリア
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N3 = 1 To 5
                    DTAdd(N1, N2, N3) = 0
                Next
            Next
        Next

        '列から見て追加値を設定する
        For N1 = 1 To 9
            For N2 = 1 To 9
                N4 = 0
                For N3 = 1 To 9
                    N10 = 0
                    For N9 = 1 To 9
                        If DTAna(N1, N2, N3) = 0 And DTAna(N1, N9, N3) = 0 Then
                            N10 = N10 + 1
                        End If
                    Next
                    If N10 = 1 Then
                        N4 = N3
                    End If
                Next
                If QI(N1, N2) <> 0 Then
                    DTAdd(N1, N2, 3) = 0
                Else
                    DTAdd(N1, N2, 3) = N4
                End If
            Next
        Next
        '列方向の候補数の整理をする


        For N1 = 1 To 9
            ' Pair search along the second index with the same rules as the Yoko handler. N8 is
            ' the partner's second index, and both cells receive the packed code N6 in layer 3.
            For N2 = 1 To 9
                N7 = 0
                N8 = 0
                For N9 = 1 To 9
                    N10 = 0
                    N11 = 0
                    N12 = 0
                    For N3 = 1 To 9
                        If N9 <> N2 And DTAna(N1, N9, N3) > 0 And DTAna(N1, N2, N3) = 0 Then N10 = 1
                        If N9 <> N2 And DTAna(N1, N9, N3) = 0 And DTAna(N1, N2, N3) > 0 Then N10 = 1
                        If N9 <> N2 And DTAna(N1, N9, N3) = 0 And DTAna(N1, N2, N3) = 0 Then
                            N11 = N11 + 1
                            N12 = 10 * N12 + N3
                        End If
                    Next
                    If N9 <> N2 And N11 = 2 And N10 = 0 Then
                        N7 = N7 + 1
                        N8 = N9
                        N6 = N12
                    End If
                Next
                If QI(N1, N2) = 0 And DTAdd(N1, N2, 3) <= 9 And N7 = 1 Then DTAdd(N1, N2, 3) = N6
                If QI(N1, N8) = 0 And DTAdd(N1, N8, 3) <= 9 And N7 = 1 Then DTAdd(N1, N8, 3) = N6
            Next
        Next

        '候補数が１つの値をDtAddNO,5　に追加する
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N6 = 1 To 4
                    If DTAdd(N1, N2, N6) > 0 Then
                        DTAdd(N1, N2, 5) = DTAdd(N1, N2, N6)
                    End If
                Next
            Next
        Next
        DTAddtoTBAdd()
        Shiji()
    End Sub

    ''' <summary>
    ''' Block hints. It finds digits that fit only one cell of the 3×3 block, then two cells of the
    ''' block with the same two open digits, and writes both to layer 4.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd14Block.Click
        ButtonColorReset()
        Me.cmd14Block.BackColor = Color.Violet
        TBAnstoQI()
        QItoDTAna()
        Dim N1, N2, N3, N4, N5, N6, N7, N8, N9, N10, N11, N12, N13, N14, N15, N16, N17, N18 As Integer

        'DTAdd 配列のクリア
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N3 = 1 To 5
                    DTAdd(N1, N2, N3) = 0
                Next
            Next
        Next

        'ブロックから見て追加値を設定する
        For N1 = 1 To 9
            For N2 = 1 To 9
                ' N3 to N4 and N5 to N6 are the first and last indexes of the cell's block.
                ' Example: N1 = 5 gives Int(4 / 3) = 1, so 4 to 6. N2 = 9 gives Int(8 / 3) = 2, so
                ' 7 to 9.
                N3 = 1 + 3 * Int((N1 - 1) / 3)
                N4 = 3 + 3 * Int((N1 - 1) / 3)
                N5 = 1 + 3 * Int((N2 - 1) / 3)
                N6 = 3 + 3 * Int((N2 - 1) / 3)
                N9 = 0

                ' N10 counts block cells where digit N11 is open, the cell itself included. A
                ' count of 1 means the digit fits nowhere else in the block, and N9 keeps the last
                ' such digit.
                For N11 = 1 To 9
                    N10 = 0
                    For N7 = N3 To N4
                        For N8 = N5 To N6
                            If DTAna(N1, N2, N11) = 0 And DTAna(N7, N8, N11) = 0 Then
                                N10 = N10 + 1
                            End If
                        Next
                    Next
                    If N10 = 1 Then
                        N9 = N11
                    End If
                Next
                If QI(N1, N2) <> 0 Then
                    DTAdd(N1, N2, 4) = 0
                Else
                    DTAdd(N1, N2, 4) = N9
                End If
            Next
        Next

        'ブロック方向の候補数の整理をする

        For N1 = 1 To 9
            ' The empty If branches skip the cell itself. N10 flags differing open sets, N13
            ' counts shared open digits and N15 packs them, e.g. 2 and 5 become 25. N12 counts
            ' matching partners, and N14, N18 and N16 keep the last partner's position and code.
            For N2 = 1 To 9
                N3 = 1 + 3 * Int((N1 - 1) / 3)
                N4 = 3 + 3 * Int((N1 - 1) / 3)
                N5 = 1 + 3 * Int((N2 - 1) / 3)
                N6 = 3 + 3 * Int((N2 - 1) / 3)
                N12 = 0 : N14 = 0

                For N7 = N3 To N4
                    For N8 = N5 To N6
                        N10 = 0 : N13 = 0 : N15 = 0
                        For N9 = 1 To 9
                            If N7 = N1 And N8 = N2 Then
                            Else
                                If DTAna(N7, N8, N9) = 0 And DTAna(N1, N2, N9) > 0 Then N10 = 1
                            End If
                            If N7 = N1 And N8 = N2 Then
                            Else
                                If DTAna(N7, N8, N9) > 0 And DTAna(N1, N2, N9) = 0 Then N10 = 1
                            End If
                            If N7 = N1 And N8 = N2 Then
                            Else
                                If DTAna(N7, N8, N9) = 0 And DTAna(N1, N2, N9) = 0 Then
                                    N13 = N13 + 1
                                    N15 = 10 * N15 + N9
                                End If
                            End If
                        Next
                        If N7 = N1 And N8 = N2 Then
                        Else
                            If N13 = 2 And N10 = 0 Then
                                N12 = N12 + 1
                                N14 = N7
                                N18 = N8
                                N16 = N15
                            End If
                        End If
                    Next
                Next

                ' With exactly one partner, the cell and (N14, N18) both get the code in layer 4,
                ' under the same QI and 0 to 9 guards as the line handlers.
                If QI(N1, N2) = 0 And DTAdd(N1, N2, 4) <= 9 And N12 = 1 Then DTAdd(N1, N2, 4) = N16
                If QI(N14, N18) = 0 And DTAdd(N14, N18, 4) <= 9 And N12 = 1 Then DTAdd(N14, N18, 4) = N16
            Next
        Next

        '候補数が１つの値をDtAddNO,5　に追加する
        For N1 = 1 To 9
            For N2 = 1 To 9
                For N17 = 1 To 4
                    If DTAdd(N1, N2, N17) > 0 Then
                        DTAdd(N1, N2, 5) = DTAdd(N1, N2, N17)
                    End If
                Next
            Next
        Next
        DTAddtoTBAdd()
        Shiji()
    End Sub

    ''' <summary>
    ''' Runs all four searches in one pass with the same rules as the single-direction buttons,
    ''' filling layers 1 to 4 before the merge. Variable names are reused differently than in those
    ''' handlers.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd15Total.Click
        ButtonColorReset()
        Me.cmd15Total.BackColor = Color.Violet
        TBAnstoQI()
        QItoDTAna()
        Dim N1, N2, N3, N4, N5, N6, N7, N8, N9, N10, N11, N12, N13, N14, N15, N16, N18 As Integer

        'DTAdd 配列のクリア
        For N1 = 1 To 9
            For N2 = 1 To 9
                ' Unlike the other handlers, this clear also zeroes layer 0.
                For N3 = 0 To 5
                    DTAdd(N1, N2, N3) = 0
                Next
            Next
        Next

        'Generate data of Adding Value

        'Case 1  候補数が１つの場合, その値をDtAddNO,1 & NO,5　に追加する
        For N1 = 1 To 9
            For N2 = 1 To 9
                N4 = 0 : N5 = 0
                For N3 = 1 To 9
                    If DTAna(N1, N2, N3) = 0 Then
                        N4 = N4 + 1
                        N5 = N3
                    End If
                Next
                If N4 = 1 Then
                    DTAdd(N1, N2, 1) = N5
                Else
                    DTAdd(N1, N2, 1) = 0
                End If
            Next
        Next


        'Case 2 横のCase=2を表す.
        For N1 = 1 To 9
            For N2 = 1 To 9
                N7 = 0
                For N3 = 1 To 9
                    N11 = 0
                    For N10 = 1 To 9
                        If DTAna(N1, N2, N3) = 0 And DTAna(N10, N2, N3) = 0 Then
                            N11 = N11 + 1
                        End If
                    Next
                    If N11 = 1 Then
                        N7 = N3
                    End If
                Next
                If QI(N1, N2) <> 0 Then
                    DTAdd(N1, N2, 2) = 0
                Else
                    DTAdd(N1, N2, 2) = N7
                End If
            Next
        Next

        ' Layer 2 pairs: N5 flags differing open sets, N11 counts shared digits and N12 packs
        ' them. N8 counts partners, and N10 and N9 hold the last partner's first index and its
        ' code.
        For N1 = 1 To 9
            For N2 = 1 To 9
                N8 = 0 : N10 = 0
                For N4 = 1 To 9
                    N5 = 0 : N11 = 0 : N12 = 0
                    For N3 = 1 To 9
                        If N4 <> N1 And DTAna(N4, N2, N3) = 0 And DTAna(N1, N2, N3) > 0 Then N5 = 1
                        If N4 <> N1 And DTAna(N4, N2, N3) > 0 And DTAna(N1, N2, N3) = 0 Then N5 = 1
                        If N4 <> N1 And DTAna(N4, N2, N3) = 0 And DTAna(N1, N2, N3) = 0 Then
                            N11 = N11 + 1
                            N12 = 10 * N12 + N3
                        End If
                    Next
                    If N4 <> N1 And N11 = 2 And N5 = 0 Then
                        N8 = N8 + 1
                        N10 = N4
                        N9 = N12
                    End If
                Next
                If QI(N1, N2) = 0 And DTAdd(N1, N2, 2) <= 9 And N8 = 1 Then DTAdd(N1, N2, 2) = N9
                If QI(N10, N2) = 0 And DTAdd(N10, N2, 2) <= 9 And N8 = 1 Then DTAdd(N10, N2, 2) = N9

            Next
        Next

        '縦方向 i
        For N1 = 1 To 9
            For N2 = 1 To 9
                N7 = 0
                For N3 = 1 To 9
                    N11 = 0
                    For N10 = 1 To 9
                        If DTAna(N1, N2, N3) = 0 And DTAna(N1, N10, N3) = 0 Then
                            N11 = N11 + 1
                        End If
                    Next
                    If N11 = 1 Then
                        N7 = N3
                    End If
                Next
                If QI(N1, N2) <> 0 Then
                    DTAdd(N1, N2, 3) = 0
                Else
                    DTAdd(N1, N2, 3) = N7
                End If
            Next
        Next

        ' Layer 3 pairs: N5 flags differences, N9 counts shared digits and N10 packs them. N6
        ' counts partners, and N8 and N7 hold the last partner's second index and its code.
        For N1 = 1 To 9
            For N2 = 1 To 9
                N6 = 0 : N8 = 0
                For N4 = 1 To 9
                    N5 = 0 : N9 = 0 : N10 = 0
                    For N3 = 1 To 9
                        If N4 <> N2 And DTAna(N1, N4, N3) > 0 And DTAna(N1, N2, N3) = 0 Then N5 = 1
                        If N4 <> N2 And DTAna(N1, N4, N3) = 0 And DTAna(N1, N2, N3) > 0 Then N5 = 1
                        If N4 <> N2 And DTAna(N1, N4, N3) = 0 And DTAna(N1, N2, N3) = 0 Then
                            N9 = N9 + 1
                            N10 = 10 * N10 + N3
                        End If
                    Next
                    If N4 <> N2 And N9 = 2 And N5 = 0 Then
                        N6 = N6 + 1
                        N8 = N4
                        N7 = N10
                    End If
                Next
                If QI(N1, N2) = 0 And DTAdd(N1, N2, 3) <= 9 And N6 = 1 Then DTAdd(N1, N2, 3) = N7
                If QI(N1, N8) = 0 And DTAdd(N1, N8, 3) <= 9 And N6 = 1 Then DTAdd(N1, N8, 3) = N7
            Next
        Next

        'Case 4  ブロックのCase=4を表す.
        For N1 = 1 To 9
            ' Layer 4 single-cell digits: N6 to N7 and N8 to N9 are the block bounds, N12 counts
            ' open block cells per digit N13, and N3 keeps the last digit with a count of 1.
            For N2 = 1 To 9
                N6 = 1 + 3 * Int((N1 - 1) / 3)
                N7 = 3 + 3 * Int((N1 - 1) / 3)
                N8 = 1 + 3 * Int((N2 - 1) / 3)
                N9 = 3 + 3 * Int((N2 - 1) / 3)
                N3 = 0
                For N13 = 1 To 9
                    N12 = 0
                    For N15 = N6 To N7
                        For N14 = N8 To N9
                            If DTAna(N1, N2, N13) = 0 And DTAna(N15, N14, N13) = 0 Then
                                N12 = N12 + 1
                            End If
                        Next
                    Next
                    If N12 = 1 Then
                        N3 = N13
                    End If
                Next
                If QI(N1, N2) <> 0 Then
                    DTAdd(N1, N2, 4) = 0
                Else
                    DTAdd(N1, N2, 4) = N3
                End If
            Next
        Next


        'ブロック方向の候補数の整理をする

        For N1 = 1 To 9
            ' Layer 4 pairs: N11 flags differences, N12 counts shared digits and N13 packs them.
            ' N3 counts partners, N5 and N18 locate the last partner, and N4 keeps its code.
            For N2 = 1 To 9
                N6 = 1 + 3 * Int((N1 - 1) / 3)
                N7 = 3 + 3 * Int((N1 - 1) / 3)
                N8 = 1 + 3 * Int((N2 - 1) / 3)
                N9 = 3 + 3 * Int((N2 - 1) / 3)
                N3 = 0 : N5 = 0

                For N15 = N6 To N7
                    For N14 = N8 To N9
                        N11 = 0
                        N12 = 0
                        N13 = 0
                        For N10 = 1 To 9
                            If N15 = N1 And N14 = N2 Then
                            Else
                                If DTAna(N15, N14, N10) = 0 And DTAna(N1, N2, N10) > 0 Then N11 = 1
                            End If
                            If N15 = N1 And N14 = N2 Then
                            Else
                                If DTAna(N15, N14, N10) > 0 And DTAna(N1, N2, N10) = 0 Then N11 = 1
                            End If

                            If N15 = N1 And N14 = N2 Then
                            Else
                                If DTAna(N15, N14, N10) = 0 And DTAna(N1, N2, N10) = 0 Then
                                    N12 = N12 + 1
                                    N13 = 10 * N13 + N10
                                End If
                            End If
                        Next
                        If N15 = N1 And N14 = N2 Then
                        Else
                            If N12 = 2 And N11 = 0 Then
                                N3 = N3 + 1
                                N5 = N15
                                N18 = N14
                                N4 = N13
                            End If
                        End If
                    Next
                Next
                If QI(N1, N2) = 0 And DTAdd(N1, N2, 4) <= 9 And N3 = 1 Then DTAdd(N1, N2, 4) = N4
                If QI(N5, N18) = 0 And DTAdd(N5, N18, 4) <= 9 And N3 = 1 Then DTAdd(N5, N18, 4) = N4

            Next
        Next

        '候補数が１つの値をDtAddNO,5　に追加する 

        For N1 = 1 To 9
            ' Layer 4 is read last, so a cell hinted by several searches shows the block result
            ' first, then column, then row, then single candidate.
            For N2 = 1 To 9
                For N16 = 1 To 4
                    If DTAdd(N1, N2, N16) > 0 Then
                        DTAdd(N1, N2, 5) = DTAdd(N1, N2, N16)
                    End If
                Next
            Next
        Next
        DTAddtoTBAdd()
        Shiji()
    End Sub

    ''' <summary>
    ''' Commits hints into the grid. Each cell's answer text is updated, QI is rebuilt, and the
    ''' analysis and hint table are refreshed.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd16Add.Click

        ButtonColorReset()
        Me.cmd16Add.BackColor = Color.Violet

        Dim Ni1, Ni2 As Integer
        For Ni1 = 1 To 9
            For Ni2 = 1 To 9
                ' Entries longer than one character are cleared and their layer-5 value dropped,
                ' so a two-digit pair code is never committed and only single digits can be.
                If TBAdd(Ni1, Ni2).TextLength > 1 Then
                    TBAdd(Ni1, Ni2).Text = ""
                    DTAdd(Ni1, Ni2, 5) = 0
                End If
                ' A hint is copied into the answer box only when that box is empty, so existing
                ' answers stay as they are.
                If TBAdd(Ni1, Ni2).Text <> "" And TBAns(Ni1, Ni2).Text = "" Then
                    TBAns(Ni1, Ni2).Text = TBAdd(Ni1, Ni2).Text
                End If
                ' Val turns non-numeric text into 0, which is then treated like an empty cell. If
                ' the cell is still 0 and layer 5 holds a value, that value goes into QI directly.
                If TBAns(Ni1, Ni2).Text = "" Then
                    QI(Ni1, Ni2) = 0
                Else
                    QI(Ni1, Ni2) = Val(TBAns(Ni1, Ni2).Text)
                End If
                If QI(Ni1, Ni2) = 0 And DTAdd(Ni1, Ni2, 5) > 0 Then
                    QI(Ni1, Ni2) = DTAdd(Ni1, Ni2, 5)
                End If
            Next
        Next

        ' The refresh chain runs again on the updated answers, so DTAna and the hint table match
        ' the committed digits before Shiji runs.
        TBAnstoQI()
        QItoDTAna()
        DTAddtoTBAdd()

        Shiji()

    End Sub

End Class
