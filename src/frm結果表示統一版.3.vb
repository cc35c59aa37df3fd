' Shows calculation results in grids, diagram panels and labels, scaled to match the font scaling
' that WinForms applies. ScaleControl stores the scale factor in the shared 倍率. The constructor
' and Grid倍率 use it to enlarge sizes that were chosen in pixels at factor 1. Load copies settings
' from Hensu into this form and sets label text by check method. It fills the colour table, picks
' the first active case as NowCs, and removes tabs depending on Hensu.Jo.KisoPtn. Each grid is
' then built by its Make_Grid_ routine before its Set_Grid_ routine fills it for NowCs.
Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Make_Grid_根入れ and Make_Grid_応力度 set up these two grids in Load, and only when
    ''' Hensu.Jo.KisoPtn is nonzero.
    ''' </summary>
    Friend WithEvents AeC_GRID根入れ結果 As AEC_GRID
    Friend WithEvents AeC_GRID応力度結果 As AEC_GRID

    ''' <summary>
    ''' 倍率 is Shared and starts at (1,1), so the sizes below use whatever factor ScaleControl last
    ''' recorded on any instance.
    ''' </summary>
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' Integer assignment rounds half to even: with 倍率 = (1.25, 1.25), 830 × 1.25 = 1037.5
        ' gives 1038, and 758 × 1.25 = 947.5 gives 948.
        Dim 横幅 As Integer = 830 * 倍率.Width
        Dim 縦幅 As Integer = (888 - 130) * 倍率.Height

        ' The window is 830 × 758, times 倍率. The picture is 40 narrower, the grid panel sits directly below it,
        ' and the command panel's right edge lines up with the picture's right edge.
        PicKekka.Size = New System.Drawing.Size(横幅 - 40, 291)
        ' The picture height 291 is never scaled, but the grid panel height below is, so only the
        ' panel grows with the font.
        Panelグリッド全体.Top = PicKekka.Top + PicKekka.Height
        Panelグリッド全体.Height = 390 * 倍率.Height
        ' The 10-pixel offset from the grid panel's top is not scaled.
        Panel拡大等コマンド.Top = Panelグリッド全体.Top + 10

        Panel拡大等コマンド.Left = PicKekka.Left + PicKekka.Width - Panel拡大等コマンド.Width

        Me.Size = New System.Drawing.Size(横幅, 縦幅)

    End Sub

