Partial Public Class frm杭諸元直接入力

    ''' <summary>
    ''' 杭諸元直接入力のグリッドを作る。列は Set_Grid/Get_Grid_杭諸元直接入力 の並び
    ''' (変化位置標高 DL, 断面積 AA, 断面二次モーメント II, 断面係数 ZZ)、行は KuiSyogenPara の 11。
    ''' 1行目の変化位置標高は杭開始位置標高 KP(0).PA.Y の表示で、入力しない。
    ''' </summary>
    Private Sub Make_Grid_杭諸元直接入力(ByVal Grid As AEC_GRID)
        ' These two arrays are indexed by column in the loop below, so they need as many entries
        ' as the grid has columns.
        Dim 見出し() As String = {"変化位置標高(m)", "断面積(mm2)", "断面二次モーメント(mm4)", "断面係数(mm3)"}
        Dim 書式() As String = {"0.000", "0.0", "0", "0"}

        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowCount = 11
        Grid.RowHeadersWidth = 45
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).HeaderText = 見出し(i)
            ' Columns evenly share the width left after the row headers and a 3-pixel allowance,
            ' using integer division. For example, a 600-wide grid gives (600 - 45 - 3) \ 4 = 138
            ' per column.
            Grid.Columns(i).Width = (Grid.Width - Grid.RowHeadersWidth - 3) \ Grid.ColumnCount
            Grid.Set_KetaMoji(i, 書式(i), True)
        Next
        Grid.Rows(0).Cells(0).ReadOnly = True
        Grid.Rows(0).Cells(0).Style.BackColor = Grid.AEC_CellBackColorNotEdit
        Grid.AEC_EnterFlg = True
        Grid.StandardTab = True
    End Sub
End Class
