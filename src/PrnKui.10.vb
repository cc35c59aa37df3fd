' Averages running totals over the non-negligible entries of Kui.KuiKankaku, and reports whether
' any row meets the TugiteUmu1 condition. CalTool supplies plane geometry on points passed as
' separate x/y doubles, with results returned through ByRef outputs and a status code. funCal_vec1
' (dot product) and funCal_vec2 (cross product) underlie the intersection, projection and distance
' routines. funCal_lsoto clips a segment to a rectangle by calling funCal_ktn against each edge.
' Print helpers pad timestamps and numbers to fixed widths, test polygon winding, and count
' Shift_JIS bytes.
Partial Module PrnKui

    ''' <summary>
    ''' Each counted row stores the cumulative sum up to that row in KuiKankakuMg, and the result is
    ''' the mean of those running totals. Rows skipped as near zero leave their slot at 0, and only
    ''' slots 0 to 5 enter the sum. Example: values 0, 2, 3 give totals 0, 2, 5, so 7 / 3 rounds to
    ''' 2.333.
    ''' </summary>
    Function GetKuiLg() As Double
        Dim KuiKankakuN As Integer
        Dim KuiKankakum As Double
        Dim KuiKankakuSum As Double
        Dim KuiKankakuMg(6) As Double
        Dim R As Integer

        GetKuiLg = 0

        KuiKankakuN = 0
        KuiKankakum = 0
        KuiKankakuSum = 0

        For R = 0 To Kui.RetuN - 1
            ' Row 0 is always counted even when zero, so any positive RetuN makes the count at
            ' least 1.
            If R <> 0 And Math.Abs(Kui.KuiKankaku(R)) < 0.001 Then Continue For
            KuiKankakuN = KuiKankakuN + 1
            KuiKankakuSum = KuiKankakuSum + Kui.KuiKankaku(R)
            KuiKankakuMg(R) = KuiKankakuSum
        Next R
        ' With RetuN at 0 nothing is counted, and this guard keeps the result 0 instead of
        ' dividing by zero.
        If KuiKankakuN > 0 Then
            GetKuiLg = (KuiKankakuMg(0) + KuiKankakuMg(1) + KuiKankakuMg(2) + KuiKankakuMg(3) + KuiKankakuMg(4) + KuiKankakuMg(5)) / KuiKankakuN
            GetKuiLg = Marume.funMarume(GetKuiLg, 0.001, 0)
        End If
    End Function


    ''' <summary>
    ''' Returns 1 only when Jo.KisoPtn is 1 and this row's KuiPtn2 is not 4, otherwise 0.
    ''' </summary>
    Function TugiteUmu1(RNo As Integer) As Integer
        TugiteUmu1 = 0
        If (Jo.KisoPtn = 1 And Kui.KuiPtn2(RNo) <> 4) Then TugiteUmu1 = 1
    End Function

    ''' <summary>
    ''' Scans rows in order and stops at the first one where TugiteUmu1 gives 1. It returns 0 when
    ''' no row qualifies or RetuN is 0.
    ''' </summary>
    Function TugiteUmuA() As Integer
        Dim Rn As Integer
        TugiteUmuA = 0
        For Rn = 0 To Kui.RetuN - 1
            TugiteUmuA = TugiteUmu1(Rn)
            If TugiteUmuA = 1 Then Exit For
        Next Rn
        Return TugiteUmuA
    End Function
End Module


Module CalTool

    ' 交点検索　▼戻り値
    '  ０：交わる　－１：平行です。交わらない　１：線１が交わってない
    '　２：線２が交わってない　３：線１と線２が交わってない
    Public Function funCal_ktn(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal xc As Double, ByVal yc As Double,
                                ByVal xd As Double, ByVal yd As Double,
                                ByRef xk As Double, ByRef yk As Double) As Integer
        ' Solves A + rd(B−A) = C + sd(D−C) using cross products. Example: A(0,0), B(2,0), C(1,−1),
        ' D(1,1) give ss1 = 4 and r = 2, so rd = 0.5. They also give ss2 = −4 and s = −2, so sd =
        ' 0.5, yielding the point (1,0) with status 0.
        Dim ss1, ss2, r, s As Double

        ss1 = funCal_vec2(xa, ya, xb, yb, xc, yc, xd, yd)
        ss2 = funCal_vec2(xc, yc, xd, yd, xa, ya, xb, yb)
        r = funCal_vec2(xa, ya, xc, yc, xc, yc, xd, yd)
        s = funCal_vec2(xc, yc, xa, ya, xa, ya, xb, yb)

        ' A near-zero cross product means the lines are parallel or a segment has no length, and
        ' xk and yk are left unchanged.
        If Math.Abs(ss1) < 0.0000000001 Then
            funCal_ktn = -1 : Exit Function
        End If

        Dim rd, sd As Double

        rd = r / ss1
        sd = s / ss2

        ' In exact arithmetic both parameters give the same point; the formula with the smaller
        ' magnitude parameter is used.
        If Math.Abs(rd) <= Math.Abs(sd) Then
            xk = xa * (1 - rd) + rd * xb
            yk = ya * (1 - rd) + rd * yb
        Else
            xk = xc * (1 - sd) + sd * xd
            yk = yc * (1 - sd) + sd * yd
        End If

        ' Status adds 1 when the point lies outside segment AB and 2 when outside CD, so 3 means
        ' outside both.
        funCal_ktn = 0
        If rd < 0 Or rd > 1 Then funCal_ktn = funCal_ktn + 1
        If sd < 0 Or sd > 1 Then funCal_ktn = funCal_ktn + 2

    End Function

    ''' <summary>
    ''' Projects C onto line AB: rd is dot(AB, AC) divided by the squared length of AB. Example:
    ''' A(0,0), B(4,0), C(1,3) give 4 / 16 = 0.25, so the foot is (1,0) and the status is 0. Status
    ''' 1 means the foot lies beyond an end, and −1 means A and B coincide.
    ''' </summary>
    Public Function funCal_asi(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal xc As Double, ByVal yc As Double,
                                ByRef xk As Double, ByRef yk As Double) As Integer
        Dim ss1, r As Double

        ss1 = funCal_vec1(xa, ya, xb, yb, xa, ya, xc, yc)
        r = (xa - xb) * (xa - xb) + (ya - yb) * (ya - yb)

        If Math.Abs(r) < 0.0000000001 Then
            funCal_asi = -1 : Exit Function
        End If

        Dim rd As Double

        rd = ss1 / r
        xk = xa * (1 - rd) + rd * xb
        yk = ya * (1 - rd) + rd * yb

        If rd <= 1 And rd >= 0 Then
            funCal_asi = 0
        Else
            funCal_asi = 1
        End If

    End Function

    ' 直線上の交点計算　▼戻り値
    '  ０：正常　－１：直線上の点、同じ
    Public Function funCal_hrz(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal rl As Double,
                                ByRef xk As Double, ByRef yk As Double) As Integer
        ' Returns the point rl beyond B along the direction from A to B, since A + ((r+rl)/r)(B−A)
        ' = B + rl·unit(AB). Example: A(0,0), B(3,4), rl = 5 gives (6,8); a negative rl moves back
        ' toward A.
        Dim r As Double
        Dim rd As Double

        r = Math.Sqrt((xa - xb) * (xa - xb) + (ya - yb) * (ya - yb))

        If Math.Abs(r) < 0.0000000001 Then
            funCal_hrz = -1 : Exit Function
        End If

        rd = (r + rl) / r
        xk = xa * (1 - rd) + rd * xb
        yk = ya * (1 - rd) + rd * yb

        funCal_hrz = 0

    End Function

    ' 直線上の交点計算　▼戻り値
    '  ０：正常　－１：直線上の点、同じ
    Public Function funCal_vrt(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal rl As Double,
                                ByRef xk As Double, ByRef yk As Double) As Integer
        ' Offsets B by rl perpendicular to AB, using the vector (ya−yb, xb−xa) scaled by rl/|AB|.
        ' Example: A(0,0), B(3,4), rl = 5 gives (−1,7).
        Dim r As Double
        Dim rd As Double

        r = Math.Sqrt((xa - xb) * (xa - xb) + (ya - yb) * (ya - yb))

        If Math.Abs(r) < 0.0000000001 Then
            funCal_vrt = -1 : Exit Function
        End If

        rd = rl / r

        xk = xb * (1 - rd) + rd * (xb - yb + ya)
        yk = yb * (1 - rd) + rd * (yb - xa + xb)

        funCal_vrt = 0

    End Function

    ''' <summary>
    ''' Dot product of vectors AB and CD.
    ''' </summary>
    Public Function funCal_vec1(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal xc As Double, ByVal yc As Double,
                                ByVal xd As Double, ByVal yd As Double) As Double
        funCal_vec1 = ((xb - xa) * (xd - xc) + (yb - ya) * (yd - yc))
    End Function

    ''' <summary>
    ''' Cross product of AB and CD; it is positive when CD turns counterclockwise from AB in y-up
    ''' axes.
    ''' </summary>
    Public Function funCal_vec2(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal xc As Double, ByVal yc As Double,
                                ByVal xd As Double, ByVal yd As Double) As Double
        funCal_vec2 = ((xb - xa) * (yd - yc) - (yb - ya) * (xd - xc))
    End Function

    ''' <summary>
    ''' Signed distance from C to line AB, with the sign giving the side. When A and B coincide, it
    ''' falls back to the unsigned distance from A to C.
    ''' </summary>
    Public Function funCal_vec3(Xa As Double, Ya As Double, Xb As Double, Yb As Double, Xc As Double, Yc As Double) As Double
        Dim r As Double
        r = Math.Sqrt((Xb - Xa) * (Xb - Xa) + (Yb - Ya) * (Yb - Ya))
        If r < 0.0000000001 Then
            funCal_vec3 = Math.Sqrt((Xc - Xa) * (Xc - Xa) + (Yc - Ya) * (Yc - Ya))
        Else
            funCal_vec3 = funCal_vec2(Xa, Ya, Xb, Yb, Xa, Ya, Xc, Yc) / r
        End If
    End Function

    ''' <summary>
    ''' Moves m relative to origin z, rotates by the cs/sn pair, scales by scl, then shifts to k.
    ''' Example: m(2,1), z(1,1), cs 0, sn 1, scl 2, k(10,10) gives (10,12). It always returns 0.
    ''' </summary>
    Public Function funCal_cvt(ByVal mx As Double, ByVal my As Double,
                        ByVal zx As Double, ByVal zy As Double,
                        ByVal cs As Double, ByVal sn As Double,
                        ByVal scl As Double, ByVal kx As Double, ByVal ky As Double,
                        ByRef ax As Double, ByRef ay As Double) As Integer

        Dim mmx As Double
        Dim mmy As Double
        Dim rzx As Double
        Dim rzy As Double

        mmx = mx - zx
        mmy = my - zy
        rzx = mmx * cs - mmy * sn
        rzy = mmx * sn + mmy * cs
        ax = kx + rzx * scl
        ay = ky + rzy * scl
        funCal_cvt = 0

    End Function

    ''' <summary>
    ''' Clips the segment to the rectangle in place. It returns 1 when the segment meets no edge,
    ''' otherwise 0.
    ''' </summary>
    Public Function funCal_lsoto(ByRef sx As Double, ByRef sy As Double, ByRef ex As Double, ByRef ey As Double,
                                 xmin As Double, ymin As Double, xmax As Double, ymax As Double) As Integer

        Dim rx(4) As Double     '交点ＸＹ配列
        Dim ry(4) As Double
        Dim n As Integer        '交点数
        Dim m As Integer        '新しい線の始点を押されているのか？
        Dim s As Integer        '新しい線の終点を押されているのか？
        Dim i As Integer        '交点計算結果用

        n = 0
        m = 0
        s = 0

        If sx > xmax Then m = 1
        If sx < xmin Then m = 1
        If sy > ymax Then m = 1
        If sy < ymin Then m = 1

        If ex > xmax Then s = 1
        If ex < xmin Then s = 1
        If ey > ymax Then s = 1
        If ey < ymin Then s = 1

        ' When both ends are already inside, the segment is kept unchanged.
        If m = 0 And s = 0 Then GoTo YES

        ' 座標の下側交点を計算
        i = funCal_ktn(sx, sy, ex, ey, xmin, ymin, xmin, ymax, rx(n), ry(n))
        ' Each call writes into slot n, but n advances only on status 0, so a missed edge's output
        ' is overwritten by the next edge.
        If i = 0 Then n = n + 1

        ' 座標の左側交点を計算
        i = funCal_ktn(sx, sy, ex, ey, xmin, ymax, xmax, ymax, rx(n), ry(n))
        If i = 0 Then n = n + 1

        ' 座標の上側交点を計算
        i = funCal_ktn(sx, sy, ex, ey, xmax, ymax, xmax, ymin, rx(n), ry(n))
        If i = 0 Then n = n + 1

        ' 座標の右側交点を計算
        i = funCal_ktn(sx, sy, ex, ey, xmax, ymin, xmin, ymin, rx(n), ry(n))
        If i = 0 Then n = n + 1

        ' 交点が0の場合、座標の外部を通る線分なので削除(false)
        If n = 0 Then
            funCal_lsoto = 1
            Exit Function
        End If

        ' A corner is found on two edges, so keep the two points that lie farthest apart.
        If n >= 3 Then
            Dim a As Integer, b As Integer, ia As Integer, ib As Integer
            Dim d As Double, dm As Double
            dm = -1
            For ia = 0 To n - 2
                For ib = ia + 1 To n - 1
                    d = (rx(ib) - rx(ia)) * (rx(ib) - rx(ia)) + (ry(ib) - ry(ia)) * (ry(ib) - ry(ia))
                    If d > dm Then dm = d : a = ia : b = ib
                Next ib
            Next ia
            rx(0) = rx(a) : ry(0) = ry(a)
            rx(1) = rx(b) : ry(1) = ry(b)
            n = 2
        End If

        ' 交点が2の場合はそのまま(True)
        If n = 2 Then
            sx = rx(0) : ex = rx(1)
            sy = ry(0) : ey = ry(1)
        ElseIf n = 1 And m = 1 Then
            sx = rx(0)
            sy = ry(0)

            '終点が座標の外部なので、交点をで置き換え
        ElseIf n = 1 And s = 1 Then
            ex = rx(0)
            ey = ry(0)
        End If

YES:
        funCal_lsoto = 0

    End Function

    '小文字打ち用
    Public Function DateTimeforPrn2(C As String) As String
        ' Val drops leading zeros, and for the HH:mm:ss text it stops at the colon. DT(3)
        ' therefore holds the hour, and the Mid offsets 4 and 7 isolate minutes and seconds. Each
        ' of the six fields is right-aligned in four columns, so 09:05:07 yields "   9   5   7".
        Dim I As Integer
        Dim DT(5) As String
        Dim DTD As String

        DT(0) = Val(Format(Now(), "yy"))            '年
        DT(1) = Val(Format(Now(), "MM"))            '月
        DT(2) = Val(Format(Now(), "dd"))            '日
        DT(3) = Val(Format(Now(), "HH:mm:ss"))      '時分秒
        DT(4) = Val(Mid(Format(Now(), "HH:mm:ss"), 4))     '分秒
        DT(5) = Val(Mid(Format(Now(), "HH:mm:ss"), 7))     '秒

        DTD = ""
        For I = 0 To 5
            DTD = DTD + Space(4 - Len(DT(I))) + DT(I)           '空白をいれて書式合わせ
        Next I

        DateTimeforPrn2 = DTD + Space(10) + C

    End Function

    ''' <summary>
    ''' SL from 0 to 15 selects that many decimals, and any other value, negative included, gives
    ''' 16. The text is left-padded with spaces to width AL, and longer text is returned
    ''' unshortened. Example: AL 8, SL 2, 3.14159 gives "    3.14".
    ''' </summary>
    Public Function Format_DP(AL As Integer, SL As Integer, d As Object) As String
        Dim FmtS As String
        Dim ouTs As String

        Select Case SL
            Case 0
                FmtS = Format(d, "0")
            Case 1
                FmtS = Format(d, "0.0")
            Case 2
                FmtS = Format(d, "0.00")
            Case 3
                FmtS = Format(d, "0.000")
            Case 4
                FmtS = Format(d, "0.0000")
            Case 5
                FmtS = Format(d, "0.00000")
            Case 6
                FmtS = Format(d, "0.000000")
            Case 7
                FmtS = Format(d, "0.0000000")
            Case 8
                FmtS = Format(d, "0.00000000")
            Case 9
                FmtS = Format(d, "0.000000000")
            Case 10
                FmtS = Format(d, "0.0000000000")
            Case 11
                FmtS = Format(d, "0.00000000000")
            Case 12
                FmtS = Format(d, "0.000000000000")
            Case 13
                FmtS = Format(d, "0.0000000000000")
            Case 14
                FmtS = Format(d, "0.00000000000000")
            Case 15
                FmtS = Format(d, "0.000000000000000")
            Case Else
                FmtS = Format(d, "0.0000000000000000")
        End Select


        If AL >= Len(FmtS) Then
            ouTs = Space(AL - Len(FmtS)) + FmtS
        Else
            ouTs = FmtS
        End If
        Format_DP = ouTs
    End Function

    ' 回転チェック　▼戻り値
    '    ０：左   １：右

    Public Function RotationCheck(ByVal PntS As Integer, ByRef Pnt() As PointF) As Integer
        ' Picks the vertex with the smallest Y, taking the first one on ties. It assumes a Y below
        ' 999999.9, since otherwise A stays 0.
        Dim Xp, Yp, m, Xn, Yn, md As Double
        Dim A As Integer
        Dim I As Integer
        Dim NoL, Xp1, Yp1, Xn1, Yn1, mdL As Double

        'Pnt(0)を含む点座標をリストから取り出す
        ' 左－Ｙ座標で上面

        m = 999999.9
        For I = 0 To PntS - 1
            If Pnt(I).Y < m Then
                m = Pnt(I).Y : A = I
            End If
        Next I

        Xp = Pnt(A).X : Yp = Pnt(A).Y        '元の点

        If A = PntS - 1 Then
            Xn = Pnt(0).X : Yn = Pnt(0).Y        '次の点
        Else
            Xn = Pnt(A + 1).X : Yn = Pnt(A + 1).Y        '次の点
        End If

        If A = 0 Then
            Xp1 = Pnt(PntS - 1).X : Yp1 = Pnt(PntS - 1).Y      '前の点
        Else
            Xp1 = Pnt(A - 1).X : Yp1 = Pnt(A - 1).Y      '前の点
        End If

        ' Atan2 takes x first, so angles are measured from the +Y axis. Example: square (0,0),
        ' (1,0), (1,1), (0,1) picks index 0, where the next edge gives π/2 and the previous gives
        ' 0, so the result is 1.
        md = Math.Atan2(Xn - Xp, Yn - Yp)
        mdL = Math.Atan2(Xp1 - Xp, Yp1 - Yp)

        If md < mdL Then
            RotationCheck = 0          '左回り
        Else
            RotationCheck = 1          '右回り
        End If

    End Function

    ''' <summary>
    ''' Counts bytes in Shift_JIS, so ASCII letters count 1 each and full-width Japanese characters
    ''' count 2.
    ''' </summary>
    Public Function LenB(stTarget As String) As Integer
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)         '文字サイズ
    End Function


End Module
