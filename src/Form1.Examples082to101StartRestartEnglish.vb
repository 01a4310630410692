Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each QuesExample routine overwrites every one of the 81 cells of QI, so nothing from a
    ''' previously loaded puzzle survives. This one and the routines after it set every cell to 0.
    ''' </summary>
    Sub QuesExample082()
        '通常問題　作者とHpに無し
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        ' Each line sets the cells sharing one second index, with the first index running 1 to 9,
        ' as in the puzzles that have givens. A given can be added by changing a single 0 in
        ' place, and no line needs to move.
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
    ''' Every assignment matches QuesExample082, so calling either leaves QI in the same state: all
    ''' 81 cells at zero, which marks them empty, and no givens at all.
    ''' </summary>
    Sub QuesExample083()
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
    ''' This is the same all-zero load again. Calling it after any other example still blanks every
    ''' cell from (1,1) to (9,9), because nothing here depends on what QI held before.
    ''' </summary>
    Sub QuesExample084()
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
    ''' This is another all-zero load, identical cell for cell to QuesExample082.
    ''' </summary>
    Sub QuesExample085()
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
    ''' This is another all-zero load. A puzzle placed here must still assign all 81 cells, or cells
    ''' left out would keep values from the previously loaded example.
    ''' </summary>
    Sub QuesExample086()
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
    ''' This is another all-zero load with the same nine-by-nine layout.
    ''' </summary>
    Sub QuesExample087()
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
    ''' This routine carries a note, but its code matches the other blank routines: all 81 cells are
    ''' set to zero.
    ''' </summary>
    Sub QuesExample088()
        '作者表記無観　解かない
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
    ''' This is another all-zero load, identical to QuesExample082.
    ''' </summary>
    Sub QuesExample089()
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
    ''' This is another all-zero load, identical to QuesExample082.
    ''' </summary>
    Sub QuesExample090()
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
    ''' The number jumps from 090, but the body is the same all-zero load. Its behaviour does not
    ''' depend on its position in the file.
    ''' </summary>
    Sub QuesExample101()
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
    ''' The steps run in this order: copy the entered puzzle into the question table, rebuild the
    ''' analysis, fill the add table, and only then show guidance.
    ''' </summary>
    Private Sub Button02_Click(sender As Object, e As EventArgs) Handles cmd02Start.Click
        ' The reset runs before anything else, so colours from earlier button presses are cleared
        ' before START is marked violet.
        ButtonColorReset()
        cmd02Start.BackColor = Color.Violet
        ' StartView ends by calling TBAnstoQI and QItoDTAna itself, and the next line calls that
        ' pair again. Both passes read the same box texts, because nothing between them changes
        ' TBAns.
        StartView()
        ' NInVClear comes after the analysis calls and before DTAddtoTBAdd. Keep this order if
        ' steps are inserted, since DTAddtoTBAdd is the last data step before Shiji runs.
        TBAnstoQI() : QItoDTAna() : NInVClear()
        ' This is the final data step. Everything after it only sets colours and startpush and
        ' calls Shiji.
        DTAddtoTBAdd()
        ' The reset and violet highlight are repeated after the analysis calls, so whatever
        ' colours those calls leave, only START ends highlighted.
        ButtonColorReset() : cmd02Start.BackColor = Color.Violet
        ' startpush is set before Shiji runs. The English switch also reads startpush to pick
        ' between the in-progress and not-started instructions.
        startpush = 1 : Shiji()
    End Sub
    ''' <summary>
    ''' This copies the puzzle as entered into TBQue, which becomes the snapshot that QVtoQin
    ''' restores on restart.
    ''' </summary>
    Public Sub StartView()
        ' i and j each run 1 to 9, so only the 81 boxes from (1,1) to (9,9) are read and written.
        ' Any box at index 0 is left untouched.
        Dim i, j As Integer
        For i = 1 To 9
            For j = 1 To 9
                ' The colour is fixed per box at this moment. Boxes that are empty now turn red
                ' and keep that colour, so digits the user types into them later show red, while
                ' clues given at start stay dark slate gray.
                If TBAns(i, j).Text = "" Then TBAns(i, j).ForeColor = Color.Red Else TBAns(i, j).ForeColor = Color.DarkSlateGray
                ' The copy runs for every box, empty ones included, so the previous snapshot is
                ' fully replaced. For example, if TBAns(3,5) holds "7" and TBAns(4,5) is empty,
                ' TBQue(3,5) becomes "7" and TBQue(4,5) becomes empty.
                TBQue(i, j).Text = TBAns(i, j).Text
            Next
        Next
        ' These calls come after the loop, so they read the same box texts that TBQue has just
        ' captured.
        TBAnstoQI() : QItoDTAna()
    End Sub
    ''' <summary>
    ''' All of the restore work happens inside QVtoQin. This handler only sets colours before and
    ''' after it, so the violet highlight lands on RESTART.
    ''' </summary>
    Private Sub Button03_Click(sender As Object, e As EventArgs) Handles cmd03ReStart.Click
        ButtonColorReset()
        QVtoQin()
        ' The second reset clears any button colours changed while QVtoQin ran, so only RESTART
        ' ends highlighted.
        ButtonColorReset()
        cmd03ReStart.BackColor = Color.Violet
    End Sub
    ''' <summary>
    ''' Restart copies the TBQue snapshot back into TBAns, which discards every entry made since
    ''' start, and then repeats the start steps.
    ''' </summary>
    Public Sub QVtoQin()
        ' The bounds are the same 1 to 9 as in StartView, so the restore covers exactly the boxes
        ' the snapshot was taken from.
        Dim i, j As Integer
        For i = 1 To 9
            For j = 1 To 9
                ' The text is restored before the colour test on the next line, so that test sees
                ' the restored value. For example, a box that was empty at START and later got "4"
                ' from the user becomes empty again here and turns red.
                TBAns(i, j).Text = TBQue(i, j).Text
                ' The colours follow the same rule as in StartView: boxes empty in the snapshot
                ' are red again, ready for new entries.
                If TBAns(i, j).Text = "" Then TBAns(i, j).ForeColor = Color.Red Else TBAns(i, j).ForeColor = Color.DarkSlateGray
            Next
        Next
        ' StartView copies TBAns into TBQue, but after the loop above the two are equal, so the
        ' snapshot is unchanged. The remaining calls rebuild QI and the analysed data from the
        ' restored puzzle.
        StartView() : TBAnstoQI() : QItoDTAna() : NInVClear() : DTAddtoTBAdd()
        ' startpush stays 1 after a restart, so the instruction text still treats the puzzle as
        ' started.
        startpush = 1 : Shiji()
    End Sub
    ''' <summary>
    ''' Apart from setting language, this handler writes only captions, one label position and
    ''' button colours. It leaves QI, TBAns, TBQue and startpush alone, so switching language part
    ''' way through keeps the puzzle's progress.
    ''' </summary>
    Private Sub Button04_Click(sender As Object, e As EventArgs) Handles cmd04English.Click
        ButtonColorReset()
        ' The choice is kept in a field so that it outlives this handler, unlike the label texts,
        ' which are only set here.
        language = "E"
        Label1.Text = "Questions view and data input table(Q&A Table)"
        Label3.Text = "Next input data view table(Add Table)"
        Label5.Text = "Progress of caluculation"
        ' The English caption is placed at x = 720. Nothing in this handler restores an earlier
        ' position, so the label stays there until other code moves it.
        Label5.Left = 720
        Label7.Text = "Questions view teble"
        Label8.Text = "Analyzed data(Analyze Table)"
        Label9.Text = "Push [Start] button after Input questions"
        ' This overwrites the text set on the line above, so the START state alone decides which
        ' instructions appear.
        If (startpush = 1) Then Label9.Text = "Please input right data to empty cells" Else Label9.Text = "Click[make question]or[Start]after Input question"
        ' Label15 is blanked rather than given English text.
        Label15.Text = ""
        ' From here on only the visible Text of each button changes. The control names and their
        ' Handles bindings stay the same, so every click still reaches the same handler whatever
        ' the language.
        cmd01Reidai.Text = "Make questions"
        cmd02Start.Text = "START"
        cmd03ReStart.Text = "RESTART"
        cmd04English.Text = "English"
        cmd05Japanese.Text = "Japanese"
        cmd10End.Text = "END"
        cmd11Kakutei.Text = "Settled"
        cmd12Yoko.Text = "Horizontal"
        cmd13Tate.Text = "Vertical"
        cmd14Block.Text = "Block"
        cmd15Total.Text = "Total"
        cmd16Add.Text = "Add"
        cmd17kaitou.Text = "Answer"
        cmd18Delete.Text = "Clear"
        cmd19Check.Text = "Check"
        ' No colour is set between the reset at entry and this one. This second call therefore
        ' acts on the colours left by the first, and only the violet line below changes the
        ' result.
        ButtonColorReset()
        ' The reset above clears earlier highlights, so only the chosen language button stays
        ' violet.
        cmd04English.BackColor = Color.Violet
    End Sub

End Class
