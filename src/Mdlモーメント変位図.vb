''' <summary>
''' Builds one pile's bending-moment diagram, and for calculation patterns 0 and 1 also its
''' displacement diagram, as a text drawing file of "L" records (four coordinates and two more
''' fields) and "K" records (position and character size, with the text on the following line).
''' prnモーメント図 opens the file and then calls the frame, scale, tick and curve routines in that order,
''' because the tick and curve routines read the ranges and scales that mkp_zmn_momento_scl leaves
''' in the module fields. The curves are resampled along depth by Lagrange interpolation in
''' jcal_Ragranju. The caller's file FNo gets a "$1" line naming the new file.
''' </summary>
Module Mdlモーメント変位図
    ''' <summary>
    ''' Drawing units per metre of depth, and the depth range rounded up to a multiple of 5; both
    ''' are set by mkp_zmn_momento_scl.
    ''' </summary>
    Dim y_scl As Double
    Dim y_max As Double

    ''' <summary>
    ''' Current drawing origin, shared by the tick and curve routines; each routine resets it before
    ''' use.
    ''' </summary>
    Dim z_gx As Int32
    Dim z_gy As Int32

    ''' <summary>
    ''' Index 0 is moment and index 1 is displacement. d_min and d_max become a symmetric range,
    ''' d_pit is the tick pitch and d_bun is the number of pitches on each side of zero.
    ''' </summary>
    Dim d_scl(1) As Double      '縮尺
    Dim d_min(1) As Double
    Dim d_max(1) As Double
    Dim d_pit(1) As Double
    Dim d_bun(1) As Integer

    ''' <summary>
    ''' Character height in drawing units; labels are centred and offset using it.
    ''' </summary>
    Dim msz As Integer = 60     '文字の大きさ

    Sub prnモーメント図(ByVal FNo As Integer, ByVal KNo As Integer, ByVal r As Integer, ByVal WKetugo As Integer)

        Dim FNumPZK As Integer = FreeFile()  'PZK-File
        Dim FNamePZK As String = "PM図" & CStr(KNo) & CStr(r) & CStr(WKetugo) & ".pzk"

        ' The file name combines KNo, r and WKetugo, so each pile row and pile-head case writes
        ' its own file and a rerun overwrites it.
        FileOpen(FNumPZK, Kyo_PATH & "\" & FNamePZK, OpenMode.Output)
        PrintLine(FNumPZK, "モーメント図")
        PrintLine(FNumPZK, "46  64")

        Dim prnHe As Integer = 0
        ' Only calculation patterns 0 and 1 carry displacement, so only they get the second axis
        ' and curve.
        If Kui.CalPtn = 1 Or Kui.CalPtn = 0 Then prnHe = 1


        'pzk
        mkp_zmn_momento_waku(FNumPZK, KNo, r, prnHe, WKetugo)           '枠取り

        ' Must run before the tick and curve routines, which read d_min, d_scl, d_pit, d_bun,
        ' y_max and y_scl.
        mkp_zmn_momento_scl(KNo, prnHe, WKetugo)                        '縮尺
        mkp_zmn_momento_memori(FNumPZK, prnHe)                          '目盛等

        mkp_zmn_momento_line(FNumPZK, KNo, r, prnHe, WKetugo)           '曲線

        FileClose(FNumPZK)

        PrintLine(FNo, "$1                  " & FNamePZK)
    End Sub
    Private Sub mkp_zmn_momento_waku(ByVal FNumPZK As Integer, ByVal KNo As Integer, ByVal r As Integer, ByVal HeFlg As Integer, ByVal WKetugo As Integer)
        Dim i As Integer
        Dim jx As String

        ' Holds six column labels, so Kui.RetuN is expected to be at most 6.
        Dim Retu(5) As String
        For i = 0 To Kui.RetuN - 1
            Retu(i) = CStr(i + 1) & "列目"
        Next
        If Jo.KisoPtn = 2 Then
            For i = 0 To Kui.RetuN - 1
                If Yaita.Keisiki = 2 Then Retu(i) = "鋼管矢板" Else Retu(i) = "鋼矢板"
            Next
        End If

        Dim Hei(1) As String
        Dim Mei(3) As String

        ' Outer frame from (100,300) to (4000,6200). The line at y=500 below separates the title
        ' band.
        PrintLine(FNumPZK, "L  100  300 4000  300 0 3")
        PrintLine(FNumPZK, "L 4000  300 4000 6200 0 3")
        PrintLine(FNumPZK, "L 4000 6200  100 6200 0 3")
        PrintLine(FNumPZK, "L  100 6200  100  300 0 3")

        PrintLine(FNumPZK, "L  100  500 4000  500 0 3")
        PrintLine(FNumPZK, "K  200  460  120  120    0 2")

        ' The suffix is added only for patterns 0 and 1. WKetugo = 0 means fixed, or free when
        ' there is a single row; any other value means hinged.
        jx = ""
        If Kui.CalPtn = 1 Or Kui.CalPtn = 0 Then
            If WKetugo = 0 Then
                If Kui.RetuN = 1 Then
                    jx = "－杭頭自由"
                Else
                    jx = "－杭頭剛結"
                End If

            Else
                jx = "－杭頭ヒンジ"
            End If
        End If
        PrintLine(FNumPZK, "[" & Retu(r) & jx & "] " & Kento(KNo).Name)


        ' Vertical depth axis at x=2050, which is the zero of both horizontal scales. The moment
        ' axis runs along y=850 across the 3600-unit plotting width.
        PrintLine(FNumPZK, "L 2050  850 2050 5950 1 3")
        PrintLine(FNumPZK, "L  250  850 3850  850 0 3")
        PrintLine(FNumPZK, "K  500  700   70   70    0 2")
        PrintLine(FNumPZK, "モーメント M (kN・m)")
        PrintLine(FNumPZK, "L 1300  670 1700  670 0 6")

        PrintLine(FNumPZK, "L  450  610 1750  610 0 2")
        PrintLine(FNumPZK, "L  450  720 1750  720 0 2")

        PrintLine(FNumPZK, "L  450  610  450  720 0 2")
        PrintLine(FNumPZK, "L 1250  610 1250  720 0 2")
        PrintLine(FNumPZK, "L 1750  610 1750  720 0 2")

        ' The displacement axis sits 400 units below the moment axis; the curve routine then uses
        ' it as the shared depth origin.
        If HeFlg = 1 Then
            PrintLine(FNumPZK, "L  250 1250 3850 1250 0 3")
            PrintLine(FNumPZK, "K  500 1100   70   70    0 2")
            PrintLine(FNumPZK, "変  位     δ   (cm)")
            PrintLine(FNumPZK, "L 1300 1070 1700 1070 1 2")

            PrintLine(FNumPZK, "L  450 1010 1750 1010 0 2")
            PrintLine(FNumPZK, "L  450 1120 1750 1120 0 2")

            PrintLine(FNumPZK, "L  450 1010  450 1120 0 2")
            PrintLine(FNumPZK, "L 1250 1010 1250 1120 0 2")
            PrintLine(FNumPZK, "L 1750 1010 1750 1120 0 2")

        End If

    End Sub
    ''' <summary>
    ''' Scans every pile row of section 1 for the moment and displacement extremes, turns each
    ''' extreme into a symmetric "nice" range, and derives the depth range.
    ''' </summary>
    Private Sub mkp_zmn_momento_scl(ByVal KNo As Integer, ByVal HeFlg As Integer, ByVal WKetugo As Integer)
        Dim i As Integer
        Dim Jdn As Integer = 1              '断面No

        Dim pit As Integer
        Dim deci As Double
        Dim dz As Double
        Dim z As Integer

        ' The starting values ±999.9 are replaced by the first real sample.
        For r As Integer = 0 To HeFlg             '0:ﾓｰﾒﾝﾄ 1:変位
            d_min(r) = 999.9
            d_max(r) = -999.9
        Next

        ' Patterns 0 and 1 size the scales from result set 2, whatever WKetugo is.
        z = WKetugo
        If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then z = 2

        For j As Integer = 0 To Kui.RetuN - 1
            For i = 0 To KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).N - 1
                If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).Mo(i) < d_min(0) Then d_min(0) = KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).Mo(i)
                If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).Mo(i) > d_max(0) Then d_max(0) = KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).Mo(i)
                ' Displacement samples at or above 999999999 are left out of the range. The curve
                ' routine drops those points too.
                If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).HenniH(i) < 999999999 Then
                    If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).HenniH(i) < d_min(1) Then d_min(1) = KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).HenniH(i)
                    If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).HenniH(i) > d_max(1) Then d_max(1) = KuiDanmenCal(KNo, j, Jdn).MoSn_1m(z).HenniH(i)
                End If
            Next
        Next

        For r As Integer = 0 To HeFlg             '0:ﾓｰﾒﾝﾄ 1:変位
            ' After this, d_max holds the larger magnitude, so the axis is symmetric about zero.
            If Math.Abs(d_max(r)) < Math.Abs(d_min(r)) Then d_max(r) = Math.Abs(d_min(r))

            pit = 10
            deci = 0.01

