' Fills a results form when it loads. It first takes the first case index in Kento whose Sw is
' nonzero as NowCs. For each result section it then calls a Make_Grid_ routine, which sets an
' AEC_GRID's column widths, row count and pixel size, followed by a Set_Grid_ routine that writes
' formatted values and red/blue/black OUT/OK marks into those rows. All data comes from shared
' state (Kento, Kui, Kui結果一覧, Jo, PrnKui, FuKekka), and switches in that state decide which panels
' are shown and which grids are built at all. Each Make call must run before its Set call, because
' Set writes into rows that Make created.
Partial Public Class frm結果表示杭式
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelMmax1_2 As System.Windows.Forms.Panel

    '呼び出し
    Private Sub frm結果表示杭_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'メインの検討している杭種別を探す
        For i As Integer = 0 To 9
            ' The scan stops at the first active case. If no case is active, NowCs keeps whatever
            ' value it already held.
            If Kento(i).Sw <> 0 Then
                NowCs = i
                Exit For
            End If
        Next

        SetCaseLabel(NowCs)             '括弧内の杭種別表示

        '一覧表の設定
        Call Make_Grid_一覧(AeC_GRID結果一覧杭基礎)
        ' The summary covers all ten case slots at once, so unlike the sections below it takes no
        ' case index.
        Call Set_Grid_一覧(AeC_GRID結果一覧杭基礎)

        '応力度の設定
        Call Make_Grid_応力度(AeC_GRID応力度結果, NowCs)
        ' The row count built by Make comes from Ou1Num of this same case, so Make and Set must
        ' get the same index or Set would address rows that do not exist.
        Call Set_Grid_応力度(AeC_GRID応力度結果, NowCs)

        '根入れ長の設定
        Call Make_Grid_根入れ(AeC_GRID根入れ結果)
        Call Set_Grid_根入れ(AeC_GRID根入れ結果, NowCs)

        'Mmax1/2の設定
        If Kui.TugiMmax2Sw = 1 And (Kui.CalPtn = 0 Or (Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 0)) Then
            ' The section is shown only when TugiMmax2Sw is 1 and either CalPtn is 0, or CalPtn is
            ' 1 with 仮想固定点法Sw 0. When it is hidden, its grid is never built.
            PanelMmax1_2.Visible = True
            Call Make_Grid_Mmax1_2(AeC_GRIDMmax1_2結果)
            Call Set_Grid_Mmax1_2(AeC_GRIDMmax1_2結果, NowCs)
        Else
            PanelMmax1_2.Visible = False
        End If

        '負の周面摩擦の設定
        If FuKekka.MainSw = 0 Then
            ' A MainSw of 0 hides the panel and skips building its grid entirely.
            Panel負の周面摩擦.Visible = False
        Else
            Panel負の周面摩擦.Visible = True

            Call Make_Grid_負の周面摩擦(AeC_GRID負の周面摩擦結果)
            Call Set_Grid_負の周面摩擦(AeC_GRID負の周面摩擦結果)

            ' These six-element arrays (indices 0 to 5) let the loops below reach the fixed
            ' designer panels by column index.
            Dim PanelR(5) As Panel
            Dim PanelName(5) As Panel
            Dim Panel式0(5) As Panel
            Dim Panel式1(5) As Panel

            PanelR(0) = PanelR0
            PanelR(1) = PanelR1
            PanelR(2) = PanelR2
            PanelR(3) = PanelR3
            PanelR(4) = PanelR4
            PanelR(5) = PanelR5

            PanelName(0) = PanelName0
            PanelName(1) = PanelName1
            PanelName(2) = PanelName2
            PanelName(3) = PanelName3
            PanelName(4) = PanelName4
            PanelName(5) = PanelName5

            Panel式0(0) = Panel式0_0
            Panel式0(1) = Panel式0_1
            Panel式0(2) = Panel式0_2
            Panel式0(3) = Panel式0_3
            Panel式0(4) = Panel式0_4
            Panel式0(5) = Panel式0_5

            Panel式1(0) = Panel式1_0
            Panel式1(1) = Panel式1_1
            Panel式1(2) = Panel式1_2
            Panel式1(3) = Panel式1_3
            Panel式1(4) = Panel式1_4
            Panel式1(5) = Panel式1_5

            For i As Integer = 0 To 5
                ' Everything is hidden first, and then only the first RetuN sets are shown. With
                ' RetuN = 3, panels 0 to 2 are visible and 3 to 5 hidden. The loop assumes RetuN
                ' is at most 6.
                PanelR(i).Visible = False
                PanelName(i).Visible = False
                Panel式0(i).Visible = False
                Panel式1(i).Visible = False
            Next

            For i As Integer = 0 To Kui.RetuN - 1
                PanelR(i).Visible = True
                PanelName(i).Visible = True
                Panel式0(i).Visible = True
                Panel式1(i).Visible = True
            Next

            ' Captions change only for Kento方法 values 0, 1 and 2. Any other value leaves the
            ' design-time texts.
            If Jo.Kento方法 = 0 Then
                LblRa.Text = "Ra(kN)"
                Lbl式1.Text = "①Ra ≦ 1/1.2Rp - Rnf,max"
                Lbl式2.Text = "②Ra ≦ σfAe - Rnf,max"

            ElseIf Jo.Kento方法 = 1 Then
                LblRa.Text = "Rad(kN)"
                Lbl式1.Text = "①Rad ≦ γRpRpk - Rnf,max"
                Lbl式2.Text = "②Rad ≦ γσfσfAe - Rnf,max"

            ElseIf Jo.Kento方法 = 2 Then
                LblRa.Text = "mSd/Rd"
                Lbl式1.Text = "①m1Sd1/Rd1≦1.0"
                Lbl式2.Text = "②m2Sd2/Rd2≦1.0"

            End If
        End If

        '支持力度
        If Jo.SijiSw(Jo.KisoPtn) = 0 Then
            ' A zero SijiSw for the current KisoPtn hides the panel and skips the grid. The same
            ' switch decides whether the summary grid shows SiAll.
            Panel支持力.Visible = False
        Else
            ' The default captions are set first. They are overridden only when KisoPtn is 1 and
            ' Kento方法 is 2, which also blanks LblSJVKyo.
            LblSJVCal.Text = "Ra"
            LblSJVKyo.Text = "R"
            If Jo.KisoPtn = 1 And Jo.Kento方法 = 2 Then
                LblSJVCal.Text = "mSd/Rd"
                LblSJVKyo.Text = ""
            End If
            Panel支持力.Visible = True

            Call Make_Grid_支持力(AeC_GRID杭基礎支持力結果)
            Call Set_Grid_支持力(AeC_GRID杭基礎支持力結果, NowCs)

        End If

        '杭頭部
        If Jo.KisoPtn = 2 Or Kui.KT_RootSw = 0 Then
            ' The section is hidden, and its grid not built, when KisoPtn is 2 or KT_RootSw is 0.
            Panel杭頭部.Visible = False
        Else
            Panel杭頭部.Visible = True

            Call Make_Grid_杭頭部(AeC_GRID杭頭部結果)
            Call Set_Grid_杭頭部(AeC_GRID杭頭部結果, NowCs)
        End If

    End Sub

    ''''''''''''一覧表''''''''''''
    Sub Make_Grid_一覧(ByVal Grid As AEC_GRID)

        ' Columns 0 to 13 are addressed below, so the grid must have at least 14 columns after
        ' this call.
        Grid.Set_GridofRowCount_TxtAll(14)

        Grid.RowHeadersWidth = 45

        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12

        '列タイトルを削除
        Grid.ColumnHeadersVisible = False

        '行数を10に設定する
        Grid.RowCount = 10

        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        ' Both totals start at 1, so the control ends one pixel larger than the sum of its column
        ' widths and row heights.
        Dim gridHigh As Single = 1
        Dim gridWide As Single = 1

        Grid.Columns(0).Width = 132
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 47
        Grid.Columns(3).Width = 47
        Grid.Columns(4).Width = 69
        Grid.Columns(5).Width = 60
        Grid.Columns(6).Width = 33
        Grid.Columns(7).Width = 44
        Grid.Columns(8).Width = 33
        Grid.Columns(9).Width = 47
        Grid.Columns(10).Width = 60
        Grid.Columns(11).Width = 60
        Grid.Columns(12).Width = 60
        Grid.Columns(13).Width = 48

        ' With 14 columns the widths sum to 784, so Grid.Width becomes 785.
        For i As Integer = 0 To Grid.ColumnCount - 1
            gridWide = gridWide + Grid.Columns(i).Width
        Next

        ' The last row is one pixel taller than the others. For the 10 rows here the height is
        ' 9×19 + 20 + 1 = 192.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If
            gridHigh = gridHigh + Grid.Rows(i).Height
        Next

        Grid.Width = CInt(gridWide)
        Grid.Height = CInt(gridHigh)

        Grid.StandardTab = True
        ' Assigning a current cell and then clearing the selection removes the default highlight.
        ' This needs at least one row and one column.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    Sub Set_Grid_一覧(ByVal Grid As AEC_GRID)

        ' HouHani is indexed by Hou, so Hou must be 0 or 1. GTxt and GRatio are indexed by Hnt,
        ' where 0 means OUT with "＞", 1 means OK with "≦", and 2 means "--".
        Dim HouHani As String() = New String(1) {"海→", "←陸"}
        Dim GTxt As String() = New String(2) {"OUT", "OK", "--"}
        Dim GRatio As String() = New String(2) {"＞", "≦", "--"}

        ' The row index equals the case index, so an inactive case leaves an empty row rather than
        ' closing the gap.
        For i As Integer = 0 To 9
            If Kento(i).Sw <> 0 Then
                Grid.Rows(i).Cells(0).Value = Kento(i).Name
                Grid.Rows(i).Cells(1).Value = HouHani(Kento(i).Hou)
                If Kento(i).Hou = 0 Then
                    Grid.Rows(i).Cells(1).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(1).Style.ForeColor = Color.Chocolate
                End If

                Dim cnt As Integer = 2
                ' Hnt 0 is drawn red and Hnt 1 blue; any other value is black. The same pattern
                ' repeats for columns 3, 4, 8, 9 and 13.
                Grid.Rows(i).Cells(cnt).Value = GTxt(Kui結果一覧(i).OuAll.Hnt)
                If Kui結果一覧(i).OuAll.Hnt = 0 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(i).OuAll.Hnt = 1 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Black
                End If

                cnt = 3
                Grid.Rows(i).Cells(cnt).Value = GTxt(Kui結果一覧(i).NeAll.Hnt)
                If Kui結果一覧(i).NeAll.Hnt = 0 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(i).NeAll.Hnt = 1 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Black
                End If

                cnt = 4
                Grid.Rows(i).Cells(cnt).Value = GTxt(Kui結果一覧(i).Mmax1_2All.Hnt)
                If Kui結果一覧(i).Mmax1_2All.Hnt = 0 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(i).Mmax1_2All.Hnt = 1 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Black
                End If

                cnt = 5
                ' Columns 5 to 8 form one comparison: the calculated value, a sign, the limit and
                ' the verdict. A single Hnt drives both the sign and the verdict, so they always
                ' agree.
                Grid.Rows(i).Cells(cnt).Value = Format(Kui結果一覧(i).HeAll.VCal, "0.000")

                cnt = 6
                Grid.Rows(i).Cells(cnt).Value = GRatio(Kui結果一覧(i).HeAll.Hnt)

                cnt = 7
                Grid.Rows(i).Cells(cnt).Value = Format(Kui結果一覧(i).HeAll.VKyo, "0.000")

                cnt = 8
                Grid.Rows(i).Cells(cnt).Value = GTxt(Kui結果一覧(i).HeAll.Hnt)
                If Kui結果一覧(i).HeAll.Hnt = 0 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(i).HeAll.Hnt = 1 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Black
                End If

                cnt = 9
                ' Only a SijiSw value of exactly 1 shows SiAll. Any other value writes "--" and
                ' leaves the cell colour untouched.
                If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                    Grid.Rows(i).Cells(cnt).Value = GTxt(Kui結果一覧(i).SiAll.Hnt)
                    If Kui結果一覧(i).SiAll.Hnt = 0 Then
                        Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Red
                    ElseIf Kui結果一覧(i).SiAll.Hnt = 1 Then
                        Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Black
                    End If
                Else '指示なし
                    Grid.Rows(i).Cells(cnt).Value = GTxt(2)
                End If

                If (Jo.Kento方法 = 0) Then
                    ' The label does not depend on i, so each pass writes the same text. It is
                    ' only reached when some case is active.
                    Lbl作用力.Text = "作用力 幅" & Format(Kui.FnlJyudanKankaku, "0.000") & "m当たり"
                Else
                    Lbl作用力.Text = "作用力(特性値) 幅" & Format(Kui.FnlJyudanKankaku, "0.000") & "m当たり"
                End If

                cnt = 10
                ' Only element 0 of KuiV, KuiH, KuiM and KuiY is shown for each case.
                Grid.Rows(i).Cells(cnt).Value = Format(Kento(i).KuiV(0), "0.000")

                cnt = 11
                Grid.Rows(i).Cells(cnt).Value = Format(Kento(i).KuiH(0), "0.000")

                cnt = 12
                ' For CalPtn 0 or 1 the column shows KuiM under an M header. For any other value
                ' it shows KuiY under an h header.
                If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then
                    Label43.Text = "M(kN･m)"
                    Grid.Rows(i).Cells(cnt).Value = Format(Kento(i).KuiM(0), "0.000")
                Else
                    Label43.Text = "h(m)"
                    Grid.Rows(i).Cells(cnt).Value = Format(Kento(i).KuiY(0), "0.000")
                End If

                cnt = 13
                Grid.Rows(i).Cells(cnt).Value = GTxt(Kui結果一覧(i).KTAll.Hnt)
                If Kui結果一覧(i).KTAll.Hnt = 0 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(i).KTAll.Hnt = 1 Then
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(cnt).Style.ForeColor = Color.Black
                End If
            End If

        Next

    End Sub

    ''''''''''''''''''''応力度''''''''''''''''''''
    Sub Make_Grid_応力度(ByVal Grid As AEC_GRID, ByVal CNo As Integer)

        Grid.Set_GridofRowCount_TxtAll(7)

        Grid.RowHeadersWidth = 45

        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12

        '列タイトルを削除
        Grid.ColumnHeadersVisible = False

        '行数を検討列数とする
        Dim RNum As Integer = 0
        ' The row count is the sum of Ou1Num over the first RetuN columns. For example, RetuN 2
        ' with Ou1Num 3 and 2 gives 5 rows.
        For i As Integer = 0 To Kui.RetuN - 1
            RNum = RNum + Kui結果一覧(CNo).Ou1Num(i)
        Next
        Grid.RowCount = RNum

        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim gridHigh As Single = 1
        Dim gridWide As Single = 1

        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 49
        Grid.Columns(3).Width = 59
        Grid.Columns(4).Width = 33
        Grid.Columns(5).Width = 59
        Grid.Columns(6).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            gridWide = gridWide + Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If
            gridHigh = gridHigh + Grid.Rows(i).Height
        Next

        Grid.Width = CInt(gridWide)
        Grid.Height = CInt(gridHigh)

        Grid.StandardTab = True
        ' If the sum above is 0, the grid has no rows and Grid(0, 0) has no cell to select.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    Sub Set_Grid_応力度(ByVal Grid As AEC_GRID, ByVal CNo As Integer)

        Dim GTxt As String() = New String(2) {"OUT", "OK", "--"}
        Dim GRatio As String() = New String(2) {"＞", "≦", "--"}

        ' RCNT is a flat row index that runs through the sections of every column in turn, so the
        ' nested loops write exactly the rows counted in Make_Grid_応力度.
        Dim RCNT As Integer = 0
        For i As Integer = 0 To Kui.RetuN - 1
            For j As Integer = 0 To Kui結果一覧(CNo).Ou1Num(i) - 1
                Grid.Rows(RCNT).Cells(0).Value = i + 1 & "列目"
                ' When OuryokuPtn is 0, the first section is labelled 全断面 regardless of Ou1TugiNo.
                ' Otherwise the row matching Ou1TugiNo is 継手 and the rest are numbered from j.
                ' With Ou1TugiNo 1 the labels are 断面1, 継手, 断面3.
                If Kui.OuryokuPtn = 0 And j = 0 Then
                    Grid.Rows(RCNT).Cells(1).Value = "全断面"
                Else
                    If j = Kui結果一覧(CNo).Ou1TugiNo(i) Then
                        Grid.Rows(RCNT).Cells(1).Value = "継手"
                    Else
                        Grid.Rows(RCNT).Cells(1).Value = "断面" & j + 1
                    End If
                End If

                ' ZNo 0 is shown as 圧縮 and ZNo 1 as 引張. Any other value shows dashes.
                If Kui結果一覧(CNo).Ou1(i, j).ZNo = 0 Then
                    Grid.Rows(RCNT).Cells(2).Value = "圧縮"
                ElseIf Kui結果一覧(CNo).Ou1(i, j).ZNo = 1 Then
                    Grid.Rows(RCNT).Cells(2).Value = "引張"
                Else
                    Grid.Rows(RCNT).Cells(2).Value = "----"
                End If
                Grid.Rows(RCNT).Cells(3).Value = Format(Kui結果一覧(CNo).Ou1(i, j).VCal, "0.000")
                Grid.Rows(RCNT).Cells(4).Value = GRatio(Kui結果一覧(CNo).Ou1(i, j).Hnt)
                Grid.Rows(RCNT).Cells(5).Value = Format(Kui結果一覧(CNo).Ou1(i, j).VKyo, "0.000")

                Grid.Rows(RCNT).Cells(6).Value = GTxt(Kui結果一覧(CNo).Ou1(i, j).Hnt)
                If Kui結果一覧(CNo).Ou1(i, j).Hnt = 0 Then
                    Grid.Rows(RCNT).Cells(6).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(CNo).Ou1(i, j).Hnt = 1 Then
                    Grid.Rows(RCNT).Cells(6).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(RCNT).Cells(6).Style.ForeColor = Color.Black
                End If

                RCNT = RCNT + 1
            Next
        Next

    End Sub

    ''''''''根入れ長''''''''
    Sub Make_Grid_根入れ(ByVal Grid As AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(8)

        Grid.RowHeadersWidth = 45

        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12

        '列タイトルを削除
        Grid.ColumnHeadersVisible = False

        '行数を検討列数とする
        Dim RNum As Integer = 0
        ' Each column gets one row, plus a 継手 row when TugiteUmu1 is 1 and NeireX(1) exceeds
        ' 0.001. For example, RetuN 2 with a joint only on the first column gives 3 rows.
        For i As Integer = 0 To Kui.RetuN - 1
            RNum = RNum + 1
            If PrnKui.TugiteUmu1(i) = 1 And Kui.NeireX(1) > 0.001 Then RNum = RNum + 1
        Next

        '土留先端
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then RNum = 1

        ' For CalPtn 3 or 4, the count computed above is replaced by a single row.
        Grid.RowCount = RNum

        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        Dim gridHigh As Single = 1
        Dim gridWide As Single = 1

        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 59
        Grid.Columns(3).Width = 33
        Grid.Columns(4).Width = 59
        Grid.Columns(5).Width = 59
        Grid.Columns(6).Width = 59
        Grid.Columns(7).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            gridWide = gridWide + Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If
            gridHigh = gridHigh + Grid.Rows(i).Height
        Next

        Grid.Width = CInt(gridWide)
        Grid.Height = CInt(gridHigh)

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub


    Sub Set_Grid_根入れ(ByVal Grid As AEC_GRID, ByVal CNo As Integer)

        Dim GTxt As String() = New String(2) {"OUT", "OK", "--"}
        ' The signs are reversed relative to the other grids. Here Hnt 1 (OK) shows "≧" and Hnt 0
        ' (OUT) shows "＜".
        Dim GRatio As String() = New String(2) {"＜", "≧", "--"}
        '継手の列数の設定

        Dim RCNT As Integer = 0
        For i As Integer = 0 To Kui.RetuN - 1

            ' MaxCnt is the last j written for this column. A value of 1 adds a 継手 row after the
            ' base row, and 0 writes the base row only.
            Dim MaxCnt As Integer = 0
            If PrnKui.TugiteUmu1(i) = 1 Then
                MaxCnt = 1
            End If

            ' CalPtn 3 or 4, or a NeireX(1) below 0.001, cancels the 継手 row even when TugiteUmu1
            ' is 1.
            If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                MaxCnt = 0
            Else
                If Kui.NeireX(1) < 0.001 Then
                    MaxCnt = 0
                End If
            End If

            For j As Integer = 0 To MaxCnt
                Grid.Rows(RCNT).Cells(0).Value = i + 1 & "列目"
                If j = 0 Then
                    Grid.Rows(RCNT).Cells(1).Value = "---"
                Else
                    Grid.Rows(RCNT).Cells(1).Value = "継手"
                End If

                Grid.Rows(RCNT).Cells(2).Value = Format(Kui結果一覧(CNo).Ne1(i, j).VCal, "0.000")
                Grid.Rows(RCNT).Cells(3).Value = GRatio(Kui結果一覧(CNo).Ne1(i, j).Hnt)

                ' With NeirePtn 1 or CalPtn 3/4, only VKyo is shown, and columns 5 and 6 are
                ' dashed. Otherwise VCal2 and VKyo2 fill columns 5 and 6, and column 4 shows VKyo
                ' only when Hnt is nonzero.
                If Kui.NeirePtn = 1 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    Grid.Rows(RCNT).Cells(4).Value = Format(Kui結果一覧(CNo).Ne1(i, j).VKyo, "0.000")
                    Grid.Rows(RCNT).Cells(5).Value = "------"
                    Grid.Rows(RCNT).Cells(6).Value = "------"
                Else
                    Grid.Rows(RCNT).Cells(5).Value = Format(Kui結果一覧(CNo).Ne1(i, j).VCal2, "0.000")
                    Grid.Rows(RCNT).Cells(6).Value = Format(Kui結果一覧(CNo).Ne1(i, j).VKyo2, "0.000")
                    If Kui結果一覧(CNo).Ne1(i, j).Hnt = 0 Then
                        Grid.Rows(RCNT).Cells(4).Value = "------"
                    Else
                        Grid.Rows(RCNT).Cells(4).Value = Format(Kui結果一覧(CNo).Ne1(i, j).VKyo, "0.000")
                    End If
                End If
                Grid.Rows(RCNT).Cells(7).Value = GTxt(Kui結果一覧(CNo).Ne1(i, j).Hnt)

                If Kui結果一覧(CNo).Ne1(i, j).Hnt = 0 Then
                    Grid.Rows(RCNT).Cells(7).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(CNo).Ne1(i, j).Hnt = 1 Then
                    Grid.Rows(RCNT).Cells(7).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(RCNT).Cells(7).Style.ForeColor = Color.Black
                End If
                RCNT = RCNT + 1
            Next

        Next

    End Sub


    Sub Make_Grid_Mmax1_2(ByVal Grid As AEC_GRID)

        ' Five columns are sized below, and the grid has one row per column of the structure.
        Grid.Set_GridofRowCount_TxtAll(5)

        Grid.RowHeadersWidth = 45

        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12

        '列タイトルを削除
        Grid.ColumnHeadersVisible = False

        '行数を検討列数とする
        Grid.RowCount = Kui.RetuN

        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' With RetuN 2 the height is 19 + 20 + 1 = 40, and the width is 48 + 99 + 33 + 99 + 34 + 1
        ' = 314.
        Dim gridHigh As Single = 1
        Dim gridWide As Single = 1

        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 99
        Grid.Columns(2).Width = 33
        Grid.Columns(3).Width = 99
        Grid.Columns(4).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            gridWide = gridWide + Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If

            gridHigh = gridHigh + Grid.Rows(i).Height
        Next

        Grid.Width = CInt(gridWide)
        Grid.Height = CInt(gridHigh)

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    Sub Set_Grid_Mmax1_2(ByVal Grid As AEC_GRID, ByVal CNo As Integer)

        Dim GTxt As String() = New String(2) {"OUT", "OK", "--"}
        Dim GRatio As String() = New String(2) {"＜", "≧", "--"}
        For i As Integer = 0 To Kui.RetuN - 1
            Grid.Rows(i).Cells(0).Value = i + 1 & "列目"
            ' Columns without a joint get dashes in every cell, with a black verdict.
            If PrnKui.TugiteUmu1(i) = 1 Then
                Grid.Rows(i).Cells(1).Value = Format(Kui結果一覧(CNo).Mmax1_21(i).VCal, "0.000")
                Grid.Rows(i).Cells(2).Value = GRatio(Kui結果一覧(CNo).Mmax1_21(i).Hnt)
                ' A negative VKyo is shown as 極値なし instead of a number. Hnt still sets the sign
                ' and the verdict.
                If Kui結果一覧(CNo).Mmax1_21(i).VKyo < 0 Then
                    Grid.Rows(i).Cells(3).Value = "極値なし"
                Else
                    Grid.Rows(i).Cells(3).Value = Format(Kui結果一覧(CNo).Mmax1_21(i).VKyo, "0.000")
                End If
                Grid.Rows(i).Cells(4).Value = GTxt(Kui結果一覧(CNo).Mmax1_21(i).Hnt)

                If Kui結果一覧(CNo).Mmax1_21(i).Hnt = 0 Then
                    Grid.Rows(i).Cells(4).Style.ForeColor = Color.Red
                ElseIf Kui結果一覧(CNo).Mmax1_21(i).Hnt = 1 Then
                    Grid.Rows(i).Cells(4).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells(4).Style.ForeColor = Color.Black
                End If

            Else
                Grid.Rows(i).Cells(1).Value = "--"
                Grid.Rows(i).Cells(2).Value = "--"
                Grid.Rows(i).Cells(3).Value = "--"
                Grid.Rows(i).Cells(4).Value = "--"
                Grid.Rows(i).Cells(4).Style.ForeColor = Color.Black
            End If
        Next

    End Sub

    Sub Make_Grid_支持力(ByVal Grid As AEC_GRID)

        ' The six columns sized below give a width of 283. Rows equal RetuN, so RetuN 3 yields a
        ' height of 19 + 19 + 20 + 1 = 59.
        Grid.Set_GridofRowCount_TxtAll(6)

        Grid.RowHeadersWidth = 45

        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12

        '列タイトルを削除
        Grid.ColumnHeadersVisible = False

        '行数を検討列数とする
        Grid.RowCount = Kui.RetuN

        ' Column 3 is narrow and centred, matching the sign columns of the other grids.
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim gridHigh As Single = 1
        Dim gridWide As Single = 1

        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 59
        Grid.Columns(3).Width = 33
        Grid.Columns(4).Width = 59
        Grid.Columns(5).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            gridWide = gridWide + Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If
            gridHigh = gridHigh + Grid.Rows(i).Height
        Next

        Grid.Width = CInt(gridWide)
        Grid.Height = CInt(gridHigh)

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

End Class
