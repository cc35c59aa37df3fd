' Fills the result grids of this form: a summary grid with one row per enabled case, and per-case
' detail tables for stress, embedment, horizontal force, vertical bearing capacity and pile-head
' checks. Each detail table has a Make_Grid_ routine and a Set_Grid_ routine. The Make_Grid_
' routine fixes the column count, column widths, row count and pixel size. The matching Set_Grid_
' routine then writes cells by row index, so it must run second and must walk rows in the same
' order the row count was derived. Data comes from shared state read here (Kento, Kui結果一覧, Kui,
' Jo, KT_Cal, TugiteUmu1), indexed by case number CNo and pile column. Every routine maps a
' judgement code Hnt the same way: 0 shows "OUT" in red, 1 shows "OK" in blue, and 2 shows "--" in
' black.
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL
Imports GARDENIA_BoringDLL
Imports System.Math

Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    ''-------------------------------------------------------------------------------------
    '' 結果一覧表　データセット
    ''-------------------------------------------------------------------------------------
    Sub Set_Grid_一覧(ByVal Grid As GARDENIA_GRID)
        ' Indexed directly by Kento(Cnt).Hou, so Hou must be 0 or 1. Hou 0 also selects blue text
        ' and any other value selects chocolate.
        Dim C_Hou(1) As String
        ' Judgement texts indexed by Hnt. Any Hnt outside 0 to 2 would throw here, so callers rely
        ' on the result records holding only these codes.
        Dim Hant(2) As String
        Dim Fugou(2) As String

        C_Hou(0) = "海→"
        C_Hou(1) = "←陸"

        Hant(0) = "OUT"
        Hant(1) = "OK"
        Hant(2) = "--"

        ' Comparison symbol shown between the HeAll values in columns 5 and 7, chosen by the same
        ' Hnt. In this table code 0 gives "＞" and 1 gives "≦".
        Fugou(0) = "＞"
        Fugou(1) = "≦"
        Fugou(2) = "--"

        ' Row index equals case index, for at most ten cases. Rows whose case has Sw = 0 are
        ' skipped and keep whatever they held before, so the grid needs a row at the index of each
        ' enabled case.
        For Cnt = 0 To 9
            If Kento(Cnt).Sw <> 0 Then
                Grid.Rows(Cnt).Cells(0).Value = Kento(Cnt).Name
                Grid.Rows(Cnt).Cells(1).Value = C_Hou(Kento(Cnt).Hou)

                If Kento(Cnt).Hou = 0 Then
                    Grid.Rows(Cnt).Cells(1).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Cnt).Cells(1).Style.ForeColor = Color.Chocolate
                End If

                ' Retu is reused as the column cursor. Each block sets the text and the color from
                ' the same Hnt, so the word and its color always agree.
                Dim Retu As Integer = 2
                Grid.Rows(Cnt).Cells(Retu).Value = Hant(Kui結果一覧(Cnt).OuAll.Hnt)
                If Kui結果一覧(Cnt).OuAll.Hnt = 0 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(Cnt).OuAll.Hnt = 1 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Black
                End If

                Retu = 3
                Grid.Rows(Cnt).Cells(Retu).Value = Hant(Kui結果一覧(Cnt).NeAll.Hnt)
                If Kui結果一覧(Cnt).NeAll.Hnt = 0 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(Cnt).NeAll.Hnt = 1 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Black
                End If

                Retu = 4
                Grid.Rows(Cnt).Cells(Retu).Value = Hant(Kui結果一覧(Cnt).Mmax1_2All.Hnt)
                If Kui結果一覧(Cnt).Mmax1_2All.Hnt = 0 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(Cnt).Mmax1_2All.Hnt = 1 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Black
                End If

                Retu = 5
                ' Columns 5 to 8 all come from the HeAll record: value, symbol, second value and
                ' verdict. An Hnt of 2 therefore shows "--" in both the symbol column and the
                ' verdict column.
                Grid.Rows(Cnt).Cells(Retu).Value = Format(Kui結果一覧(Cnt).HeAll.VCal, "0.000")
                Retu = 6
                Grid.Rows(Cnt).Cells(Retu).Value = Fugou(Kui結果一覧(Cnt).HeAll.Hnt)
                Retu = 7
                Grid.Rows(Cnt).Cells(Retu).Value = Format(Kui結果一覧(Cnt).HeAll.VKyo, "0.000")
                Retu = 8
                Grid.Rows(Cnt).Cells(Retu).Value = Hant(Kui結果一覧(Cnt).HeAll.Hnt)
                If Kui結果一覧(Cnt).HeAll.Hnt = 0 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(Cnt).HeAll.Hnt = 1 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Black
                End If
                ' Column 9 uses SiAll only when Jo.SijiSw for the current Jo.KisoPtn is 1. The
                ' other branch sets only the text "--" and leaves the cell's existing color as it
                ' was.
                If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                    Retu = 9
                    Grid.Rows(Cnt).Cells(Retu).Value = Hant(Kui結果一覧(Cnt).SiAll.Hnt)
                    If Kui結果一覧(Cnt).SiAll.Hnt = 0 Then
                        Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Red
                    ElseIf Kui結果一覧(Cnt).SiAll.Hnt = 1 Then
                        Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Black
                    End If
                Else
                    Retu = 9
                    Grid.Rows(Cnt).Cells(Retu).Value = Hant(2)
                End If
                ' The label is rewritten once per enabled row with identical text, because it
                ' depends only on Jo.Kento方法 and Kui.FnlJyudanKankaku. For example, 1.5 gives "作用力
                ' 幅1.500m当たり" when Kento方法 is 0.
                If Jo.Kento方法 = 0 Then
                    Lbl作用力.Text = "作用力 幅" & Format(Kui.FnlJyudanKankaku, "0.000") & "m当たり"
                Else
                    Lbl作用力.Text = "作用力(特性値) 幅" & Format(Kui.FnlJyudanKankaku, "0.000") & "m当たり"
                End If
                Retu = 10
                ' Columns 10 and 11 show only element 0 of the case's KuiV and KuiH arrays,
                ' formatted to three decimals.
                Grid.Rows(Cnt).Cells(Retu).Value = Format(Kento(Cnt).KuiV(0), "0.000")
                Retu = 11
                Grid.Rows(Cnt).Cells(Retu).Value = Format(Kento(Cnt).KuiH(0), "0.000")
                Retu = 12
                ' Column 12 and its header Label110 switch together. CalPtn 0 or 1 shows the moment
                ' M, and any other pattern shows the height h.
                If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then
                    Label110.Text = "M(kN･m)"
                    Grid.Rows(Cnt).Cells(Retu).Value = Format(Kento(Cnt).KuiM(0), "0.000")
                Else
                    Label110.Text = "h(m)"
                    Grid.Rows(Cnt).Cells(Retu).Value = Format(Kento(Cnt).KuiY(0), "0.000")
                End If
                Retu = 13
                ' Column 13 takes its verdict from KTAll with the same text and color rule as the
                ' other verdict columns.
                Grid.Rows(Cnt).Cells(Retu).Value = Hant(Kui結果一覧(Cnt).KTAll.Hnt)
                If Kui結果一覧(Cnt).KTAll.Hnt = 0 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(Cnt).KTAll.Hnt = 1 Then
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Cnt).Cells(Retu).Style.ForeColor = Color.Black
                End If
            End If
        Next Cnt
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 結果表　作成
    ''-------------------------------------------------------------------------------------
    Sub Make_Grid_応力度(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        ' The width settings below address columns 0 to 6, so the grid must have these seven
        ' columns before widths are set.
        Grid.Set_GridofRowCount_TxtAll(7)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False      '行番号消去
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' One row per section of every pile column, summed over Ou1Num. For example, RetuN = 2
        ' with Ou1Num {3, 2} gives 5 rows, in the same column-then-section order that Set_Grid_応力度
        ' writes them.
        Dim W_RowN As Integer = 0
        For Col_Cnt = 0 To Kui.RetuN - 1
            W_RowN += Kui結果一覧(CNo).Ou1Num(Col_Cnt)
        Next Col_Cnt

        Grid.RowCount = W_RowN
        ' Column 4 holds the comparison symbol, so it is centered.
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ''----------------------------------------------------------
        Dim GridWHi As Single = 1 'タイトル行高さ
        ' Both totals start at 1, so the control ends up one pixel larger than the sum of its
        ' parts. The widths here add to 331, giving a width of 332.
        Dim GridWWi As Single = 1

        'データグリッドビュー幅幅設定
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 49
        Grid.Columns(3).Width = 59
        Grid.Columns(4).Width = 33
        Grid.Columns(5).Width = 59
        Grid.Columns(6).Width = 34

        'データグリッドビュー幅計算
        For Retu = 0 To (Grid.ColumnCount - 1)
            GridWWi = GridWWi + Grid.Columns(Retu).Width
        Next Retu

        '行高さ設定
        For Gyou = 0 To (Grid.Rows.Count - 1)
            ' Every row is 19 pixels except the last, which is 20. Three rows give 1 + 19 + 19 +
            ' 20 = 59 for the height.
            If Gyou <> (Grid.Rows.Count - 1) Then
                Grid.Rows(Gyou).Height = 19
            Else
                Grid.Rows(Gyou).Height = 20
            End If
            GridWHi = GridWHi + Grid.Rows(Gyou).Height
        Next Gyou

        Grid.Width = GridWWi    'データグリッドビュー幅
        Grid.Height = GridWHi   'データグリッドビュー高さ
        ' Grid倍率 is called only after Width and Height hold their final values.
        Grid倍率(Grid)
        ''----------------------------------------------------------

        Grid.StandardTab = True
        ' Moving the current cell to (0, 0) and then clearing its selection leaves no cell
        ' highlighted. This needs the grid to have at least one row.
        Grid.CurrentCell = Grid(0, 0)                   'フォーカス解除
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 結果表　応力度　データセット
    ''-------------------------------------------------------------------------------------
    Sub Set_Grid_応力度(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        Dim Hant(2) As String
        Dim Fugou(2) As String

        Hant(0) = "OUT"
        Hant(1) = "OK"
        Hant(2) = "--"

        Fugou(0) = "＞"
        Fugou(1) = "≦"
        Fugou(2) = "--"

        ' Gyou is not reset per pile column, so the rows of all columns follow one another,
        ' matching the summed count from Make_Grid_応力度.
        Dim Gyou As Integer = 0
        For ColCnt = 0 To Kui.RetuN - 1
            For Cnt = 0 To Kui結果一覧(CNo).Ou1Num(ColCnt) - 1
                Grid.Rows(Gyou).Cells(0).Value = ColCnt + 1 & "列目"
                ' Label precedence: when OuryokuPtn is 0, section 0 is always "全断面", even if it is
                ' also the joint index. Otherwise, a section equal to Ou1TugiNo is "継手" and the
                ' rest are numbered from 1. For example, with Ou1TugiNo = 2 and OuryokuPtn ≠ 0,
                ' the rows read 断面1, 断面2, 継手.
                If Kui.OuryokuPtn = 0 And Cnt = 0 Then
                    Grid.Rows(Gyou).Cells(1).Value = "全断面"
                Else
                    If Cnt = Kui結果一覧(CNo).Ou1TugiNo(ColCnt) Then
                        Grid.Rows(Gyou).Cells(1).Value = "継手"
                    Else
                        Grid.Rows(Gyou).Cells(1).Value = "断面" & Cnt + 1
                    End If
                End If
                ' Hnt = -1 marks a section with no result. It must be caught here because Hant(-1)
                ' and Fugou(-1) would throw.
                If Kui結果一覧(CNo).Ou1(ColCnt, Cnt).Hnt = -1 Then
                    Grid.Rows(Gyou).Cells(2).Value = "----"
                    Grid.Rows(Gyou).Cells(3).Value = "----"
                    Grid.Rows(Gyou).Cells(4).Value = "--"
                    Grid.Rows(Gyou).Cells(5).Value = "----"
                    Grid.Rows(Gyou).Cells(6).Value = "--"
                    Grid.Rows(Gyou).Cells(6).Style.ForeColor = Color.Black
                Else
                    ' ZNo 0 shows compression and 1 shows tension. Any other value shows dashes,
                    ' while the numbers in the row are still printed.
                    If Kui結果一覧(CNo).Ou1(ColCnt, Cnt).ZNo = 0 Then
                        Grid.Rows(Gyou).Cells(2).Value = "圧縮"
                    ElseIf Kui結果一覧(CNo).Ou1(ColCnt, Cnt).ZNo = 1 Then
                        Grid.Rows(Gyou).Cells(2).Value = "引張"
                    Else
                        Grid.Rows(Gyou).Cells(2).Value = "----"
                    End If
                    Grid.Rows(Gyou).Cells(3).Value = Format(Kui結果一覧(CNo).Ou1(ColCnt, Cnt).VCal, "0.000")
                    ' Column 4 uses the "＞"/"≦" pair, selected by the same Hnt that drives the
                    ' verdict in column 6.
                    Grid.Rows(Gyou).Cells(4).Value = Fugou(Kui結果一覧(CNo).Ou1(ColCnt, Cnt).Hnt)
                    Grid.Rows(Gyou).Cells(5).Value = Format(Kui結果一覧(CNo).Ou1(ColCnt, Cnt).VKyo, "0.000")
                    Grid.Rows(Gyou).Cells(6).Value = Hant(Kui結果一覧(CNo).Ou1(ColCnt, Cnt).Hnt)
                    If Kui結果一覧(CNo).Ou1(ColCnt, Cnt).Hnt = 0 Then
                        Grid.Rows(Gyou).Cells(6).Style.ForeColor = Color.Red
                    ElseIf Kui結果一覧(CNo).Ou1(ColCnt, Cnt).Hnt = 1 Then
                        Grid.Rows(Gyou).Cells(6).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(Gyou).Cells(6).Style.ForeColor = Color.Black
                    End If
                End If
                Gyou += 1
            Next
        Next
    End Sub

    ''-------------------------------------------------------------------------------------
    '' DataGridView 根入れ検討結果 列セットアップ
    ''-------------------------------------------------------------------------------------
    Public Sub Make_Grid_根入れ(ByVal Grid As GARDENIA_GRID)
        ' Eight text columns, with widths set below for columns 0 to 7.
        Grid.Set_GridofRowCount_TxtAll(8)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False      '行番号消去
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' One row per pile column, plus a joint row when that column's TugiteUmu1 is 1 and
        ' Kui.NeireX(1) exceeds 0.001. For example, RetuN = 3, TugiteUmu1 {1, 0, 1} and NeireX(1)
        ' = 2.0 give 5 rows.
        Dim W_RowN As Integer = 0
        For Col_Cnt = 0 To Kui.RetuN - 1
            W_RowN += 1
            If TugiteUmu1(Col_Cnt) = 1 And Kui.NeireX(1) > 0.001 Then
                W_RowN += 1
            End If
        Next Col_Cnt
        ' CalPtn 3 or 4 overrides the count above with a single row.
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
            W_RowN = 1
        End If
        Grid.RowCount = W_RowN
        ' Column 3 carries the comparison symbol, so it is centered.
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ''----------------------------------------------------------
        Dim GridWHi As Single = 1 'タイトル行高さ
        ' The widths below add to 400, so the grid becomes 401 pixels wide.
        Dim GridWWi As Single = 1

        'データグリッドビュー幅幅設定
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 59
        Grid.Columns(3).Width = 33
        Grid.Columns(4).Width = 59
        Grid.Columns(5).Width = 59
        Grid.Columns(6).Width = 59
        Grid.Columns(7).Width = 34

        'データグリッドビュー幅計算
        For Retu = 0 To (Grid.ColumnCount - 1)
            GridWWi = GridWWi + Grid.Columns(Retu).Width
        Next Retu

        '行高さ設定
        For Gyou = 0 To (Grid.Rows.Count - 1)
            If Gyou <> (Grid.Rows.Count - 1) Then
                Grid.Rows(Gyou).Height = 19
            Else
                Grid.Rows(Gyou).Height = 20
            End If

            GridWHi = GridWHi + Grid.Rows(Gyou).Height
        Next Gyou

        Grid.Width = GridWWi    'データグリッドビュー幅
        Grid.Height = GridWHi   'データグリッドビュー高さ
        Grid倍率(Grid)
        ''----------------------------------------------------------

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)                   'フォーカス解除
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 根入れ検討結果　データセット
    ''-------------------------------------------------------------------------------------
    Sub Set_Grid_根入れ(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        Dim Hant(2) As String
        Dim Fugou(2) As String

        Hant(0) = "OUT"
        Hant(1) = "OK"
        Hant(2) = "--"

        ' The symbol pair is the reverse of the stress tables: here Hnt 0 shows "＜" and 1 shows
        ' "≧".
        Fugou(0) = "＜"
        Fugou(1) = "≧"
        Fugou(2) = "--"

        Dim Gyou As Integer = 0
        For Col_Cnt = 0 To Kui.RetuN - 1
            ' MaxCnt 0 writes one row for this pile column, and 1 adds a joint row. CalPtn 3 or 4,
            ' or NeireX(1) below 0.001, forces a single row, mirroring the counting in
            ' Make_Grid_根入れ.
            Dim MaxCnt As Integer = 0
            If TugiteUmu1(Col_Cnt) = 1 Then MaxCnt = 1
            If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                MaxCnt = 0
            Else
                If Kui.NeireX(1) < 0.001 Then MaxCnt = 0
            End If
            ' The second index into Ne1 is the same Cnt: entry 0 is the plain row labelled "---"
            ' and entry 1 is the joint row.
            For Cnt = 0 To MaxCnt
                Grid.Rows(Gyou).Cells(0).Value = Col_Cnt + 1 & "列目"
                If Cnt = 0 Then
                    Grid.Rows(Gyou).Cells(1).Value = "---"
                Else
                    Grid.Rows(Gyou).Cells(1).Value = "継手"
                End If

                Grid.Rows(Gyou).Cells(2).Value = Format(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).VCal, "0.000")
                Grid.Rows(Gyou).Cells(3).Value = Fugou(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).Hnt)

                ' With NeirePtn 1, or CalPtn 3 or 4, only VKyo goes to column 4 and columns 5 and
                ' 6 show dashes. Otherwise, columns 5 and 6 show VCal2 and VKyo2.
                If Kui.NeirePtn = 1 Or (Kui.CalPtn = 3 Or Kui.CalPtn = 4) Then
                    Grid.Rows(Gyou).Cells(4).Value = Format(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).VKyo, "0.000")
                    Grid.Rows(Gyou).Cells(5).Value = "------"
                    Grid.Rows(Gyou).Cells(6).Value = "------"
                Else
                    Grid.Rows(Gyou).Cells(5).Value = Format(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).VCal2, "0.000")
                    Grid.Rows(Gyou).Cells(6).Value = Format(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).VKyo2, "0.000")
                    ' In that second layout, column 4 shows VKyo only when Hnt is not 0. An OUT
                    ' row shows dashes there instead.
                    If Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).Hnt = 0 Then
                        Grid.Rows(Gyou).Cells(4).Value = "------"
                    Else
                        Grid.Rows(Gyou).Cells(4).Value = Format(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).VKyo, "0.000")
                    End If
                End If

                ' The verdict in column 7 uses the shared Hnt text and color rule.
                Grid.Rows(Gyou).Cells(7).Value = Hant(Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).Hnt)
                If Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).Hnt = 0 Then
                    Grid.Rows(Gyou).Cells(7).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(CNo).Ne1(Col_Cnt, Cnt).Hnt = 1 Then
                    Grid.Rows(Gyou).Cells(7).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Gyou).Cells(7).Style.ForeColor = Color.Black
                End If
                Gyou += 1
            Next Cnt
        Next Col_Cnt
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 水平力検討結果　作表 セットアップ　
    ''-------------------------------------------------------------------------------------
    Sub Make_Grid_Mmax1_2(ByVal Grid As GARDENIA_GRID)
        ' Five columns and one row per pile column.
        Grid.Set_GridofRowCount_TxtAll(5)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False      '行番号消去
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Grid.RowCount = Kui.RetuN
        ' Column 2 holds the symbol, so it is centered.
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ''----------------------------------------------------------
        Dim GridWHi As Single = 1 'タイトル行高さ
        ' The widths below add to 313, so the grid becomes 314 pixels wide.
        Dim GridWWi As Single = 1

        'データグリッドビュー幅幅設定
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 99
        Grid.Columns(2).Width = 33
        Grid.Columns(3).Width = 99
        Grid.Columns(4).Width = 34

        'データグリッドビュー幅計算
        For Retu = 0 To (Grid.ColumnCount - 1)
            GridWWi = GridWWi + Grid.Columns(Retu).Width
        Next Retu

        '行高さ設定
        For Gyou = 0 To (Grid.Rows.Count - 1)
            If Gyou <> (Grid.Rows.Count - 1) Then
                Grid.Rows(Gyou).Height = 19
            Else
                Grid.Rows(Gyou).Height = 20
            End If

            GridWHi = GridWHi + Grid.Rows(Gyou).Height
        Next Gyou

        Grid.Width = GridWWi    'データグリッドビュー幅
        Grid.Height = GridWHi   'データグリッドビュー高さ
        Grid倍率(Grid)
        ''----------------------------------------------------------

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)                   'フォーカス解除
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 水平力検討結果データセット
    ''-------------------------------------------------------------------------------------
    Sub Set_Grid_Mmax1_2(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        Dim Hant(2) As String
        Dim Fugou(2) As String

        Hant(0) = "OUT"
        Hant(1) = "OK"
        Hant(2) = "--"

        Fugou(0) = "＜"
        Fugou(1) = "≧"
        Fugou(2) = "--"

        ' Row index equals pile column index, matching the RetuN rows made by Make_Grid_Mmax1_2.
        For Col_Cnt = 0 To Kui.RetuN - 1
            Grid.Rows(Col_Cnt).Cells(0).Value = Col_Cnt + 1 & "列目"
            ' Only pile columns with TugiteUmu1 = 1 have Mmax1_21 values shown. Others get "--" in
            ' every cell, and their verdict color is reset to black.
            If TugiteUmu1(Col_Cnt) = 1 Then
                Grid.Rows(Col_Cnt).Cells(1).Value = Format(Kui結果一覧(CNo).Mmax1_21(Col_Cnt).VCal, "0.000")
                Grid.Rows(Col_Cnt).Cells(2).Value = Fugou(Kui結果一覧(CNo).Mmax1_21(Col_Cnt).Hnt)
                ' A negative VKyo is shown as "極値なし" instead of a number. The symbol and verdict
                ' are still taken from Hnt.
                If Kui結果一覧(CNo).Mmax1_21(Col_Cnt).VKyo < 0 Then
                    Grid.Rows(Col_Cnt).Cells(3).Value = "極値なし"
                Else
                    Grid.Rows(Col_Cnt).Cells(3).Value = Format(Kui結果一覧(CNo).Mmax1_21(Col_Cnt).VKyo, "0.000")
                End If
                Grid.Rows(Col_Cnt).Cells(4).Value = Hant(Kui結果一覧(CNo).Mmax1_21(Col_Cnt).Hnt)
                If Kui結果一覧(CNo).Mmax1_21(Col_Cnt).Hnt = 0 Then
                    Grid.Rows(Col_Cnt).Cells(4).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(CNo).Mmax1_21(Col_Cnt).Hnt = 1 Then
                    Grid.Rows(Col_Cnt).Cells(4).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Col_Cnt).Cells(4).Style.ForeColor = Color.Black
                End If
            Else
                Grid.Rows(Col_Cnt).Cells(1).Value = "--"
                Grid.Rows(Col_Cnt).Cells(2).Value = "--"
                Grid.Rows(Col_Cnt).Cells(3).Value = "--"
                Grid.Rows(Col_Cnt).Cells(4).Value = "--"
                Grid.Rows(Col_Cnt).Cells(4).Style.ForeColor = Color.Black
            End If
        Next Col_Cnt
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 鉛直支持力検討結果　作表 セットアップ　
    ''-------------------------------------------------------------------------------------
    Sub Make_Grid_支持力(ByVal Grid As GARDENIA_GRID)
        ' Six columns and one row per pile column. Column 3, the symbol column, is centered.
        Grid.Set_GridofRowCount_TxtAll(6)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False      '行番号消去
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Grid.RowCount = Kui.RetuN
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ''----------------------------------------------------------
        Dim GridWHi As Single = 1 'タイトル行高さ
        ' The widths below add to 282, so the grid becomes 283 pixels wide.
        Dim GridWWi As Single = 1

        'データグリッドビュー幅幅設定
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 59
        Grid.Columns(3).Width = 33
        Grid.Columns(4).Width = 59
        Grid.Columns(5).Width = 34

        'データグリッドビュー幅計算
        For Retu = 0 To (Grid.ColumnCount - 1)
            GridWWi = GridWWi + Grid.Columns(Retu).Width
        Next Retu

        '行高さ設定
        For Gyou = 0 To (Grid.Rows.Count - 1)
            If Gyou <> (Grid.Rows.Count - 1) Then
                Grid.Rows(Gyou).Height = 19
            Else
                Grid.Rows(Gyou).Height = 20
            End If

            GridWHi = GridWHi + Grid.Rows(Gyou).Height
        Next Gyou

        Grid.Width = GridWWi    'データグリッドビュー幅
        Grid.Height = GridWHi   'データグリッドビュー高さ
        Grid倍率(Grid)
        ''----------------------------------------------------------

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)                   'フォーカス解除
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 鉛直支持力検討結果　データセット
    ''-------------------------------------------------------------------------------------
    Sub Set_Grid_支持力(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        Dim Hant(2) As String
        Dim Fugou(2) As String

        Hant(0) = "OUT"
        Hant(1) = "OK"
        Hant(2) = "--"

        Fugou(0) = "＜"
        Fugou(1) = "≧"
        Fugou(2) = "--"

        ' When KisoPtn is 1 and Kento方法 is 2, the symbols flip to "＞"/"≦"; every other combination
        ' keeps "＜"/"≧". Hnt keeps the same meaning for the verdict either way.
        If Jo.KisoPtn = 1 And Jo.Kento方法 = 2 Then '杭
            Fugou(0) = "＞"
            Fugou(1) = "≦"
        End If

        For Col_Cnt = 0 To Kui.RetuN - 1
            Grid.Rows(Col_Cnt).Cells(0).Value = Col_Cnt + 1 & "列目"
            ' ZNo 0 shows push-in. Any other value, not only 1, shows pull-out.
            If Kui結果一覧(CNo).Si1(Col_Cnt).ZNo = 0 Then
                Grid.Rows(Col_Cnt).Cells(1).Value = "押込"
            Else
                Grid.Rows(Col_Cnt).Cells(1).Value = "引抜"
            End If
            Grid.Rows(Col_Cnt).Cells(2).Value = Format(Kui結果一覧(CNo).Si1(Col_Cnt).VCal, "0.000")
            Grid.Rows(Col_Cnt).Cells(3).Value = Fugou(Kui結果一覧(CNo).Si1(Col_Cnt).Hnt)
            ' Column 4 shows the absolute value of VKyo, so a negative value prints without its
            ' sign. VCal in column 2 is printed as stored.
            Grid.Rows(Col_Cnt).Cells(4).Value = Format(Math.Abs(Kui結果一覧(CNo).Si1(Col_Cnt).VKyo), "0.000")
            Grid.Rows(Col_Cnt).Cells(5).Value = Hant(Kui結果一覧(CNo).Si1(Col_Cnt).Hnt)
            If Kui結果一覧(CNo).Si1(Col_Cnt).Hnt = 0 Then
                Grid.Rows(Col_Cnt).Cells(5).Style.ForeColor = Color.Red
            ElseIf Kui結果一覧(CNo).Si1(Col_Cnt).Hnt = 1 Then
                Grid.Rows(Col_Cnt).Cells(5).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(Col_Cnt).Cells(5).Style.ForeColor = Color.Black
            End If
        Next Col_Cnt
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 杭頭部照査結果　作表 セットアップ　
    ''-------------------------------------------------------------------------------------
    Sub Make_Grid_杭頭部(ByVal Grid As GARDENIA_GRID)
        ' Five columns and one row per pile column. No column is centered in this table.
        Grid.Set_GridofRowCount_TxtAll(5)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False      '行番号消去
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Grid.RowCount = Kui.RetuN

        ''----------------------------------------------------------
        Dim GridWHi As Single = 1 'タイトル行高さ
        ' The widths below add to 325, so the grid becomes 326 pixels wide.
        Dim GridWWi As Single = 1

        'データグリッドビュー幅幅設定
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 69
        Grid.Columns(2).Width = 69
        Grid.Columns(3).Width = 69
        Grid.Columns(4).Width = 70

        'データグリッドビュー幅計算
        For Retu = 0 To (Grid.ColumnCount - 1)
            GridWWi = GridWWi + Grid.Columns(Retu).Width
        Next Retu

        '行高さ設定
        For Gyou = 0 To (Grid.Rows.Count - 1)
            If Gyou <> (Grid.Rows.Count - 1) Then
                Grid.Rows(Gyou).Height = 19
            Else
                Grid.Rows(Gyou).Height = 20
            End If

            GridWHi = GridWHi + Grid.Rows(Gyou).Height
        Next Gyou

        Grid.Width = GridWWi    'データグリッドビュー幅
        Grid.Height = GridWHi   'データグリッドビュー高さ
        Grid倍率(Grid)
        ''----------------------------------------------------------

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)                   'フォーカス解除
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''-------------------------------------------------------------------------------------
    '' ' 杭頭部照査結果　データセット
    ''-------------------------------------------------------------------------------------
    Sub Set_Grid_杭頭部(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        Dim Hant(2) As String
        Dim Fugou(2) As String

        ' Holds four verdict codes per pile column, sized from Kui.RetuN at the time of the call.
        ' Index i is shown in grid column i + 1.
        Dim KTHnt(3, Kui.RetuN - 1) As Integer

        Hant(0) = "OUT"
        Hant(1) = "OK"
        Hant(2) = "--"

        Fugou(0) = "＜"
        Fugou(1) = "≧"
        Fugou(2) = "--"

        For Col_Cnt = 0 To Kui.RetuN - 1
            ' With Kento方法 0, one code can merge several sub-results: any 0 gives 0 (OUT),
            ' otherwise any 1 gives 1 (OK), otherwise 2. For example, HntA1a = 1 and HntA1b = 2
            ' give 1, while HntA1a = 0 and HntA1b = 1 give 0.
            If Jo.Kento方法 = 0 Then
                If KT_Cal.HntA1a(CNo, Col_Cnt) = 0 Or KT_Cal.HntA1b(CNo, Col_Cnt) = 0 Then
                    KTHnt(0, Col_Cnt) = 0
                ElseIf KT_Cal.HntA1a(CNo, Col_Cnt) = 1 Or KT_Cal.HntA1b(CNo, Col_Cnt) = 1 Then
                    KTHnt(0, Col_Cnt) = 1
                Else
                    KTHnt(0, Col_Cnt) = 2
                End If
                KTHnt(1, Col_Cnt) = KT_Cal.HntA2f(CNo, Col_Cnt)
                KTHnt(2, Col_Cnt) = KT_Cal.HntA3(CNo, Col_Cnt)
                ' The fourth code merges four sub-results by the same rule, so a single 0 among
                ' them makes the whole column OUT.
                If KT_Cal.HntA4a(CNo, Col_Cnt) = 0 Or KT_Cal.HntA4b(CNo, Col_Cnt) = 0 Or KT_Cal.HntA4c1(CNo, Col_Cnt) = 0 Or KT_Cal.HntA4c2(CNo, Col_Cnt) = 0 Then
                    KTHnt(3, Col_Cnt) = 0
                ElseIf KT_Cal.HntA4a(CNo, Col_Cnt) = 1 Or KT_Cal.HntA4b(CNo, Col_Cnt) = 1 Or KT_Cal.HntA4c1(CNo, Col_Cnt) = 1 Or KT_Cal.HntA4c2(CNo, Col_Cnt) = 1 Then
                    KTHnt(3, Col_Cnt) = 1
                Else
                    KTHnt(3, Col_Cnt) = 2
                End If
            Else
                ' Any other Kento方法 copies HntK1 to HntK4 directly, one code per check.
                KTHnt(0, Col_Cnt) = KT_Cal.HntK1(CNo, Col_Cnt)
                KTHnt(1, Col_Cnt) = KT_Cal.HntK2(CNo, Col_Cnt)
                KTHnt(2, Col_Cnt) = KT_Cal.HntK3(CNo, Col_Cnt)
                KTHnt(3, Col_Cnt) = KT_Cal.HntK4(CNo, Col_Cnt)
            End If
        Next

        ' Each of the four codes becomes verdict text and color in grid columns 1 to 4 of this
        ' pile column's row.
        For Col_Cnt = 0 To Kui.RetuN - 1
            Grid.Rows(Col_Cnt).Cells(0).Value = Col_Cnt + 1 & "列目"
            For i = 0 To 3
                Grid.Rows(Col_Cnt).Cells(i + 1).Value = Hant(KTHnt(i, Col_Cnt))
                If KTHnt(i, Col_Cnt) = 0 Then
                    Grid.Rows(Col_Cnt).Cells(i + 1).Style.ForeColor = Color.Red
                ElseIf KTHnt(i, Col_Cnt) = 1 Then
                    Grid.Rows(Col_Cnt).Cells(i + 1).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(Col_Cnt).Cells(i + 1).Style.ForeColor = Color.Black
                End If
            Next i
        Next Col_Cnt
    End Sub

End Class
