''' <summary>
''' The rules the jobs rest on: the candidates, the pairs, Shiji's verdicts, the answer's stop on a
''' repeat, and the turns and flips of the examples.
''' </summary>
Public Class RuleTests
    ''' <summary>
    ''' Example001 is an 81-character grid in the same layout as the other examples.
    ''' </summary>
    Const Example001 As String = "84.....5..5.....91.32.6........819.5.2.9..6....5.....4...2..57....5..4...8...6..."

    <Fact>
    Sub Analyze_ShowsExactlyTheDigitsEachEmptyCellCanStillTake()
        Run(Sub(f)
                Type(Ans(f), Example001)
                f.cmd02Start.PerformClick()
                For p = 0 To 80
                    For n = 1 To 9
                        Dim d = CChar(CStr(n))
                        Dim open = Example001(p) = "."c
                        For q = 0 To 80
                            ' p and q share a column when their Mod 9 values match, a line when
                            ' their \ 9 values match, and a box when their (Mod 9) \ 3 values
                            ' match and their \ 27 values match. For example, p = 0 and q = 20
                            ' give 0 and 0, so they share the top-left box.
                            If Example001(q) = d And (p Mod 9 = q Mod 9 Or p \ 9 = q \ 9 Or ((p Mod 9) \ 3 = (q Mod 9) \ 3 And p \ 27 = q \ 27)) Then open = False
                        Next
                        ' A given cell starts closed, so every one of its labels must be empty.
                        Assert.Equal(If(open, CStr(n), ""), Ana(f)(p Mod 9 + 1, p \ 9 + 1, n).Text)
                    Next
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Pairs_AreProposedByRowColumnAndBox_AndAddDropsThem()
        Run(Sub(f)
                ' The first line lacks only 3 and 7, both in (8, 1) and (9, 1). Yoko proposes the
                ' pair "37" in each of the two cells.
                Type(Ans(f), "1245689.." & New String("."c, 72))
                f.cmd12Yoko.PerformClick()
                Assert.Equal("37", Add(f)(8, 1).Text)
                Assert.Equal("37", Add(f)(9, 1).Text)
                ' A pair is not a single value, so Add drops it from the Add table and leaves the
                ' answer cell empty.
                f.cmd16Add.PerformClick()
                Assert.Equal("", Add(f)(8, 1).Text)
                Assert.Equal("", Ans(f)(8, 1).Text)

                Type(Ans(f), Place(1, 1, 1, 1, 2, 2, 1, 3, 4, 1, 4, 5, 1, 5, 6, 1, 6, 8, 1, 7, 9))
                f.cmd13Tate.PerformClick()
                Assert.Equal("37", Add(f)(1, 8).Text)
                Assert.Equal("37", Add(f)(1, 9).Text)

                ' The top-left box holds every digit but 3 and 7, leaving (2, 3) and (3, 3).
                Type(Ans(f), Place(1, 1, 1, 2, 1, 2, 3, 1, 4, 1, 2, 5, 2, 2, 6, 3, 2, 8, 1, 3, 9))
                f.cmd14Block.PerformClick()
                Assert.Equal("37", Add(f)(2, 3).Text)
                Assert.Equal("37", Add(f)(3, 3).Text)
            End Sub)
    End Sub

    <Fact>
    Sub Answer_AddsNothingWhenItsProposalsRepeat()
        Run(Sub(f)
                ' The first line holds 1–7, so (8, 1) and (9, 1) may take only 8 or 9. The 9s at
                ' (8, 5) and (9, 7) rule out 9 for both cells, so both would get 8.
                Dim g = Place(1, 1, 1, 2, 1, 2, 3, 1, 3, 4, 1, 4, 5, 1, 5, 6, 1, 6, 7, 1, 7, 8, 5, 9, 9, 7, 9)
                Type(Ans(f), g)
                f.cmd02Start.PerformClick()
                f.cmd17kaitou.PerformClick()
                Assert.Equal(g, Read(Ans(f)))
                Assert.Contains("横8 縦1", f.Label16.Text)
                Assert.Contains("横9 縦1", f.Label16.Text)
                Assert.Equal("解答は算出不可です。[再スタート]して下さい", f.Label9.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Shiji_ReportsACellWithNoValueLeft_AndAnAddValueThatRepeats()
        Run(Sub(f)
                ' The first line holds 1–8, and the 9 at (9, 5) shares first index 9 with (9, 1).
                ' This leaves (9, 1) with no candidate.
                Type(Ans(f), "12345678." & Place(9, 5, 9).Substring(9))
                f.cmd02Start.PerformClick()
                Assert.Equal("Analyze Tableテーブルで、横9 縦1 のセルの取り得る値がありません", f.Label17.Text)
                Assert.Equal("解答は算出不可です。[再スタート]して下さい", f.Label9.Text)

                Type(Ans(f), Place(1, 1, 1))
                f.cmd02Start.PerformClick()
                Add(f)(1, 9).Text = "1"
                ' The Add value is set without focus, so focus passes through two answer boxes to
                ' raise a Leave on an answer box.
                Enter(f, Ans(f)(2, 2))
                Enter(f, Ans(f)(3, 3))
                Assert.Equal("Addテーブルのデータを追加すると、横1 縦9 のセルと 横1 縦1 のセルの値が重複します", f.Label16.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Examples_StayValidUnderEveryTurnAndFlip()
        Run(Sub(f)
                ' The first action leaves the loaded example unchanged, so only turn 0 should
                ' reproduce the original grid.
                Dim turns As Action() = {AddressOf f.QuesNoChange, AddressOf f.QuesRight090, AddressOf f.QuesRight180, AddressOf f.QuesRight270, AddressOf f.QuesReverse,
                    AddressOf f.QuesYokoAcb, AddressOf f.QuesYokoBac, AddressOf f.QuesYokoBca, AddressOf f.QuesYokoCab, AddressOf f.QuesYokoCba,
                    AddressOf f.QuesTateAcb, AddressOf f.QuesTateBac, AddressOf f.QuesTateBca, AddressOf f.QuesTateCab, AddressOf f.QuesTateCba}
                For example = 1 To 30
                    ' Loaders are named QuesExample001 to QuesExample030 and are found by
                    ' reflection.
                    Dim load = GetType(Form1).GetMethod("QuesExample" & example.ToString("000"))
                    load.Invoke(f, Nothing)
                    f.QItoTBAns()
                    Dim original = Read(Ans(f))
                    Assert.InRange(Givens(original), 23, 28)
                    Assert.False(Repeats(original))
                    For t = 0 To turns.Length - 1
                        ' The example is reloaded before each turn so that turns never stack on
                        ' one another.
                        load.Invoke(f, Nothing)
                        turns(t)()
                        f.QItoTBAns()
                        Dim g = Read(Ans(f))
                        Assert.False(Repeats(g))
                        ' Sorting the characters shows that a turn only moves cells and keeps the
                        ' same digits and the same number of empty cells.
                        Assert.Equal(String.Concat(original.OrderBy(Function(ch) ch)), String.Concat(g.OrderBy(Function(ch) ch)))
                        Assert.Equal(t = 0, g = original)
                    Next
                Next
            End Sub)
    End Sub
End Class
