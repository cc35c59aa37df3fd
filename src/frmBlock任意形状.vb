''' <summary>
''' Edits one block of the global Blk array as a free-form polygon. Load copies the selected block's
''' name, type, numeric fields, number and points into the controls, the coordinate grid and the
''' DispPnt preview list, then sizes the view. Each grid edit rebuilds DispPnt from the rows and
''' repaints the preview; nothing is written to Blk until OK. OK copies changed values back, setting
''' DataFlg for each change, reorders and de-duplicates the points, counts a new block, and resolves
''' number clashes before sorting the slots by Bno. EndType is set to 1 on load and to 0 only when
''' OK completes.
''' </summary>
Public Class frmBlock任意形状
    ''' <summary>
    ''' Preview points for PictureBox1. Only the first cntDispPnt entries are valid, because the
    ''' array is kept one element longer than the count.
    ''' </summary>
    Dim DispPnt() As PointF
    Dim cntDispPnt As Integer
    ''' <summary>
    ''' 0 when the form was opened to add a block (BlkPushNo = 0) and 1 when editing; OK counts the
    ''' block in BlkNum only in the 0 case.
    ''' </summary>
    Public blk_sw As Integer
    Public EndType As Integer
    ''' <summary>
    ''' True while Make_and_Set_Grid_任意XY fills the grid, so that AeC_GRID1_CellValueChanged ignores
    ''' those programmatic writes.
    ''' </summary>
    Private mb_GridSetSw As Boolean = False

    ''' <summary>
    ''' World-coordinate range shown in the preview. Mk_Dan_xyminmax sets it from the points plus a
    ''' margin, and Mk_Dan_scl then widens one axis to match the picture box shape.
    ''' </summary>
    Private x_min As Double
    Private x_max As Double
    Private y_min As Double
    Private y_max As Double
    Private x_mid As Double
    Private y_mid As Double
    ''' <summary>
    ''' Pixels per world unit, used for both axes so shapes are not distorted.
    ''' </summary>
    Private z_scl As Double
    ''' <summary>
    ''' Pixel bounds of PictureBox1's client area, captured once in Load; later resizing of the box
    ''' does not update them.
    ''' </summary>
    Private zx_min As Integer
    Private zx_max As Integer
    Private zy_min As Integer
    Private zy_max As Integer
    Private WrkBno As Integer '選択ブロックNO
    Private Sub frmBlock任意形状_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '   ブロック追加かチェック
        If BlkPushNo = 0 Then
            ' Add path: the block in slot SelBlkNo is initialised with ini if it has no points,
            ' then receives a fresh number from SearchBNo.
            blk_sw = 0
            WrkBno = SelBlkNo
            ' 壁体構成画面で構成点を選択した時は、その点を使う
            If Blk(WrkBno).NP = 0 Then Blk(WrkBno).ini()
            'No設定
            Blk(WrkBno).Bno = SearchBNo()
        Else
            blk_sw = 1
            WrkBno = SelBlkNo
        End If
        '戻条件-[Jo].BlockEnchoSw(戻条件-ブロック延長）
        If Jo.BlockEnchoSw = 0 Then
            '延長調整なし=編集不可
            GroupEncho.Enabled = False
        Else
            GroupEncho.Enabled = True
        End If
        '   新規・変更
        TextBox1.Text = Blk(WrkBno).Name
        'ブロック種別
        If Blk(WrkBno).Type = 0 Then
            RadioButton1.Checked = True
        ElseIf Blk(WrkBno).Type = 1 Then
            RadioButton2.Checked = True
        Else
            RadioButton3.Checked = True
        End If
        '   単位体積重量
        TextBox2.Text = Format(Blk(WrkBno).TJ(0), "0.000")
        TextBox3.Text = Format(Blk(WrkBno).TJ(1), "0.000")
        TextBox4.Text = Format(Blk(WrkBno).TJ(2), "0.000")

        '   ブロック配置基準
        TextBox5.Text = Format(Blk(WrkBno).GX, "0.000")
        TextBox6.Text = Format(Blk(WrkBno).GY, "0.000")

        '   延長
        TxtEncho重量.Text = Format(Blk(WrkBno).Encho重量, "0.000")
        TxtEnchoM換算.Text = Format(Blk(WrkBno).EnchoM換算, "0.000")

        '   グリッド設定
        Call Make_and_Set_Grid_任意XY(AeC_GRIDXY, WrkBno)
        'No設定
        ComboBno.SelectedIndex = Blk(WrkBno).Bno

        ' NP + 1 elements, so an NP of 0 still leaves one element while cntDispPnt stays 0 and
        ' Paint draws nothing.
        ReDim DispPnt(Blk(WrkBno).NP)
        For i As Integer = 0 To Blk(WrkBno).NP - 1 Step 1
            DispPnt(i) = New PointF
            DispPnt(i).X = Blk(WrkBno).P(i).X
            DispPnt(i).Y = Blk(WrkBno).P(i).Y
        Next i
        cntDispPnt = Blk(WrkBno).NP
        zx_min = Me.PictureBox1.ClientRectangle.Left
        zx_max = Me.PictureBox1.ClientRectangle.Width
        zy_min = Me.PictureBox1.ClientRectangle.Top
        zy_max = Me.PictureBox1.ClientRectangle.Height
        ' The range must be computed before the scale, because Mk_Dan_scl reads and then rewrites
        ' x_min through y_max.
        Call Mk_Dan_xyminmax()

        Call Mk_Dan_scl()

        EndType = 1
    End Sub


    ''' <summary>
    ''' The checks use cntDispPnt, which counts the preview points built from the grid, not the
    ''' block's stored NP.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' 図形表示されていない時、クリックしても無効
        If cntDispPnt = 0 Then
            MsgBox("構成点座標が入力されていません。", MsgBoxStyle.Exclamation, "エラー")
            Exit Sub
        End If
        ' 図形エラーチェック
        If cntDispPnt < 3 Then
            MsgBox("ブロック構成点は最低３点以上必要です。", MsgBoxStyle.Exclamation, "エラー")
            Exit Sub
        End If
        '   ブロック名
        If Not TextBox1.Text = Blk(WrkBno).Name Then
            Blk(WrkBno).Name = TextBox1.Text
            DataFlg = 1
        End If
        'ブロック種別
        If RadioButton1.Checked = True Then
            If Blk(WrkBno).Type <> 0 Then
                Blk(WrkBno).Type = 0
                DataFlg = 1
            End If
        ElseIf RadioButton2.Checked = True Then
            If Blk(WrkBno).Type <> 1 Then
                Blk(WrkBno).Type = 1
                DataFlg = 1
            End If
        Else
            ' Load shows RadioButton3 for any Type other than 0 or 1, but saving from it always
            ' writes 3.
            If Blk(WrkBno).Type <> 3 Then
                Blk(WrkBno).Type = 3
                DataFlg = 1
            End If
        End If
        '   単位体積重量
        If Math.Abs(Val(TextBox2.Text) - Blk(WrkBno).TJ(0)) > 0.00001 Then
            Blk(WrkBno).TJ(0) = funMarume(Val(TextBox2.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox3.Text) - Blk(WrkBno).TJ(1)) > 0.00001 Then
            Blk(WrkBno).TJ(1) = funMarume(Val(TextBox3.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox4.Text) - Blk(WrkBno).TJ(2)) > 0.00001 Then
            Blk(WrkBno).TJ(2) = funMarume(Val(TextBox4.Text), 0.001, 0)
            DataFlg = 1
        End If
        '   ブロック配置基準
        If Math.Abs(Val(TextBox5.Text) - Blk(WrkBno).GX) > 0.00001 Then
            Blk(WrkBno).GX = funMarume(Val(TextBox5.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox6.Text) - Blk(WrkBno).GY) > 0.00001 Then
            Blk(WrkBno).GY = funMarume(Val(TextBox6.Text), 0.001, 0)
            DataFlg = 1
        End If
        '   延長
        If Math.Abs(Val(TxtEncho重量.Text) - Blk(WrkBno).Encho重量) > 0.00001 Then
            Blk(WrkBno).Encho重量 = funMarume(Val(TxtEncho重量.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TxtEnchoM換算.Text) - Blk(WrkBno).EnchoM換算) > 0.00001 Then
            Blk(WrkBno).EnchoM換算 = funMarume(Val(TxtEnchoM換算.Text), 0.001, 0)
            DataFlg = 1
        End If
        '   グリッド
        If Get_Grid_任意XY(AeC_GRIDXY, WrkBno) = 1 Then
            DataFlg = 1
        End If

        'No設定
        If (ComboBno.SelectedIndex <> Blk(WrkBno).Bno) Then
            Blk(WrkBno).Bno = ComboBno.SelectedIndex
            DataFlg = 1
        End If

        '   座標回転チェック
        If RotationCheck(Blk(WrkBno).NP, Blk(WrkBno).P) = 1 Then
            Array.Reverse(Blk(WrkBno).P, 1, Blk(WrkBno).NP - 1)
        End If
        ' 重複点削除
        Dim newP() As PointF
        Dim newNP As Integer
        ' If fewer than three points remain, the form stays open with EndType 1, but the fields
        ' already written above stay in Blk.
        If (SakujyoDaburiPF(Blk(WrkBno).P, Blk(WrkBno).NP, newP, newNP) = 1) Then
            If newNP < 3 Then
                MsgBox("ブロックには重複していない構成点が３点以上必要です。", MsgBoxStyle.Exclamation, "エラー")
                Exit Sub
            End If
            Blk(WrkBno).NP = newNP
            For i As Integer = 0 To newNP - 1
                Blk(WrkBno).P(i) = newP(i)
            Next
        End If
        '   ブロック追加時　ブロック総数=+1
        If blk_sw = 0 Then
            Blk(WrkBno).UseFlg = 1
            BlkNum = BlkNum + 1
            ' 寸法座標作成
            Call MakeDXY(WrkBno)
            ' 座標表示範囲、寸法表示範囲計算
            frmTab壁体構成.Mk_Dan_xyminmax(0)
            ' 縮小倍率計算
            frmTab壁体構成.Mk_Dan_scl()
        End If

        'ソート
        If BlkNum >= 1 Then
            For i As Integer = 0 To 19
                If (Blk(i).UseFlg <> 0) And (i <> WrkBno) Then
                    If Blk(i).Bno = Blk(WrkBno).Bno Then
                        BLKSwap(Blk(i), Blk(WrkBno))
                        Blk(WrkBno).Bno = SearchBNo()
                        Exit For
                    End If
                End If
            Next
            BLKBSort(Blk)
        End If


        EndType = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing to Blk and leaves EndType at 1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Builds a 2-column, 50-row grid and fills rows 0 to NP-1 with numbered coordinates, leaving
    ''' the rest empty. mb_GridSetSw is held true for the whole fill.
    ''' </summary>
    Private Sub Make_and_Set_Grid_任意XY(ByVal Grid As AEC_GRID, ByVal N As Integer)
        mb_GridSetSw = True
        Grid.Set_GridofRowCount_TxtAll(2)

        'フォント変更
        Grid.ColumnCount = 2
        Grid.RowCount = 50
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, 208, 255, 255)

        Grid.RowHeadersWidth = 56   '行見出し幅
        'グリッドサイズ計算
        Dim grid_x, grid_y As Single
        grid_x = 0 : grid_y = 0
        grid_x = Grid.RowHeadersWidth
        grid_y = Grid.ColumnHeadersHeight
        '列幅設定 ヘッダータイトル設定
        Grid.Columns(0).HeaderText = "X"
        Grid.Columns(1).HeaderText = "Y"
        For i As Integer = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 23
            If i < 10 Then grid_y = grid_y + Grid.Rows(i).Height
        Next
        For i As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 71
            grid_x = grid_x + Grid.Columns(i).Width
        Next
        ' Sized to show ten 23-pixel rows: width 56 + 2 × 71 + 24 = 222 pixels, and height is the
        ' column header height + 230 + 5.
        Grid.Width = grid_x + 24
        Grid.Height = grid_y + 5

        '行見出し設定
        Grid.TopLeftHeaderCell.Value = "No."
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True
        '桁数設定
        For i As Integer = 0 To Grid.ColumnCount - 1
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True


        ' グリッドに表示
        With Grid
            With Blk(N)
                For i As Integer = 0 To .NP - 1
                    ' Only filled rows get a header number, and Get_Grid_任意XY reads a row only
                    ' when its header parses to a positive number.
                    Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                    Grid.Rows(i).Cells(0).Value = Format(.P(i).X, "0.000")
                    Grid.Rows(i).Cells(1).Value = Format(.P(i).Y, "0.000")
                Next i
            End With
            '
            Grid.AEC_RowCount = Blk(N).NP
            Grid.StandardTab = True
            ' Setting the current cell and then clearing its selection leaves the grid focused at
            ' the top without a highlighted cell.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        End With
        mb_GridSetSw = False
    End Sub
    ''' <summary>
    ''' Scans every grid row and, for each row whose header cell parses to a positive integer,
    ''' copies X and Y into P(i) when they differ by more than 0.0001. NP ends as the last such
    ''' row's index + 1, so numbered rows after a gap still count.
    ''' </summary>
    Private Function Get_Grid_任意XY(ByVal Grid As AEC_GRID, ByVal N As Integer) As Integer
        Get_Grid_任意XY = 0
        For i As Integer = 0 To Grid.Rows.Count - 1
            If CInt(Val(Grid.Rows(i).HeaderCell.Value)) > 0 Then
                If Math.Abs(Blk(N).P(i).X - Val(Grid.Rows(i).Cells(0).Value)) > 0.0001 Then
                    Blk(N).P(i).X = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)
                    Get_Grid_任意XY = 1
                End If
                If Math.Abs(Blk(N).P(i).Y - Val(Grid.Rows(i).Cells(1).Value)) > 0.0001 Then
                    Blk(N).P(i).Y = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)
                    Get_Grid_任意XY = 1
                End If
                Blk(N).NP = i + 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Shared by three buttons and told apart by comparing the sender's caption with each button's
    ''' Text. It fills TextBox2 to TextBox4 with one of three value sets from TJ, leaving OK to
    ''' store them.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button5.Click
        '   数値セット
        If sender.text = Button5.Text Then
            TextBox2.Text = Format(TJ.TCH, "0.000")
            TextBox3.Text = Format(TJ.TCS, "0.000")
            TextBox4.Text = Format(TJ.TCW, "0.000")
        ElseIf sender.text = Button1.Text Then
            TextBox2.Text = Format(TJ.MCH, "0.000")
            TextBox3.Text = Format(TJ.MCS, "0.000")
            TextBox4.Text = Format(TJ.MCW, "0.000")
        Else
            TextBox2.Text = Format(TJ.DoH, "0.000")
            TextBox3.Text = Format(TJ.DoS, "0.000")
            TextBox4.Text = Format(TJ.DoW, "0.000")
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds DispPnt from the top row down, stopping at the first row with an empty X or Y cell.
    ''' Example: rows (0,0), (5,0) and a blank row give cntDispPnt = 2.
    ''' </summary>
    Private Sub AeC_GRID1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AeC_GRIDXY.CellValueChanged
        Dim x, y As Double
        Dim Grid As AEC_GRID

        Grid = CType(sender, AEC_GRID)

        '列及び行位置0以下
        If (e.ColumnIndex < 0) Or (e.RowIndex < 0) Then
            Exit Sub
        End If

        '初期設定中ならば、座標設定しない
        If mb_GridSetSw = True Then
            Exit Sub
        End If
        With Grid
            cntDispPnt = 0
            For row As Integer = 0 To .RowCount - 1
                If Len(.Rows(row).Cells(0).Value) > 0 Then
                    x = Val(.Rows(row).Cells(0).Value)
                Else
                    ' An empty cell becomes the -999 marker, which the test below treats as the
                    ' end of the list.
                    x = -999
                End If
                If Len(.Rows(row).Cells(1).Value) > 0 Then
                    y = Val(.Rows(row).Cells(1).Value)
                Else
                    y = -999
                End If

                ' A typed value of exactly -999 also ends the list, just as an empty cell does.
                If x + 999 < 0.001 Or y + 999 < 0.001 Then
                    Exit For
                End If

                ' Keeps one spare element beyond the count, matching the sizing used in Load.
                ReDim Preserve DispPnt(cntDispPnt + 1)
                DispPnt(cntDispPnt).X = x
                DispPnt(cntDispPnt).Y = y
                cntDispPnt += 1

            Next row
        End With
        ' 座標表示範囲、寸法表示範囲計算
        Call Mk_Dan_xyminmax()
        ' 縮小倍率計算
        Call Mk_Dan_scl()
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Draws a dashed unit grid, then the closed polygon in white, then a magenta cross with a
    ''' 1-based number at each point. Screen Y is flipped as (y_max - y) × z_scl: with z_scl = 20
    ''' and y_max = 12, a point at y = 2 is drawn 200 pixels down.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        ' 図形表示するデータがなかったり、変更したデータがエラーの場合、表示しない
        If cntDispPnt <= 0 Then Exit Sub

        Dim pn As Pen = New Pen(Color.DarkSlateGray)
        pn.DashStyle = Drawing2D.DashStyle.Dash

        Dim sx1 As Integer
        Dim sy1 As Integer
        Dim sx2 As Integer
        Dim sy2 As Integer
        Dim sx3 As Integer
        Dim sy3 As Integer
        Dim i, j As Integer

        '   X
        For i = Int(x_min) To Int(x_max)
            sx1 = Fix((i - x_min) * z_scl)
            sy1 = Fix((y_max - y_min) * z_scl)
            sx2 = Fix((i - x_min) * z_scl)
            sy2 = Fix((y_max - y_max) * z_scl)
            e.Graphics.DrawLine(pn, sx1, sy1, sx2, sy2)
        Next
        For j = Int(y_min) To Int(y_max)
            sx1 = Fix((x_min - x_min) * z_scl)
            sy1 = Fix((y_max - j) * z_scl)
            sx2 = Fix((x_max - x_min) * z_scl)
            sy2 = Fix((y_max - j) * z_scl)
            e.Graphics.DrawLine(pn, sx1, sy1, sx2, sy2)
        Next

        pn.Dispose()

        '送り番号
        sx3 = Fix((DispPnt(0).X - x_min) * z_scl)
        sy3 = Fix((y_max - DispPnt(0).Y) * z_scl)
        sx1 = sx3
        sy1 = sy3
        '''座標番号
        For i = 1 To cntDispPnt - 1
            sx2 = Fix((DispPnt(i).X - x_min) * z_scl)
            sy2 = Fix((y_max - DispPnt(i).Y) * z_scl)
            e.Graphics.DrawLine(Pens.White, sx1, sy1, sx2, sy2)
            sx1 = sx2
            sy1 = sy2
        Next
        ' Closes the outline back to the first point.
        e.Graphics.DrawLine(Pens.White, sx1, sy1, sx3, sy3)

        Dim f As Font = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
        Dim bs As New SolidBrush(System.Drawing.Color.White)
        Dim G_X1, G_Y1 As Integer
        For i = 0 To cntDispPnt - 1
            G_X1 = Fix((DispPnt(i).X - x_min) * z_scl)
            G_Y1 = Fix((y_max - DispPnt(i).Y) * z_scl)
            e.Graphics.DrawLine(Pens.Magenta, G_X1 - 1, G_Y1, G_X1 + 1, G_Y1)
            e.Graphics.DrawLine(Pens.Magenta, G_X1, G_Y1 - 1, G_X1, G_Y1 + 1)
            e.Graphics.DrawString(Format(i + 1, "0"), f, bs, G_X1 + 1, G_Y1 + 1)
        Next

        f.Dispose()
        bs.Dispose()

    End Sub
    ''' <summary>
    ''' Chooses the smaller of the horizontal and vertical pixels-per-unit so the whole range fits,
    ''' then widens the other axis around the centre to fill the box. Example: a 300×200 box with X
    ''' from 0 to 10 and Y from 0 to 4 gives 30 and 50, so z_scl = 30 and Y becomes 2 ± 3.33, or
    ''' -1.33 to 5.33.
    ''' </summary>
    Private Sub Mk_Dan_scl()
        Dim zx, zy As Integer
        Dim d_x, d_y As Double
        Dim z_x, z_y As Double


        zx = (zx_max - zx_min)
        zy = (zy_max - zy_min)

        d_x = (x_max - x_min)
        d_y = (y_max - y_min)

        ' The divisors cannot be zero after Mk_Dan_xyminmax, which always adds a margin of at
        ' least 1 on each side.
        z_x = zx / d_x
        z_y = zy / d_y

        If z_x < z_y Then
            z_scl = z_x
        Else
            z_scl = z_y
        End If

        Dim tmp_x_mid, tmp_y_mid As Double
        tmp_x_mid = (x_min + x_max) / 2
        tmp_y_mid = (y_min + y_max) / 2

        x_min = tmp_x_mid - (zx / z_scl) / 2
        y_min = tmp_y_mid - (zy / z_scl) / 2
        x_max = tmp_x_mid + (zx / z_scl) / 2
        y_max = tmp_y_mid + (zy / z_scl) / 2
        x_mid = tmp_x_mid
        y_mid = tmp_y_mid
    End Sub
    ''' <summary>
    ''' Sets the bounding box of the preview points and adds a margin: 1 unit on each side when the
    ''' span is under 10, otherwise 10% of the span. Examples: X from 0 to 4 becomes -1 to 5, and X
    ''' from 0 to 20 becomes -2 to 22.
    ''' </summary>
    Private Sub Mk_Dan_xyminmax()
        Dim n As Short
        Dim xmin, xmax, ymin, ymax As Double

        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        For n = 0 To CShort(cntDispPnt - 1)
            If DispPnt(n).X < x_min Then x_min = DispPnt(n).X
            If DispPnt(n).X > x_max Then x_max = DispPnt(n).X
            If DispPnt(n).Y < y_min Then y_min = DispPnt(n).Y
            If DispPnt(n).Y > y_max Then y_max = DispPnt(n).Y
        Next

        ' With no points the starting sentinels remain, so the range falls back to 0–10, which the
        ' margin then makes -1 to 11.
        If x_min = 999.9 Then x_min = 0
        If x_max = -999.9 Then x_max = 10
        If y_min = 999.9 Then y_min = 0
        If y_max = -999.9 Then y_max = 10

        If x_max - x_min < 10 Then
            xmax = x_max + 1
            xmin = x_min - 1
        Else
            xmax = x_max + (x_max - x_min) * 0.1
            xmin = x_min - (x_max - x_min) * 0.1
        End If
        If y_max - y_min < 10 Then
            ymax = y_max + 1
            ymin = y_min - 1
        Else
            ymax = y_max + (y_max - y_min) * 0.1
            ymin = y_min - (y_max - y_min) * 0.1
        End If

        x_min = xmin
        y_min = ymin
        x_max = xmax
        y_max = ymax

    End Sub

    ''' <summary>
    ''' Reformats the numeric text boxes to three decimals on leaving; text that does not begin with
    ''' a number becomes 0.000 through Val.
    ''' </summary>
    Private Sub Text_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEnchoM換算.Leave, TextBox6.Leave, TextBox5.Leave, TextBox4.Leave, TextBox3.Leave, TextBox2.Leave, TxtEncho重量.Leave
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

    ''' <summary>
    ''' Selects the whole entry on click so a new value replaces the old one.
    ''' </summary>
    Private Sub Text_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtEnchoM換算.MouseDown, TxtEncho重量.MouseDown, TextBox5.MouseDown, TextBox4.MouseDown, TextBox3.MouseDown, TextBox2.MouseDown, TextBox6.MouseDown
        ' 選択
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' Exchange sort over the fixed 20 slots by ascending Bno. Unused slots are skipped and never
    ''' moved, so used blocks are reordered only among the positions they already occupy.
    ''' </summary>
    Private Sub BLKBSort(ByRef wBLK() As HensuC.Block_Para)
        Dim i, j As Integer

        For i = 0 To 18
            If wBLK(i).UseFlg <> 0 Then
                For j = i + 1 To 19
                    If wBLK(j).UseFlg <> 0 Then
                        If wBLK(j).Bno < wBLK(i).Bno Then
                            BLKSwap(wBLK(i), wBLK(j))
                        End If
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Exchanges two blocks' contents through the temporary W using the type's copy method, so the
    ''' array slots themselves keep their positions.
    ''' </summary>
    Private Sub BLKSwap(ByRef A As HensuC.Block_Para, ByRef B As HensuC.Block_Para)
        Dim W As HensuC.Block_Para

        W.ini()
        W.copy(A)
        A.copy(B)
        B.copy(W)

    End Sub

End Class
