Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

#Region "荷重図 (表示範囲と描画は frm結果表示重力式 の共用ルーチン)"

    ''' <summary>
    ''' Mode 0:荷重図を含む全体 1:堤体のみ. 杭基礎(KisoPtn=1)の全体表示は杭先端まで含める.
    ''' </summary>
    Private Sub Mk_Dan_xyminmax(ByVal Mode As Integer)
        ' The shared routine writes the range, extents and base-point fields of this form through
        ' its ByRef parameters. With KPSw = 0 it also sets KP(0) and KP(1) from the lowest block
        ' vertices, so anything that reads KP must come after this call.
        frm結果表示重力式.Mk_Dan_xyminmax(Mode, Blk, x_min, x_max, y_min, y_max, AllXmin, AllXmax, AllYmin, AllYmax, BlkXmin, BlkXmax, BlkYmin, BlkYmax,
                                      PlkXmin, PlkXmax, PlkYmin, PlkYmax, Bl2Xmin, Bl2Xmax, Bl2Ymin, Bl2Ymax, TenbaLv, TeimenLv)
        ' For a pile foundation, SetKuiDisp runs only after KP(0) is known. Then y_min is lowered
        ' to 1 unit below the deepest pile toe. For example, a toe DL(1) of -15.0 makes y_min at
        ' most -16.0. This step comes after the 20 % margin, so the toe gets only the 1-unit
        ' margin.
        If Mode = 0 And Hensu.Jo.KisoPtn = 1 Then
            SetKuiDisp(KP(0).PA.X, KP(0).PA.Y)
            For g As Integer = 0 To Kui.RetuN - 1
                If KuiDisp(g).DL(1) - 1 < y_min Then y_min = KuiDisp(g).DL(1) - 1
            Next
        End If
    End Sub

    Private Sub Mk_Dan_scl_Kekka()
        ' Call this after every change to x_min..y_max, as the button and mouse handlers do, so
        ' the scale used in painting matches the range.
        frm結果表示重力式.Mk_Dan_scl_Kekka(zx_min, zx_max, zy_min, zy_max, x_min, x_max, y_min, y_max, z_scl, x_mid, y_mid)
    End Sub

    Private Sub GzToKz_Kekka(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        ' PicKekka_MouseUp uses this on both drag ends to turn picture pixels into world
        ' coordinates with the current view fields.
        frm結果表示重力式.GzToKz_Kekka(Gx, Gy, kx, ky, zx_min, zy_min, x_min, y_max, z_scl)
    End Sub

    Private Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        ' SclSw is mb_MouseEditMode, so 0 comes from Button9 and 1 from Button7.
        frm結果表示重力式.Set_Dan_scl2(SclSw, kx, ky, zx_min, zx_max, zy_min, zy_max, z_scl, x_min, x_max, y_min, y_max, x_mid, y_mid)
    End Sub

    Private Sub PicKekka_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicKekka.Paint
        ' Painting is skipped while LoadSw is -1. Writing Not z_scl > 0 also skips a NaN scale,
        ' not only zero or negative ones.
        If LoadSw = -1 Or Not z_scl > 0 Then Exit Sub
        Dim g As Graphics = e.Graphics
        frm結果表示重力式.Draw_Kekka(NowCs, g, Blk, BigBlk, x_min, x_max, y_min, y_max, z_scl, PZuColor, SmlBlk, CheckBox1, CheckBox2, CheckBox3.Checked)
        If Hensu.Jo.KisoPtn = 1 Then    '杭と土層
            ' Pile geometry is rebuilt on every paint, so it follows the current KP(0) and pile
            ' data. The outlines and soil labels are drawn over the wall diagram.
            SetKuiDisp(KP(0).PA.X, KP(0).PA.Y)
            For r As Integer = 0 To Kui.RetuN - 1
                ' JE is 0 or 1, so each pile draws one or two segment outlines. Y is flipped
                ' against y_max because screen y grows downward.
                For J As Integer = 0 To KuiDisp(r).JE
                    Dim pt(3) As PointF
                    For i As Integer = 0 To 3
                        pt(i).X = CSng((KuiDisp(r).GX + KuiDisp(r).P(i, J).X - x_min) * z_scl)
                        pt(i).Y = CSng((y_max - (KuiDisp(r).GY + KuiDisp(r).P(i, J).Y)) * z_scl)
                    Next
                    g.DrawPolygon(Pens.LightGray, pt)
                Next
                Draw_土層条件1(g, r, x_min, x_max, y_min, y_max, z_scl)
            Next
        End If
        If Raber_DispSW Then
            ' Min and Abs normalise the rectangle, so a drag in any direction draws correctly.
            g.DrawRectangle(Pens.Yellow, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))
        End If
    End Sub

    '全体表示(荷重図を含む) / 堤体全表示
    Private Sub Btn全表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn全表示.Click, Btn堤体全表示.Click
        ' Btn堤体全表示 uses Mode 1, which fits the wall body alone. The other button uses Mode 0,
        ' which includes the loads.
        If sender Is Btn堤体全表示 Then Mk_Dan_xyminmax(1) Else Mk_Dan_xyminmax(0)
        Mk_Dan_scl_Kekka()
        PicKekka.Refresh()
    End Sub

    '拡大(Button9)・縮小(Button7)コマンド: 左クリックでその点を1段、左ドラッグで枠を画面に合わせる. 右クリックで終了
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click, Button7.Click
        If sender Is Button9 Then mb_MouseEditMode = 0 Else mb_MouseEditMode = 1
        ' Switching commands clears any rubber band that is still showing.
        Mouse_sw = 0
        Raber_DispSW = False
        PicKekka.Refresh()
    End Sub

    Private Sub PicKekka_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseDown
        Mouse_xa = e.X : Mouse_ya = e.Y
        Mouse_xb = e.X : Mouse_yb = e.Y
        If e.Button = MouseButtons.Right Then
            ' A right press sets mode -1, so later left presses start no rubber band until a zoom
            ' button is pressed again.
            mb_MouseEditMode = -1
            Mouse_sw = -1
            Raber_DispSW = False
        ElseIf e.Button = MouseButtons.Left And (mb_MouseEditMode = 0 Or mb_MouseEditMode = 1) Then
            Mouse_sw = 1
            Raber_DispSW = True
        End If
    End Sub

    Private Sub PicKekka_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseUp
        ' Release does nothing unless a left press in a zoom mode started the band.
        If Not Raber_DispSW Then Exit Sub
        Raber_DispSW = False
        Mouse_sw = 0
        GzToKz_Kekka(Mouse_xa, Mouse_ya, Mouse_kxa, Mouse_kya)
        GzToKz_Kekka(e.X, e.Y, Mouse_kxb, Mouse_kyb)
        ' In zoom-in mode, a drag of at least 0.3 units on both axes fits the box to the view.
        ' Anything smaller, such as 2.0 by 0.1, counts as a click and steps about its centre.
        ' Zoom-out always steps.
        If mb_MouseEditMode = 0 And (Math.Abs(Mouse_kxa - Mouse_kxb) >= 0.3 And Math.Abs(Mouse_kya - Mouse_kyb) >= 0.3) Then
            x_min = Math.Min(Mouse_kxa, Mouse_kxb) : x_max = Math.Max(Mouse_kxa, Mouse_kxb)
            y_min = Math.Min(Mouse_kya, Mouse_kyb) : y_max = Math.Max(Mouse_kya, Mouse_kyb)
            Mk_Dan_scl_Kekka()
        Else
            Set_Dan_scl2(mb_MouseEditMode, (Mouse_kxa + Mouse_kxb) / 2, (Mouse_kya + Mouse_kyb) / 2)
        End If
        PicKekka.Refresh()
    End Sub

    Private Sub frm結果表示統一版_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Minimized Or LoadSw = -1 Then Exit Sub
        Dim w_x As Integer = Me.ClientSize.Width - 5
        Dim w_y As Integer = Me.ClientSize.Height - 5
        TabControl計算結果統一版.Size = New Size(w_x, w_y)
        ' The picture fills the tab minus the tab header, the grid panel below it and 8-pixel
        ' margins. The command panel aligns to the picture's right edge.
        PicKekka.SetBounds(0, 0, w_x - 8, w_y - TabControl計算結果統一版.ItemSize.Height - Panelグリッド全体.Height - 8)
        Panelグリッド全体.Top = PicKekka.Top + PicKekka.Height
        Panel拡大等コマンド.Top = Panelグリッド全体.Top + 10
        Panel拡大等コマンド.Left = PicKekka.Left + PicKekka.Width - Panel拡大等コマンド.Width
    End Sub

#End Region

End Class
