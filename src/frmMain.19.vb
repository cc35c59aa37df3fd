Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 土質条件のグリッドを作る。列は Set_Grid_土質/Get_Grid_土質 の並び (h, Co, 勾配, f, Ksw, n, Kh, e, 排泥沈設)、
    ''' 行は DosituPara の層数 15。層の行は上から続けて入力する (Get_Grid_土質 は最初の空の h で止まる)。
    ''' </summary>
    Public Sub Make_Grid_土質(ByVal Grid As GARDENIA_GRID)
        ' The loop below indexes both arrays by column, so each must keep nine entries in the
        ' column order. An empty format leaves that column without Set_KetaMoji; here that applies
        ' to the two combo columns, 3 and 8.
        Dim 見出し() As String = {"上限標高(m)", "粘着力C0", "粘着係数k", "周面摩擦f", "Kh算定", "N値", "Kh", "変形係数E0", "排泥沈設"}
        Dim 書式() As String = {"##0.000", "##0.000", "##0.000", "", "0", "##0.0", "##0.0", "##0.0", ""}

        Grid.Set_GridofRowCount_TxtAll(9)
        Grid.Set_GridofCol_ComboBox(3, "○|×")
        Grid.Set_GridofCol_ComboBox(8, "○|×|支")
        Grid.RowCount = 15
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.RowHeadersWidth = 45
        Grid.TopLeftHeaderCell.Value = "層"
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).HeaderText = 見出し(i)
            ' Each column gets an equal share of the width left after the row headers, and integer
            ' division drops the remainder. For example, a width of 600 gives (600 - 45 - 3) \ 9 =
            ' 61 pixels per column.
            Grid.Columns(i).Width = (Grid.Width - Grid.RowHeadersWidth - 3) \ Grid.ColumnCount
            If 書式(i) <> "" Then Grid.Set_KetaMoji(i, 書式(i), True)
        Next
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_LineMenuFlag = True
        Grid.GARDENIA_EnterFlg = True      'リターン処理
        Grid.StandardTab = True
        ' Making the top-left cell current and then clearing the selection of both the cell and
        ' its row leaves the first cell focused without a highlight.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' 腐食のグリッドを作る。列は Set_Grid_腐食/Get_Grid_腐食 の並び (設定高, 腐食速度, 電気防食)、
    ''' Index = 1 のグリッド (1列目) には 4列目の低減率を付ける。行は FusyokuPara の 8。
    ''' </summary>
    Public Sub Make_Grid_腐食(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        ' The loop indexes these four-entry arrays by column, so 3 + Index must not exceed four.
        ' With Index = 0 the low-rate header and width are not used.
        Dim 見出し() As String = {"設定高(m)", "腐食速度(mm/年)", "電気防食", "低減率(%)"}
        Dim 幅() As Integer = {82, 82, 82, 49}

        Grid.Set_GridofRowCount_TxtAll(3 + Index)
        Grid.Set_GridofCol_ComboBox(2, "する|しない")
        Grid.RowCount = 8
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.RowHeadersWidth = 40
        Grid.TopLeftHeaderCell.Value = "No"
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).HeaderText = 見出し(i)
            Grid.Columns(i).Width = 幅(i)
        Next
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
        ' The low-rate column exists only when Index is 1, so its format is set only then.
        If Index = 1 Then Grid.Set_KetaMoji(3, "#0.0", True)
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_LineMenuFlag = True
        Grid.GARDENIA_EnterFlg = True      'リターン処理
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' 杭頭部のグリッドを作る。13行 (Set_Grid_杭頭部 の Lu～B) × 6列 (1～6列目)。見出しは frmTab杭条件 のパネルで、
    ''' 列幅と行高さはそのパネル (Panel杭頭部幅, Panel杭頭部行幅) に合わせる。
    ''' </summary>
    Public Sub Make_Grid_杭頭部(ByVal Grid As GARDENIA_GRID)
        Dim W, H As Integer

        Grid.Set_GridofRowCount_TxtAll(6)
        Grid.RowCount = 13
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersVisible = False
        W = 0
        H = 0
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = frmTab杭条件.Panel杭頭部幅.Width - 1
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            W = W + Grid.Columns(i).Width
        Next
        For i = 0 To Grid.RowCount - 1
            ' The gap between the two panels is split into RowCount - 1 = 12 steps. Each row takes
            ' the cumulative target minus the running total H, so rounding does not build up. With
            ' a gap of 250, row 0 gets 250 \ 12 = 20 and row 1 gets 500 \ 12 - 20 = 21. Row 12
            ' gets 3250 \ 12 - 250 = 20, so the rows total one step more than the gap.
            Grid.Rows(i).Height = (frmTab杭条件.Panel55.Top - frmTab杭条件.Panel杭頭部行幅.Top) * (i + 1) \ (Grid.RowCount - 1) - H   '見出しの行の間隔に合わせる (累計で丸める)
            H = H + Grid.Rows(i).Height
        Next
        Grid.Width = W + 3
        Grid.Height = H + 3
        Grid.GARDENIA_EnterFlg = True      'リターン処理
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
    End Sub
End Class
