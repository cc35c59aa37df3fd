Partial Class frmShindo
    ''' <summary>
    ''' 堤体部の土質諸元のグリッド。行 0:底面 1:側面 (行見出しは PanelHeight/Panel2)、
    ''' 列 0:計算方法(1/4/5) 1:N値 2:K値 3:E0 (Get_/Set_Grid_堤体部土質 と同じ並び)
    ''' </summary>
    Private Sub Make_Grid_堤体部土質(ByVal Grid As AEC_GRID)
        ' Despite the letters, W adds up the row heights and T adds up the column widths. Both
        ' start at zero and size the grid at the end.
        Dim W, T As Integer
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowCount = 2
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
        Grid.Columns(0).HeaderText = "計算方法"
        Grid.Columns(1).HeaderText = "N値"
        Grid.Columns(2).HeaderText = KHV & "値" & vbCrLf & "(kN/m3)"
        Grid.Columns(3).HeaderText = "E0" & vbCrLf & "(kN/m2)"
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = PanelHeight固定.Height - 1
        Grid.RowHeadersVisible = False
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        For I As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(I).Width = PanelHeight固定.Width - 1
            Grid.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
            If I = 0 Then
                ' Column 0 holds the whole-number method code (1, 4 or 5), so it is shown with no
                ' decimals. The value columns get one decimal.
                Grid.Set_KetaMoji(I, "0", True)
            Else
                Grid.Set_KetaMoji(I, "0.0", True)
            End If
            T = T + Grid.Columns(I).Width
        Next I
        For I As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(I).Height = PanelHeight.Height - 1
            W = W + Grid.Rows(I).Height
        Next I
        Grid.Height = Grid.ColumnHeadersHeight + W + 1
        Grid.Width = T + 1
        Grid.Set_CellColorSelected(Color.White, Color.Navy) '選択色
        Grid.AEC_EnterFlg = True      'リターン処理
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
    End Sub
End Class
