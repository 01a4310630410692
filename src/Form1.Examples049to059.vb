Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads example 49 by writing all 81 cells, in 9 blocks of 9. Nothing from a previously loaded
    ''' example survives in indexes 1 to 9. A value of 0 leaves a cell blank, and in this example
    ''' every cell is blank. Any index 0 slot the array may have is left untouched.
    ''' </summary>
    Sub QuesExample049()

        ' Each block keeps the second index fixed and runs the first index from 1 to 9. So QI(3,
        ' 1) and QI(3, 2) are in different blocks. To give a cell a starting value, change the
        ' existing assignment for that cell rather than adding another one. Otherwise whichever
        ' assignment runs later decides the value.
        QI(1, 1) = 0
        ' A line's position in its block equals its first index, so this second line writes (2,
        ' 1). Counting across the whole sub, write n lands on first index ((n - 1) Mod 9) + 1 and
        ' second index ((n - 1) \ 9) + 1; for n = 2 that gives (2, 1), and for n = 23 it gives (5,
        ' 3).
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        ' Writing (9, 1) closes the first block. The next write moves to second index 2 and starts
        ' the first index again at 1, so exactly nine assignments separate two entries that share
        ' a first index, such as (9, 1) and (9, 2).
        QI(9, 1) = 0

        ' Second block. The line for entry (i, j) is the i-th line of block j. For (6, 2) that is
        ' the sixth line below, which is write 15 of the sub, since (2 - 1) × 9 + 6 = 15.
        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0

        ' Block three holds writes 19 to 27. The diagonal entry (k, k) is always the k-th line of
        ' block k, which is write (k - 1) × 9 + k, so (3, 3) here is write 21.
        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0

        ' Every write stores a literal 0 and nothing in this sub reads an entry back. So swapping
        ' the order of any of the 81 assignments leaves the same final state, as long as each
        ' entry is still written once.
        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0

        ' Block five, writes 37 to 45, is the middle of the nine. Its fifth line, (5, 5), is write
        ' 41, which is exactly halfway through the sub: 40 writes come before it and 40 after.
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0

        ' If any write in this sub throws, execution stops at that line. Entries written before it
        ' already hold this example's values, and later ones keep whatever the previous load left
        ' there.
        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0

        ' Block seven starts at write 55, from (7 - 1) × 9 + 1. Blocks seven to nine together
        ' cover writes 55 to 81, so 27 writes remain from here.
        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 0

        ' Block eight starts at write 64. Its last line, (9, 8), is write 72, which leaves only
        ' the nine writes of the final block.
        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0

        ' This is the last block, with second index 9. After it, every cell from (1, 1) to (9, 9)
        ' has been written exactly once.
        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        ' This is write 81, the last in the sub. The sub takes no arguments and returns nothing,
        ' and the assignments are its only effect, so calling it twice in a row ends in the same
        ' state as calling it once.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 50 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample050()

        ' Example 50 makes the same 81 writes as example 49, in the same order and with the same
        ' values. Loading 50 right after 49, or the other way round, therefore leaves the entries
        ' exactly as either load would alone.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 0
        QI(9, 1) = 0

        ' Block two begins at write 10, as in every example in this range, and still holds the
        ' first index order 1 to 9.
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

        ' To give entry (2, 4) a starting value in this example only, edit the (2, 4) line, the
        ' second in this block. No sub here calls another, so the edit reaches no other example.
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

        ' Entry (1, 7) opens block seven as write 55. It runs nine writes after (1, 6) and is
        ' followed directly by (2, 7).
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
        ' Example 50 finishes with (9, 9), like example 49. After this line nothing else in the
        ' sub runs.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 51 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample051()

        ' Loading example 51 after any of examples 49 to 59 changes nothing in indexes 1 to 9,
        ' because all eleven subs write the same value 0 to the same 81 entries.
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

        ' Block five. A value meant for (i, 5) belongs on the i-th line here. Putting it on the
        ' line for (5, i) sets a different entry unless i is 5, because the two indexes are not
        ' interchangeable in these writes.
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
        ' This is write 81 of example 51. The sub returns right after it, so any work that must
        ' follow a load is up to the caller.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 52 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample052()

        ' Example 52 repeats the pattern: 9 blocks of 9 writes, with the second index fixed within
        ' each block, for 9 × 9 = 81 writes in total.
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

        ' Block four spans writes 28 to 36. For (4, 4), its fourth line, (4 - 1) × 9 + 4 gives
        ' write 31.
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

        ' This is the last block of example 52, writes 73 to 81. From here on, only entries with
        ' second index 9 are still unwritten.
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
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 53 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample053()

        ' Example 53 lines up one for one with example 49: the k-th assignment of each writes the
        ' same entry. Comparing the two line by line is therefore enough to see how two examples
        ' differ.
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

        ' Block five of example 53. Entry (8, 5) is its eighth line, which is write (5 - 1) × 9 +
        ' 8 = 44.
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

        ' This is the final block of example 53. After its ninth line, every entry with both
        ' indexes from 1 to 9 has been set to 0 once, and no entry twice.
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
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 54 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample054()

        ' Example 54 writes 0 everywhere, so a starting value for this example has to replace one
        ' of these zeros. A value set in any entry before this sub runs is overwritten.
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

        ' Block five of example 54 matches block five of example 53 line for line. The two are
        ' separate statements, so a change to one does not carry over to the other.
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
        ' (9, 8) ends block eight at write 72. The next line returns the first index to 1 for the
        ' last block.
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
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 55 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample055()

        ' Example 55 groups its writes by second index. The nine lines of this first block are the
        ' entries (1, 1) through (9, 1).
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

        ' Block six covers writes 46 to 54. Entry (6, 6) is write (6 - 1) × 9 + 6 = 51.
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
        ' This is write 81 of example 55, the entry where both indexes reach their top value of 9.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 56 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample056()

        ' Example 56 makes the same 81 writes. For any i and j from 1 to 9, this sub holds exactly
        ' one assignment to (i, j), so a search for that pair finds a single line.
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

        ' Entry (1, 5) opens block five of example 56 as write 37, because four full blocks of
        ' nine come first.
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
        ' This is the last write of example 56. The sub ends once entry (9, 9) is set.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 57 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample057()

        ' In example 57 the first index cycles from 1 to 9 nine times, while the second index
        ' rises by one only at each block boundary.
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

        ' Block seven begins at write 55. Entry (4, 7), three lines below this one, is write 58.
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
        ' Write 81 closes example 57 and leaves every entry from (1, 1) to (9, 9) at 0.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 58 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample058()

        ' Example 58, like the others, uses no argument and reads no value, so what it leaves
        ' behind does not depend on what the entries held before.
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

        ' Block five of example 58 holds writes 37 to 45. Its middle line, (5, 5), is write 41.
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
        ' This final write of example 58 sets (9, 9) and ends the sub.
        QI(9, 9) = 0

    End Sub

    ''' <summary>
    ''' Same layout as example 49: all 81 cells are written and every one is 0, so loading example
    ''' 59 leaves a fully blank grid.
    ''' </summary>
    Sub QuesExample059()

        ' Example 59, the last in this range, repeats the same 81 writes as example 49, beginning
        ' with the block at second index 1.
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

        ' Block six of example 59. Entry (9, 6) at its end is write 54, because (6 - 1) × 9 + 9 =
        ' 54.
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
        ' This is write 81 of example 59. Every sub in this range finishes with (9, 9).
        QI(9, 9) = 0

    End Sub


End Class
