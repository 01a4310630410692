''' <summary>
''' One test a job of the window, each through the buttons and boxes a person uses.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' Example002 is an 81-character grid with "." for an empty cell. The Answer job solves it to a
    ''' full grid.
    ''' </summary>
    Const Example002 As String = "..43...19...6..7..6....4....5...7........6.2.9...1......6.5.37...2..1...3.7..94.."
    ''' <summary>
    ''' Example006 is a grid where the Answer job adds at least one value but stops before filling
    ''' all 81 cells.
    ''' </summary>
    Const Example006 As String = ".34..6.19...5317..6....4.....5..7..........2.9..........6.5.37...2...1....3..94.."
    ''' <summary>
    ''' Label9 shows this prompt after Start.
    ''' </summary>
    Const Japanese As String = "空セルに正しい値(1～9)を入力して下さい"
    ''' <summary>
    ''' Label9 shows this text when the puzzle cannot be solved.
    ''' </summary>
    Const Unsolvable As String = "解答は算出不可です。[再スタート]して下さい"

    <Fact>
    Sub Start_ShowsTheFourTablesInsideTheirLines()
        Run(Sub(f)
                ' Cast flattens each two-index table and drops entries that are Nothing, so 81
                ' counts the boxes that exist and are placed on the form.
                For Each t In {Ans(f), Add(f), Que(f)}
                    Assert.Equal(81, (From b In t.Cast(Of TextBox)() Where b IsNot Nothing AndAlso f.Controls.Contains(b)).Count())
                Next
                ' 729 is 9 × 9 × 9: one candidate label for each digit in each cell.
                Assert.Equal(729, (From l In Ana(f).Cast(Of Label)() Where l IsNot Nothing AndAlso f.Controls.Contains(l)).Count())
                ' These checks place the corner boxes of each table between the line labels that
                ' frame that table.
                Assert.InRange(Ans(f)(1, 1).Left, f.lblQATx00y03.Left, f.lblQATx11y03.Left)
                Assert.InRange(Ans(f)(9, 9).Bottom, f.lblQATx03y22.Top, f.lblQATx03y33.Top)
                Assert.InRange(Add(f)(9, 1).Right, f.lblADTx22y03.Left, f.lblADTx33y03.Right)
                Assert.InRange(Que(f)(1, 9).Top, f.lblQTx03y22.Top, f.lblQTx03y33.Top)
                Assert.InRange(Ana(f)(9, 9, 9).Right, f.lblATx88y09.Left, f.lblATx99y09.Right)
                Assert.True(f.cmd01Reidai.Visible)
                Assert.Equal("", f.Label100.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ExampleLoad_FillsTheQuestionWithAValidTurnedExample()
        Run(Sub(f)
                f.cmd01Reidai.PerformClick()
                Dim g = Read(Ans(f))
                ' An example keeps between 23 and 28 givens and no repeated digit, whichever turn
                ' was applied to it.
                Assert.InRange(Givens(g), 23, 28)
                Assert.False(Repeats(g))
                ' After loading, the question table holds the same grid as the answer table.
                Assert.Equal(g, Read(Que(f)))
                ' Label100 holds four single digits in the ranges 1–4, 1–2, 1–6 and 1–6, then a
                ' two-digit number from 01 to 30. That is the same range as the QuesExample
                ' loaders in the rule tests.
                Assert.Matches("^[1-4][12][1-6][1-6](0[1-9]|[12][0-9]|30)$", f.Label100.Text)
                ' Loading an example also fills the candidate table.
                Assert.Contains(Ana(f).Cast(Of Label)(), Function(l) l IsNot Nothing AndAlso l.Text <> "")
                ' Violet marks the button that was clicked last, as in the Start and language
                ' tests.
                Assert.Equal(Color.Violet, f.cmd01Reidai.BackColor)
            End Sub)
    End Sub

    <Fact>
    Sub Typing_PaintsRowColumnAndBox_AndLeavingRedoesTheCandidates()
        Run(Sub(f)
                Dim a = Ans(f)
                ' Entering a(5, 2) paints the cells that share its first index, its second index
                ' or its 3x3 box.
                Enter(f, a(5, 2))
                For i = 1 To 9
                    For j = 1 To 9
                        ' A cell is lit when it is not a(5, 2) and shares i = 5, or j = 2, or the
                        ' box with i from 4 to 6 and j from 1 to 3. For example, a(6, 3) is lit
                        ' only through the box, and a(5, 2) itself stays unlit.
                        Dim lit = (i <> 5 Or j <> 2) And (i = 5 Or j = 2 Or (i >= 4 And i <= 6 And j <= 3))
                        Assert.Equal(lit, a(i, j).BackColor = Color.Yellow)
                    Next
                Next
                a(5, 2).Text = "7"
                ' Leaving a(5, 2) redoes the candidates. a(5, 1) lies outside the row, column and
                ' box of a(1, 9), so it turns back to white.
                Enter(f, a(1, 9))
                Assert.Equal(Color.White, a(5, 1).BackColor)
                ' Each of these cells loses candidate 7: (9, 2) shares j, (5, 8) shares i, (6, 3)
                ' shares the box, and (5, 2) now holds 7.
                For Each cell In {(9, 2), (5, 8), (6, 3), (5, 2)}
                    Assert.Equal("", Ana(f)(cell.Item1, cell.Item2, 7).Text)
                Next
                ' (9, 9) shares nothing with (5, 2), so on an otherwise empty grid it keeps 7.
                Assert.Equal("7", Ana(f)(9, 9, 7).Text)
                Enter(f, a(5, 2))
                ' "0" is outside 1–9. Leaving clears it, and 7 comes back as a candidate at (9,
                ' 2).
                a(5, 2).Text = "0"
                Enter(f, a(1, 9))
                Assert.Equal("", a(5, 2).Text)
                Assert.Equal("7", Ana(f)(9, 2, 7).Text)
            End Sub)
    End Sub

    <Fact>
    Sub Start_TakesTheTypedPuzzleAsTheQuestion()
        Run(Sub(f)
                Type(Ans(f), Example002)
                f.cmd02Start.PerformClick()
                Assert.Equal(Example002, Read(Que(f)))
                For p = 0 To 80
                    ' Character p belongs to box (p Mod 9 + 1, p \ 9 + 1). Given cells are drawn
                    ' DarkSlateGray and empty cells Red.
                    Assert.Equal(If(Example002(p) = "."c, Color.Red, Color.DarkSlateGray), Ans(f)(p Mod 9 + 1, p \ 9 + 1).ForeColor)
                Next
                Assert.Equal(Japanese, f.Label9.Text)
                Assert.Equal(Color.Violet, f.cmd02Start.BackColor)
            End Sub)
    End Sub

    <Fact>
    Sub Restart_BringsBackTheQuestionAsStarted()
        Run(Sub(f)
                Type(Ans(f), Example002)
                f.cmd02Start.PerformClick()
                ' In Example002, (1, 1) is empty and (3, 1) holds 4. Changing both checks that
                ' Restart undoes additions and deletions alike.
                Ans(f)(1, 1).Text = "5"
                Ans(f)(3, 1).Text = ""
                f.cmd03ReStart.PerformClick()
                Assert.Equal(Example002, Read(Ans(f)))
                ' (1, 1) is back to empty, so it keeps the Red color of an open cell.
                Assert.Equal(Color.Red, Ans(f)(1, 1).ForeColor)
            End Sub)
    End Sub

    <Fact>
    Sub EnglishAndJapanese_SwitchTheTexts()
        Run(Sub(f)
                f.cmd04English.PerformClick()
                Assert.Equal("START", f.cmd02Start.Text)
                Assert.Equal("Questions view and data input table(Q&A Table)", f.Label1.Text)
                f.cmd05Japanese.PerformClick()
                Assert.Equal("スタート", f.cmd02Start.Text)
                Assert.Equal("問題表示兼回答入力テーブル(Q＆A Table)", f.Label1.Text)
                ' The active language button turns Violet and the other turns back to Yellow.
                Assert.Equal(Color.Violet, f.cmd05Japanese.BackColor)
                Assert.Equal(Color.Yellow, f.cmd04English.BackColor)
            End Sub)
    End Sub

    <Fact>
    Sub End_ClosesTheWindow()
        Run(Sub(f)
                f.cmd10End.PerformClick()
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub Settled_ProposesTheCellWithOneCandidate()
        Run(Sub(f)
                ' The first line holds 1–8 with (9, 1) empty, so 9 is the only candidate for (9,
                ' 1). Every other empty cell keeps several candidates.
                Type(Ans(f), "12345678." & New String("."c, 72))
                f.cmd11Kakutei.PerformClick()
                Assert.Equal("........9" & New String("."c, 72), Read(Add(f)))
            End Sub)
    End Sub

    <Fact>
    Sub Horizontal_ProposesTheOnlyPlaceInARow()
        Run(Sub(f)
                ' The 5s sit at (1, 2), (5, 3), (7, 4) and (8, 7). In line j = 1, the boxes rule
                ' out i = 1–3 and 4–6, and the first indexes rule out 7 and 8. Only (9, 1)
                ' remains.
                Type(Ans(f), Place(1, 2, 5, 5, 3, 5, 7, 4, 5, 8, 7, 5))
                f.cmd12Yoko.PerformClick()
                Assert.Equal(Place(9, 1, 5), Read(Add(f)))
            End Sub)
    End Sub

    <Fact>
    Sub Vertical_ProposesTheOnlyPlaceInAColumn()
        Run(Sub(f)
                ' The same case with the indexes swapped: the boxes rule out j = 1–6 in column i =
                ' 1, and (4, 7) and (7, 8) rule out j = 7 and 8. This leaves (1, 9).
                Type(Ans(f), Place(2, 1, 5, 3, 5, 5, 4, 7, 5, 7, 8, 5))
                f.cmd13Tate.PerformClick()
                Assert.Equal(Place(1, 9, 5), Read(Add(f)))
            End Sub)
    End Sub

    <Fact>
    Sub Block_ProposesTheOnlyPlaceInABox()
        Run(Sub(f)
                ' For the top-left box, (1, 5) and (2, 8) rule out i = 1 and 2, and (4, 1) and (7,
                ' 2) rule out j = 1 and 2. Only (3, 3) is left.
                Type(Ans(f), Place(1, 5, 5, 2, 8, 5, 4, 1, 5, 7, 2, 5))
                f.cmd14Block.PerformClick()
                Assert.Equal(Place(3, 3, 5), Read(Add(f)))
            End Sub)
    End Sub

    <Fact>
    Sub Total_ProposesWhatTheFourRulesProposeTheLastWinning()
        Run(Sub(f)
                ' A cell stays Nothing when no rule proposed a value for it. Index 0 is unused.
                Dim expected(9, 9) As String
                Type(Ans(f), Example002)
                ' The rules run in this order, and a later proposal overwrites an earlier one for
                ' the same cell.
                For Each rule In {f.cmd11Kakutei, f.cmd12Yoko, f.cmd13Tate, f.cmd14Block}
                    rule.PerformClick()
                    For i = 1 To 9
                        For j = 1 To 9
                            If Add(f)(i, j).Text <> "" Then expected(i, j) = Add(f)(i, j).Text
                        Next
                    Next
                Next
                f.cmd15Total.PerformClick()
                For i = 1 To 9
                    For j = 1 To 9
                        Assert.Equal(If(expected(i, j), ""), Add(f)(i, j).Text)
                    Next
                Next
                ' Guards against a trivial pass by requiring at least one proposal.
                Assert.Contains(expected.Cast(Of String)(), Function(s) s IsNot Nothing)
            End Sub)
    End Sub

    <Fact>
    Sub Add_PutsSingleValuesIntoEmptyCells_TypedOnesToo()
        Run(Sub(f)
                Type(Ans(f), "12345678." & New String("."c, 72))
                f.cmd02Start.PerformClick()
                f.cmd11Kakutei.PerformClick()
                Add(f)(1, 5).Text = "4"
                ' Add copies both the proposed 9 and the typed 4 into empty answer cells: 8 givens
                ' + 2 = 10.
                f.cmd16Add.PerformClick()
                Assert.Equal("9", Ans(f)(9, 1).Text)
                Assert.Equal("4", Ans(f)(1, 5).Text)
                Assert.Equal(10, Givens(Read(Ans(f))))
            End Sub)
    End Sub

    <Fact>
    Sub Answer_SolvesAPuzzleThatSinglesSolve_AndStopsConsistentOnAHardOne()
        Run(Sub(f)
                Type(Ans(f), Example002)
                f.cmd02Start.PerformClick()
                f.cmd17kaitou.PerformClick()
                Dim g = Read(Ans(f))
                Assert.Equal(81, Givens(g))
                Assert.False(Repeats(g))
                Assert.Equal("祝!解答完了です！", f.Label9.Text)
                For p = 0 To 80
                    ' Solving keeps every given in its place.
                    If Example002(p) <> "."c Then Assert.Equal(Example002(p), g(p))
                Next

                Type(Ans(f), Example006)
                f.cmd02Start.PerformClick()
                f.cmd17kaitou.PerformClick()
                g = Read(Ans(f))
                ' The answer for Example006 gains at least one value but is not complete, and it
                ' still has no repeats.
                Assert.InRange(Givens(g), Givens(Example006) + 1, 80)
                Assert.False(Repeats(g))
                For p = 0 To 80
                    If Example006(p) <> "."c Then Assert.Equal(Example006(p), g(p))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Clear_EmptiesTheQuestion()
        Run(Sub(f)
                f.cmd01Reidai.PerformClick()
                f.cmd18Delete.PerformClick()
                Assert.Equal(0, Givens(Read(Ans(f))))
                Assert.Equal(0, Givens(Read(Que(f))))
                ' After Delete, Label9 returns to its starting prompt.
                Assert.Equal("[例題作成]or問題を入力後[スタート]をclick!", f.Label9.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Check_NamesTheTwoCellsOfARepeatedDigit()
        Run(Sub(f)
                ' Two 5s share first index 1, at (1, 1) and (1, 7). The 2 at (4, 4) repeats
                ' nothing.
                Type(Ans(f), Place(1, 1, 5, 1, 7, 5, 4, 4, 2))
                f.cmd19Check.PerformClick()
                ' In the message, 横 carries the first index and 縦 the second. The cell (1, 7) is
                ' named first.
                Assert.Equal("Q&Aテーブルで、横1 縦7 のセルと 横1 縦1 のセルの値が重複しています", f.Label15.Text)
                Assert.Equal(Unsolvable, f.Label9.Text)
            End Sub)
    End Sub

    <Fact>
    Sub MakeQuestion00_PlacesTheGivenNumberOfGivens_OrTwentyFive()
        Run(Sub(f)
                f.txtDataN.Text = "30"
                f.cmd20MakeQuestion00.PerformClick()
                Dim g = Read(Ans(f))
                Assert.Equal(30, Givens(g))
                Assert.False(Repeats(g))
                Assert.Equal(g, Read(Que(f)))
                ' An out-of-range count is cleared as soon as it is typed.
                f.txtDataN.Text = "85"
                Assert.Equal("", f.txtDataN.Text)
                ' With the count box empty, 25 givens are placed.
                f.cmd20MakeQuestion00.PerformClick()
                Assert.Equal(25, Givens(Read(Ans(f))))
            End Sub)
    End Sub

    <Fact>
    Sub MakeQuestionM01_ReturnsAQuestionWithNoRepeatInARowOrColumn_AlsoWhenAll100AttemptsRun()
        Run(Sub(f)
                ' With VB's generator seeded at 11, M01's first click runs all 100 attempts.
                Rnd(-1)
                Randomize(11)
                For attempt = 1 To 3
                    f.cmd21MakeQuestionM01.PerformClick()
                    Dim g = Read(Ans(f))
                    Assert.InRange(Givens(g), 1, 81)
                    ' M01 is checked only for rows and columns, so repeats inside a 3x3 box are
                    ' allowed here.
                    Assert.False(Repeats(g, boxes:=False))
                    Assert.Equal(g, Read(Que(f)))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub MakeQuestionM02_ReturnsAQuestionWithNoRepeat()
        Run(Sub(f)
                f.cmd22MakeQuestionM02.PerformClick()
                Dim g = Read(Ans(f))
                Assert.InRange(Givens(g), 1, 81)
                Assert.False(Repeats(g))
            End Sub)
    End Sub

    <Fact>
    Sub MakeQuestionM04_ReturnsAQuestionWithNoRepeat_AlsoAfterMoreThan99Attempts()
        Run(Sub(f)
                ' With VB's generator seeded at 150, M04 succeeds at its 108th attempt.
                Rnd(-1)
                Randomize(150)
                f.cmd23MakeQuestionM04.PerformClick()
                Dim g = Read(Ans(f))
                Assert.InRange(Givens(g), 1, 81)
                Assert.False(Repeats(g))
                ' The progress bar ends full even when the attempts run past 99.
                Assert.Equal(f.ProgressBar1.Maximum, f.ProgressBar1.Value)
            End Sub)
    End Sub
End Class