' Tries pitches 0.1, 0.2, 0.25, 0.5, 1, 2, 2.5, 5, 10, … until 3, 4 or 5 pitches reach dz. For
' example, a peak of 7.3 fails at every pitch up to 1, then at pitch 2 gives dz=8 and 4 pitches:
' the range is ±8 with 225 units per kN·m.
Tuti:
            d_pit(r) = pit * deci                            'ピッチ
            ' dz is the first pitch multiple strictly above the peak, so a peak that is exactly on
            ' a tick still gets headroom.
            dz = Int(d_max(r) / d_pit(r)) + 1
            dz = dz * d_pit(r)                              '目

            If d_pit(r) * 3 >= dz Then
                d_bun(r) = 3
            ElseIf d_pit(r) * 4 >= dz Then
                d_bun(r) = 4
            ElseIf d_pit(r) * 5 >= dz Then
                d_bun(r) = 5
            Else
                If pit = 10 Then
                    pit = 20
                ElseIf pit = 20 Then
                    pit = 25
                ElseIf pit = 25 Then
                    pit = 50
                ElseIf pit = 50 Then
                    pit = 10
                    deci = deci * 10
                End If
                GoTo Tuti                       '目盛は3,4,5分割
            End If

            d_max(r) = d_pit(r) * d_bun(r)
            d_min(r) = -d_max(r)

            ' Maps the full symmetric range onto 3600 drawing units, from x=250 to x=3850.
            d_scl(r) = 3600 / (d_max(r) - d_min(r))
        Next

        y_max = 5
        For j As Integer = 0 To Kui.RetuN - 1
            ' In pattern 1 with the virtual fixed point option on, depth comes from the virtual
            ' fixed point length. Otherwise it comes from the last KL of the WKetugo result, which
            ' needs at least two points.
            If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                If KuiDanmenCal(KNo, j, Jdn).仮想固定点L > y_max Then
                    y_max = KuiDanmenCal(KNo, j, Jdn).仮想固定点L
                End If
            Else
                If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(WKetugo).N - 1 > 0 Then
                    If KuiDanmenCal(KNo, j, Jdn).MoSn_1m(WKetugo).KL(KuiDanmenCal(KNo, j, Jdn).MoSn_1m(WKetugo).N - 1) > y_max Then
                        y_max = KuiDanmenCal(KNo, j, Jdn).MoSn_1m(WKetugo).KL(KuiDanmenCal(KNo, j, Jdn).MoSn_1m(WKetugo).N - 1)
                    End If
                End If
            End If
        Next

        Dim v As Double
        v = 5       'y_maxは5の倍数
        ' Always rounds up to the next multiple of 5, even from an exact multiple: 12.3 gives 15,
        ' and 15 gives 20.
        y_max = (Int(y_max / v) + 1) * v
        y_scl = 4700 / y_max        '縮尺補正ファクター

    End Sub
    ''' <summary>
    ''' Writes the tick marks and "0.00" labels on each horizontal axis, then depth labels every 10
    ''' m along the centre axis.
    ''' </summary>
    Private Sub mkp_zmn_momento_memori(ByVal FNumPZK As Integer, ByVal HeFlg As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim jx As String
        Dim dz As Double
        Dim z As Integer
        Dim z2 As Integer

        For r As Integer = 0 To HeFlg             '0:ﾓｰﾒﾝﾄ 1:変位
            z_gx = 250
            If r = 0 Then
                z_gy = 850
            Else
                z_gy = 1250
            End If

            ' 2·d_bun+1 ticks from d_min to d_max; with a range of ±8 and pitch 2 that is nine
            ' ticks.
            For i = 0 To d_bun(r) * 2
                dz = d_min(r) + d_pit(r) * i
                jx = Format(dz, "0.00")

                z = z_gx + Int((dz - d_min(r)) * d_scl(r))

                PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", z, z_gy, z, z_gy - 20))

                ' Shifts the label left by LenB(jx)·msz/4 so it is centred on its tick.
                z2 = z - Int(LenB(jx)) * msz / 2 / 2
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", z2, z_gy - 20 - Int(msz * 0.2), msz, msz))

                PrintLine(FNumPZK, jx)

            Next
        Next

        z_gx = 2050
        ' Depth labels use the z_gy left by the last pass of the loop above, which is the lowest
        ' axis drawn. With y_max=25, labels appear at 10 and 20.
        For k As Double = 10 To Int(y_max) Step 10
            jx = CStr(k)

            z2 = z_gx - Int(LenB(CStr(k)) * msz / 2 / 2)
            z = z_gy + Int(k * y_scl)

            PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", z2, z, msz, msz))
            PrintLine(FNumPZK, jx)
        Next

    End Sub
    ''' <summary>
    ''' Resamples pile row r along depth and draws the moment curve as a solid line and displacement
    ''' as a dashed one, then marks the maxima and the ground line.
    ''' </summary>
    Private Sub mkp_zmn_momento_line(ByVal FNumPZK As Integer, ByVal KNo As Integer, ByVal r As Integer, ByVal HeFlg As Integer, ByVal WKetugo As Integer)
        Dim i As Integer
        Dim j As Integer

        Dim Ou0 As Integer
        Dim Du0 As Integer

        Dim ix As Integer
        Dim iy As Integer
        Dim ox As Integer
        Dim oy As Integer

        ' Both curves use the same depth origin; with displacement present, that is the lower axis
        ' at 1250.
        z_gx = 250
        If HeFlg = 0 Then
            z_gy = 850
        Else
            z_gy = 1250
        End If

        Dim Jdn As Integer = 1
        ' Capacity is 201 points. Note that a_M receives HenniH (displacement) and a_h receives Mo
        ' (moment).
        Dim a_X(200) As Double
        Dim a_M(200) As Double
        Dim a_h(200) As Double

        Dim i_M As Integer = 0

        For j = 0 To KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).N - 1
            If KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).HenniH(j) < 999999999 Then
                a_X(i_M) = KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).KL(j)
                a_M(i_M) = KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).HenniH(j)
                a_h(i_M) = KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).Mo(j)

                i_M += 1
            End If
        Next
        Dim PntN As Integer = i_M

        ' Du0 makes the division error message appear at most once per curve. Ou0 alternates so
        ' that only every other displacement segment is printed.
        For h As Integer = 0 To HeFlg
            Ou0 = 0
            Du0 = 0
            Dim ma As Double = a_X(0)

            If h = 0 Then
                PrintLine(FNumPZK, "#   杭頭固定モーメント M")
            ElseIf h = 1 Then
                PrintLine(FNumPZK, "#   変 位 δ")
            End If

            ' Moment is sampled every 0.05 m. Displacement is sampled every 10 drawing units,
            ' whatever the depth scale.
            Dim Zpit As Double
            If h = 0 Then
                Zpit = 0.05
            Else
                Zpit = 10 / y_scl
            End If

            ' The step count is from the last KL over Zpit; for example, a last KL of 12.0 at 0.05
            ' gives 240, so x runs from ma+0.05 to ma+11.95.
            Dim mJN As Integer = Int(KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).KL(KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).N - 1) / Zpit)

            Dim yy As Double
            If h = 0 Then
                yy = a_h(0)
            ElseIf h = 1 Then
                yy = a_M(0)
            End If

            ix = z_gx + Int((yy - d_min(h)) * d_scl(h))
            iy = z_gy + Int(ma * y_scl)

            For jz As Integer = 1 To mJN - 1
                Dim x As Double = ma + jz * Zpit

                Dim i_no As Integer
                ' A Dim without an initializer inside a loop is not reset each pass. If no segment
                ' strictly brackets x, i_no keeps the previous step's value, which is 0 on the
                ' first step.
                For kk As Integer = 0 To PntN - 1 - 1
                    If a_X(kk) < x And x < a_X(kk + 1) Then
                        i_no = kk
                        Exit For
                    End If
                Next

                ' The window starts one point before the bracketing segment. At the first segment
                ' it starts there, and at the last segment two points back, so with 4 points it
                ' stays within 0 to PntN - 1. For example, x in segment 4 uses points 3 to 6.
                Dim idx As Integer
                If i_no = 0 Then
                    idx = i_no
                ElseIf i_no = PntN - 1 - 1 Then
                    idx = i_no - 2
                Else
                    idx = i_no - 1
                End If

                If idx < 0 Then idx = 0

                ' Uses cubic interpolation when there are at least four points and quadratic with
                ' three. With two points the window becomes linear from point 0.
                Dim kaisu As Integer
                If PntN - 1 >= 3 Then
                    kaisu = 4
                ElseIf PntN - 1 = 2 Then
                    kaisu = 3
                Else
                    kaisu = PntN - 1
                End If

                If kaisu = 1 Then
                    idx = 0
                    kaisu = 2
                End If

                Dim xx(3) As Double
                Dim yy0(3) As Double
                For k As Integer = 0 To kaisu - 1
                    xx(k) = a_X(idx + k)

                    If h = 0 Then
                        yy0(k) = a_h(idx + k)
                    ElseIf h = 1 Then
                        yy0(k) = a_M(idx + k)
                    End If
                Next

                ' The result comes back through yy; the status code is not checked here.
                jcal_Ragranju(kaisu, xx, yy0, x, yy)

                ' A non-finite value is drawn as zero so that the polyline stays on the page.
                If Double.IsInfinity(yy) Or Double.IsNaN(yy) Then
                    If Du0 = 0 Then
                        If h = 0 Then
                            MsgBox("0割エラー[モーメント図] 計算結果に問題がある可能性があります", MsgBoxStyle.Exclamation, "エラー")
                        Else
                            MsgBox("0割エラー[変位図] 計算結果に問題がある可能性があります", MsgBoxStyle.Exclamation, "エラー")
                        End If
                    End If
                    Du0 = 1
                    yy = 0
                End If


                ' Each segment runs from the previous sample (ix, iy) to this one; ix and iy then
                ' advance whether or not a dashed segment was printed.
                ox = z_gx + Int((yy - d_min(h)) * d_scl(h))
                oy = z_gy + Int(x * y_scl)      'GL

                If h = 0 Then
                    PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 6", ix, iy, ox, oy))
                ElseIf h = 1 Then

                    If Ou0 = 0 Then
                        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", ix, iy, ox, oy))
                        Ou0 = 1
                    Else
                        Ou0 = 0
                    End If
                End If

                ix = ox
                iy = oy
            Next
        Next

        'マーキング

        Dim Mmi As Integer = 1
        ' Checks maximum slots 1 and 2. Each flagged maximum gets a 630-unit leader and a "Max="
        ' label on the side away from the axis, left for positive values and right for negative
        ' ones.
        Do
            If KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).MmaxSw(Mmi) = 1 Then
                Dim mark_x As Double = KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).MmaxMo(Mmi)
                Dim mark_y As Double = KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).MmaxKL(Mmi)

                ix = z_gx + Int((mark_x - d_min(0)) * d_scl(0))
                iy = z_gy + Int(mark_y * y_scl)      'GL

                Dim ix2 As Double
                Dim iy2 As Double

                If mark_x < 0 Then
                    ox = ix + msz * 21 / 2
                    oy = iy

                    ix2 = ix + msz * 2 / 2

                    ' A maximum at the pile head puts its label below the point, clear of the axis
                    ' line; otherwise the label sits slightly above it.
                    If mark_y < 0.0001 Then
                        iy2 = iy + Int(msz * 1.2)
                    Else
                        iy2 = iy - Int(msz * 0.2)
                    End If
                Else
                    ox = ix - msz * 21 / 2
                    oy = iy

                    ix2 = ix - msz * 20 / 2

                    If mark_y < 0.0001 Then
                        iy2 = iy + Int(msz * 1.2)
                    Else
                        iy2 = iy - Int(msz * 0.2)
                    End If
                End If

                ' Maxima of about zero get no leader or label.
                If Math.Abs(mark_x) > 0.0001 Then
                    PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", ix, iy, ox, oy))
                    PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", ix2, iy2, msz, msz))
                    PrintLine(FNumPZK, String.Format("Max={0,8:0.000}(kN・m)", mark_x))
                End If
            End If
            Mmi += 1
        Loop While Mmi <= 2

        ix = 250
        ' The horizontal ground line is drawn at the depth of point GNo, across the full plotting
        ' width.
        iy = z_gy + Int(KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).KL(KuiDanmenCal(KNo, r, Jdn).MoSn_1m(WKetugo).GNo) * y_scl)
        ox = 3850
        oy = iy
        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", ix, iy, ox, oy))    'GL

        mark_tuti_j(FNumPZK, 3570, iy, -Math.PI / 2)

    End Sub
    ''' <summary>
    ''' Prints nine short slanted strokes in three groups 100 units apart, then six longer strokes
    ''' angled by atan(0.4), all starting at (ix, iy) and extending to larger y. Always returns 0.
    ''' </summary>
    Private Function mark_tuti_j(ByVal fp As Integer, ByVal ix As Integer, ByVal iy As Integer, ByVal rad As Double) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer

        Dim alfa As Double = Math.Atan(0.4)

        For i = 0 To 2
            For j = 0 To 2
                x1 = ix + 100 * i + 20 * j
                y1 = iy
                x2 = ix + 100 * i + 20 * j - 20
                y2 = iy + 50
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", x1, y1, x2, y2))
            Next j
        Next i

        Dim l As Double
        For i = 0 To 1
            For j = 0 To 2
                l = Math.Sin(alfa) * 60

                x1 = Int(ix + 100 * i + 40 - Math.Sin(alfa) * 10 * j)
                y1 = Int(iy + Math.Cos(alfa) * 10 * j)
                x2 = Int(ix + 100 + 100 * i - Math.Sin(alfa) * (l + 10 * j))
                y2 = Int(iy + Math.Cos(alfa) * (l + 10 * j))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", x1, y1, x2, y2))
            Next j
        Next i
        Return (0)
    End Function
    '*************************************************
    'ラグランジュの補間多項式
    Sub cal_ragranjyu(ByVal xx() As Double, ByVal yy() As Double, ByVal ax As Double, ByRef ay As Double)
        'ax                 ' 求めたい補間点の値
        'xx(3)              ' xの値
        'yy(3)              ' yの値
        'ay                 ' 求めた補間点の値

        Dim ly1 As Double = 0
        Dim ly2 As Double = 0
        Dim ly3 As Double = 0
        Dim ly4 As Double = 0

        ' Four-point Lagrange interpolation. A term is left at zero when its denominator times its
        ' sample is at most 1e-8 in magnitude, so repeated x values or zero samples add nothing
        ' instead of dividing by zero.
        If Math.Abs((xx(0) - xx(1)) * (xx(0) - xx(2)) * (xx(0) - xx(3)) * yy(0)) > 0.00000001 Then
            ly1 = (ax - xx(1)) * (ax - xx(2)) * (ax - xx(3)) / ((xx(0) - xx(1)) * (xx(0) - xx(2)) * (xx(0) - xx(3))) * yy(0)
        End If

        If Math.Abs((xx(1) - xx(0)) * (xx(1) - xx(2)) * (xx(1) - xx(3)) * yy(1)) > 0.00000001 Then
            ly2 = (ax - xx(0)) * (ax - xx(2)) * (ax - xx(3)) / ((xx(1) - xx(0)) * (xx(1) - xx(2)) * (xx(1) - xx(3))) * yy(1)
        End If

        If Math.Abs((xx(2) - xx(0)) * (xx(2) - xx(1)) * (xx(2) - xx(3)) * yy(2)) > 0.00000001 Then
            ly3 = (ax - xx(0)) * (ax - xx(1)) * (ax - xx(3)) / ((xx(2) - xx(0)) * (xx(2) - xx(1)) * (xx(2) - xx(3))) * yy(2)
        End If
        If Math.Abs((xx(3) - xx(0)) * (xx(3) - xx(1)) * (xx(3) - xx(2)) * yy(3)) > 0.00000001 Then
            ly4 = (ax - xx(0)) * (ax - xx(1)) * (ax - xx(2)) / ((xx(3) - xx(0)) * (xx(3) - xx(1)) * (xx(3) - xx(2))) * yy(3)
        End If

        ay = ly1 + ly2 + ly3 + ly4

        Dim i As Integer

        Dim ex(3) As Integer
        For i = 0 To 3
            If Math.Abs(yy(i)) < 0.0001 Then
                ex(i) = 0
            Else
                ex(i) = Math.Sign(yy(i))
            End If
        Next

        Dim ea As Integer
        If Math.Abs(ay) < 0.0001 Then
            ea = 0
        Else
            ea = Math.Sign(ay)
        End If

        ' If the samples have a single sign, with values within 0.0001 counting as zero, a result
        ' of the opposite sign is clamped to zero.
        If (ex(0) = 0 Or ex(0) = 1) And (ex(1) = 0 Or ex(1) = 1) And (ex(2) = 0 Or ex(2) = 1) And (ex(3) = 0 Or ex(3) = 1) Then
            If ea = -1 Then ay = 0
        ElseIf (ex(0) = 0 Or ex(0) = -1) And (ex(1) = 0 Or ex(1) = -1) And (ex(2) = 0 Or ex(2) = -1) And (ex(3) = 0 Or ex(3) = -1) Then
            If ea = 1 Then ay = 0
        End If

        ' Picks the segment holding ax from the inner x values, and gives zero when both of that
        ' segment's ends are about zero.
        If ax <= xx(1) + 0.0001 Then
            If Math.Abs(yy(0)) < 0.0001 And Math.Abs(yy(1)) < 0.0001 Then
                ay = 0

            End If
        ElseIf ax <= xx(2) + 0.0001 Then
            If Math.Abs(yy(1)) < 0.0001 And Math.Abs(yy(2)) < 0.0001 Then
                ay = 0

            End If
        Else
            If Math.Abs(yy(2)) < 0.0001 And Math.Abs(yy(3)) < 0.0001 Then
                ay = 0

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 for a normal result, -1 if n ≤ 0 (ay untouched), 2 if a single distinct point is
    ''' left, -2 for an infinite result and -3 when the result is clamped to zero. The caller's xx
    ''' and yy arrays are overwritten with the de-duplicated points.
    ''' </summary>
    Public Function jcal_Ragranju(ByVal n As Integer, ByVal xx() As Double, ByVal yy() As Double, ByVal ax As Double, ByRef ay As Double) As Integer
        Dim jcaly As Integer = 0

        Dim zx(n) As Double
        Dim zy(n) As Double

        If n = 0 Or n < 0 Then        '引数異常
            jcaly = -1
            Return jcaly
        End If

        Dim res As Integer = 0
        Dim i As Integer

        ' Works on copies so that removing points does not shift the caller's arrays mid-scan.
        zx = CType(xx.Clone, Double())
        zy = CType(yy.Clone, Double())

        For i = 0 To n - 2
            ' The For bound is fixed when the loop starts; after n shrinks, this guard stops
            ' comparisons beyond the remaining points.
            If i + 1 <= n - 1 Then
                ' When neighbouring x values differ by less than 0.0001, the earlier point is
                ' removed and the later one is kept.
                If Math.Abs(zx(i) - zx(i + 1)) < 0.0001 Then
                    Dim j As Integer
                    For j = i To n - 2
                        zx(j) = zx(j + 1)
                        zy(j) = zy(j + 1)
                    Next
                    n -= 1
                    res = 1
                End If
            End If
        Next

        If n = 1 Then
            ay = zy(0)

            jcaly = 2
            Return jcaly
        End If

        For j As Integer = 0 To n - 1
            xx(j) = zx(j)
            yy(j) = zy(j)
        Next


        Dim x0 As Double
        Dim x1 As Double
        Dim lag As Double

        Dim i0 As Integer
        Dim j0 As Integer

        ' Standard Lagrange sum. For (0,0), (1,1), (2,4) at ax=1.5, the terms are 0, 0.75 and 1.5,
        ' giving 2.25.
        lag = 0
        For j0 = 0 To n - 1
            x0 = 1
            x1 = 1
            For i0 = 0 To n - 1
                If j0 <> i0 Then
                    x0 = x0 * (ax - xx(i0))
                    x1 = x1 * (xx(j0) - xx(i0))
                End If
            Next
            lag = lag + x0 / x1 * yy(j0)
        Next
        ay = lag

        ' Only infinity is caught here. The caller also checks for NaN.
        If Double.IsInfinity(ay) Then
            jcaly = -2
            Return jcaly
        End If

        Dim ex(n) As Integer
        For i = 0 To n - 1
            If Math.Abs(yy(i)) < 0.0001 Then
                ex(i) = 0
            Else
                ex(i) = Math.Sign(yy(i))
            End If
        Next

        Dim ea As Integer
        If Math.Abs(ay) < 0.0001 Then
            ea = 0
        Else
            ea = Math.Sign(ay)
        End If

        Dim f1 As Integer
        For i = 0 To n - 1
            If ex(i) <> 0 And ex(i) <> 1 Then
                f1 = 0
                Exit For
            Else
                f1 = 1
            End If
        Next
        ' All samples are non-negative but the result is negative, so it is set to zero; the next
        ' block handles the mirrored case.
        If f1 = 1 And ea = -1 Then
            ay = 0
            jcaly = -3
        End If

        For i = 0 To n - 1
            If ex(i) <> 0 And ex(i) <> -1 Then
                f1 = 0
                Exit For
            Else
                f1 = 1
            End If
        Next
        If f1 = 1 And ea = 1 Then
            ay = 0
            jcaly = -3
        End If

        ' The result is zeroed when the segment containing ax has both ends near zero.
        For i = 0 To n - 2
            ' The "i = n - 2" test assigns an ax beyond the last inner point to the final segment.
            If ax <= xx(i + 1) + 0.0001 Or i = n - 2 Then
                If Math.Abs(yy(i)) < 0.0001 And Math.Abs(yy(i + 1)) < 0.0001 Then
                    ay = 0
                    jcaly = -3
                End If
                Exit For
            End If
        Next

        Return jcaly
    End Function

End Module
