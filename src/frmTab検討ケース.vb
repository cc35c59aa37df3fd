''' <summary>
''' Manages the study-case tab. Make_Grid_検討ケース builds the case grid with KNTMAX rows and 29
''' columns, and Get_Grid_検討ケース reads it back into Kento(), so the grid must be built before it is
''' read. Clicks in columns 3 to 5 are kept mutually exclusive. Value changes made while the grid
''' has focus set the shared DataFlg. The import button pulls every screen into memory with
''' frmMain.GetValue, loads a file and redisplays all screens with frmMain.SetValue; export hands
''' off to SaveAs_検討ケースFile.
''' </summary>
Public Class frmTab検討ケース

    ''' <summary>
    ''' frmMain の Load はこの名前でグリッドを作る。SetValue/GetValue の AeC_GRD検討ケース組合せ と同じグリッド。
    ''' </summary>
    Friend ReadOnly Property GardeNia_GRD検討ケース組合せ As GARDENIA_GRID
        Get
            Return AeC_GRD検討ケース組合せ
        End Get
    End Property

    '   タブ選択イベント
    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl検討ケース.Selecting
        frmMain.Tab切替Action(sender)
    End Sub

    '   グリッドの入力 (値の変更) でデータ変更とする
    Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles AeC_GRD検討ケース組合せ.CellValueChanged
        ' The ContainsFocus check stops values written by code while the grid lacks focus from
        ' counting as edits; header events with RowIndex -1 are ignored too.
        If e.RowIndex >= 0 AndAlso AeC_GRD検討ケース組合せ.ContainsFocus Then DataFlg = 1
    End Sub

    '   常時・地震時・異常時 (3～5列) はどれか一つを選ぶ
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles AeC_GRD検討ケース組合せ.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex < 3 Or e.ColumnIndex > 5 Then Exit Sub
        If AeC_GRD検討ケース組合せ(e.ColumnIndex, e.RowIndex).ReadOnly Then Exit Sub
        For K = 3 To 5
            ' Clicking column 4 sets column 3 false, 4 true and 5 false, and each cell's picture
            ' is redrawn; clicking the state already chosen keeps it chosen, so a click never
            ' leaves a row with none.
            AeC_GRD検討ケース組合せ.ImgValue(e.RowIndex, K) = (K = e.ColumnIndex)
            AeC_GRD検討ケース組合せ.AEC_Set_Image(e.RowIndex, K)
        Next
    End Sub

    '   組合せデータのインポート (*.Kyo, *.Knt)
    Private Sub Btn組合せ読込_Click(sender As Object, e As EventArgs) Handles Btn組合せ読込.Click
        frmMain.GetValue()          '他の画面の入力を先に取り込む
        If Open_検討ケースFile(1, "") = 0 Then
            frmMain.SetValue()
            DataFlg = 1
        End If
    End Sub

    '   組合せデータのエクスポート (*.Knt)
    Private Sub Btn組合せ保存_Click(sender As Object, e As EventArgs) Handles Btn組合せ保存.Click
        SaveAs_検討ケースFile()
    End Sub

    ''' <summary>
    ''' 検討ケースのグリッドを作る。列は frmMain.Set_Grid_検討ケース の並び:
    ''' 0 使用, 1 名称, 2 検討方向 (海→/←陸), 3～5 常時/地震時/異常時 (Jou), 6～28 荷重 P(0～22)。
    ''' </summary>
    Public Sub Make_Grid_検討ケース(ByVal Grid As GARDENIA_GRID)
        Dim 見出し() As String = {"検討", "名称", "方向", "常時", "地震時", "異常時",
            "自重", "浮力", "慣性力", "主働土圧", "主働VV", "受働土圧", "受働VV", "波圧", "揚圧力", "静水圧", "動水圧",
            "他集中1", "他集中2", "他集中3", "他集中4", "他集中5", "他分布H1", "他分布H2", "他分布H3",
            "他分布V1", "他分布V2", "他分布V3", "他杭分布"}
        Dim i, j, w, h As Integer

        ' The column count comes from 見出し.Length, which is 6 fixed columns plus 23 loads; a new
        ' header adds a column that Get_Grid_検討ケース maps to the next P index.
        Grid.Set_GridofRowCount_ImgAll(見出し.Length, GcImg(0, 0))
        Grid.Set_GridofCol_TextBox(1)
        Grid.Set_GridofCol_Image(2, GcImg(1, 0))
        For i = 0 To Grid.ColumnCount - 1
            If i = 2 Then
                Grid.Img_Val_False(i) = GcImg(1, 0)
                Grid.Img_Val_True(i) = GcImg(1, 1)
                Grid.Img_Enb_False(i) = GcImg(1, 2)
            ElseIf i = 3 Or i = 4 Then      '常時・地震時の絵
                Grid.Img_Val_False(i) = GcImg(0, 0)
                Grid.Img_Val_True(i) = GcImg(2, i - 3)
                Grid.Img_Enb_False(i) = GcImg(0, 2)
            ElseIf i <> 1 Then
                Grid.Img_Val_False(i) = GcImg(0, 0)
                Grid.Img_Val_True(i) = GcImg(0, 1)
                Grid.Img_Enb_False(i) = GcImg(0, 2)
            End If
            Grid.Columns(i).HeaderText = 見出し(i)
            Grid.Columns(i).Width = If(i = 1, 160, 44)
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Grid.RowCount = KNTMAX
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Grid.ColumnHeadersHeight = 48
        Grid.RowHeadersWidth = 45
        Grid.TopLeftHeaderCell.Value = "No"

        'グリッドの大きさを決定する
        w = Grid.RowHeadersWidth
        h = Grid.ColumnHeadersHeight
        For i = 0 To Grid.Columns.Count - 1
            w = w + Grid.Columns(i).Width
        Next
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            h = h + Grid.Rows(i).Height
        Next
        Grid.Width = w + 3
        ' The grid is sized to show every column and row: with one column of 160 and 28 of 44, the
        ' width is 45 + 160 + 1232 + 3 = 1440.
        Grid.Height = h + 3

        Grid.Set_CellColorSelected(Color.Black, Color.White)
        For i = 0 To Grid.ColumnCount - 1
            For j = 0 To Grid.RowCount - 1
                Grid.ImgValue(j, i) = False
                Grid.GARDENIA_Set_Image(j, i)
            Next
        Next
        Grid.GARDENIA_Img_Enb_Change = 1     'イニシャル値が0:画像パターンは１
        Grid.GARDENIA_CellColorCheckOn = Color.White
        '使用しないケースの行は入力不可
        For i = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(i, 0, "False")
        Next
        Grid.Set_GridofCellEditData()
        Grid.StandardTab = True
        Grid.CurrentCell = Grid.Item(1, 0)
        Grid.CurrentCell.Selected = False
    End Sub

    ''' <summary>
    ''' 検討ケースのグリッドから Kento() へ取り込む (Set_Grid_検討ケース の逆)。常に0を返す。
    ''' </summary>
    Public Function Get_Grid_検討ケース(ByVal Grid As GARDENIA_GRID) As Integer
        Dim i, j As Integer

        Grid.EndEdit()      '編集中のセルでも確定させる
        For i = 0 To Grid.Rows.Count - 1
            Kento(i).Sw = If(Grid.ImgValue(i, 0), 1, 0)
            Kento(i).Name = CStr(Grid.Rows(i).Cells(1).Value)
            Kento(i).Hou = If(Grid.ImgValue(i, 2), 1, 0)
            For j = 3 To 5
                ' The last checked state column wins; when none is checked, Jou keeps whatever it
                ' held before.
                If Grid.ImgValue(i, j) Then Kento(i).Jou = j - 3
            Next
            For j = 6 To Grid.Columns.Count - 1
                ' Column j fills P(j - 6), so column 6 is P(0) and column 28 is P(22).
                Kento(i).P(j - 6) = If(Grid.ImgValue(i, j), 1, 0)
            Next
        Next
        Return 0
    End Function
End Class
