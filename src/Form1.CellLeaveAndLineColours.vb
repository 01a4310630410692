' Keeps a 9-by-9 grid of text boxes (TBAns) and a matching number array (QI) in step when the user
' leaves a cell, then clears highlighting around that cell. TBAns_Leave cleans the typed text with
' CellLimit and stores its numeric value in QI, at the indices taken from the control's name. It
' then calls QItoDTAna, DTAnatoDTAdd and Shiji, in that order. After those calls it paints white
' the column chosen by the first index, the row chosen by the second index, and the 3-by-3 box
' that holds both. The Yoko and Tate methods come in Yellow and White pairs: Yoko n covers every
' cell whose second index is n, and Tate n covers every cell whose first index is n. All of them
' work on the shared TBAns array, so element (i, j) must be filled for i and j from 1 to 9 before
' any of them runs.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs when a grid cell loses focus. The sender must be a TextBox, because TryCast yields
    ''' Nothing otherwise and reading tb.Text then throws. The cell's indices are the single
    ''' characters at positions 6 and 8 of its Name. So the name needs at least nine characters, and
    ''' each index can only be one digit.
    ''' </summary>
    Private Sub TBAns_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = TryCast(sender, TextBox)
        ' TextS is a form-level field, so the raw text as typed stays readable after this handler
        ' rewrites the box; each leave overwrites it with the raw text of that cell.
        TextS = tb.Text
        ' The box then shows the text as CellLimit returns it, and every later step works from
        ' that returned text, not from TextS.
        tb.Text = CellLimit(TextS)
        ' A cell left empty stores 0 in QI, so 0 is the value a blank cell carries from here on.
        If tb.Text = "" Then
            ' Val on a single Char gives that digit's value, so a "5" at this position addresses
            ' index 5; a character that is not a digit gives 0.
            QI(Val(tb.Name(6)), Val(tb.Name(8))) = 0
        Else
            ' Val reads the leading number of the text and stops at the first character it cannot
            ' use, so "7" stores 7 and "7x" also stores 7; text with no leading digits stores 0,
            ' the same as a blank cell.
            QI(Val(tb.Name(6)), Val(tb.Name(8))) = Val(tb.Text)
        End If
        ' Copies the limited text to the TBAns element addressed by the same two indices, so that
        ' array entry matches the sender.
        TBAns(Val(tb.Name(6)), Val(tb.Name(8))).Text = tb.Text
        ' These three calls run only after QI holds the new value, and always in this order, so
        ' anything they read from QI already reflects this edit.
        QItoDTAna()
        DTAnatoDTAdd()
        Shiji()
        ' For a first index from 1 to 9, exactly one of these tests passes; for 0, none does. So a
        ' name character that is not a digit from 1 to 9 leaves every column untouched. These
        ' resets also come after the three calls above, so whatever colour those calls left on the
        ' column, it ends white.
        If Val(tb.Name(6)) = 1 Then Tate1W()
        If Val(tb.Name(6)) = 2 Then Tate2W()
        If Val(tb.Name(6)) = 3 Then Tate3W()
        If Val(tb.Name(6)) = 4 Then Tate4W()
        If Val(tb.Name(6)) = 5 Then Tate5W()
        If Val(tb.Name(6)) = 6 Then Tate6W()
        If Val(tb.Name(6)) = 7 Then Tate7W()
        If Val(tb.Name(6)) = 8 Then Tate8W()
        If Val(tb.Name(6)) = 9 Then Tate9W()

        ' The second index picks the row in the same way; for a "3" at position 8 of the name,
        ' Yoko3W whitens TBAns(1, 3) through TBAns(9, 3).
        If Val(tb.Name(8)) = 1 Then Yoko1W()
        If Val(tb.Name(8)) = 2 Then Yoko2W()
        If Val(tb.Name(8)) = 3 Then Yoko3W()
        If Val(tb.Name(8)) = 4 Then Yoko4W()
        If Val(tb.Name(8)) = 5 Then Yoko5W()
        If Val(tb.Name(8)) = 6 Then Yoko6W()
        If Val(tb.Name(8)) = 7 Then Yoko7W()
        If Val(tb.Name(8)) = 8 Then Yoko8W()
        If Val(tb.Name(8)) = 9 Then Yoko9W()

        ' Each index falls in band 1-3, 4-6 or 7-9. The box number is the first index's band (1 to
        ' 3) plus three times the second index's band counted from 0. For indices 5 and 8 that is
        ' band 2 plus 3 times 2, which gives Box8W. The nine ranges do not overlap, so at most one
        ' box call runs, and none runs if either index is 0.
        If (Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3) And (Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3) Then Box1W()
        If (Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6) And (Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3) Then Box2W()
        If (Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9) And (Val(tb.Name(8)) >= 1 And Val(tb.Name(8)) <= 3) Then Box3W()
        If (Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3) And (Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6) Then Box4W()
        If (Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6) And (Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6) Then Box5W()
        If (Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9) And (Val(tb.Name(8)) >= 4 And Val(tb.Name(8)) <= 6) Then Box6W()
        If (Val(tb.Name(6)) >= 1 And Val(tb.Name(6)) <= 3) And (Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9) Then Box7W()
        If (Val(tb.Name(6)) >= 4 And Val(tb.Name(6)) <= 6) And (Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9) Then Box8W()
        If (Val(tb.Name(6)) >= 7 And Val(tb.Name(6)) <= 9) And (Val(tb.Name(8)) >= 7 And Val(tb.Name(8)) <= 9) Then Box9W()


    End Sub

    ''' <summary>
    ''' The Yoko methods hold the second index fixed and walk the first from 1 to 9; this one paints
    ''' the nine cells with second index 1 yellow. If any of those TBAns elements is Nothing, the
    ''' walk throws at that element, and the cells before it stay yellow.
    ''' </summary>
    Sub Yoko1Y()
        TBAns(1, 1).BackColor = Color.Yellow
        TBAns(2, 1).BackColor = Color.Yellow
        TBAns(3, 1).BackColor = Color.Yellow
        TBAns(4, 1).BackColor = Color.Yellow
        TBAns(5, 1).BackColor = Color.Yellow
        TBAns(6, 1).BackColor = Color.Yellow
        TBAns(7, 1).BackColor = Color.Yellow
        TBAns(8, 1).BackColor = Color.Yellow
        TBAns(9, 1).BackColor = Color.Yellow
    End Sub
  
    ''' <summary>
    ''' The white twin of Yoko1Y, reached from TBAns_Leave when position 8 of the name is "1".
    ''' Leaving cell (4, 1) runs both this and Tate4W, so TBAns(4, 1) is set white twice.
    ''' </summary>
    Sub Yoko1W()
        TBAns(1, 1).BackColor = Color.White
        TBAns(2, 1).BackColor = Color.White
        TBAns(3, 1).BackColor = Color.White
        TBAns(4, 1).BackColor = Color.White
        TBAns(5, 1).BackColor = Color.White
        TBAns(6, 1).BackColor = Color.White
        TBAns(7, 1).BackColor = Color.White
        TBAns(8, 1).BackColor = Color.White
        TBAns(9, 1).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The same walk as Yoko1Y, with the second index held at 2.
    ''' </summary>
    Sub Yoko2Y()
        TBAns(1, 2).BackColor = Color.Yellow
        TBAns(2, 2).BackColor = Color.Yellow
        TBAns(3, 2).BackColor = Color.Yellow
        TBAns(4, 2).BackColor = Color.Yellow
        TBAns(5, 2).BackColor = Color.Yellow
        TBAns(6, 2).BackColor = Color.Yellow
        TBAns(7, 2).BackColor = Color.Yellow
        TBAns(8, 2).BackColor = Color.Yellow
        TBAns(9, 2).BackColor = Color.Yellow
    End Sub
   
    ''' <summary>
    ''' Reached from TBAns_Leave through a "2" at position 8 of the name.
    ''' </summary>
    Sub Yoko2W()
        TBAns(1, 2).BackColor = Color.White
        TBAns(2, 2).BackColor = Color.White
        TBAns(3, 2).BackColor = Color.White
        TBAns(4, 2).BackColor = Color.White
        TBAns(5, 2).BackColor = Color.White
        TBAns(6, 2).BackColor = Color.White
        TBAns(7, 2).BackColor = Color.White
        TBAns(8, 2).BackColor = Color.White
        TBAns(9, 2).BackColor = Color.White
    End Sub

    Sub Yoko3Y()
        TBAns(1, 3).BackColor = Color.Yellow
        TBAns(2, 3).BackColor = Color.Yellow
        TBAns(3, 3).BackColor = Color.Yellow
        TBAns(4, 3).BackColor = Color.Yellow
        TBAns(5, 3).BackColor = Color.Yellow
        TBAns(6, 3).BackColor = Color.Yellow
        TBAns(7, 3).BackColor = Color.Yellow
        TBAns(8, 3).BackColor = Color.Yellow
        TBAns(9, 3).BackColor = Color.Yellow
    End Sub
    
    ''' <summary>
    ''' Row 3 closes the band 1-3, which TBAns_Leave pairs with Box1W, Box2W or Box3W, chosen by the
    ''' first index.
    ''' </summary>
    Sub Yoko3W()
        TBAns(1, 3).BackColor = Color.White
        TBAns(2, 3).BackColor = Color.White
        TBAns(3, 3).BackColor = Color.White
        TBAns(4, 3).BackColor = Color.White
        TBAns(5, 3).BackColor = Color.White
        TBAns(6, 3).BackColor = Color.White
        TBAns(7, 3).BackColor = Color.White
        TBAns(8, 3).BackColor = Color.White
        TBAns(9, 3).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Row 4 opens the middle band; a leave in this row pairs it with Box4W, Box5W or Box6W, chosen
    ''' by the first index.
    ''' </summary>
    Sub Yoko4Y()
        TBAns(1, 4).BackColor = Color.Yellow
        TBAns(2, 4).BackColor = Color.Yellow
        TBAns(3, 4).BackColor = Color.Yellow
        TBAns(4, 4).BackColor = Color.Yellow
        TBAns(5, 4).BackColor = Color.Yellow
        TBAns(6, 4).BackColor = Color.Yellow
        TBAns(7, 4).BackColor = Color.Yellow
        TBAns(8, 4).BackColor = Color.Yellow
        TBAns(9, 4).BackColor = Color.Yellow
    End Sub
    Sub Yoko4W()
        TBAns(1, 4).BackColor = Color.White
        TBAns(2, 4).BackColor = Color.White
        TBAns(3, 4).BackColor = Color.White
        TBAns(4, 4).BackColor = Color.White
        TBAns(5, 4).BackColor = Color.White
        TBAns(6, 4).BackColor = Color.White
        TBAns(7, 4).BackColor = Color.White
        TBAns(8, 4).BackColor = Color.White
        TBAns(9, 4).BackColor = Color.White
    End Sub
    Sub Yoko5Y()
        TBAns(1, 5).BackColor = Color.Yellow
        TBAns(2, 5).BackColor = Color.Yellow
        TBAns(3, 5).BackColor = Color.Yellow
        TBAns(4, 5).BackColor = Color.Yellow
        TBAns(5, 5).BackColor = Color.Yellow
        TBAns(6, 5).BackColor = Color.Yellow
        TBAns(7, 5).BackColor = Color.Yellow
        TBAns(8, 5).BackColor = Color.Yellow
        TBAns(9, 5).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' For the centre cell (5, 5), this row reset, Tate5W and Box5W all run in one leave, so
    ''' TBAns(5, 5) is set white three times and ends white.
    ''' </summary>
    Sub Yoko5W()
        TBAns(1, 5).BackColor = Color.White
        TBAns(2, 5).BackColor = Color.White
        TBAns(3, 5).BackColor = Color.White
        TBAns(4, 5).BackColor = Color.White
        TBAns(5, 5).BackColor = Color.White
        TBAns(6, 5).BackColor = Color.White
        TBAns(7, 5).BackColor = Color.White
        TBAns(8, 5).BackColor = Color.White
        TBAns(9, 5).BackColor = Color.White
    End Sub
    Sub Yoko6Y()
        TBAns(1, 6).BackColor = Color.Yellow
        TBAns(2, 6).BackColor = Color.Yellow
        TBAns(3, 6).BackColor = Color.Yellow
        TBAns(4, 6).BackColor = Color.Yellow
        TBAns(5, 6).BackColor = Color.Yellow
        TBAns(6, 6).BackColor = Color.Yellow
        TBAns(7, 6).BackColor = Color.Yellow
        TBAns(8, 6).BackColor = Color.Yellow
        TBAns(9, 6).BackColor = Color.Yellow
    End Sub
    Sub Yoko6W()
        TBAns(1, 6).BackColor = Color.White
        TBAns(2, 6).BackColor = Color.White
        TBAns(3, 6).BackColor = Color.White
        TBAns(4, 6).BackColor = Color.White
        TBAns(5, 6).BackColor = Color.White
        TBAns(6, 6).BackColor = Color.White
        TBAns(7, 6).BackColor = Color.White
        TBAns(8, 6).BackColor = Color.White
        TBAns(9, 6).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Row 7 opens the last band, which a leave pairs with Box7W, Box8W or Box9W.
    ''' </summary>
    Sub Yoko7Y()
        TBAns(1, 7).BackColor = Color.Yellow
        TBAns(2, 7).BackColor = Color.Yellow
        TBAns(3, 7).BackColor = Color.Yellow
        TBAns(4, 7).BackColor = Color.Yellow
        TBAns(5, 7).BackColor = Color.Yellow
        TBAns(6, 7).BackColor = Color.Yellow
        TBAns(7, 7).BackColor = Color.Yellow
        TBAns(8, 7).BackColor = Color.Yellow
        TBAns(9, 7).BackColor = Color.Yellow
    End Sub
    Sub Yoko7W()
        TBAns(1, 7).BackColor = Color.White
        TBAns(2, 7).BackColor = Color.White
        TBAns(3, 7).BackColor = Color.White
        TBAns(4, 7).BackColor = Color.White
        TBAns(5, 7).BackColor = Color.White
        TBAns(6, 7).BackColor = Color.White
        TBAns(7, 7).BackColor = Color.White
        TBAns(8, 7).BackColor = Color.White
        TBAns(9, 7).BackColor = Color.White
    End Sub
    Sub Yoko8Y()
        TBAns(1, 8).BackColor = Color.Yellow
        TBAns(2, 8).BackColor = Color.Yellow
        TBAns(3, 8).BackColor = Color.Yellow
        TBAns(4, 8).BackColor = Color.Yellow
        TBAns(5, 8).BackColor = Color.Yellow
        TBAns(6, 8).BackColor = Color.Yellow
        TBAns(7, 8).BackColor = Color.Yellow
        TBAns(8, 8).BackColor = Color.Yellow
        TBAns(9, 8).BackColor = Color.Yellow
    End Sub
    Sub Yoko8W()
        TBAns(1, 8).BackColor = Color.White
        TBAns(2, 8).BackColor = Color.White
        TBAns(3, 8).BackColor = Color.White
        TBAns(4, 8).BackColor = Color.White
        TBAns(5, 8).BackColor = Color.White
        TBAns(6, 8).BackColor = Color.White
        TBAns(7, 8).BackColor = Color.White
        TBAns(8, 8).BackColor = Color.White
        TBAns(9, 8).BackColor = Color.White
    End Sub
    Sub Yoko9Y()
        TBAns(1, 9).BackColor = Color.Yellow
        TBAns(2, 9).BackColor = Color.Yellow
        TBAns(3, 9).BackColor = Color.Yellow
        TBAns(4, 9).BackColor = Color.Yellow
        TBAns(5, 9).BackColor = Color.Yellow
        TBAns(6, 9).BackColor = Color.Yellow
        TBAns(7, 9).BackColor = Color.Yellow
        TBAns(8, 9).BackColor = Color.Yellow
        TBAns(9, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' The highest second index the leave handler dispatches; a digit 0 at position 8 reaches none
    ''' of these rows.
    ''' </summary>
    Sub Yoko9W()
        TBAns(1, 9).BackColor = Color.White
        TBAns(2, 9).BackColor = Color.White
        TBAns(3, 9).BackColor = Color.White
        TBAns(4, 9).BackColor = Color.White
        TBAns(5, 9).BackColor = Color.White
        TBAns(6, 9).BackColor = Color.White
        TBAns(7, 9).BackColor = Color.White
        TBAns(8, 9).BackColor = Color.White
        TBAns(9, 9).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The Tate methods hold the first index fixed and walk the second from 1 to 9, the transpose
    ''' of the Yoko walk; this one paints TBAns(1, 1) through TBAns(1, 9) yellow.
    ''' </summary>
    Sub Tate1Y()
        TBAns(1, 1).BackColor = Color.Yellow
        TBAns(1, 2).BackColor = Color.Yellow
        TBAns(1, 3).BackColor = Color.Yellow
        TBAns(1, 4).BackColor = Color.Yellow
        TBAns(1, 5).BackColor = Color.Yellow
        TBAns(1, 6).BackColor = Color.Yellow
        TBAns(1, 7).BackColor = Color.Yellow
        TBAns(1, 8).BackColor = Color.Yellow
        TBAns(1, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Called from TBAns_Leave when position 6 of the name is "1"; the edited cell itself is
    ''' whitened both here and by its row reset.
    ''' </summary>
    Sub Tate1W()
        TBAns(1, 1).BackColor = Color.White
        TBAns(1, 2).BackColor = Color.White
        TBAns(1, 3).BackColor = Color.White
        TBAns(1, 4).BackColor = Color.White
        TBAns(1, 5).BackColor = Color.White
        TBAns(1, 6).BackColor = Color.White
        TBAns(1, 7).BackColor = Color.White
        TBAns(1, 8).BackColor = Color.White
        TBAns(1, 9).BackColor = Color.White
    End Sub
    Sub Tate2Y()
        TBAns(2, 1).BackColor = Color.Yellow
        TBAns(2, 2).BackColor = Color.Yellow
        TBAns(2, 3).BackColor = Color.Yellow
        TBAns(2, 4).BackColor = Color.Yellow
        TBAns(2, 5).BackColor = Color.Yellow
        TBAns(2, 6).BackColor = Color.Yellow
        TBAns(2, 7).BackColor = Color.Yellow
        TBAns(2, 8).BackColor = Color.Yellow
        TBAns(2, 9).BackColor = Color.Yellow
    End Sub
    Sub Tate2W()
        TBAns(2, 1).BackColor = Color.White
        TBAns(2, 2).BackColor = Color.White
        TBAns(2, 3).BackColor = Color.White
        TBAns(2, 4).BackColor = Color.White
        TBAns(2, 5).BackColor = Color.White
        TBAns(2, 6).BackColor = Color.White
        TBAns(2, 7).BackColor = Color.White
        TBAns(2, 8).BackColor = Color.White
        TBAns(2, 9).BackColor = Color.White
    End Sub
    Sub Tate3Y()
        TBAns(3, 1).BackColor = Color.Yellow
        TBAns(3, 2).BackColor = Color.Yellow
        TBAns(3, 3).BackColor = Color.Yellow
        TBAns(3, 4).BackColor = Color.Yellow
        TBAns(3, 5).BackColor = Color.Yellow
        TBAns(3, 6).BackColor = Color.Yellow
        TBAns(3, 7).BackColor = Color.Yellow
        TBAns(3, 8).BackColor = Color.Yellow
        TBAns(3, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Column 3 closes the band 1-3; a leave here pairs it with Box1W, Box4W or Box7W, chosen by
    ''' the second index.
    ''' </summary>
    Sub Tate3W()
        TBAns(3, 1).BackColor = Color.White
        TBAns(3, 2).BackColor = Color.White
        TBAns(3, 3).BackColor = Color.White
        TBAns(3, 4).BackColor = Color.White
        TBAns(3, 5).BackColor = Color.White
        TBAns(3, 6).BackColor = Color.White
        TBAns(3, 7).BackColor = Color.White
        TBAns(3, 8).BackColor = Color.White
        TBAns(3, 9).BackColor = Color.White
    End Sub
    Sub Tate4Y()
        TBAns(4, 1).BackColor = Color.Yellow
        TBAns(4, 2).BackColor = Color.Yellow
        TBAns(4, 3).BackColor = Color.Yellow
        TBAns(4, 4).BackColor = Color.Yellow
        TBAns(4, 5).BackColor = Color.Yellow
        TBAns(4, 6).BackColor = Color.Yellow
        TBAns(4, 7).BackColor = Color.Yellow
        TBAns(4, 8).BackColor = Color.Yellow
        TBAns(4, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Column 4 opens the middle band, paired with Box2W, Box5W or Box8W.
    ''' </summary>
    Sub Tate4W()
        TBAns(4, 1).BackColor = Color.White
        TBAns(4, 2).BackColor = Color.White
        TBAns(4, 3).BackColor = Color.White
        TBAns(4, 4).BackColor = Color.White
        TBAns(4, 5).BackColor = Color.White
        TBAns(4, 6).BackColor = Color.White
        TBAns(4, 7).BackColor = Color.White
        TBAns(4, 8).BackColor = Color.White
        TBAns(4, 9).BackColor = Color.White
    End Sub
    Sub Tate5Y()
        TBAns(5, 1).BackColor = Color.Yellow
        TBAns(5, 2).BackColor = Color.Yellow
        TBAns(5, 3).BackColor = Color.Yellow
        TBAns(5, 4).BackColor = Color.Yellow
        TBAns(5, 5).BackColor = Color.Yellow
        TBAns(5, 6).BackColor = Color.Yellow
        TBAns(5, 7).BackColor = Color.Yellow
        TBAns(5, 8).BackColor = Color.Yellow
        TBAns(5, 9).BackColor = Color.Yellow
    End Sub
    Sub Tate5W()
        TBAns(5, 1).BackColor = Color.White
        TBAns(5, 2).BackColor = Color.White
        TBAns(5, 3).BackColor = Color.White
        TBAns(5, 4).BackColor = Color.White
        TBAns(5, 5).BackColor = Color.White
        TBAns(5, 6).BackColor = Color.White
        TBAns(5, 7).BackColor = Color.White
        TBAns(5, 8).BackColor = Color.White
        TBAns(5, 9).BackColor = Color.White
    End Sub
    Sub Tate6Y()
        TBAns(6, 1).BackColor = Color.Yellow
        TBAns(6, 2).BackColor = Color.Yellow
        TBAns(6, 3).BackColor = Color.Yellow
        TBAns(6, 4).BackColor = Color.Yellow
        TBAns(6, 5).BackColor = Color.Yellow
        TBAns(6, 6).BackColor = Color.Yellow
        TBAns(6, 7).BackColor = Color.Yellow
        TBAns(6, 8).BackColor = Color.Yellow
        TBAns(6, 9).BackColor = Color.Yellow
    End Sub
    Sub Tate6W()
        TBAns(6, 1).BackColor = Color.White
        TBAns(6, 2).BackColor = Color.White
        TBAns(6, 3).BackColor = Color.White
        TBAns(6, 4).BackColor = Color.White
        TBAns(6, 5).BackColor = Color.White
        TBAns(6, 6).BackColor = Color.White
        TBAns(6, 7).BackColor = Color.White
        TBAns(6, 8).BackColor = Color.White
        TBAns(6, 9).BackColor = Color.White
    End Sub
    Sub Tate7Y()
        TBAns(7, 1).BackColor = Color.Yellow
        TBAns(7, 2).BackColor = Color.Yellow
        TBAns(7, 3).BackColor = Color.Yellow
        TBAns(7, 4).BackColor = Color.Yellow
        TBAns(7, 5).BackColor = Color.Yellow
        TBAns(7, 6).BackColor = Color.Yellow
        TBAns(7, 7).BackColor = Color.Yellow
        TBAns(7, 8).BackColor = Color.Yellow
        TBAns(7, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Column 7 opens the last band, paired with Box3W, Box6W or Box9W.
    ''' </summary>
    Sub Tate7W()
        TBAns(7, 1).BackColor = Color.White
        TBAns(7, 2).BackColor = Color.White
        TBAns(7, 3).BackColor = Color.White
        TBAns(7, 4).BackColor = Color.White
        TBAns(7, 5).BackColor = Color.White
        TBAns(7, 6).BackColor = Color.White
        TBAns(7, 7).BackColor = Color.White
        TBAns(7, 8).BackColor = Color.White
        TBAns(7, 9).BackColor = Color.White
    End Sub
    Sub Tate8Y()
        TBAns(8, 1).BackColor = Color.Yellow
        TBAns(8, 2).BackColor = Color.Yellow
        TBAns(8, 3).BackColor = Color.Yellow
        TBAns(8, 4).BackColor = Color.Yellow
        TBAns(8, 5).BackColor = Color.Yellow
        TBAns(8, 6).BackColor = Color.Yellow
        TBAns(8, 7).BackColor = Color.Yellow
        TBAns(8, 8).BackColor = Color.Yellow
        TBAns(8, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Whitens every cell with first index 8; leaving the cell with indices 8 and 2 runs this,
    ''' Yoko2W and Box3W.
    ''' </summary>
    Sub Tate8W()
        TBAns(8, 1).BackColor = Color.White
        TBAns(8, 2).BackColor = Color.White
        TBAns(8, 3).BackColor = Color.White
        TBAns(8, 4).BackColor = Color.White
        TBAns(8, 5).BackColor = Color.White
        TBAns(8, 6).BackColor = Color.White
        TBAns(8, 7).BackColor = Color.White
        TBAns(8, 8).BackColor = Color.White
        TBAns(8, 9).BackColor = Color.White
    End Sub

End Class