#Region "グローバル変数"

    ''' <summary>
    ''' Load replaces this array with a copy of Hensu.Blk, so its 11-element size only holds until
    ''' Load runs.
    ''' </summary>
    Dim Blk(10) As HensuC.Block_Para

    ''' <summary>
    ''' Stays at -1 until Load sets it to 1, just before Load calls the Resize handler directly.
    ''' </summary>
    Dim LoadSw As Integer = -1
    Dim mb_MouseEditMode As Integer = -1
    Dim Mouse_sw As Integer = -1

    Dim Raber_DispSW As Boolean = False     '杭配置図ラバー線描画スイッチ

    ''' <summary>
    ''' Has 41 slots, indexes 0 to 40, filled in Load.
    ''' </summary>
    Dim PZuColor(40) As Color
    ''' <summary>
    ''' Load gives each of the 11 slots its own new GraphicsPath.
    ''' </summary>
    Dim SmlBlk(10) As Drawing2D.GraphicsPath

    'ズーム用　変数

    Shared 倍率 As New SizeF(1, 1)      'AutoScaleMode.Font がデザイナの部品に掛けた倍率 (Mono のフォントでは 1 を超える)

    ''' <summary>
    ''' WinForms autoscaling calls this with the factor it applies to designer sizes. Storing it
    ''' first lets the constructor and the Shared Grid倍率 scale hand-set pixel sizes by the same
    ''' amount.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        倍率 = factor
        MyBase.ScaleControl(factor, specified)
    End Sub

#End Region

#Region "画面初期ロード"

    Private Sub frm結果表示統一版_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Copies the shared settings into this form's variables, and the rest of Load reads these
        ' copies.
        CFileVer = Hensu.CFileVer
        Kyo_PATH = Hensu.Kyo_PATH
        Myu = Hensu.Myu
        TenbaLv = Hensu.TenbaLv
        TeimenLv = Hensu.TeimenLv


        ' Array.Clone makes a new array but a shallow copy, so if Block_Para is a reference type
        ' its elements are still shared with Hensu.Blk.
        Blk = DirectCast(Hensu.Blk.Clone, HensuC.Block_Para())

        BlkNum = Hensu.BlkNum
        Anzen = Hensu.Anzen
        ' The support switch is chosen by the current foundation pattern index.
        SijiSw = Hensu.Jo.SijiSw(Hensu.Jo.KisoPtn)

        BishopOutSw = Hensu.BishopOutSw
        TenHensinSw = Hensu.TenHensinSw

        Kento方法 = Hensu.Jo.Kento方法


        TeigenSw = Hensu.Doa.TeigenSw

        ' Method 0 labels the sliding and overturning columns as safety factors. Any other method
        ' blanks them and shows "(特性値)" instead.
        If Kento方法 = 0 Then '安全率
            LblKatuAll.Text = "安全率" : LblKatu1.Text = "安全率"

            If TenHensinSw = 0 Then
                lblTenAll.Text = "安全率"
                lblTen1.Text = "安全率"

            Else
                lblTenAll.Text = "B/6or3"
                lblTen1.Text = "B/6or3"
            End If

            Lbl特性値.Text = ""
        Else
            LblKatuAll.Text = "" : LblKatu1.Text = ""
            lblTenAll.Text = "" : lblTen1.Text = ""
            Lbl特性値.Text = "(特性値)"
        End If

        Dim k As Integer
        ' Every slot starts white, so indexes never assigned below (0–2, 4, 6, 23–38, 40) stay
        ' white.
        For k = 0 To PZuColor.GetLength(0) - 1
            PZuColor(k) = Color.White
        Next
        PZuColor(3) = Color.RosyBrown      '主働土圧
        PZuColor(5) = Color.Brown
        PZuColor(7) = Color.DodgerBlue
        PZuColor(8) = Color.SpringGreen
        PZuColor(9) = Color.Aqua
        PZuColor(10) = Color.Violet
        PZuColor(11) = Color.Yellow
        PZuColor(12) = Color.Yellow
        PZuColor(13) = Color.Yellow
        PZuColor(14) = Color.Yellow
        PZuColor(15) = Color.Yellow
        PZuColor(16) = Color.Yellow
        PZuColor(17) = Color.Yellow
        PZuColor(18) = Color.Yellow
        PZuColor(19) = Color.Yellow
        PZuColor(20) = Color.Yellow
        PZuColor(21) = Color.Yellow

        PZuColor(39) = Color.DodgerBlue
        PZuColor(22) = Color.Yellow

        BigBlk = New Drawing2D.GraphicsPath
        For k = 0 To SmlBlk.GetLength(0) - 1
            SmlBlk(k) = New Drawing2D.GraphicsPath
        Next

        ' LoadSw is set to 1 before calling the Resize handler, so that call runs with LoadSw = 1.
        LoadSw = 1
        frm結果表示統一版_Resize(Me, e)                     '開いた窓に合わせてタブと図を配置

        ' The legend panels read the same table that the diagrams use, so changing a PZuColor
        ' entry recolours both.
        Pnl主働土圧.BackColor = PZuColor(3)
        Pnl波圧.BackColor = PZuColor(7)
        Pnl揚圧力.BackColor = PZuColor(8)
        Pnl静水圧.BackColor = PZuColor(9)
        Pnl動水圧.BackColor = PZuColor(10)
        Pnl他外力集中1.BackColor = PZuColor(11)
        Pnl他外力集中2.BackColor = PZuColor(12)
        Pnl他外力集中3.BackColor = PZuColor(13)
        Pnl他外力集中4.BackColor = PZuColor(14)
        Pnl他外力集中5.BackColor = PZuColor(15)
        Pnl他外力分布1.BackColor = PZuColor(16)
        Pnl他外力分布2.BackColor = PZuColor(17)
        Pnl他外力分布3.BackColor = PZuColor(18)
        Pnl受働土圧.BackColor = PZuColor(5)

        Label9.Text = "滑　動 μ=" & Format(Myu, "0.000")
        Mk_Dan_xyminmax(0)                                  '1999/08/28 MK_Dan前に
        ' Coordinates are prepared only for the cases, among the 10, whose Kento(k).Sw is nonzero.
        For k = 0 To 9
            If Hensu.Kento(k).Sw <> 0 Then
                CDataXYSet(k)
            End If
        Next

        '先頭の計算を数えてそれを選択スイッチとする
        For k = 0 To 9
            ' If no case is active, NowCs keeps the value it had before Load.
            If Hensu.Kento(k).Sw <> 0 Then
                NowCs = k
                Exit For
            End If
        Next

        ' Pattern 0 removes all three pile tabs. The support and Bishop panels then show or hide
        ' by their switches.
        If Hensu.Jo.KisoPtn = 0 Then
            TabControl計算結果統一版.Controls.Remove(TabPage杭一覧)
            TabControl計算結果統一版.Controls.Remove(TabPage杭詳細1)
            TabControl計算結果統一版.Controls.Remove(TabPage杭詳細2)

            Panel重全体共荷重図.Visible = True

            If SijiSw = 0 Then
                Panel重支持力.Visible = False
                Panel重支持力共荷重図.Visible = False

            Else
                Panel重支持力.Visible = True
                Panel重支持力共荷重図.Visible = True
            End If

            If BishopOutSw = 0 Then
                PanelBishop.Visible = False
            Else
                PanelBishop.Visible = True
            End If

        Else
            TabControl計算結果統一版.SelectedTab = TabPage杭一覧                 '選択中のタブを外すと次のタブが表示されないため先に選ぶ
            TabControl計算結果統一版.Controls.Remove(TabPage重一覧)
            Panel重全体共荷重図.Visible = False
        End If
        SetCaseLabel(NowCs)
        ' The format "+0.000;-0.000" always shows a sign: 2.5 gives "+2.500", -1.25 gives
        ' "-1.250", and zero uses the first section, "+0.000".
        Label144.Text = "Level = " & Format(TeimenLv, "+0.000;-0.000") & "m"
        ' The second level is TeimenLv less Hensu.Siji.D1Nai, so with 3.0 and 1.2 it reads
        ' "+1.800m".
        Label140.Text = "Level = " & Format(TeimenLv - Hensu.Siji.D1Nai, "+0.000;-0.000") & "m"
        '2016.8.19 水平堤頂部のLevel表示を追記
        LblPdTeigen.Visible = False
        If TeigenSw = 1 Then LblPdTeigen.Visible = True

        'ズーム用 自由作図描画エリア
        zx_min = PicKekka.ClientRectangle.Left
        ' Width and Height serve as maxima because a ClientRectangle always starts at (0,0).
        zx_max = PicKekka.ClientRectangle.Width
        zy_min = PicKekka.ClientRectangle.Top
        zy_max = PicKekka.ClientRectangle.Height


        '結果表示画面
        Mk_Dan_xyminmax(0)
        ' Computes the drawing scale from the extents that Mk_Dan_xyminmax(0) has just set.
        Mk_Dan_scl_Kekka()

        ' Every grid is laid out by its Make_ routine before its Set_ routine writes values. The
        ' per-case grids receive NowCs.
        Make_Grid_全体1(AeC_GRID重全1)
        Make_Grid_全体2(AeC_GRID重全2)
        Make_Grid_Bishop(AecGRID_Bishop, 0)
        Make_Grid_個別ケースVH(AeC_GRID各CaseKM)
        Make_Grid_個別ケースKT(AeC_GRID1)
        Make_Grid_個別ケースTH(AeC_GRID3)
        Make_Grid_個別ケースSJ(AeC_GRID4)

        Set_Grid_全体1(AeC_GRID重全1)
        Set_Grid_全体2(AeC_GRID重全2)
        Set_Grid_Bishop(AecGRID_Bishop)
        Set_Grid_個別ケースVH(AeC_GRID各CaseKM, NowCs)
        Set_Grid_個別ケースKT(AeC_GRID1, NowCs)
        Set_Grid_個別ケースTH(AeC_GRID3, NowCs)
        Set_Grid_個別ケースSJ(AeC_GRID4, NowCs)

        If Hensu.Jo.KisoPtn <> 0 Then
            Make_Grid_一覧(AeC_GRID結果一覧杭基礎)
            Set_Grid_一覧(AeC_GRID結果一覧杭基礎)

            '杭応力度関係を統一
            Make_Grid_応力度(AeC_GRID応力度結果, NowCs)
            Set_Grid_応力度(AeC_GRID応力度結果, NowCs)

            '杭根入れ関係を統一
            Make_Grid_根入れ(AeC_GRID根入れ結果)
            Set_Grid_根入れ(AeC_GRID根入れ結果, NowCs)

            ' VB And/Or evaluate both sides. The panel shows when TugiMmax2Sw is 1 and either
            ' CalPtn is 0, or CalPtn is 1 with 仮想固定点法Sw equal to 0.
            If Hensu.Kui.TugiMmax2Sw = 1 And (Hensu.Kui.CalPtn = 0 Or (Hensu.Kui.CalPtn = 1 And Hensu.Kui.仮想固定点法Sw = 0 _
                                                                       )) Then
                PanelMmax1_2.Visible = True
                Make_Grid_Mmax1_2(AeC_GRIDMmax1_2結果)
                Set_Grid_Mmax1_2(AeC_GRIDMmax1_2結果, NowCs)
            Else
                PanelMmax1_2.Visible = False
            End If
            If Hensu.FuKekka.MainSw = 0 Then
                Panel負の周面摩擦.Visible = False
            Else
                Panel負の周面摩擦.Visible = True

                Make_Grid_負の周面摩擦(AeC_GRID負の周面摩擦結果)
                Set_Grid_負の周面摩擦(AeC_GRID負の周面摩擦結果)

                '杭基礎用　負の周面摩擦力結果
                Dim Pnl_R(5), Pnl_Name(5), Pnl_Siki0(5), Pnl_Siki1(5) As Panel

                Pnl_R(0) = PanelR0
                Pnl_R(1) = PanelR1
                Pnl_R(2) = PanelR2
                Pnl_R(3) = PanelR3
                Pnl_R(4) = PanelR4
                Pnl_R(5) = PanelR5

                Pnl_Name(0) = PanelName0
                Pnl_Name(1) = PanelName1
                Pnl_Name(2) = PanelName2
                Pnl_Name(3) = PanelName3
                Pnl_Name(4) = PanelName4
                Pnl_Name(5) = PanelName5

                Pnl_Siki0(0) = Panel式0_0
                Pnl_Siki0(1) = Panel式0_1
                Pnl_Siki0(2) = Panel式0_2
                Pnl_Siki0(3) = Panel式0_3
                Pnl_Siki0(4) = Panel式0_4
                Pnl_Siki0(5) = Panel式0_5

                Pnl_Siki1(0) = Panel式1_0
                Pnl_Siki1(1) = Panel式1_1
                Pnl_Siki1(2) = Panel式1_2
                Pnl_Siki1(3) = Panel式1_3
                Pnl_Siki1(4) = Panel式1_4
                Pnl_Siki1(5) = Panel式1_5

                ' All six rows are hidden first and then the first RetuN are shown. RetuN 0 leaves
                ' all hidden, and RetuN above 6 indexes past these arrays.
                For ii = 0 To 5
                    Pnl_R(ii).Visible = False
                    Pnl_Name(ii).Visible = False
                    Pnl_Siki0(ii).Visible = False
                    Pnl_Siki1(ii).Visible = False
                Next

                For ii = 0 To Hensu.Kui.RetuN - 1
                    Pnl_R(ii).Visible = True
                    Pnl_Name(ii).Visible = True
                    Pnl_Siki0(ii).Visible = True
                    Pnl_Siki1(ii).Visible = True
                Next

                ' Kento方法 values other than 0, 1 or 2 leave the three labels with their existing
                ' text.
                If Hensu.Jo.Kento方法 = 0 Then
                    LblRa.Text = "Ra(kN)"
                    Lbl式1.Text = "①Ra ≦ 1/1.2Rp - Rnf,max"
                    Lbl式2.Text = "②Ra ≦ σfAe - Rnf,max"

                ElseIf Hensu.Jo.Kento方法 = 1 Then
                    LblRa.Text = "Rad(kN)"
                    Lbl式1.Text = "①Rad ≦ γRpRpk - Rnf,max"
                    Lbl式2.Text = "②Rad ≦ γσfσfAe - Rnf,max"

                ElseIf Hensu.Jo.Kento方法 = 2 Then
                    LblRa.Text = "mSd/Rd"
                    Lbl式1.Text = "①m1Sd1/Rd1≦1.0"
                    Lbl式2.Text = "②m2Sd2/Rd2≦1.0"

                End If

            End If

            If Hensu.Jo.SijiSw(Hensu.Jo.KisoPtn) = 0 Then
                Panel杭支持力.Visible = False
            Else
                LblSJVCal.Text = "Ra" : LblSJVKyo.Text = "R"
                '12.12.10追加 (H24 改訂）
                If Hensu.Jo.KisoPtn = 1 And Hensu.Jo.Kento方法 = 2 Then
                    LblSJVCal.Text = "mSd/Rd" : LblSJVKyo.Text = "" '特性値をCal単位の代わりに表示
                End If
                Panel杭支持力.Visible = True
                Make_Grid_支持力(AeC_GRID杭基礎支持力結果)

                Set_Grid_支持力(AeC_GRID杭基礎支持力結果, NowCs)
            End If

            If Hensu.Jo.KisoPtn = 2 Or Hensu.Kui.KT_RootSw = 0 Then ''オールケーシング工法(0)以外 または 引抜き0
                Panel杭頭部.Visible = False
            Else
                Panel杭頭部.Visible = True

                Make_Grid_杭頭部(AeC_GRID杭頭部結果)
                Set_Grid_杭頭部(AeC_GRID杭頭部結果, NowCs)
            End If
        End If

    End Sub

#End Region

#Region "全体計算結果 Grid"

    ''; 全体結果1 Grid初期表示
    Public Sub Make_Grid_全体1(ByVal Grid As AEC_GRID)

        ' Columns 0 to 11 are addressed below, so this call must leave at least 12 columns.
        Grid.Set_GridofRowCount_TxtAll(12)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12 : Grid.ColumnHeadersVisible = False

        Grid.RowCount = 10

        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim Page_H As Integer = 0
        Dim Page_W As Integer = 0

        '1 ,(1) 全
        Grid.Columns(0).Width = 132

        '2 Bsm
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 60

        '2 Bkn
        Grid.Columns(3).Width = 44
        Grid.Columns(4).Width = 33

        '3 H1
        Grid.Columns(5).Width = 60

        '3 H2
        Grid.Columns(6).Width = 44
        Grid.Columns(7).Width = 33

        Grid.Columns(8).Width = 60
        Grid.Columns(9).Width = 60
        Grid.Columns(10).Width = 73
        Grid.Columns(11).Width = 35

        ' With 12 columns the widths sum to 678 pixels before scaling.
        Dim k As Integer
        For k = 0 To Grid.ColumnCount - 1
            Page_W = Page_W + Grid.Columns(k).Width
        Next
        ' Nine rows of 19 plus a last row of 21 give Page_H = 192 for the 10 rows.
        For k = 0 To Grid.Rows.Count - 1
            If k < Grid.Rows.Count - 1 Then
                Grid.Rows(k).Height = 19
            Else
                Grid.Rows(k).Height = 21
            End If
            Page_H = Page_H + Grid.Rows(k).Height
        Next

        ' The size is set in unscaled pixels first, because Grid倍率 multiplies the current Width
        ' and Height.
        Grid.Width = Page_W
        Grid.Height = Page_H
        Grid倍率(Grid)

        Grid.StandardTab = True

        ' Setting then deselecting the current cell leaves the grid with no highlighted cell at
        ' first display.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''' <summary>
    ''' 画素で決めた Grid の列幅・行の高さ・大きさを、見出しのラベルと同じ倍率にする (位置の累計で丸める)
    ''' </summary>
    Public Shared Sub Grid倍率(ByVal Grid As DataGridView)
        ' Each width is the scaled running total minus what is already placed, so rounding errors
        ' do not pile up. At 1.5, two 33-pixel columns become 50 and 49, ending at 99, where
        ' scaling each alone gives 50 + 50 = 100.
        Dim 計, 前 As Integer
        For Each c As DataGridViewColumn In Grid.Columns
            計 += c.Width : c.Width = CInt(計 * 倍率.Width) - 前 : 前 += c.Width
        Next
        計 = 0 : 前 = 0
        For Each r As DataGridViewRow In Grid.Rows
            計 += r.Height : r.Height = CInt(計 * 倍率.Height) - 前 : 前 += r.Height
        Next
        ' For the grid from Make_Grid_全体1 at 1.5, 678 × 192 becomes 1017 × 288, matching the last
        ' column's scaled running total.
        Grid.Size = New Size(CInt(Grid.Width * 倍率.Width), CInt(Grid.Height * 倍率.Height))
    End Sub

#End Region

End Class
