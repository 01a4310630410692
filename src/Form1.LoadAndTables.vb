Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the four tables inside the lines the designer draws. The first index runs left to
    ''' right and the second top to bottom. Corners and cell sizes come from the line labels, so
    ''' the boxes follow the form's auto-scaling.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i, j, n As Integer
        Dim cQA, cAD, cQ, cA As Integer
        Dim digit As New Font(Font.FontFamily, 16)
        Dim small As New Font(Font.FontFamily, 7)
        cQA = (lblQATx11y03.Left - lblQATx00y03.Left) \ 3
        cAD = (lblADTx11y03.Left - lblADTx00y03.Left) \ 3
        cQ = (lblQTx11y03.Left - lblQTx00y03.Left) \ 3
        cA = (lblATx33y09.Left - lblATx00y09.Left) \ 3
        ReDim TBAns(9, 9)
        ReDim TBAdd(9, 9)
        ReDim TBQue(9, 9)
        ReDim TBAna(9, 9, 9)
        For i = 1 To 9
            For j = 1 To 9
                TBAns(i, j) = New TextBox()
                ' TBAns_Enter and TBAns_Leave read i and j from characters 6 and 8 of the name.
                TBAns(i, j).Name = "TBAnsX" & i & "Y" & j
                TBAns(i, j).SetBounds(lblQATx00y03.Left + 2 + (i - 1) * cQA, lblQATx03y00.Top + 2 + (j - 1) * cQA, cQA - 3, cQA - 3)
                AddHandler TBAns(i, j).Enter, AddressOf TBAns_Enter
                AddHandler TBAns(i, j).Leave, AddressOf TBAns_Leave
                TBAdd(i, j) = New TextBox()
                TBAdd(i, j).SetBounds(lblADTx00y03.Left + 2 + (i - 1) * cAD, lblADTx03y00.Top + 2 + (j - 1) * cAD, cAD - 3, cAD - 3)
                TBQue(i, j) = New TextBox()
                TBQue(i, j).SetBounds(lblQTx00y03.Left + 2 + (i - 1) * cQ, lblQTx03y00.Top + 2 + (j - 1) * cQ, cQ - 3, cQ - 3)
                For Each tb As TextBox In New TextBox() {TBAns(i, j), TBAdd(i, j), TBQue(i, j)}
                    tb.Font = digit
                    tb.TextAlign = HorizontalAlignment.Center
                    Controls.Add(tb)
                Next
                For n = 1 To 9
                    ' Each cell holds nine small labels, n placed 3 by 3: 1 2 3 / 4 5 6 / 7 8 9.
                    TBAna(i, j, n) = New Label()
                    TBAna(i, j, n).SetBounds(lblATx00y09.Left + 2 + (i - 1) * cA + ((n - 1) Mod 3) * (cA \ 3), lblATx09y00.Top + 2 + (j - 1) * cA + ((n - 1) \ 3) * (cA \ 3), cA \ 3, cA \ 3)
                    TBAna(i, j, n).Font = small
                    TBAna(i, j, n).TextAlign = ContentAlignment.MiddleCenter
                    Controls.Add(TBAna(i, j, n))
                Next
            Next
        Next
        For Each lbl As Label In New Label() {Label15, Label16, Label17, Label100, Label101, Label102, Label103, Label104, Label105}
            lbl.Text = ""
        Next
        ' The designer's texts are Japanese.
        language = "J"
    End Sub

    ''' <summary>
    ''' Puts every button back to the colour the designer gives it.
    ''' </summary>
    Public Sub ButtonColorReset()
        For Each btn As Button In New Button() {cmd01Reidai, cmd02Start, cmd03ReStart, cmd04English, cmd05Japanese, cmd11Kakutei, cmd12Yoko, cmd13Tate, cmd14Block, cmd15Total, cmd17kaitou, cmd18Delete, cmd19Check}
            btn.BackColor = Color.Yellow
        Next
        For Each btn As Button In New Button() {cmd16Add, cmd20MakeQuestion00, cmd21MakeQuestionM01, cmd22MakeQuestionM02, cmd23MakeQuestionM04}
            btn.BackColor = Color.Lime
        Next
        cmd10End.BackColor = Color.Aqua
    End Sub

    ''' <summary>
    ''' Shows QI in the Q&amp;A table, the reverse of TBAnstoQI: 0 is an empty box.
    ''' </summary>
    Public Sub QItoTBAns()
        Dim i, j As Integer
        For i = 1 To 9
            For j = 1 To 9
                If QI(i, j) = 0 Then
                    TBAns(i, j).Text = ""
                Else
                    TBAns(i, j).Text = CStr(QI(i, j))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Recomputes DTAna from QI and shows nothing. DTAna(i, j, n) = 0 means n is still open in
    ''' the empty cell (i, j): n stands nowhere in QI among the cells with the same first index,
    ''' the same second index or the same 3x3 box. Otherwise it is above 0, so a filled cell has
    ''' all nine above 0.
    ''' </summary>
    Public Sub QItoDTAna_Calc()
        Dim i, j, n, k, l As Integer
        For i = 1 To 9
            For j = 1 To 9
                For n = 1 To 9
                    If QI(i, j) = 0 Then DTAna(i, j, n) = 0 Else DTAna(i, j, n) = 1
                    For k = 1 To 9
                        If QI(i, k) = n Or QI(k, j) = n Then DTAna(i, j, n) = DTAna(i, j, n) + 1
                    Next
                    For k = 1 + 3 * Int((i - 1) / 3) To 3 + 3 * Int((i - 1) / 3)
                        For l = 1 + 3 * Int((j - 1) / 3) To 3 + 3 * Int((j - 1) / 3)
                            If QI(k, l) = n Then DTAna(i, j, n) = DTAna(i, j, n) + 1
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Recomputes DTAna and shows it in the Analyze table: n where it is still open.
    ''' </summary>
    Public Sub QItoDTAna()
        Dim i, j, n As Integer
        QItoDTAna_Calc()
        For i = 1 To 9
            For j = 1 To 9
                For n = 1 To 9
                    If DTAna(i, j, n) = 0 Then TBAna(i, j, n).Text = CStr(n) Else TBAna(i, j, n).Text = ""
                Next
            Next
        Next
    End Sub

    Public Sub NInVClear()
        Dim i, j, n As Integer
        For i = 1 To 9
            For j = 1 To 9
                For n = 1 To 9
                    NE(i, j, n) = 0
                Next
            Next
        Next
    End Sub

End Class
