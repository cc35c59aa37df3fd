''' <summary>
''' Edits and draws the wall blocks, check points, dimension points, earth-pressure points and toe
''' points on PicMain, in drawing coordinates in metres. x_min～y_max and z_scl map those coordinates
''' to pixels. Mk_Dan_xyminmax derives the extents and levels, Mk_Dan_scl then fits the range to the
''' picture, and ViewALL runs the two in that order before painting. StartMode sets
''' mb_MouseEditMode; each left click acts on that mode and often advances it, and a right click
''' steps back or ends. Edits write to the shared Blk, KP, mb_p, Ds_p and Yo data and set DataFlg =
''' 1.
''' </summary>
Public Class frmTab壁体構成
    'グリッド⇔画面座標(x_min～y_max:画面に表示する図面座標の範囲、z_scl:ピクセル/m)
    Private x_min As Double
    Private x_max As Double
    Private y_min As Double
    Private y_max As Double
    Private z_scl As Double
    ''' <summary>
    ''' These are pixel positions of the rubber rectangle: a is where the left button went down, and
    ''' b follows the mouse.
    ''' </summary>
    Private Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb As Integer
    Private BaseP As PointF                             'ブロック移動基準点
    Private PickP As New List(Of PointF)                '任意形状ブロックの構成点
    Private KPNo As Integer                             '編集する検討点 0:海側 1:陸側
    ''' <summary>
    ''' The same field serves the vertex being moved in modes 26/27 and the point being moved in
    ''' modes 640/650.
    ''' </summary>
    Private PickNo As Integer                           '変形する構成点、編集する土圧作用点の番号

    '   タブ選択イベント
    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl壁体.Selecting
        frmMain.Tab切替Action(sender)
    End Sub

    ''' <summary>
    ''' ブロック範囲(BlkXmin～BlkYmax)、天端・底面標高、検討点(KPSw=0のとき最下段の左端・右端)、底面幅を求める.
    ''' 趾点を壁体と連動する(Yo.Rendo=0)時は前趾点・後趾点を海側・陸側の検討点とする.
    ''' Mode=0 のときは表示範囲(x_min～y_max)も全体が入るように設定する.
    ''' </summary>
    Public Sub Mk_Dan_xyminmax(ByVal Mode As Integer)
        Dim i, j, k As Integer
        ' These sentinels survive when no block is in use. TenbaLv then ends up at -999.9, which
        ' the Paint handler, DrawSunpou and KentoLabel test with > -999 or < -999 to skip their
        ' marks. Mode 0 replaces any leftover sentinel with the default 0～10 range.
        BlkXmin = 999.9 : BlkXmax = -999.9 : BlkYmin = 999.9 : BlkYmax = -999.9
        For k = 0 To BLKMAX - 1
            If Blk(k).UseFlg = 0 Then Continue For
            For i = 0 To Blk(k).NP - 1
                BlkXmin = Math.Min(BlkXmin, Blk(k).P(i).X + Blk(k).GX)
                BlkXmax = Math.Max(BlkXmax, Blk(k).P(i).X + Blk(k).GX)
                BlkYmin = Math.Min(BlkYmin, Blk(k).P(i).Y + Blk(k).GY)
                BlkYmax = Math.Max(BlkYmax, Blk(k).P(i).Y + Blk(k).GY)
            Next
        Next
        '検討点 海側:最下段の左端 陸側:最下段の右端
        If KPSw = 0 Then
            ' For each side, only vertices on the bottom level (within 0.0001 m) count. The
            ' smallest x gives the sea-side point (j = 0) and the largest gives the land side. If
            ' no block is in use, xPix keeps its sentinel.
            For j = 0 To 1
                Dim xPix As Double = If(j = 0, 999.9, -999.9)
                For k = 0 To BLKMAX - 1
                    If Blk(k).UseFlg = 0 Then Continue For
                    For i = 0 To Blk(k).NP - 1
                        If Math.Abs(Blk(k).P(i).Y + Blk(k).GY - BlkYmin) > 0.0001 Then Continue For
                        If j = 0 Then xPix = Math.Min(xPix, Blk(k).P(i).X + Blk(k).GX) Else xPix = Math.Max(xPix, Blk(k).P(i).X + Blk(k).GX)
                    Next
                Next
                KP(j).PA.X = CSng(xPix)
                KP(j).PA.Y = CSng(BlkYmin)
            Next
        End If
        ' When Rendo is 0, the front and back toe points are copied from the check points, so they
        ' follow every change to the blocks.
        If Yo.Rendo = 0 Then Yo.PZen = KP(0).PA : Yo.PKou = KP(1).PA
        TenbaLv = BlkYmax
        TeimenLv = BlkYmin
        ' TeimenB is the horizontal distance between the two check points, after funMarume(…,
        ' 0.001, 0) as used for the other stored coordinates.
        TeimenB = funMarume(Math.Abs(KP(1).PA.X - KP(0).PA.X), 0.001, 0)
        KentoLabel()
        ' Any Mode other than 0 refreshes only the levels and check points and keeps the current
        ' view, so edits do not make the picture jump.
        If Mode <> 0 Then Exit Sub

        x_min = BlkXmin : x_max = BlkXmax : y_min = BlkYmin : y_max = BlkYmax
        ' Manually placed check points can lie outside the blocks, so the view range is widened to
        ' include them.
        If KPSw = 1 Then
            For i = 0 To 1
                x_min = Math.Min(x_min, KP(i).PA.X) : x_max = Math.Max(x_max, KP(i).PA.X)
                y_min = Math.Min(y_min, KP(i).PA.Y) : y_max = Math.Max(y_max, KP(i).PA.Y)
            Next
        End If
        If x_min = 999.9 Then x_min = 0.0
        If x_max = -999.9 Then x_max = 10.0
        If y_min = 999.9 Then y_min = 0.0
        If y_max = -999.9 Then y_max = 10.0
        ' 1m の余白の上に両側20%(幅2m未満は中心から±1m)
        x_min -= 1 : x_max += 1 : y_min -= 1 : y_max += 1
        Dim dx As Double = x_max - x_min, dy As Double = y_max - y_min
        If dx < 2.0 Then
            x_min = (x_max + x_min) / 2 - 1 : x_max = x_min + 2
        Else
            x_min -= dx * 0.2 : x_max += dx * 0.2
        End If
        If dy < 2.0 Then
            y_min = (y_max + y_min) / 2 - 1 : y_max = y_min + 2
        Else
            y_min -= dy * 0.2 : y_max += dy * 0.2
        End If
    End Sub

    ''' <summary>
    ''' 表示範囲を画面(zx_min～zy_max)に合せて z_scl を決め、小さい方の倍率で余った方向を広げる.
    ''' </summary>
    Public Sub Mk_Dan_scl()
        ' The pixel size of the picture is divided by the range, and the smaller ratio is kept so
        ' the whole range fits. The range is then re-centred and stretched in the other direction.
        ' For example, an 800×400 picture showing 20 m × 20 m gives ratios of 40 and 20, so z_scl
        ' = 20 and x widens to 40 m.
        Dim muki_x As Integer = zx_max - zx_min
        Dim muki_y As Integer = zy_max - zy_min
        z_scl = Math.Min(muki_x / (x_max - x_min), muki_y / (y_max - y_min))
        Dim t_x_mid As Double = (x_min + x_max) / 2
        Dim t_y_mid As Double = (y_min + y_max) / 2
        x_min = t_x_mid - muki_x / z_scl / 2
        y_min = t_y_mid - muki_y / z_scl / 2
        x_max = t_x_mid + muki_x / z_scl / 2
        y_max = t_y_mid + muki_y / z_scl / 2
    End Sub

    ''' <summary>
    ''' The extents must be computed before the scale, which reads x_min～y_max, and both must be
    ''' done before the repaint.
    ''' </summary>
    Public Sub ViewALL(ByVal Mode As Integer)
        Call Mk_Dan_xyminmax(Mode)
        Call Mk_Dan_scl()
        PicMain.Refresh()
    End Sub

    '現在の計算ケースを表示
    Public Sub NowKentoDisp(ByVal CaseNo As Integer)
        ' CaseNo is zero-based, so 1 is added to it for display.
        LblNowKento.Text = "検討ケース" & CStr(CaseNo + 1) & "  " & Kento(CaseNo).Name
    End Sub

    ''' <summary>
    ''' This is the inverse of KzToGz. Pixel y grows downward, so drawing y is measured down from
    ''' y_max. With z_scl 20, x_min -2, y_max 10 and zx_min = zy_min = 0, pixel (40,100) gives kx =
    ''' 0 and ky = 5.
    ''' </summary>
    Private Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        kx = (CDbl(Gx) - zx_min) / z_scl + x_min
        ky = -(CDbl(Gy) - zy_min) / z_scl + y_max
    End Sub

    Private Function KzToGz(ByVal kx As Double, ByVal ky As Double) As PointF
        Return New PointF(CSng((kx - x_min) * z_scl), CSng((y_max - ky) * z_scl))
    End Function

    '   拡大・縮小 (Sw 0:拡大 1:縮小) マウス位置の図面座標を動かさない
    Private Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        ' Each step zooms in by 1.25 or out by 0.8, and any step that would leave 2.5～100000
        ' pixels per metre is refused. The range is rescaled about (kx,ky), so the point under the
        ' mouse keeps its pixel. For example, x_min 0 with kx 10 zoomed in gives x_min = 10 - 10 /
        ' 1.25 = 2.
        Dim temp_zoom As Double = If(SclSw = 0, 1.25, 0.8)
        If z_scl * temp_zoom > 100000 Or z_scl * temp_zoom < 2.5 Then Exit Sub
        z_scl *= temp_zoom
        x_min = kx - (kx - x_min) / temp_zoom
        y_min = ky - (ky - y_min) / temp_zoom
        x_max = kx + (x_max - kx) / temp_zoom
        y_max = ky + (y_max - ky) / temp_zoom
    End Sub

    '   ドラッグした枠が画面に納まるように拡大
    Private Sub Kakudai_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim x1, y1, x2, y2 As Double
        GzToKz(gxa, gya, x1, y1)
        GzToKz(gxb, gyb, x2, y2)
        ' A box narrower than 0.3 m in either direction is ignored, so a small slip of the mouse
        ' does not zoom in extremely far.
        If Math.Abs(x1 - x2) < 0.3 Or Math.Abs(y1 - y2) < 0.3 Then Exit Sub
        x_min = Math.Min(x1, x2) : x_max = Math.Max(x1, x2)
        y_min = Math.Min(y1, y2) : y_max = Math.Max(y1, y2)
        ' The margin is 0.1 m for spans under 10 m and 1% of the span otherwise. Mk_Dan_scl then
        ' adapts the box to the picture's shape.
        Dim mx As Double = If(x_max - x_min < 10, 0.1, (x_max - x_min) * 0.01)
        Dim my As Double = If(y_max - y_min < 10, 0.1, (y_max - y_min) * 0.01)
        x_min -= mx : x_max += mx : y_min -= my : y_max += my
        Call Mk_Dan_scl()
    End Sub

    '   現在の画面がドラッグした枠の大きさになるように縮小
    Private Sub Shukusho_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim x1, y1, x2, y2 As Double
        GzToKz(gxa, gya, x1, y1)
        GzToKz(gxb, gyb, x2, y2)
        If Math.Abs(x1 - x2) < 0.01 Or Math.Abs(y1 - y2) < 0.01 Then Exit Sub
        ' kago_scl is the smaller ratio of the dragged box to the current view, and the view grows
        ' by its inverse. For example, a 5 m box in a 20 m view gives 0.25, so the new view is 80
        ' m wide. The 2.5 limit matches the minimum scale in Set_Dan_scl2.
        Dim kago_scl As Double = Math.Min(Math.Abs(x1 - x2) / (x_max - x_min), Math.Abs(y1 - y2) / (y_max - y_min))
        If z_scl * kago_scl < 2.5 Then Exit Sub
        Dim ch_x As Double = (x1 + x2) / 2, ch_y As Double = (y1 + y2) / 2
        Dim Old_x As Double = (x_min + x_max) / 2, Old_y As Double = (y_min + y_max) / 2
        Dim ax As Double = x_max - ch_x, bx As Double = ch_x - x_min, ay As Double = y_max - ch_y, by As Double = ch_y - y_min
        x_max = Old_x + ax / kago_scl : x_min = Old_x - bx / kago_scl
        y_max = Old_y + ay / kago_scl : y_min = Old_y - by / kago_scl
        Call Mk_Dan_scl()
    End Sub

    ''' <summary>
    ''' Returns the first spacing that is at least 30 pixels on screen. With z_scl 20, 0.5 and 1 m
    ''' give only 10 and 20 pixels, so 2 m is used. If even 50 m falls short, 100 m is used.
    ''' </summary>
    Private Function GridStep() As Double
        For Each s As Double In {0.5, 1.0, 2.0, 5.0, 10.0, 20.0, 50.0}
            If s * z_scl >= 30 Then Return s
        Next
        Return 100.0
    End Function

