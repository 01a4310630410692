' Works with a Sudoku-style 9 by 9 grid indexed (x, y) from 1 to 9, held in form-level arrays
' shared by these methods: QI holds the entered answers, DTAna flags a candidate number as ruled
' out when nonzero, DTAdd holds five suggestion slots per cell, and QP merges answers with
' suggestions. TBAnstoQI loads QI from the TBAns text boxes. DTAnatoDTAdd turns DTAna into
' suggestions, and DTAddtoTBAdd shows them in the TBAdd boxes. Shiji reads those boxes back, so it
' checks what the user currently sees, then writes status and detail messages chosen by language
' and startpush. CellLimit filters cell text, and TBAns_Enter reacts to focus on an answer box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three independent checks, each leaving a 0/1 flag plus the cell coordinates it last
    ''' found: an empty cell with every candidate ruled out, a repeated value among the answers, and
    ''' a repeated value once suggestions are added. Label9 then gets an error, completion or hint
    ''' message, and Label15 to Label17 get details.
    ''' </summary>
    Public Sub Shiji()
        Dim xEnd, xStart, yEnd, yStart As Integer
        Dim dupAddFlag, blockedCount As Integer
        Dim noValueFlag As Integer = 0
        Dim dupQIFlag, x, qX, y, qY, num, filledCount, scanX, dupAddX1 As Integer
        Dim noValueX As Integer = 0
        Dim dupQIX1, dupAddX2, dupQIX2, scanY, dupAddY1 As Integer
        Dim noValueY As Integer = 0
        Dim dupQIY1, dupAddY2 As Integer
        Dim dupQIY2 As Integer

        For x = 1 To 9
            For y = 1 To 9
                blockedCount = 0
                For num = 1 To 9
                    ' Only empty cells can reach a count of 9, because the QI test sits inside the
                    ' number loop.
                    If QI(x, y) = 0 And DTAna(x, y, num) > 0 Then blockedCount = blockedCount + 1
                Next
                If blockedCount = 9 Then
                    ' The scan keeps going, so when several cells have no value, the last one in
                    ' scan order is reported.
                    noValueFlag = 1
                    noValueX = x
                    noValueY = y
                End If
            Next
        Next

        ' A clash is only recorded when both values are nonzero and equal; zero means an empty
        ' cell and never clashes.
        dupQIFlag = 0
        dupQIX1 = 0
        dupQIY1 = 0
        dupQIX2 = 0
        dupQIY2 = 0
        For qX = 1 To 9
            For qY = 1 To 9
                ' Box bounds for a 1-based index: Int floors the quotient, so qX 5 gives (5-1)/3
                ' = 1.33, then 1, so x 4 to 6.
                xStart = 1 + 3 * Int((qX - 1) / 3)
                xEnd = 3 + 3 * Int((qX - 1) / 3)
                yStart = 1 + 3 * Int((qY - 1) / 3)
                yEnd = 3 + 3 * Int((qY - 1) / 3)
                For scanX = 1 To 9
                    ' Each pair is met from both ends. If (2,5) and (7,5) are the only clash, qX 2
                    ' finds scanX 7, then qX 7 finds scanX 2, and that later pair is what gets
                    ' reported.
                    If Not (scanX = qX) And QI(scanX, qY) = QI(qX, qY) And Not (QI(qX, qY) = 0) And Not (QI(scanX, qY) = 0) Then
                        dupQIFlag = 1
                        dupQIX1 = qX
                        dupQIY1 = qY
                        dupQIX2 = scanX
                        dupQIY2 = qY
                    End If
                Next
                For scanY = 1 To 9
                    If Not (scanY = qY) And QI(qX, scanY) = QI(qX, qY) And Not (QI(qX, qY) = 0) And Not (QI(qX, scanY) = 0) Then
                        dupQIFlag = 1
                        dupQIX1 = qX
                        dupQIY1 = qY
                        dupQIX2 = qX
                        dupQIY2 = scanY
                    End If
                Next
                ' The two line scans above already include peers inside the box, so same-box pairs
                ' on a shared line match more than once; this is harmless because only the flag
                ' and the last coordinates are kept.
                For scanX = 1 To 9
                    For scanY = 1 To 9
                        If scanX = qX And scanY = qY Then
                        Else
                            If scanX >= xStart And scanX <= xEnd And scanY >= yStart And scanY <= yEnd And QI(scanX, scanY) = QI(qX, qY) And Not (QI(qX, qY) = 0) And Not (QI(scanX, scanY) = 0) Then
                                dupQIFlag = 1
                                dupQIX1 = qX
                                dupQIY1 = qY
                                dupQIX2 = scanX
                                dupQIY2 = scanY
                            End If
                        End If
                    Next
                Next
            Next
        Next

        ' Slot 5 is rebuilt from the box text, replacing whatever DTAnatoDTAdd stored. Empty text
        ' or two or more characters give 0. A single character goes through Val, so "7" gives 7
        ' and a letter gives 0.
        For x = 1 To 9
            For y = 1 To 9
                If TBAdd(x, y).Text = "" Then
                    DTAdd(x, y, 5) = 0
                ElseIf TBAdd(x, y).Text.Length >= 2 Then
                    DTAdd(x, y, 5) = 0
                Else
                    DTAdd(x, y, 5) = Val(TBAdd(x, y).Text)
                End If
            Next
        Next

        ' An entered answer always takes priority; a suggestion only fills a cell whose QI is 0.
        For x = 1 To 9
            For y = 1 To 9
                If QI(x, y) = 0 And DTAdd(x, y, 5) > 0 Then
                    QP(x, y) = DTAdd(x, y, 5)
                Else
                    QP(x, y) = QI(x, y)
                End If
            Next
        Next

        dupAddFlag = 0
        dupAddX1 = 0
        dupAddY1 = 0
        dupAddX2 = 0
        dupAddY2 = 0
        For x = 1 To 9
            For y = 1 To 9
                xStart = 1 + 3 * Int((x - 1) / 3)
                xEnd = 3 + 3 * Int((x - 1) / 3)
                yStart = 1 + 3 * Int((y - 1) / 3)
                yEnd = 3 + 3 * Int((y - 1) / 3)
                For scanX = 1 To 9
                    For scanY = 1 To 9
                        ' The row scan skips x inside this cell's box and the column scan skips
                        ' y inside it. The box scan below covers those cells, so each peer is
                        ' compared once.
                        If scanX < xStart Or scanX > xEnd Then
                            ' Values above 9 are skipped by these checks. They can exist because
                            ' TBAnstoQI stores Val of the whole text, so "12" becomes 12.
                            If Not (scanX = x) And scanY = y And QP(scanX, scanY) = QP(x, y) And Not (QP(x, y) = 0) And Not (QP(scanX, scanY) = 0) And QP(scanX, scanY) <= 9 And QP(x, y) <= 9 Then
                                dupAddFlag = 1
                                dupAddX1 = x
                                dupAddY1 = y
                                dupAddX2 = scanX
                                dupAddY2 = scanY
                            End If
                        End If
                        If scanY < yStart Or scanY > yEnd Then
                            If scanX = x And Not (scanY = y) And QP(scanX, scanY) = QP(x, y) And Not (QP(x, y) = 0) And Not (QP(scanX, scanY) = 0) And QP(scanX, scanY) <= 9 And QP(x, y) <= 9 Then
                                dupAddFlag = 1
                                dupAddX1 = x
                                dupAddY1 = y
                                dupAddX2 = scanX
                                dupAddY2 = scanY
                            End If
                        End If
                        If scanX = x And scanY = y Then
                        Else
                            If scanX >= xStart And scanX <= xEnd And scanY >= yStart And scanY <= yEnd And QP(scanX, scanY) = QP(x, y) And Not (QP(x, y) = 0) And Not (QP(scanX, scanY) = 0) And QP(scanX, scanY) <= 9 And QP(x, y) <= 9 Then
                                dupAddFlag = 1
                                dupAddX1 = x
                                dupAddY1 = y
                                dupAddX2 = scanX
                                dupAddY2 = scanY
                            End If
                        End If
                    Next
                Next
            Next
        Next

        ' Only QI is counted, so suggestions shown in TBAdd never count toward the 81 needed for
        ' completion.
        filledCount = 0
        For qX = 1 To 9
            For qY = 1 To 9
                If QI(qX, qY) > 0 Then filledCount = filledCount + 1
            Next
        Next

        ' Any language value other than "E" is forced to "J", so exactly one of the two message
        ' branches below runs.
        If Not (language = "E") Then language = "J"
        If language = "E" Then
            ' Any one of the three flags replaces the status line with the cannot-solve message.
            If dupQIFlag = 1 Or dupAddFlag = 1 Or noValueFlag = 1 Then Label9.Text = "Answer is can't calculat. Please push [Restart]button"
        End If
        If language = "J" Then
            If dupQIFlag = 1 Or dupAddFlag = 1 Or noValueFlag = 1 Then Label9.Text = "解答は算出不可です。[再スタート]して下さい"
        End If
        ' The reported cells are the last clashing pair found in scan order, not necessarily the
        ' first.
        If language = "E" And dupQIFlag = 1 Then
            With Label15
                .Text = "Value of horizontal " & dupQIX1 & " vertical " & dupQIY1 & " Cell is equal to horizontal " & dupQIX2 & " vertical " & dupQIY2 & "at Q&A Table"
            End With
        End If
        If language = "J" And dupQIFlag = 1 Then
            With Label15
                .Text = "Q&Aテーブルで、横" & dupQIX1 & " 縦" & dupQIY1 & " のセルと 横" & dupQIX2 & " 縦" & dupQIY2 & " のセルの値が重複しています"
            End With
        End If
        If language = "E" And dupAddFlag = 1 Then
            With Label16
                .Text = "Value of horizontal " & dupAddX1 & " vertical " & dupAddY1 & " Cell is equal to horizontal " & dupAddX2 & " vertical " & dupAddY2 & "at Add Table"
            End With
        End If
        If language = "J" And dupAddFlag = 1 Then
            With Label16
                .Text = "Addテーブルのデータを追加すると、横" & dupAddX1 & " 縦" & dupAddY1 & " のセルと 横" & dupAddX2 & " 縦" & dupAddY2 & " のセルの値が重複します"
            End With
        End If
        If language = "E" And noValueFlag = 1 Then
            With Label17
                .Text = "Value of horizontal " & noValueX & " vertical " & noValueY & " Cell is unable to Take Value"
            End With
        End If
        If language = "J" And noValueFlag = 1 Then
            With Label17
                .Text = "Analyze Tableテーブルで、横" & noValueX & " 縦" & noValueY & " のセルの取り得る値がありません"
            End With
        End If
        ' The completion and hint messages need all three flags clear. With cells still empty,
        ' startpush 1 asks for more input and startpush 0 asks the user to press Start first.
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount = 81 And language = "E" Then Label9.Text = "Congratulations! completed"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount = 81 And language = "J" Then Label9.Text = "祝!解答完了です！"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "E" And startpush = 1 Then Label9.Text = "Please input right data to empty cells"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "E" And startpush = 0 Then Label9.Text = "click [Start] button after Input questions"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "J" And startpush = 1 Then Label9.Text = "空セルに正しい値(1～9)を入力して下さい"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "J" And startpush = 0 Then Label9.Text = "[例題作成]or問題を入力後[スタート]をclick!"
    End Sub

    ''' <summary>
    ''' Loads QI from the TBAns boxes. Val reads leading digits, so "12" gives 12 and non-numeric
    ''' text gives 0; slot 5 of every cell is also cleared.
    ''' </summary>
    Public Sub TBAnstoQI()
        Dim x, y As Integer
        For x = 1 To 9
            For y = 1 To 9
                DTAdd(x, y, 5) = 0
                If TBAns(x, y).Text = "" Then
                    QI(x, y) = 0
                Else
                    QI(x, y) = Val(TBAns(x, y).Text)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds suggestions from DTAna into slots 1 to 4 of every cell, then merges them into slot 5.
    ''' A zero in any slot means no suggestion.
    ''' </summary>
    Public Sub DTAnatoDTAdd()
        Dim xEnd, xStart, yEnd, yStart As Integer
        Dim x, y, num, count, foundNum, scanX, scanY, idx, method As Integer

        For x = 1 To 9
            For y = 1 To 9
                xStart = 1 + 3 * Int((x - 1) / 3)
                xEnd = 3 + 3 * Int((x - 1) / 3)
                yStart = 1 + 3 * Int((y - 1) / 3)
                yEnd = 3 + 3 * Int((y - 1) / 3)
                ' Slot 1 is a lone candidate, slots 2 to 4 are hidden singles in the row, column
                ' and box, and slot 5 is the merged suggestion.
                For idx = 1 To 5
                    DTAdd(x, y, idx) = 0
                Next

                ' A worked case: if only number 4 has DTAna 0 here, count ends at 1 and foundNum
                ' at 4, so slot 1 gets 4; two or more open numbers give 0.
                count = 0
                foundNum = 0
                For num = 1 To 9
                    ' DTAna(x, y, num) = 0 means num is still possible in that cell.
                    If DTAna(x, y, num) = 0 Then
                        count = count + 1
                        foundNum = num
                    End If
                Next
                ' Slot 1 is not gated on QI, unlike slots 2 to 4, so a filled cell with one open
                ' candidate still gets a value here.
                If count = 1 Then
                    DTAdd(x, y, 1) = foundNum
                Else
                    DTAdd(x, y, 1) = 0
                End If

                foundNum = 0
                ' For a number ruled out in this cell, the count stays 0 and cannot qualify. When
                ' several numbers qualify, foundNum keeps the last one, so if 3 and 8 both do, 8
                ' is stored.
                For num = 1 To 9
                    count = 0
                    For scanX = 1 To 9
                        ' The count includes this cell itself. A count of 1 means no other cell in
                        ' the row can take num.
                        If DTAna(x, y, num) = 0 And DTAna(scanX, y, num) = 0 Then count = count + 1
                    Next
                    If count = 1 Then foundNum = num
                Next
                If Not (QI(x, y) = 0) Then
                    DTAdd(x, y, 2) = 0
                Else
                    DTAdd(x, y, 2) = foundNum
                End If

                ' This is the same test as the previous loop, but it runs over cells sharing x.
                foundNum = 0
                For num = 1 To 9
                    count = 0
                    For scanY = 1 To 9
                        If DTAna(x, y, num) = 0 And DTAna(x, scanY, num) = 0 Then count = count + 1
                    Next
                    If count = 1 Then foundNum = num
                Next
                If Not (QI(x, y) = 0) Then
                    DTAdd(x, y, 3) = 0
                Else
                    DTAdd(x, y, 3) = foundNum
                End If

                foundNum = 0
                For num = 1 To 9
                    count = 0
                    ' This is the same test again, over the 3 by 3 box found from this cell's
                    ' bounds; the count also includes this cell itself.
                    For scanX = xStart To xEnd
                        For scanY = yStart To yEnd
                            If DTAna(x, y, num) = 0 And DTAna(scanX, scanY, num) = 0 Then count = count + 1
                        Next
                    Next
                    If count = 1 Then foundNum = num
                Next
                If Not (QI(x, y) = 0) Then
                    DTAdd(x, y, 4) = 0
                Else
                    DTAdd(x, y, 4) = foundNum
                End If
            Next
        Next

        ' Slot 5 starts at 0 from the reset loop, so cells with no suggestion in any slot stay 0.
        For x = 1 To 9
            For y = 1 To 9
                For method = 1 To 4
                    ' Later methods overwrite earlier ones, so box beats column, column beats row,
                    ' and row beats lone candidate.
                    If DTAdd(x, y, method) > 0 Then DTAdd(x, y, 5) = DTAdd(x, y, method)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears the three detail labels, then shows each cell's slot 5 in its TBAdd box, with 0 shown
    ''' as an empty box.
    ''' </summary>
    Public Sub DTAddtoTBAdd()
        Label15.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Dim x, y As Integer
        For x = 1 To 9
            For y = 1 To 9
                If DTAdd(x, y, 5) = 0 Then
                    TBAdd(x, y).Text = ""
                Else
                    TBAdd(x, y).Text = CStr(DTAdd(x, y, 5))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the text unchanged if it is empty or exactly one digit from 1 to 9; anything else
    ''' becomes empty. For example "0", "10" and " 5" all return "".
    ''' </summary>
    Public Function CellLimit(ByVal TextS As String) As String
        If TextS = "" Or TextS = "1" Or TextS = "2" Or TextS = "3" Or TextS = "4" Or TextS = "5" Or TextS = "6" Or TextS = "7" Or TextS = "8" Or TextS = "9" Then
        Else
            TextS = ""
        End If
        Return TextS
    End Function

    ''' <summary>
    ''' The sender must be a TextBox whose name has at least nine characters. Zero-based characters
    ''' 6 and 8 pick the Tate and Yoko routines to call.
    ''' </summary>
    Private Sub TBAns_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = TryCast(sender, TextBox)
        ' Val on a single character gives its digit value, or 0 for a non-digit, so a name without
        ' a digit there calls no routine for that position.
        If Val(tb.Name(6)) = 1 Then Tate1Y()
        If Val(tb.Name(6)) = 2 Then Tate2Y()
        If Val(tb.Name(6)) = 3 Then Tate3Y()
        If Val(tb.Name(6)) = 4 Then Tate4Y()
        If Val(tb.Name(6)) = 5 Then Tate5Y()
        If Val(tb.Name(6)) = 6 Then Tate6Y()
        If Val(tb.Name(6)) = 7 Then Tate7Y()
        If Val(tb.Name(6)) = 8 Then Tate8Y()
        If Val(tb.Name(6)) = 9 Then Tate9Y()
        If Val(tb.Name(8)) = 1 Then Yoko1Y()
        If Val(tb.Name(8)) = 2 Then Yoko2Y()
        If Val(tb.Name(8)) = 3 Then Yoko3Y()
        If Val(tb.Name(8)) = 4 Then Yoko4Y()
        If Val(tb.Name(8)) = 5 Then Yoko5Y()
        If Val(tb.Name(8)) = 6 Then Yoko6Y()
        If Val(tb.Name(8)) = 7 Then Yoko7Y()
        If Val(tb.Name(8)) = 8 Then Yoko8Y()
        If Val(tb.Name(8)) = 9 Then Yoko9Y()
        ' The box number is three times the group of character 8, plus the group of character 6,
        ' plus 1, with each group counted from 0 for 1 to 3. For example, characters '5' and '2'
        ' give groups 1 and 0, so Box2Y runs.
        If Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3 And Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3 Then Box1Y()
        If Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6 And Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3 Then Box2Y()
        If Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9 And Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3 Then Box3Y()
        If Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3 And Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6 Then Box4Y()
        If Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6 And Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6 Then Box5Y()
        If Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9 And Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6 Then Box6Y()
        If Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3 And Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9 Then Box7Y()
        If Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6 And Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9 Then Box8Y()
        If Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9 And Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9 Then Box9Y()
        ' The background is reset after all the routines run, so this box ends white whatever they
        ' changed.
        tb.BackColor = Color.White
    End Sub

End Class
