' Part of the gravity-wall result form that turns one case's computed force data into drawable
' geometry and fills in the case header. CDataXYSet reads the shared per-case tables Kento and PZY
' and the wall bounds BlkXmin/BlkXmax. It writes point lists, signs and offsets into the shared
' Plk array. SetCaseLabel shows the case number, name, sea/land direction, base widths and the
' eccentricity label. The checkbox handlers only repaint PicKekka, and the button handlers close
' the form or open frmBishop出力.
Imports OpenTK
Imports WindowsApplication1.HensuC
Imports WindowsApplication1.Kyo構造体
Imports WindowsApplication1.MainModule
Imports WindowsApplication1.HensuC.clsKeisanAA

Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in passes over case CNo. It builds raw outlines while tracking the largest |X|,
    ''' derives one scale AKx, then signs and scales every outline. After that it adds the point and
    ''' surface loads, and finally lays the diagram groups out side by side. Keep this order: AKx
    ''' needs every outline first, and the layout measures widths that are already scaled.
    ''' </summary>
    Private Sub CDataXYSet(ByVal CNo As Integer)

        Dim AXmax, AKx As Double

        Dim YY As Double
        ' Half the wall width. It is the gap unit used both when placing diagrams beside the wall
        ' and when stacking the 分担力 diagrams.
        Dim HalfB As Double = (BlkXmax - BlkXmin) / 2

        '高さ方向の最大点を求める
        AXmax = 0
        Dim ei As enm外力
        ' Vertical components (VV, VW ranges), the 分担力 loads and any force switched off in
        ' Kento(CNo).P are skipped, so they add no outline here and do not affect AXmax.
        For ei = enm外力.Elt主働 To enm外力.Elt間詰め上
            If ei = enm外力.EltVV主 Or ei = enm外力.EltVV受 Then Continue For
            If enm外力.EltVW主 <= ei And ei <= enm外力.EltVW間詰め上 Then Continue For
            If enm外力.Elt分担力1 <= ei And ei <= enm外力.Elt分担力3 Then Continue For
            If ei = enm外力.Elt津波 Then
                If Kento(CNo).P(enm外力.Elt津波) = 0 Then Continue For
            Else
                If Kento(CNo).P(ei) = 0 Then Continue For
            End If

            If PZY(CNo, ei).KN > 0 Then
                ' 動水 is one outline through all DPN points. It is closed back onto X = 0 at the
                ' last height, and also opened from X = 0 when the first pressure is non-zero.
                ' Example: DPN = 3, PU(0) = 5 gives (0,LU0),(5,LU0),(PU1,LU1),(PU2,LU2),(0,LU2),
                ' so NP = 5.
                If ei = enm外力.Elt動水 Then
                    If Math.Abs(PZY(CNo, ei).PU(0)) < 0.0001 Then
                        For i As Integer = 0 To PZY(CNo, ei).DPN - 1
                            Plk(CNo, ei, 0).P(i).X = PZY(CNo, ei).PU(i)
                            Plk(CNo, ei, 0).P(i).Y = PZY(CNo, ei).LU(i)
                        Next
                        Plk(CNo, ei, 0).P(PZY(CNo, ei).DPN).X = 0
                        Plk(CNo, ei, 0).P(PZY(CNo, ei).DPN).Y = PZY(CNo, ei).LU(PZY(CNo, ei).DPN - 1)
                        Plk(CNo, ei, 0).NP = PZY(CNo, ei).DPN + 1
                        Plk(CNo, ei, 0).UseFlg = 1
                    Else
                        Dim CNP As Integer = 0
                        Plk(CNo, ei, 0).P(CNP).X = 0
                        Plk(CNo, ei, 0).P(CNP).Y = PZY(CNo, ei).LU(0)
                        CNP += 1
                        For i As Integer = 0 To PZY(CNo, ei).DPN - 1
                            Plk(CNo, ei, 0).P(CNP + i).X = PZY(CNo, ei).PU(i)
                            Plk(CNo, ei, 0).P(CNP + i).Y = PZY(CNo, ei).LU(i)
                        Next

                        Plk(CNo, ei, 0).P(CNP + PZY(CNo, ei).DPN).X = 0
                        Plk(CNo, ei, 0).P(CNP + PZY(CNo, ei).DPN).Y = PZY(CNo, ei).LU(PZY(CNo, ei).DPN - 1)
                        Plk(CNo, ei, 0).NP = CNP + PZY(CNo, ei).DPN + 1
                        Plk(CNo, ei, 0).UseFlg = 1
                    End If
                    Plk(CNo, ei, 0).NuriSw = PZY(CNo, ei).NuriSw(0)
                    For i = 0 To Plk(CNo, ei, 0).NP - 1
                        If AXmax < Math.Abs(Plk(CNo, ei, 0).P(i).X) Then AXmax = Math.Abs(Plk(CNo, ei, 0).P(i).X)
                    Next
                Else
                    ' Every other force gets one shape per layer. It is a trapezoid from the axis
                    ' at height LU out to PU, down to PS at LS, and back to the axis (NP = 4).
                    ' When the top pressure is near zero it is a triangle (NP = 3).
                    For iP = 0 To PZY(CNo, ei).KN - 1
                        If Math.Abs(PZY(CNo, ei).PU(iP)) < 0.0001 Then
                            Plk(CNo, ei, iP).P(0).X = PZY(CNo, ei).PU(iP)
                            Plk(CNo, ei, iP).P(0).Y = PZY(CNo, ei).LU(iP)
                            Plk(CNo, ei, iP).P(1).X = PZY(CNo, ei).PS(iP)
                            Plk(CNo, ei, iP).P(1).Y = PZY(CNo, ei).LS(iP)
                            If AXmax < Math.Abs(Plk(CNo, ei, iP).P(1).X) Then AXmax = Math.Abs(Plk(CNo, ei, iP).P(1).X)
                            Plk(CNo, ei, iP).P(2).X = 0
                            Plk(CNo, ei, iP).P(2).Y = PZY(CNo, ei).LS(iP)
                            Plk(CNo, ei, iP).NP = 3
                        Else
                            Plk(CNo, ei, iP).P(0).X = 0
                            Plk(CNo, ei, iP).P(0).Y = PZY(CNo, ei).LU(iP)
                            Plk(CNo, ei, iP).P(1).X = PZY(CNo, ei).PU(iP)
                            Plk(CNo, ei, iP).P(1).Y = PZY(CNo, ei).LU(iP)
                            Plk(CNo, ei, iP).P(2).X = PZY(CNo, ei).PS(iP)
                            Plk(CNo, ei, iP).P(2).Y = PZY(CNo, ei).LS(iP)
                            Plk(CNo, ei, iP).P(3).X = 0
                            Plk(CNo, ei, iP).P(3).Y = PZY(CNo, ei).LS(iP)
                            Plk(CNo, ei, iP).NP = 4
                        End If
                        Plk(CNo, ei, iP).NuriSw = PZY(CNo, ei).NuriSw(iP)
                        For i = 0 To Plk(CNo, ei, iP).NP - 1
                            If AXmax < Math.Abs(Plk(CNo, ei, iP).P(i).X) Then AXmax = Math.Abs(Plk(CNo, ei, iP).P(i).X)
                        Next
                        Plk(CNo, ei, iP).UseFlg = 1
                    Next
                End If
            End If
        Next

        ' The largest pressure is drawn twice the wall width wide. Example: wall width 4 and AXmax
        ' 80 give AKx = 0.1, so an X of 80 becomes 8. With no pressures, AKx = 1 avoids dividing
        ' by zero.
        If Math.Abs(AXmax) > 0.0001 Then
            AKx = (BlkXmax - BlkXmin) * 2 / AXmax
        Else
            AKx = 1
        End If
        For ei = enm外力.Elt主働 To enm外力.Elt間詰め上
            If ei = enm外力.Elt津波 Then
                If Kento(CNo).P(enm外力.Elt津波) = 0 Then Continue For
            Else
                If Kento(CNo).P(ei) = 0 Then Continue For
            End If
            If ei = enm外力.EltVV主 Or ei = enm外力.EltVV受 Then Continue For
            If enm外力.EltVW主 <= ei And ei <= enm外力.EltVW間詰め上 Then Continue For
            ' Fu picks the side each diagram points to, depending on Hou. Active-type forces point
            ' left when Hou = 0. 受働 points left when Hou = 1. 波圧, 動水 and indices 16 to 18 always
            ' point left, and 津波 always points right.
            PZY(CNo, ei).Fu = 1
            If ei = enm外力.Elt受働 Then
                If Kento(CNo).Hou = 1 Then PZY(CNo, ei).Fu = -1
            ElseIf ei = enm外力.Elt波圧 Or ei = enm外力.Elt動水 Then
                PZY(CNo, ei).Fu = -1
            ElseIf 16 <= ei And ei <= 18 Then
                PZY(CNo, ei).Fu = -1
            ElseIf ei = enm外力.Elt津波 Then
                PZY(CNo, ei).Fu = 1
            Else
                If Kento(CNo).Hou = 0 Then PZY(CNo, ei).Fu = -1
            End If
            For ip = 0 To PZY(CNo, ei).KN - 1
                For i = 0 To Plk(CNo, ei, ip).NP - 1
                    ' Taking Abs first discards any sign stored in the data, so Fu alone decides
                    ' the side.
                    Plk(CNo, ei, ip).P(i).X = PZY(CNo, ei).Fu * Math.Abs(Plk(CNo, ei, ip).P(i).X) * AKx
                Next
            Next
        Next

        For ei = enm外力.Elt他S1 To enm外力.Elt押え盛土
            If Kento(CNo).P(ei) > 0 Then
                ' For these loads Fu becomes -1 when the sign of PU(0) agrees with the direction
                ' Hou. Either way the arrow length uses |PU(0)|.
                If (Kento(CNo).Hou = 0 And PZY(CNo, ei).PU(0) > 0.00000001) Or
                        (Kento(CNo).Hou = 1 And PZY(CNo, ei).PU(0) < -0.00000001) Then
                    PZY(CNo, ei).Fu = -1
                Else
                    PZY(CNo, ei).Fu = 1
                End If
                Plk(CNo, ei, 0).P(0).X = PZY(CNo, ei).EtcPH.X
                Plk(CNo, ei, 0).P(0).Y = PZY(CNo, ei).EtcPH.Y
                ' Horizontal component: a segment starting at EtcPH whose X length is the scaled
                ' PU(0) in direction Fu.
                Plk(CNo, ei, 0).P(1).X = Plk(CNo, ei, 0).P(0).X + PZY(CNo, ei).Fu * Math.Abs(PZY(CNo, ei).PU(0)) * AKx
                Plk(CNo, ei, 0).P(1).Y = PZY(CNo, ei).EtcPH.Y
                Plk(CNo, ei, 0).P(2).X = PZY(CNo, ei).EtcPV.X
                Plk(CNo, ei, 0).P(2).Y = PZY(CNo, ei).EtcPV.Y
                Plk(CNo, ei, 0).P(3).X = PZY(CNo, ei).EtcPV.X
                ' Vertical component: starts at EtcPV and keeps the sign of PS(0), so a negative
                ' PS draws downward.
                Plk(CNo, ei, 0).P(3).Y = Plk(CNo, ei, 0).P(2).Y + PZY(CNo, ei).PS(0) * AKx
            End If
        Next

        If (Kento(CNo).P(enm外力.Elt踏面載荷)) > 0 Then
            Plk(CNo, enm外力.Elt踏面載荷, 0).P(0).X = PZY(CNo, enm外力.Elt踏面載荷).YoZen.X
            Plk(CNo, enm外力.Elt踏面載荷, 0).P(0).Y = PZY(CNo, enm外力.Elt踏面載荷).YoZen.Y
            Plk(CNo, enm外力.Elt踏面載荷, 0).P(1).X = PZY(CNo, enm外力.Elt踏面載荷).YoKou.X
            Plk(CNo, enm外力.Elt踏面載荷, 0).P(1).Y = PZY(CNo, enm外力.Elt踏面載荷).YoKou.Y
            ' With YoBPtn = 0 both load ends hang below the surface line by their absolute scaled
            ' values. Otherwise they are offset by the signed values.
            If PZY(CNo, enm外力.Elt踏面載荷).YoBPtn = 0 Then
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(2).X = PZY(CNo, enm外力.Elt踏面載荷).YoZen.X
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(2).Y = Plk(CNo, enm外力.Elt踏面載荷, 0).P(0).Y - Math.Abs(PZY(CNo, enm外力.Elt踏面載荷).PU(0) * AKx)
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(3).X = PZY(CNo, enm外力.Elt踏面載荷).YoKou.X
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(3).Y = Plk(CNo, enm外力.Elt踏面載荷, 0).P(1).Y - Math.Abs(PZY(CNo, enm外力.Elt踏面載荷).PS(0) * AKx)
            Else
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(2).X = PZY(CNo, enm外力.Elt踏面載荷).YoZen.X
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(2).Y = Plk(CNo, enm外力.Elt踏面載荷, 0).P(0).Y + PZY(CNo, enm外力.Elt踏面載荷).PU(0) * AKx
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(3).X = PZY(CNo, enm外力.Elt踏面載荷).YoKou.X
                Plk(CNo, enm外力.Elt踏面載荷, 0).P(3).Y = Plk(CNo, enm外力.Elt踏面載荷, 0).P(1).Y + PZY(CNo, enm外力.Elt踏面載荷).PS(0) * AKx
            End If
            Plk(CNo, enm外力.Elt踏面載荷, 0).GY = -HalfB / 2
        End If

        '--- X座標を設定 ---
        Dim DDmax As Double = BlkXmax + HalfB
        Dim DDmin As Double = BlkXmin - HalfB
        Dim ZMAXW As Double
        Dim k As Integer

        k = enm外力.Elt主働側土圧  '[5] 背面側土圧
        ' Only P = 1 places a group. The back-side pressure goes on the left when Hou = 0 and on
        ' the right when Hou = 1; the front-side pressure below takes the opposite side.
        If Kento(CNo).P(k) = 1 And PZY(CNo, k).KN > 0 Then
            ZMAXW = 0
            For i As Integer = 0 To PZY(CNo, k).KN - 1
                If Kento(CNo).Hou = 0 Then
                    Plk(CNo, k, i).GX = DDmin
                Else
                    Plk(CNo, k, i).GX = DDmax
                End If
                For j = 0 To Plk(CNo, k, i).NP - 1
                    If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)
                Next
            Next
            If Kento(CNo).Hou = 0 Then
                DDmin -= ZMAXW + HalfB
            Else
                DDmax += ZMAXW + HalfB
            End If
        End If

        k = enm外力.Elt受働側土圧  '[5] 前面側土圧
        If Kento(CNo).P(k) = 1 And PZY(CNo, k).KN > 0 Then
            ZMAXW = 0
            For i As Integer = 0 To PZY(CNo, k).KN - 1
                If Kento(CNo).Hou = 1 Then
                    Plk(CNo, k, i).GX = DDmin
                Else
                    Plk(CNo, k, i).GX = DDmax
                End If
                For j = 0 To Plk(CNo, k, i).NP - 1
                    If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)
                Next
            Next
            If Kento(CNo).Hou = 1 Then
                DDmin -= ZMAXW + HalfB
            Else
                DDmax += ZMAXW + HalfB
            End If
        End If

        k = enm外力.Elt鉛直力例  '[5] 鉛直力
        If Kento(CNo).P(k) = 1 And PZY(CNo, k).KN > 0 Then
            ZMAXW = 0
            For i As Integer = 0 To PZY(CNo, k).KN - 1
                If Kento(CNo).Hou = 0 Then
                    Plk(CNo, k, i).GX = DDmin
                Else
                    Plk(CNo, k, i).GX = DDmax
                End If
                For j = 0 To Plk(CNo, k, i).NP - 1
                    If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)
                Next
            Next
            If Kento(CNo).Hou = 0 Then
                DDmin -= ZMAXW + HalfB
            Else
                DDmax += ZMAXW + HalfB
            End If
        End If

        ' 常時の浮き and 津波 are always placed on the left, regardless of Hou.
        k = enm外力.Elt常時の浮き  '[5] 長時の浮き 
        If Kento(CNo).P(k) = 1 And PZY(CNo, k).KN > 0 Then
            ZMAXW = 0
            For i As Integer = 0 To PZY(CNo, k).KN - 1
                Plk(CNo, k, i).GX = DDmin
                For j = 0 To Plk(CNo, k, i).NP - 1
                    If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)
                Next
            Next
            DDmin -= ZMAXW + HalfB
        End If

        k = enm外力.Elt津波  '[5] 津波
        If Kento(CNo).P(k) = 1 And PZY(CNo, k).KN > 0 Then
            ZMAXW = 0
            For i As Integer = 0 To PZY(CNo, k).KN - 1
                Plk(CNo, k, i).GX = DDmin
                For j = 0 To Plk(CNo, k, i).NP - 1
                    If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)
                Next
            Next
            DDmin -= ZMAXW + HalfB
        End If

        k = 39 ' 水位
        ' The water-level entry at index 39 has no switch of its own. It is placed on the right
        ' only when the 津波 switch is on.
        If Kento(CNo).P(enm外力.Elt津波) = 1 And PZY(CNo, k).KN > 0 Then
            ZMAXW = 0
            For i As Integer = 0 To PZY(CNo, k).KN - 1
                Plk(CNo, k, i).GX = DDmax
                For j = 0 To Plk(CNo, k, i).NP - 1
                    If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)

                Next
            Next
            DDmax += ZMAXW + HalfB
        End If

        For k = 16 To 18
            If Kento(CNo).P(k) = 1 And PZY(CNo, k).KN > 0 Then
                ZMAXW = 0
                For i As Integer = 0 To PZY(CNo, k).KN - 1
                    Plk(CNo, k, i).GX = DDmin
                    For j = 0 To Plk(CNo, k, i).NP - 1
                        If Math.Abs(Plk(CNo, k, i).P(j).X) > ZMAXW Then ZMAXW = Math.Abs(Plk(CNo, k, i).P(j).X)
                    Next
                Next
                DDmin -= ZMAXW + HalfB
            End If
        Next

        '=========　 SY配置 ==========
        '振動時Ｘ座標共通部   地震時ＳＹを設定
        YY = HalfB / 2
        ' Stacked upward starting from HalfB/2. Each step adds the taller end plus a quarter wall
        ' width. With HalfB = 2 the first GY is 1, and ends of 3 and 5 put the next one at 1 + 5
        ' + 1 = 7. Here LU/LS give X positions and PU/PS give heights, unlike the pressure
        ' diagrams above.
        For k = enm外力.Elt分担力1 To enm外力.Elt分担力3
            If (Kento(CNo).P(k) = 1) Then
                ZMAXW = 0
                ' These points are written after the sign-and-scale loop, so the LU/LS X positions
                ' stay unscaled and only the heights use AKx.
                Plk(CNo, k, 0).P(0).X = PZY(CNo, k).LU(0)
                Plk(CNo, k, 0).P(0).Y = TenbaLv
                Plk(CNo, k, 0).P(1).X = PZY(CNo, k).LS(0)
                Plk(CNo, k, 0).P(1).Y = TenbaLv
                Plk(CNo, k, 0).P(2).X = PZY(CNo, k).LU(0)
                Plk(CNo, k, 0).P(2).Y = Plk(CNo, k, 0).P(0).Y + Math.Abs(PZY(CNo, k).PU(0) * AKx)
                Plk(CNo, k, 0).P(3).X = PZY(CNo, k).LS(0)
                Plk(CNo, k, 0).P(3).Y = Plk(CNo, k, 0).P(0).Y + Math.Abs(PZY(CNo, k).PS(0) * AKx)
                Plk(CNo, k, 0).GY = YY
                YY = YY + Math.Max(Math.Abs(PZY(CNo, k).PU(0) * AKx), Math.Abs(PZY(CNo, k).PS(0) * AKx)) + HalfB / 2
            End If
        Next

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged, CheckBox1.CheckedChanged
        ' Repainting PicKekka is all that is needed for the checkbox state to show.
        Me.PicKekka.Refresh()
    End Sub

    ''' <summary>
    ''' Fills the result header for the selected case: case number, name, direction arrow, base
    ''' widths and the eccentricity check label.
    ''' </summary>
    Private Sub SetCaseLabel(ByVal CNo As Integer)
        Dim Hyou() As String = New String() {"No-1", "No-2", "No-3", "No-4", "No-5",
                                             "No-6", "No-7", "No-8", "No-9", "No10"}
        ' CNo is clamped to 0..9 only to index the ten label texts. The remaining labels read
        ' NowCs instead.
        If CNo < 0 Then CNo = 0
        If CNo > 9 Then CNo = 9
        Label149.Text = Hyou(CNo)
        Label14.Text = Kento(NowCs).Name
        If Kento(NowCs).Hou = 0 Then
            Label15.Text = "海→"
            Label15.ForeColor = Color.Blue
        Else
            Label15.Text = "←陸"
            Label15.ForeColor = Color.Chocolate
        End If

        Label26.Text = "壁体底面反力(kN/m2)　B = " & Format(Syousa(NowCs, 2).BB, "0.000") & "m"
        Label32.Text = "支　持　力(kN/m2)　B = " & Format(Syousa(NowCs, 3).BB, "0.000") & "m"
        ' lblTen1 depends on Kento方法. When it is 0, TenHensinSw = 0 shows 安全率; otherwise
        ' Anzen.TenHsin for the case's Jou chooses B/6 or B/3. Any other method leaves the label
        ' empty.
        If Kento方法 = 0 Then
            If TenHensinSw = 0 Then
                lblTen1.Text = "安全率"
            Else
                If Anzen.TenHsin(Kento(NowCs).Jou) = 0 Then
                    lblTen1.Text = "B/6"
                Else
                    lblTen1.Text = "B/3"
                End If
            End If
        Else
            lblTen1.Text = ""
        End If
    End Sub

    Private Sub CheckBox3_Click(sender As Object, e As System.EventArgs) Handles CheckBox3.Click
        Me.PicKekka.Refresh()
    End Sub

    Private Sub Button閉じる_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click, Button3.Click
        Me.Close()
        Exit Sub
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Shown modally, so this form waits until frmBishop出力 closes.
        frmBishop出力.ShowDialog()
    End Sub

End Class