#Region "描画"
    Private Sub PicMain_Paint(sender As Object, e As PaintEventArgs) Handles PicMain.Paint
        ' z_scl stays at 0 until Mk_Dan_scl has run. Not > 0 also rejects NaN, so nothing is drawn
        ' before the first fit.
        If Not z_scl > 0 Then Exit Sub
        Dim g As Graphics = e.Graphics
        Dim f As New Font("ＭＳ ゴシック", 9)
        Dim i, k As Integer
        '   グリッドと標高
        Dim s As Double = GridStep()
        Dim pn As New Pen(Color.FromArgb(70, 70, 70))
        pn.DashStyle = Drawing2D.DashStyle.Dash
        ' Ceiling and Floor pick the first and last multiples of s inside the view. With x_min
        ' -2.4, x_max 7.4 and s 2, i runs from -1 to 3, giving lines at -2, 0, 2, 4 and 6.
        For i = CInt(Math.Ceiling(x_min / s)) To CInt(Math.Floor(x_max / s))
            Dim p As PointF = KzToGz(i * s, 0)
            g.DrawLine(pn, p.X, 0, p.X, PicMain.Height)
            g.DrawString(Format(i * s, "0.0"), f, Brushes.Gray, p.X + 1, 1)
        Next
        For i = CInt(Math.Ceiling(y_min / s)) To CInt(Math.Floor(y_max / s))
            Dim p As PointF = KzToGz(0, i * s)
            g.DrawLine(pn, 0, p.Y, PicMain.Width, p.Y)
            g.DrawString(Format(i * s, "+0.0;-0.0"), f, Brushes.Gray, 1, p.Y + 1)
        Next
        pn.Dispose()

        '   壁体ブロック (選択中は後から赤で描く)
        For Each sel As Integer In {0, 1}
            For k = 0 To BLKMAX - 1
                If Blk(k).UseFlg = 0 Or Blk(k).NP < 2 Or Blk(k).Selected <> sel Then Continue For
                Dim pts(Blk(k).NP - 1) As PointF
                For i = 0 To Blk(k).NP - 1
                    pts(i) = KzToGz(Blk(k).P(i).X + Blk(k).GX, Blk(k).P(i).Y + Blk(k).GY)
                Next
                ' Type 1 and type 3 blocks get their own fill colours, and every other type is
                ' filled grey.
                Dim col As Color = If(Blk(k).Type = 1, Color.FromArgb(120, 100, 60), If(Blk(k).Type = 3, Color.FromArgb(80, 90, 110), Color.FromArgb(105, 105, 105)))
                Using br As New SolidBrush(col), pe As New Pen(If(sel = 1, Color.Red, Color.White), If(sel = 1, 2, 1))
                    g.FillPolygon(br, pts)
                    g.DrawPolygon(pe, pts)
                End Using
            Next
        Next
        For k = 0 To BLKMAX - 1
            If Blk(k).UseFlg <> 0 Then Call Blk操作.DrawBlkNo(k, g, x_min, y_max, z_scl, 0, 0.0)
        Next

        '   検討点
        If mb_DispKentoP And TenbaLv > -999 Then
            DrawMark(g, f, KP(0).PA, "海側", Color.Yellow)
            DrawMark(g, f, KP(1).PA, "陸側", Color.Yellow)
        End If
        '   寸法線
        If mb_DispSunpouP Then
            For i = 0 To 3
                DrawSunpou(g, f, i)
            Next
        End If
        '   土圧作用点
        If mb_DispDoatuP Then
            For i = 0 To 1
                DrawPoly(g, Ds_p(i), If(i = 0, Color.Cyan, Color.Orange))
            Next
        End If
        '   揚圧力 前趾・後趾
        If mb_DispZensiKousiP Then
            DrawMark(g, f, Yo.PZen, "前趾", Color.Magenta)
            DrawMark(g, f, Yo.PKou, "後趾", Color.Magenta)
        End If
        '   選択中の構成点、ラバー線
        DrawPoly(g, PickP, Color.Yellow)
        If Raber_DispSW Then
            g.DrawRectangle(Pens.Yellow, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))
        End If
        f.Dispose()
    End Sub

    Private Sub DrawMark(ByVal g As Graphics, ByVal f As Font, ByVal P As PointF, ByVal s As String, ByVal col As Color)
        Dim q As PointF = KzToGz(P.X, P.Y)
        Using pe As New Pen(col, 2), br As New SolidBrush(col)
            g.DrawLine(pe, q.X - 5, q.Y - 5, q.X + 5, q.Y + 5)
            g.DrawLine(pe, q.X - 5, q.Y + 5, q.X + 5, q.Y - 5)
            g.DrawString(s, f, br, q.X + 4, q.Y + 4)
        End Using
    End Sub

    ''' <summary>
    ''' Each point gets a 4-pixel square, and consecutive points are joined by lines. The shape is
    ''' left open, and an empty list draws nothing.
    ''' </summary>
    Private Sub DrawPoly(ByVal g As Graphics, ByVal L As List(Of PointF), ByVal col As Color)
        Using pe As New Pen(col)
            For i As Integer = 0 To L.Count - 1
                Dim q As PointF = KzToGz(L(i).X, L(i).Y)
                g.DrawRectangle(pe, q.X - 2, q.Y - 2, 4, 4)
                If i > 0 Then g.DrawLine(pe, KzToGz(L(i - 1).X, L(i - 1).Y), q)
            Next
        End Using
    End Sub

    '   寸法線 0:上部 1:下部 (横) 2:海側(右側内) 3:陸側(右側外) (縦)
    Private Sub DrawSunpou(ByVal g As Graphics, ByVal f As Font, ByVal No As Integer)
        ' Lists 0 and 1 measure along X and lists 2 and 3 along Y. After sorting, each gap between
        ' neighbours is labelled, so points at 0, 2.5 and 6 show 2.500 and 3.500.
        If mb_p(No).Count = 0 Or BlkYmax < -999 Then Exit Sub
        Dim yoko As Boolean = (No < 2)
        Dim v As New List(Of Double)
        For Each p As PointF In mb_p(No)
            v.Add(If(yoko, p.X, p.Y))
        Next
        v.Sort()
        ' Each dimension line sits a fixed pixel distance from the block extent: 25 above the top,
        ' 25 below the bottom, 25 right of BlkXmax for the sea side and 50 for the land side.
        Dim ofs As Single = If(No = 3, 50, 25)
        Dim b As PointF = KzToGz(BlkXmax, If(No = 1, BlkYmin, BlkYmax))
        Dim c As Single = If(yoko, If(No = 0, b.Y - ofs, b.Y + ofs), b.X + ofs)
        Using pe As New Pen(Color.LightGreen)
            For i As Integer = 0 To v.Count - 1
                Dim q As PointF = If(yoko, KzToGz(v(i), 0), KzToGz(0, v(i)))
                If yoko Then g.DrawLine(pe, q.X, c - 4, q.X, c + 4) Else g.DrawLine(pe, c - 4, q.Y, c + 4, q.Y)
                If i = 0 Then Continue For
                Dim q0 As PointF = If(yoko, KzToGz(v(i - 1), 0), KzToGz(0, v(i - 1)))
                Dim s As String = Format(v(i) - v(i - 1), "0.000")
                If yoko Then
                    g.DrawLine(pe, q0.X, c, q.X, c)
                    g.DrawString(s, f, Brushes.LightGreen, (q0.X + q.X) / 2 - 14, c - 14)
                Else
                    g.DrawLine(pe, c, q0.Y, c, q.Y)
                    g.DrawString(s, f, Brushes.LightGreen, c + 2, (q0.Y + q.Y) / 2 - 6)
                End If
            Next
        End Using
    End Sub
