Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub Shiji()
        Dim rowEnd, rowStart, colEnd, colStart As Integer
        Dim dupAddFlag, blockedCount As Integer
        Dim noValueFlag As Integer = 0
        Dim dupQIFlag, row, qRow, col, qCol, num, filledCount, scanRow, dupAddRow1 As Integer
        Dim noValueRow As Integer = 0
        Dim dupQIRow1, dupAddRow2, dupQIRow2, scanCol, dupAddCol1 As Integer
        Dim noValueCol As Integer = 0
        Dim dupQICol1, dupAddCol2 As Integer
        Dim dupQICol2 As Integer

        For row = 1 To 9
            For col = 1 To 9
                blockedCount = 0
                For num = 1 To 9
                    ' A blank question cell whose nine DTAna entries are all nonzero has no value
                    ' left. A given cell is never counted, because QI is not 0.
                    If QI(row, col) = 0 And DTAna(row, col, num) > 0 Then blockedCount = blockedCount + 1
                Next
                If blockedCount = 9 Then
                    ' The scan keeps going, so when several cells have no value, the last one in
                    ' row-major order is reported.
                    noValueFlag = 1
                    noValueRow = row
                    noValueCol = col
                End If
            Next
        Next

        dupQIFlag = 0
        dupQIRow1 = 0
        dupQICol1 = 0
        dupQIRow2 = 0
        dupQICol2 = 0
        For qRow = 1 To 9
            For qCol = 1 To 9
                ' Box bounds for a 1-based index: Int floors the quotient, so qRow 5 gives (5-1)/3
                ' = 1.33, then 1, so rows 4 to 6.
                rowStart = 1 + 3 * Int((qRow - 1) / 3)
                rowEnd = 3 + 3 * Int((qRow - 1) / 3)
                colStart = 1 + 3 * Int((qCol - 1) / 3)
                colEnd = 3 + 3 * Int((qCol - 1) / 3)
                For scanRow = 1 To 9
                    ' Every clashing pair is found twice, once from each cell. The pair reported
                    ' is the last one the scan reaches.
                    If Not (scanRow = qRow) And QI(scanRow, qCol) = QI(qRow, qCol) And Not (QI(qRow, qCol) = 0) And Not (QI(scanRow, qCol) = 0) Then
                        dupQIFlag = 1
                        dupQIRow1 = qRow
                        dupQICol1 = qCol
                        dupQIRow2 = scanRow
                        dupQICol2 = qCol
                    End If
                Next
                For scanCol = 1 To 9
                    If Not (scanCol = qCol) And QI(qRow, scanCol) = QI(qRow, qCol) And Not (QI(qRow, qCol) = 0) And Not (QI(qRow, scanCol) = 0) Then
                        dupQIFlag = 1
                        dupQIRow1 = qRow
                        dupQICol1 = qCol
                        dupQIRow2 = qRow
                        dupQICol2 = scanCol
                    End If
                Next
                For scanRow = 1 To 9
                    For scanCol = 1 To 9
                        If scanRow = qRow And scanCol = qCol Then
                        Else
                            If scanRow >= rowStart And scanRow <= rowEnd And scanCol >= colStart And scanCol <= colEnd And QI(scanRow, scanCol) = QI(qRow, qCol) And Not (QI(qRow, qCol) = 0) And Not (QI(scanRow, scanCol) = 0) Then
                                dupQIFlag = 1
                                dupQIRow1 = qRow
                                dupQICol1 = qCol
                                dupQIRow2 = scanRow
                                dupQICol2 = scanCol
                            End If
                        End If
                    Next
                Next
            Next
        Next

        For row = 1 To 9
            For col = 1 To 9
                ' Text of two or more characters counts as no entry. Val turns a single non-digit
                ' character into 0, so it is ignored as well.
                If TBAdd(row, col).Text = "" Then
                    DTAdd(row, col, 5) = 0
                ElseIf TBAdd(row, col).Text.Length >= 2 Then
                    DTAdd(row, col, 5) = 0
                Else
                    DTAdd(row, col, 5) = Val(TBAdd(row, col).Text)
                End If
            Next
        Next

        For row = 1 To 9
            For col = 1 To 9
                ' Add-table values only fill blank question cells. A given cell always keeps its
                ' QI value, whatever the add table holds.
                If QI(row, col) = 0 And DTAdd(row, col, 5) > 0 Then
                    QP(row, col) = DTAdd(row, col, 5)
                Else
                    QP(row, col) = QI(row, col)
                End If
            Next
        Next

        dupAddFlag = 0
        dupAddRow1 = 0
        dupAddCol1 = 0
        dupAddRow2 = 0
        dupAddCol2 = 0
        For row = 1 To 9
            For col = 1 To 9
                rowStart = 1 + 3 * Int((row - 1) / 3)
                rowEnd = 3 + 3 * Int((row - 1) / 3)
                colStart = 1 + 3 * Int((col - 1) / 3)
                colEnd = 3 + 3 * Int((col - 1) / 3)
                For scanRow = 1 To 9
                    For scanCol = 1 To 9
                        ' The column scan skips rows inside this cell's box and the row scan skips
                        ' columns inside it. The box scan below covers those cells, so each peer
                        ' is compared once.
                        If scanRow < rowStart Or scanRow > rowEnd Then
                            ' Values above 9 are left out of every duplicate test.
                            If Not (scanRow = row) And scanCol = col And QP(scanRow, scanCol) = QP(row, col) And Not (QP(row, col) = 0) And Not (QP(scanRow, scanCol) = 0) And QP(scanRow, scanCol) <= 9 And QP(row, col) <= 9 Then
                                dupAddFlag = 1
                                dupAddRow1 = row
                                dupAddCol1 = col
                                dupAddRow2 = scanRow
                                dupAddCol2 = scanCol
                            End If
                        End If
                        If scanCol < colStart Or scanCol > colEnd Then
                            If scanRow = row And Not (scanCol = col) And QP(scanRow, scanCol) = QP(row, col) And Not (QP(row, col) = 0) And Not (QP(scanRow, scanCol) = 0) And QP(scanRow, scanCol) <= 9 And QP(row, col) <= 9 Then
                                dupAddFlag = 1
                                dupAddRow1 = row
                                dupAddCol1 = col
                                dupAddRow2 = scanRow
                                dupAddCol2 = scanCol
                            End If
                        End If
                        If scanRow = row And scanCol = col Then
                        Else
                            If scanRow >= rowStart And scanRow <= rowEnd And scanCol >= colStart And scanCol <= colEnd And QP(scanRow, scanCol) = QP(row, col) And Not (QP(row, col) = 0) And Not (QP(scanRow, scanCol) = 0) And QP(scanRow, scanCol) <= 9 And QP(row, col) <= 9 Then
                                dupAddFlag = 1
                                dupAddRow1 = row
                                dupAddCol1 = col
                                dupAddRow2 = scanRow
                                dupAddCol2 = scanCol
                            End If
                        End If
                    Next
                Next
            Next
        Next

        filledCount = 0
        For qRow = 1 To 9
            For qCol = 1 To 9
                ' Only the question table is counted. Add-table values never make the puzzle
                ' complete.
                If QI(qRow, qCol) > 0 Then filledCount = filledCount + 1
            Next
        Next

        ' Any language value other than "E" is treated as Japanese from here on.
        If Not (language = "E") Then language = "J"
        If language = "E" Then
            ' These labels are not cleared here. Earlier messages stay until DTAddtoTBAdd clears
            ' them or another message replaces Label9.
            If dupQIFlag = 1 Or dupAddFlag = 1 Or noValueFlag = 1 Then Label9.Text = "Answer is can't calculat. Please push [Restart]button"
        End If
        If language = "J" Then
            If dupQIFlag = 1 Or dupAddFlag = 1 Or noValueFlag = 1 Then Label9.Text = "解答は算出不可です。[再スタート]して下さい"
        End If
        If language = "E" And dupQIFlag = 1 Then
            With Label15
                .Text = "Value of horizontal " & dupQIRow1 & " vertical " & dupQICol1 & " Cell is equal to horizontal " & dupQIRow2 & " vertical " & dupQICol2 & "at Q&A Table"
            End With
        End If
        If language = "J" And dupQIFlag = 1 Then
            With Label15
                .Text = "Q&Aテーブルで、横" & dupQIRow1 & " 縦" & dupQICol1 & " のセルと 横" & dupQIRow2 & " 縦" & dupQICol2 & " のセルの値が重複しています"
            End With
        End If
        If language = "E" And dupAddFlag = 1 Then
            With Label16
                .Text = "Value of horizontal " & dupAddRow1 & " vertical " & dupAddCol1 & " Cell is equal to horizontal " & dupAddRow2 & " vertical " & dupAddCol2 & "at Add Table"
            End With
        End If
        If language = "J" And dupAddFlag = 1 Then
            With Label16
                .Text = "Addテーブルのデータを追加すると、横" & dupAddRow1 & " 縦" & dupAddCol1 & " のセルと 横" & dupAddRow2 & " 縦" & dupAddCol2 & " のセルの値が重複します"
            End With
        End If
        If language = "E" And noValueFlag = 1 Then
            With Label17
                .Text = "Value of horizontal " & noValueRow & " vertical " & noValueCol & " Cell is unable to Take Value"
            End With
        End If
        If language = "J" And noValueFlag = 1 Then
            With Label17
                .Text = "Analyze Tableテーブルで、横" & noValueRow & " 縦" & noValueCol & " のセルの取り得る値がありません"
            End With
        End If
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount = 81 And language = "E" Then Label9.Text = "Congratulations! completed"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount = 81 And language = "J" Then Label9.Text = "祝!解答完了です！"
        ' Label9 only gets a prompt when startpush compares equal to 1 or 0. Any other value
        ' leaves its previous text.
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "E" And startpush = 1 Then Label9.Text = "Please input right data to empty cells"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "E" And startpush = 0 Then Label9.Text = "click [Start] button after Input questions"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "J" And startpush = 1 Then Label9.Text = "空セルに正しい値(1～9)を入力して下さい"
        If dupQIFlag = 0 And dupAddFlag = 0 And noValueFlag = 0 And filledCount < 81 And language = "J" And startpush = 0 Then Label9.Text = "[例題作成]or問題を入力後[スタート]をclick!"
    End Sub

    Public Sub TBAnstoQI()
        Dim row, col As Integer
        For row = 1 To 9
            For col = 1 To 9
                ' Loading a new question drops all pending add-table values.
                DTAdd(row, col, 5) = 0
                If TBAns(row, col).Text = "" Then
                    QI(row, col) = 0
                Else
                    ' Val reads leading digits, so "12" is stored as 12. The duplicate checks
                    ' ignore any value above 9.
                    QI(row, col) = Val(TBAns(row, col).Text)
                End If
            Next
        Next
    End Sub

    Public Sub DTAnatoDTAdd()
        Dim rowEnd, rowStart, colEnd, colStart As Integer
        Dim row, col, num, count, foundNum, scanRow, scanCol, idx, method As Integer

        For row = 1 To 9
            For col = 1 To 9
                rowStart = 1 + 3 * Int((row - 1) / 3)
                rowEnd = 3 + 3 * Int((row - 1) / 3)
                colStart = 1 + 3 * Int((col - 1) / 3)
                colEnd = 3 + 3 * Int((col - 1) / 3)
                ' Slot 1 is a lone candidate, slots 2 to 4 are hidden singles in the column, row
                ' and box, and slot 5 is the merged suggestion.
                For idx = 1 To 5
                    DTAdd(row, col, idx) = 0
                Next

                count = 0
                foundNum = 0
                For num = 1 To 9
                    ' DTAna(row, col, num) = 0 means num is still possible in that cell.
                    If DTAna(row, col, num) = 0 Then
                        count = count + 1
                        foundNum = num
                    End If
                Next
                ' Slot 1 is not gated on a blank question cell, unlike slots 2 to 4.
                If count = 1 Then
                    DTAdd(row, col, 1) = foundNum
                Else
                    DTAdd(row, col, 1) = 0
                End If

                foundNum = 0
                For num = 1 To 9
                    count = 0
                    For scanRow = 1 To 9
                        ' The count includes this cell itself. A count of 1 means no other cell in
                        ' the column can take num.
                        If DTAna(row, col, num) = 0 And DTAna(scanRow, col, num) = 0 Then count = count + 1
                    Next
                    ' If several digits qualify, the highest one is kept.
                    If count = 1 Then foundNum = num
                Next
                If Not (QI(row, col) = 0) Then
                    DTAdd(row, col, 2) = 0
                Else
                    DTAdd(row, col, 2) = foundNum
                End If

                foundNum = 0
                For num = 1 To 9
                    count = 0
                    For scanCol = 1 To 9
                        If DTAna(row, col, num) = 0 And DTAna(row, scanCol, num) = 0 Then count = count + 1
                    Next
                    If count = 1 Then foundNum = num
                Next
                If Not (QI(row, col) = 0) Then
                    DTAdd(row, col, 3) = 0
                Else
                    DTAdd(row, col, 3) = foundNum
                End If

                foundNum = 0
                For num = 1 To 9
                    count = 0
                    For scanRow = rowStart To rowEnd
                        For scanCol = colStart To colEnd
                            If DTAna(row, col, num) = 0 And DTAna(scanRow, scanCol, num) = 0 Then count = count + 1
                        Next
                    Next
                    If count = 1 Then foundNum = num
                Next
                If Not (QI(row, col) = 0) Then
                    DTAdd(row, col, 4) = 0
                Else
                    DTAdd(row, col, 4) = foundNum
                End If
            Next
        Next

        For row = 1 To 9
            For col = 1 To 9
                For method = 1 To 4
                    ' Later methods overwrite earlier ones, so box beats row, row beats column,
                    ' and column beats lone candidate.
                    If DTAdd(row, col, method) > 0 Then DTAdd(row, col, 5) = DTAdd(row, col, method)
                Next
            Next
        Next
    End Sub

    Public Sub DTAddtoTBAdd()
        ' This clears the detail messages that Shiji sets but never resets.
        Label15.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Dim row, col As Integer
        For row = 1 To 9
            For col = 1 To 9
                ' 0 means no suggestion and shows as an empty box.
                If DTAdd(row, col, 5) = 0 Then
                    TBAdd(row, col).Text = ""
                Else
                    TBAdd(row, col).Text = CStr(DTAdd(row, col, 5))
                End If
            Next
        Next
    End Sub

    Public Function CellLimit(ByVal TextS As String) As String
        ' Only an empty string or a single digit 1 to 9 passes. "0", "10" and " 5" all become "".
        ' The parameter shadows the TextS field, so the field is not changed.
        If TextS = "" Or TextS = "1" Or TextS = "2" Or TextS = "3" Or TextS = "4" Or TextS = "5" Or TextS = "6" Or TextS = "7" Or TextS = "8" Or TextS = "9" Then
        Else
            TextS = ""
        End If
        Return TextS
    End Function

    Private Sub TBAns_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = TryCast(sender, TextBox)
        ' The sender must be a TextBox whose name has digits 1 to 9 at zero-based characters 6
        ' (vertical) and 8 (horizontal). TryCast gives Nothing for anything else.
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
        ' The box number is 3 * ((Name(8) - 1) \ 3) + (Name(6) - 1) \ 3 + 1. For example, Name(6)
        ' = 5 and Name(8) = 2 gives Box2.
        If Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3 And Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3 Then Box1Y()
        If Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6 And Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3 Then Box2Y()
        If Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9 And Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3 Then Box3Y()
        If Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3 And Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6 Then Box4Y()
        If Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6 And Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6 Then Box5Y()
        If Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9 And Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6 Then Box6Y()
        If Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3 And Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9 Then Box7Y()
        If Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6 And Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9 Then Box8Y()
        If Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9 And Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9 Then Box9Y()
        ' This runs after the highlighting calls, so the entered cell itself always ends up white.
        tb.BackColor = Color.White
    End Sub

End Class
