''' <summary>
''' Shows a ten-row grid of water-level settings kept in Kento, lets the user edit them, and writes
''' them back on OK. Load builds the grid layout once per form instance, fills it from Kento, Ha and
''' GetFDL, and records the shown values. OK first runs Get_Grid_水位_杭浮力 in check mode, which sets
''' Hensu.DataFlg to 1 if any level or pattern differs from Kento. It then runs it in write mode to
''' copy every row back into Kento. Cancel closes without writing anything.
''' </summary>
Public Class frm杭浮力用水位
    Dim GridInst2 As Integer '0:未設定,1:設定済

    ''' <summary>
    ''' フォームをロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm支持力計算用水位_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The layout step also moves Grid.Left, so running it on every Load of the same instance
        ' would keep shifting the grid; the flag limits it to the first Load.
        If GridInst2 <> 1 Then
            Call Make_Grid_水位_杭浮力(AeC_GRID杭浮力用水位)
            GridInst2 = 1
        End If
        Call Set_Grid_水位_杭浮力(AeC_GRID杭浮力用水位)
        ' Values not above -999 are treated as unset and shown as "--- m". Only TenbaLv is tested,
        ' and TeimenLv follows it. Otherwise the format always shows a sign, so 2.5 becomes
        ' "+2.500m".
        If Hensu.TenbaLv > -999.0# Then
            Label40.Text = Format(Hensu.TenbaLv, "+0.000;-0.000") & "m"
            Label44.Text = Format(Hensu.TeimenLv, "+0.000;-0.000") & "m"
        Else
            Label40.Text = "--- m"
            Label44.Text = "--- m"
        End If

    End Sub

    ''' <summary>
    ''' OKボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click

        ' Once DataFlg is 1 it stays 1. Otherwise the check pass returns 1 if any level differs by
        ' 0.001 or more, or any pattern differs, and 0 if none does.
        If Hensu.DataFlg <> 1 Then ' 登録済でない場合、もしくは杭水位算定用データ変更なしでない場合 
            Hensu.DataFlg = Get_Grid_水位_杭浮力(AeC_GRID杭浮力用水位, 1) ' データチェック
        End If
        ' The write pass runs on every OK, whatever the check found, so Kento always ends up
        ' holding the grid contents.
        Call Get_Grid_水位_杭浮力(AeC_GRID杭浮力用水位, 0)

        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセルボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' グリッドの初期設定
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Make_Grid_水位_杭浮力(ByVal Grid As AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(18)

        Grid.Set_GridofCol_Image(0, Hensu.GcImg(0, 0))
        Grid.Set_GridofCol_Image(2, Hensu.GcImg(1, 0))
        ' コンボボックス作成
        Dim I, K, L As Integer
        For I = 0 To 5
            ' Columns 6, 8 … 16 become pattern combo boxes. Each numeric column to their right (7
            ' … 17) holds the level for the same Kento array slot.
            Grid.Set_GridofCol_ComboBox(6 + 2 * I, ("海側" & "|" & "陸側" & "|" & "入力→"))
        Next I

        Grid.RowCount = 10

        '全般
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
        ' Columns 0 and 2 are image toggles. Each takes its unchecked, checked and disabled images
        ' from row 0 or row 1 of Hensu.GcImg.
        For I = 0 To Grid.ColumnCount - 1
            If I = 0 Then
                Grid.Img_Val_False.Item(I) = Hensu.GcImg(0, 0)
                Grid.Img_Val_True.Item(I) = Hensu.GcImg(0, 1)
                Grid.Img_Enb_False.Item(I) = Hensu.GcImg(0, 2)
            ElseIf I = 2 Then
                Grid.Img_Val_False.Item(I) = Hensu.GcImg(1, 0)
                Grid.Img_Val_True.Item(I) = Hensu.GcImg(1, 1)
                Grid.Img_Enb_False.Item(I) = Hensu.GcImg(1, 2)
            End If
        Next I
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12

        Grid.ColumnHeadersVisible = False
        Dim W, T As Integer
        W = 0
        T = 0
        ' Widths are copied from the panels laid out above the grid, minus 1, so the columns line
        ' up with them. T totals the widths and W the row heights, and the grid is sized to each
        ' total plus 1.
        For I = 0 To Grid.Columns.Count - 1 ' ｸﾞﾘｯﾄﾞの幅設定
            If I = 0 Then
                Grid.Columns(I).Width = PanelNo1.Width - 1
            ElseIf I = 1 Then '"名称"
                Grid.Columns(I).Width = Panel名称.Width - 1
            ElseIf I = 2 Then
                Grid.Columns(I).Width = Panel検討方向.Width - 1
            ElseIf I >= 6 And I Mod 2 = 0 Then
                Grid.Columns(I).Width = Panel水位パターン.Width - 1
            Else
                Grid.Columns(I).Width = Panel海側.Width - 1
            End If
            Grid.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            T = T + Grid.Columns(I).Width
        Next I
        For I = 0 To Grid.Rows.Count - 1
            Grid.Rows(I).Height = PanelNo1.Height - 1
            W = W + Grid.Rows(I).Height
        Next I

        Grid.Height = W + 1
        Grid.Width = T + 1
        ' Moves the grid left by the first column's width; this is the step the Load guard keeps
        ' from repeating.
        Grid.Left -= Grid.Columns(0).Width
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_CellColorSelected(Color.White, Color.Navy) '選択色
        ' Every cell starts with image value False before the data is loaded.
        For K = 0 To Grid.ColumnCount - 1
            For L = 0 To Grid.RowCount - 1
                Grid.ImgValue(L, K) = False
                Grid.AEC_Set_Image(L, K)
            Next
        Next
        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White
        For K = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(K, 0, "False")
        Next K
        For K = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(K, 0, "False")
        Next K
        For K = 1 To 5
            Grid.Set_CellTVal(K, 0, "True")
            Grid.Set_CellTVal(K, 0, "False")

        Next K
        ' Each numeric column 7+2K is passed with the combo column 6+2K on its left, once with
        ' each side choice. The third choice, "入力→", is not passed.
        For K = 0 To 5
            Grid.Set_CellTVal(6 + 2 * K + 1, 6 + 2 * K, "海側")
            Grid.Set_CellTVal(6 + 2 * K + 1, 6 + 2 * K, "陸側")
        Next
        Grid.StandardTab = True
        ' Columns 3, 4, 5 and the six level columns get the three-decimal format that Set_Grid
        ' also uses when filling them.
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.000", True)
        Grid.Set_KetaMoji(5, "#0.000", True)
        For K = 0 To 5
            Grid.Set_KetaMoji(7 + 2 * K, "#0.000", True)
        Next

    End Sub

    ''' <summary>
    ''' グリッドに設定した値を表示する関数
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_水位_杭浮力(ByVal Grid As AEC_GRID)

        ' Assumes Kento, Ha and GetFDL cover every grid row index. Columns are filled by kind:
        ' toggle, name, toggle, two GetFDL values, Ha height, then six pattern/level pairs.
        For I = 0 To Grid.Rows.Count - 1 'グリッドの行数分繰り返し
            For j = 0 To Grid.Columns.Count - 1
                If j = 0 Then
                    ' Sw 0 shows the unchecked image and any other value shows the checked one;
                    ' Hou in column 2 works the same way.
                    If Kento(I).Sw = 0 Then
                        Grid.ImgValue(I, j) = False
                    Else
                        Grid.ImgValue(I, j) = True
                    End If
                    Grid.AEC_Set_Image(I, j)
                ElseIf j = 1 Then
                    Grid.Rows(I).Cells(j).Value = Kento(I).Name
                ElseIf j = 2 Then
                    If Kento(I).Hou = 0 Then
                        Grid.ImgValue(I, j) = False
                    Else
                        Grid.ImgValue(I, j) = True
                    End If
                    Grid.AEC_Set_Image(I, j)
                ElseIf j = 3 Then
                    Grid.Rows(I).Cells(j).Value = Format(GetFDL(I, 2), "0.000")
                ElseIf j = 4 Then
                    Grid.Rows(I).Cells(j).Value = Format(GetFDL(I, 3), "0.000")

                ElseIf j = 5 Then
                    Grid.Rows(I).Cells(j).Value = Format(Ha(I).H, "0.000")

                ElseIf j >= 6 And j Mod 2 = 0 Then

                    Dim mojiretsu As Integer
                    ' Maps the pattern column to slots 7 to 12. For example, column 10 gives
                    ' (10-6)/2 = 2, so DLPtn(9). Its level column 11 gives (11-7)/2 = 2, so DL(9).
                    mojiretsu = (j - 6) / 2
                    ' Codes 0, 1 and 3 map to the three combo texts; any other code leaves the
                    ' cell unchanged.
                    If Kento(I).DLPtn(7 + mojiretsu) = 0 Then
                        Grid.Rows(I).Cells(j).Value = "海側"
                    ElseIf Kento(I).DLPtn(7 + mojiretsu) = 1 Then
                        Grid.Rows(I).Cells(j).Value = "陸側"
                    ElseIf Kento(I).DLPtn(7 + mojiretsu) = 3 Then
                        Grid.Rows(I).Cells(j).Value = "入力→"
                    End If
                ElseIf j >= 7 And j Mod 2 = 1 Then
                    Dim mojiretsu As Integer
                    mojiretsu = (j - 7) / 2
                    Grid.Rows(I).Cells(j).Value = Format(Kento(I).DL(7 + mojiretsu), "0.000")
                End If
            Next j
        Next I

        Grid.Set_GridofCellEditData() 'グリッドの現在値を記憶（変更の有無を確認するため）

    End Sub

    ''' <summary>
    ''' グリッドの入力値チェック
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="CKSw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Get_Grid_水位_杭浮力(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer

        ' Commits the cell being edited so the values read below include it.
        Grid.EndEdit()
        Dim mojiretsu As Integer

        For I = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                If j >= 7 And j Mod 2 = 1 Then
                    mojiretsu = (j - 7) / 2
                    ' Val reads the leading number of the text, or 0 if there is none. A
                    ' difference under 0.001, such as 1.2345 against a stored 1.234, counts as
                    ' unchanged. That value is still written back through Marume.funMarume with
                    ' unit 0.001, as every cell is when CKSw is 0.
                    If Math.Abs(Val(Grid.Rows(I).Cells(j).EditedFormattedValue) - Kento(I).DL(7 + mojiretsu)) < 0.001 Or CKSw = 0 Then
                        Kento(I).DL(mojiretsu + 7) = Marume.funMarume(Val(Grid.Rows(I).Cells(j).EditedFormattedValue), 0.001, 0)
                    Else
                        ' Marks a change but keeps looping, so later unchanged cells are still
                        ' written. The result stays 0 if no cell sets it.
                        Get_Grid_水位_杭浮力 = 1
                    End If
                ElseIf j >= 6 And j Mod 2 = 0 Then

                    mojiretsu = (j - 6) / 2
                    ' The combo text is read from Value and turned back into the code that
                    ' Set_Grid displays. Text matching none of the three choices leaves DLPtn
                    ' unchanged.
                    If Grid.Rows(I).Cells(j).Value = "海側" Then
                        If Kento(I).DLPtn(7 + mojiretsu) = 0 Or CKSw = 0 Then
                            Kento(I).DLPtn(7 + mojiretsu) = 0
                        Else
                            Get_Grid_水位_杭浮力 = 1
                        End If
                    ElseIf Grid.Rows(I).Cells(j).Value = "陸側" Then
                        If Kento(I).DLPtn(7 + mojiretsu) = 1 Or CKSw = 0 Then
                            Kento(I).DLPtn(7 + mojiretsu) = 1
                        Else
                            Get_Grid_水位_杭浮力 = 1
                        End If
                    ElseIf Grid.Rows(I).Cells(j).Value = "入力→" Then
                        If Kento(I).DLPtn(7 + mojiretsu) = 3 Or CKSw = 0 Then
                            Kento(I).DLPtn(7 + mojiretsu) = 3
                        Else
                            Get_Grid_水位_杭浮力 = 1
                        End If
                    End If
                End If
            Next j
        Next I

    End Function

End Class
