' Eleven routines, one for each problem number from 38 to 48, each write the value 0 into the QI
' table that they all use. Every routine covers the same 9 by 9 block, with indices 1 to 9 in both
' positions. Each source line fixes the second index and uses nine colon-joined statements to move
' the first index from 1 to 9. None of the routines reads QI or any other state, so the result
' never depends on what the table held before. Calling them in any order, or more than once,
' leaves the same 81 cells at 0, and cells with an index outside 1 to 9 are not written here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '******************************************
    '*** 問題３８から４８を登録するサブルーチン ***
    '******************************************
    Sub QuesExample038() '問題３８　「数学パズル」より

        ' The first of nine lines fixes the second index at 1 and runs the first index from 1 to
        ' 9, so it writes QI(1,1) through QI(9,1). The colon-separated statements run left to
        ' right as ordinary separate statements.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        ' The middle line fixes the second index at 5, so it writes QI(1,5), QI(2,5) and so on up
        ' to QI(9,5). The diagonal cell QI(5,5) is set by the fifth statement on this line, and no
        ' other line touches it.
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        ' The last line fixes the second index at 9, which completes the block: 9 lines of 9
        ' writes give 81 assignments, one for each pair of indices from (1,1) to (9,9), with no
        ' pair written twice.
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Problem 39 gets its own copy of the 81 writes instead of calling the routine for problem 38.
    ''' Editing this body changes what is registered for problem 39 alone and leaves the other ten
    ''' routines unchanged.
    ''' </summary>
    Sub QuesExample039() '問題３９　「数学パズル」より

        ' The layout matches the routine above line for line: the second index follows the line's
        ' position from 1 to 9, and the first index follows the statement's position within the
        ' line.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        ' After this line QI(x,y) is 0 for every x and y from 1 to 9. Nothing is returned and no
        ' other member is called, so the only effect of the routine is the state left in QI.
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Problem 40 writes the same 81 cells with the same value. Calling it right after the routine
    ''' for problem 38 or 39 therefore leaves QI in exactly the state it already had.
    ''' </summary>
    Sub QuesExample040() '問題４０　「数学パズル」より

        ' QI must accept index values up to 9 in both positions, because each routine uses 9 as
        ' the highest index in both places. If a write fails partway, the writes before it have
        ' already taken effect.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' Problem 41 follows the same pattern. A cell at (row r, column c) in the usual reading order
    ''' of a grid corresponds to QI(c, r) here, because each source line keeps the second index
    ''' fixed.
    ''' </summary>
    Sub QuesExample041() '問題４１　「数学パズル」より

        ' To give one cell of problem 41 a value other than 0, change the single statement whose
        ' two indices match that cell. For example, QI(3,1) is the third statement on this line.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' The routine for problem 42 has no parameters and gives no result, so its caller selects the
    ''' problem only by which of these eleven names it calls.
    ''' </summary>
    Sub QuesExample042() '問題４２　「数学パズル」より

        ' These writes never read QI, so the starting state for problem 42 is the same whether or
        ' not an earlier problem was loaded first.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' Problem 43 repeats the full block. The 81 statements all use the literal 0, so no cell value
    ''' is worked out from another.
    ''' </summary>
    Sub QuesExample043() '問題４３　「数学パズル」より

        ' As in every routine here, rows are written in order of the second index, 1 through 9.
        ' Because no statement reads a cell, this order has no effect on the final contents.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' The routine for problem 44 is the sixth of the eleven and has the same effect as each of the
    ''' others.
    ''' </summary>
    Sub QuesExample044() '問題４４　「数学パズル」より

        ' Nine statements per line ensure that no first-index value from 1 to 9 is skipped. If a
        ' statement were dropped, that cell would keep whatever value QI held before the call.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' Problem 45 again resets all 81 cells in the block to 0.
    ''' </summary>
    Sub QuesExample045() '問題４５　「数学パズル」より

        ' The first write of problem 45 is QI(1,1) and its last write is QI(9,9), the same pair of
        ' corner cells as in every other routine in this set.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' Problem 46 sets every cell to 0. The eleven routines together make 891 assignments, 81 in
    ''' each.
    ''' </summary>
    Sub QuesExample046() '問題４６　「数学パズル」より

        ' The second index is 1 on this line and rises by one on each of the next eight lines.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' Problem 47 is the second-to-last routine and uses the same indices and value as the ten
    ''' others.
    ''' </summary>
    Sub QuesExample047() '問題４７　「数学パズル」より

        ' Each write puts 0 into a single cell. Index 0 in either position is never written, so
        ' any contents there are not changed by this routine.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

    ''' <summary>
    ''' Problem 48 closes the set and, like the others, brings QI from any prior state to 0 across
    ''' indices 1 to 9 in both positions.
    ''' </summary>
    Sub QuesExample048() '問題４８　「数学パズル」より

        ' Writes start at the top-left cell (1,1) and move across the first index before moving on
        ' to the next value of the second index.
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        ' This line writes QI(1,9) through QI(9,9). Once it runs, problem 48 has set all 81 cells,
        ' and QI is in the same state that any other routine in this file would leave it.
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

End Class
