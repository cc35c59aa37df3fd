' Shows a gravity-type result drawing in the PicKekka picture box and converts between its pixels
' and drawing coordinates through a shared view range (x_min..y_max), a scale z_scl in pixels per
' drawing unit and the box's pixel bounds. PicKekka_Resize refreshes the pixel bounds,
' Mk_Dan_scl_Kekka fits a range to them, and GzToKz_Kekka turns a pixel back into drawing
' coordinates from the same fields, so bounds and scale must be current before any conversion.
' Buttons choose a zoom mode in mb_MouseEditMode. A mouse release then zooms about a point or to a
' dragged box, and the wheel zooms about the cursor. Disp_Message writes the prompt for the
' current step into the title bar.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pixel where the rubber-band drag began; PicKekka_MouseUp measures the release point against
    ''' it to tell a click from a drag.
    ''' </summary>
    Dim Mouse_xa As Integer
    Dim Mouse_ya As Integer
    ''' <summary>
    ''' Pixel where the mouse was released, written in PicKekka_MouseUp.
    ''' </summary>
    Dim Mouse_xb As Integer
    Dim Mouse_yb As Integer
    ''' <summary>
    ''' Drawing coordinates under the cursor, filled by GzToKz_Kekka and used as the fixed point for
    ''' click and wheel zoom.
    ''' </summary>
    Dim Mouse_kxa As Double
    Dim Mouse_kya As Double

    'グリッド⇔画面座標(d_min,m_max:ｸﾞﾘｯﾄﾞ座標表示範囲(倍率=1はこの値),x_mid,y_mid:最初の画面表示中心)
    Dim x_min As Double                           '画面左端座標
    Dim x_max As Double                           '画面右端座標
    Dim y_min As Double                           '画面上端座標
    Dim y_max As Double                           '画面下端座標
    ''' <summary>
    ''' Centre of the visible range; Set_Dan_scl moves the clicked point here, while Set_Dan_scl2
    ''' recomputes it from the new edges.
    ''' </summary>
    Dim x_mid As Double                           '中心位置X座標
    Dim y_mid As Double                           '中心位置Y座標

    ''' <summary>
    ''' Pixels per drawing unit; the zoom routines refuse any step that would take it above 100000
    ''' or below 2.5.
    ''' </summary>
    Dim z_scl As Double                           'ｸﾞﾘｯﾄﾞ座標倍率
    ''' <summary>
    ''' Pixel bounds of PicKekka's client area, refreshed in PicKekka_Resize; only their differences
    ''' (width and height) enter the scale.
    ''' </summary>
    Dim zx_min As Integer                            '画面X最小座標ﾋﾟｸｾﾙ
    Dim zx_max As Integer                            '画面X最大座標ﾋﾟｸｾﾙ
    Dim zy_min As Integer                            '画面Y最小座標ﾋﾟｸｾﾙ
    Dim zy_max As Integer                            '画面Y最大座標ﾋﾟｸｾﾙ

    ''' <summary>
    ''' Fits the range to the pixel area. The smaller of the two axis ratios becomes z_scl, so the
    ''' whole range shows. The range is then rebuilt around its centre to fill the pixel area at
    ''' that scale, which widens the axis with room to spare. Example: 800x400 pixels and a range
    ''' 0..100 on both axes give ratios 8 and 4, so z_scl = 4, x becomes -50..150 and y stays
    ''' 0..100. The range must have nonzero width and height.
    ''' </summary>
    Friend Shared Sub Mk_Dan_scl_Kekka(ByVal zx_min As Integer, ByVal zx_max As Integer, ByVal zy_min As Integer, ByVal zy_max As Integer, ByRef x_min As Double, ByRef x_max As Double, ByRef y_min As Double, ByRef y_max As Double, ByRef z_scl As Double, ByRef x_mid As Double, ByRef y_mid As Double)  '倍率等作成
        Dim muki_x, muki_y As Integer
        Dim kyori_x, kyori_y As Double
        Dim t_z_scl_x, t_z_scl_y, t_x_mid, t_y_mid As Double

        '画面座標ピクセルを求める（スケール計算は戻るコットン）
        muki_x = zx_max - zx_min
        muki_y = zy_max - zy_min

        '座標間の距離を求める
        kyori_x = x_max - x_min
        kyori_y = y_max - y_min

        t_z_scl_x = muki_x / kyori_x
        t_z_scl_y = muki_y / kyori_y

        If t_z_scl_x < t_z_scl_y Then
            z_scl = t_z_scl_x
        Else
            z_scl = t_z_scl_y
        End If

        t_x_mid = (x_min + x_max) / 2
        t_y_mid = (y_min + y_max) / 2

        ' Half the pixel span divided by the scale is the half-width of the view in drawing units.
        x_min = t_x_mid - muki_x / z_scl / 2
        y_min = t_y_mid - muki_y / z_scl / 2
        x_max = t_x_mid + muki_x / z_scl / 2
        y_max = t_y_mid + muki_y / z_scl / 2
        x_mid = t_x_mid
        y_mid = t_y_mid

    End Sub

    ''' <summary>
    ''' Converts a pixel to drawing coordinates. The X offset from the left edge is divided by z_scl
    ''' and added to x_min. Y is counted down from the top edge, so it is subtracted from y_max to
    ''' flip the screen's downward axis. Example: zx_min 0, zy_min 0, z_scl 4, x_min -50, y_max 100
    ''' and pixel (200,100) give (0,75).
    ''' </summary>
    Friend Shared Sub GzToKz_Kekka(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double, ByVal zx_min As Integer, ByVal zy_min As Integer, ByVal x_min As Double, ByVal y_max As Double, ByVal z_scl As Double) 'グリッド座標に図面座標をセッティング(kx,kyはもとの座標データ)
        kx = (CDbl(Gx) - zx_min) / z_scl + x_min
        ky = -(CDbl(Gy) - zy_min) / z_scl + y_max

    End Sub

    ''' <summary>
    ''' Keeps the form at least 800x600 and lays out the tab control, picture box and panels in the
    ''' client area; nothing is done while minimized or while LoadSw is -1.
    ''' </summary>
    Private Sub frm結果表示_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        If WindowState = FormWindowState.Minimized Then Exit Sub    '2015/07/30
        If LoadSw = -1 Then Exit Sub                                '2015/08/20　追加
        If Me.Height < 600 Then Me.Height = 600
        If Me.Width < 800 Then Me.Width = 800

        'TabControl
        Dim w_x As Double, w_y As Double
        w_x = Me.ClientSize.Width - 5
        w_y = Me.ClientSize.Height - 5
        Me.TabControl計算結果重力式.Width = w_x
        Me.TabControl計算結果重力式.Height = w_y

        'グリッド表示用ピクチャーボックス
        Dim pw As Double
        Dim ph As Double
        pw = w_x - 8
        ' The picture height leaves room for the tab headers, the grid panel below it and an
        ' 8-pixel margin.
        ph = w_y - Me.TabControl計算結果重力式.ItemSize.Height - Me.Panelグリッド全体.Height - 8
        Me.PicKekka.Left = 0
        Me.PicKekka.Top = 0
        Me.PicKekka.Width = pw
        Me.PicKekka.Height = ph

        ''ｸﾞﾘｯﾄﾞは下につける

        Me.Panelグリッド全体.Top = Me.PicKekka.Top + Me.PicKekka.Height
        Me.Panel拡大等コマンド.Top = Me.Panelグリッド全体.Top + 10
        Me.Panel拡大等コマンド.Left = Me.PicKekka.Left + Me.PicKekka.Width - Me.Panel拡大等コマンド.Width
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' 全体表示
        Call ViewALLKekka()
    End Sub
    ''' <summary>
    ''' Mk_Dan_xyminmax runs first so the range is set before the scale is fitted to it; Refresh
    ''' then repaints with the new view.
    ''' </summary>
    Private Sub ViewALLKekka()
        Call Mk_Dan_xyminmax()
        Call Mk_Dan_scl_Kekka()             '図面倍率等作成
        PicKekka.Refresh()
    End Sub

    ''' <summary>
    ''' Clears any mode, then leaves mb_MouseEditMode at 0, which PicKekka_MouseUp treats as
    ''' zoom-in, and shows the matching prompt 4 with an arrow cursor.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' 終了
        Call EditMode_Clear_Kekka()
        mb_MouseEditMode = 0
        Mouse_sw = 0
        Call Disp_Message(4)
        PicKekka.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Clears the previous mode, then switches to mode 1, which PicKekka_MouseUp treats as
    ''' zoom-out; prompt 6 describes it.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Call EditMode_Clear_Kekka()
        mb_MouseEditMode = 1
        Mouse_sw = 0
        Call Disp_Message(6)
    End Sub
    ''' <summary>
    ''' Sets both mode flags to -1 and drops Raber_DispSW, so PicKekka_MouseUp ignores a pending
    ''' release. Message 0 falls to the default prompt, and the refresh repaints without the red
    ''' highlight.
    ''' </summary>
    Private Sub EditMode_Clear_Kekka() ' 入力モード解除
        mb_MouseEditMode = -1  '2015/08/19 0から-1に変更
        Mouse_sw = -1          '2015/08/19 0から-1に変更
        Raber_DispSW = False
        Call Blk操作.SelectedClear()
        '画面の赤表示を消す
        Call Disp_Message(0)
        PicKekka.Refresh()
    End Sub

    ''' <summary>
    ''' Maps a step code to the title-bar prompt; any code without a case, such as 0, shows the
    ''' default prompt asking for a command.
    ''' </summary>
    Public Sub Disp_Message(ByVal MsgNo As Short)    'どのメッセージを表示するかを振り分ける

        Select Case MsgNo
            Case 1  '結線開始点の選択.             (マウス右：選択終了)
                Me.Text = "結線開始点の選択. (マウス右：選択終了)"
            Case 2  '結線終了点の選択.             (マウス右：開始点へ戻る)
                Me.Text = "結線終了点の選択. (マウス右：結線開始点選択へ)"
            Case 3  '削除線分の選択。マウス左：線分選択(同一線指定で解除)              (マウス右：選択時→線削除、未選択時→線削除終了)
                Me.Text = "削除線分の選択. マウス左：線分選択(同一線指定で解除) (マウス右：選択時→線削除、未選択時→線削除終了)"  'frm寸法線作図
            Case 4  '[拡大]          左クリック１点拡大、左ドラッグ領域指定              (マウス右：拡大終了)
                Me.Text = "[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)"
            Case 5  '[拡大] 領域2点目指定
                Me.Text = "[拡大] 領域2点目指定"
            Case 6  '[縮小]          左クリック１点縮小、左ドラッグ領域指定              (マウス右：縮小終了)
                Me.Text = "[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)"
            Case 7  '[縮小] 領域2点目指定
                Me.Text = "[縮小] 領域2点目指定"
            Case 8  '削除点の選択。左クリック→１点指定、左ドラッグ→領域指定              (マウス右：選択時→点削除、未選択時→点削除終了)
                Me.Text = "削除点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→点削除、未選択時→点削除終了)"
            Case 9  '移動点の選択。左クリック→１点指定、左ドラッグ→領域指定              (マウス右：選択時→移動量指定、未選択時→点移動終了)
                Me.Text = "移動点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→移動量指定、未選択時→点移動終了)"
            Case 10  '移動点の選択. 領域2点目指定
                Me.Text = "移動点の選択. 領域2点目指定"
            Case 11  '削除点の選択. 領域2点目指定
                Me.Text = "削除点の選択. 領域2点目指定"

                'frmブロック入力
            Case 12  '[ブロック編集] 編集するブロックを選択.            (マウス右：編集終了)
                Me.Text = "[ブロック編集] 編集するブロックを選択. (マウス右：編集終了)"
            Case 13  '[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る
                Me.Text = "[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る"
            Case 14  '[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)
                Me.Text = "[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)"
            Case 15  '[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る"
            Case 16  '[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 17  '[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)
                Me.Text = "[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)"
            Case 18  '[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る"
            Case 19  '[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る"
            Case 20  '[ブロック削除] 左クリック：削除するブロックの選択. (右クリック：選択時→削除確認、未選択時→削除終了)
                Me.Text = "[ブロック削除] 左クリック：削除するブロックの選択. (右クリック：選択時→削除確認、未選択時→削除終了)"
            Case 21  '[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)
                Me.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)"
            Case 22  '[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)
                Me.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)"
            Case 23  '[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)
                Me.Text = "[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)"
            Case 24
                Me.Text = "No24 ?????????????????????????????????????"
            Case 25  '[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 26  '[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 27  '[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 28  '[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.   (右クリック：選択時→移動量指定、未選択時→変形終了)
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.   (右クリック：選択時→移動量指定、未選択時→変形終了)"

            Case 29  '[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 30  '[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 31  '[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)
                Me.Text = "[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 32  '[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 33  '[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る
                Me.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"

            Case 200  '[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了
                Me.Text = "[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了"
            Case 210  '[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了
                Me.Text = "[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了"
            Case 220  '[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了
                Me.Text = "[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了"
            Case 240  '[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了
                Me.Text = "[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了"
            Case 250  '[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定
                Me.Text = "[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定"
            Case 260  '[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了
                Me.Text = "[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了"
            Case 261  '[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る
                Me.Text = "[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る"
            Case 300  '[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください
                Me.Text = "[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください"
            Case 310  '[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください
                Me.Text = "[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください"
            Case 320  '[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください
                Me.Text = "[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください"
            Case 330  '[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください
                Me.Text = "[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください"
            Case 340  '[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください
                Me.Text = "[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください"

            Case Else
                Me.Text = "コマンドを選択して下さい."

        End Select
    End Sub


    ''' <summary>
    ''' Ends a rubber-band action. Only modes 0, 1, 3, 4, 5, 9 and 24, with Raber_DispSW set, are
    ''' handled, and only modes 0 and 1 change the view; the other listed modes just end the band
    ''' and repaint. The flag is cleared afterwards, so a second release does nothing until it is
    ''' set again.
    ''' </summary>
    Private Sub PicKekka_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseUp

        If mb_MouseEditMode <> 0 And mb_MouseEditMode <> 1 And mb_MouseEditMode <> 3 And mb_MouseEditMode <> 4 And mb_MouseEditMode <> 5 And mb_MouseEditMode <> 9 And mb_MouseEditMode <> 24 Then Exit Sub
        If Raber_DispSW = False Then Exit Sub

        Mouse_xb = e.X
        Mouse_yb = e.Y

        ' A move under 2 pixels counts as a click. Press (100,100) and release (101,101) are 1.41
        ' apart, so the view zooms about the clicked point instead of to a box.
        If System.Math.Sqrt((Mouse_xa - Mouse_xb) ^ 2 + (Mouse_ya - Mouse_yb) ^ 2) < 2 Then
            If mb_MouseEditMode = 0 Or mb_MouseEditMode = 1 Then '拡大・縮小コマンドの時は左クリックが押された時の１点を拡大・縮小
                GzToKz_Kekka(e.X, e.Y, Mouse_kxa, Mouse_kya)
                Call Set_Dan_scl(mb_MouseEditMode, Mouse_kxa, Mouse_kya)    '拡大・縮小した図面倍率等作成
            End If
        Else
            '拡大・縮小を求める場合の処理を書く
            If mb_MouseEditMode = 0 Then            '拡大

                Call Kakudai_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)   'ドラッグした枠に合うように図面作成
            ElseIf mb_MouseEditMode = 1 Then        '縮小
                Call Shukusho_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)  'ドラッグした枠の範囲を縮小し、余白を
            End If
        End If
        ' Reset in every handled case so the next press starts a fresh band; the prompt for the
        ' active zoom mode is then restored.
        Mouse_sw = 0
        Raber_DispSW = False
        PicKekka.Refresh()
        If mb_MouseEditMode = 0 Then
            Disp_Message(4)
        ElseIf mb_MouseEditMode = 1 Then
            Disp_Message(6)
        End If

    End Sub

    ''' <summary>
    ''' Steps the scale by 1.25 (mode 0) or 0.8 (any other mode) and centres the view on (kx, ky),
    ''' so the clicked point moves to the middle of the box. A step that would leave 2.5..100000
    ''' changes nothing. Example: z_scl 4 zoomed in gives 5; with an 800-pixel width the half-width
    ''' is 800/5/2 = 80, so kx = 0 gives x -80..80.
    ''' </summary>
    Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)  '拡大・縮小した図面倍率等作成

        Dim muki_x, muki_y As Integer
        Dim temp_zoom As Double

        '画面座標ピクセルを求める（スケール計算は戻るコットン）
        muki_x = zx_max - zx_min '間口を求める
        muki_y = zy_max - zy_min '高さを求める

        '任意のズーム比率を計算する
        If SclSw = 0 Then        '0=拡大
            temp_zoom = 1.25
        Else
            temp_zoom = 0.8
        End If

        '制約
        If z_scl * temp_zoom > 100000 Then Exit Sub
        If z_scl * temp_zoom < 2.5 Then Exit Sub

        '新しい倍率
        z_scl = z_scl * temp_zoom

        '新しい、センターをキープして画面の4隅の座標を求める
        x_min = kx - muki_x / z_scl / 2
        y_min = ky - muki_y / z_scl / 2
        x_max = kx + muki_x / z_scl / 2
        y_max = ky + muki_y / z_scl / 2

        'センター位置を更新
        x_mid = kx
        y_mid = ky

    End Sub

    ''' <summary>
    ''' Zooms so the dragged box fills the view. The corners are converted to drawing coordinates
    ''' and sorted, since a drag may go in any direction and the Y flip in GzToKz_Kekka reverses
    ''' vertical order.
    ''' </summary>
    Sub Kakudai_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        '拡大	ドラッグした枠内の座標を画面に納めるために図面センター又は図面倍率を変える
        'ただし、ドラッグした枠座標の最大座標と最小座標の比率は画面座標を外れない
        'それに合わせて余白を大きくする

        Dim aa_min_x, aa_max_x As Double  'ドラッグした範囲内座標(図面座標)
        Dim aa_min_y, aa_max_y As Double
        Dim ac_min_x, ac_max_x As Double  'ドラッグした範囲内座標を表示するために図面座標に何％余白を加えたかの座標
        Dim ac_min_y, ac_max_y As Double
        Dim ab_min_x, ab_max_x As Double  '表示座標に合っている部分の座標（ピクチャーボックスのRECT座標に合っている部分の座標（図面座標））
        Dim ab_min_y, ab_max_y As Double  '選択する部分の座標（縦（図面座標））

        If z_scl <= 0 Then Exit Sub

        '図面座標に変換する
        Call GzToKz_Kekka(gxa, gya, aa_min_x, aa_min_y)
        Call GzToKz_Kekka(gxb, gyb, aa_max_x, aa_max_y)

        ' Boxes under 0.3 drawing units on either axis are ignored; the refresh only clears the
        ' rubber band.
        If Math.Abs(aa_min_x - aa_max_x) < 0.3 Or Math.Abs(aa_min_y - aa_max_y) < 0.3 Then
            '小さい枠の場合は拡大しない
            Me.PicKekka.Refresh()
            Exit Sub
        End If

        '枠座標を大きい方と小さい方に分ける
        'X座標
        If aa_min_x < aa_max_x Then
            ac_max_x = aa_max_x
            ac_min_x = aa_min_x
        Else
            ac_max_x = aa_min_x
            ac_min_x = aa_max_x
        End If
        'Y座標
        If aa_min_y < aa_max_y Then
            ac_max_y = aa_max_y
            ac_min_y = aa_min_y
        Else
            ac_max_y = aa_min_y
            ac_min_y = aa_max_y
        End If

        '分けた座標に余白を作る
        If ac_max_x - ac_min_x < 10 Then
            ab_max_x = ac_max_x + 0.1
            ab_min_x = ac_min_x - 0.1
            '10以上の場合は何%だけ増やすか
        Else
            ab_max_x = ac_max_x + (ac_max_x - ac_min_x) * 0.01
            ab_min_x = ac_min_x - (ac_max_x - ac_min_x) * 0.01
        End If
        If ac_max_y - ac_min_y < 10 Then
            ab_max_y = ac_max_y + 0.1
            ab_min_y = ac_min_y - 0.1
        Else
            ab_max_y = ac_max_y + (ac_max_y - ac_min_y) * 0.01
            ab_min_y = ac_min_y - (ac_max_y - ac_min_y) * 0.01
        End If

        '画面座標に合わせた範囲座標を図面座標に戻す
        x_min = ab_min_x
        y_min = ab_min_y
        x_max = ab_max_x
        y_max = ab_max_y

        ' The padded box is stored in the fields before this call, so the scale is fitted to it.
        Call Mk_Dan_scl_Kekka()

    End Sub
    ''' <summary>
    ''' Zooms out so the current view shrinks to the size of the dragged box. kago_scl is box size
    ''' over view size, taken on the axis where that ratio is smaller. Each edge's distance from the
    ''' box centre is divided by it and measured from the current view centre.
    ''' </summary>
    Sub Shukusho_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        '縮小	ドラッグした枠内の座標を画面中央にするようにを図面センターを変える
        'それに合わせて余白を大きくする

        Dim min_x, max_x As Double      'ドラッグした範囲内座標(図面座標)
        Dim min_y, max_y As Double      '
        Dim ch_x, ch_y As Double        '移動するドラッグした中央座標（図面座標）
        Dim Old_x, Old_y As Double      '移動するドラッグした中央座標（図面座標）
        Dim ofset_min_x, ofset_max_x As Double  '余白を加えた座標(移動する量)
        Dim ofset_min_y, ofset_max_y As Double  '余白を加えた座標(移動する量)
        Dim kago_sclX, kago_sclY As Double      '今の図面の倍率
        Dim kago_scl As Double                  '今の図面の倍率

        If z_scl <= 0 Then Exit Sub

        '図面座標に変換する
        Call GzToKz_Kekka(gxa, gya, min_x, min_y)
        Call GzToKz_Kekka(gxb, gyb, max_x, max_y)

        ' Boxes under 0.01 units on either axis leave the view unchanged.
        If Math.Abs(min_x - max_x) < 0.01 Or Math.Abs(min_y - max_y) < 0.01 Then
            '小さい枠の場合はエラー
            Exit Sub
        End If

        '余白を作る
        '移動量
        ch_x = (min_x + max_x) / 2
        ch_y = (min_y + max_y) / 2

        '現在の画面センター
        Old_x = (x_min + x_max) / 2
        Old_y = (y_min + y_max) / 2

        '最大座標、最小座標の余白を作る
        ofset_max_x = x_max - ch_x
        ofset_min_x = ch_x - x_min
        ofset_max_y = y_max - ch_y
        ofset_min_y = ch_y - y_min

        '余白大きさでの拡大率(倍率)をキープする
        kago_sclX = Math.Abs(min_x - max_x) / (x_max - x_min)
        kago_sclY = Math.Abs(min_y - max_y) / (y_max - y_min)
        '縮小するには縮小率が大きいほうにする
        If kago_sclX < kago_sclY Then
            kago_scl = kago_sclX
        Else
            kago_scl = kago_sclY
        End If
        ' The limits are checked on z_scl times kago_scl, the scale this zoom aims at; z_scl
        ' itself is not changed here.
        If z_scl * kago_scl > 100000 Then Exit Sub
        If z_scl * kago_scl < 2.5 Then Exit Sub

        '新しい座標を作る
        '最大座標、最小座標を作る
        If min_x < max_x Then           '左から右へ
            x_max = Old_x + ofset_max_x / kago_scl
            x_min = Old_x - ofset_min_x / kago_scl
        Else
            x_max = Old_x + ofset_max_x / kago_scl
            x_min = Old_x - ofset_min_x / kago_scl
        End If
        If min_y < max_y Then           '上から下へ
            y_max = Old_y + ofset_max_y / kago_scl
            y_min = Old_y - ofset_min_y / kago_scl
        Else
            y_max = Old_y + ofset_max_y / kago_scl
            y_min = Old_y - ofset_min_y / kago_scl
        End If

        ' Fits the scale to the widened range.
        Call Mk_Dan_scl_Kekka()

    End Sub
    ''' <summary>
    ''' Zooms by 1.25 or 0.8 about (kx, ky) while keeping that point at the same pixel: each edge's
    ''' distance from it is divided by the zoom. Example: x 0..100, kx 25 and zoom-in give 5..85,
    ''' which is 80 wide = 100/1.25, with 25 still a quarter of the way across. Steps that would
    ''' leave 2.5..100000 change nothing.
    ''' </summary>
    Friend Shared Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double, ByVal zx_min As Integer, ByVal zx_max As Integer, ByVal zy_min As Integer, ByVal zy_max As Integer, ByRef z_scl As Double, ByRef x_min As Double, ByRef x_max As Double, ByRef y_min As Double, ByRef y_max As Double, ByRef x_mid As Double, ByRef y_mid As Double) 'マウスポジションを中心に拡大縮小
        '画面座標ピクセルを求める（スケール計算は戻るコットン）
        Dim muki_x As Integer = zx_max - zx_min '間口を求める
        Dim muki_y As Integer = zy_max - zy_min '高さを求める

        '任意のズーム比率を計算する
        Dim temp_zoom As Double
        If SclSw = 0 Then temp_zoom = 1.25 Else temp_zoom = 0.8      '0=拡大

        '制約
        If z_scl * temp_zoom > 100000 Then Exit Sub
        If z_scl * temp_zoom < 2.5 Then Exit Sub

        '新しい倍率
        z_scl = z_scl * temp_zoom

        'ズーム倍率にあった座標を作る
        '画面の4隅X座標
        x_min = kx - (kx - x_min) / temp_zoom
        y_min = ky - (ky - y_min) / temp_zoom
        x_max = kx + (x_max - kx) / temp_zoom
        y_max = ky + (y_max - ky) / temp_zoom

        'センター座標、倍率をキープ
        x_mid = (x_max + x_min) / 2
        y_mid = (y_max + y_min) / 2
    End Sub

    ''' <summary>
    ''' A positive Delta (wheel up) zooms in about the cursor, and any other Delta zooms out;
    ''' Invalidate queues a repaint rather than painting at once.
    ''' </summary>
    Private Sub PicKekka_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseWheel
        '3D用ホイールズームを2Dに当てはめ
        GzToKz_Kekka(e.X, e.Y, Mouse_kxa, Mouse_kya)
        If e.Delta > 0 Then Call Set_Dan_scl2(0, Mouse_kxa, Mouse_kya) Else Call Set_Dan_scl2(1, Mouse_kxa, Mouse_kya)
        PicKekka.Invalidate()
    End Sub

    ''' <summary>
    ''' ClientRectangle Left and Top are 0, so zx_max and zy_max equal the width and height, and
    ''' their differences give the pixel size used by the scale routines.
    ''' </summary>
    Private Sub PicKekka_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicKekka.Resize
        zx_min = PicKekka.ClientRectangle.Left
        zx_max = PicKekka.ClientRectangle.Width
        zy_min = PicKekka.ClientRectangle.Top
        zy_max = PicKekka.ClientRectangle.Height
    End Sub

End Class
