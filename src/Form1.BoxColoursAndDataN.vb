Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tate9Y shares cells (9,1) to (9,9) with Box3Y, Box6Y and Box9Y. Calling Tate9W after a box
    ''' highlight turns three of that box's cells white, so un-highlight in the reverse order of
    ''' highlighting, or re-apply the box.
    ''' </summary>
    Sub Tate9Y()
        ' These nine cells all have first index 9, the same set that TBAns_Leave whitens through
        ' Tate9W when the edited cell's first index is 9.
        TBAns(9, 1).BackColor = Color.Yellow
        TBAns(9, 2).BackColor = Color.Yellow
        TBAns(9, 3).BackColor = Color.Yellow
        TBAns(9, 4).BackColor = Color.Yellow
        TBAns(9, 5).BackColor = Color.Yellow
        TBAns(9, 6).BackColor = Color.Yellow
        TBAns(9, 7).BackColor = Color.Yellow
        TBAns(9, 8).BackColor = Color.Yellow
        TBAns(9, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' This clears only the cells Tate9Y set. Cells highlighted by other routines stay yellow.
    ''' </summary>
    Sub Tate9W()
        ' In TBAns_Leave this runs before the Yoko and Box routines, and those whiten their own
        ' cells afterwards. So the final colour of a shared cell is white either way.
        TBAns(9, 1).BackColor = Color.White
        TBAns(9, 2).BackColor = Color.White
        TBAns(9, 3).BackColor = Color.White
        TBAns(9, 4).BackColor = Color.White
        TBAns(9, 5).BackColor = Color.White
        TBAns(9, 6).BackColor = Color.White
        TBAns(9, 7).BackColor = Color.White
        TBAns(9, 8).BackColor = Color.White
        TBAns(9, 9).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Box n covers first index 1 + 3 * ((n - 1) Mod 3) onward and second index 1 + 3 * ((n - 1) \
    ''' 3) onward, three cells each. For example, Box6 gives 1 + 3 * 2 = 7 and 1 + 3 * 1 = 4, which
    ''' is cells (7..9, 4..6).
    ''' </summary>
    Sub Box1Y()
        ' Box 1 starts at index 1 on both axes. The first index changes fastest, but the nine
        ' assignments are independent, so their order does not affect the result.
        TBAns(1, 1).BackColor = Color.Yellow
        TBAns(2, 1).BackColor = Color.Yellow
        TBAns(3, 1).BackColor = Color.Yellow
        TBAns(1, 2).BackColor = Color.Yellow
        TBAns(2, 2).BackColor = Color.Yellow
        TBAns(3, 2).BackColor = Color.Yellow
        TBAns(1, 3).BackColor = Color.Yellow
        TBAns(2, 3).BackColor = Color.Yellow
        TBAns(3, 3).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Each ...W routine sets White rather than restoring the previous colour, so any other colour
    ''' on these cells is lost.
    ''' </summary>
    Sub Box1W()
        ' TBAns_Leave calls this only when both indices of the edited cell are from 1 to 3. Three
        ' of these cells lie in each of Tate1W to Tate3W and each of Yoko1W to Yoko3W.
        TBAns(1, 1).BackColor = Color.White
        TBAns(2, 1).BackColor = Color.White
        TBAns(3, 1).BackColor = Color.White
        TBAns(1, 2).BackColor = Color.White
        TBAns(2, 2).BackColor = Color.White
        TBAns(3, 2).BackColor = Color.White
        TBAns(1, 3).BackColor = Color.White
        TBAns(2, 3).BackColor = Color.White
        TBAns(3, 3).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 2, (2 - 1) Mod 3 = 1 and (2 - 1) \ 3 = 0. That gives first index 4 to 6 and second
    ''' index 1 to 3.
    ''' </summary>
    Sub Box2Y()
        TBAns(4, 1).BackColor = Color.Yellow
        TBAns(5, 1).BackColor = Color.Yellow
        TBAns(6, 1).BackColor = Color.Yellow
        TBAns(4, 2).BackColor = Color.Yellow
        TBAns(5, 2).BackColor = Color.Yellow
        TBAns(6, 2).BackColor = Color.Yellow
        TBAns(4, 3).BackColor = Color.Yellow
        TBAns(5, 3).BackColor = Color.Yellow
        TBAns(6, 3).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' TBAns_Leave runs this for a first index from 4 to 6 and a second index from 1 to 3, after
    ''' the matching Tate and Yoko routines.
    ''' </summary>
    Sub Box2W()
        TBAns(4, 1).BackColor = Color.White
        TBAns(5, 1).BackColor = Color.White
        TBAns(6, 1).BackColor = Color.White
        TBAns(4, 2).BackColor = Color.White
        TBAns(5, 2).BackColor = Color.White
        TBAns(6, 2).BackColor = Color.White
        TBAns(4, 3).BackColor = Color.White
        TBAns(5, 3).BackColor = Color.White
        TBAns(6, 3).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 3, (3 - 1) Mod 3 = 2 and (3 - 1) \ 3 = 0. That gives cells (7..9, 1..3), and (9,1)
    ''' to (9,3) are also in Tate9Y.
    ''' </summary>
    Sub Box3Y()
        TBAns(7, 1).BackColor = Color.Yellow
        TBAns(8, 1).BackColor = Color.Yellow
        TBAns(9, 1).BackColor = Color.Yellow
        TBAns(7, 2).BackColor = Color.Yellow
        TBAns(8, 2).BackColor = Color.Yellow
        TBAns(9, 2).BackColor = Color.Yellow
        TBAns(7, 3).BackColor = Color.Yellow
        TBAns(8, 3).BackColor = Color.Yellow
        TBAns(9, 3).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Whitening this box also clears (9,1) to (9,3). A Tate9Y highlight is then left with only six
    ''' yellow cells.
    ''' </summary>
    Sub Box3W()
        TBAns(7, 1).BackColor = Color.White
        TBAns(8, 1).BackColor = Color.White
        TBAns(9, 1).BackColor = Color.White
        TBAns(7, 2).BackColor = Color.White
        TBAns(8, 2).BackColor = Color.White
        TBAns(9, 2).BackColor = Color.White
        TBAns(7, 3).BackColor = Color.White
        TBAns(8, 3).BackColor = Color.White
        TBAns(9, 3).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 4, (4 - 1) Mod 3 = 0 and (4 - 1) \ 3 = 1. That gives first index 1 to 3 and second
    ''' index 4 to 6.
    ''' </summary>
    Sub Box4Y()
        TBAns(1, 4).BackColor = Color.Yellow
        TBAns(2, 4).BackColor = Color.Yellow
        TBAns(3, 4).BackColor = Color.Yellow
        TBAns(1, 5).BackColor = Color.Yellow
        TBAns(2, 5).BackColor = Color.Yellow
        TBAns(3, 5).BackColor = Color.Yellow
        TBAns(1, 6).BackColor = Color.Yellow
        TBAns(2, 6).BackColor = Color.Yellow
        TBAns(3, 6).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' This runs for edited cells with first index 1 to 3 and second index 4 to 6. No other Box
    ''' routine runs on the same edit.
    ''' </summary>
    Sub Box4W()
        TBAns(1, 4).BackColor = Color.White
        TBAns(2, 4).BackColor = Color.White
        TBAns(3, 4).BackColor = Color.White
        TBAns(1, 5).BackColor = Color.White
        TBAns(2, 5).BackColor = Color.White
        TBAns(3, 5).BackColor = Color.White
        TBAns(1, 6).BackColor = Color.White
        TBAns(2, 6).BackColor = Color.White
        TBAns(3, 6).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 5 both offsets are 1, so this is the centre block (4..6, 4..6). It shares cells only
    ''' with Tate4Y to Tate6Y and Yoko4Y to Yoko6Y.
    ''' </summary>
    Sub Box5Y()
        TBAns(4, 4).BackColor = Color.Yellow
        TBAns(5, 4).BackColor = Color.Yellow
        TBAns(6, 4).BackColor = Color.Yellow
        TBAns(4, 5).BackColor = Color.Yellow
        TBAns(5, 5).BackColor = Color.Yellow
        TBAns(6, 5).BackColor = Color.Yellow
        TBAns(4, 6).BackColor = Color.Yellow
        TBAns(5, 6).BackColor = Color.Yellow
        TBAns(6, 6).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' For an edit at (5,5), TBAns_Leave runs Tate5W, Yoko5W and then this routine. Cell (5,5) is
    ''' set white three times, and 21 distinct cells end up white.
    ''' </summary>
    Sub Box5W()
        TBAns(4, 4).BackColor = Color.White
        TBAns(5, 4).BackColor = Color.White
        TBAns(6, 4).BackColor = Color.White
        TBAns(4, 5).BackColor = Color.White
        TBAns(5, 5).BackColor = Color.White
        TBAns(6, 5).BackColor = Color.White
        TBAns(4, 6).BackColor = Color.White
        TBAns(5, 6).BackColor = Color.White
        TBAns(6, 6).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Cells (9,4) to (9,6) here also belong to Tate9Y, so the two highlights overlap in three
    ''' cells.
    ''' </summary>
    Sub Box6Y()
        TBAns(7, 4).BackColor = Color.Yellow
        TBAns(8, 4).BackColor = Color.Yellow
        TBAns(9, 4).BackColor = Color.Yellow
        TBAns(7, 5).BackColor = Color.Yellow
        TBAns(8, 5).BackColor = Color.Yellow
        TBAns(9, 5).BackColor = Color.Yellow
        TBAns(7, 6).BackColor = Color.Yellow
        TBAns(8, 6).BackColor = Color.Yellow
        TBAns(9, 6).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' This runs when the edited cell's first index is 7 to 9 and its second index is 4 to 6.
    ''' </summary>
    Sub Box6W()
        TBAns(7, 4).BackColor = Color.White
        TBAns(8, 4).BackColor = Color.White
        TBAns(9, 4).BackColor = Color.White
        TBAns(7, 5).BackColor = Color.White
        TBAns(8, 5).BackColor = Color.White
        TBAns(9, 5).BackColor = Color.White
        TBAns(7, 6).BackColor = Color.White
        TBAns(8, 6).BackColor = Color.White
        TBAns(9, 6).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 7, (7 - 1) Mod 3 = 0 and (7 - 1) \ 3 = 2. That gives first index 1 to 3 and second
    ''' index 7 to 9.
    ''' </summary>
    Sub Box7Y()
        TBAns(1, 7).BackColor = Color.Yellow
        TBAns(2, 7).BackColor = Color.Yellow
        TBAns(3, 7).BackColor = Color.Yellow
        TBAns(1, 8).BackColor = Color.Yellow
        TBAns(2, 8).BackColor = Color.Yellow
        TBAns(3, 8).BackColor = Color.Yellow
        TBAns(1, 9).BackColor = Color.Yellow
        TBAns(2, 9).BackColor = Color.Yellow
        TBAns(3, 9).BackColor = Color.Yellow
    End Sub
    Sub Box7W()
        TBAns(1, 7).BackColor = Color.White
        TBAns(2, 7).BackColor = Color.White
        TBAns(3, 7).BackColor = Color.White
        TBAns(1, 8).BackColor = Color.White
        TBAns(2, 8).BackColor = Color.White
        TBAns(3, 8).BackColor = Color.White
        TBAns(1, 9).BackColor = Color.White
        TBAns(2, 9).BackColor = Color.White
        TBAns(3, 9).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 8, (8 - 1) Mod 3 = 1 and (8 - 1) \ 3 = 2. That gives (4..6, 7..9), the block
    ''' TBAns_Leave picks for an edit at (5,8).
    ''' </summary>
    Sub Box8Y()
        TBAns(4, 7).BackColor = Color.Yellow
        TBAns(5, 7).BackColor = Color.Yellow
        TBAns(6, 7).BackColor = Color.Yellow
        TBAns(4, 8).BackColor = Color.Yellow
        TBAns(5, 8).BackColor = Color.Yellow
        TBAns(6, 8).BackColor = Color.Yellow
        TBAns(4, 9).BackColor = Color.Yellow
        TBAns(5, 9).BackColor = Color.Yellow
        TBAns(6, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' For the edit at (5,8), this follows Tate5W and Yoko8W. Their union is 9 + 9 + 9 - 3 - 3 - 1
    ''' + 1 = 21 white cells, because Tate5 and this box share three cells, Yoko8 and this box share
    ''' three, and all three sets share (5,8).
    ''' </summary>
    Sub Box8W()
        TBAns(4, 7).BackColor = Color.White
        TBAns(5, 7).BackColor = Color.White
        TBAns(6, 7).BackColor = Color.White
        TBAns(4, 8).BackColor = Color.White
        TBAns(5, 8).BackColor = Color.White
        TBAns(6, 8).BackColor = Color.White
        TBAns(4, 9).BackColor = Color.White
        TBAns(5, 9).BackColor = Color.White
        TBAns(6, 9).BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For n = 9, (9 - 1) Mod 3 = 2 and (9 - 1) \ 3 = 2. That gives (7..9, 7..9), and its cells
    ''' (9,7) to (9,9) are also in Tate9Y.
    ''' </summary>
    Sub Box9Y()
        TBAns(7, 7).BackColor = Color.Yellow
        TBAns(8, 7).BackColor = Color.Yellow
        TBAns(9, 7).BackColor = Color.Yellow
        TBAns(7, 8).BackColor = Color.Yellow
        TBAns(8, 8).BackColor = Color.Yellow
        TBAns(9, 8).BackColor = Color.Yellow
        TBAns(7, 9).BackColor = Color.Yellow
        TBAns(8, 9).BackColor = Color.Yellow
        TBAns(9, 9).BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' For an edit at (9,9), TBAns_Leave calls Tate9W, Yoko9W and this routine. Each one whitens
    ''' (9,9), so that cell is set three times.
    ''' </summary>
    Sub Box9W()
        TBAns(7, 7).BackColor = Color.White
        TBAns(8, 7).BackColor = Color.White
        TBAns(9, 7).BackColor = Color.White
        TBAns(7, 8).BackColor = Color.White
        TBAns(8, 8).BackColor = Color.White
        TBAns(9, 8).BackColor = Color.White
        TBAns(7, 9).BackColor = Color.White
        TBAns(8, 9).BackColor = Color.White
        TBAns(9, 9).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Runs whenever the text of txtDataN changes.
    ''' </summary>
    Private Sub txtDataN_TextChanged(sender As Object, e As EventArgs) Handles txtDataN.TextChanged
        ' Val reads only the leading number and ignores trailing text, so "12abc" counts as 12 and
        ' text with no leading number counts as 0 and is kept. Any value of 80 or more is cleared,
        ' including 79.5 rounded up by nothing: 79.5 stays, while "1e3" reads as 1000 and is
        ' cleared.
        If Val(txtDataN.Text) >= 80 Then
            ' Setting Text raises TextChanged again, but Val("") is 0, so the second pass does
            ' nothing and cannot loop.
            txtDataN.Text = ""
            ' Refresh repaints the box now instead of waiting for the next paint message.
            txtDataN.Refresh()
        End If

    End Sub
End Class
