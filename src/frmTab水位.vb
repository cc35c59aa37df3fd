''' <summary>
''' Builds the water-level tab's grid and reports edits. Make_Grid_水位 lays out twelve columns for
''' KNTMAX case rows and makes the case columns and the wave height display-only. It ties each
''' level-pattern combo in columns 6, 8 and 10 to the value column on its right, and sets number
''' formats before placing the current cell at Row, Col. Value changes made while the grid has focus
''' set the shared DataFlg, tab switches go to frmMain.Tab切替Action, and the read-only property hands
''' out the same grid under a second name.
''' </summary>
Public Class frmTab水位

    ''' <summary>
    ''' frmMain の Load はこの名前でグリッドを作る。SetValue/GetValue の AeC_GRID水位 と同じグリッド。
    ''' </summary>
    Friend ReadOnly Property GardeNia_GRID水位 As GARDENIA_GRID
        Get
            Return AeC_GRID水位
        End Get
    End Property

    '   タブ選択イベント
    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl水位.Selecting
        frmMain.Tab切替Action(sender)
    End Sub

    '   グリッドの入力 (値の変更) でデータ変更とする
    Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles AeC_GRID水位.CellValueChanged
        If e.RowIndex >= 0 AndAlso AeC_GRID水位.ContainsFocus Then DataFlg = 1
    End Sub

    ''' <summary>
    ''' 水位のグリッドを作る。列は frmMain.Set_Grid_水位/Get_Grid_水位 の並び:
    ''' 0 使用, 1 名称, 2 検討方向 (0～2 は検討ケース画面の表示), 3 海側水位 DL(0), 4 陸側水位 DL(1), 5 波高 Ha.H (表示),
    ''' 6/7 浮力水位(海側) DLPtn(2)/DL(2), 8/9 浮力水位(陸側) DLPtn(3)/DL(3), 10/11 動水圧水位 DLPtn(6)/DL(6)。
    ''' 水位の値は「入力値を使用→」のときだけ入力できる。Row, Col は最初に選ぶセル。
    ''' </summary>
    Public Sub Make_Grid_水位(ByVal Grid As GARDENIA_GRID, ByVal Row As Integer, ByVal Col As Integer)
        Dim 見出し() As String = {"検討", "名称", "検討方向", "海側水位", "陸側水位", "波高H",
            "浮力水位(海側)", "水位", "浮力水位(陸側)", "水位", "動水圧水位", "水位"}
        Dim 幅() As Integer = {44, 160, 70, 80, 80, 80, 140, 80, 140, 80, 140, 80}
        Dim パターン As String = "海側を使用|陸側を使用|入力値を使用→|天端高|設置高"
        Dim I, K, L, W, H As Integer

        Grid.Set_GridofRowCount_TxtAll(12)
        Grid.Set_GridofCol_Image(0, GcImg(0, 0))
        Grid.Set_GridofCol_Image(2, GcImg(1, 0))
        ' Column 6 offers the extra "海側+1/2Hを使用" option, so the input-value entry is at position 3
        ' there but at 2 in columns 8 and 10; code that works by combo index must treat the
        ' columns separately.
        Grid.Set_GridofCol_ComboBox(6, "海側を使用|陸側を使用|海側+1/2Hを使用|入力値を使用→|天端高|設置高")
        Grid.Set_GridofCol_ComboBox(8, パターン)
        Grid.Set_GridofCol_ComboBox(10, パターン)
        Grid.RowCount = KNTMAX

        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.Img_Val_False(0) = GcImg(0, 0)
        Grid.Img_Val_True(0) = GcImg(0, 1)
        Grid.Img_Enb_False(0) = GcImg(0, 2)
        Grid.Img_Val_False(2) = GcImg(1, 0)
        Grid.Img_Val_True(2) = GcImg(1, 1)
        Grid.Img_Enb_False(2) = GcImg(1, 2)
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Grid.ColumnHeadersHeight = 48
        Grid.RowHeadersWidth = 45
        Grid.TopLeftHeaderCell.Value = "No"
        W = Grid.RowHeadersWidth
        H = Grid.ColumnHeadersHeight
        For I = 0 To Grid.Columns.Count - 1
            Grid.Columns(I).HeaderText = 見出し(I)
            Grid.Columns(I).Width = 幅(I)
            Grid.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            W = W + Grid.Columns(I).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
            H = H + Grid.Rows(I).Height
        Next
        Grid.Width = W + 3
        Grid.Height = H + 3

        Grid.Set_CellColorSelected(Color.White, Color.Navy) '選択色
        For K = 0 To Grid.ColumnCount - 1
            For L = 0 To Grid.RowCount - 1
                Grid.ImgValue(L, K) = False
                Grid.GARDENIA_Set_Image(L, K)
            Next
        Next
        Grid.GARDENIA_Img_Enb_Change = 1
        Grid.GARDENIA_CellColorCheckOn = Color.White
        '検討ケース画面の値 (使用・名称・方向) と波高は表示のみ
        For Each K In {0, 1, 2, 5}
            For L = 0 To Grid.RowCount - 1
                Grid.Rows(L).Cells(K).ReadOnly = True
            Next
            If K = 1 Or K = 5 Then Grid.Columns(K).DefaultCellStyle.BackColor = Grid.GARDENIA_CellBackColorNotEdit
        Next
        '使用しないケースの行は入力不可
        For K = 3 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(K, 0, "False")
        Next
        '水位パターンが「入力値を使用→」以外なら右の水位は入力不可
        For K = 6 To 10 Step 2
            For Each P As String In CType(Grid.Columns(K), DataGridViewComboBoxColumn).Items
                ' For K = 6, 8 and 10, each option other than the input-value one is registered
                ' against value column K + 1, so column 6 registers five options and columns 8 and
                ' 10 register four each.
                If P <> "入力値を使用→" Then Grid.Set_CellTVal(K + 1, K, P)
            Next
        Next
        Grid.Set_GridofCellEditData()
        For K = 3 To 11
            ' K Mod 2 = 1 Or K < 6 picks columns 3, 4, 5, 7, 9 and 11 and skips the combo columns
            ' 6, 8 and 10.
            If K Mod 2 = 1 Or K < 6 Then Grid.Set_KetaMoji(K, "#0.000", True)
        Next
        Grid.GARDENIA_EnterFlg = True
        Grid.StandardTab = True
        ' Item takes the column first and then the row, the opposite order to the parameters.
        Grid.CurrentCell = Grid.Item(Col, Row)
        Grid.CurrentCell.Selected = False
    End Sub
End Class
