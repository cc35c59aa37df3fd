''' <summary>
''' 設計震度の算定(frmShindo)の加速度応答スペクトル図。横軸は周期(s)、縦軸は応答加速度(gal)の両対数。
''' 点と線分は帳票のグラフ(mdl設計震度グラフ)と同じ構造体に持つ。表示範囲 x_min～y_max は log10 の値。
''' </summary>
Module Draw_SGraph
    ''' <summary>
    ''' The arrays are read at indexes 0 to np-1. Period lookup assumes Tim rises with the index. x
    ''' and y must already hold the logs, because drawing reads them and does not recompute them.
    ''' </summary>
    Public gzh As mdl設計震度グラフ.cwall_zahyo   'np, Tim(周期), Gal(加速度), x=log10(Tim), y=log10(Gal)
    ''' <summary>
    ''' nl segments, each naming two point indexes into gzh. A segment is drawn only when both of
    ''' its end points have a positive period and acceleration.
    ''' </summary>
    Public gln As mdl設計震度グラフ.cwall_line    'gzh の点 ps(i)→pe(i) を結ぶ線分
    Public gzh_np As Integer

    ''' <summary>
    ''' The visible range is in decades: -2 to 1 is 0.01 to 10 s and 0 to 3 is 1 to 1000 gal. Zoom
    ''' and pan change these values directly.
    ''' </summary>
    Dim x_min As Double = -2, x_max As Double = 1, y_min As Double = 0, y_max As Double = 3
    ''' <summary>
    ''' Pixels per decade, x then y. Mk_Graph_Scl refreshes them whenever the range or the image
    ''' size changes.
    ''' </summary>
    Dim d_scl(1) As Double
    Dim pic_w As Integer = 1, pic_h As Integer = 1
    ''' <summary>
    ''' Pixel margins around the plot area, where the axis labels go.
    ''' </summary>
    Const MGN_L As Integer = 48, MGN_R As Integer = 12, MGN_T As Integer = 28, MGN_B As Integer = 36

    ''' <summary>
    ''' 周期 Ts の応答加速度 Gal をスペクトルの両対数の直線補間で読み、震度の特性値 Kh を求める。
    ''' 範囲外の周期は端の値。Kh は応答加速度を地表面最大加速度とみなした野田・上部式
    ''' (α≦200gal: α/g、α＞200gal: 1/3(α/g)^(1/3)、g=980gal)。
    ''' </summary>
    Public Sub Draw_Graph_Point_Cal_Only(ByVal Ts As Double, ByRef Gal As Double, ByRef Kh As Double)
        ' Zero results mean there is no spectrum, and Draw_Graph_Point draws nothing for them.
        Gal = 0.0 : Kh = 0.0
        If gzh.np < 1 Then Exit Sub
        Dim n As Integer = gzh.np - 1
        If Ts <= gzh.Tim(0) Then
            Gal = gzh.Gal(0)
        ElseIf Ts >= gzh.Tim(n) Then
            Gal = gzh.Gal(n)
        Else
            Dim i As Integer = 0
            ' The loop stops at the first i with Tim(i+1) >= Ts. The bounds checks above make sure
            ' this happens by i = n-1 at the latest.
            Do While gzh.Tim(i + 1) < Ts
                i += 1
            Loop
            ' r is the fraction of the way from Tim(i) to Tim(i+1) on the log axis. Example: Tim
            ' 0.1 and 1.0 with Ts 0.316 give r ≈ 0.5. With Gal 100 and 1000 the result is 10^(2 +
            ' 0.5) ≈ 316 gal.
            Dim r As Double = (Log10(Ts) - Log10(gzh.Tim(i))) / (Log10(gzh.Tim(i + 1)) - Log10(gzh.Tim(i)))
            Gal = 10 ^ (Log10(gzh.Gal(i)) + r * (Log10(gzh.Gal(i + 1)) - Log10(gzh.Gal(i))))
        End If
        ' Example: 150 gal gives Kh = 0.153, and 400 gal gives (0.408)^(1/3)/3 ≈ 0.247.
        If Gal <= 200 Then
            Kh = Gal / 980.0
        Else
            Kh = (Gal / 980.0) ^ (1 / 3) / 3
        End If
    End Sub

    ''' <summary>新しいスペクトルを Pic の大きさで全体表示の範囲にする</summary>
    Public Sub Draw_Graph(ByVal Pic As PictureBox)
        ' The scale comes from the bitmap size, not the control size, so Pic.Image must be set
        ' before this call.
        pic_w = Pic.Image.Width : pic_h = Pic.Image.Height
        Mk_Graph_Min_Max(0)
        Mk_Graph_Scl()
    End Sub

    ''' <summary>Mode 0: 全ての点が入る 10 のべき乗の範囲(点がなければ 0.01～10s、1～1000gal)</summary>
    Public Sub Mk_Graph_Min_Max(ByVal Mode As Integer)
        ' Sentinels, so that the first usable point sets both ends of the range.
        x_min = 9999 : x_max = -9999 : y_min = 9999 : y_max = -9999
        For i As Integer = 0 To gzh.np - 1
            ' Points with zero or negative period or acceleration have no logarithm and are left
            ' out.
            If gzh.Tim(i) > 0 And gzh.Gal(i) > 0 Then
                x_min = Math.Min(x_min, gzh.x(i)) : x_max = Math.Max(x_max, gzh.x(i))
                y_min = Math.Min(y_min, gzh.y(i)) : y_max = Math.Max(y_max, gzh.y(i))
            End If
        Next
        ' The range is still inverted only when no point qualified.
        If x_min > x_max Then
            x_min = -2 : x_max = 1 : y_min = 0 : y_max = 3
        End If
        ' The range is widened to whole decades and to at least one decade. Example: x from -1.3
        ' to 0.6 becomes -2 to 1, and a single period of 1 s (x = 0) becomes 0 to 1.
        x_min = Math.Floor(x_min) : x_max = Math.Max(Math.Ceiling(x_max), x_min + 1)
        y_min = Math.Floor(y_min) : y_max = Math.Max(Math.Ceiling(y_max), y_min + 1)
    End Sub

    Public Sub Mk_Graph_Scl()
        ' Example: a 460 px wide image leaves 400 px for the plot, which over 3 decades is about
        ' 133.3 px per decade.
        d_scl(0) = (pic_w - MGN_L - MGN_R) / (x_max - x_min)
        d_scl(1) = (pic_h - MGN_T - MGN_B) / (y_max - y_min)
    End Sub

    ''' <summary>画面座標 → グラフ座標(log10)</summary>
    Public Sub Graph_GzToKz(ByVal gx As Integer, ByVal gy As Integer, ByRef kx As Double, ByRef ky As Double)
        ' Inverse of Graph_KzToGz. Screen y grows downward, so y is measured upward from the
        ' bottom margin.
        kx = x_min + (gx - MGN_L) / d_scl(0)
        ky = y_min + (pic_h - MGN_B - gy) / d_scl(1)
    End Sub

    ''' <summary>グラフ座標(log10) → 画面座標</summary>
    Public Sub Graph_KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef gx As Integer, ByRef gy As Integer)
        ' Clamping keeps values far outside the range, which are common after zooming in, within
        ' the Integer range that CInt accepts.
        gx = CInt(Math.Max(-30000, Math.Min(30000, MGN_L + (kx - x_min) * d_scl(0))))
        gy = CInt(Math.Max(-30000, Math.Min(30000, pic_h - MGN_B - (ky - y_min) * d_scl(1))))
    End Sub

    ''' <summary>目盛、枠、スペクトルの線を描き直す(Mode 0)</summary>
    Public Sub Draw_Graph_Line(ByVal Mode As Integer, ByVal Pic As PictureBox, ByVal G As System.Drawing.Graphics)
        ' The image size is re-read and the scale rebuilt, so a changed bitmap size is followed
        ' while the current range is kept.
        pic_w = Pic.Image.Width : pic_h = Pic.Image.Height
        Mk_Graph_Scl()
        ' Clearing wipes any points drawn by Draw_Graph_Point, so they must be drawn again
        ' afterwards.
        G.Clear(Pic.BackColor)
        Dim fnt As New Font("ＭＳ ゴシック", 8)
        Dim area As New Rectangle(MGN_L, MGN_T, pic_w - MGN_L - MGN_R, pic_h - MGN_T - MGN_B)
        Dim gx, gy, gx2, gy2 As Integer
        ' This clip cuts off grid lines and spectrum segments that fall outside the plot area.
        G.SetClip(area)
        ' Lines at k + log10(m), m = 1..9, form the log grid. The decade line (m = 1) is drawn in
        ' Gray and the others in the darker DimGray.
        For k As Integer = CInt(Math.Floor(x_min)) To CInt(Math.Ceiling(x_max))
            For m As Integer = 1 To 9
                Graph_KzToGz(k + Log10(m), y_min, gx, gy)
                G.DrawLine(If(m = 1, Pens.Gray, Pens.DimGray), gx, area.Top, gx, area.Bottom)
            Next
        Next
        For k As Integer = CInt(Math.Floor(y_min)) To CInt(Math.Ceiling(y_max))
            For m As Integer = 1 To 9
                Graph_KzToGz(x_min, k + Log10(m), gx, gy)
                G.DrawLine(If(m = 1, Pens.Gray, Pens.DimGray), area.Left, gy, area.Right, gy)
            Next
        Next
        For i As Integer = 0 To gln.nl - 1
            If gzh.Tim(gln.ps(i)) > 0 And gzh.Gal(gln.ps(i)) > 0 And gzh.Tim(gln.pe(i)) > 0 And gzh.Gal(gln.pe(i)) > 0 Then
                Graph_KzToGz(gzh.x(gln.ps(i)), gzh.y(gln.ps(i)), gx, gy)
                Graph_KzToGz(gzh.x(gln.pe(i)), gzh.y(gln.pe(i)), gx2, gy2)
                G.DrawLine(Pens.Cyan, gx, gy, gx2, gy2)
            End If
        Next
        G.ResetClip()
        G.DrawRectangle(Pens.White, area)
        ' Labels go only at whole decades inside the range. With x from -2 to 1 they read 0.01,
        ' 0.1, 1 and 10.
        For k As Integer = CInt(Math.Ceiling(x_min)) To CInt(Math.Floor(x_max))
            Graph_KzToGz(k, y_min, gx, gy)
            Dim s As String = CStr(10 ^ k)
            G.DrawString(s, fnt, Brushes.White, gx - G.MeasureString(s, fnt).Width / 2, area.Bottom + 2)
        Next
        For k As Integer = CInt(Math.Ceiling(y_min)) To CInt(Math.Floor(y_max))
            Graph_KzToGz(x_min, k, gx, gy)
            Dim s As String = CStr(10 ^ k)
            G.DrawString(s, fnt, Brushes.White, area.Left - G.MeasureString(s, fnt).Width - 2, gy - 6)
        Next
        G.DrawString("固有周期(s)", fnt, Brushes.White, area.Left + area.Width / 2 - 30, area.Bottom + 18)
        G.DrawString("応答加速度(gal)", fnt, Brushes.White, 2, 4)
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' 周期 Ts の点を印す。Mode 0: 他のケース(灰)、1: 選択中のケース(赤、値付き)、2: 採用値(黄緑、値付き)
    ''' </summary>
    Public Sub Draw_Graph_Point(ByVal Ts As Double, ByVal Mode As Integer, ByVal Pic As PictureBox, ByVal G As System.Drawing.Graphics)
        Dim wGal, wKh As Double
        Draw_Graph_Point_Cal_Only(Ts, wGal, wKh)
        ' Nothing is drawn for a non-positive period, or when no spectrum gave an acceleration.
        If Ts <= 0 Or wGal <= 0 Then Exit Sub
        Dim gx, gy, bx, by As Integer
        Graph_KzToGz(Log10(Ts), Log10(wGal), gx, gy)
        ' bx, by is the lower-left corner of the plot. The two lines run from the point down to
        ' the period axis and across to the acceleration axis.
        Graph_KzToGz(x_min, y_min, bx, by)
        Dim col As Color = If(Mode = 0, Color.Gray, If(Mode = 1, Color.Red, Color.LawnGreen))
        Using pn As New Pen(col)
            ' This uses pic_w and pic_h from the last redraw, so Draw_Graph_Line must have run for
            ' this image first.
            G.SetClip(New Rectangle(MGN_L, MGN_T, pic_w - MGN_L - MGN_R, pic_h - MGN_T - MGN_B))
            G.DrawLine(pn, gx, by, gx, gy) : G.DrawLine(pn, gx, gy, bx, gy)
            G.DrawEllipse(pn, gx - 3, gy - 3, 6, 6)
            If Mode <> 0 Then
                Using fnt As New Font("ＭＳ ゴシック", 8), br As New SolidBrush(col)
                    ' The Mode 2 label sits 12 px above the Mode 1 label, so both stay readable
                    ' when they mark the same period.
                    G.DrawString(Format(Ts, "0.00") & "s " & Format(wGal, "0.000") & "gal", fnt, br, gx + 4, gy - 14 - 12 * (Mode - 1))
                End Using
            End If
            G.ResetClip()
        End Using
    End Sub

    ''' <summary>矩形(画面座標の2隅)を表示範囲にする</summary>
    Public Sub Graph_Big_Disp(ByVal xa As Integer, ByVal ya As Integer, ByVal xb As Integer, ByVal yb As Integer, ByVal Pic As PictureBox, ByVal G As System.Drawing.Graphics)
        ' Drags under 3 px on either axis are ignored, which also keeps the range from collapsing
        ' to zero size.
        If Math.Abs(xa - xb) < 3 Or Math.Abs(ya - yb) < 3 Then Exit Sub
        Dim kx1, ky1, kx2, ky2 As Double
        ' Screen y grows downward, so the larger y is the bottom edge of the rectangle and gives
        ' y_min.
        Graph_GzToKz(Math.Min(xa, xb), Math.Max(ya, yb), kx1, ky1)
        Graph_GzToKz(Math.Max(xa, xb), Math.Min(ya, yb), kx2, ky2)
        x_min = kx1 : y_min = ky1 : x_max = kx2 : y_max = ky2
        Mk_Graph_Scl()
        Draw_Graph_Line(0, Pic, G)
    End Sub

    ''' <summary>今の表示範囲が矩形(画面座標の2隅)に納まるように縮小する</summary>
    Public Sub Graph_Small_Disp(ByVal xa As Integer, ByVal ya As Integer, ByVal xb As Integer, ByVal yb As Integer, ByVal Pic As PictureBox, ByVal G As System.Drawing.Graphics)
        If Math.Abs(xa - xb) < 3 Or Math.Abs(ya - yb) < 3 Then Exit Sub
        Dim cx, cy As Double
        Graph_GzToKz((xa + xb) \ 2, (ya + yb) \ 2, cx, cy)
        ' The zoom-out factor is the plot size divided by the rectangle size. Example: a 100 px
        ' wide rectangle in a 400 px plot turns 3 decades into 12, centred on the centre of the
        ' rectangle.
        Dim wx As Double = (x_max - x_min) * (pic_w - MGN_L - MGN_R) / Math.Abs(xa - xb)
        Dim wy As Double = (y_max - y_min) * (pic_h - MGN_T - MGN_B) / Math.Abs(ya - yb)
        x_min = cx - wx / 2 : x_max = cx + wx / 2 : y_min = cy - wy / 2 : y_max = cy + wy / 2
        Mk_Graph_Scl()
        Draw_Graph_Line(0, Pic, G)
    End Sub

    ''' <summary>表示範囲を幅の1/10ずらす。Dir 0:下へ 1:上へ 2:右へ 3:左へ</summary>
    Public Sub Graph_Move_Disp(ByVal Dir As Integer, ByVal Pic As PictureBox, ByVal G As System.Drawing.Graphics)
        ' Dir 0 lowers the range, so the curve moves up on screen. Dir 2 raises x, so the curve
        ' moves left.
        Dim dx As Double = (x_max - x_min) / 10, dy As Double = (y_max - y_min) / 10
        Select Case Dir
            Case 0 : y_min -= dy : y_max -= dy
            Case 1 : y_min += dy : y_max += dy
            Case 2 : x_min += dx : x_max += dx
            Case 3 : x_min -= dx : x_max -= dx
        End Select
        Draw_Graph_Line(0, Pic, G)
    End Sub
End Module
