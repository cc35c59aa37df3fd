''' <summary>
''' Grids of the coefficient dialogs (部分係数, 荷重係数, 単位体積重量, 上載荷重). Column 0 of a grid holds the
''' row name. Value column c of row i stands for element (CNo,) i, c \ n, c Mod n of a work array of
''' rank 3 or 4, n being the length of its last dimension; a rank 2 array maps to (i, c).
''' </summary>
Module Mdl係数入力

    Public ReadOnly 状態名() As String = {"常時", "地震時", "異常時"}

    '各行の名称(1列目)と数値列の見出しでグリッドを作り直す
    Sub Make_Grid_係数(ByVal Grid As DataGridView, ByVal RowName() As String, ByVal ColName() As String)
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        Grid.Columns.Add("C0", "")
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(0).Width = 190
        Grid.Columns(0).DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        For Each s As String In ColName
            Grid.Columns.Add("C" & Grid.Columns.Count, s)
        Next
        For Each c As DataGridViewColumn In Grid.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
            If c.Index > 0 Then c.Width = 80 : c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        For Each s As String In RowName
            Grid.Rows.Add(s)
        Next
    End Sub

    Private Function Idx(ByVal Wrk As Array, ByVal CNo As Integer, ByVal i As Integer, ByVal c As Integer) As Integer()
        Dim n As Integer = Wrk.GetLength(Wrk.Rank - 1)
        Select Case Wrk.Rank
            Case 2 : Return {i, c}
            Case 3 : Return {i, c \ n, c Mod n}
            Case Else : Return {CNo, i, c \ n, c Mod n}
        End Select
    End Function

    Sub Set_Grid_係数(ByVal Grid As DataGridView, ByVal Wrk As Array, Optional ByVal CNo As Integer = 0, Optional ByVal Fmt As String = "0.00")
        For i = 0 To Grid.Rows.Count - 1
            For c = 0 To Grid.Columns.Count - 2
                Grid.Rows(i).Cells(c + 1).Value = Format(Wrk.GetValue(Idx(Wrk, CNo, i, c)), Fmt)
            Next
        Next
    End Sub

    ' Read-only cells are skipped, so their elements keep the value they had.
    Sub Get_Grid_係数(ByVal Grid As DataGridView, ByVal Wrk As Array, Optional ByVal CNo As Integer = 0, Optional ByVal Keta As Integer = 2)
        Grid.EndEdit()
        For i = 0 To Grid.Rows.Count - 1
            For c = 0 To Grid.Columns.Count - 2
                If Not Grid.Rows(i).Cells(c + 1).ReadOnly Then
                    Wrk.SetValue(Math.Round(Val(CStr(Grid.Rows(i).Cells(c + 1).Value)), Keta), Idx(Wrk, CNo, i, c))
                End If
            Next
        Next
    End Sub

    ' Copies the work array into the data (same shape) and returns 1 when any value differs.
    Function Copy_係数(ByVal Src As Array, ByVal Dst As Array) As Integer
        Dim s() As Double = Src.Cast(Of Double).ToArray()
        Dim d() As Double = Dst.Cast(Of Double).ToArray()
        For i = 0 To s.Length - 1
            If Math.Abs(s(i) - d(i)) > 0.00001 Then
                Array.Copy(Src, Dst, Src.Length)
                Return 1
            End If
        Next
        Return 0
    End Function

    ' Dir 0 copies TVal into Wrk(r, c). Dir 1 writes Wrk(r, c) back and returns 1 when TVal changed.
    Function Swap_係数(ByRef TVal As Double, ByVal Wrk(,) As Double, ByVal r As Integer, ByVal c As Integer, ByVal Dir As Integer) As Integer
        If Dir = 0 Then
            Wrk(r, c) = TVal
        ElseIf Math.Abs(Wrk(r, c) - TVal) > 0.00001 Then
            TVal = Wrk(r, c)
            Return 1
        End If
        Return 0
    End Function

    ' γR, γS and m go to columns 0 to 2 of row r.
    Function Swap_H30(ByRef P As H30Bubun_Para, ByVal Wrk(,) As Double, ByVal r As Integer, ByVal Dir As Integer) As Integer
        Return Swap_係数(P.GR, Wrk, r, 0, Dir) + Swap_係数(P.GS, Wrk, r, 1, Dir) + Swap_係数(P.MM, Wrk, r, 2, Dir)
    End Function

    '状態と区分の組合せの見出し(例:常時/同方向)
    Function 列名(ByVal Jou() As String, ByVal Kubun() As String) As String()
        Dim s As New List(Of String)
        For Each a As String In Jou
            For Each b As String In Kubun
                s.Add(a & " " & b)
            Next
        Next
        Return s.ToArray()
    End Function

    '部分係数の種類名(列挙子名から"Elt"を除く)
    Function Enum名称(ByVal EnumType As Type, ByVal N As Integer) As String()
        Dim s(N - 1) As String
        For i = 0 To N - 1
            s(i) = Replace([Enum].GetName(EnumType, i) & "", "Elt", "")
        Next
        Return s
    End Function

    Function ケース名称() As String()
        Dim s(9) As String
        For i = 0 To 9
            s(i) = (i + 1) & " " & Kento(i).Name
        Next
        Return s
    End Function

    ' The 16 other loads of case CNo in the order of BubunEtc and BubunKTEtc: the five concentrated
    ' loads with two names each, then the distributed loads H and V.
    Function 他外力名称(ByVal CNo As Integer) As String()
        Dim s(15) As String
        For n = 0 To 4
            s(2 * n) = "集中" & (n + 1) & " " & PEtc集中(CNo, n).Name(0)
            s(2 * n + 1) = "集中" & (n + 1) & " " & PEtc集中(CNo, n).Name(1)
        Next
        For n = 0 To 2
            s(10 + n) = "分布H" & (n + 1) & " " & PEtc分布H(CNo, n).Name
            s(13 + n) = "分布V" & (n + 1) & " " & PEtc分布V(CNo, n).Name
        Next
        Return s
    End Function
End Module
