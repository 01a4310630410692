Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Writes zero into all 81 cells QI(1..9, 1..9) and reads nothing first. The result does not
    ''' depend on what QI held, so calling it twice, or after any other example, gives the same
    ''' grid. Only QI changes here; nothing else on the form is touched.
    ''' </summary>
    Public Sub QuesExample071()
        ' Index 0 is never written in either dimension. With bounds of (9, 9) the array has 10 ×
        ' 10 = 100 elements, and the 19 that have an index of 0 (10 + 10 − 1) keep whatever they
        ' held before.
        QI(1, 1) = 0
        ' QI(2, 1) is the second write, because cell (i, j) is written at step (j − 1) × 9 + i. If
        ' this line throws, QI(1, 1) is the only cell already set to 0 in this call.
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        ' Each block of nine lines holds the second index fixed and steps the first index from 1
        ' to 9. The blocks advance the second index from 1 to 9, giving 9 × 9 = 81 writes. No
        ' write depends on another, so reordering the lines or the blocks does not change the
        ' result.
        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        ' .NET lays out a two-dimensional array with its last index varying fastest. For bounds
        ' (9, 9), cell (i, j) sits at flat offset i × 10 + j, so QI(1, 3) is at 13 and QI(2, 3) at
        ' 23. Each step of the first index jumps 10 elements, which affects speed only, not the
        ' result.
        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        ' This is write 81, the last one, so reaching this line means the 80 writes before it in
        ' the same call completed without throwing.
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: every cell at indices 1 to 9 becomes 0, the index-0 elements
    ''' are left as they were, and QI must already be allocated with bounds of at least 9.
    ''' </summary>
    Public Sub QuesExample072()
        ' If QI is Nothing, this first write throws a NullReferenceException before any cell
        ' changes, since nothing earlier in the method touches the grid.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        ' Suppose the first-dimension upper bound is 8 and the second is 9. Then this write throws
        ' an IndexOutOfRangeException, QI(1..8, 1) are already 0, and the other 73 cells keep
        ' their values.
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        ' The second index reaches 9 only in this block. With a second-dimension upper bound of 8,
        ' the first 72 writes succeed and the throw comes here, at QI(1, 9), step (9 − 1) × 9 + 1
        ' = 73.
        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: all 81 cells at indices 1 to 9 become 0, whatever was loaded
    ''' before, and index 0 in either dimension is not touched.
    ''' </summary>
    Public Sub QuesExample073()
        ' Every index is a literal constant, so the set of 81 cells touched is fixed. Enlarging QI
        ' with ReDim elsewhere does not widen the cleared area, and the extra cells keep their
        ' values.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        ' QI(5, 5) is step (5 − 1) × 9 + 5 = 41, the middle of the 81 writes, with 40 before it
        ' and 40 after.
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        ' If QI has upper bounds above 9, say (12, 12), every write here succeeds. Cells with an
        ' index from 10 to 12 lie outside these blocks and stay as they were.
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: clears QI(1..9, 1..9) to 0. It needs QI allocated with both
    ''' upper bounds at least 9, or the first write throws.
    ''' </summary>
    Public Sub QuesExample074()
        ' The method takes no arguments and reads nothing, so there is no input to check; the only
        ' precondition is how QI has been allocated.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        ' With a second-dimension upper bound of 4, this is the failing write. QI(1, 5) is step
        ' 37, so the 36 cells of the first four blocks are already 0 and the rest keep their
        ' values.
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: 81 independent writes of 0 over indices 1 to 9, so the
    ''' outcome does not depend on the previous contents or on call order between examples.
    ''' </summary>
    Public Sub QuesExample075()
        ' No call, loop or DoEvents runs between the writes. Other code on the form's own thread
        ' therefore sees QI either before or after this method, never half-cleared, unless a write
        ' throws.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        ' Changing this block alone, for example writing 1 instead of 0, would alter exactly the
        ' nine cells QI(1..9, 5), because each line names a single cell with constant indices.
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: sets every cell at indices 1 to 9 to 0 and leaves the 19
    ''' index-0 elements of a (9, 9) array unchanged.
    ''' </summary>
    Public Sub QuesExample076()
        ' A caller that still needs the old values must copy QI before calling. Nothing here keeps
        ' a copy, so the earlier contents of these 81 cells cannot be recovered afterwards.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        ' With a second-dimension upper bound of 6, this write is where an
        ' IndexOutOfRangeException stops the method. QI(1, 7) is step 55, so 54 cells have been
        ' cleared by then.
        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        ' Deleting a single line, such as this one, leaves just that cell holding its old value
        ' while the other 80 still become 0.
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: clears QI(1..9, 1..9) to 0. An exception part-way through
    ''' leaves the earlier cells already cleared and the later ones unchanged.
    ''' </summary>
    Public Sub QuesExample077()
        ' A first-dimension upper bound below 1, as in a grid sized (0, 9), makes even this first
        ' write throw, so no cell is cleared at all.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        ' With a first-dimension upper bound of 5, QI(6, 1) is where the method stops, after 5
        ' writes. Every later block would also fail at its sixth line, but those lines are never
        ' reached.
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: all 81 cells at indices 1 to 9 become 0, and only QI is
    ''' modified.
    ''' </summary>
    Public Sub QuesExample078()
        ' All writes store the same constant, so their order only matters when one throws. It then
        ' decides which cells are already 0: exactly those with a lower step number (j − 1) × 9 +
        ' i.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        ' For bounds (9, 9), QI(1, 5) sits at flat offset 1 × 10 + 5 = 15 and QI(9, 5) at 95. This
        ' block touches offsets 15, 25 and so on up to 95, and never offsets 0 to 9, which hold
        ' QI(0, 0..9).
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: writes 0 into QI(1..9, 1..9) without reading the grid, so
    ''' repeated calls give the same result.
    ''' </summary>
    Public Sub QuesExample079()
        ' Calling this right after any other example in this file gives the same grid as calling
        ' it on its own. Those methods also set exactly these 81 cells to 0 and touch nothing
        ' else.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        ' The seventh block covers QI(1..9, 7), steps 55 to 63. A throw inside it means all 54
        ' cells of blocks 1 to 6 are already 0.
        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: clears the 81 cells at indices 1 to 9. QI must be allocated
    ''' beforehand with bounds of at least 9 in both dimensions.
    ''' </summary>
    Public Sub QuesExample080()
        ' The bounds are checked at each write, every time the method runs, rather than once in
        ' advance. A grid resized between calls is therefore caught at the first write that falls
        ' outside it.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        ' If both bounds are too small, the first dimension fails first. With bounds (7, 4), QI(8,
        ' 1) throws at step 8, and this fifth block, which would exceed the second bound, is never
        ' reached.
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        ' With bounds (9, 9), QI(9, 9) sits at flat offset 99, the last element of the array and
        ' the one farthest from the untouched index-0 elements.
        QI(9, 9) = 0
    End Sub
    ''' <summary>
    ''' Same effect as QuesExample071: every cell at indices 1 to 9 becomes 0, and index 0 in either
    ''' dimension keeps its previous value.
    ''' </summary>
    Public Sub QuesExample081()
        ' Running all eleven examples in this file one after another writes 11 × 81 = 891 zeros,
        ' yet it leaves the grid exactly as a single call would.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        ' For an allocated array, a throw can only come at one of two places. It comes at QI(b +
        ' 1, 1) when the first upper bound b is below 9, or at QI(1, c + 1) when the second upper
        ' bound c is below 9. The cleared cells are then whole earlier blocks, or the first b
        ' cells of block 1.
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        ' Once this line runs, the whole 9 × 9 range is 0. Nothing follows it in the method, so
        ' the grid stays exactly as these writes left it.
        QI(9, 9) = 0
    End Sub
End Class
