' Part of the main form that handles status-bar prompts, stepping between case slots and resize
' layout. Disp_Message turns a numeric editing-mode code into the prompt shown in
' ToolStripStatusLabel1, which tells the user what the next left or right click will do.
' NextKentoNo scans the shared Kento array within indexes 0 to 9 for the next or previous entry
' whose Sw is nonzero. The Resize handler clamps the window to a minimum size. It then fits
' whichever tab control is showing into the client area left over by the menu and tool strips, and
' re-lays out the wall-drawing panels and picture box on frmTab壁体構成.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub Disp_Message(ByVal MsgNo As Short)
        ' Codes are grouped by tool: 1–33 cover line, zoom, point and block editing, 200s cover
        ' case points, 300s cover dimension points, and 600s cover earth-pressure points. Related
        ' steps of one tool use neighbouring codes, such as 4 and 5 for the first and second
        ' corners of a zoom area.
        Select Case MsgNo
            Case 1
                Me.ToolStripStatusLabel1.Text = "結線開始点の選択. (マウス右：選択終了)"
            Case 2
                Me.ToolStripStatusLabel1.Text = "結線終了点の選択. (マウス右：結線開始点選択へ)"
            Case 3
                Me.ToolStripStatusLabel1.Text = "削除線分の選択. マウス左：線分選択(同一線指定で解除) (マウス右：選択時→線削除、未選択時→線削除終了)"
            Case 4
                Me.ToolStripStatusLabel1.Text = "[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)"
            Case 5
                Me.ToolStripStatusLabel1.Text = "[拡大] 領域2点目指定"
            Case 6
                Me.ToolStripStatusLabel1.Text = "[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)"
            Case 7
                Me.ToolStripStatusLabel1.Text = "[縮小] 領域2点目指定"
            Case 8
                Me.ToolStripStatusLabel1.Text = "削除点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→点削除、未選択時→点削除終了)"
            Case 9
                Me.ToolStripStatusLabel1.Text = "移動点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→移動量指定、未選択時→点移動終了)"
            Case 10
                Me.ToolStripStatusLabel1.Text = "移動点の選択. 領域2点目指定"
            Case 11
                Me.ToolStripStatusLabel1.Text = "削除点の選択. 領域2点目指定"
            Case 12
                Me.ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：編集ブロックを選択、右クリック：編集終了)"
            Case 13
                Me.ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る"
            Case 14
                Me.ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)"
            Case 15
                Me.ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る"
            Case 16
                Me.ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 17
                Me.ToolStripStatusLabel1.Text = "[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)"
            Case 18
                Me.ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る"
            Case 19
                Me.ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る"
            Case 20
                Me.ToolStripStatusLabel1.Text = "[ブロック削除] 左クリック：削除ブロックの選択、右クリック：削除終了"
            Case 21
                Me.ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)"
            Case 22
                Me.ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)"
            Case 23
                Me.ToolStripStatusLabel1.Text = "[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)"
            Case 25
                Me.ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 26
                Me.ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 27
                Me.ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 28
                Me.ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.  (右クリック：選択時→移動量指定、未選択時→変形終了)"
            Case 29
                Me.ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 30
                Me.ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 31
                Me.ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 32
                Me.ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 33
                Me.ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 200
                Me.ToolStripStatusLabel1.Text = "[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了"
            Case 210
                Me.ToolStripStatusLabel1.Text = "[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了"
            Case 220
                Me.ToolStripStatusLabel1.Text = "[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了"
            Case 240
                Me.ToolStripStatusLabel1.Text = "[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了"
            Case 250
                Me.ToolStripStatusLabel1.Text = "[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定"
            Case 260
                Me.ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了"
            Case 261
                Me.ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る"
            Case 300
                Me.ToolStripStatusLabel1.Text = "[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください"
            Case 310
                Me.ToolStripStatusLabel1.Text = "[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください"
            Case 320
                Me.ToolStripStatusLabel1.Text = "[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください"
            Case 330
                Me.ToolStripStatusLabel1.Text = "[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください"
            Case 340
                Me.ToolStripStatusLabel1.Text = "[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください"
            Case 620
                Me.ToolStripStatusLabel1.Text = "[土圧作用点：海側設定] 土圧作用点を登録してください"
            Case 630
                Me.ToolStripStatusLabel1.Text = "[土圧作用点：陸側設定] 土圧作用点を登録してください"
            Case 640
                Me.ToolStripStatusLabel1.Text = "[土圧作用点：海側編集] 編集する土圧作用点を選択してください"
            Case 650
                Me.ToolStripStatusLabel1.Text = "[土圧作用点：陸側編集] 編集する土圧作用点を選択してください"
            ' Any code without its own Case falls through to the generic "select a command"
            ' prompt. That includes 0, 24, 34–199 and any code between the listed hundreds.
            Case Else
                Me.ToolStripStatusLabel1.Text = "コマンドを選択してください"
        End Select
    End Sub
    ''' <summary>
    ''' Sw = 1 searches upward and any other Sw value searches downward. If no active entry lies in
    ''' that direction, NowNum comes back unchanged, so callers can tell there was no move by
    ''' comparing the result with the input. For example, with NowNum = 3, Kento(4).Sw = 0 and
    ''' Kento(5).Sw = 1, a forward search returns 5.
    ''' </summary>
    Public Function NextKentoNo(ByVal Sw As Integer, ByVal NowNum As Integer) As Integer
        Dim i As Integer
        If Sw = 1 Then
            ' Index 9 is the top of the searched range, so a forward step from 9 returns 9 without
            ' touching Kento.
            If NowNum = 9 Then
                NextKentoNo = NowNum
                Exit Function
            End If
            For i = NowNum + 1 To 9
                If Kento(i).Sw <> 0 Then
                    NextKentoNo = i
                    Exit Function
                End If
            Next
        Else
            ' Index 0 is the bottom of the range, so a backward step from 0 returns 0.
            If NowNum = 0 Then
                NextKentoNo = 0
                Exit Function
            End If
            For i = NowNum - 1 To 0 Step -1
                If Kento(i).Sw <> 0 Then
                    NextKentoNo = i
                    Exit Function
                End If
            Next
        End If
        ' Reached only when the loop finds no entry with a nonzero Sw, so the current slot stays
        ' selected.
        NextKentoNo = NowNum
    End Function

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim mainClientWidth As Double     'ウィンドウサイズ 幅
        Dim mainClientHeight As Double     'ウィンドウサイズ 高さ

        ' When the window is minimized its client area collapses, and the sizes computed below
        ' would shrink every panel.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' LoadSw = -1 skips the layout entirely, so none of the controls below are touched while
        ' it holds that value.
        If LoadSw = -1 Then Exit Sub

        ' The minimum height moves with MainHeight. For example, MainHeight = 700 gives a floor of
        ' 450 + 100 = 550, and MainHeight = 600 gives 450.
        If Me.Height < (450 + (MainHeight - 600)) Then Me.Height = (450 + (MainHeight - 600))
        ' The minimum width follows the same pattern: MainWidth = 1000 gives 600 + 200 = 800.
        If Me.Width < (600 + (MainWidth - 800)) Then Me.Width = (600 + (MainWidth - 800))


        '   全体Client
        mainClientWidth = Me.ClientSize.Width
        ' Height left for content once the menu bar, both tool strips and the status strip are
        ' taken out of the client area.
        mainClientHeight = Me.ClientSize.Height - MenuStrip1.Height - ToolStrip1.Height - ToolStrip2.Height - StatusStrip1.Height
        ' Only the first visible tab control in this chain is resized, so the order of the checks
        ' decides which one wins if two are visible. A tab control that is hidden keeps its old
        ' size until it becomes visible during a later resize.
        If Me.TabControl設計.Visible = True Then
            '   External child
            Me.TabControl設計.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab検討ケース.TabControl検討ケース.Visible = True Then
            '   External child
            frmTab検討ケース.TabControl検討ケース.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab壁体構成.TabControl壁体.Visible = True Then
            '   External child
            frmTab壁体構成.TabControl壁体.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab水位.TabControl水位.Visible = True Then
            '   External child
            frmTab水位.TabControl水位.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab外力諸元.TabControl外力.Visible = True Then
            '   External child
            frmTab外力諸元.TabControl外力.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab支持力.TabControl支持.Visible = True Then
            '   External child
            frmTab支持力.TabControl支持.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab杭条件.TabControl杭条件.Visible = True Then
            '   External child
            frmTab杭条件.TabControl杭条件.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        ElseIf frmTab矢板条件.TabControl矢板条件.Visible = True Then
            '   External child
            frmTab矢板条件.TabControl矢板条件.Size = New System.Drawing.Size(mainClientWidth, mainClientHeight)
        End If
        ' These side panels are right-aligned on every resize whether or not their tab is showing,
        ' so they sit correctly when the user switches to them later.
        frmTab壁体構成.Panel壁体形状.Left = mainClientWidth - frmTab壁体構成.Panel壁体形状.Width
        frmTab壁体構成.Panel寸法線.Left = mainClientWidth - frmTab壁体構成.Panel寸法線.Width
        frmTab外力諸元.Panel土圧.Left = mainClientWidth - frmTab外力諸元.Panel土圧.Width
        frmTab外力諸元.Panel揚圧力.Left = mainClientWidth - frmTab外力諸元.Panel揚圧力.Width

        '-----     Panel10   { 図形"再描画用"Picture Back
        Dim panel10Width As Double
        Dim panel10Height As Double

        ' The drawing area takes all the width the shape panel leaves free at the right edge.
        panel10Width = mainClientWidth - frmTab壁体構成.Panel壁体形状.Width
        ' The tab header height is subtracted, plus 16 / 2, which is a floating-point division
        ' giving 8. For example, a client height of 500 with a 20-pixel header leaves 472.
        panel10Height = mainClientHeight - frmTab壁体構成.TabControl壁体.ItemSize.Height - 16 / 2

        ' Panel10 is pinned to the top-left corner, so it together with the right-aligned
        ' Panel壁体形状 fills the tab width.
        frmTab壁体構成.Panel10.Left = 0
        frmTab壁体構成.Panel10.Top = 0
        frmTab壁体構成.Panel10.Width = panel10Width
        frmTab壁体構成.Panel10.Height = panel10Height

        '   Picture
        frmTab壁体構成.PicMain.Width = frmTab壁体構成.Panel10.Width
        ' PicMain is sized to exactly match Panel10, so the redraw surface always covers the whole
        ' visible drawing area.
        frmTab壁体構成.PicMain.Height = frmTab壁体構成.Panel10.Height
        '-----     Panel10   }

        '-----     Panel12   {縦目盛り
        frmTab壁体構成.Panel12.Top = panel10Height - frmTab壁体構成.Panel12.Height
        '-----     Panel12   }
    End Sub

End Class