#End Region

#Region "コマンド"
    ''' <summary>
    ''' 入力モードを開始する. Modeはメッセージ番号(frmMain.Disp_Message)と同じ.
    ''' 4,6:拡大・縮小 12:ブロック編集 14:ブロック移動 17:ブロック複写 20:ブロック削除 21:ブロックNo移動 23:任意形状ブロック登録
    ''' 25:ブロック変形 220:検討点 300～330:寸法構成点(上部、下部、海側、陸側) 620,630:土圧作用点(海側、陸側)
    ''' 640,650:土圧作用点編集(海側、陸側) 260:揚圧力 前趾・後趾
    ''' </summary>
    Public Sub StartMode(ByVal Mode As Integer)
        ' Any earlier edit state is cleared first. Entering modes 300～330 or 620/630 restarts that
        ' point list, so mode 320 clears mb_p(2) and mode 630 clears Ds_p(1).
        Call EditMode_Clear()
        PickP.Clear()
        If Mode >= 300 And Mode <= 330 Then
            mb_p((Mode - 300) \ 10).Clear()
        ElseIf Mode = 620 Or Mode = 630 Then
            Ds_p((Mode - 620) \ 10).Clear()
        End If
        RadioButton6.Checked = (Mode = 12)
        RadioButton7.Checked = (Mode = 23)
        RadioButton8.Checked = (Mode = 20)
        PicMain.Cursor = Cursors.Cross
        SetMode(Mode)
        PicMain.Refresh()
    End Sub

    Private Sub SetMode(ByVal Mode As Integer)
        mb_MouseEditMode = Mode
        ' Mouse_sw is reset, and the message shown for the mode doubles as the prompt for the next
        ' click.
        Mouse_sw = 0
        frmMain.Disp_Message(Mode)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        StartMode(4)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        StartMode(6)
    End Sub

    Private Sub Btn全表示_Click(sender As Object, e As EventArgs) Handles Btn全表示.Click
        ViewALL(0)
    End Sub

    Private Sub RadioButton_Click(sender As Object, e As EventArgs) Handles RadioButton6.Click, RadioButton7.Click, RadioButton8.Click
        If sender Is RadioButton6 Then StartMode(12)
        If sender Is RadioButton7 Then StartMode(23)
        If sender Is RadioButton8 Then StartMode(20)
    End Sub

    Private Sub BtnBlk移動_Click(sender As Object, e As EventArgs) Handles BtnBlk移動.Click
        StartMode(14)
    End Sub

    Private Sub BtnBlk操作_Click(sender As Object, e As EventArgs) Handles BtnBlk複写.Click, BtnBlkNo移動.Click, BtnBlk変形.Click
        ' The nested If maps the block-copy, block-number-move and block-reshape buttons to modes
        ' 17, 21 and 25.
        StartMode(If(sender Is BtnBlk複写, 17, If(sender Is BtnBlkNo移動, 21, 25)))
    End Sub

    '   2D登録  座標を入力してブロックを追加
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Call EditMode_Clear()
        BlkAdd(New List(Of PointF))
    End Sub

    '   移動・複写・変形・追加・削除は2D登録の時のみ
    Private Sub RadioButton8_EnabledChanged(sender As Object, e As EventArgs) Handles RadioButton8.EnabledChanged
        BtnBlk移動.Enabled = RadioButton8.Enabled
        BtnBlk複写.Enabled = RadioButton8.Enabled
        BtnBlk変形.Enabled = RadioButton8.Enabled
    End Sub

    Private Sub Button3D_Click(sender As Object, e As EventArgs) Handles Button3D.Click
        Call EditMode_Clear()
        frm3D形状入力.ShowDialog()
        frm3D形状入力.Dispose()
        PicMain.Refresh()
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click
        frm業務名称.ShowDialog()
    End Sub

    Private Sub Chk検討点手動編集_CheckedChanged(sender As Object, e As EventArgs) Handles Chk検討点手動編集.CheckedChanged
        Btn検討点編集海.Enabled = Chk検討点手動編集.Checked
        Btn検討点編集陸.Enabled = Chk検討点手動編集.Checked
        ' KPSw = 1 keeps the points the user placed. Going back to 0 lets Mk_Dan_xyminmax(1) put
        ' them on the bottom corners again without moving the view.
        KPSw = If(Chk検討点手動編集.Checked, 1, 0)
        Call Mk_Dan_xyminmax(1)
        KentoLabel()
        PicMain.Refresh()
    End Sub

    Private Sub Btn検討点編集_Click(sender As Object, e As EventArgs) Handles Btn検討点編集海.Click, Btn検討点編集陸.Click
        KPNo = If(sender Is Btn検討点編集海, 0, 1)
        StartMode(220)
    End Sub

    Private Sub Btn寸法_Click(sender As Object, e As EventArgs) Handles Btn寸法上部.Click, Btn寸法下部.Click, Btn寸法海側.Click, Btn寸法陸側.Click
        ' IndexOf returns 0～3 for the four buttons, giving modes 300, 310, 320 and 330.
        StartMode(300 + 10 * Array.IndexOf({Btn寸法上部, Btn寸法下部, Btn寸法海側, Btn寸法陸側}, sender))
    End Sub

    Private Sub KentoLabel()
        If TenbaLv > -999 Then
            LblKentoUmi.Text = "海側(" & Format(KP(0).PA.X, "0.000") & "，" & Format(KP(0).PA.Y, "0.000") & ")"
            LblKentoRiku.Text = "陸側(" & Format(KP(1).PA.X, "0.000") & "，" & Format(KP(1).PA.Y, "0.000") & ")"
        Else
            LblKentoUmi.Text = "海側"
            LblKentoRiku.Text = "陸側"
        End If
    End Sub
