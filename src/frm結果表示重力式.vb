Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

#Region "画面初期ロード"

    ''' <summary>
    ''' Load takes a snapshot of the shared input in Hensu into this form's fields, with Blk as a
    ''' clone of Hensu.Blk. It then sets the labels and colours, fixes the figure range and scale,
    ''' and builds and fills the grids. LoadSw becomes 1 only at the end.
    ''' </summary>
    Private Sub frm結果表示重力式_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k As Integer
        CFileVer = Hensu.CFileVer
        Kyo_PATH = Hensu.Kyo_PATH
        Myu = Hensu.Myu
        TenbaLv = Hensu.TenbaLv
        TeimenLv = Hensu.TeimenLv
        Blk = DirectCast(Hensu.Blk.Clone, HensuC.Block_Para())
        BlkNum = Hensu.BlkNum
        Anzen = Hensu.Anzen
        SijiSw = Hensu.Jo.SijiSw(Hensu.Jo.KisoPtn)
        BishopOutSw = Hensu.BishopOutSw
        TenHensinSw = Hensu.TenHensinSw
        Kento方法 = Hensu.Jo.Kento方法
        TeigenSw = Hensu.Doa.TeigenSw

        ' When Kento方法 is 0, the sliding and overturning columns are headed as safety factors. If
        ' TenHensinSw is nonzero as well, the overturning column reads "B/6or3" instead. Any other
        ' Kento方法 blanks these headers and tags the values as characteristic values.
        If Kento方法 = 0 Then '安全率
            LblKatuAll.Text = "安全率" : LblKatu1.Text = "安全率"
            If TenHensinSw = 0 Then lblTenAll.Text = "安全率" Else lblTenAll.Text = "B/6or3"
            lblTen1.Text = lblTenAll.Text
            Lbl特性値.Text = ""
        Else
            LblKatuAll.Text = "" : LblKatu1.Text = ""
            lblTenAll.Text = "" : lblTen1.Text = ""
            Lbl特性値.Text = "(特性値)"
        End If

        ' Every colour slot starts white, and then the load-type slots are coloured. The legend
        ' panels below read the same slots that Draw_Kekka gets as PZuColor, so changing a slot
        ' here changes both the figure and its legend.
        For k = 0 To PZuColor.GetLength(0) - 1
            PZuColor(k) = Color.White
        Next
        PZuColor(3) = Color.RosyBrown      '主働土圧
        PZuColor(5) = Color.Brown
        PZuColor(7) = Color.DodgerBlue
        PZuColor(8) = Color.SpringGreen
        PZuColor(9) = Color.Aqua
        PZuColor(10) = Color.Violet
        For k = 11 To 22
            PZuColor(k) = Color.Yellow
        Next
        ' The paths are created once and reused on every paint. Draw_Kekka resets BigBlk before
        ' adding polygons, and SmlBlk is handed on to Draw_PZuAll.
        BigBlk = New Drawing2D.GraphicsPath
        For k = 0 To SmlBlk.GetLength(0) - 1
            SmlBlk(k) = New Drawing2D.GraphicsPath
        Next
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

        Mk_Dan_xyminmax()                                   'CDataXYSet の前にブロックの範囲を求める
        ' CDataXYSet runs only for the cases 0 to 9 whose Sw is nonzero, and it needs the block
        ' range found just above.
        For k = 0 To 9
            If Hensu.Kento(k).Sw <> 0 Then CDataXYSet(k)
        Next
        ' NowCs becomes the first active case. If no case is active, NowCs keeps whatever value it
        ' already had.
        For k = 0 To 9
            If Hensu.Kento(k).Sw <> 0 Then
                NowCs = k
                Exit For
            End If
        Next
        PanelBishop.Visible = (BishopOutSw <> 0)
        SetCaseLabel(NowCs)
        Label144.Text = "Level = " & Format(TeimenLv, "+0.000;-0.000") & "m"
        ' The second level label is the bottom level minus Hensu.Siji.D1Nai.
        Label140.Text = "Level = " & Format(TeimenLv - Hensu.Siji.D1Nai, "+0.000;-0.000") & "m"
        LblPdTeigen.Visible = (TeigenSw = 1)

        ' The pixel window is the picture box client area. Mk_Dan_xyminmax runs again, and then
        ' Mk_Dan_scl_Kekka derives z_scl and the centre from this window and the model range.
        ' Until z_scl is positive, PicKekka_Paint draws nothing.
        zx_min = PicKekka.ClientRectangle.Left
        zx_max = PicKekka.ClientRectangle.Width
        zy_min = PicKekka.ClientRectangle.Top
        zy_max = PicKekka.ClientRectangle.Height
        Mk_Dan_xyminmax()
        Mk_Dan_scl_Kekka()

        '一覧と個別ケースのグリッド (値の書込みは frm結果表示統一版 と共用)
        Make_Grid_全体1(GardeNia_GRID10)
        ' All grids are built with Make_ before any Set_ writes values into them. The per-case
        ' grids are filled last, for NowCs.
        Make_Grid_全体2(GardeNia_GRID8)
        Make_Grid_Bishop(GardeniaGRID_Bishop, 0)
        Make_Grid_個別ケースVH(GardeNia_GRID各CaseKM)
        Make_Grid_個別ケースKT(GardeNia_GRID1)
        frm結果表示統一版.Make_Grid_個別ケースTH(GardeNia_GRID3)
        frm結果表示統一版.Make_Grid_個別ケースSJ(GardeNia_GRID4)
        frm結果表示統一版.Set_Grid_全体1(GardeNia_GRID10)
        frm結果表示統一版.Set_Grid_全体2(GardeNia_GRID8)
        frm結果表示統一版.Set_Grid_Bishop(GardeniaGRID_Bishop)
        Set_Grid_個別ケース(NowCs)
        ' This is set only after the range, scale and grids are ready, so code that checks LoadSw
        ' sees a fully loaded form.
        LoadSw = 1
    End Sub

    ''' <summary>
    ''' Refills the four per-case grids for case CNo using the routines shared with frm結果表示統一版. Load
    ''' calls it once, and the case buttons call it on every change of case.
    ''' </summary>
    Private Sub Set_Grid_個別ケース(ByVal CNo As Integer)
        frm結果表示統一版.Set_Grid_個別ケースVH(GardeNia_GRID各CaseKM, CNo)
        frm結果表示統一版.Set_Grid_個別ケースKT(GardeNia_GRID1, CNo)
        frm結果表示統一版.Set_Grid_個別ケースTH(GardeNia_GRID3, CNo)
        frm結果表示統一版.Set_Grid_個別ケースSJ(GardeNia_GRID4, CNo)
    End Sub

    '前(Button5)・次(Button4)の検討ケース
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click, Button4.Click
        ' NextKentoNo gets the step (-1 or +1) and the current case. The grids, the case label and
        ' the figure are then refreshed in turn, so all three show the same case.
        If sender Is Button5 Then
            NowCs = frm結果表示統一版.NextKentoNo(-1, NowCs)
        Else
            NowCs = frm結果表示統一版.NextKentoNo(+1, NowCs)
        End If
        Set_Grid_個別ケース(NowCs)
        SetCaseLabel(NowCs)
        Me.PicKekka.Refresh()
    End Sub

#End Region

#Region "荷重図 (表示範囲と描画は frm結果表示統一版 と共用)"

    ''' <summary>
    ''' Forwards this form's range fields, together with Blk and the two levels, to the overload of
    ''' the same name. Load calls it to fix the model extents.
    ''' </summary>
    Private Sub Mk_Dan_xyminmax()
        Mk_Dan_xyminmax(0, Blk, x_min, x_max, y_min, y_max, AllXmin, AllXmax, AllYmin, AllYmax, BlkXmin, BlkXmax, BlkYmin, BlkYmax,
                        PlkXmin, PlkXmax, PlkYmin, PlkYmax, Bl2Xmin, Bl2Xmax, Bl2Ymin, Bl2Ymax, TenbaLv, TeimenLv)
    End Sub

    Private Sub Mk_Dan_scl_Kekka()
        ' Maps the pixel window (zx_*, zy_*) and the model range (x_*, y_*) to the scale z_scl and
        ' the view centre x_mid, y_mid.
        Mk_Dan_scl_Kekka(zx_min, zx_max, zy_min, zy_max, x_min, x_max, y_min, y_max, z_scl, x_mid, y_mid)
    End Sub

    Private Sub GzToKz_Kekka(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        ' Turns pixel point (Gx, Gy) into model coordinates. It uses the same origin (zx_min,
        ' zy_min, x_min, y_max) and scale z_scl that Draw_Kekka uses to draw.
        GzToKz_Kekka(Gx, Gy, kx, ky, zx_min, zy_min, x_min, y_max, z_scl)
    End Sub

    Private Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        ' Forwards SclSw and model point (kx, ky) together with every window, range and scale
        ' field to the shared overload.
        Set_Dan_scl2(SclSw, kx, ky, zx_min, zx_max, zy_min, zy_max, z_scl, x_min, x_max, y_min, y_max, x_mid, y_mid)
    End Sub

    ''' <summary>
    ''' 荷重図: 壁体ブロック(BigBlk に集めて塗る)、ケース Cs_ の荷重(Draw_PZuAll)、NoDisp のときブロックNo.
    ''' </summary>
    Friend Shared Sub Draw_Kekka(ByVal Cs_ As Integer, ByVal graph As System.Drawing.Graphics, ByVal Blk() As HensuC.Block_Para, ByVal BigBlk As Drawing2D.GraphicsPath,
                                 ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double,
                                 ByVal PZuColor() As Color, ByVal SmlBlk() As Drawing2D.GraphicsPath, ByVal CheckBox1 As CheckBox, ByVal CheckBox2 As CheckBox, ByVal NoDisp As Boolean)
        ' Reset clears the polygons from the previous paint. Winding fill makes overlapping blocks
        ' fill as one solid area; Alternate fill would leave holes where two blocks overlap.
        BigBlk.Reset()
        BigBlk.FillMode = Drawing2D.FillMode.Winding
        For k As Integer = 0 To Blk.GetLength(0) - 1
            ' Blocks not in use, and outlines with fewer than three points, are skipped because
            ' they cannot form a polygon.
            If Blk(k).UseFlg = 0 Or Blk(k).NP < 3 Then Continue For
            Dim ptr(Blk(k).NP - 1) As PointF
            For i As Integer = 0 To Blk(k).NP - 1
                ' Model to pixel: x = (Px + GX − Xmin)·Zscl and y = (Ymax − (Py + GY))·Zscl, which
                ' flips y because screen y grows downward. For example, Xmin −2, Zscl 20, Px 1 and
                ' GX 0.5 give (1 + 0.5 + 2)·20 = 70 px.
                ptr(i).X = CSng((Blk(k).P(i).X + Blk(k).GX - Xmin) * Zscl)   'pix単位で描く
                ptr(i).Y = CSng((Ymax - (Blk(k).P(i).Y + Blk(k).GY)) * Zscl)
            Next
            BigBlk.AddPolygon(ptr)
        Next
        ' Drawing order sets the layering: the wall fill and outline first, the loads over them,
        ' and the block numbers on top.
        graph.FillPath(Brushes.DimGray, BigBlk)
        graph.DrawPath(Pens.White, BigBlk)
        Draw_PZuAll(Cs_, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, SmlBlk, CheckBox1, CheckBox2)
        If NoDisp Then Draw_BlkNoAll(graph, Xmin, Ymax, Zscl, Blk)
    End Sub

    '他外力集中荷重の水平成分: P(1)からP(0)(作用点)への矢印と値PU
    Shared Sub Draw_PEtc_H_Zu(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                            ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                            ByVal PZuColor() As Color, Optional ByVal PntDisp As Boolean = False)
        Draw_PEtc_Ya(Cs_, j_, k_, 1, 0, Kyo構造体.PZY(Cs_, j_).PU(0), graph, Xmin, Ymax, Zscl, PZuColor(j_))
    End Sub

    '他外力集中荷重の鉛直成分: P(3)からP(2)(作用点)への矢印と値PS
    Shared Sub Draw_PEtc_V_Zu(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                            ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                            ByVal PZuColor() As Color, Optional ByVal PntDisp As Boolean = False)
        Draw_PEtc_Ya(Cs_, j_, k_, 3, 2, Kyo構造体.PZY(Cs_, j_).PS(0), graph, Xmin, Ymax, Zscl, PZuColor(j_))
    End Sub

    Private Shared Sub Draw_PEtc_Ya(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByVal i0 As Integer, ByVal i1 As Integer, ByVal P As Double,
                                    ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double, ByVal Color_ As Color)
        ' A load whose magnitude is below 0.0001 draws nothing at all, neither the line nor the
        ' value.
        If Math.Abs(P) < 0.0001 Then Exit Sub
        Dim xx, yy, xx2, yy2 As Single
        ' Uses the same model-to-pixel transform as Draw_Kekka. Point i0 is the tail and point i1
        ' is the arrow tip.
        xx = CSng((Kyo構造体.Plk(Cs_, j_, k_).P(i0).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)  'pix単位で描く
        yy = CSng((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(i0).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl)
        xx2 = CSng((Kyo構造体.Plk(Cs_, j_, k_).P(i1).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
        yy2 = CSng((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(i1).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl)
        Dim Pen1 As New Pen(Color_)
        graph.DrawLine(Pen1, xx, yy, xx2, yy2)
        ' The head is drawn only for lines longer than 1 pixel, which also keeps the division by L
        ' away from zero.
        Dim L As Single = CSng(Math.Sqrt((xx2 - xx) ^ 2 + (yy2 - yy) ^ 2))
        If L > 1 Then
            Dim H As Single = 5             '矢印の高さ
            ' (dx, dy) is the unit direction. Each head stroke goes back H along the line and H/2
            ' to one side. For a line pointing right (dx 1, dy 0), the strokes end at (xx2−5,
            ' yy2+2.5) and (xx2−5, yy2−2.5).
            Dim dx As Single = (xx2 - xx) / L, dy As Single = (yy2 - yy) / L
            graph.DrawLine(Pen1, xx2, yy2, xx2 - H * dx - H / 2 * dy, yy2 - H * dy + H / 2 * dx)
            graph.DrawLine(Pen1, xx2, yy2, xx2 - H * dx + H / 2 * dy, yy2 - H * dy - H / 2 * dx)
        End If
        ' The value is written at the tail point in the load's colour. The font, brush and pen are
        ' created per call and disposed at the end.
        Dim fFont As New Font("ＭＳ ゴシック", 8.0!, FontStyle.Regular)
        Dim strBrush As New SolidBrush(Color_)
        graph.DrawString(Format(P, "0.000"), fFont, strBrush, xx, yy)
        fFont.Dispose()
        strBrush.Dispose()
        Pen1.Dispose()
    End Sub

    '地下水圧: 荷重 j_ のブロック k_ 以降を Draw_PZu1 と同じ形で塗り、値を書く
    Shared Sub Draw_PYo(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                            ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                            ByVal PZuColor() As Color, ByVal SmlBlk() As Drawing2D.GraphicsPath, ByVal CheckBox1 As CheckBox, ByVal CheckBox2 As CheckBox, Optional ByVal PntDisp As Boolean = False)
        ' Walks the blocks of load j_ from k_ up to KN−1, and draws only those whose UseFlg is 1.
        For k As Integer = k_ To Kyo構造体.PZY(Cs_, j_).KN - 1
            If Kyo構造体.Plk(Cs_, j_, k).UseFlg <> 1 Then Continue For
            Draw_PZu1(Cs_, j_, k, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, SmlBlk, PntDisp)
            Draw_PZuMoji1(Cs_, j_, k, Kyo構造体.PZY(Cs_, j_).PU(k), Kyo構造体.PZY(Cs_, j_).LU(k), Kyo構造体.PZY(Cs_, j_).PS(k), Kyo構造体.PZY(Cs_, j_).LS(k), CInt(Kyo構造体.PZY(Cs_, j_).Fu), graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, CheckBox1, CheckBox2, PntDisp)
        Next
    End Sub

    Private Sub PicKekka_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicKekka.Paint
        ' Nothing is drawn while LoadSw is −1, or while z_scl is not positive. Because the test is
        ' Not z_scl > 0, an unset NaN scale is rejected as well.
        If LoadSw = -1 Or Not z_scl > 0 Then Exit Sub
        Draw_Kekka(NowCs, e.Graphics, Blk, BigBlk, x_min, x_max, y_min, y_max, z_scl, PZuColor, SmlBlk, CheckBox1, CheckBox2, CheckBox3.Checked)
        ' Min and Abs normalise the two mouse corners, so the rubber-band rectangle is correct
        ' whichever way the drag goes.
        If Raber_DispSW Then
            e.Graphics.DrawRectangle(Pens.Yellow, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))
        End If
    End Sub

    '拡大・縮小コマンド中は左ボタンで枠の始点、右ボタンでコマンド終了
    Private Sub PicKekka_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseDown
        ' Both corners start at the press point, so the rectangle begins empty and grows as the
        ' mouse moves.
        Mouse_xa = e.X : Mouse_ya = e.Y
        Mouse_xb = e.X : Mouse_yb = e.Y
        If e.Button = MouseButtons.Right Then
            ' The right button ends any active command, that is, whenever mb_MouseEditMode is not
            ' −1.
            If mb_MouseEditMode <> -1 Then Call EditMode_Clear_Kekka()
        ElseIf e.Button = MouseButtons.Left And (mb_MouseEditMode = 0 Or mb_MouseEditMode = 1) Then
            Mouse_sw = 1
            Raber_DispSW = True
            ' Message number 5 is shown for mode 0 and 7 for mode 1.
            Call Disp_Message(CShort(5 + 2 * mb_MouseEditMode))     '領域2点目指定
        End If
    End Sub

    Private Sub PicKekka_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseMove
        ' Gives the picture box focus whenever the pointer moves over it.
        Me.PicKekka.Select()
        ' A repaint happens only when the pointer has actually moved. Each repaint redraws the
        ' whole figure and then the rectangle.
        If Raber_DispSW And (Mouse_xb <> e.X Or Mouse_yb <> e.Y) Then
            Mouse_xb = e.X
            Mouse_yb = e.Y
            Me.PicKekka.Refresh()
        End If
    End Sub

#End Region

End Class
