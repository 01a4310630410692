' Loads one of eleven fixed 9×9 number-place puzzles into the shared array QI, with one Sub per
' puzzle. Each Sub writes every element whose first and second index both run from 1 to 9.
' Whatever an earlier puzzle or solving step left in those 81 elements is therefore fully
' replaced, calling order between the Subs does not matter, and the last one called wins. Nonzero
' entries are the given digits and zeros fill the cells without a clue. Nothing here reads QI,
' allocates it or redraws the form, so QI must already exist with both upper bounds at least 9,
' and the caller must start any display or solving afterwards.
Partial Public Class Form1
    Inherits Form

#Region "QuesExample"

#Region "QuesExample005"

    ''' <summary>
    ''' Each statement line fixes the second index and walks the first index from 1 to 9, so the
    ''' text reads like the printed grid with the first index running left to right. This puzzle has
    ''' 24 nonzero givens, counted per line as 3, 4, 1, 2, 3, 3, 3, 2 and 3. Because every element
    ''' is assigned, a zero here is an explicit clear and not a skipped cell.
    ''' </summary>
    Sub QuesExample005()
        '出典 解こうよ！ナンプレ生活　ナンプレ10 ナンプレ038
        '難易度 おじさん向け 総合難易度:★★★★★ ロジック難易度 :★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 5 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 8 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 3
        QI(1, 2) = 2 : QI(2, 2) = 0 : QI(3, 2) = 8 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 9 : QI(8, 2) = 1 : QI(9, 2) = 0
        ' Only QI(6, 3) is nonzero on this line, but the eight zeros still have to be written so
        ' that digits from a previously loaded puzzle do not survive in these cells.
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 1 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 8 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 6
        QI(1, 5) = 1 : QI(2, 5) = 0 : QI(3, 5) = 3 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 8 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 9 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 2 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 5 : QI(9, 6) = 0
        ' The givens on this line sit at first index 4, 7 and 9, so indexes 1 to 3 of this line
        ' are left blank.
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 9 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 6 : QI(8, 7) = 0 : QI(9, 7) = 7
        QI(1, 8) = 3 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 1
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 7 : QI(4, 9) = 0 : QI(5, 9) = 5 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 4 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample006"

    ''' <summary>
    ''' Same layout as the other loaders, with the second index fixed per line. The givens total 24,
    ''' counted per line as 5, 4, 2, 2, 1, 1, 4, 2 and 3, so the two middle lines carry only one
    ''' clue each.
    ''' </summary>
    Sub QuesExample006()
        '出典 パズル通信ニコリ　第65号 連載「巻オリジナル」No.787
        '超難問です。手ごわいです。 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 3 : QI(3, 1) = 4 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 6 : QI(7, 1) = 0 : QI(8, 1) = 1 : QI(9, 1) = 9
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 5 : QI(5, 2) = 3 : QI(6, 2) = 1 : QI(7, 2) = 7 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 6 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 4 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 5 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 7 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        ' The single given on this line is the 2 at first index 8. Every other element is zeroed.
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 2 : QI(9, 5) = 0
        QI(1, 6) = 9 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 6 : QI(4, 7) = 0 : QI(5, 7) = 5 : QI(6, 7) = 0 : QI(7, 7) = 3 : QI(8, 7) = 7 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 2 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 1 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 3 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 9 : QI(7, 9) = 4 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample007"

    ''' <summary>
    ''' The givens total 24, counted per line as 2, 3, 2, 3, 4, 3, 3, 4 and 0. The last line sets
    ''' nothing but zeros.
    ''' </summary>
    Sub QuesExample007()
        '出典 パズル通信ニコリ　第45号連載「定例No.811」　第59号連載「名人liveNo.4」
        '強烈な予告状。これを解くには面白ゾンビかゾンビパウダーが必要だ。 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 1 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 2 : QI(9, 1) = 0
        QI(1, 2) = 6 : QI(2, 2) = 0 : QI(3, 2) = 4 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 5
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 8 : QI(9, 3) = 7
        QI(1, 4) = 0 : QI(2, 4) = 3 : QI(3, 4) = 0 : QI(4, 4) = 5 : QI(5, 4) = 0 : QI(6, 4) = 4 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 4 : QI(2, 5) = 0 : QI(3, 5) = 2 : QI(4, 5) = 0 : QI(5, 5) = 8 : QI(6, 5) = 3 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 9 : QI(3, 6) = 0 : QI(4, 6) = 6 : QI(5, 6) = 0 : QI(6, 6) = 7 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 5 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 7 : QI(6, 7) = 6 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 4 : QI(3, 8) = 6 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 1 : QI(8, 8) = 0 : QI(9, 8) = 3
        ' This whole line is zeros. It is still required, because without it the ninth line would
        ' keep whatever values were there before the call.
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample008"

    ''' <summary>
    ''' The givens total 26, counted per line as 5, 2, 2, 4, 2, 2, 5, 2 and 2. That is the most of
    ''' any puzzle in this group except QuesExample010.
    ''' </summary>
    Sub QuesExample008()
        '出典 パズル通信ニコリ　第36号 連載「定例No.694」 
        '強烈な予告状。これを解くには面白ゾンビかゾンビパウダーが必要だ。 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 7 : QI(4, 1) = 0 : QI(5, 1) = 6 : QI(6, 1) = 1 : QI(7, 1) = 2 : QI(8, 1) = 0 : QI(9, 1) = 3
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 3 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 4 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 2 : QI(5, 3) = 0 : QI(6, 3) = 8 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        ' Three of this line's four givens sit together at first index 1 to 3: the 9, 5 and 2.
        QI(1, 4) = 9 : QI(2, 4) = 5 : QI(3, 4) = 2 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 3 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 9 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 8 : QI(9, 5) = 0
        QI(1, 6) = 7 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 6
        QI(1, 7) = 2 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 6 : QI(5, 7) = 0 : QI(6, 7) = 9 : QI(7, 7) = 0 : QI(8, 7) = 3 : QI(9, 7) = 7
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 2 : QI(6, 8) = 0 : QI(7, 8) = 1 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 9 : QI(3, 9) = 0 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 3 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample009"

    ''' <summary>
    ''' The givens total 23, counted per line as 2, 2, 3, 2, 3, 4, 2, 3 and 2. Like the others, it
    ''' overwrites all 81 elements, so it can be called at any time to reset the grid to this
    ''' puzzle.
    ''' </summary>
    Sub QuesExample009()
        '出典 パズル通信ニコリ　第62号連載「定例No.884」 「定例No.885」
        '難易度 普通 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 5 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 4
        QI(1, 2) = 0 : QI(2, 2) = 4 : QI(3, 2) = 0 : QI(4, 2) = 6 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 1 : QI(2, 3) = 0 : QI(3, 3) = 9 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 3 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 3 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 5
        QI(1, 5) = 0 : QI(2, 5) = 2 : QI(3, 5) = 0 : QI(4, 5) = 8 : QI(5, 5) = 1 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 5 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 0 : QI(7, 6) = 3 : QI(8, 6) = 9 : QI(9, 6) = 1
        QI(1, 7) = 6 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 7 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 4 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 2 : QI(8, 8) = 0 : QI(9, 8) = 3
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 5 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 1 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample010"

    ''' <summary>
    ''' The givens total 27, counted per line as 5, 2, 2, 4, 3, 2, 2, 5 and 2. The first and eighth
    ''' lines each carry five digits.
    ''' </summary>
    Sub QuesExample010()
        '出典 パズル通信ニコリ　第50号 連載「定例No.866」 第52号名人protoタイプNo.7
        '初級卒業程度 総合難易度:★★★★★ ロジック難易度 : ★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 4 : QI(3, 1) = 0 : QI(4, 1) = 6 : QI(5, 1) = 3 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 2 : QI(9, 1) = 8
        QI(1, 2) = 6 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 0 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 1 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 2 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 5
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 3 : QI(4, 4) = 5 : QI(5, 4) = 0 : QI(6, 4) = 4 : QI(7, 4) = 8 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 5 : QI(4, 5) = 0 : QI(5, 5) = 8 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 4
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 9 : QI(5, 6) = 0 : QI(6, 6) = 7 : QI(7, 6) = 0 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 5 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 6 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        ' This is one of the two five-given lines: 6, 8, 7, 2 and 9 at first index 2, 3, 5, 6 and
        ' 9.
        QI(1, 8) = 0 : QI(2, 8) = 6 : QI(3, 8) = 8 : QI(4, 8) = 0 : QI(5, 8) = 7 : QI(6, 8) = 2 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 9
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 3 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 2 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample011"

    ''' <summary>
    ''' The givens total 24, counted per line as 3, 1, 2, 3, 3, 4, 3, 3 and 2. The values are
    ''' assigned directly, so nothing checks them against each other on load.
    ''' </summary>
    Sub QuesExample011()
        '出典 パズル通信ニコリ　第41号 連載「定例No.749」 第69号連載「名人プロto 古代No.09」
        '超難問です。手ごわいです。 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 6 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 8 : QI(8, 1) = 0 : QI(9, 1) = 4
        ' The only given on this line is the 4 at first index 4.
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 4 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 1 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 3
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 4 : QI(4, 4) = 8 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 3 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 6 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 9 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 8 : QI(9, 5) = 0
        QI(1, 6) = 3 : QI(2, 6) = 1 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 4 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 5 : QI(9, 6) = 0
        QI(1, 7) = 7 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 2 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 1
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 6 : QI(5, 8) = 5 : QI(6, 8) = 4 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 0 : QI(2, 9) = 0 : QI(3, 9) = 6 : QI(4, 9) = 0 : QI(5, 9) = 8 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub

