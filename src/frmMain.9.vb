' Handles input on the main form. Leave handlers rewrite numeric text boxes to a fixed number of
' decimals, and MouseDown handlers select a box's whole text. The grid routines lay out
' GARDENIA_GRID controls and move values between their cells and the shared arrays PEtc集中, Kento
' and Ha. The Make_ routines size columns and rows from panels on frmTab外力諸元, each Set_ routine
' writes array values into cells, and each Get_ routine ends editing and reads the cells back. A
' Set_/Get_ pair uses the same row and column mapping, so a change to one must be mirrored in the
' other.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only copies the typed name to Label37 on frmTab壁体構成 when it differs from Jo.GName. Jo.GName
    ''' itself is not updated here, so the comparison keeps using the stored value until other code
    ''' changes it.
    ''' </summary>
    Private Sub TextBox8_Leave(sender As Object, e As EventArgs) Handles TxtGName.Leave
        If Jo.GName <> TxtGName.Text Then
            frmTab壁体構成.Label37.Text = TxtGName.Text
        End If
    End Sub

    ''' <summary>
    ''' Normalises each listed box to one decimal when focus leaves. Val reads only the leading
    ''' numeric part, so "12.345" becomes "12.3", "abc" becomes "0.0", and "1,234" becomes "1.0"
    ''' because Val stops at the comma.
    ''' </summary>
    Private Sub TextBox00_Leave(sender As Object, e As EventArgs) Handles txt変位2.Leave, txt変位1.Leave, txt変位0.Leave, TxtZsa.Leave, Txtfuk.Leave, Txtfyk.Leave, TxtEc.Leave, TxtZcaLimit.Leave, Txtfck.Leave, TxtKyoyouOu0.Leave, TxtKyoyouOu2.Leave, TxtKyoyouOu1.Leave, TxtYanguK.Leave, TxtKouFukuOu.Leave
        ' sender is typed Object, so .Text is resolved by late binding at run time; every control
        ' wired to this handler must expose a Text property.
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub
    ''' <summary>
    ''' Same normalisation with two decimals for these boxes, e.g. "0.2" becomes "0.20". A box must
    ''' appear in only one of the three Leave handlers, or the last one to run would decide the
    ''' decimals.
    ''' </summary>
    Private Sub TextBox000_Leave(sender As Object, e As EventArgs) Handles Txt震度土圧.Leave, TxtAnSS1.Leave, TxtAnT1.Leave, TxtAnK1.Leave, TxtAnSS0.Leave, TxtAnT0.Leave, TxtAnK0.Leave, TxtAnSS2.Leave, TxtAnT2.Leave, TxtAnK2.Leave, TxtGanmaR12.Leave, TxtGanmaR11.Leave, TxtGanmaR10.Leave, TxtGanmaR02.Leave, TxtGanmaR01.Leave, TxtGanmaR00.Leave, TxtAnSN2.Leave, TxtAnSN1.Leave, TxtAnSN0.Leave, Txt震度慣性力.Leave, TxtKuiAnsiji120.Leave, TxtKuiAnsiji020.Leave, TxtKuiAnsiji110.Leave, TxtKuiAnsiji010.Leave, TxtKuiAnsiji100.Leave, TxtKuiAnsiji000.Leave, TxtKuiAnsiji021.Leave, TxtKuiAnsiji011.Leave, Txt震度動水圧.Leave, TxtYaitaAnsiji021.Leave, TxtYaitaAnsiji011.Leave, TxtYaitaAnsiji120.Leave, TxtYaitaAnsiji020.Leave, TxtYaitaAnsiji110.Leave, TxtYaitaAnsiji010.Leave, TxtYaitaAnsiji100.Leave, TxtYaitaAnsiji000.Leave
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub
    ''' <summary>
    ''' Three-decimal variant: "0.5" becomes "0.500".
    ''' </summary>
    Private Sub TextBox0000_Leave(sender As Object, e As EventArgs) Handles txtMyu.Leave, TxtTansi1.Leave, TxtTansi0.Leave, TxtTansi2.Leave, txtBanatuForFrameValue.Leave
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

    ''' <summary>
    ''' Selecting the whole text on click lets the user's next keystroke replace the old value
    ''' instead of inserting into it. The list mirrors the boxes in the three Leave handlers; a new
    ''' numeric box needs to be added both here and in one of them.
    ''' </summary>
    Private Sub TextBox1_MouseDown(sender As Object, e As EventArgs) Handles Txt震度土圧.MouseDown, TxtAnSS1.MouseDown, TxtAnT1.MouseDown, TxtAnK1.MouseDown, TxtAnSS0.MouseDown, TxtAnT0.MouseDown, TxtAnK0.MouseDown, txtMyu.MouseDown, TxtTansi1.MouseDown, TxtTansi0.MouseDown, TxtAnSS2.MouseDown, TxtAnT2.MouseDown, TxtAnK2.MouseDown, TxtTansi2.MouseDown, TxtGanmaR12.MouseDown, TxtGanmaR11.MouseDown, TxtGanmaR10.MouseDown, TxtGanmaR02.MouseDown, TxtGanmaR01.MouseDown, TxtGanmaR00.MouseDown, TxtAnSN2.MouseDown, TxtAnSN1.MouseDown, TxtAnSN0.MouseDown, Txt震度慣性力.MouseDown, txt変位2.MouseDown, txt変位1.MouseDown, txt変位0.MouseDown, TxtZsa.MouseDown, Txtfuk.MouseDown, Txtfyk.MouseDown, TxtEc.MouseDown, TxtKuiAnsiji120.MouseDown, TxtKuiAnsiji020.MouseDown, TxtKuiAnsiji110.MouseDown, TxtKuiAnsiji010.MouseDown, TxtKuiAnsiji100.MouseDown, TxtKuiAnsiji000.MouseDown, TxtZcaLimit.MouseDown, Txtfck.MouseDown, txtBanatuForFrameValue.MouseDown, TxtKuiAnsiji021.MouseDown, TxtKuiAnsiji011.MouseDown, Txt震度動水圧.MouseDown, TxtKyoyouOu0.MouseDown, TxtKyoyouOu2.MouseDown, TxtKyoyouOu1.MouseDown, TxtYanguK.MouseDown, TxtKouFukuOu.MouseDown, TxtYaitaAnsiji021.MouseDown, TxtYaitaAnsiji011.MouseDown, TxtYaitaAnsiji120.MouseDown, TxtYaitaAnsiji020.MouseDown, TxtYaitaAnsiji110.MouseDown, TxtYaitaAnsiji010.MouseDown, TxtYaitaAnsiji100.MouseDown, TxtYaitaAnsiji000.MouseDown
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' 他外力集中のグリッドを設定する
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Make_Grid_他外力集中(ByVal Grid As GARDENIA_GRID)
        ' win and hin accumulate the column widths and row heights so the control can be sized to
        ' fit its cells exactly.
        Dim win As Integer
        Dim hin As Integer
        Dim defo_c_font As Font
        ' Must run before the width loop below, which walks Grid.Columns.Count columns; the loop
        ' treats column 0 as the name column and the last one specially.
        Grid.Set_GridofRowCount_TxtAll(4)
        ' Ten grid rows hold five PEtc集中 entries, two rows per entry (see Get_Grid_他外力集中).
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        'グリッドの大きさを決定する
        hin = 0
        win = 0
        defo_c_font = New Font("ＭＳ ゴシック", 11)
        ' Column widths follow the header panels on frmTab外力諸元 so the grid lines up under them.
        ' Every column except the last is one pixel narrower than its panel, which absorbs the
        ' grid line; the last takes the full panel width. With a 100-pixel name panel and 60-pixel
        ' value panel over four columns: 99+59+59+60 = 277.
        For i = 0 To Grid.Columns.Count - 1
            If i = 0 Then
                Grid.Columns.Item(i).Width = frmTab外力諸元.Panel他外力集中VH名称.Width - 1
            ElseIf i < Grid.ColumnCount - 1 Then
                Grid.Columns.Item(i).Width = frmTab外力諸元.Panel他外力集中VH作用力.Width - 1
                Grid.Columns.Item(i).DefaultCellStyle.Font = defo_c_font
            Else
                Grid.Columns.Item(i).Width = frmTab外力諸元.Panel他外力集中VH作用力.Width
                Grid.Columns.Item(i).DefaultCellStyle.Font = defo_c_font
            End If
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            win = win + Grid.Columns(i).Width
        Next
        ' Rows follow Panel他外力集中VH行's height minus one, and the last row minus two. With a
        ' 20-pixel panel and ten rows: 9×19+18 = 189.
        For i = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = frmTab外力諸元.Panel他外力集中VH行.Height - 1
            Else
                Grid.Rows(i).Height = frmTab外力諸元.Panel他外力集中VH行.Height - 2
            End If
            hin = hin + Grid.Rows(i).Height
        Next

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        ' The existing comment says the initial value is 0 and the image pattern is 1.
        Grid.GARDENIA_Img_Enb_Change = 1     'イニシャル値が0:画像パターンは１
        Grid.GARDENIA_CellColorCheckOn = Color.White

        ' Three extra pixels beyond the summed cell sizes leave room for the control's border;
        ' with the figures above the grid is 280 by 192.
        Grid.Width = win + 3
        Grid.Height = hin + 3
        Grid.StandardTab = True

        ' Columns 1 to 3 get the same "0.000" pattern that Set_Grid_他外力集中 writes, so displayed and
        ' edited values keep three decimals.
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)
    End Sub

    ''' <summary>
    ''' 他外力集中のグリッドからデータの取得
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="KNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_Grid_他外力集中(ByVal Grid As GARDENIA_GRID, ByVal KNo As Integer) As Integer
        Dim i, j As Integer
        Dim gyo As Integer
        Dim ret As Integer
        Dim hos As Integer

        ' Without EndEdit, the value in a cell still being typed would not be committed;
        ' EditedFormattedValue below then reads the current text.
        Grid.EndEdit()      '編集中のセルでも確定させる

        '-------------------------------
        ret = 0
        For i = 0 To Grid.Rows.Count - 1         '行ループ開始
            '列ループ開始
            For j = 0 To Grid.Columns.Count - 1
                ' Each PEtc集中 entry spans two consecutive rows: gyo is the entry index and hos
                ' picks the element within its Name/P/X/Y arrays. Row 5 gives gyo = 2, hos = 1;
                ' with ten rows gyo runs 0 to 4, so PEtc集中(KNo, 0..4) must exist.
                gyo = i \ 2
                hos = i Mod 2
                Dim cellVal As Object = Grid.Rows(i).Cells(j).EditedFormattedValue
                Select Case j
                    Case 0                  '名称
                        ' A blank cell may yield Nothing or an empty string depending on the cell,
                        ' and that value is stored as the name unchanged.
                        PEtc集中(KNo, gyo).Name(hos) = CType(cellVal, String)
                    Case 1                  '作用力
                        ' Val turns non-numeric text into 0 before funMarume is applied with 0.001
                        ' and 0. Columns 2 and 3 use the same conversion for X and Y.
                        PEtc集中(KNo, gyo).P(hos) = funMarume(Val(cellVal), 0.001, 0)
                    Case 2
                        PEtc集中(KNo, gyo).X(hos) = funMarume(Val(cellVal), 0.001, 0)
                    Case 3
                        PEtc集中(KNo, gyo).Y(hos) = funMarume(Val(cellVal), 0.001, 0)
                End Select
            Next
        Next

        Return ret

    End Function

    ''' <summary>
    ''' 他外力集中をグリッドへデータセットする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="KNo"></param>
    ''' <remarks></remarks>
    Public Sub Set_Grid_他外力集中(ByVal Grid As GARDENIA_GRID, ByVal KNo As Integer)

        Dim i, j As Integer
        Dim gyo As Integer
        Dim hos As Integer

        For i = 0 To Grid.Rows.Count - 1         '行ループ開始

            For j = 0 To Grid.Columns.Count - 1     '列ループ開始
                ' Same two-rows-per-entry mapping as Get_Grid_他外力集中, so values written here come
                ' back to the same PEtc集中 slots when read.
                gyo = i \ 2
                hos = i Mod 2
                Select Case j
                    '名称列
                    Case 0
                        Grid.Rows(i).Cells(j).Value = PEtc集中(KNo, gyo).Name(hos)
                    Case 1 '作用力
                        ' Numbers are written as "0.000" strings, matching the column format set
                        ' in Make_Grid_他外力集中.
                        Grid.Rows(i).Cells(j).Value = Format(PEtc集中(KNo, gyo).P(hos), "0.000")
                    Case 2
                        Grid.Rows(i).Cells(j).Value = Format(PEtc集中(KNo, gyo).X(hos), "0.000")
                    Case 3
                        Grid.Rows(i).Cells(j).Value = Format(PEtc集中(KNo, gyo).Y(hos), "0.000")
                End Select
            Next
        Next
        ' Called after all cells are filled so the grid records the values just loaded as its edit
        ' data.
        Grid.Set_GridofCellEditData()
    End Sub

    ''' <summary>
    ''' 他外力検討ケースグリッドの設定と初期値セット
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Public Sub Make_Grid_他外力検討ケース(ByVal Grid As GARDENIA_GRID)
        Dim i, j, w, h As Integer
        ' Column 1 is turned into a text column for the name, while the other columns stay image
        ' cells. Column 2 then gets its own image set from GcImg(1, *).
        Grid.Set_GridofRowCount_ImgAll(3, GcImg(0, 0))
        Grid.Set_GridofCol_TextBox(1)

        For i = 0 To Grid.ColumnCount - 1
            If i = 2 Then
                Grid.Set_GridofCol_Image(i, GcImg(1, 0))
            End If
        Next
        ' Each image column gets three images: value False, value True, and disabled. Column 2
        ' uses the GcImg(1, *) set and every other column except text column 1 uses GcImg(0, *). A
        ' column added later falls into the GcImg(0, *) branch.
        For c = 0 To Grid.ColumnCount - 1
            If c = 2 Then
                Grid.Img_Val_False(c) = GcImg(1, 0)
                Grid.Img_Val_True(c) = GcImg(1, 1)
                Grid.Img_Enb_False(c) = GcImg(1, 2)
            ElseIf c <> 1 Then
                Grid.Img_Val_False(c) = GcImg(0, 0)
                Grid.Img_Val_True(c) = GcImg(0, 1)
                Grid.Img_Enb_False(c) = GcImg(0, 2)
            End If
        Next
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowCount = 10
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        'グリッドの大きさを決定する
        h = 0
        w = 0
        ' Widths follow the Panel検討, Panel名称 and Panel検討方向 headers: columns 0 and 1 are one pixel
        ' narrower and column 2 one pixel wider. A column beyond index 2 keeps its existing width
        ' but is still added to w.
        For i = 0 To Grid.Columns.Count - 1
            If i = 0 Then
                Grid.Columns.Item(i).Width = frmTab外力諸元.Panel検討.Width - 1
            ElseIf i = 1 Then
                Grid.Columns.Item(i).Width = frmTab外力諸元.Panel名称.Width - 1
            ElseIf i = 2 Then
                Grid.Columns.Item(i).Width = frmTab外力諸元.Panel検討方向.Width + 1
            End If
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            w = w + Grid.Columns(i).Width
        Next
        ' All rows but the last take PanelNo1's height minus one, and the last takes it plus one;
        ' with a 20-pixel panel and ten rows, h = 9×19+21 = 192.
        For i = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = frmTab外力諸元.PanelNo1.Height - 1
                h = h + Grid.Rows(i).Height
            Else
                Grid.Rows(i).Height = frmTab外力諸元.PanelNo1.Height + 1
                h = h + Grid.Rows(i).Height
            End If
        Next
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_CellColorSelected(Color.Black, Color.White)
        ' Every image cell starts as False and is redrawn with GARDENIA_Set_Image, so nothing
        ' shows as checked until Set_Grid_検討ケース loads real data.
        For i = 0 To Grid.ColumnCount - 1
            For j = 0 To Grid.RowCount - 1
                Grid.ImgValue(j, i) = False
                Grid.GARDENIA_Set_Image(j, i)
            Next
        Next
        Grid.GARDENIA_Img_Enb_Change = 1     'イニシャル値が0:画像パターンは１
        Grid.GARDENIA_CellColorCheckOn = Color.White
        For i = 0 To Grid.ColumnCount - 1
            ' Only row 0 gets the text value "False" per column.
            Grid.Set_CellTVal(i, 0, "False")
        Next
        Grid.Set_GridofCellEditData()
        ' Unlike Make_Grid_他外力集中, no border allowance is added here; the row-height adjustments
        ' above already change the total.
        Grid.Width = w
        Grid.Height = h
        Grid.GARDENIA_Gyo_CFlg = True
        Grid.GARDENIA_Gyo_Nmax = 0
        Grid.GARDENIA_SelectCellColor_Flg = True
        Grid.StandardTab = True

        ' Making cell (0,0) current and then clearing its cell and row selection leaves the grid
        ' focused at the origin with nothing highlighted.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' 水位グリッドのTextBoxによるセル編集を終了し編集内容を抽出する
    ''' </summary>
    ''' <param name="Grid">対象となるグリッド(GARDENIA_GRID)</param>
    ''' <returns>0:常に0を返す</returns>
    ''' <remarks></remarks>
    Private Function Get_Grid_水位(ByVal Grid As GARDENIA_GRID) As Integer
        Dim ret As Integer
        Dim i, j As Integer
        Dim wkno As Integer

        ' Commits a cell still being edited so its typed value is included below.
        Grid.EndEdit()      '編集中のセルでも確定させる

        '-------------------------------
        ret = 0
        ' Row i maps directly to Kento(i), so Kento must have at least as many entries as the grid
        ' has rows.
        For i = 0 To Grid.Rows.Count - 1         '行ループ開始
            '列ループ開始
            For j = 0 To Grid.Columns.Count - 1
                ' Numeric level columns map to DL slots: 3→DL(0), 4→DL(1), 7→DL(2), 9→DL(3),
                ' 11→DL(6). Column 5 holds Ha(i).H, which is shown but not read back here.
                If j = 3 Or j = 4 Or j = 7 Or j = 9 Or j = 11 Then
                    If j = 3 Then
                        wkno = 0
                    ElseIf j = 4 Then
                        wkno = 1
                    ElseIf j = 7 Then
                        wkno = 2
                    ElseIf j = 9 Then
                        wkno = 3
                    ElseIf j = 11 Then
                        wkno = 6
                    End If
                    Kento(i).DL(wkno) = funMarume(Val(Grid.Rows(i).Cells(j).EditedFormattedValue), 0.001, 0)
                ElseIf j = 6 Then
                    If Grid.Rows(i).Cells(j).Value = "海側を使用" Then
                        Kento(i).DLPtn(2) = 0
                    ElseIf Grid.Rows(i).Cells(j).Value = "陸側を使用" Then
                        Kento(i).DLPtn(2) = 1
                    ElseIf Grid.Rows(i).Cells(j).Value = "海側+1/2Hを使用" Then
                        Kento(i).DLPtn(2) = 2
                    ElseIf Grid.Rows(i).Cells(j).Value = "入力値を使用→" Then
                        Kento(i).DLPtn(2) = 3
                    ElseIf Grid.Rows(i).Cells(j).Value = "天端高" Then
                        Kento(i).DLPtn(2) = 4
                    Else
                        Kento(i).DLPtn(2) = 5
                    End If
                ElseIf j = 8 Then
                    If Grid.Rows(i).Cells(j).Value = "海側を使用" Then
                        Kento(i).DLPtn(3) = 0
                    ElseIf Grid.Rows(i).Cells(j).Value = "陸側を使用" Then
                        Kento(i).DLPtn(3) = 1
                    ElseIf Grid.Rows(i).Cells(j).Value = "入力値を使用→" Then
                        Kento(i).DLPtn(3) = 3
                    ElseIf Grid.Rows(i).Cells(j).Value = "天端高" Then
                        Kento(i).DLPtn(3) = 4
                    Else
                        Kento(i).DLPtn(3) = 5
                    End If
                ElseIf j = 10 Then
                    If Grid.Rows(i).Cells(j).Value = "海側を使用" Then
                        Kento(i).DLPtn(6) = 0
                    ElseIf Grid.Rows(i).Cells(j).Value = "陸側を使用" Then
                        Kento(i).DLPtn(6) = 1
                    ElseIf Grid.Rows(i).Cells(j).Value = "入力値を使用→" Then
                        Kento(i).DLPtn(6) = 3
                    ElseIf Grid.Rows(i).Cells(j).Value = "天端高" Then
                        Kento(i).DLPtn(6) = 4
                    Else
                        Kento(i).DLPtn(6) = 5
                    End If
                End If
            Next
        Next
        Return ret
    End Function

    ''' <summary>
    ''' 登録ケースグリッドをセットする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Public Sub Set_Grid_検討ケース(ByVal Grid As GARDENIA_GRID)
        Dim i, j As Integer

        ' The mapping runs row i to Kento(i) and column j to one field; each image cell is redrawn
        ' with GARDENIA_Set_Image after its value changes.
        For i = 0 To Grid.Rows.Count - 1         '行ループ開始
            For j = 0 To Grid.Columns.Count - 1     '列ループ開始
                If j = 0 Then
                    If Kento(i).Sw = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                ElseIf j = 1 Then '名称
                    Grid.Rows(i).Cells(j).Value = Kento(i).Name
                ElseIf j = 2 Then
                    If Kento(i).Hou = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                ElseIf j = 3 Then   '予備
                    If Kento(i).Jou = 0 Then
                        Grid.ImgValue(i, j) = True
                    Else
                        Grid.ImgValue(i, j) = False
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                ElseIf j = 4 Then
                    If Kento(i).Jou = 1 Then
                        Grid.ImgValue(i, j) = True
                    Else
                        Grid.ImgValue(i, j) = False
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                ElseIf j = 5 Then
                    If Kento(i).Jou = 2 Then
                        Grid.ImgValue(i, j) = True
                    Else
                        Grid.ImgValue(i, j) = False
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                Else
                    ' Columns from 6 onward each show one P flag: column 6 is P(0), column 7 P(1),
                    ' and so on. P must therefore hold at least ColumnCount − 6 entries.
                    If Kento(i).P(j - 6) = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                End If
            Next

        Next
        Grid.Set_GridofCellEditData()   'Grid編集モードで選択したセルの値をセットする
    End Sub

    ''' <summary>
    ''' 水位のグリッドへデータをセットする
    ''' </summary>
    ''' <param name="Grid">対象となるグリッド(GARDENIA_GRID)</param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_水位(ByVal Grid As GARDENIA_GRID)
        Dim i, j As Integer

        For i = 0 To Grid.Rows.Count - 1         '行ループ開始
            For j = 0 To Grid.Columns.Count - 1     '列ループ開始
                If j = 0 Then       '使用フラグの設定
                    If Kento(i).Sw = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                ElseIf j = 1 Then
                    Grid.Rows(i).Cells(j).Value = Kento(i).Name
                ElseIf j = 2 Then
                    If Kento(i).Hou = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.GARDENIA_Set_Image(i, j)
                ElseIf j = 3 Then
                    Grid.Rows(i).Cells(j).Value = Format(Kento(i).DL(0), "0.000")
                ElseIf j = 4 Then
                    Grid.Rows(i).Cells(j).Value = Format(Kento(i).DL(1), "0.000")
                ElseIf j = 5 Then
                    ' Column 5 shows the value from Ha rather than Kento; Get_Grid_水位 does not
                    ' read this column back.
                    Grid.Rows(i).Cells(j).Value = Format(Ha(i).H, "0.000")
                ElseIf j = 6 Then
                    ' Pattern code to text, the reverse of Get_Grid_水位. Any code outside 0–4 shows
                    ' as "設置高", which reads back as 5.
                    If Kento(i).DLPtn(2) = 0 Then
                        Grid.Rows(i).Cells(j).Value = "海側を使用"
                    ElseIf Kento(i).DLPtn(2) = 1 Then
                        Grid.Rows(i).Cells(j).Value = "陸側を使用"
                    ElseIf Kento(i).DLPtn(2) = 2 Then
                        Grid.Rows(i).Cells(j).Value = "海側+1/2Hを使用"
                    ElseIf Kento(i).DLPtn(2) = 3 Then
                        Grid.Rows(i).Cells(j).Value = "入力値を使用→"
                    ElseIf Kento(i).DLPtn(2) = 4 Then
                        Grid.Rows(i).Cells(j).Value = "天端高"
                    Else
                        Grid.Rows(i).Cells(j).Value = "設置高"
                    End If
                ElseIf j = 7 Then
                    Grid.Rows(i).Cells(j).Value = Format(Kento(i).DL(2), "0.000")
                ElseIf j = 8 Then
                    ' DLPtn(3) and DLPtn(6) have no code 2 text, so a stored 2 appears as "設置高"
                    ' and would be saved back as 5.
                    If Kento(i).DLPtn(3) = 0 Then
                        Grid.Rows(i).Cells(j).Value = "海側を使用"
                    ElseIf Kento(i).DLPtn(3) = 1 Then
                        Grid.Rows(i).Cells(j).Value = "陸側を使用"
                    ElseIf Kento(i).DLPtn(3) = 3 Then
                        Grid.Rows(i).Cells(j).Value = "入力値を使用→"
                    ElseIf Kento(i).DLPtn(3) = 4 Then
                        Grid.Rows(i).Cells(j).Value = "天端高"
                    Else
                        Grid.Rows(i).Cells(j).Value = "設置高"
                    End If
                ElseIf j = 9 Then
                    Grid.Rows(i).Cells(j).Value = Format(Kento(i).DL(3), "0.000")
                ElseIf j = 10 Then
                    If Kento(i).DLPtn(6) = 0 Then
                        Grid.Rows(i).Cells(j).Value = "海側を使用"
                    ElseIf Kento(i).DLPtn(6) = 1 Then
                        Grid.Rows(i).Cells(j).Value = "陸側を使用"
                    ElseIf Kento(i).DLPtn(6) = 3 Then
                        Grid.Rows(i).Cells(j).Value = "入力値を使用→"
                    ElseIf Kento(i).DLPtn(6) = 4 Then
                        Grid.Rows(i).Cells(j).Value = "天端高"
                    Else
                        Grid.Rows(i).Cells(j).Value = "設置高"

                    End If
                ElseIf j = 11 Then
                    Grid.Rows(i).Cells(j).Value = Format(Kento(i).DL(6), "0.000")
                End If
            Next
        Next
        ' Records the loaded values as the grid's edit data once every cell is filled.
        Grid.Set_GridofCellEditData()   'Grid編集モードで選択したセルの値をセットする
    End Sub

    Private Sub GardeNia_GRID3_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim w_x As Integer
        Dim w_y As Integer
        Dim w_Grid As GARDENIA_GRID

        w_x = e.ColumnIndex
        w_y = e.RowIndex
        w_Grid = CType(sender, GARDENIA_GRID)

        ' When column 5 or 7 holds "入力値を使用→", the cell to its right is unlocked for typing, and
        ' any other value locks it. For example, choosing that text in row 3, column 7 makes row
        ' 3, column 8 editable.
        If w_x = 5 Or w_x = 7 Then
            ' The comparison is against the cell's committed Value, so a choice still being edited
            ' is not yet seen here.
            If w_Grid.Rows(w_y).Cells(w_x).Value = "入力値を使用→" Then
                w_Grid.Rows(w_y).Cells(w_x + 1).ReadOnly = False
            Else
                w_Grid.Rows(w_y).Cells(w_x + 1).ReadOnly = True
            End If
        End If
    End Sub

End Class