#End Region

#Region "マウス"
    Private Sub PicMain_Resize(sender As Object, e As EventArgs) Handles PicMain.Resize
        ' A client rectangle starts at (0,0), so zx_max and zy_max hold the picture size. z_scl is
        ' not refitted here.
        zx_min = PicMain.ClientRectangle.Left
        zx_max = PicMain.ClientRectangle.Width
        zy_min = PicMain.ClientRectangle.Top
        zy_max = PicMain.ClientRectangle.Height
    End Sub

    Private Sub PicMain_MouseDown(sender As Object, e As MouseEventArgs) Handles PicMain.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Both corners of the rubber rectangle start at the press point. Modes 4 and 6 also switch
        ' to the drag prompt, message 5 or 7.
        Mouse_xa = e.X : Mouse_ya = e.Y : Mouse_xb = e.X : Mouse_yb = e.Y
        If mb_MouseEditMode = 4 Or mb_MouseEditMode = 6 Or mb_MouseEditMode = 17 Then
            Raber_DispSW = True
            If mb_MouseEditMode <> 17 Then Call frmMain.Disp_Message(mb_MouseEditMode + 1)
        End If
    End Sub

    Private Sub PicMain_MouseMove(sender As Object, e As MouseEventArgs) Handles PicMain.MouseMove
        If Not z_scl > 0 Then Exit Sub
        Dim kx, ky As Double
        GzToKz(e.X, e.Y, kx, ky)
        frmMain.ToolStripStatusLabel2.Text = "X=" & Format(kx, "0.000") & "  Y=" & Format(ky, "0.000")
        If Raber_DispSW Then
            Mouse_xb = e.X : Mouse_yb = e.Y
            PicMain.Refresh()
        End If
    End Sub

    Private Sub PicMain_MouseUp(sender As Object, e As MouseEventArgs) Handles PicMain.MouseUp
        If Not z_scl > 0 Then Exit Sub
        If e.Button = MouseButtons.Right Then
            MouseRight()
            Exit Sub
        End If
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim kx, ky As Double
        GzToKz(e.X, e.Y, kx, ky)
        Dim Mode As Integer = mb_MouseEditMode
        ' Each case acts on the click and usually calls SetMode to move to the next step of its
        ' command. The final PicMain.Refresh runs for every case that does not exit early.
        Select Case Mode
            Case 4, 6
                If Not Raber_DispSW Then Exit Sub
                Raber_DispSW = False
                ' A press and release less than 2 pixels apart counts as a click and zooms one
                ' step about the mouse. Any longer drag uses the box.
                If Math.Sqrt((Mouse_xa - e.X) ^ 2 + (Mouse_ya - e.Y) ^ 2) < 2 Then
                    Set_Dan_scl2(If(Mode = 4, 0, 1), kx, ky)
                ElseIf Mode = 4 Then
                    Kakudai_disp(Mouse_xa, Mouse_ya, e.X, e.Y)
                Else
                    Shukusho_disp(Mouse_xa, Mouse_ya, e.X, e.Y)
                End If
                ' Setting the same mode again restores the prompt for 4 or 6 after the drag
                ' prompt.
                SetMode(Mode)
            Case 12, 14, 20, 21, 25
                Dim b As Integer = SearchBlk(kx, ky)
                If b < 0 Then Exit Sub
                ' Mode 12 opens the block dialog and mode 20 asks before deleting. Modes 14, 21
                ' and 25 mark the block selected and move to 15, 22 or 26.
                If Mode = 12 Then
                    BlkEdit(b)
                ElseIf Mode = 20 Then
                    BlkDelete(b)
                Else
                    Blk(b).Selected = 1
                    SelBlkNo = b
                    SetMode(Mode + 1)
                End If
            Case 15
                BaseP = SnapP(e.X, e.Y)
                SetMode(16)
            Case 16
                Dim p As PointF = SnapP(e.X, e.Y)
                ' The block moves by the difference between two snapped points. Base (1,0) and
                ' target (3,0.5) add 2 to GX and 0.5 to GY.
                Blk(SelBlkNo).GX = funMarume(Blk(SelBlkNo).GX + p.X - BaseP.X, 0.001, 0)
                Blk(SelBlkNo).GY = funMarume(Blk(SelBlkNo).GY + p.Y - BaseP.Y, 0.001, 0)
                DataFlg = 1
                SelectedClear()
                Call Mk_Dan_xyminmax(1)
                SetMode(14)
            Case 17
                Raber_DispSW = False
                If Math.Sqrt((Mouse_xa - e.X) ^ 2 + (Mouse_ya - e.Y) ^ 2) < 2 Then
                    Dim b As Integer = SearchBlk(kx, ky)
                    If b >= 0 Then Blk(b).Selected = 1 - Blk(b).Selected
                Else
                    ' Every used block is first marked selected and then unmarked if any vertex's
                    ' pixel lies outside the box. A box therefore replaces the previous selection
                    ' instead of adding to it.
                    Dim r As New Rectangle(Math.Min(Mouse_xa, e.X), Math.Min(Mouse_ya, e.Y), Math.Abs(e.X - Mouse_xa), Math.Abs(e.Y - Mouse_ya))
                    For k As Integer = 0 To BLKMAX - 1
                        If Blk(k).UseFlg = 0 Then Continue For
                        Blk(k).Selected = 1
                        For i As Integer = 0 To Blk(k).NP - 1
                            If Not r.Contains(Point.Round(KzToGz(Blk(k).P(i).X + Blk(k).GX, Blk(k).P(i).Y + Blk(k).GY))) Then Blk(k).Selected = 0
                        Next
                    Next
                End If
            Case 18
                BaseP = SnapP(e.X, e.Y)
                SetMode(19)
            Case 19
                Dim p As PointF = SnapP(e.X, e.Y)
                ' Each selected block is copied, offset by the distance from the base point to
                ' this point, and the mode goes back to 17 for a new selection.
                BlkCopy(p.X - BaseP.X, p.Y - BaseP.Y)
                SetMode(17)
            Case 22
                ' The click is stored relative to the block origin (GX, GY) in BX/BY, and BxySw is
                ' set.
                Blk(SelBlkNo).BX = funMarume(kx - Blk(SelBlkNo).GX, 0.001, 0)
                Blk(SelBlkNo).BY = funMarume(ky - Blk(SelBlkNo).GY, 0.001, 0)
                Blk(SelBlkNo).BxySw = True
                DataFlg = 1
                SelectedClear()
                SetMode(21)
            Case 26
                Dim L As New List(Of PointF)
                ' The vertices are made absolute so NearP can compare them on screen. The chosen
                ' vertex is then shown in PickP until mode 27 places it.
                For i As Integer = 0 To Blk(SelBlkNo).NP - 1
                    L.Add(New PointF(CSng(Blk(SelBlkNo).P(i).X + Blk(SelBlkNo).GX), CSng(Blk(SelBlkNo).P(i).Y + Blk(SelBlkNo).GY)))
                Next
                PickNo = NearP(L, e.X, e.Y)
                If PickNo < 0 Then Exit Sub
                PickP.Add(L(PickNo))
                SetMode(27)
            Case 27
                Dim p As PointF = SnapP(e.X, e.Y)
                ' The new point is stored relative to GX/GY. MakeDXY is then called for this block
                ' before the extents are refreshed.
                Blk(SelBlkNo).P(PickNo) = New PointF(CSng(funMarume(p.X - Blk(SelBlkNo).GX, 0.001, 0)), CSng(funMarume(p.Y - Blk(SelBlkNo).GY, 0.001, 0)))
                MakeDXY(SelBlkNo)
                DataFlg = 1
                PickP.Clear()
                Call Mk_Dan_xyminmax(1)
                SetMode(26)
            Case 23
                ' Clicks add vertices, up to 50. A right click hands them to BlkAdd.
                If PickP.Count < 50 Then PickP.Add(SnapP(e.X, e.Y))
            Case 220
                KP(KPNo).PA = SnapP(e.X, e.Y)
                DataFlg = 1
                Call Mk_Dan_xyminmax(1)
                KentoLabel()
                Call EditMode_Clear()
            Case 300, 310, 320, 330
                ' Subtracting the base mode and dividing by 10 turns the mode into the list index,
                ' so mode 310 adds to mb_p(1).
                mb_p((Mode - 300) \ 10).Add(SnapP(e.X, e.Y))
                DataFlg = 1
            Case 620, 630
                Ds_p((Mode - 620) \ 10).Add(SnapP(e.X, e.Y))
                DataFlg = 1
            Case 640, 650
                Dim L As List(Of PointF) = Ds_p((Mode - 640) \ 10)
                ' These modes take two clicks: the first picks an existing point within 6 pixels,
                ' and the second moves it to the snapped position.
                If PickP.Count = 0 Then
                    PickNo = NearP(L, e.X, e.Y)
                    If PickNo >= 0 Then PickP.Add(L(PickNo))
                Else
                    L(PickNo) = SnapP(e.X, e.Y)
                    DataFlg = 1
                    PickP.Clear()
                End If
            Case 260
                ' The front toe point is placed first. Mode 261 then takes the back toe point and
                ' ends the command.
                Yo.PZen = SnapP(e.X, e.Y)
                DataFlg = 1
                SetMode(261)
            Case 261
                Yo.PKou = SnapP(e.X, e.Y)
                DataFlg = 1
                Call EditMode_Clear()
        End Select
        PicMain.Refresh()
    End Sub

    '   右クリック: 選択時→次の処理、未選択時→終了
    Private Sub MouseRight()
        Select Case mb_MouseEditMode
            Case 15, 16, 18, 19, 22, 26, 27
                SelectedClear()
                PickP.Clear()
                ' The step modes go back to the mode that chose the block: 15 and 16 go to 14, 18
                ' and 19 to 17, 22 to 21, and 26 and 27 to 25.
                SetMode(If(mb_MouseEditMode < 17, 14, If(mb_MouseEditMode < 20, 17, If(mb_MouseEditMode < 25, 21, 25))))
            Case 17
                ' If any block is selected, a right click moves on to picking the copy's base
                ' point. Otherwise the command ends.
                If Array.Exists(Blk, Function(b) b.Selected = 1) Then SetMode(18) Else Call EditMode_Clear()
            Case 640, 650
                If PickP.Count = 0 Then Call EditMode_Clear() Else PickP.Clear()
            Case 23
                If PickP.Count = 0 Then
                    Call EditMode_Clear()
                Else
                    BlkAdd(PickP)
                    PickP.Clear()
                End If
            Case 261
                SetMode(260)
            Case Else
                Call EditMode_Clear()
        End Select
        PicMain.Refresh()
    End Sub

    ''' <summary>
    ''' クリック位置の図面座標. Ctrl:グリッドに合せる、6ピクセル以内にブロック構成点があればその点.
    ''' </summary>
    Private Function SnapP(ByVal ex As Integer, ByVal ey As Integer) As PointF
        Dim kx, ky As Double
        GzToKz(ex, ey, kx, ky)
        ' With Ctrl held, both coordinates snap to the current grid step.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            Dim s As Double = GridStep()
            Return New PointF(CSng(funMarume(Math.Round(kx / s) * s, 0.001, 0)), CSng(funMarume(Math.Round(ky / s) * s, 0.001, 0)))
        End If
        ' Without Ctrl, a block vertex within 6 pixels, measured as the larger of |dx| and |dy|,
        ' takes over. At z_scl 20 that is 0.3 m. Because the test uses <=, a later vertex at the
        ' same distance wins. If no vertex is that close, the mouse position rounded to 0.01 m is
        ' used.
        Dim dmin As Double = 6 / z_scl
        Dim px As Double = Math.Round(kx, 2), py As Double = Math.Round(ky, 2)
        For k As Integer = 0 To BLKMAX - 1
            If Blk(k).UseFlg = 0 Then Continue For
            For i As Integer = 0 To Blk(k).NP - 1
                Dim d As Double = Math.Max(Math.Abs(Blk(k).P(i).X + Blk(k).GX - kx), Math.Abs(Blk(k).P(i).Y + Blk(k).GY - ky))
                If d <= dmin Then
                    dmin = d
                    px = Blk(k).P(i).X + Blk(k).GX
                    py = Blk(k).P(i).Y + Blk(k).GY
                End If
            Next
        Next
        Return New PointF(CSng(funMarume(px, 0.001, 0)), CSng(funMarume(py, 0.001, 0)))
    End Function

    '   画面上でクリック位置から6ピクセル以内の点(後の点)の番号  無ければ -1
    Private Function NearP(ByVal L As List(Of PointF), ByVal ex As Integer, ByVal ey As Integer) As Integer
        NearP = -1
        For i As Integer = 0 To L.Count - 1
            Dim q As PointF = KzToGz(L(i).X, L(i).Y)
            ' The comparison is done in pixels, and there is no closest-point tracking, so the
            ' last matching point wins even if an earlier one is nearer.
            If Math.Abs(q.X - ex) <= 6 And Math.Abs(q.Y - ey) <= 6 Then NearP = i
        Next
    End Function

    '   図面座標を含むブロック(重なる時は後のブロック)  無ければ -1  判定は画面座標(ピクセル)で行う
    Private Function SearchBlk(ByVal kx As Double, ByVal ky As Double) As Integer
        SearchBlk = -1
        For k As Integer = 0 To BLKMAX - 1
            ' Blocks with fewer than 3 points cannot enclose an area. The test uses the on-screen
            ' polygon, and a later block overrides an earlier one.
            If Blk(k).UseFlg = 0 Or Blk(k).NP < 3 Then Continue For
            Dim pts(Blk(k).NP - 1) As PointF
            For i As Integer = 0 To Blk(k).NP - 1
                pts(i) = KzToGz(Blk(k).P(i).X + Blk(k).GX, Blk(k).P(i).Y + Blk(k).GY)
            Next
            Using gp As New Drawing2D.GraphicsPath()
                gp.AddPolygon(pts)
                If gp.IsVisible(KzToGz(kx, ky)) Then SearchBlk = k
            End Using
        Next
    End Function
#End Region

#Region "ブロック"
    '   空いている最小のブロック番号  無ければ最大数のメッセージを出して -1
    Private Function FreeBlk() As Integer
        For k As Integer = 0 To BLKMAX - 1
            ' The lowest free slot is used, so slots freed by deletion are filled again first.
            If Blk(k).UseFlg = 0 Then Return k
        Next
        MsgBox("ブロック数が最大数に達しています。最大20個まで登録できます。", MsgBoxStyle.Exclamation, "エラー")
        Return -1
    End Function

    '   ブロック追加 (Pが空の時は座標入力)  frmBlock任意形状で登録
    Private Sub BlkAdd(ByVal P As List(Of PointF))
        Dim k As Integer = FreeBlk()
        If k < 0 Then Exit Sub
        ' The slot is reset before it receives the new points. If the dialog ends with a non-zero
        ' EndType, it is reset again so nothing is added.
        Blk(k).ini()
        Blk(k).NP = P.Count
        For i As Integer = 0 To P.Count - 1
            Blk(k).P(i) = P(i)
        Next
        SelBlkNo = k
        BlkPushNo = 0
        frmBlock任意形状.ShowDialog(frmMain)
        If frmBlock任意形状.EndType <> 0 Then Blk(k).ini()
        PicMain.Refresh()
    End Sub

    '   ブロック編集 (3D登録の時は確認のみ)
    Private Sub BlkEdit(ByVal b As Integer)
        Blk(b).Selected = 1
        PicMain.Refresh()
        SelBlkNo = b
        ' BlkPushNo 1 opens the dialog on an existing block, where BlkAdd uses 0. Only an EndType
        ' of 0 triggers MakeDXY for every used block and refreshes the extents.
        BlkPushNo = 1
        frmBlock任意形状.ShowDialog(frmMain)
        SelectedClear()
        If frmBlock任意形状.EndType = 0 Then
            For k As Integer = 0 To BLKMAX - 1
                If Blk(k).UseFlg <> 0 Then MakeDXY(k)
            Next
            Call Mk_Dan_xyminmax(1)
        End If
    End Sub

    '   選択中のブロックを(dx,dy)ずらして複写する  複写したブロックは空いている最小のブロックNo
    Private Sub BlkCopy(ByVal dx As Double, ByVal dy As Double)
        For b As Integer = 0 To BLKMAX - 1
            If Blk(b).UseFlg = 0 Or Blk(b).Selected = 0 Then Continue For
            Dim k As Integer = FreeBlk()
            If k < 0 Then Exit For
            Blk(k).copy(Blk(b))
            Blk(k).Bno = SearchBNo()
            Blk(k).GX = funMarume(Blk(k).GX + dx, 0.001, 0)
            Blk(k).GY = funMarume(Blk(k).GY + dy, 0.001, 0)
            ' The copy is left unselected so that, when the loop later reaches its slot, it is not
            ' copied again.
            Blk(k).Selected = 0
            BlkNum += 1
            DataFlg = 1
        Next
        SelectedClear()
        Call Mk_Dan_xyminmax(1)
    End Sub

    Private Sub BlkDelete(ByVal b As Integer)
        Blk(b).Selected = 1
        PicMain.Refresh()
        ' Bno is shown as a letter counted from A, so 0 shows A and 2 shows C.
        If MsgBox("ブロック" & Chr(Asc("A") + Blk(b).Bno) & "(" & Blk(b).Name & ")を削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "確認") = MsgBoxResult.Ok Then
            Blk(b).ini()
            BlkNum -= 1
            DataFlg = 1
            Call Mk_Dan_xyminmax(1)
        End If
        SelectedClear()
    End Sub
#End Region

End Class
