' Builds and fills the result grids shown by this form and lets the user step through load cases.
' The Make_Grid_ methods set each grid's row count, column widths, row heights and overall size,
' then place the current cell at (0, 0) and clear its selection; StandardTab makes Tab leave the
' grid instead of moving between cells. The Set_Grid_ methods read the shared Kento, Syousa and PP
' arrays for case indexes 0 to 9 and write three-decimal numbers, dash placeholders and coloured
' OUT/OK/-- marks into the cells those layouts define, so a grid must be laid out before it is
' filled. The step buttons move NowCs through NextKentoNo and refill the per-case grids, and mouse
' movement over PicKekka drives its redraws.
Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The per-case grid filled by Set_Grid_個別ケースVH on every case step; AeC_GRID1 and AeC_GRID3
    ''' below receive the single-row KT and TH results when Jo.KisoPtn is 0.
    ''' </summary>
    Friend WithEvents AeC_GRID各CaseKM As AEC_GRID
    Friend WithEvents AeC_GRID1 As AEC_GRID
    Friend WithEvents AeC_GRID3 As AEC_GRID

#Region "◆グリッド作成・初期設定(Make_Grid)"

    ''' <summary>
    ''' Sizes a 10-row summary grid whose columns 0 and 4 are centred to match Set_Grid_全体2, which
    ''' writes the case name into cell 0 and the OUT/OK/-- mark into cell 4. Width and height are
    ''' summed from the cells plus a starting 1. For example, with five columns the width is 1 + 131
    ''' + 60 + 60 + 60 + 34 = 346, and the height is 1 + 9 × 19 + 20 = 192; Grid倍率 is called only
    ''' after these are assigned.
    ''' </summary>
    Public Sub Make_Grid_全体2(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim MojiOku As Single
        Dim GridHeight, GridWidth As Single
        Grid.Set_GridofRowCount_TxtAll(5)

        ' Grid条件設定
        With Grid
            .RowHeadersWidth = 45 '行ヘッダー幅
            .RowHeadersVisible = False '行ヘッダー表示SW
            .ColumnHeadersHeight = 12 '列ヘッダーの高さ
            .ColumnHeadersVisible = False
            ' Ten rows, one per case index 0 to 9 used by the Set_Grid_ loops; RowCount must be
            ' set first because the height loop and Item(0, 0) below need existing rows.
            .RowCount = 10

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridHeight = 1
            GridWidth = 1
            ' Columns 0 to 4 are indexed directly, so the grid must already have at least five
            ' columns; the loop below still sums every column, so any extra columns add to the
            ' width.
            Grid.Columns(0).Width = 131
            Grid.Columns(1).Width = 60
            Grid.Columns(2).Width = 60
            Grid.Columns(3).Width = 60
            Grid.Columns(4).Width = 34

            For i = 0 To Grid.ColumnCount - 1
                GridWidth += Grid.Columns(i).Width
            Next i

            ' The last row is 20 high and every other row 19, so the final row is one taller than
            ' the rest.
            For i = 0 To Grid.Rows.Count - 1
                ' 行の高さ
                If i = Grid.Rows.Count - 1 Then Grid.Rows(i).Height = 20 Else Grid.Rows(i).Height = 19
                GridHeight += Grid.Rows(i).Height
            Next i

            MojiOku = 1
            .Width = GridWidth
            .Height = GridHeight
            Grid倍率(Grid)

            ' タブストップの為
            .StandardTab = True
            ' 初期セル
            .CurrentCell = Grid.Item(0, 0)
            ' 初期セル解除
            .CurrentCell.Selected = False
            ' 初期行解除
            .CurrentRow.Selected = False
        End With
    End Sub

    ''' <summary>
    ''' Sizes the ten-row Bishop grid from panel sizes rather than fixed numbers. DSw = 0 uses this
    ''' form's Panel名称_S, PanelH_S and PanelNo1_S, and any other value uses the panels of the
    ''' default frmBishop出力 instance, so the cells track the panels of the chosen form.
    ''' </summary>
    Public Sub Make_Grid_Bishop(ByVal Grid As AEC_GRID, Optional DSw As Integer = 0)
        Dim i As Integer
        Dim MojiOku As Single
        Dim GridHeight, GridWidth As Single

        Grid.Set_GridofRowCount_TxtAll(4)

        ' The font is set before sizing; unlike the other Make_Grid_ methods, this one does not
        ' call Grid倍率.
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        ' Grid条件設定
        With Grid
            .RowHeadersWidth = 45 '行ヘッダー幅
            .RowHeadersVisible = False '行ヘッダー表示SW
            .ColumnHeadersHeight = 12 '列ヘッダーの高さ
            .ColumnHeadersVisible = False
            .RowCount = 10
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridHeight = 0
            GridWidth = 0
            ' Column 0 takes the name panel width and every other column the H panel width, each
            ' minus 1. For example, with four columns and panels 120 and 70 wide, the widths are
            ' 119, 69, 69 and 69, summing to 326.
            For i = 0 To .Columns.Count - 1
                If i = 0 Then
                    If DSw = 0 Then
                        Grid.Columns(i).Width = Panel名称_S.Width - 1
                    Else
                        Grid.Columns(i).Width = My.Forms.frmBishop出力.Panel名称_B.Width - 1
                    End If
                Else
                    If DSw = 0 Then
                        Grid.Columns(i).Width = PanelH_S.Width - 1
                    Else
                        Grid.Columns(i).Width = My.Forms.frmBishop出力.PanelH_B.Width - 1
                    End If
                End If
                GridWidth += Grid.Columns(i).Width
            Next i

            ' Every row takes the PanelNo1 height minus 1, so ten rows against a 20-high panel
            ' total 190.
            For i = 0 To .Rows.Count - 1
                ' 行の高さ
                If DSw = 0 Then
                    Grid.Rows(i).Height = PanelNo1_S.Height - 1
                Else
                    Grid.Rows(i).Height = My.Forms.frmBishop出力.PanelNo1_B.Height - 1
                End If
                GridHeight += Grid.Rows(i).Height
            Next i

            MojiOku = 1
            ' Here the sums start at 0 and MojiOku adds the 1 afterwards, giving the same plus-one
            ' total as the other methods, e.g. 326 + 1 = 327.
            .Width = GridWidth + MojiOku
            .Height = GridHeight + MojiOku

            ' タブストップの為
            .StandardTab = True
            ' 初期セル
            .CurrentCell = .Item(0, 0)
            ' 初期セル解除
            .CurrentCell.Selected = False
            ' 初期行解除
            .CurrentRow.Selected = False
        End With

    End Sub

    '個別ケース・応力度の設定
    Public Sub Make_Grid_個別ケースVH(ByVal Grid As AEC_GRID)
        ' Lays out the 18-row per-case table filled by Set_Grid_個別ケースVH. Every column is 60 wide
        ' except the last at 62, and every row is 19 high except the last at 21, so the height is
        ' 17 × 19 + 21 = 344; with five columns the width would be 4 × 60 + 62 = 302.
        Dim i As Integer
        Dim MojiOku As Single
        Dim GridHeight, GridWidth As Single
        Grid.Set_GridofRowCount_TxtAll(4)
        ' Grid条件設定
        With Grid
            .RowHeadersWidth = 45       '行ヘッダー幅
            .RowHeadersVisible = False  '行ヘッダー表示SW
            .ColumnHeadersHeight = 14   '列ヘッダーの高さ
            .ColumnHeadersVisible = False
            ' The row count must stay in step with Set_Grid_個別ケースVH, whose row-to-data mapping is
            ' keyed on rows 4 to 15 and on the last two rows.
            .RowCount = 18

            GridHeight = 0
            GridWidth = 0
            For i = 0 To .Columns.Count - 1
                If i < .Columns.Count - 1 Then
                    Grid.Columns(i).Width = 60
                Else
                    Grid.Columns(i).Width = 62
                End If
                GridWidth += Grid.Columns(i).Width
            Next i

            For i = 0 To .Rows.Count - 1
                ' 行の高さ
                If i < .Rows.Count - 1 Then
                    Grid.Rows(i).Height = 19
                Else
                    Grid.Rows(i).Height = 21
                End If
                GridHeight += Grid.Rows(i).Height
            Next i

            MojiOku = 1
            .Width = GridWidth
            .Height = GridHeight
            Grid倍率(Grid)

            ' タブストップの為
            .StandardTab = True
            ' 初期セル
            .CurrentCell = Grid.Item(0, 0)
            ' 初期セル解除
            .CurrentCell.Selected = False
            ' 初期行解除
            .CurrentRow.Selected = False
        End With
    End Sub


    '個別ケース用・釣り合い基礎設定
    Public Sub Make_Grid_個別ケースKT(ByVal Grid As AEC_GRID)
        ' Lays out the one-row KT strip. Columns 2 and 5 are centred because Set_Grid_個別ケースKT
        ' writes its OUT/OK/-- marks into cells 2 and 5. With six columns the width is 1 + 59 + 44
        ' + 33 + 60 + 44 + 34 = 275, and the height is 1 + 18 = 19.
        Dim i As Integer
        Dim MojiOku As Single
        Dim GridHeight, GridWidth As Single

        Grid.Set_GridofRowCount_TxtAll(6)
        ' Grid条件設定
        With Grid
            .RowHeadersWidth = 45       '行ヘッダー幅
            .RowHeadersVisible = False  '行ヘッダー表示SW
            .ColumnHeadersHeight = 12   '列ヘッダーの高さ
            .ColumnHeadersVisible = False
            .RowCount = 1

            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridHeight = 1
            GridWidth = 1

            ' Columns 0 to 5 are addressed directly, so the grid needs at least six columns at
            ' this point.
            .Columns(0).Width = 59
            .Columns(1).Width = 44
            .Columns(2).Width = 33
            .Columns(3).Width = 60
            .Columns(4).Width = 44
            .Columns(5).Width = 34

            For i = 0 To .ColumnCount - 1
                GridWidth += Grid.Columns(i).Width
            Next i

            ' 行の高さ
            Grid.Rows(0).Height = 18
            GridHeight += Grid.Rows(0).Height

            MojiOku = 1
            .Width = GridWidth
            .Height = GridHeight
            Grid倍率(Grid)

            ' タブストップの為
            .StandardTab = True
            ' 初期セル
            .CurrentCell = Grid.Item(0, 0)
            ' 初期セル解除
            .CurrentCell.Selected = False
            ' 初期行解除
            .CurrentRow.Selected = False
        End With


    End Sub
    '個別ケース用・杭体応力度
    Public Shared Sub Make_Grid_個別ケースTH(ByVal Grid As AEC_GRID)
        ' Uses the same one-row layout for the TH strip. Column 3 is centred for the mark written
        ' by Set_Grid_個別ケースTH, and with four columns the width is 1 + 59 + 60 + 73 + 34 = 227.
        Dim i As Integer
        Dim MojiOku As Single
        Dim GridHeight, GridWidth As Single

        Grid.Set_GridofRowCount_TxtAll(4)
        ' Grid条件設定
        With Grid
            .RowHeadersWidth = 45        '行ヘッダー幅
            .RowHeadersVisible = False  '行ヘッダー表示SW
            .ColumnHeadersHeight = 12   '列ヘッダーの高さ
            .ColumnHeadersVisible = False
            .RowCount = 1

            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridHeight = 1
            GridWidth = 1

            .Columns(0).Width = 59
            .Columns(1).Width = 60
            .Columns(2).Width = 73
            .Columns(3).Width = 34

            For i = 0 To .ColumnCount - 1
                GridWidth += Grid.Columns(i).Width
            Next i

            ' 行の高さ
            Grid.Rows(0).Height = 18
            GridHeight += Grid.Rows(0).Height

            MojiOku = 1
            .Width = GridWidth
            .Height = GridHeight
            Grid倍率(Grid)

            ' タブストップの為
            .StandardTab = True
            ' 初期セル
            .CurrentCell = Grid.Item(0, 0)
            ' 初期セル解除
            .CurrentCell.Selected = False
            ' 初期行解除
            .CurrentRow.Selected = False
        End With


    End Sub

    ''' <summary>
    ''' Matches the TH layout except that column 2 is 60 wide, giving 1 + 59 + 60 + 60 + 34 = 214
    ''' with four columns; column 3 holds the mark from Set_Grid_個別ケースSJ.
    ''' </summary>
    Public Shared Sub Make_Grid_個別ケースSJ(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim MojiOku As Single
        Dim GridHeight, GridWidth As Single

        Grid.Set_GridofRowCount_TxtAll(4)
        ' Grid条件設定
        With Grid
            .RowHeadersWidth = 45       '行ヘッダー幅
            .RowHeadersVisible = False  '行ヘッダー表示SW
            .ColumnHeadersHeight = 12   '列ヘッダーの高さ
            .ColumnHeadersVisible = False
            .RowCount = 1

            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridHeight = 1
            GridWidth = 1

            .Columns(0).Width = 59
            .Columns(1).Width = 60
            .Columns(2).Width = 60
            .Columns(3).Width = 34

            For i = 0 To .ColumnCount - 1
                GridWidth += Grid.Columns(i).Width
            Next i

            ' 行の高さ
            Grid.Rows(0).Height = 18
            GridHeight += Grid.Rows(0).Height

            MojiOku = 1
            .Width = GridWidth
            .Height = GridHeight
            Grid倍率(Grid)

            ' タブストップの為
            .StandardTab = True
            ' 初期セル
            .CurrentCell = Grid.Item(0, 0)
            ' 初期セル解除
            .CurrentCell.Selected = False
            ' 初期行解除
            .CurrentRow.Selected = False
        End With


    End Sub
#End Region

#Region "◆グリッドセット・データのを書き込む(Set_Grid)"

    ''' <summary>
    ''' Fills one row per enabled case from Syousa columns 0 to 2. Rows of cases whose Kento(i).Sw
    ''' is 0 are skipped and keep whatever they already held. The grid needs at least ten rows and
    ''' twelve columns.
    ''' </summary>
    Public Shared Sub Set_Grid_全体1(ByVal Grid As AEC_GRID) '全体結果出力
        Dim i As Integer
        ' These lookup tables are indexed directly by the stored codes, so Hou must be 0 or 1 and
        ' HNT must be 0, 1 or 2, or the index throws.
        Dim KekkaHou(1), KekkaV(2) As String
        KekkaHou(0) = "海→"
        KekkaHou(1) = "←陸"
        KekkaV(0) = "OUT"
        KekkaV(1) = "OK"
        KekkaV(2) = "--"
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                Grid.Rows(i).Cells(0).Value = Kento(i).Name
                Grid.Rows(i).Cells(1).Value = KekkaHou(Kento(i).Hou)

                ' Hou 0 shows 海→ in blue; any other value shows ←陸 in chocolate.
                If Kento(i).Hou = 0 Then Grid.Rows(i).Cells(1).Style.ForeColor = Color.Blue Else Grid.Rows(i).Cells(1).Style.ForeColor = Color.Chocolate
                ' Two result groups share one layout offset by three cells: j = 0 writes cells 2,
                ' 3 and 4, and j = 1 writes cells 5, 6 and 7.
                For j = 0 To 1
                    ' A K1 of 0.0001 or less in magnitude is shown as the dash text instead of
                    ' 0.000; that format string has no digit placeholders, so the number's digits
                    ' are not printed.
                    If Math.Abs(Syousa(i, j).K1) > 0.0001 Then
                        Grid.Rows(i).Cells(2 + 3 * j).Value = Format(Syousa(i, j).K1, "0.000")
                    Else
                        Grid.Rows(i).Cells(2 + 3 * j).Value = Format(Syousa(i, j).K1, " --- ")
                    End If
                    Grid.Rows(i).Cells(3 + 3 * j).Value = Format(Syousa(i, j).AN, "0.000")
                    Grid.Rows(i).Cells(4 + 3 * j).Value = KekkaV(Syousa(i, j).HNT)

                    ' The HNT colour code is 0 (OUT) red, 1 (OK) blue, and anything else black.
                    If Syousa(i, j).HNT = 0 Then
                        Grid.Rows(i).Cells(4 + 3 * j).Style.ForeColor = Color.Red
                    ElseIf Syousa(i, j).HNT = 1 Then
                        Grid.Rows(i).Cells(4 + 3 * j).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(i).Cells(4 + 3 * j).Style.ForeColor = Color.Black
                    End If
                Next
                ' For the third group, K1 and K2 are dashed together only when both are below
                ' 0.001 in magnitude. For example, K1 = 0 with K2 = 0.25 prints 0.000 and 0.250.
                If Math.Abs(Syousa(i, 2).K1) < 0.001 And Math.Abs(Syousa(i, 2).K2) < 0.001 Then
                    Grid.Rows(i).Cells(8).Value = Format(Syousa(i, 2).K1, " --- ")
                    Grid.Rows(i).Cells(9).Value = Format(Syousa(i, 2).K2, " --- ")
                Else
                    Grid.Rows(i).Cells(8).Value = Format(Syousa(i, 2).K1, "0.000")
                    Grid.Rows(i).Cells(9).Value = Format(Syousa(i, 2).K2, "0.000")
                End If
                Grid.Rows(i).Cells(10).Value = Format(Syousa(i, 2).AN, "0.000")
                Grid.Rows(i).Cells(11).Value = KekkaV(Syousa(i, 2).HNT)

                If Syousa(i, 2).HNT = 0 Then
                    Grid.Rows(i).Cells(11).Style.ForeColor = Color.Red
                ElseIf Syousa(i, 2).HNT = 1 Then
                    Grid.Rows(i).Cells(11).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(11).Style.ForeColor = Color.Black
                End If


            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the 10-row grid built by Make_Grid_全体2 from Syousa column 3. It writes AN in cell 1,
    ''' then K1 and K2 in cells 2 and 3 under the same both-below-0.001 dash rule, then the mark in
    ''' cell 4; disabled cases are left untouched.
    ''' </summary>
    Public Shared Sub Set_Grid_全体2(ByVal Grid As AEC_GRID) '全体結果出力2
        Dim i As Integer
        Dim KekkaHou(2) As String
        KekkaHou(0) = "OUT"
        KekkaHou(1) = "OK"
        KekkaHou(2) = "--"
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                Grid.Rows(i).Cells(0).Value = Kento(i).Name

                Grid.Rows(i).Cells(1).Value = Format(Syousa(i, 3).AN, "0.000")
                If Math.Abs(Syousa(i, 3).K1) < 0.001 And Math.Abs(Syousa(i, 3).K2) < 0.001 Then
                    Grid.Rows(i).Cells(2).Value = Format(Syousa(i, 3).K1, " --- ")
                    Grid.Rows(i).Cells(3).Value = Format(Syousa(i, 3).K2, " --- ")
                Else
                    Grid.Rows(i).Cells(2).Value = Format(Syousa(i, 3).K1, "0.000")
                    Grid.Rows(i).Cells(3).Value = Format(Syousa(i, 3).K2, "0.000")
                End If
                Grid.Rows(i).Cells(4).Value = KekkaHou(Syousa(i, 3).HNT)

                If Syousa(i, 3).HNT = 0 Then
                    Grid.Rows(i).Cells(4).Style.ForeColor = Color.Red
                ElseIf Syousa(i, 3).HNT = 1 Then
                    Grid.Rows(i).Cells(4).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(4).Style.ForeColor = Color.Black
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes Syousa column 4 for each enabled case; K1, K2 and BB are always printed to three
    ''' decimals, with no dash substitution.
    ''' </summary>
    Public Shared Sub Set_Grid_Bishop(ByVal Grid As AEC_GRID)
        Dim i As Integer


        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                Grid.Rows(i).Cells(0).Value = Kento(i).Name
                Grid.Rows(i).Cells(1).Value = Format(Syousa(i, 4).K1, "0.000")
                Grid.Rows(i).Cells(2).Value = Format(Syousa(i, 4).K2, "0.000")
                Grid.Rows(i).Cells(3).Value = Format(Syousa(i, 4).BB, "0.000")
            End If
        Next
    End Sub


    ''' <summary>
    ''' Copies one case's PP rows into the 18-row grid. Grid rows do not map one-to-one onto PP
    ''' rows: hh is the PP row used for columns 1 and 3, and ii is the row used for every other
    ''' column.
    ''' </summary>
    Public Shared Sub Set_Grid_個別ケースVH(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Dim i As Integer
        Dim hh, ii As Integer
        ' The last row is tested first, then rows 4 to 15, then the second-to-last row. With 18
        ' rows this maps rows 0–3 to PP 0–3, rows 4–12 to PP 7–15, row 16 to PP 40 and row 17 to
        ' PP 5; with fewer rows, the earlier tests take precedence.
        For j = 0 To Grid.Rows.Count - 1
            hh = j
            ii = j
            If (j = Grid.Rows.Count - 1) Then
                hh = 5
                ii = hh
            ElseIf (j = 4) Then
                hh = 7
                ii = hh
            ElseIf (j = 5) Then
                hh = 8
                ii = hh
            ElseIf (j = 6) Then
                hh = 9
                ii = hh
            ElseIf (j = 7) Then
                hh = 10
                ii = hh
            ElseIf (j = 8) Then
                hh = 11
                ii = hh
            ElseIf (j = 9) Then
                hh = 12
                ii = hh
            ElseIf (j = 10) Then
                hh = 13
                ii = hh
            ElseIf (j = 11) Then
                hh = 14
                ii = hh
            ElseIf (j = 12) Then
                hh = 15
                ii = hh
            ElseIf (j = 13) Then
                ' Only rows 13 to 15 split hh from ii. For example, row 13 reads PP(CNo, 16) for
                ' columns 1 and 3 and PP(CNo, 19) for columns 0, 2 and any beyond.
                hh = 16
                ii = 19
            ElseIf (j = 14) Then
                hh = 17
                ii = 20
            ElseIf (j = 15) Then
                hh = 18
                ii = 21
            ElseIf (j = Grid.Rows.Count - 2) Then
                hh = 40
                ii = hh
            End If
            For i = 0 To Grid.Columns.Count - 1
                ' Values at or above 999999.99 print as the dash text; anything smaller, negatives
                ' included, prints to three decimals.
                If i = 1 Or i = 3 Then
                    If PP(CNo, hh).PP(i) < 999999.99 Then
                        Grid.Rows(j).Cells(i).Value = Format(PP(CNo, hh).PP(i), "0.000")
                    Else
                        Grid.Rows(j).Cells(i).Value = Format(PP(CNo, hh).PP(i), " --- ")
                    End If
                Else
                    If PP(CNo, ii).PP(i) < 999999.99 Then
                        Grid.Rows(j).Cells(i).Value = Format(PP(CNo, ii).PP(i), "0.000")
                    Else
                        Grid.Rows(j).Cells(i).Value = Format(PP(CNo, ii).PP(i), " --- ")
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' A single-row version of the first two groups of Set_Grid_全体1 for case CNo. Syousa(CNo, 0)
    ''' fills cells 0 to 2 and Syousa(CNo, 1) fills cells 3 to 5, with the same 0.0001 dash rule on
    ''' K1 and the same mark colours.
    ''' </summary>
    Public Shared Sub Set_Grid_個別ケースKT(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Dim i As Integer
        Dim Kekka(2) As String
        Kekka(0) = "OUT"
        Kekka(1) = "OK"
        Kekka(2) = "--"
        For i = 0 To 1
            If Math.Abs(Syousa(CNo, i).K1) > 0.0001 Then
                Grid.Rows(0).Cells(0 + 3 * i).Value = Format(Syousa(CNo, i).K1, "0.000")
            Else
                Grid.Rows(0).Cells(0 + 3 * i).Value = Format(Syousa(CNo, i).K1, " --- ")
            End If
            Grid.Rows(0).Cells(1 + 3 * i).Value = Format(Syousa(CNo, i).AN, "0.000")
            Grid.Rows(0).Cells(2 + 3 * i).Value = Kekka(Syousa(CNo, i).HNT)

            If Syousa(CNo, i).HNT = 0 Then
                Grid.Rows(0).Cells(2 + 3 * i).Style.ForeColor = Color.Red
            ElseIf Syousa(CNo, i).HNT = 1 Then
                Grid.Rows(0).Cells(2 + 3 * i).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(0).Cells(2 + 3 * i).Style.ForeColor = Color.Black
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows Syousa(CNo, 2) in the TH strip: K1 and K2 go in cells 0 and 1, dashed together only
    ''' when both are below 0.001 in magnitude, AN goes in cell 2 and the mark in cell 3.
    ''' </summary>
    Public Shared Sub Set_Grid_個別ケースTH(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Dim SJP As Integer = 2
        Dim Kekka(2) As String
        Kekka(0) = "OUT"
        Kekka(1) = "OK"
        Kekka(2) = "--"

        If Math.Abs(Syousa(CNo, SJP).K1) < 0.001 And Math.Abs(Syousa(CNo, SJP).K2) < 0.001 Then
            Grid.Rows(0).Cells(0).Value = Format(Syousa(CNo, SJP).K1, " --- ")
            Grid.Rows(0).Cells(1).Value = Format(Syousa(CNo, SJP).K2, " --- ")
        Else
            Grid.Rows(0).Cells(0).Value = Format(Syousa(CNo, SJP).K1, "0.000")
            Grid.Rows(0).Cells(1).Value = Format(Syousa(CNo, SJP).K2, "0.000")
        End If
        Grid.Rows(0).Cells(2).Value = Format(Syousa(CNo, SJP).AN, "0.000")
        Grid.Rows(0).Cells(3).Value = Kekka(Syousa(CNo, SJP).HNT)

        If Syousa(CNo, SJP).HNT = 0 Then
            Grid.Rows(0).Cells(3).Style.ForeColor = Color.Red
        ElseIf Syousa(CNo, SJP).HNT = 1 Then
            Grid.Rows(0).Cells(3).Style.ForeColor = Color.Blue
        Else
            Grid.Rows(0).Cells(3).Style.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Shows Syousa(CNo, 3) in the SJ strip. AN comes first in cell 0 and is dashed when its
    ''' magnitude is 0.0001 or less; K1 and K2 follow under the both-below-0.001 rule, then the mark
    ''' in cell 3.
    ''' </summary>
    Public Shared Sub Set_Grid_個別ケースSJ(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Dim SJP As Integer = 3
        Dim Kekka(2) As String
        Kekka(0) = "OUT"
        Kekka(1) = "OK"
        Kekka(2) = "--"

        If Math.Abs(Syousa(CNo, SJP).AN) > 0.0001 Then
            Grid.Rows(0).Cells(0).Value = Format(Syousa(CNo, SJP).AN, "0.000")
        Else
            Grid.Rows(0).Cells(0).Value = Format(Syousa(CNo, SJP).AN, " --- ")
        End If

        If Math.Abs(Syousa(CNo, SJP).K1) < 0.001 And Math.Abs(Syousa(CNo, SJP).K2) < 0.001 Then
            Grid.Rows(0).Cells(1).Value = Format(Syousa(CNo, SJP).K1, " --- ")
            Grid.Rows(0).Cells(2).Value = Format(Syousa(CNo, SJP).K2, " --- ")
        Else
            Grid.Rows(0).Cells(1).Value = Format(Syousa(CNo, SJP).K1, "0.000")
            Grid.Rows(0).Cells(2).Value = Format(Syousa(CNo, SJP).K2, "0.000")
        End If
        Grid.Rows(0).Cells(3).Value = Kekka(Syousa(CNo, SJP).HNT)

        If Syousa(CNo, SJP).HNT = 0 Then
            Grid.Rows(0).Cells(3).Style.ForeColor = Color.Red
        ElseIf Syousa(CNo, SJP).HNT = 1 Then
            Grid.Rows(0).Cells(3).Style.ForeColor = Color.Blue
        Else
            Grid.Rows(0).Cells(3).Style.ForeColor = Color.Black
        End If

    End Sub

#End Region

#Region "◆ボタンイベント(Button4_Click)"

    ''' <summary>
    ''' Handles both step buttons, telling them apart by comparing control names: Button5 moves to
    ''' the previous enabled case and Button4 to the next. The new NowCs is then used to refill the
    ''' per-case grids and the label.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click, Button4.Click
        Dim btn As Button = DirectCast(sender, Button)
        If btn.Name = Me.Button5.Name Then
            NowCs = NextKentoNo(-1, NowCs)
        ElseIf btn.Name = Me.Button4.Name Then
            NowCs = NextKentoNo(+1, NowCs)
        End If
        ' The VH grid is refreshed for every foundation pattern; only the grids below depend on
        ' Jo.KisoPtn, and the grids of the branch not taken are left as they were.
        Set_Grid_個別ケースVH(Me.AeC_GRID各CaseKM, NowCs)
        If Jo.KisoPtn = 0 Then
            Set_Grid_個別ケースKT(Me.AeC_GRID1, NowCs) '釣り合い基礎結果のセット
            Set_Grid_個別ケースTH(Me.AeC_GRID3, NowCs) 'T形基礎結果のセット
            Set_Grid_個別ケースSJ(Me.AeC_GRID4, NowCs) '全体せん断力基礎結果のセット
        Else
            Make_Grid_応力度(Me.AeC_GRID応力度結果, NowCs) '応力度グリッド
            Set_Grid_応力度(Me.AeC_GRID応力度結果, NowCs) '応力度グリッドのセット
            Make_Grid_根入れ(Me.AeC_GRID根入れ結果) '根入れグリッド
            Set_Grid_根入れ(Me.AeC_GRID根入れ結果, NowCs) '根入れグリッドのセット
            ' The Mmax grid is refreshed only when TugiMmax2Sw is 1 and either CalPtn is 0, or
            ' CalPtn is 1 with 仮想固定点法Sw at 0.
            If Kui.TugiMmax2Sw = 1 And (Kui.CalPtn = 0 Or (Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 0)) Then
                Make_Grid_Mmax1_2(Me.AeC_GRIDMmax1_2結果) ' 杭の最大曲げモーメント
                Set_Grid_Mmax1_2(Me.AeC_GRIDMmax1_2結果, NowCs)
            End If
            ' SijiSw is indexed by the current KisoPtn, so each foundation pattern has its own
            ' switch.
            If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                Make_Grid_支持力(Me.AeC_GRID杭基礎支持力結果) '杭基礎の支持力グリッドの作成
                Set_Grid_支持力(Me.AeC_GRID杭基礎支持力結果, NowCs) '杭基礎の支持力グリッドのセット
            End If
            If Jo.KisoPtn = 1 And Kui.KT_RootSw = 1 Then
                Make_Grid_杭頭部(Me.AeC_GRID杭頭部結果) '杭頭部グリッドの作成・セット
                Set_Grid_杭頭部(Me.AeC_GRID杭頭部結果, NowCs)
            End If
        End If


        ' The label and picture box are redrawn last, after every grid holds the new case; Refresh
        ' forces an immediate repaint.
        SetCaseLabel(NowCs)
        Me.PicKekka.Refresh()
    End Sub
    ''' <summary>
    ''' Returns the nearest case index in 0 to 9 whose Kento Sw is non-zero, searching upward when
    ''' Sw is 1 and downward for any other Sw. When nothing qualifies, or NowNum is already at 9
    ''' going up or at 0 going down, NowNum is returned unchanged. For example, NowNum = 2 going up
    ''' with case 3 disabled and case 4 enabled returns 4; if cases 3 to 9 are all disabled, it
    ''' returns 2.
    ''' </summary>
    Public Shared Function NextKentoNo(ByVal Sw As Integer, ByVal NowNum As Integer) As Integer
        Dim j As Integer
        If Sw = 1 Then
            If NowNum = 9 Then Return NowNum
            For j = NowNum + 1 To 9
                If Kento(j).Sw <> 0 Then
                    Return j
                End If
            Next
        Else
            If NowNum = 0 Then Return 0
            For j = NowNum - 1 To 0 Step -1
                If Kento(j).Sw <> 0 Then
                    Return j
                End If
            Next
        End If
        Return NowNum
    End Function

    ''' <summary>
    ''' Gives the picture box focus on every move and passes the pointer position to GzToKz_Kekka.
    ''' When Raber_DispSW is set, the pointer is stored in Mouse_xb and Mouse_yb, and the box is
    ''' repainted only if the pixel position changed, so a resting mouse triggers no repeated
    ''' redraws.
    ''' </summary>
    Private Sub PicKekka_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseMove
        Me.PicKekka.Select()
        Dim z As Double, x As Double
        GzToKz_Kekka(e.X, e.Y, z, x)
        If Raber_DispSW Then
            If Mouse_xb <> e.X Or Mouse_yb <> e.Y Then
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Me.PicKekka.Refresh()
            End If
        End If
    End Sub
#End Region

End Class
