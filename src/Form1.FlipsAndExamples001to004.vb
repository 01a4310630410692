' Works on a shared 9-by-9 integer grid QI, addressed from 1 to 9 on both indices, with two kinds
' of routine: some rearrange its three-wide bands along the second index, and others load fixed
' sample grids into it. Each rearranging routine builds the new layout in a local scratch array
' that reads only from QI, then copies all 81 cells back. QI is therefore the only state these
' routines share, and each result depends on whatever QI held before the call. The sample loaders
' overwrite all 81 cells with constants, so calling a rearranger after a loader gives a reordered
' copy of that sample. No routine here reads or writes index 0 of QI.
Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Swaps the first two bands along the second index: entries 4-6 move to 1-3, entries 1-3 move
    ''' to 4-6, and 7-9 stay put. The first index and the order within each band are kept. For
    ''' example, with QuesExample001 loaded, QI(5,1) becomes the old QI(5,4), which is 8. Calling it
    ''' twice restores the grid.
    ''' </summary>
    Public Sub QuesTateBac()

        ' Scratch grid sized 0 to 9 on each side so it can be indexed 1 to 9 like QI. Building
        ' here first is needed because writing straight into QI would overwrite cells such as
        ' QI(1,1) before they are read for their new place at QI(1,4).
        Dim QI1(9, 9) As Integer

        ' Each block of nine fills one position of the second index for all nine values of the
        ' first. Because only QI is read, the blocks could run in any order.
        QI1(1, 1) = QI(1, 4)
        QI1(2, 1) = QI(2, 4)
        QI1(3, 1) = QI(3, 4)
        QI1(4, 1) = QI(4, 4)
        QI1(5, 1) = QI(5, 4)
        QI1(6, 1) = QI(6, 4)
        QI1(7, 1) = QI(7, 4)
        QI1(8, 1) = QI(8, 4)
        QI1(9, 1) = QI(9, 4)

        QI1(1, 2) = QI(1, 5)
        QI1(2, 2) = QI(2, 5)
        QI1(3, 2) = QI(3, 5)
        QI1(4, 2) = QI(4, 5)
        QI1(5, 2) = QI(5, 5)
        QI1(6, 2) = QI(6, 5)
        QI1(7, 2) = QI(7, 5)
        QI1(8, 2) = QI(8, 5)
        QI1(9, 2) = QI(9, 5)

        QI1(1, 3) = QI(1, 6)
        QI1(2, 3) = QI(2, 6)
        QI1(3, 3) = QI(3, 6)
        QI1(4, 3) = QI(4, 6)
        QI1(5, 3) = QI(5, 6)
        QI1(6, 3) = QI(6, 6)
        QI1(7, 3) = QI(7, 6)
        QI1(8, 3) = QI(8, 6)
        QI1(9, 3) = QI(9, 6)

        ' The old first band drops into the second slot, completing the swap.
        QI1(1, 4) = QI(1, 1)
        QI1(2, 4) = QI(2, 1)
        QI1(3, 4) = QI(3, 1)
        QI1(4, 4) = QI(4, 1)
        QI1(5, 4) = QI(5, 1)
        QI1(6, 4) = QI(6, 1)
        QI1(7, 4) = QI(7, 1)
        QI1(8, 4) = QI(8, 1)
        QI1(9, 4) = QI(9, 1)

        QI1(1, 5) = QI(1, 2)
        QI1(2, 5) = QI(2, 2)
        QI1(3, 5) = QI(3, 2)
        QI1(4, 5) = QI(4, 2)
        QI1(5, 5) = QI(5, 2)
        QI1(6, 5) = QI(6, 2)
        QI1(7, 5) = QI(7, 2)
        QI1(8, 5) = QI(8, 2)
        QI1(9, 5) = QI(9, 2)

        QI1(1, 6) = QI(1, 3)
        QI1(2, 6) = QI(2, 3)
        QI1(3, 6) = QI(3, 3)
        QI1(4, 6) = QI(4, 3)
        QI1(5, 6) = QI(5, 3)
        QI1(6, 6) = QI(6, 3)
        QI1(7, 6) = QI(7, 3)
        QI1(8, 6) = QI(8, 3)
        QI1(9, 6) = QI(9, 3)

        ' The third band is copied through unchanged so that the copy-back below writes a complete
        ' grid rather than zeros.
        QI1(1, 7) = QI(1, 7)
        QI1(2, 7) = QI(2, 7)
        QI1(3, 7) = QI(3, 7)
        QI1(4, 7) = QI(4, 7)
        QI1(5, 7) = QI(5, 7)
        QI1(6, 7) = QI(6, 7)
        QI1(7, 7) = QI(7, 7)
        QI1(8, 7) = QI(8, 7)
        QI1(9, 7) = QI(9, 7)

        QI1(1, 8) = QI(1, 8)
        QI1(2, 8) = QI(2, 8)
        QI1(3, 8) = QI(3, 8)
        QI1(4, 8) = QI(4, 8)
        QI1(5, 8) = QI(5, 8)
        QI1(6, 8) = QI(6, 8)
        QI1(7, 8) = QI(7, 8)
        QI1(8, 8) = QI(8, 8)
        QI1(9, 8) = QI(9, 8)

        QI1(1, 9) = QI(1, 9)
        QI1(2, 9) = QI(2, 9)
        QI1(3, 9) = QI(3, 9)
        QI1(4, 9) = QI(4, 9)
        QI1(5, 9) = QI(5, 9)
        QI1(6, 9) = QI(6, 9)
        QI1(7, 9) = QI(7, 9)
        QI1(8, 9) = QI(8, 9)
        QI1(9, 9) = QI(9, 9)

        ' Copies the finished layout over QI for indices 1 to 9 only, so index 0 of QI keeps its
        ' value. QI must reach index 9 in both dimensions, or the reads above throw
        ' IndexOutOfRangeException.
        For k1 = 1 To 9
            For k2 = 1 To 9
                QI(k1, k2) = QI1(k1, k2)
            Next k2
        Next k1

    End Sub

    ''' <summary>
    ''' Rotates the bands so that the new order is the old second, third, then first band: 4-6 go to
    ''' 1-3, 7-9 go to 4-6, and 1-3 go to 7-9. With QuesExample001 loaded, old QI(5,4)=8 becomes
    ''' QI(5,1), and old QI(8,1)=5 becomes QI(8,7). QuesTateCab undoes this call.
    ''' </summary>
    Public Sub QuesTateBca()

        Dim QI1(9, 9) As Integer


        QI1(1, 1) = QI(1, 4)
        QI1(2, 1) = QI(2, 4)
        QI1(3, 1) = QI(3, 4)
        QI1(4, 1) = QI(4, 4)
        QI1(5, 1) = QI(5, 4)
        QI1(6, 1) = QI(6, 4)
        QI1(7, 1) = QI(7, 4)
        QI1(8, 1) = QI(8, 4)
        QI1(9, 1) = QI(9, 4)

        QI1(1, 2) = QI(1, 5)
        QI1(2, 2) = QI(2, 5)
        QI1(3, 2) = QI(3, 5)
        QI1(4, 2) = QI(4, 5)
        QI1(5, 2) = QI(5, 5)
        QI1(6, 2) = QI(6, 5)
        QI1(7, 2) = QI(7, 5)
        QI1(8, 2) = QI(8, 5)
        QI1(9, 2) = QI(9, 5)

        QI1(1, 3) = QI(1, 6)
        QI1(2, 3) = QI(2, 6)
        QI1(3, 3) = QI(3, 6)
        QI1(4, 3) = QI(4, 6)
        QI1(5, 3) = QI(5, 6)
        QI1(6, 3) = QI(6, 6)
        QI1(7, 3) = QI(7, 6)
        QI1(8, 3) = QI(8, 6)
        QI1(9, 3) = QI(9, 6)

        ' Unlike QuesTateBac, the second slot takes the old third band rather than the old first.
        QI1(1, 4) = QI(1, 7)
        QI1(2, 4) = QI(2, 7)
        QI1(3, 4) = QI(3, 7)
        QI1(4, 4) = QI(4, 7)
        QI1(5, 4) = QI(5, 7)
        QI1(6, 4) = QI(6, 7)
        QI1(7, 4) = QI(7, 7)
        QI1(8, 4) = QI(8, 7)
        QI1(9, 4) = QI(9, 7)

        QI1(1, 5) = QI(1, 8)
        QI1(2, 5) = QI(2, 8)
        QI1(3, 5) = QI(3, 8)
        QI1(4, 5) = QI(4, 8)
        QI1(5, 5) = QI(5, 8)
        QI1(6, 5) = QI(6, 8)
        QI1(7, 5) = QI(7, 8)
        QI1(8, 5) = QI(8, 8)
        QI1(9, 5) = QI(9, 8)

        QI1(1, 6) = QI(1, 9)
        QI1(2, 6) = QI(2, 9)
        QI1(3, 6) = QI(3, 9)
        QI1(4, 6) = QI(4, 9)
        QI1(5, 6) = QI(5, 9)
        QI1(6, 6) = QI(6, 9)
        QI1(7, 6) = QI(7, 9)
        QI1(8, 6) = QI(8, 9)
        QI1(9, 6) = QI(9, 9)

        ' The old first band lands in the last slot, which turns the swap into a rotation.
        QI1(1, 7) = QI(1, 1)
        QI1(2, 7) = QI(2, 1)
        QI1(3, 7) = QI(3, 1)
        QI1(4, 7) = QI(4, 1)
        QI1(5, 7) = QI(5, 1)
        QI1(6, 7) = QI(6, 1)
        QI1(7, 7) = QI(7, 1)
        QI1(8, 7) = QI(8, 1)
        QI1(9, 7) = QI(9, 1)

        QI1(1, 8) = QI(1, 2)
        QI1(2, 8) = QI(2, 2)
        QI1(3, 8) = QI(3, 2)
        QI1(4, 8) = QI(4, 2)
        QI1(5, 8) = QI(5, 2)
        QI1(6, 8) = QI(6, 2)
        QI1(7, 8) = QI(7, 2)
        QI1(8, 8) = QI(8, 2)
        QI1(9, 8) = QI(9, 2)

        QI1(1, 9) = QI(1, 3)
        QI1(2, 9) = QI(2, 3)
        QI1(3, 9) = QI(3, 3)
        QI1(4, 9) = QI(4, 3)
        QI1(5, 9) = QI(5, 3)
        QI1(6, 9) = QI(6, 3)
        QI1(7, 9) = QI(7, 3)
        QI1(8, 9) = QI(8, 3)
        QI1(9, 9) = QI(9, 3)


        ' Same copy-back as in QuesTateBac. Nothing in QI changes until every scratch cell is
        ' filled.
        For k1 = 1 To 9
            For k2 = 1 To 9
                QI(k1, k2) = QI1(k1, k2)
            Next k2
        Next k1

    End Sub


    ''' <summary>
    ''' Rotates the other way, so that the new order is the old third, first, then second band.
    ''' Running it after QuesTateBca, or before it, returns the original grid. With QuesExample001
    ''' loaded, old QI(8,7)=7 becomes QI(8,1), and old QI(1,1)=8 moves to QI(1,4).
    ''' </summary>
    Public Sub QuesTateCab()

        Dim QI1(9, 9) As Integer

        ' The old last band comes first, which is what separates this from QuesTateBac and
        ' QuesTateBca.
        QI1(1, 1) = QI(1, 7)
        QI1(2, 1) = QI(2, 7)
        QI1(3, 1) = QI(3, 7)
        QI1(4, 1) = QI(4, 7)
        QI1(5, 1) = QI(5, 7)
        QI1(6, 1) = QI(6, 7)
        QI1(7, 1) = QI(7, 7)
        QI1(8, 1) = QI(8, 7)
        QI1(9, 1) = QI(9, 7)

        QI1(1, 2) = QI(1, 8)
        QI1(2, 2) = QI(2, 8)
        QI1(3, 2) = QI(3, 8)
        QI1(4, 2) = QI(4, 8)
        QI1(5, 2) = QI(5, 8)
        QI1(6, 2) = QI(6, 8)
        QI1(7, 2) = QI(7, 8)
        QI1(8, 2) = QI(8, 8)
        QI1(9, 2) = QI(9, 8)

        QI1(1, 3) = QI(1, 9)
        QI1(2, 3) = QI(2, 9)
        QI1(3, 3) = QI(3, 9)
        QI1(4, 3) = QI(4, 9)
        QI1(5, 3) = QI(5, 9)
        QI1(6, 3) = QI(6, 9)
        QI1(7, 3) = QI(7, 9)
        QI1(8, 3) = QI(8, 9)
        QI1(9, 3) = QI(9, 9)

        QI1(1, 4) = QI(1, 1)
        QI1(2, 4) = QI(2, 1)
        QI1(3, 4) = QI(3, 1)
        QI1(4, 4) = QI(4, 1)
        QI1(5, 4) = QI(5, 1)
        QI1(6, 4) = QI(6, 1)
        QI1(7, 4) = QI(7, 1)
        QI1(8, 4) = QI(8, 1)
        QI1(9, 4) = QI(9, 1)

        QI1(1, 5) = QI(1, 2)
        QI1(2, 5) = QI(2, 2)
        QI1(3, 5) = QI(3, 2)
        QI1(4, 5) = QI(4, 2)
        QI1(5, 5) = QI(5, 2)
        QI1(6, 5) = QI(6, 2)
        QI1(7, 5) = QI(7, 2)
        QI1(8, 5) = QI(8, 2)
        QI1(9, 5) = QI(9, 2)

        QI1(1, 6) = QI(1, 3)
        QI1(2, 6) = QI(2, 3)
        QI1(3, 6) = QI(3, 3)
        QI1(4, 6) = QI(4, 3)
        QI1(5, 6) = QI(5, 3)
        QI1(6, 6) = QI(6, 3)
        QI1(7, 6) = QI(7, 3)
        QI1(8, 6) = QI(8, 3)
        QI1(9, 6) = QI(9, 3)


        ' The old middle band goes last. This is the one slot where QuesTateCab differs from
        ' QuesTateCba.
        QI1(1, 7) = QI(1, 4)
        QI1(2, 7) = QI(2, 4)
        QI1(3, 7) = QI(3, 4)
        QI1(4, 7) = QI(4, 4)
        QI1(5, 7) = QI(5, 4)
        QI1(6, 7) = QI(6, 4)
        QI1(7, 7) = QI(7, 4)
        QI1(8, 7) = QI(8, 4)
        QI1(9, 7) = QI(9, 4)

        QI1(1, 8) = QI(1, 5)
        QI1(2, 8) = QI(2, 5)
        QI1(3, 8) = QI(3, 5)
        QI1(4, 8) = QI(4, 5)
        QI1(5, 8) = QI(5, 5)
        QI1(6, 8) = QI(6, 5)
        QI1(7, 8) = QI(7, 5)
        QI1(8, 8) = QI(8, 5)
        QI1(9, 8) = QI(9, 5)

        QI1(1, 9) = QI(1, 6)
        QI1(2, 9) = QI(2, 6)
        QI1(3, 9) = QI(3, 6)
        QI1(4, 9) = QI(4, 6)
        QI1(5, 9) = QI(5, 6)
        QI1(6, 9) = QI(6, 6)
        QI1(7, 9) = QI(7, 6)
        QI1(8, 9) = QI(8, 6)
        QI1(9, 9) = QI(9, 6)


        ' Writes the rotated layout back. Reading from QI1 here instead of QI avoids mixing old
        ' and new bands.
        For k1 = 1 To 9
            For k2 = 1 To 9
                QI(k1, k2) = QI1(k1, k2)
            Next k2
        Next k1

    End Sub


    ''' <summary>
    ''' Swaps the first and third bands and leaves the middle band in place, so calling it twice
    ''' restores the grid. With QuesExample001 loaded, old QI(7,7)=5 moves to QI(7,1), and old
    ''' QI(2,1)=4 moves to QI(2,7).
    ''' </summary>
    Public Sub QuesTateCba()

        Dim QI1(9, 9) As Integer


        ' The first slot takes the old third band, the same as in QuesTateCab.
        QI1(1, 1) = QI(1, 7)
        QI1(2, 1) = QI(2, 7)
        QI1(3, 1) = QI(3, 7)
        QI1(4, 1) = QI(4, 7)
        QI1(5, 1) = QI(5, 7)
        QI1(6, 1) = QI(6, 7)
        QI1(7, 1) = QI(7, 7)
        QI1(8, 1) = QI(8, 7)
        QI1(9, 1) = QI(9, 7)

        QI1(1, 2) = QI(1, 8)
        QI1(2, 2) = QI(2, 8)
        QI1(3, 2) = QI(3, 8)
        QI1(4, 2) = QI(4, 8)
        QI1(5, 2) = QI(5, 8)
        QI1(6, 2) = QI(6, 8)
        QI1(7, 2) = QI(7, 8)
        QI1(8, 2) = QI(8, 8)
        QI1(9, 2) = QI(9, 8)

        QI1(1, 3) = QI(1, 9)
        QI1(2, 3) = QI(2, 9)
        QI1(3, 3) = QI(3, 9)
        QI1(4, 3) = QI(4, 9)
        QI1(5, 3) = QI(5, 9)
        QI1(6, 3) = QI(6, 9)
        QI1(7, 3) = QI(7, 9)
        QI1(8, 3) = QI(8, 9)
        QI1(9, 3) = QI(9, 9)

        ' The middle band is copied through unchanged. It still needs the round trip because the
        ' copy-back replaces every cell from 1 to 9.
        QI1(1, 4) = QI(1, 4)
        QI1(2, 4) = QI(2, 4)
        QI1(3, 4) = QI(3, 4)
        QI1(4, 4) = QI(4, 4)
        QI1(5, 4) = QI(5, 4)
        QI1(6, 4) = QI(6, 4)
        QI1(7, 4) = QI(7, 4)
        QI1(8, 4) = QI(8, 4)
        QI1(9, 4) = QI(9, 4)

        QI1(1, 5) = QI(1, 5)
        QI1(2, 5) = QI(2, 5)
        QI1(3, 5) = QI(3, 5)
        QI1(4, 5) = QI(4, 5)
        QI1(5, 5) = QI(5, 5)
        QI1(6, 5) = QI(6, 5)
        QI1(7, 5) = QI(7, 5)
        QI1(8, 5) = QI(8, 5)
        QI1(9, 5) = QI(9, 5)

        QI1(1, 6) = QI(1, 6)
        QI1(2, 6) = QI(2, 6)
        QI1(3, 6) = QI(3, 6)
        QI1(4, 6) = QI(4, 6)
        QI1(5, 6) = QI(5, 6)
        QI1(6, 6) = QI(6, 6)
        QI1(7, 6) = QI(7, 6)
        QI1(8, 6) = QI(8, 6)
        QI1(9, 6) = QI(9, 6)

        ' The old first band fills the last slot, mirroring the first block.
        QI1(1, 7) = QI(1, 1)
        QI1(2, 7) = QI(2, 1)
        QI1(3, 7) = QI(3, 1)
        QI1(4, 7) = QI(4, 1)
        QI1(5, 7) = QI(5, 1)
        QI1(6, 7) = QI(6, 1)
        QI1(7, 7) = QI(7, 1)
        QI1(8, 7) = QI(8, 1)
        QI1(9, 7) = QI(9, 1)

        QI1(1, 8) = QI(1, 2)
        QI1(2, 8) = QI(2, 2)
        QI1(3, 8) = QI(3, 2)
        QI1(4, 8) = QI(4, 2)
        QI1(5, 8) = QI(5, 2)
        QI1(6, 8) = QI(6, 2)
        QI1(7, 8) = QI(7, 2)
        QI1(8, 8) = QI(8, 2)
        QI1(9, 8) = QI(9, 2)

        QI1(1, 9) = QI(1, 3)
        QI1(2, 9) = QI(2, 3)
        QI1(3, 9) = QI(3, 3)
        QI1(4, 9) = QI(4, 3)
        QI1(5, 9) = QI(5, 3)
        QI1(6, 9) = QI(6, 3)
        QI1(7, 9) = QI(7, 3)
        QI1(8, 9) = QI(8, 3)
        QI1(9, 9) = QI(9, 3)


        ' Copy-back. Only after this loop does QI show the swapped bands.
        For k1 = 1 To 9
            For k2 = 1 To 9
                QI(k1, k2) = QI1(k1, k2)
            Next k2
        Next k1


    End Sub


    ''' <summary>
    ''' Copies every cell into the scratch grid and straight back, so QI ends exactly as it started.
    ''' It follows the same two-step shape as the band routines, with every cell mapped to itself.
    ''' </summary>
    Public Sub QuesNO_CangeSample()

        ' Sized like the scratch grids above. Index 0 of it stays 0 and is never copied.
        Dim QI1(9, 9) As Integer

        QI1(1, 1) = QI(1, 1)
        QI1(2, 1) = QI(2, 1)
        QI1(3, 1) = QI(3, 1)
        QI1(4, 1) = QI(4, 1)
        QI1(5, 1) = QI(5, 1)
        QI1(6, 1) = QI(6, 1)
        QI1(7, 1) = QI(7, 1)
        QI1(8, 1) = QI(8, 1)
        QI1(9, 1) = QI(9, 1)

        QI1(1, 2) = QI(1, 2)
        QI1(2, 2) = QI(2, 2)
        QI1(3, 2) = QI(3, 2)
        QI1(4, 2) = QI(4, 2)
        QI1(5, 2) = QI(5, 2)
        QI1(6, 2) = QI(6, 2)
        QI1(7, 2) = QI(7, 2)
        QI1(8, 2) = QI(8, 2)
        QI1(9, 2) = QI(9, 2)

        QI1(1, 3) = QI(1, 3)
        QI1(2, 3) = QI(2, 3)
        QI1(3, 3) = QI(3, 3)
        QI1(4, 3) = QI(4, 3)
        QI1(5, 3) = QI(5, 3)
        QI1(6, 3) = QI(6, 3)
        QI1(7, 3) = QI(7, 3)
        QI1(8, 3) = QI(8, 3)
        QI1(9, 3) = QI(9, 3)

        QI1(1, 4) = QI(1, 4)
        QI1(2, 4) = QI(2, 4)
        QI1(3, 4) = QI(3, 4)
        QI1(4, 4) = QI(4, 4)
        QI1(5, 4) = QI(5, 4)
        QI1(6, 4) = QI(6, 4)
        QI1(7, 4) = QI(7, 4)
        QI1(8, 4) = QI(8, 4)
        QI1(9, 4) = QI(9, 4)

        QI1(1, 5) = QI(1, 5)
        QI1(2, 5) = QI(2, 5)
        QI1(3, 5) = QI(3, 5)
        QI1(4, 5) = QI(4, 5)
        QI1(5, 5) = QI(5, 5)
        QI1(6, 5) = QI(6, 5)
        QI1(7, 5) = QI(7, 5)
        QI1(8, 5) = QI(8, 5)
        QI1(9, 5) = QI(9, 5)

        QI1(1, 6) = QI(1, 6)
        QI1(2, 6) = QI(2, 6)
        QI1(3, 6) = QI(3, 6)
        QI1(4, 6) = QI(4, 6)
        QI1(5, 6) = QI(5, 6)
        QI1(6, 6) = QI(6, 6)
        QI1(7, 6) = QI(7, 6)
        QI1(8, 6) = QI(8, 6)
        QI1(9, 6) = QI(9, 6)


        QI1(1, 7) = QI(1, 7)
        QI1(2, 7) = QI(2, 7)
        QI1(3, 7) = QI(3, 7)
        QI1(4, 7) = QI(4, 7)
        QI1(5, 7) = QI(5, 7)
        QI1(6, 7) = QI(6, 7)
        QI1(7, 7) = QI(7, 7)
        QI1(8, 7) = QI(8, 7)
        QI1(9, 7) = QI(9, 7)

        QI1(1, 8) = QI(1, 8)
        QI1(2, 8) = QI(2, 8)
        QI1(3, 8) = QI(3, 8)
        QI1(4, 8) = QI(4, 8)
        QI1(5, 8) = QI(5, 8)
        QI1(6, 8) = QI(6, 8)
        QI1(7, 8) = QI(7, 8)
        QI1(8, 8) = QI(8, 8)
        QI1(9, 8) = QI(9, 8)

        QI1(1, 9) = QI(1, 9)
        QI1(2, 9) = QI(2, 9)
        QI1(3, 9) = QI(3, 9)
        QI1(4, 9) = QI(4, 9)
        QI1(5, 9) = QI(5, 9)
        QI1(6, 9) = QI(6, 9)
        QI1(7, 9) = QI(7, 9)
        QI1(8, 9) = QI(8, 9)
        QI1(9, 9) = QI(9, 9)

        ' Writes identical values back, so QI's contents are unchanged after this loop.
        For k1 = 1 To 9
            For k2 = 1 To 9
                QI(k1, k2) = QI1(k1, k2)
            Next k2
        Next k1


    End Sub


    ''' <summary>
    ''' Loads a fixed grid by assigning all 81 cells with indices 1 to 9, so nothing from earlier
    ''' calls survives. Exactly 25 of the cells are nonzero and the other 56 are 0. Any band routine
    ''' called afterwards rearranges these values.
    ''' </summary>
    Public Sub QuesExample001()

        ' Assignments are grouped by second index, with the first index running 1 to 9 inside each
        ' group. Each cell is written once, so the order has no effect.
        QI(1, 1) = 8
        QI(2, 1) = 4
        QI(3, 1) = 0
        QI(4, 1) = 0
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 5
        QI(9, 1) = 0
        QI(1, 2) = 0
        QI(2, 2) = 5
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 9
        QI(9, 2) = 1
        QI(1, 3) = 0
        QI(2, 3) = 3
        QI(3, 3) = 2
        QI(4, 3) = 0
        QI(5, 3) = 6
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0
        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 8
        QI(6, 4) = 1
        QI(7, 4) = 9
        QI(8, 4) = 0
        QI(9, 4) = 5
        QI(1, 5) = 0
        QI(2, 5) = 2
        QI(3, 5) = 0
        QI(4, 5) = 9
        QI(5, 5) = 0
        QI(6, 5) = 0
        QI(7, 5) = 6
        QI(8, 5) = 0
        QI(9, 5) = 0
        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 5
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 4
        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 2
        QI(5, 7) = 0
        QI(6, 7) = 0
        QI(7, 7) = 5
        QI(8, 7) = 7
        QI(9, 7) = 0
        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 5
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 4
        QI(8, 8) = 0
        QI(9, 8) = 0
        QI(1, 9) = 0
        QI(2, 9) = 8
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 6
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 0


    End Sub


    ''' <summary>
    ''' Replaces all 81 cells with another fixed grid. It has 24 nonzero entries, and every other
    ''' cell is set to 0 explicitly, so no value from a previous sample is left behind.
    ''' </summary>
    Public Sub QuesExample002()

        ' The layout follows the same convention as QuesExample001: the second index stays fixed
        ' for each run of nine assignments.
        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 4
        QI(4, 1) = 3
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 0
        QI(8, 1) = 1
        QI(9, 1) = 9
        QI(1, 2) = 0
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 6
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 7
        QI(8, 2) = 0
        QI(9, 2) = 0
        QI(1, 3) = 6
        QI(2, 3) = 0
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 4
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0
        QI(1, 4) = 0
        QI(2, 4) = 5
        QI(3, 4) = 0
        QI(4, 4) = 0
        QI(5, 4) = 0
        QI(6, 4) = 7
        QI(7, 4) = 0
        QI(8, 4) = 0
        QI(9, 4) = 0
        QI(1, 5) = 0
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 0
        QI(6, 5) = 6
        QI(7, 5) = 0
        QI(8, 5) = 2
        QI(9, 5) = 0
        QI(1, 6) = 9
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 0
        QI(5, 6) = 1
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0
        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 6
        QI(4, 7) = 0
        QI(5, 7) = 5
        QI(6, 7) = 0
        QI(7, 7) = 3
        QI(8, 7) = 7
        QI(9, 7) = 0
        QI(1, 8) = 0
        QI(2, 8) = 0
        QI(3, 8) = 2
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 1
        QI(7, 8) = 0
        QI(8, 8) = 0
        QI(9, 8) = 0
        QI(1, 9) = 3
        QI(2, 9) = 0
        QI(3, 9) = 7
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 9
        QI(7, 9) = 4
        QI(8, 9) = 0
        QI(9, 9) = 0

    End Sub


    ''' <summary>
    ''' Loads a third fixed grid, again writing every cell from 1 to 9 on both indices. It has 23
    ''' nonzero entries, the fewest of the four samples here.
    ''' </summary>
    Public Sub QuesExample003()

        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 3
        QI(4, 1) = 0
        QI(5, 1) = 9
        QI(6, 1) = 0
        QI(7, 1) = 4
        QI(8, 1) = 0
        QI(9, 1) = 0
        QI(1, 2) = 0
        QI(2, 2) = 6
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 0
        QI(9, 2) = 0
        QI(1, 3) = 0
        QI(2, 3) = 0
        QI(3, 3) = 7
        QI(4, 3) = 1
        QI(5, 3) = 6
        QI(6, 3) = 3
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 0
        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 0
        QI(4, 4) = 7
        QI(5, 4) = 0
        QI(6, 4) = 0
        QI(7, 4) = 0
        QI(8, 4) = 3
        QI(9, 4) = 5
        ' Within each group the values 1 to 9 are never repeated, and zeros fill the remaining
        ' cells.
        QI(1, 5) = 9
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 4
        QI(6, 5) = 0
        QI(7, 5) = 6
        QI(8, 5) = 0
        QI(9, 5) = 0
        QI(1, 6) = 0
        QI(2, 6) = 1
        QI(3, 6) = 2
        QI(4, 6) = 0
        QI(5, 6) = 0
        QI(6, 6) = 0
        QI(7, 6) = 0
        QI(8, 6) = 0
        QI(9, 6) = 0
        QI(1, 7) = 8
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 5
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
        QI(8, 8) = 4
        QI(9, 8) = 1
        QI(1, 9) = 0
        QI(2, 9) = 0
        QI(3, 9) = 1
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 8
        QI(8, 9) = 0
        QI(9, 9) = 3


    End Sub


    ''' <summary>
    ''' Loads a fourth fixed grid covering all 81 cells, 25 of them nonzero. Like the other loaders,
    ''' it leaves index 0 of QI untouched and needs QI to reach index 9 in both dimensions.
    ''' </summary>
    Public Sub QuesExample004()

        QI(1, 1) = 0
        QI(2, 1) = 0
        QI(3, 1) = 8
        QI(4, 1) = 9
        QI(5, 1) = 0
        QI(6, 1) = 0
        QI(7, 1) = 4
        QI(8, 1) = 5
        QI(9, 1) = 0
        QI(1, 2) = 4
        QI(2, 2) = 0
        QI(3, 2) = 0
        QI(4, 2) = 0
        QI(5, 2) = 0
        QI(6, 2) = 0
        QI(7, 2) = 0
        QI(8, 2) = 1
        QI(9, 2) = 0
        QI(1, 3) = 9
        QI(2, 3) = 1
        QI(3, 3) = 0
        QI(4, 3) = 0
        QI(5, 3) = 0
        QI(6, 3) = 0
        QI(7, 3) = 0
        QI(8, 3) = 0
        QI(9, 3) = 2
        QI(1, 4) = 0
        QI(2, 4) = 0
        QI(3, 4) = 4
        QI(4, 4) = 0
        QI(5, 4) = 6
        QI(6, 4) = 9
        QI(7, 4) = 0
        QI(8, 4) = 8
        QI(9, 4) = 0
        QI(1, 5) = 2
        QI(2, 5) = 0
        QI(3, 5) = 0
        QI(4, 5) = 0
        QI(5, 5) = 8
        QI(6, 5) = 3
        QI(7, 5) = 0
        QI(8, 5) = 0
        QI(9, 5) = 0
        QI(1, 6) = 0
        QI(2, 6) = 0
        QI(3, 6) = 0
        QI(4, 6) = 4
        QI(5, 6) = 1
        QI(6, 6) = 0
        QI(7, 6) = 6
        QI(8, 6) = 0
        QI(9, 6) = 0
        QI(1, 7) = 0
        QI(2, 7) = 0
        QI(3, 7) = 0
        QI(4, 7) = 0
        QI(5, 7) = 0
        QI(6, 7) = 2
        QI(7, 7) = 0
        QI(8, 7) = 0
        QI(9, 7) = 8
        ' The second index 8 group holds only two nonzero values, 6 and 3, with the rest set to 0.
        QI(1, 8) = 6
        QI(2, 8) = 0
        QI(3, 8) = 0
        QI(4, 8) = 0
        QI(5, 8) = 0
        QI(6, 8) = 0
        QI(7, 8) = 0
        QI(8, 8) = 3
        QI(9, 8) = 0
        QI(1, 9) = 0
        QI(2, 9) = 8
        QI(3, 9) = 0
        QI(4, 9) = 0
        QI(5, 9) = 0
        QI(6, 9) = 0
        QI(7, 9) = 0
        QI(8, 9) = 0
        QI(9, 9) = 9

    End Sub

End Class