#End Region

#Region "QuesExample012"

    ''' <summary>
    ''' The givens total 25, counted per line as 4, 2, 3, 2, 4, 3, 2, 2 and 3. The assignments
    ''' follow the same fixed order as every other loader, with only the digits differing.
    ''' </summary>
    Sub QuesExample012()
        '出典 パズル通信ニコリ　第56号 連載「定例No.906」出題 第58号連載の「定例No.924」も出題
        '注目!絶対必須のパターンを使う難問。 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 5 : QI(4, 1) = 3 : QI(5, 1) = 0 : QI(6, 1) = 6 : QI(7, 1) = 1 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 7 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 4 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 6 : QI(3, 3) = 0 : QI(4, 3) = 1 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 8 : QI(9, 3) = 0
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 3 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 6
        ' This line gives four digits, at first index 1, 3, 6 and 9, and leaves the rest zero.
        QI(1, 5) = 6 : QI(2, 5) = 0 : QI(3, 5) = 3 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 7 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 9
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 1 : QI(6, 6) = 4 : QI(7, 6) = 0 : QI(8, 6) = 5 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 9 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 2 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 4 : QI(2, 8) = 7 : QI(3, 8) = 0 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 5 : QI(2, 9) = 0 : QI(3, 9) = 8 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 0 : QI(8, 9) = 4 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample013"

    ''' <summary>
    ''' The givens total 24, counted per line as 4, 2, 2, 2, 3, 3, 2, 2 and 4. The first and last
    ''' lines are the densest.
    ''' </summary>
    Sub QuesExample013()
        '出典 パズル通信ニコリ　第49号連載「定例No.861」
        '注目!多用する試し打ちの必須パターンで一気攻め。 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 5 : QI(2, 1) = 0 : QI(3, 1) = 2 : QI(4, 1) = 4 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 7 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 0 : QI(4, 2) = 5 : QI(5, 2) = 0 : QI(6, 2) = 0 : QI(7, 2) = 0 : QI(8, 2) = 3 : QI(9, 2) = 0
        QI(1, 3) = 3 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 8
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 2 : QI(7, 4) = 1 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 8 : QI(6, 5) = 5 : QI(7, 5) = 0 : QI(8, 5) = 6 : QI(9, 5) = 0
        QI(1, 6) = 0 : QI(2, 6) = 9 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 0 : QI(6, 6) = 7 : QI(7, 6) = 8 : QI(8, 6) = 0 : QI(9, 6) = 0
        QI(1, 7) = 6 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 7 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 1 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 6
        ' The four givens on this last line are 8, 9, 3 and 7 at first index 1, 4, 7 and 9.
        QI(1, 9) = 8 : QI(2, 9) = 0 : QI(3, 9) = 0 : QI(4, 9) = 9 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 3 : QI(8, 9) = 0 : QI(9, 9) = 7
    End Sub
