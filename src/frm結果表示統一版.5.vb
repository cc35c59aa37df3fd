' Shows a load case's results in a form: the PicKekka drawing area (wheel zoom and bounds
' tracking), a result list grid, and case labels. CDataXYSet reads the load data for one case from
' Kyo構造体.PZY. It writes scaled polygon points, a direction sign Fu and placement offsets GX/GY
' into Kyo構造体.Plk and PZY. The form's state ties the parts together: the block extent
' BlkXmin/BlkXmax, TenbaLv, the case table Hensu.Kento, and the current case NowCs. The checkbox
' and wheel handlers only trigger a repaint of PicKekka. The remaining handlers close the form or
' open the Bishop output dialog.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Partial Public Class frm結果表示統一版
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GzToKz_Kekka first converts the pixel position into Mouse_kxa/Mouse_kya, so Set_Dan_scl2
    ''' gets the cursor point in drawing coordinates rather than pixels.
    ''' </summary>
    Private Sub PicKekka_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseWheel
        '***********************************************************
        'カーソル位置を中心に拡大、もとに戻す
        GzToKz_Kekka(e.X, e.Y, Mouse_kxa, Mouse_kya)
        ' Wheel-up (positive Delta) passes mode 0. Wheel-down, and a Delta of exactly 0, pass mode
        ' 1.
        If e.Delta > 0 Then
            Set_Dan_scl2(0, Mouse_kxa, Mouse_kya)
        Else
            Set_Dan_scl2(1, Mouse_kxa, Mouse_kya)
        End If
        ' Invalidate only queues a repaint, so several wheel ticks can merge into one redraw.
        PicKekka.Invalidate()
        '***********************************************************
    End Sub

    ''' <summary>
    ''' ClientRectangle's Left and Top are 0 in Windows Forms, so the minimums become 0 and the
    ''' maximums become the client size in pixels, refreshed on every resize.
    ''' </summary>
    Private Sub PicKekka_Resize(sender As Object, e As System.EventArgs) Handles PicKekka.Resize
        zx_min = PicKekka.ClientRectangle.Left
        zx_max = PicKekka.ClientRectangle.Width
        zy_min = PicKekka.ClientRectangle.Top
        zy_max = PicKekka.ClientRectangle.Height
    End Sub

    ''' <summary>
    ''' Runs in stages for case CNo. Stage one builds raw polygons in load units and finds the
    ''' widest X. Stage two picks a scale K2 and a sign Fu per load and applies them. Stage three
    ''' rebuilds the special loads (他S1 group, backfill 8, wheel loads 19-21) at fixed positions.
    ''' The last stage assigns GX so load groups stack outward beside the block. Stage two reuses
    ''' Plk points from stage one, so the order of stages must stay.
    ''' </summary>
    Private Sub CDataXYSet(ByVal CNo As Integer)
        '=========================================
        '描画するための座標をセットするサブルーチン
        '=========================================
        Dim RMX As Double, Qxx As Double
        Dim ZH As Double, ZV As Double
        Dim ZY As Double
        Dim k As Integer
        Dim KK As Integer, kz As Integer, ki As Integer, i As Integer
        Dim ijj As Integer, ikk As Integer

        Qxx = 0.0#
        ' RMX, half the block width, is the gap used between stacked groups and from the block
        ' edge.
        RMX = (BlkXmax - BlkXmin) / 2.0#

        ' Loads 11-15 and 19-21 are skipped here because stage three builds their points. Rows
        ' 22-26 are skipped when KisoPtn is 0. In VB And binds tighter than Or, so each range test
        ' stays together.
        For k = Kyo構造体.enm外力.Elt主働 To 39
            '==================================================================
            '文字列の外力を描くとき重複しないように（荷重合成の矢印が重複する）
            If k = Kyo構造体.enm外力.EltVV主 Or k = Kyo構造体.enm外力.EltVV受 Or
               11 <= k And k <= 15 Or
               19 <= k And k <= 21 Or
               (Hensu.Jo.KisoPtn = 0 And 22 <= k And k < 27) Then
                GoTo NextK1010
            End If
            '==================================================================
            If k = Kyo構造体.enm外力.Elt津波 Then
                If Hensu.Kento(CNo).P(7) = 0 Then GoTo NextK1010
            ElseIf 22 <= k And k < (22 + Hensu.Kui.RetuN) Then
                If Hensu.Kento(CNo).P(22) = 0 Then GoTo NextK1010
            Else
                If Hensu.Kento(CNo).P(k) = 0 Then GoTo NextK1010
            End If

            ' A load with no segments (KN of 0 or less) gets no polygon, and its old Plk data is
            ' left as it was.
            If Kyo構造体.PZY(CNo, k).KN <= 0 Then GoTo NextK1010
            If k = Kyo構造体.enm外力.Elt動水 Then
                ' Water pressure becomes one polygon (index 0) from its DPN profile points. If the
                ' first pressure is about 0, the profile already starts on the axis, so only a
                ' closing point at X=0 is added: DPN=3 gives NP=4.
                If Math.Abs(Kyo構造体.PZY(CNo, k).PU(0)) < 0.0001 Then
                    '水圧−−−−−−−−−
                    For KK = 0 To Kyo構造体.PZY(CNo, k).DPN - 1
                        Kyo構造体.Plk(CNo, k, 0).P(KK).X = Kyo構造体.PZY(CNo, k).PU(KK)
                        Kyo構造体.Plk(CNo, k, 0).P(KK).Y = Kyo構造体.PZY(CNo, k).LU(KK)
                    Next
                    Kyo構造体.Plk(CNo, k, 0).P(Kyo構造体.PZY(CNo, k).DPN).X = 0.0#
                    Kyo構造体.Plk(CNo, k, 0).P(Kyo構造体.PZY(CNo, k).DPN).Y = Kyo構造体.PZY(CNo, k).LU(Kyo構造体.PZY(CNo, k).DPN - 1)
                    Kyo構造体.Plk(CNo, k, 0).NP = Kyo構造体.PZY(CNo, k).DPN + 1
                    Kyo構造体.Plk(CNo, k, 0).UseFlg = 1
                Else
                    ' When the first pressure is not 0, a leading point (0, LU(0)) is added before
                    ' the profile and a closing point after it. DPN=3 gives NP=5.
                    KK = 0
                    Kyo構造体.Plk(CNo, k, 0).P(KK).X = 0.0#
                    Kyo構造体.Plk(CNo, k, 0).P(KK).Y = Kyo構造体.PZY(CNo, k).LU(0)
                    KK = KK + 1
                    For kz = 0 To Kyo構造体.PZY(CNo, k).DPN - 1
                        Kyo構造体.Plk(CNo, k, 0).P(KK + kz).X = Kyo構造体.PZY(CNo, k).PU(kz)
                        Kyo構造体.Plk(CNo, k, 0).P(KK + kz).Y = Kyo構造体.PZY(CNo, k).LU(kz)
                    Next
                    Kyo構造体.Plk(CNo, k, 0).P(KK + Kyo構造体.PZY(CNo, k).DPN).X = 0.0#
                    Kyo構造体.Plk(CNo, k, 0).P(KK + Kyo構造体.PZY(CNo, k).DPN).Y = Kyo構造体.PZY(CNo, k).LU(Kyo構造体.PZY(CNo, k).DPN - 1)
                    Kyo構造体.Plk(CNo, k, 0).NP = KK + Kyo構造体.PZY(CNo, k).DPN + 1
                    Kyo構造体.Plk(CNo, k, 0).UseFlg = 1
                End If
                ' Qxx keeps the largest signed X from every load processed so far, not only this
                ' one.
                Kyo構造体.Plk(CNo, k, 0).NuriSw = Kyo構造体.PZY(CNo, k).NuriSw(0)
                '座標全体の総幅
                For i = 0 To Kyo構造体.Plk(CNo, k, 0).NP - 1
                    If Qxx < Kyo構造体.Plk(CNo, k, 0).P(i).X Then Qxx = Kyo構造体.Plk(CNo, k, 0).P(i).X
                Next i
            Else
                '水圧以外−−−−−−−−−
                For ki = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                    ' A top pressure of about 0 gives a 3-point triangle (top, bottom, axis at
                    ' LS). Otherwise a 4-point trapezoid starts and ends on the X=0 axis.
                    If Math.Abs(Kyo構造体.PZY(CNo, k).PU(ki)) < 0.0001 Then
                        Kyo構造体.Plk(CNo, k, ki).P(0).X = Kyo構造体.PZY(CNo, k).PU(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(0).Y = Kyo構造体.PZY(CNo, k).LU(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(1).X = Kyo構造体.PZY(CNo, k).PS(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(1).Y = Kyo構造体.PZY(CNo, k).LS(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(2).X = 0.0
                        Kyo構造体.Plk(CNo, k, ki).P(2).Y = Kyo構造体.PZY(CNo, k).LS(ki)
                        Kyo構造体.Plk(CNo, k, ki).NP = 3
                    Else
                        Kyo構造体.Plk(CNo, k, ki).P(0).X = 0.0
                        Kyo構造体.Plk(CNo, k, ki).P(0).Y = Kyo構造体.PZY(CNo, k).LU(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(1).X = Kyo構造体.PZY(CNo, k).PU(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(1).Y = Kyo構造体.PZY(CNo, k).LU(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(2).X = Kyo構造体.PZY(CNo, k).PS(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(2).Y = Kyo構造体.PZY(CNo, k).LS(ki)
                        Kyo構造体.Plk(CNo, k, ki).P(3).X = 0.0
                        Kyo構造体.Plk(CNo, k, ki).P(3).Y = Kyo構造体.PZY(CNo, k).LS(ki)
                        Kyo構造体.Plk(CNo, k, ki).NP = 4
                    End If
                    Kyo構造体.Plk(CNo, k, ki).NuriSw = Kyo構造体.PZY(CNo, k).NuriSw(ki)
                    '座標全体の総幅
                    For i = 0 To Kyo構造体.Plk(CNo, k, ki).NP - 1
                        If Qxx < Kyo構造体.Plk(CNo, k, ki).P(i).X Then Qxx = Kyo構造体.Plk(CNo, k, ki).P(i).X
                    Next i
                    Kyo構造体.Plk(CNo, k, ki).UseFlg = 1
                Next ki
            End If
NextK1010:
        Next k

        Dim K2 As Double
        K2 = 1.0#
        ' K2 scales the widest load to twice the block width. For example, a block from 0 to 10
        ' with Qxx=50 gives K2=20/50=0.4. If no positive X was found, K2 stays 1.
        If Math.Abs(Qxx) > 0.0001 Then K2 = (BlkXmax - BlkXmin) * 2.0# / Qxx

        '方向を決める
        For k = Kyo構造体.enm外力.Elt主働 To 39
            '==================================================================
            '文字列の外力を描くとき重複しないように（荷重合成の矢印が重複する）
            If k = Kyo構造体.enm外力.EltVV主 Or k = Kyo構造体.enm外力.EltVV受 Or
               (Hensu.Jo.KisoPtn = 0 And 22 <= k And k < 27) Then
                GoTo NextK1020
            End If
            '==================================================================
            If k = Kyo構造体.enm外力.Elt津波 Then
                If Hensu.Kento(CNo).P(7) = 0 Then GoTo NextK1020
            ElseIf 22 <= k And k < (22 + Hensu.Kui.RetuN) Then
                If Hensu.Kento(CNo).P(22) = 0 Then GoTo NextK1020
            Else
                If Hensu.Kento(CNo).P(k) = 0 Then GoTo NextK1020
            End If
            '向き
            '------
            Dim K0, K1 As Integer
            ' The ElseIf order decides the sign, so the first matching rule wins. 受働 points
            ' negative only when Hou=1. 波圧, 動水 and 16-18 always point negative; tsunami always
            ' positive. Pile rows depend on RetuN; any other load points negative when Hou=0.
            K0 = 1
            If k = Kyo構造体.enm外力.Elt受働 Then
                If Hensu.Kento(CNo).Hou = 1 Then K0 = -1
            ElseIf k = Kyo構造体.enm外力.Elt波圧 Or k = Kyo構造体.enm外力.Elt動水 Then
                K0 = -1
            ElseIf 16 <= k And k <= 18 Then
                K0 = -1
            ElseIf k = Kyo構造体.enm外力.Elt津波 Then
                K0 = 1
            ElseIf 22 <= k And k <= (22 + Hensu.Kui.RetuN - 1) Then
                ' With three or more rows, rows 22-24 point negative. They are the same rows that
                ' the last stage places on the left side.
                If Hensu.Kui.RetuN = 1 Then
                    If Hensu.Kento(CNo).Hou = 0 Then K0 = -1
                ElseIf Hensu.Kui.RetuN = 2 Then
                    If k = Kyo構造体.enm外力.Elt他杭B Then K0 = -1
                ElseIf Hensu.Kui.RetuN >= 3 Then
                    If k <= 24 Then K0 = -1
                End If
            Else
                If Hensu.Kento(CNo).Hou = 0 Then K0 = -1
            End If

            Kyo構造体.PZY(CNo, k).Fu = K0

            For kui0 As Integer = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                For kui1 As Integer = 0 To Kyo構造体.Plk(CNo, k, kui0).NP - 1
                    K1 = 1
                    ' The original sign of X is dropped. Each point becomes Fu·|X|·K2, so X=-12
                    ' with Fu=1 and K2=0.4 gives 4.8. K1 is always 1.
                    Kyo構造体.Plk(CNo, k, kui0).P(kui1).X = Kyo構造体.PZY(CNo, k).Fu * Math.Abs(Kyo構造体.Plk(CNo, k, kui0).P(kui1).X) * K2 * K1
                Next
            Next
NextK1020:
        Next k

        '================================================================
        '他S1荷重座標設定

        For k = Kyo構造体.enm外力.Elt他S1 To 15
            If Hensu.Kento(CNo).P(k) > 0 Then
                ' Fu is -1 when PU(0) points the same way as the case direction. For example,
                ' Hou=0 with PU(0)=5 gives Fu=-1, so with K2=0.4 point 1 lies 2 units left of
                ' EtcPH. Values within 1e-8 of zero keep Fu=1.
                If (Hensu.Kento(CNo).Hou = 0 And Kyo構造体.PZY(CNo, k).PU(0) > 0.00000001) _
                    Or (Hensu.Kento(CNo).Hou = 1 And Kyo構造体.PZY(CNo, k).PU(0) < -0.00000001) Then
                    Kyo構造体.PZY(CNo, k).Fu = -1.0
                Else
                    Kyo構造体.PZY(CNo, k).Fu = 1.0
                End If

                Kyo構造体.Plk(CNo, k, 0).P(0).X = Kyo構造体.PZY(CNo, k).EtcPH.X
                Kyo構造体.Plk(CNo, k, 0).P(0).Y = Kyo構造体.PZY(CNo, k).EtcPH.Y
                Kyo構造体.Plk(CNo, k, 0).P(1).X = Kyo構造体.Plk(CNo, k, 0).P(0).X + Kyo構造体.PZY(CNo, k).Fu * Math.Abs(Kyo構造体.PZY(CNo, k).PU(0)) * K2
                Kyo構造体.Plk(CNo, k, 0).P(1).Y = Kyo構造体.PZY(CNo, k).EtcPH.Y
                Kyo構造体.Plk(CNo, k, 0).P(2).X = Kyo構造体.PZY(CNo, k).EtcPV.X
                Kyo構造体.Plk(CNo, k, 0).P(2).Y = Kyo構造体.PZY(CNo, k).EtcPV.Y
                Kyo構造体.Plk(CNo, k, 0).P(3).X = Kyo構造体.PZY(CNo, k).EtcPV.X
                ' The vertical arrow keeps the sign of PS(0) and is not passed through Abs, unlike
                ' the horizontal one.
                Kyo構造体.Plk(CNo, k, 0).P(3).Y = Kyo構造体.Plk(CNo, k, 0).P(2).Y + Kyo構造体.PZY(CNo, k).PS(0) * K2
            End If
        Next k

        '裏込め土
        '=============================================================================================
        If Hensu.Kento(CNo).P(8) > 0 Then
            Kyo構造体.Plk(CNo, 8, 0).P(0).X = Kyo構造体.PZY(CNo, 8).YoZen.X
            Kyo構造体.Plk(CNo, 8, 0).P(0).Y = Kyo構造体.PZY(CNo, 8).YoZen.Y
            Kyo構造体.Plk(CNo, 8, 0).P(1).X = Kyo構造体.PZY(CNo, 8).YoKou.X
            Kyo構造体.Plk(CNo, 8, 0).P(1).Y = Kyo構造体.PZY(CNo, 8).YoKou.Y
            ' YoBPtn=0 always places the offsets below the surface by magnitude. Any other pattern
            ' adds the signed PU/PS, so a positive value moves the points upward.
            If Kyo構造体.PZY(CNo, 8).YoBPtn = 0 Then
                Kyo構造体.Plk(CNo, 8, 0).P(3).X = Kyo構造体.PZY(CNo, 8).YoZen.X
                Kyo構造体.Plk(CNo, 8, 0).P(3).Y = Kyo構造体.Plk(CNo, 8, 0).P(0).Y - Math.Abs(Kyo構造体.PZY(CNo, 8).PU(0) * K2)
                Kyo構造体.Plk(CNo, 8, 0).P(2).X = Kyo構造体.PZY(CNo, 8).YoKou.X
                Kyo構造体.Plk(CNo, 8, 0).P(2).Y = Kyo構造体.Plk(CNo, 8, 0).P(1).Y - Math.Abs(Kyo構造体.PZY(CNo, 8).PS(0) * K2)
            Else
                Kyo構造体.Plk(CNo, 8, 0).P(3).X = Kyo構造体.PZY(CNo, 8).YoZen.X
                Kyo構造体.Plk(CNo, 8, 0).P(3).Y = Kyo構造体.Plk(CNo, 8, 0).P(0).Y + Kyo構造体.PZY(CNo, 8).PU(0) * K2
                Kyo構造体.Plk(CNo, 8, 0).P(2).X = Kyo構造体.PZY(CNo, 8).YoKou.X
                Kyo構造体.Plk(CNo, 8, 0).P(2).Y = Kyo構造体.Plk(CNo, 8, 0).P(1).Y + Kyo構造体.PZY(CNo, 8).PS(0) * K2
            End If
            ' The backfill is lifted by a fixed GY of half an RMX gap rather than stacked.
            Kyo構造体.Plk(CNo, 8, 0).GY = -RMX / 2.0
        End If

        '土留め矢板右
        '=============================================================================================
        ZH = BlkXmax + RMX
        ZV = BlkXmin - RMX

        '後趾圧−－－－−－－－－－－－－－－－－－－－－－
        k = 3
        ' These groups need flag P(k) equal to exactly 1 and at least one segment. Each group then
        ' moves its side outward by its widest |X| plus RMX.
        If Hensu.Kento(CNo).P(k) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
            Qxx = 0.0#
            For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                If Hensu.Kento(CNo).Hou = 0 Then
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZV
                Else
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZH
                End If
                For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                    If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                Next ikk
            Next ijj
            If Hensu.Kento(CNo).Hou = 0 Then
                ZV = ZV - (Qxx + RMX)
            Else
                ZH = ZH + (Qxx + RMX)
            End If
        End If

        '前趾圧−－－－−－－－－－－－－－－－－－－－－－
        k = 5
        ' The heel pressure sides are the reverse of k=3: left when Hou=1, right otherwise.
        If Hensu.Kento(CNo).P(k) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
            Qxx = 0.0#
            For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                If Hensu.Kento(CNo).Hou = 1 Then
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZV
                Else
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZH
                End If
                For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                    If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                Next ikk
            Next ijj
            If Hensu.Kento(CNo).Hou = 1 Then
                ZV = ZV - (Qxx + RMX)
            Else
                ZH = ZH + (Qxx + RMX)
            End If
        End If

        '掘削地盤上載荷重
        '=====================================
        k = 9
        If Hensu.Kento(CNo).P(k) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
            Qxx = 0.0#
            For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                If Hensu.Kento(CNo).Hou = 0 Then
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZV
                Else
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZH
                End If
                For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                    If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                Next ikk
            Next ijj
            If Hensu.Kento(CNo).Hou = 0 Then
                ZV = ZV - (Qxx + RMX)
            Else
                ZH = ZH + (Qxx + RMX)
            End If
        End If

        '背後土圧
        '------------------------------

        k = 10
        ' Loads 10, 7 and 16-18 always go on the left, in this order, so a group placed earlier
        ' sits closer to the block.
        If Hensu.Kento(CNo).P(k) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
            Qxx = 0.0#
            For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                Kyo構造体.Plk(CNo, k, ijj).GX = ZV
                For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                    If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                Next ikk
            Next ijj
            ZV = ZV - (Qxx + RMX)
        End If

        '上載荷重
        '------------------------------

        k = 7
        If Hensu.Kento(CNo).P(k) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
            Qxx = 0.0#
            For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                Kyo構造体.Plk(CNo, k, ijj).GX = ZV
                For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                    If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                Next ikk
            Next ijj
            ZV = ZV - (Qxx + RMX)
        End If

        k = 39
        ' Load 39 is gated by case flag P(7), the same flag the 津波 branch uses above, and always
        ' stacks on the right.
        If Hensu.Kento(CNo).P(7) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
            Qxx = 0.0#
            For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                Kyo構造体.Plk(CNo, k, ijj).GX = ZH
                For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                    If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                Next ikk
            Next ijj
            ZH = ZH + (Qxx + RMX)
        End If

        '構造物上面荷重
        '------------------------------

        k = 16
        Do Until k > 18
            If Hensu.Kento(CNo).P(k) = 1 And Kyo構造体.PZY(CNo, k).KN > 0 Then
                Qxx = 0.0#
                For ijj = 0 To Kyo構造体.PZY(CNo, k).KN - 1
                    Kyo構造体.Plk(CNo, k, ijj).GX = ZV
                    For ikk = 0 To Kyo構造体.Plk(CNo, k, ijj).NP - 1
                        If Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, k, ijj).P(ikk).X)
                    Next ikk
                Next ijj
                ZV = ZV - (Qxx + RMX)
            End If
            k = k + 1
        Loop

        '輪重の起点
        '------------------------------
        ZY = RMX / 2.0#
        k = 19
        Do Until k > 21
            If Hensu.Kento(CNo).P(k) = 1 Then
                Qxx = 0.0#
                Kyo構造体.Plk(CNo, k, 0).P(0).X = Kyo構造体.PZY(CNo, k).LU(0)
                Kyo構造体.Plk(CNo, k, 0).P(0).Y = TenbaLv
                Kyo構造体.Plk(CNo, k, 0).P(1).X = Kyo構造体.PZY(CNo, k).LS(0)
                Kyo構造体.Plk(CNo, k, 0).P(1).Y = TenbaLv
                Kyo構造体.Plk(CNo, k, 0).P(2).X = Kyo構造体.PZY(CNo, k).LU(0)
                Kyo構造体.Plk(CNo, k, 0).P(2).Y = Kyo構造体.Plk(CNo, k, 0).P(0).Y + Math.Abs(Kyo構造体.PZY(CNo, k).PU(0) * K2)
                Kyo構造体.Plk(CNo, k, 0).P(3).X = Kyo構造体.PZY(CNo, k).LS(0)
                Kyo構造体.Plk(CNo, k, 0).P(3).Y = Kyo構造体.Plk(CNo, k, 0).P(0).Y + Math.Abs(Kyo構造体.PZY(CNo, k).PS(0) * K2)
                Kyo構造体.Plk(CNo, k, 0).GY = ZY
                ' ZY moves up by the taller of the two scaled heights plus half a gap. For
                ' example, |PU·K2|=3, |PS·K2|=2 and RMX=5 give ZY going from 2.5 to 8.
                ZY = ZY + (System.Math.Max(Math.Abs(Kyo構造体.PZY(CNo, k).PU(0) * K2), Math.Abs(Kyo構造体.PZY(CNo, k).PS(0) * K2)) + RMX / 2.0)
            End If
            k = k + 1
        Loop

        '地層ごとの検討結果
        '============================================================================================

        '各列わけ用座標系
        ZH = BlkXmax + RMX
        ZV = BlkXmin - RMX

        k = 22
        If Hensu.Kento(CNo).P(k) = 1 Then
            ' kk is the KK declared above, since VB names ignore case; stage one's value of KK is
            ' overwritten here.
            For kk = k To k + Hensu.Kui.RetuN - 1
                Qxx = 0.0#
                ' LeftSw picks the side, 1 for left and 0 for right, and keeps the value from the
                ' row's last segment. A row with no segments stays at 1, so it still moves ZV left
                ' by RMX.
                Dim LeftSw As Integer = 1
                For ijj = 0 To Kyo構造体.PZY(CNo, kk).KN - 1
                    For ikk = 0 To Kyo構造体.Plk(CNo, kk, ijj).NP - 1
                        If Math.Abs(Kyo構造体.Plk(CNo, kk, ijj).P(ikk).X) > Qxx Then Qxx = Math.Abs(Kyo構造体.Plk(CNo, kk, ijj).P(ikk).X)
                    Next ikk
                    '右列と左列￣￣￣￣￣￣￣￣
                    If Hensu.Kui.RetuN = 1 Then
                        If Hensu.Kento(CNo).Hou = 0 Then
                            Kyo構造体.Plk(CNo, kk, ijj).GX = ZV
                            LeftSw = 1
                        Else
                            Kyo構造体.Plk(CNo, kk, ijj).GX = ZH
                            LeftSw = 0
                        End If
                    ElseIf Hensu.Kui.RetuN = 2 Then
                        If (kk - k) = 0 Then
                            Kyo構造体.Plk(CNo, kk, ijj).GX = ZV
                            LeftSw = 1
                        Else
                            Kyo構造体.Plk(CNo, kk, ijj).GX = ZH
                            LeftSw = 0
                        End If
                    ElseIf Hensu.Kui.RetuN >= 3 Then
                        If (kk - k) < 3 Then
                            Kyo構造体.Plk(CNo, kk, ijj).GX = ZV
                            LeftSw = 1
                        Else
                            Kyo構造体.Plk(CNo, kk, ijj).GX = ZH
                            LeftSw = 0
                        End If
                    End If

                Next
                If LeftSw = 1 Then ZV = ZV - (Qxx + RMX) Else ZH = ZH + (Qxx + RMX)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Refresh repaints PicKekka at once, unlike the Invalidate used for wheel zoom.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged, CheckBox1.CheckedChanged
        PicKekka.Refresh()
    End Sub

    Private Sub PicKekka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicKekka.Click
    End Sub

    ''' <summary>
    ''' Only the case number label uses CNo. It is clamped to 0..9 so that LVL indexing cannot go
    ''' out of range, and a value of 12 shows "No10".
    ''' </summary>
    Private Sub SetCaseLabel(ByVal CNo As Integer)
        '-------------------------------
        '荷重強度のラベル

        Dim LVL(9) As String
        LVL(0) = "No-1"
        LVL(1) = "No-2"
        LVL(2) = "No-3"
        LVL(3) = "No-4"
        LVL(4) = "No-5"
        LVL(5) = "No-6"
        LVL(6) = "No-7"
        LVL(7) = "No-8"
        LVL(8) = "No-9"
        LVL(9) = "No10"
        If CNo < 0 Then CNo = 0
        If CNo > 9 Then CNo = 9
        Label149.Text = LVL(CNo)
        ' The name, direction, widths and lblTen1 read NowCs instead of CNo, so they follow the
        ' form's current case.
        Label検討ケース名称.Text = Hensu.Kento(NowCs).Name
        If Hensu.Kento(NowCs).Hou = 0 Then
            Label15.Text = "海→"
            Label15.ForeColor = Color.Blue
        Else
            Label15.Text = "←陸"
            Label15.ForeColor = Color.Chocolate
        End If

        ' BB values from Syousa rows 2 and 3 are shown with three decimals, so 4.5 appears as
        ' "4.500".
        Label26.Text = "壁体底面反力(kN/m2)　B = " + Format(Kyo構造体.Syousa(NowCs, 2).BB, "0.000") + "m"
        Label32.Text = "支　持　力(kN/m2)　B = " + Format(Kyo構造体.Syousa(NowCs, 3).BB, "0.000") + "m"

        ' lblTen1 is blank unless Kento方法 is 0. With the switch TenHensinSw at 0 it shows the
        ' safety-factor heading. Otherwise Anzen.TenHsin for the case's Jou chooses between B/6
        ' (0) and B/3.
        If Kento方法 = 0 Then
            If TenHensinSw = 0 Then
                lblTen1.Text = "安全率"
            Else
                If Anzen.TenHsin(Hensu.Kento(NowCs).Jou) = 0 Then
                    lblTen1.Text = "B/6"
                Else
                    lblTen1.Text = "B/3"
                End If
            End If
        Else
            lblTen1.Text = ""
        End If

    End Sub

    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        PicKekka.Refresh()
    End Sub

    ''' <summary>
    ''' All three buttons close this form.
    ''' </summary>
    Private Sub Button閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, _
        Button1.Click, _
        Button6.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Uses the project's default instance of frmBishop出力, shown modally with this form as
        ' owner.
        My.Forms.frmBishop出力.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Row height and column widths are fixed in pixels. The control's size is the sum of them plus
    ''' one pixel each way, before Grid倍率 runs.
    ''' </summary>
    Public Sub Make_Grid_一覧(Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(14)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' Ten rows are created and sized in the loop below.
        Grid.RowCount = 10
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim gridHigh As Single = 1
        Dim gridWide As Single = 1
        '列幅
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

        '列幅を取得
        For iCol As Integer = 0 To Grid.ColumnCount - 1
            gridWide += Grid.Columns(iCol).Width
        Next
        '行高さ

        For iRow As Integer = 0 To Grid.Rows.Count - 1
            If iRow = Grid.Rows.Count - 1 Then
                Grid.Rows(iRow).Height = 20
            Else
                Grid.Rows(iRow).Height = 19
            End If

            gridHigh += Grid.Rows(iRow).Height
        Next

        Grid.Width = CInt(gridWide)
        Grid.Height = CInt(gridHigh)
        Grid倍率(Grid)

        Grid.StandardTab = True
        ' Setting CurrentCell selects (0,0), so the cell and its row are then deselected and
        ' nothing starts highlighted.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub


End Class
