Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows Form1 on a thread of its own and reaches its tables, as a person at the window would.
''' </summary>
Module UI
    Sub Run(test As Action(Of Form1))
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim f As New Form1()
                                Try
                                    f.Show()
                                    Application.DoEvents()
                                    test(f)
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    f.Dispose()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Function Table(f As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Function Ans(f As Form1) As TextBox(,)
        Return Table(f, "TBAns")
    End Function

    Function Add(f As Form1) As TextBox(,)
        Return Table(f, "TBAdd")
    End Function

    Function Que(f As Form1) As TextBox(,)
        Return Table(f, "TBQue")
    End Function

    Function Ana(f As Form1) As Label(,,)
        Return Table(f, "TBAna")
    End Function

    ''' <summary>
    ''' A grid is 81 characters, "." for an empty cell, listed as the examples list it: nine
    ''' lines of the first index 1 to 9, the second index 1 to 9 from line to line.
    ''' </summary>
    Sub Type(boxes As TextBox(,), grid As String)
        For p = 0 To 80
            boxes(p Mod 9 + 1, p \ 9 + 1).Text = If(grid(p) = "."c, "", grid(p).ToString())
        Next
    End Sub

    ''' <summary>
    ''' A grid with digit n at (i, j) for each triple i, j, n given, the rest empty.
    ''' </summary>
    Function Place(ParamArray triples As Integer()) As String
        Dim g = New String("."c, 81).ToCharArray()
        For t = 0 To triples.Length - 1 Step 3
            g((triples(t + 1) - 1) * 9 + triples(t) - 1) = CChar(CStr(triples(t + 2)))
        Next
        Return New String(g)
    End Function

    Function Read(boxes As TextBox(,)) As String
        Dim s = ""
        For p = 0 To 80
            s &= If(boxes(p Mod 9 + 1, p \ 9 + 1).Text = "", ".", boxes(p Mod 9 + 1, p \ 9 + 1).Text)
        Next
        Return s
    End Function

    Function Givens(grid As String) As Integer
        Return grid.Count(Function(ch) ch <> "."c)
    End Function

    ''' <summary>
    ''' True when a digit stands twice among cells sharing an index, or in a 3x3 box when boxes is
    ''' set.
    ''' </summary>
    Function Repeats(grid As String, Optional boxes As Boolean = True) As Boolean
        For p = 0 To 80
            For q = 0 To 80
                If p <> q And grid(p) <> "."c And grid(p) = grid(q) Then
                    If p Mod 9 = q Mod 9 Or p \ 9 = q \ 9 Then Return True
                    If boxes And (p Mod 9) \ 3 = (q Mod 9) \ 3 And p \ 27 = q \ 27 Then Return True
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Moves the focus into a box, raising Leave on the box that had it and Enter on this one.
    ''' </summary>
    Sub Enter(f As Form1, box As Control)
        f.ActiveControl = box
        Application.DoEvents()
    End Sub
End Module