#End Region

#Region "QuesExample014"

    ''' <summary>
    ''' The givens total 23, counted per line as 1, 3, 2, 2, 3, 4, 2, 3 and 3. The first line holds
    ''' only the 2 at QI(1, 1).
    ''' </summary>
    Sub QuesExample014()
        '出典 パズル通信ニコリ　第65号連載「定例No.974」
        '難易度 普通 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 2 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 0 : QI(9, 1) = 0
        QI(1, 2) = 0 : QI(2, 2) = 0 : QI(3, 2) = 1 : QI(4, 2) = 0 : QI(5, 2) = 6 : QI(6, 2) = 0 : QI(7, 2) = 8 : QI(8, 2) = 0 : QI(9, 2) = 0
        QI(1, 3) = 0 : QI(2, 3) = 4 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 0 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 3
        QI(1, 4) = 0 : QI(2, 4) = 8 : QI(3, 4) = 2 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 0 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 7 : QI(2, 5) = 0 : QI(3, 5) = 0 : QI(4, 5) = 0 : QI(5, 5) = 0 : QI(6, 5) = 1 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 2
        ' With four givens, this line is the densest in this puzzle.
        QI(1, 6) = 5 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 8 : QI(5, 6) = 2 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 6 : QI(9, 6) = 0
        QI(1, 7) = 0 : QI(2, 7) = 0 : QI(3, 7) = 9 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 5 : QI(9, 7) = 0
        QI(1, 8) = 8 : QI(2, 8) = 0 : QI(3, 8) = 0 : QI(4, 8) = 3 : QI(5, 8) = 5 : QI(6, 8) = 0 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 0
        QI(1, 9) = 6 : QI(2, 9) = 0 : QI(3, 9) = 4 : QI(4, 9) = 0 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 9 : QI(8, 9) = 0 : QI(9, 9) = 0
    End Sub
