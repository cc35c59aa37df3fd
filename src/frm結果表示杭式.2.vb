' Fills the result grids of a pile-foundation results form from shared result data, and lets the
' user step between study cases. Each Make_Grid_* method sizes the columns and rows and resizes
' the control to fit them. Each Set_Grid_* method then writes the per-row text and a coloured
' verdict for the case number it is given. Verdict codes index string arrays directly: 0 shows as
' OUT in red, 1 as OK in blue and 2 as "--" in black. The navigation buttons move NowCs through
' NextKentoNo, rebuild the grids that apply to the new case by calling Make before Set, and
' refresh the case labels.
Partial Public Class frm結果表示杭式
    Inherits System.Windows.Forms.Form

    '*****************************************************************************
    '　グリッドセット　支持力　
    '*****************************************************************************
    Public Sub Set_Grid_支持力(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        '
        Dim HNTMozi2 As String() = New String(2) {"OUT", "OK", "--"}
        ' Comparison symbols are indexed by the same Hnt code as the verdict text. By default code
        ' 0 shows "＜" and code 1 shows "≧". When KisoPtn is 1 and Kento方法 is 2, these two are
        ' replaced by "＞" and "≦".
        Dim HNTMozi3 As String() = New String(2) {"＜", "≧", "--"}
        If (Jo.KisoPtn = 1) And (Jo.Kento方法 = 2) Then
            HNTMozi3(0) = "＞"
            HNTMozi3(1) = "≦"
        End If
        ' The grid must already hold at least Kui.RetuN rows, because this loop writes to rows it
        ' does not create. The matching Make call is what sets the row count.
        For I = 0 To Kui.RetuN - 1
            Grid.Rows(I).Cells(0).Value = CStr(I + 1) & "列目"
            '×杭種別
            If Kui結果一覧(CNo).Si1(I).ZNo = 0 Then
                ' A ZNo of 0 labels the row 押込, and any other value labels it 引抜.
                Grid.Rows(I).Cells(1).Value = "押込"
            Else
                Grid.Rows(I).Cells(1).Value = "引抜"
            End If

            '×荷重　α1・Ra1
            Grid.Rows(I).Cells(2).Value = Format(Kui結果一覧(CNo).Si1(I).VCal, "0.000")
            ' Hnt is used directly as an array index here and in the next column, so it must be 0,
            ' 1 or 2. Any other value raises an index error.
            Grid.Rows(I).Cells(3).Value = HNTMozi3(Kui結果一覧(CNo).Si1(I).Hnt)

            '***　余力　***
            Grid.Rows(I).Cells(4).Value = Format(Math.Abs(Kui結果一覧(CNo).Si1(I).VKyo), "0.000")
            Grid.Rows(I).Cells(5).Value = HNTMozi2(Kui結果一覧(CNo).Si1(I).Hnt)

            '
            If Kui結果一覧(CNo).Si1(I).Hnt = 0 Then  'NG
                Grid.Rows(I).Cells(5).Style.ForeColor = Color.Red
            ElseIf Kui結果一覧(CNo).Si1(I).Hnt = 1 Then  'OK
                Grid.Rows(I).Cells(5).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(I).Cells(5).Style.ForeColor = Color.Black
            End If

        Next
    End Sub

    '*****************************************************************************
    '　グリッド　杭頭部最大曲げモーメント
    '*****************************************************************************
    Public Sub Make_Grid_杭頭部(ByVal Grid As GARDENIA_GRID)

        '*** データグリッドビュービットマップセット   1行5項目表現　Txt ***
        Grid.Set_GridofRowCount_TxtAll(5)

        '*** データグリッドビューヘッダー部　セット  ***
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        '*** 行数設定   ***
        Grid.RowCount = (Kui.RetuN)

        '***  JSCグリッド幅設定  ****
        Dim GridY As Single
        Dim GridX As Single
        ' Both totals start at 1, so the control ends up one pixel larger than the sum of its
        ' column widths and row heights.
        GridY = 1
        GridX = 1

        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 69
        Grid.Columns(2).Width = 69
        Grid.Columns(3).Width = 69
        Grid.Columns(4).Width = 70

        ' With the widths above, 1 + 48 + 69 + 69 + 69 + 70 gives a grid width of 326.
        For I = 0 To Grid.ColumnCount - 1
            GridX = GridX + Grid.Columns(I).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            ' The last row is 20 high and all other rows are 19. For RetuN = 3, the height is 1 +
            ' 19 + 19 + 20 = 59.
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20
            Else
                Grid.Rows(I).Height = 19
            End If

            GridY = GridY + Grid.Rows(I).Height
        Next

        Grid.Width = GridX
        Grid.Height = GridY

        Grid.StandardTab = True
        ' A current cell is assigned and then deselected, so the grid opens with no highlighted
        ' cell. This step needs at least one row and one column to exist.
        Grid.CurrentCell = Grid(0, 0)

        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    '*****************************************************************************
    '　グリッドセット　藤村式用　杭頭部最大曲げモーメント
    '*****************************************************************************
    Public Sub Set_Grid_杭頭部(ByVal Grid As GARDENIA_GRID, ByVal CNo As Integer)
        '
        Dim HNTMozi2(2) As String
        Dim HNTMozi3(2) As String
        ' The first index holds the four verdict columns, and the second index holds the pile row.
        Dim IKekka(3, Kui.RetuN - 1) As Integer

        HNTMozi2(0) = "OUT"
        HNTMozi2(1) = "OK"
        HNTMozi2(2) = "--"
        HNTMozi3(0) = "＜"
        HNTMozi3(1) = "≧"
        HNTMozi3(2) = "--"

        For I = 0 To Kui.RetuN - 1
            ' Under method 0, each combined column takes the worst of its sub-flags: any 0 gives
            ' 0, otherwise any 1 gives 1, otherwise 2. For example, HntA1a = 1 and HntA1b = 0 give
            ' 0 (OUT), while HntA1a = 2 and HntA1b = 1 give 1.
            If Jo.Kento方法 = 0 Then          '0:限界  1:余裕率
                If (KT_Cal.HntA1a(CNo, I) = 0) Or (KT_Cal.HntA1b(CNo, I) = 0) Then
                    IKekka(0, I) = 0
                ElseIf (KT_Cal.HntA1a(CNo, I) = 1) Or (KT_Cal.HntA1b(CNo, I) = 1) Then
                    IKekka(0, I) = 1
                Else
                    IKekka(0, I) = 2
                End If
                'バックデータより
                IKekka(1, I) = KT_Cal.HntA2f(CNo, I)
                IKekka(2, I) = KT_Cal.HntA3(CNo, I)
                If (KT_Cal.HntA4a(CNo, I) = 0) Or (KT_Cal.HntA4b(CNo, I) = 0) Or (KT_Cal.HntA4c1(CNo, I) = 0) Or (KT_Cal.HntA4c2(CNo, I) = 0) Then
                    IKekka(3, I) = 0
                ElseIf (KT_Cal.HntA4a(CNo, I) = 1) Or (KT_Cal.HntA4b(CNo, I) = 1) Or (KT_Cal.HntA4c1(CNo, I) = 1) Or (KT_Cal.HntA4c2(CNo, I) = 1) Then
                    IKekka(3, I) = 1
                Else
                    IKekka(3, I) = 2
                End If
            Else           '余裕率　仮定数値
                ' For any method other than 0, the four precomputed flags are copied unchanged.
                IKekka(0, I) = KT_Cal.HntK1(CNo, I)
                IKekka(1, I) = KT_Cal.HntK2(CNo, I)
                IKekka(2, I) = KT_Cal.HntK3(CNo, I)
                IKekka(3, I) = KT_Cal.HntK4(CNo, I)
            End If
        Next

        For I = 0 To Kui.RetuN - 1
            Grid.Rows(I).Cells(0).Value = CStr(I + 1) & "列目"

            For J = 0 To 3
                ' The IKekka values index HNTMozi2 directly, so they must be 0 to 2.
                Grid.Rows(I).Cells(J + 1).Value = HNTMozi2(IKekka(J, I))
                If IKekka(J, I) = 0 Then  'NG
                    Grid.Rows(I).Cells(J + 1).Style.ForeColor = Color.Red
                ElseIf IKekka(J, I) = 1 Then  'OK
                    Grid.Rows(I).Cells(J + 1).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(I).Cells(J + 1).Style.ForeColor = Color.Black
                End If
            Next
        Next
    End Sub

    '*****************************************************************************
    '　グリッド設定　負の周面摩擦　
    '*****************************************************************************
    Public Sub Make_Grid_負の周面摩擦(ByVal Grid As GARDENIA_GRID)

        '*** データグリッドビュービットマップセット   1行4項目表現　Txt ***
        Grid.Set_GridofRowCount_TxtAll(4)

        '*** データグリッドビューヘッダー部　セット  ***
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False

        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        '*** 行数設定   ***
        Grid.RowCount = (Kui.RetuN * 2)

        ' Column 1 holds the comparison symbol, so it is centred.
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '***  JSCグリッド幅設定  ****
        Dim GridY As Single
        Dim GridX As Single
        GridY = 1
        GridX = 1

        ' With these widths, the total grid width is 1 + 57 + 33 + 60 + 34 = 185.
        Grid.Columns(0).Width = 46 + 11
        Grid.Columns(1).Width = 35 - 2
        Grid.Columns(2).Width = 58 + 2
        Grid.Columns(3).Width = 36 - 2

        For I = 0 To Grid.ColumnCount - 1
            GridX = GridX + Grid.Columns(I).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20
            Else
                Grid.Rows(I).Height = 19
            End If

            GridY = GridY + Grid.Rows(I).Height
        Next

        Grid.Width = GridX
        Grid.Height = GridY

        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)

        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    '*****************************************************************************
    '　グリッド　負の周面摩擦力
    '*****************************************************************************
    Public Sub Set_Grid_負の周面摩擦(ByVal Grid As GARDENIA_GRID)
        ' Six labels are mapped by position, and the loop indexes them by pile row, so RetuN must
        ' not exceed 6 here.
        Dim LblName(5) As System.Windows.Forms.Label
        LblName(0) = LblName0 : LblName(1) = LblName1 : LblName(2) = LblName2
        LblName(3) = LblName3 : LblName(4) = LblName4 : LblName(5) = LblName5

        For I = 0 To Kui.RetuN - 1
            ' RetuSw of -1 marks a row with no study. Any other value is used as an index into
            ' Kento to show that study's name.
            If FuKekka.RetuSw(I) = -1 Then
                LblName(I).Text = "検討なし"
            Else
                LblName(I).Text = Kento(FuKekka.RetuSw(I)).Name
            End If
        Next

        '
        Dim HNTMozi2 As String() = New String(2) {"OUT", "OK", "--"}
        ' Unlike the support grid, these symbols are fixed and never swapped by method.
        Dim HNTMozi3 As String() = New String(2) {"＞", "≦", "--"}

        For I = 0 To Kui.RetuN - 1
            Dim RowIndex As Integer

            ' A row with no study gets blank values and "--" in both text columns, for both its
            ' head row and its tip row, in black.
            If FuKekka.RetuSw(I) = -1 Then  '検討なし
                '杭頭
                RowIndex = I * 2
                Grid.Rows(RowIndex).Cells(0).Value = ""
                Grid.Rows(RowIndex).Cells(1).Value = HNTMozi3(2)
                Grid.Rows(RowIndex).Cells(2).Value = ""
                Grid.Rows(RowIndex).Cells(3).Value = HNTMozi2(2)
                Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Black
                '杭先端
                RowIndex = I * 2 + 1
                Grid.Rows(RowIndex).Cells(0).Value = ""
                Grid.Rows(RowIndex).Cells(1).Value = HNTMozi3(2)
                Grid.Rows(RowIndex).Cells(2).Value = ""
                Grid.Rows(RowIndex).Cells(3).Value = HNTMozi2(2)
                Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Black
            Else '上記以外
                '杭頭
                RowIndex = I * 2
                ' The column order here is VKyo, symbol, VCal, verdict. This differs from the
                ' support grid, which shows VCal before the margin.
                Grid.Rows(RowIndex).Cells(0).Value = Format(FuKekka.RHnt1(I).VKyo, "0.000")
                Grid.Rows(RowIndex).Cells(1).Value = HNTMozi3(FuKekka.RHnt1(I).Hnt)
                Grid.Rows(RowIndex).Cells(2).Value = Format(FuKekka.RHnt1(I).VCal, "0.000")
                Grid.Rows(RowIndex).Cells(3).Value = HNTMozi2(FuKekka.RHnt1(I).Hnt)
                If FuKekka.RHnt1(I).Hnt = 0 Then  'NG
                    Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Red
                ElseIf FuKekka.RHnt1(I).Hnt = 1 Then  'OK
                    Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Black
                End If

                '杭先端
                RowIndex = I * 2 + 1
                Grid.Rows(RowIndex).Cells(0).Value = Format(FuKekka.RHnt2(I).VKyo, "0.000")
                Grid.Rows(RowIndex).Cells(1).Value = HNTMozi3(FuKekka.RHnt2(I).Hnt)
                Grid.Rows(RowIndex).Cells(2).Value = Format(FuKekka.RHnt2(I).VCal, "0.000")
                Grid.Rows(RowIndex).Cells(3).Value = HNTMozi2(FuKekka.RHnt2(I).Hnt)
                If FuKekka.RHnt2(I).Hnt = 0 Then  'NG
                    Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Red
                ElseIf FuKekka.RHnt2(I).Hnt = 1 Then  'OK
                    Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(RowIndex).Cells(3).Style.ForeColor = Color.Black
                End If
            End If
        Next

    End Sub

    '*****************************************************************************
    '　コンパネ　次の検討No検索　
    '　Sw＝1：次の検討NO　等
    '*****************************************************************************
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click, Button4.Click
        Dim BU As Button
        BU = CType(sender, System.Windows.Forms.Button)

        ' The sender is identified by control name: Button5 steps back and Button4 steps forward.
        If BU.Name = Button5.Name Then
            NowCs = NextKentoNo(-1, NowCs)
        ElseIf BU.Name = Button4.Name Then
            NowCs = NextKentoNo(1, NowCs)
        End If
        ' Each pair calls Make before Set, because Make sets the row count and layout that Set
        ' then writes into.
        Make_Grid_応力度(AeC_GRID応力度結果, NowCs)
        Set_Grid_応力度(AeC_GRID応力度結果, NowCs)
        Make_Grid_根入れ(AeC_GRID根入れ結果)
        Set_Grid_根入れ(AeC_GRID根入れ結果, NowCs)

        '限界状態設計法Ｍｍａｘ時
        If (Kui.TugiMmax2Sw = 1) And ((Kui.CalPtn = 0) Or ((Kui.CalPtn = 1) And (Kui.仮想固定点法Sw = 0))) Then  '通常仮想固定点法を使用した場合表示しない
            Make_Grid_Mmax1_2(AeC_GRIDMmax1_2結果)
            Set_Grid_Mmax1_2(AeC_GRIDMmax1_2結果, NowCs)
        End If

        ' SijiSw is indexed by the current KisoPtn, so the support grid is rebuilt only when that
        ' foundation pattern enables it.
        If Jo.SijiSw(Jo.KisoPtn) = 1 Then
            Make_Grid_支持力(AeC_GRID杭基礎支持力結果)
            Set_Grid_支持力(AeC_GRID杭基礎支持力結果, NowCs)
        End If

        ' The pile-head grid applies only when KisoPtn is 1 and KT_RootSw is 1. In that case
        ' Set_Grid_杭頭部 reads the KT_Cal flags for the new case.
        If Jo.KisoPtn = 1 And Kui.KT_RootSw = 1 Then
            Make_Grid_杭頭部(AeC_GRID杭頭部結果)
            Set_Grid_杭頭部(AeC_GRID杭頭部結果, NowCs)
        End If

        ' The labels are refreshed last, from the case number that is now current.
        SetCaseLabel(NowCs)
    End Sub

    '*****************************************************************************
    '　コンパネ　次の検討No検索　
    '　Sw＝1：次の検討NO　等
    '*****************************************************************************
    Public Function NextKentoNo(ByVal Sw As Integer, ByVal NowNum As Integer) As Integer
        ' The search scans cases 0 to 9 in the requested direction for the nearest case whose Sw
        ' is nonzero. For example, from NowNum = 2 with Kento(3).Sw = 0 and Kento(4).Sw = 1, the
        ' result is 4.
        If Sw = 1 Then      '次の検討番号を検索
            If NowNum = 9 Then
                NextKentoNo = NowNum
                Exit Function
            End If
            For I = NowNum + 1 To 9
                If Kento(I).Sw = 0 Then
                Else
                    NextKentoNo = I
                    Exit Function
                End If
            Next
        Else    '前の検討番号
            ' When stepping back from case 0 there is nothing earlier to search, so the result
            ' stays 0.
            If NowNum = 0 Then
                NextKentoNo = 0
                Exit Function
            End If
            For I = NowNum - 1 To 0 Step -1
                If Kento(I).Sw = 0 Then
                Else
                    NextKentoNo = I
                    Exit Function
                End If
            Next
        End If
        ' When no enabled case is found in that direction, the current number is returned
        ' unchanged and the display stays on the same case.
        NextKentoNo = NowNum
    End Function

    '*****************************************************************************
    '　コンパネ：検討ケースラベル　Set 
    '*****************************************************************************
    Private Sub SetCaseLabel(ByVal CNo As Integer)
        Dim CaseNo(9) As String
        CaseNo(0) = "No-1"
        CaseNo(1) = "No-2"
        CaseNo(2) = "No-3"
        CaseNo(3) = "No-4"
        CaseNo(4) = "No-5"
        CaseNo(5) = "No-6"
        CaseNo(6) = "No-7"
        CaseNo(7) = "No-8"
        CaseNo(8) = "No-9"
        CaseNo(9) = "No10"
        ' Clamping keeps the CaseNo index within 0 to 9. For example, 12 would display "No10". It
        ' affects only Label149.
        If CNo < 0 Then CNo = 0
        If CNo > 9 Then CNo = 9
        Label149.Text = CaseNo(CNo)
        Label14.Text = Kento(NowCs).Name
        ' A Hou of 0 shows "海→" in blue, and any other value shows "←陸" in chocolate.
        If Kento(NowCs).Hou = 0 Then
            Label15.Text = "海→"
            Label15.ForeColor = Color.Blue
        Else
            Label15.Text = "←陸"
            Label15.ForeColor = Color.Chocolate
        End If

    End Sub
    '*****************************************************************************
    '　フォーム　閉じる　
    '*****************************************************************************
    Private Sub Button閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button1.Click
        ' Both Button3 and Button1 are wired to this handler, and both simply close the form.
        Me.Close()
    End Sub

    '*****************************************************************************
    '　TabControl切替（表示 or 非表示）　
    '*****************************************************************************
    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl計算結果杭式.Selecting
        Dim tb As TabControl
        tb = CType(sender, System.Windows.Forms.TabControl)

        ' When either detail tab is being shown, the single control panel is moved onto that tab
        ' page, so one set of navigation controls serves both detail pages. Selecting the list tab
        ' leaves the panel where it is.
        If Not tb.SelectedTab.Name = TabPage一覧.Name Then
            If tb.SelectedTab.Name = TabPage詳細1.Name Or tb.SelectedTab.Name = TabPage詳細2.Name Then
                Me.Panelコンパネ.Parent = tb.SelectedTab
            End If
        End If

    End Sub
End Class
