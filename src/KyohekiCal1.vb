' Geometry helpers plus the clipping and drawing of extra distributed loads per column J (0 to
' Kui.RetuN - 1). Getα stores a slope angle per side in Doa.α, taken from Ds_p. SakujyoDaburiPF
' and FindPF treat points within 0.001 in both axes as equal, and HireiHaibun interpolates
' linearly. cal_etcKB clips the segments of PEtc杭分布 to a level range and fills PZY and
' PZY_for_MSVR. CDataXYSet_KaisekiZu turns PZY_for_MSVR into polygons in Plk_Kaiseki, so for any
' case it must run after cal_etcKB.
Option Strict Off
Option Explicit On
Module KyohekiCal1
    ''' <summary>
    ''' Side 0 uses URFlg 0 (upper) and side 1 uses URFlg 1 (lower). Only the first and last points
    ''' of each list count, and fewer than two points give 0.
    ''' </summary>
    Public Sub Getα()
        Dim i As Integer
        For i = 0 To 1
            If Ds_p(i).Count > 1 Then
                Doa.α(i) = Getα1(Ds_p(i)(0), Ds_p(i)(Ds_p(i).Count - 1), i)
            Else
                Doa.α(i) = 0
            End If
        Next i
    End Sub

    '-------------------------------------------------------------------------------
    ' 関数名    : Getα1
    ' 機能      : PA,PBを結ぶ直線の傾きを求める
    '　　　　　　 URFlg:0:上側,1:下側
    ' 返り値    : Double 角度度
    '-------------------------------------------------------------------------------
    Public Function Getα1(PA As PointF, PB As PointF, URFlg As Integer) As Double

        Dim G1 As Double = 0
        Dim RH As Integer = +1

        ' PD is the right-angle corner (PA.X, PB.Y). BC1 is the vertical leg |PA.Y - PB.Y| and BC2
        ' the horizontal leg, so the angle is measured from the vertical.
        Dim PD As PointF
        PD.X = PA.X
        PD.Y = PB.Y
        Dim BC1 As Double = ((PA.X - PD.X) ^ 2 + (PA.Y - PD.Y) ^ 2) ^ 0.5
        Dim BC2 As Double = ((PB.X - PD.X) ^ 2 + (PB.Y - PD.Y) ^ 2) ^ 0.5
        ' A purely vertical line (BC2 zero) and a purely horizontal line (BC1 zero) both return 0.
        If BC1 < 0.001 Or BC2 < 0.001 Then Return G1
        G1 = Degrees(Math.Atan(BC2 / BC1))
        ' For example, PA (0,0), PB (1,2) and URFlg 0 give BC1 2, BC2 1 and atan 0.5 = 26.565°. PA
        ' lies left of PB, so -26.565 is returned.
        If URFlg = 0 Then
            If PA.X < PB.X Then RH = -1
        Else
            If PB.X < PA.X Then RH = -1
        End If
        Return RH * G1
    End Function

    '-----------------------------------------------------------------------------------------------
    ' 関数名    : SakujyoDaburiPF
    ' 機能      : 重複する座標系をひとつにする
    ' 返り値    : Integer
    '-----------------------------------------------------------------------------------------------
    Public Function SakujyoDaburiPF(A() As PointF, NA As Integer, ByRef B() As PointF, ByRef NB As Integer) As Integer
        ' Fewer than two points return 0 without touching B or NB.
        If NA < 2 Then Return False
        ReDim B(NA - 1)
        Dim I As Integer
        Dim J As Integer
        ' SW(J) = -1 marks a point as a repeat of an earlier unmarked point. Marked points are
        ' never used as references, so matching is against the first point of each cluster and is
        ' not chained.
        Dim SW(NA - 1) As Integer
        Dim rtn = 0
        For I = 0 To NA - 1
            B(I) = A(I)
        Next
        For I = 0 To NA - 2
            If SW(I) <> -1 Then
                For J = I + 1 To NA - 1
                    If Math.Abs(A(I).X - A(J).X) < 0.001 And Math.Abs(A(I).Y - A(J).Y) < 0.001 Then
                        SW(J) = -1
                        rtn = 1
                    End If
                Next J
            End If
        Next I
        ' Kept points are appended at B(NB), so NB must be 0 on entry for the result to start at
        ' B(0). For example, (0,0), (0.0005,0), (1,1) give B (0,0), (1,1), NB 2 and a return of 1.
        For I = 0 To NA - 1
            If SW(I) <> -1 Then
                B(NB) = A(I) : NB += 1
            End If
        Next I
        Return rtn
    End Function
    '-----------------------------------------------------------------------------------------------
    ' 関数名    : FindPF
    ' 機能      : 重複する座標系をみつける
    ' 返り値    : Integer
    '-----------------------------------------------------------------------------------------------
    Public Function FindPF(A() As PointF, NA As Integer, SP As PointF) As Integer
        Dim I As Integer
        ' Returns the first index within 0.001 of SP in both axes, or -1.
        For I = 0 To NA - 1
            If Math.Abs(A(I).X - SP.X) < 0.001 And Math.Abs(A(I).Y - SP.Y) < 0.001 Then
                Return I
            End If
        Next I
        Return -1
    End Function
    '-----------------------------------------------------------------------------------------------
    ' 機能      : KakudoからRadianをもとめます。
    ' 返り値    : Double
    '-----------------------------------------------------------------------------------------------
    Public Function Radians(Kakudo As Double) As Double
        Radians = Kakudo * System.Math.PI / 180.0
    End Function
    '-----------------------------------------------------------------------------------------------
    ' 機能      : RadianからKakudoをもとめます。
    ' 返り値    : Double
    '-----------------------------------------------------------------------------------------------
    Public Function Degrees(Radian As Double) As Double
        Degrees = Radian / System.Math.PI * 180.0
    End Function

    Public Function HireiHaibun(PA As Double, PB As Double, IA As Double, IB As Double, IC As Double) As Double
        ' Gives the value at IC on the line through (IA, PA) and (IB, PB), extrapolating beyond
        ' them. For example, PA 10, PB 20, IA 0, IB 4, IC 1 give 12.5. When IA equals IB, equal P
        ' values return PA; otherwise a message box is shown and 0 is returned.
        If Math.Abs(IB - IA) < 0.0000001 Then
            If Math.Abs(PB - PA) < 0.0000001 Then
                HireiHaibun = PA
            Else
                MsgBox("Function HireiHaibunでオーバーフローが発生しました", vbCritical, "エラー")
            End If
        Else
            HireiHaibun = PA + (IC - IA) / (IB - IA) * (PB - PA)
        End If
    End Function

    Public Function cal_etcKB(KNo As Integer)

        ' With Jo.KisoPtn 0 nothing is computed, and PZY and PZY_for_MSVR keep their contents.
        If Jo.KisoPtn = 0 Then Return 0

        Dim N As Integer
        Dim LD(10) As Double, RD(10) As Double
        Dim LU(10) As Double, RU(10) As Double
        Dim i As Integer, j As Integer
        Dim Kaisuu As Integer
        Dim PY1(10) As Double, PZ1(10) As Double, PY2(10) As Double, PZ2(10) As Double
        Dim k As Integer
        Dim KaisiPt As Double, OwariPt As Double
        Dim N0 As Integer
        For J = 0 To Kui.RetuN - 1
            ' NP points give NP - 1 segments. Zero-length segments are dropped, and the rest go to
            ' LD/RD (values) and LU/RU (start and end levels), which hold at most 11 entries.
            N = PEtc杭分布(KNo, J).NP - 1
            If N >= 1 Then
                N0 = 0
                For I = 0 To N - 1
                    Dim L1 As Double = PEtc杭分布(KNo, J).L(I)
                    Dim L2 As Double = PEtc杭分布(KNo, J).L(I + 1)
                    If Math.Abs(L1 - L2) < 0.0001 Then Continue For
                    LD(N0) = PEtc杭分布(KNo, J).P(I)
                    RD(N0) = PEtc杭分布(KNo, J).P(I + 1)
                    LU(N0) = L1
                    RU(N0) = L2
                    N0 = N0 + 1
                Next I
                N = N0
                ' A column with no usable segment leaves its PZY and PZY_for_MSVR slots unchanged.
                If N = 0 Then Continue For
                Kaisuu = 1
                Dim KuiDanmen_C As KuiDanmenPara
                KuiDanmen_C.ini(KuiDanmenCal(KNo, J, Kaisuu).SouN)
                KuiDanmen_C.Copy(KuiDanmenCal(KNo, J, Kaisuu))

                ' The range runs from the lower of the first start level and TeimenLv, down to the
                ' higher of the last end level and the column's 地表面DL from KuiDanmenCal with
                ' Kaisuu 1.
                KaisiPt = Math.Min(LU(0), TeimenLv)
                OwariPt = Math.Max(RU(N - 1), KuiDanmen_C.地表面DL)
                k = 0
                For i = 0 To N - 1
                    Dim RDLv As Double = 0
                    Dim LDLv As Double = 0
                    Dim RDLvS As Double = 0
                    Dim LDLvS As Double = 0
                    PY1(i) = 0
                    PZ1(i) = 0
                    PY2(i) = 0
                    PZ2(i) = 0
                    ' Levels fall along a segment (LU above RU). A segment is kept only if it ends
                    ' below KaisiPt and starts above OwariPt, with a 0.0001 tolerance.
                    If Math.Abs(RU(i) - KaisiPt) < 0.0001 Then Continue For
                    If RU(i) > KaisiPt Then Continue For
                    If Math.Abs(LU(i) - OwariPt) < 0.0001 Then Continue For
                    If LU(i) < OwariPt Then Continue For
                    ' An end outside the range is moved onto the boundary, and its value is
                    ' interpolated. For example, LU 5, RU 1, LD 10, RD 30 with KaisiPt 4 and
                    ' OwariPt 2 give 15 at level 4 and 25 at level 2, before funMarume.
                    If LU(i) > KaisiPt And KaisiPt > RU(i) Then
                        LDLv = funMarume(LD(i) + (RD(i) - LD(i)) / (RU(i) - LU(i)) * (KaisiPt - LU(i)), 0.001, 0)
                        LDLvS = KaisiPt
                    Else
                        LDLv = LD(i)
                        LDLvS = LU(i)
                    End If
                    If LU(i) > OwariPt And OwariPt > RU(i) Then
                        RDLv = funMarume(LD(i) + (RD(i) - LD(i)) / (RU(i) - LU(i)) * (OwariPt - LU(i)), 0.001, 0)
                        RDLvS = OwariPt
                    Else
                        RDLv = RD(i)
                        RDLvS = RU(i)
                    End If
                    ' k counts the clipped pieces and never exceeds i, so the resets above never
                    ' clear a stored piece.
                    PY1(k) = LDLv
                    PZ1(k) = RDLv
                    PY2(k) = LDLvS
                    PZ2(k) = RDLvS
                    k += 1
                Next i

                Dim FKK As Double = 1 '杭外径(組杭では最小長辺とする)
                ' For KisoPtn 1 the factor is K_GaikeiValue when KouzaiPtn is 0, otherwise H_Haba,
                ' or H_Takasa when H_Houkou is 1. Other KisoPtn values keep 1.
                If Jo.KisoPtn = 1 Then
                    If Kui.KouzaiPtn = 0 Then
                        FKK = Kui.K_GaikeiValue(J)
                    Else
                        FKK = Kui.H_Haba(J)
                        If Kui.H_Houkou(J) = 1 Then FKK = Kui.H_Takasa(J)
                    End If
                End If
                Dim TMP_k As Double = 1
                ' Column 0 is never multiplied by JyudanKuiHon.
                If Jo.KisoPtn = 1 AndAlso J >= 1 Then TMP_k = Kui.JyudanKuiHon(J)

                ' PZY slot 22 + J holds N + k entries: the N unclipped segments with NuriSw 0,
                ' then the k clipped pieces with NuriSw 1, all scaled by FKK × TMP_k.
                PZY(KNo, 22 + J).ini(0)
                PZY(KNo, 22 + J).KN = N + k
                PZY(KNo, 22 + J).ini(N + k)
                For i = 0 To N - 1
                    PZY(KNo, 22 + J).LU(i) = LU(i)
                    PZY(KNo, 22 + J).PU(i) = LD(i) * FKK * TMP_k
                    PZY(KNo, 22 + J).LS(i) = RU(i)
                    PZY(KNo, 22 + J).PS(i) = RD(i) * FKK * TMP_k
                    PZY(KNo, 22 + J).NuriSw(i) = 0
                Next i
                For i = N To N + k - 1
                    PZY(KNo, 22 + J).LU(i) = PY2(i - N)
                    PZY(KNo, 22 + J).PU(i) = PY1(i - N) * FKK * TMP_k
                    PZY(KNo, 22 + J).LS(i) = PZ2(i - N)
                    PZY(KNo, 22 + J).PS(i) = PZ1(i - N) * FKK * TMP_k
                    PZY(KNo, 22 + J).NuriSw(i) = 1
                Next i

                ' Only the clipped pieces go here, and these are what CDataXYSet_KaisekiZu draws.
                PZY_for_MSVR(KNo, J).ini(0)
                PZY_for_MSVR(KNo, J).KN = k
                PZY_for_MSVR(KNo, J).ini(k)
                For i = 0 To k - 1
                    PZY_for_MSVR(KNo, J).LU(i) = PY2(i)
                    PZY_for_MSVR(KNo, J).PU(i) = PY1(i) * FKK * TMP_k
                    PZY_for_MSVR(KNo, J).LS(i) = PZ2(i)
                    PZY_for_MSVR(KNo, J).PS(i) = PZ1(i) * FKK * TMP_k
                    PZY_for_MSVR(KNo, J).NuriSw(i) = 1
                Next i
            End If
        Next J
        Return 0
    End Function

    Public Sub CDataXYSet_KaisekiZu(CNo As Integer)
        ' Does nothing unless the case's P(22) flag is set.
        If Kento(CNo).P(22) = 0 Then Return
        Dim Lr As Double = 0
        For J = 0 To Kui.RetuN - 1
            If PZY_for_MSVR(CNo, J).KN <= 0 Then Continue For
            For i = 0 To PZY_for_MSVR(CNo, J).KN - 1
                If Lr < Math.Abs(PZY_for_MSVR(CNo, J).PU(i)) Then Lr = Math.Abs(PZY_for_MSVR(CNo, J).PU(i))
                If Lr < Math.Abs(PZY_for_MSVR(CNo, J).PS(i)) Then Lr = Math.Abs(PZY_for_MSVR(CNo, J).PS(i))
            Next i
        Next J
        ' Lr is the largest absolute load. A zero becomes 1 so that the scale below stays finite.
        If Math.Abs(Lr) < 0.0001 Then Lr = 1

        ' Scales so the largest load is drawn twice the block width for one column, or as wide as
        ' the smallest KuiKankaku for several. For example, spacings 2.0 and 2.5 with Lr 40 give k
        ' = 0.05.
        Dim k As Double = 1
        If Kui.RetuN = 1 Then
            k = (BlkXmax - BlkXmin) * 2 / Lr
        Else
            Dim KuiKankaku As Double = 9999
            For J = 0 To Kui.RetuN - 1
                If Kui.KuiKankaku(J) < KuiKankaku Then KuiKankaku = Kui.KuiKankaku(J)
            Next J
            k = KuiKankaku / Lr
        End If

        Dim Ka_X As Double = KP(0).PA.X
        Dim Ka_Y As Double = KP(0).PA.Y
        Dim X As Double = Ka_X
        ' X moves by each column's spacing before the empty-column check, so a skipped column
        ' still shifts the columns after it.
        For J = 0 To Kui.RetuN - 1
            If Jo.KisoPtn = 1 Then
                X = X + Kui.KuiKankaku(J)
            Else
                X = X + Yaita.Umitankyori
            End If
            If PZY_for_MSVR(CNo, J).KN <= 0 Then Continue For
            ' For KisoPtn 1 the axis leans by fnlKeisyakaku: a point at depth d below Ka_Y moves
            ' by -d·sin(Theta).
            Dim Theta As Double = 0
            If Jo.KisoPtn = 1 Then
                Theta = Radians(Kui.fnlKeisyakaku(J))
            End If
            ' Loads are drawn toward negative X when Hou is 0.
            Dim FUKI As Integer = 1
            If Kento(CNo).Hou = 0 Then
                FUKI = -1
            End If
            For i = 0 To PZY_for_MSVR(CNo, J).KN - 1
                With Plk_Kaiseki(CNo, J, i)
                    .GX = X : .GY = 0
                    ' A near-zero top value gives a triangle (top, offset bottom, axis bottom).
                    ' Otherwise the shape is a quadrilateral: axis top, offset top, offset bottom,
                    ' axis bottom.
                    If Math.Abs(PZY_for_MSVR(CNo, J).PU(i)) < 0.0001 Then
                        Dim LU As Double = Math.Abs(Ka_Y - PZY_for_MSVR(CNo, J).LU(i))
                        Dim LS As Double = Math.Abs(Ka_Y - PZY_for_MSVR(CNo, J).LS(i))
                        .P(0).X = X - (LU) * Math.Sin(Theta) + FUKI * PZY_for_MSVR(CNo, J).PU(i) * k
                        .P(0).Y = PZY_for_MSVR(CNo, J).LU(i)
                        .P(1).X = X - (LS) * Math.Sin(Theta) + FUKI * PZY_for_MSVR(CNo, J).PS(i) * k
                        .P(1).Y = PZY_for_MSVR(CNo, J).LS(i)
                        .P(2).X = X - (LS) * Math.Sin(Theta) + 0
                        .P(2).Y = PZY_for_MSVR(CNo, J).LS(i)
                        .NP = 3
                    Else
                        Dim LU As Double = Math.Abs(Ka_Y - PZY_for_MSVR(CNo, J).LU(i))
                        Dim LS As Double = Math.Abs(Ka_Y - PZY_for_MSVR(CNo, J).LS(i))
                        .P(0).X = X - LU * Math.Sin(Theta) + 0
                        .P(0).Y = PZY_for_MSVR(CNo, J).LU(i)
                        .P(1).X = X - LU * Math.Sin(Theta) + FUKI * PZY_for_MSVR(CNo, J).PU(i) * k
                        .P(1).Y = PZY_for_MSVR(CNo, J).LU(i)
                        .P(2).X = X - LS * Math.Sin(Theta) + FUKI * PZY_for_MSVR(CNo, J).PS(i) * k
                        .P(2).Y = PZY_for_MSVR(CNo, J).LS(i)
                        .P(3).X = X - LS * Math.Sin(Theta) + 0
                        .P(3).Y = PZY_for_MSVR(CNo, J).LS(i)
                        .NP = 4
                    End If
                    .NuriSw = PZY_for_MSVR(CNo, J).NuriSw(i)
                    .UseFlg = 1
                End With
            Next i
        Next J
    End Sub

End Module