#End Region

#Region "QuesExample015"

    ''' <summary>
    ''' The givens total 25, counted per line as 2, 6, 2, 1, 3, 2, 1, 3 and 5. The second line
    ''' carries six digits while the fourth and seventh carry one each.
    ''' </summary>
    Sub QuesExample015()
        '出典 パズル通信ニコリ　第68号連載「定例No.995」 
        '注目の難問。条件付セリとクロス詮議が威力を発揮 総合難易度:★★★★★ ロジック難易度:★★★★★
        QI(1, 1) = 0 : QI(2, 1) = 0 : QI(3, 1) = 0 : QI(4, 1) = 0 : QI(5, 1) = 0 : QI(6, 1) = 0 : QI(7, 1) = 0 : QI(8, 1) = 5 : QI(9, 1) = 4
        QI(1, 2) = 2 : QI(2, 2) = 0 : QI(3, 2) = 9 : QI(4, 2) = 4 : QI(5, 2) = 6 : QI(6, 2) = 0 : QI(7, 2) = 8 : QI(8, 2) = 1 : QI(9, 2) = 0
        QI(1, 3) = 6 : QI(2, 3) = 0 : QI(3, 3) = 0 : QI(4, 3) = 0 : QI(5, 3) = 3 : QI(6, 3) = 0 : QI(7, 3) = 0 : QI(8, 3) = 0 : QI(9, 3) = 0
        ' The single given on this line is the 3 at first index 6.
        QI(1, 4) = 0 : QI(2, 4) = 0 : QI(3, 4) = 0 : QI(4, 4) = 0 : QI(5, 4) = 0 : QI(6, 4) = 3 : QI(7, 4) = 0 : QI(8, 4) = 0 : QI(9, 4) = 0
        QI(1, 5) = 0 : QI(2, 5) = 3 : QI(3, 5) = 0 : QI(4, 5) = 5 : QI(5, 5) = 0 : QI(6, 5) = 0 : QI(7, 5) = 0 : QI(8, 5) = 0 : QI(9, 5) = 8
        QI(1, 6) = 0 : QI(2, 6) = 0 : QI(3, 6) = 0 : QI(4, 6) = 0 : QI(5, 6) = 1 : QI(6, 6) = 0 : QI(7, 6) = 0 : QI(8, 6) = 4 : QI(9, 6) = 0
        ' The 9 at first index 1 is the only nonzero value on this line.
        QI(1, 7) = 9 : QI(2, 7) = 0 : QI(3, 7) = 0 : QI(4, 7) = 0 : QI(5, 7) = 0 : QI(6, 7) = 0 : QI(7, 7) = 0 : QI(8, 7) = 0 : QI(9, 7) = 0
        QI(1, 8) = 0 : QI(2, 8) = 0 : QI(3, 8) = 8 : QI(4, 8) = 0 : QI(5, 8) = 0 : QI(6, 8) = 2 : QI(7, 8) = 0 : QI(8, 8) = 0 : QI(9, 8) = 9
        ' This line ends the loader. After it, all 81 elements hold this puzzle, with five givens
        ' on this line and the rest zero.
        QI(1, 9) = 0 : QI(2, 9) = 6 : QI(3, 9) = 3 : QI(4, 9) = 1 : QI(5, 9) = 0 : QI(6, 9) = 0 : QI(7, 9) = 2 : QI(8, 9) = 0 : QI(9, 9) = 5
    End Sub
#End Region

#End Region

End Class
