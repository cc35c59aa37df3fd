''' <summary>
''' Builds a log-log response spectrum graph as a plain-text drawing file and writes the report
''' records that embed it. prn固有周期 picks the period, peak ground acceleration and seismic
''' coefficient from SindoSansyutu, sets x_mmrmin, then calls mkp_graph_spc. mkp_graph_spc loads the
''' spectrum into kzh/kln, derives the axis range and scale, and writes the frame, optional band,
''' curve, grid and marker. The graph helpers pass state only through the module fields, so they
''' must run in that order. Prn_K前説 separately prints the spring-constant formulas and symbol legend
''' for the foundation case.
''' </summary>
Module mdl設計震度グラフ
    ''' <summary>
    ''' Module-level point and segment lists shared by mkp_graph_xy and mkp_graph_draw; both are
    ''' cleared by ini on every mkp_graph_spc call.
    ''' </summary>
    Dim kzh As cwall_zahyo
    Dim kln As cwall_line
    ''' <summary>
    ''' Plot range in log10 units: x is log10 of period, y is log10 of acceleration in gal; all
    ''' drawing helpers map through these.
    ''' </summary>
    Dim x_min, y_min As Double
    Dim x_max, y_max As Double
    ''' <summary>
    ''' Left end of the period axis as a decade exponent (-1 or -2); prn固有周期 must set it before
    ''' mkp_graph_xy copies it into x_min.
    ''' </summary>
    Dim x_mmrmin As Double

    ''' <summary>
    ''' Drawing units per log10 unit for x (0) and y (1), filled by mkp_graph_scl.
    ''' </summary>
    Dim d_scl(1) As Double
    ''' <summary>
    ''' Character sizes for text records: index 0 for the marker values, index 1 for the axis
    ''' labels.
    ''' </summary>
    Dim d_mz(1) As Integer

    ''' <summary>
    ''' Point list; x and y hold log10 coordinates, np counts the filled entries.
    ''' </summary>
    Public Structure cwall_zahyo
        Public np As Integer
        Public x() As Double
        Public y() As Double
        Public Tim() As Double
        Public Gal() As Double
        ''' <summary>
        ''' ReDim with upper bound 1024 gives 1025 slots, so at most 1025 spectrum points fit.
        ''' </summary>
        Public Sub ini()
            np = 0
            ReDim x(1024)
            ReDim y(1024)
            ReDim Tim(1024) : ReDim Gal(1024)
            For i As Integer = 0 To 1024 - 1
                x(i) = 0
                y(i) = 0
            Next i
        End Sub
    End Structure

    '線分
    Public Structure cwall_line
        ''' <summary>
        ''' Segment list; segment i runs from point ps(i) to point pe(i), and nl counts segments.
        ''' </summary>
        Public nl As Integer
        Public tp() As Integer
        Public sw() As Integer
        Public ps() As Integer
        Public pe() As Integer
        Public Sub ini()
            nl = 0
            ReDim tp(1024)
            ReDim sw(1024)
            ReDim ps(1024)
            ReDim pe(1024)
            For i As Integer = 0 To 1024 - 1
                tp(i) = 0
                sw(i) = 0
                ps(i) = 0
                pe(i) = 0
            Next i
        End Sub
    End Structure

    ''' <summary>
    ''' 固有周期のグラフの印字
    ''' </summary>
    ''' <param name="fp">[I/ ]：出力チャンネル番号  </param>
    ''' <remarks></remarks>
    Public Sub prn固有周期(ByVal fp As Integer)
        ' Selected case index; it indexes Notag, mdTs, GalData and SndData below.
        Dim n As Integer = SindoSansyutu.Cmb_Fpc

        Dim wTeam As String = ""

        ' The bracketed label is built only when SindoTsSw is 0, so in the other mode the heading
        ' has no suffix.
        If Jo.SindoTsSw = 0 Then
            If SindoSansyutu.Notag(n) >= 0 Then
                wTeam = "[" & Kento(SindoSansyutu.Notag(n)).Name
            Else
                wTeam = "[" & "堤体部自重"
            End If

            ' An even index is labelled sea side (海→) and an odd one land side (←陸).
            If n Mod 2 = 0 Then
                wTeam = wTeam & ":海→" & "]"
            Else
                wTeam = wTeam & ":←陸" & "]"
            End If
        End If

        ' "$" lines name a form template and the "NN" lines that follow fill its numbered fields.
        PrintLine(fp, "$N1 構造物の固有周期")
        PrintLine(fp, "$1  L1.pfm")
        PrintLine(fp, "00   構造物の固有周期" & wTeam)

        'クロソイド図--------------------------------------------------------------
        If Jo.SindoTsSw = 0 Then
            PrintLine(fp, "$0  WS_SKJ16.PFM")
            PrintLine(fp, "10  " & Format(SindoCal.VV, "0.000"))

            If Jo.KisoPtn = 0 Then
                PrintLine(fp, "11  " & Format(SindoSansyutu.BB, "0.000"))
            Else
                PrintLine(fp, "11  " & Format(SindoSansyutu.BB, "0.000"))
            End If
            PrintLine(fp, "00  " & Format(SindoSansyutu.mdWr(n), "0.000"))
            PrintLine(fp, "01  " & Format(SindoSansyutu.mdKr(n), "0.000"))
            PrintLine(fp, "02  " & Format(SindoSansyutu.mdTs(n), "0.00"))
        End If

        '固有周期と地表面最大加速度を決定
        Dim wTS As Double
        Dim wGal As Double
        Dim wSnd As Double
        ' SindoTsSw 0 uses the values of the selected case n; otherwise the maxima stored in
        ' GalMaxTs, GalMax and SndMax are used.
        If Jo.SindoTsSw = 0 Then
            wTS = SindoSansyutu.mdTs(n)
            wGal = SindoSansyutu.GalData(n)
            wSnd = SindoSansyutu.SndData(n)
        Else
            wTS = SindoSansyutu.GalMaxTs
            wGal = SindoSansyutu.GalMax
            wSnd = SindoSansyutu.SndMax
        End If

        ' Periods of 0.1 s or more start the axis at 0.1 s (10^-1); shorter periods widen it to
        ' 0.01 s so the marker stays inside the frame.
        If wTS >= 0.1 Then
            x_mmrmin = -1
        Else
            x_mmrmin = -2
        End If

        Dim wFNameZ As String = "ZM_GRAPH.PZK"

        'グラフ図--------------------------------------------------------------
        mkp_graph_spc(wFNameZ, wTS, wGal)
        ' Refers the report to the graph file written by the call above.
        PrintLine(fp, "$0                  " & wFNameZ)

        'k設計震度の算出------------------------------------------------------------
        PrintLine(fp, "$0  L1.pfm")
        PrintLine(fp, "00   設計震度の算出")

        PrintLine(fp, "$0  WS_SKJ19.PFM")
        PrintLine(fp, "00  " & Format(wGal, "0.000"))
        PrintLine(fp, "01  " & Format(wSnd, "0.00"))

    End Sub

    ''' <summary>
    ''' 応答スペクトルのcPZKファイル出力
    ''' </summary>
    ''' <param name="PZKFName">[I/ ]：cPZKファイル名  </param>
    ''' <param name="wTs">[I/ ]：固有周期            </param>
    ''' <param name="wGal">[I/ ]：地表面最大加速度     </param>
    ''' <remarks></remarks>
    Sub mkp_graph_spc(ByVal PZKFName As String, ByVal wTs As Double, ByVal wGal As Double)

        Dim fp As Integer

        fp = FreeFile()
        ' OpenMode.Output replaces any existing file of the same name under Kyo_PATH.
        FileOpen(fp, Kyo_PATH & "\" & PZKFName, OpenMode.Output)
        PrintLine(fp, PZKFName & "    応答スペクトル" & "\n")
        PrintLine(fp, "46" & "  " & "37" & "\n")

        ' Reset before filling, so points from a previous graph never leak into this one.
        Call kzh.ini()
        Call kln.ini()

        ' Order matters: mkp_graph_xy sets x_min/x_max, mkp_graph_scl divides by their span, and
        ' every later writer uses d_scl.
        Call mkp_graph_xy()
        Call mkp_graph_scl()
        Call mkp_graph_title(fp)
        ' The shaded period band exists only in the maximum mode and is written before the curve
        ' and grid records.
        If Jo.SindoTsSw = 1 Then
            Call mkp_graph_area(fp)
        End If
        Call mkp_graph_draw(fp)
        Call mkp_graph_memori(fp)

        ' The marker is placed from the same SindoSansyutu values prn固有周期 selects, replacing the
        ' passed wTs and wGal.
        If Jo.SindoTsSw = 0 Then
            wTs = SindoSansyutu.mdTs(SindoSansyutu.Cmb_Fpc)
            wGal = SindoSansyutu.GalData(SindoSansyutu.Cmb_Fpc)
        Else
            wTs = SindoSansyutu.GalMaxTs
            wGal = SindoSansyutu.GalMax
        End If
        Call mkp_graph_point(fp, wTs, wGal)

        FileClose(fp)

    End Sub

    Private Sub mkp_graph_xy()

        Dim i As Integer

        ' Converts each period and acceleration to log10; inputs must be positive, since
        ' Math.Log10 gives -Infinity for 0 and NaN for negatives.
        For i = 0 To SindoSansyutu.D_np - 1
            kzh.x(i) = Log10(SindoSansyutu.D_Tim(i))
            kzh.y(i) = Log10(SindoSansyutu.D_Gal(i))
        Next

        kzh.np = SindoSansyutu.D_np

        ' Joins consecutive points into nl = np - 1 segments; with np of 0 or 1 there are no
        ' segments and no curve is drawn.
        kln.nl = kzh.np - 1
        For i = 0 To kln.nl - 1
            kln.ps(i) = i
            kln.pe(i) = i + 1
        Next

        ' x spans from 10^x_mmrmin s to 10 s, y from 1 gal to 1000 gal.
        x_min = x_mmrmin
        x_max = 1.0
        y_min = 0.0
        y_max = 3.0


    End Sub

    Private Sub mkp_graph_scl()

        Dim xscl, yscl As Double
        Dim w_x, w_y As Double

        ' Text heights in drawing units: 70 for marker values, 60 for axis labels.
        d_mz(0) = 70
        d_mz(1) = 60

        xscl = 3000
        yscl = 3000

        ' Both axes map to 3000 units; e.g. x_min = -1 gives 3000 / 2 = 1500 per decade, x_min =
        ' -2 gives 1000, and y always gives 3000 / 3 = 1000.
        w_x = x_max - x_min
        w_y = y_max - y_min

        d_scl(0) = xscl / w_x
        d_scl(1) = yscl / w_y

    End Sub

    Private Sub mkp_graph_title(ByVal fp As Integer)

        ' Frame of the plot area, (800,300) to (3800,3300), matching mgn_x/mgn_y plus the
        ' 3000-unit scale.
        PrintLine(fp, "L" & " " & " 800" & " " & " 300" & " " & "3800" & " " & " 300" & " " & "0" & " " & "2")
        PrintLine(fp, "L" & " " & "3800" & " " & " 300" & " " & "3800" & " " & "3300" & " " & "0" & " " & "2")
        PrintLine(fp, "L" & " " & "3800" & " " & "3300" & " " & " 800" & " " & "3300" & " " & "0" & " " & "2")
        PrintLine(fp, "L" & " " & " 800" & " " & "3300" & " " & " 800" & " " & " 300" & " " & "0" & " " & "2")

    End Sub

    Private Sub mkp_graph_draw(ByVal fp As Integer)

        Dim xs, ys, xe, ye As Integer
        Dim istr As String
        Dim i As Integer
        Dim u_rsu As Integer
        Dim mgn_x, mgn_y As Integer

        ' The last field of each "L" record differs by role: 5 here for the curve, 2 for the
        ' frame, and 1 and 3 for minor and major grid lines.
        u_rsu = 5
        mgn_x = 800
        mgn_y = 3300
        For i = 0 To kln.nl - 1
            ' Skips any segment whose start lies left of the axis, so the curve begins at the
            ' frame; CInt is exact because x_mmrmin is -1 or -2.
            If (kzh.x(kln.ps(i)) >= CInt(x_mmrmin)) Then
                ' Y is flipped because drawing y grows downward from the bottom edge at 3300; e.g.
                ' log T = 0 with x_min = -1 gives xs = 800 + 1 * 1500 = 2300.
                xs = mgn_x + ((kzh.x(kln.ps(i)) - x_min) * d_scl(0))
                ys = mgn_y - ((kzh.y(kln.ps(i)) - y_min) * d_scl(1))
                xe = mgn_x + ((kzh.x(kln.pe(i)) - x_min) * d_scl(0))
                ye = mgn_y - ((kzh.y(kln.pe(i)) - y_min) * d_scl(1))

                istr = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1}", xs, ys, xe, ye, 0, u_rsu)
                PrintLine(fp, istr)
            End If
        Next i

    End Sub


    Private Sub mkp_graph_memori(ByVal fp As Integer)

        Dim xs, ys, xe, ye, pm As Integer
        Dim str As String
        Dim w_x1, w_y1, w_x2, w_y2 As Double
        Dim i As Integer
        Dim mgn_x, mgn_y As Integer
        Dim k As Integer

        i = 1
        mgn_x = 800
        mgn_y = 3300

        ' Minor horizontal lines at 1–9, 10–90 and 100–900 gal, i.e. y = log10(j) for every j in
        ' each decade.
        For k = 0 To 2
            For j As Double = 10 ^ k To (10 ^ (k + 1)) - (10 ^ k) Step (10 ^ k)
                w_x1 = x_min
                w_x2 = x_max
                w_y1 = Log10(j)
                w_y2 = w_y1
                xs = mgn_x + ((w_x1 - x_min) * d_scl(0))
                ys = mgn_y - ((w_y1 - y_min) * d_scl(1))
                xe = mgn_x + ((w_x2 - x_min) * d_scl(0))
                ye = mgn_y - ((w_y2 - y_min) * d_scl(1))

                str = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1}", xs, ys, xe, ye, 0, i)
                PrintLine(fp, str)
            Next j

        Next k

        ' Major horizontal lines at 10^0 to 10^3 gal, each followed by a label record and its
        ' text.
        i = 3

        For j As Integer = 0 To 3
            w_x1 = x_min
            w_x2 = x_max
            w_y1 = j
            w_y2 = w_y1
            xs = mgn_x + ((w_x1 - x_min) * d_scl(0))
            ys = mgn_y - ((w_y1 - y_min) * d_scl(1))
            xe = mgn_x + ((w_x2 - x_min) * d_scl(0))
            ye = mgn_y - ((w_y2 - y_min) * d_scl(1))
            str = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1}", xs, ys, xe, ye, 0, i)
            PrintLine(fp, str)

            w_y1 = (10 ^ j)
            str = Format(w_y1, "0.0")

            pm = LenB(str)

            ' Right-aligns the label 30 units left of the frame using half the character size per
            ' LenB unit; e.g. "10.0" (pm 4) moves 30 + 30 * 4 = 150 left.
            xs = xs - 30 - (d_mz(1) / 2 * pm)
            ys = ys - (d_mz(1) / 2)

            str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, d_mz(1), d_mz(1))
            PrintLine(fp, str)

            str = Format(w_y1, "0.0")
            PrintLine(fp, str)

        Next j

        ' Vertical axis title: each character is a separate text record placed 240 units (twice
        ' the size) below the previous one, starting at y 1200.
        pm = 120
        xs = 250
        ys = 1200

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "応"
        PrintLine(fp, str)
        ys = ys + (pm * 2)

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "答"
        PrintLine(fp, str)
        ys = ys + (pm * 2)

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "加"
        PrintLine(fp, str)
        ys = ys + (pm * 2)

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "速"
        PrintLine(fp, str)
        ys = ys + (pm * 2)

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "度"
        PrintLine(fp, str)
        xs = 160
        ys = ys + (pm * 2)

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "(gal)"
        PrintLine(fp, str)

        i = 1

        ' Minor vertical lines for each decade from 10^x_mmrmin up to 9 s, at x = log10(j).
        For k = x_mmrmin To 0
            For j As Double = 10 ^ k To (10 ^ (k + 1)) - (10 ^ k) Step (10 ^ k)
                w_x1 = Log10(j)
                w_x2 = w_x1
                w_y1 = y_min
                w_y2 = y_max
                xs = mgn_x + ((w_x1 - x_min) * d_scl(0))
                ys = mgn_y - ((w_y1 - y_min) * d_scl(1))
                xe = mgn_x + ((w_x2 - x_min) * d_scl(0))
                ye = mgn_y - ((w_y2 - y_min) * d_scl(1))

                str = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1}", xs, ys, xe, ye, 0, i)
                PrintLine(fp, str)

            Next j

        Next k

        i = 3

        ' Major vertical lines from 10^x_mmrmin to 10 s, each labelled under the axis.
        For j As Integer = x_mmrmin To 1

            w_x1 = j
            w_x2 = w_x1
            w_y1 = y_min
            w_y2 = y_max
            xs = mgn_x + ((w_x1 - x_min) * d_scl(0))
            ys = mgn_y - ((w_y1 - y_min) * d_scl(1))
            xe = mgn_x + ((w_x2 - x_min) * d_scl(0))
            ye = mgn_y - ((w_y2 - y_min) * d_scl(1))

            str = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1}", xs, ys, xe, ye, 0, i)
            PrintLine(fp, str)

            w_y1 = (10 ^ j)
            ' Decimal places follow the exponent so 0.01, 0.1, 1 and 10 print without trailing
            ' zeros.
            If j = -2 Then
                str = Format(w_y1, "0.00")
            ElseIf j = -1 Then
                str = Format(w_y1, "0.0")
            Else
                str = Format(w_y1, "0")
            End If

            pm = LenB(str)

            ' Centres the label on the line (a quarter of the size per LenB unit) and drops it 90
            ' units below the axis.
            xs = xs - ((d_mz(1) / 4 * pm))
            ys = ys + (d_mz(1) + 30)

            PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, d_mz(1), d_mz(1)))
            PrintLine(fp, str)

        Next j


        pm = 120
        ' Horizontal title start: 1500 - 19 * 30 + 800 = 1730, below the period labels.
        xs = 1500 - (19 * (pm / 4)) + 800
        ys = 3550

        str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, pm, pm)
        PrintLine(fp, str)
        str = "固  有  周  期  (s)"
        PrintLine(fp, str)


    End Sub

    ''' <summary>
    ''' 応答スペクトルから提体・底面固有周期を入・出力設計震度をプロットする
    ''' </summary>
    ''' <param name="fp">[I/ ]：基本パターンファイル  </param>
    ''' <param name="wTS">[I/ ]：提体・底面固有周期  </param>
    ''' <param name="wGal">[I/ ]：出力設計震度        </param>
    ''' <remarks></remarks>
    Private Sub mkp_graph_point(ByVal fp As Integer, ByVal wTS As Double, ByVal wGal As Double, Optional ByVal ValFlg As Integer = 1)

        Dim xs, ys, xe, ye As Integer
        Dim w_x1 As Double
        Dim w_x2 As Double
        Dim w_y1 As Double
        Dim w_y2 As Double
        Dim str As String
        Dim i As Integer
        Dim pm As Integer
        Dim mgn_x, mgn_y As Integer

        i = 3
        mgn_x = 800
        mgn_y = 3300

        ' Vertical leader from the 1 gal axis (log 0) up to wGal at period wTS; both values must
        ' be positive for Log10.
        w_x1 = Log10(wTS)
        w_x2 = w_x1
        w_y1 = 0.0
        w_y2 = Log10(wGal)

        ' Example with x_min = -1: wTS = 0.5 gives 800 + (1 - 0.301) * 1500 ≈ 1848, and wGal = 200
        ' gives ye = 3300 - 2.301 * 1000 ≈ 999.
        xs = mgn_x + ((w_x1 - x_min) * d_scl(0))
        ys = mgn_y - ((w_y1 - y_min) * d_scl(1))

        xe = mgn_x + ((w_x2 - x_min) * d_scl(0))
        ye = mgn_y - ((w_y2 - y_min) * d_scl(1))

        str = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1} 0x0000ff", xs, ys, xe, ye, 0, i)
        PrintLine(fp, str)

        str = Format(wTS, "0.00")

        pm = LenB(str)

        ' Period value is centred under the leader and placed 85 units below the axis.
        xs = xs - ((d_mz(0) / 4 * pm))
        ys = ys + (d_mz(0) + 15)

        ' ValFlg defaults to 1; any other value keeps only the vertical leader, without labels or
        ' the horizontal leader.
        If ValFlg = 1 Then
            str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, d_mz(0), d_mz(0))
            PrintLine(fp, str)
            PrintLine(fp, Format(wTS, "0.00"))
        End If

        If ValFlg = 1 Then
            w_x1 = Log10(wTS)
            ' The horizontal leader ends at the left axis, log T = x_min.
            w_x2 = x_min
            w_y1 = w_y2
            xs = mgn_x + ((w_x1 - x_min) * d_scl(0))
            ys = mgn_y - ((w_y1 - y_min) * d_scl(1))

            xe = mgn_x + ((w_x2 - x_min) * d_scl(0))
            ye = mgn_y - ((w_y2 - y_min) * d_scl(1))

            str = String.Format("L {0,4} {1,4} {2,4} {3,4} {4,1} {5,1} 0x0000ff", xs, ys, xe, ye, 0, i)
            PrintLine(fp, str)

            str = Format(wGal, "0.000")

            xs = xe
            pm = LenB(str)

            ' Acceleration value is right-aligned 15 units left of the axis and lowered by half
            ' its height to sit on the leader.
            xs = xs - (d_mz(0) / 2 * pm) - 15
            ys = ys + (d_mz(0) / 2)
            If ValFlg = 1 Then
                str = String.Format("K {0,4} {1,4} {2,4} {3,4}    0 2", xs, ys, d_mz(0), d_mz(0))
                PrintLine(fp, str)
                PrintLine(fp, Format(wGal, "0.000"))

            End If


        End If

    End Sub

    'K版の記号宣言
    Public Sub Prn_K前説(ByVal fp As Integer)
        '変数宣言
        Dim kab As Integer '仮想バネ定数記載方法  1:なし  2:せん断  3:軸  4:軸とせん断
        Dim str As String ' 出力用文字列
        Dim alpha(1) As Integer '換算係数
        Dim i As Integer 'ループ

        '宣言のための文字列決定
        If Jo.KisoPtn <> 0 Then
            If SindoSansyutu.SBaneSw = 0 Then
                'なし（kab=1）
                kab = 1
            Else
                'せん断（kab=2）
                kab = 2
            End If
        Else
            If SindoSansyutu.SBaneSw = 0 Then
                '軸（kab=3）
                kab = 3
            Else
                '軸とせん断（kab=4）
                kab = 4
            End If
        End If

        'バネ定数無し以外で実行
        If kab <> 1 Then

            '換算係数の設定
            For i = 0 To 1
                ' KhSw(0) drives the bottom (vertical) terms and KhSw(1) the side (horizontal)
                ' terms; 4 selects α = 2, any other value α = 8.
                If SindoSansyutu.KhSw(i) = 4 Then
                    '散布試験の場合
                    alpha(i) = 2
                Else
                    '平板載荷試験の場合
                    alpha(i) = 8
                End If
            Next

            str = "節点に作用するバネ定数"

            PrintLine(fp, "$1  L1.pfm")
            PrintLine(fp, "00  " & str)

            ' Axial legend; when KhSw(0) is 1, the width correction formulas and their symbol
            ' lines are left out.
            If kab = 3 Or kab = 4 Then
                '軸についての記号の表示
                PrintLine(fp, "$0  Sin_KV01.pfm")

                '＜載荷板幅補正係数等＞
                If SindoSansyutu.KhSw(0) <> 1 Then
                    If SindoSansyutu.DoujiSw = 0 Then 'Ver008～ ﾁｪｯｸ追加
                        ' DoujiSw picks between the two vertical width-correction formulas. In
                        ' these strings $S and $U start lowered and raised text and $Z ends it.
                        str = "k$Sv$Z = k$Sv0$Z((B$Sv$Z+0.3)/2B$Sv$Z)$U2$Z"
                    Else
                        str = "k$Sv$Z = k$Sv0$Z(B$Sv$Z/0.3)$U-3/4$Z" 'Ver008～ ﾁｪｯｸ追加
                    End If
                    '幅補正あり
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    str = "k$Sv0$Z = 1/0.3αE$S0$Z"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    If SindoSansyutu.KhSw(0) = 4 Then
                        str = "E$S0$Z = 2800N"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                    End If

                    str = "B$Sv$Z = √A$Sv$Z"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    str = "A$Sv$Z = DB$Se$Z"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    str = "B$Se$Z = nB"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                End If
                'バネ定数計算関連
                str = "A$Sv1$Z = BD"
                PrintLine(fp, "$0  L1.pfm")
                PrintLine(fp, "00    " & str)

                '＜説明文＞
                PrintLine(fp, "$0  L1.pfm")
                If SindoSansyutu.KhSw(0) <> 1 Then
                    str = "α:換算係数(=" & alpha(0) & ")"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "E$S0$Z:地盤の変形係数(kN/m$U2$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    If SindoSansyutu.KhSw(0) = 4 Then
                        str = "N:N値(回)"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                    End If
                    str = "B$Sv$Z:基礎の換算載荷幅(m)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "A$Sv$Z:1ユニットの底面の載荷面積(m$U2$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                End If
                '共通
                str = "B:奥行き幅(m)"
                PrintLine(fp, "$0  L1.pfm")
                PrintLine(fp, "00    " & str)
                str = "D:堤体幅(m)"
                PrintLine(fp, "$0  L1.pfm")
                PrintLine(fp, "00    " & str)

                If SindoSansyutu.KhSw(0) <> 1 Then
                    str = "B$Se$Z:1ユニットの奥行(m)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "n:B$Se$Z=nBのn"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                End If
            End If

            'せん断についての表示
            If kab = 2 Or kab = 3 Or kab = 4 Then
                '数式の表示
                PrintLine(fp, "$0  Sin_KH01.pfm")
                ' The shear formula shape follows kab: side term only (2), bottom shear divided by
                ' node count p only (3), or their sum (4).
                If kab = 2 Then
                    'ｋが2でｋＶ削除
                    str = "K$SH$Z = k$Sh$ZA$Sh1$Z"
                ElseIf kab = 3 Then
                    'kが3でKH削除
                    str = "K$SH$Z = k$Ss$ZA$Sv1$Z/p"
                ElseIf kab = 4 Then
                    'kが4でKH残す
                    str = "K$SH$Z = k$Sh$ZA$Sh1$Z + k$Ss$ZA$Sv1$Z/p"
                End If
                PrintLine(fp, "00  " & str)

                '各種説明

                '水平方向に作用する（軸の場合４以外には表示しない）
                If kab = 2 Or kab = 4 Then
                    '説明文の表示
                    str = "k$Sh$Z:水平方向地盤反力係数(kN/m$U3$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "A$Sh1$Z:側面の載荷面積(m$U2$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    PrintLine(fp, "$0  L1.pfm")
                    ' KhSw(1) of 1 omits the kh width-correction formulas and their α/E0 legend,
                    ' just as KhSw(0) does for the vertical side.
                    If SindoSansyutu.KhSw(1) <> 1 Then
                        'kθ計算関連
                        str = "k$Sh$Z = k$Sh0$Z(B$Sh$Z/0.3)$U-3/4$Z"

                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)

                        str = "k$Sh0$Z = 1/0.3αE$S0$Z"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)

                        If SindoSansyutu.KhSw(1) = 4 Then
                            str = "E$S0$Z = 2800N"
                            PrintLine(fp, "$0  L1.pfm")
                            PrintLine(fp, "00    " & str)
                        End If

                        str = "B$Sh$Z = √A$Sh$Z"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)

                        str = "A$Sh$Z = LB$Se$Z"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)

                        str = "B$Se$Z = nB"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                    End If

                    str = "A$Sh1$Z = BL"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    str = "B:奥行き幅(m)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "L:堤体土被り厚(m)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    If SindoSansyutu.KhSw(1) <> 1 Then
                        str = "α:換算係数(=" & alpha(1) & ")"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                        str = "E$S0$Z:地盤の変形係数(kN/m$U2$Z)"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)

                        If SindoSansyutu.KhSw(1) = 4 Then
                            str = "N:N値(回)"
                            PrintLine(fp, "$0  L1.pfm")
                            PrintLine(fp, "00    " & str)
                        End If
                        str = "B$Sh$Z:1ユニットの側面の換算作用幅(m)"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                        str = "A$Sh$Z:1ユニットの側面の載荷面積(m$U2$Z)"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                        str = "B$Se$Z:1ユニットの奥行(m)"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                        str = "n:B$Se$Z=nBのn"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                    End If
                End If

                'ここから軸χ（軸とせん断で使用）
                If kab = 3 Or kab = 4 Then
                    '水平方向に作用する
                    PrintLine(fp, "$0  L1.pfm")
                    ' Bottom shear legend for kab 3 and 4, written after any side-shear legend.
                    str = "k$Ss$Z:水平方向せん断地盤反力係数(kN/m$U3$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "A$Sv1$Z:底面の載荷面積(m$U2$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "p:フレーム解析モデルでの上部工底面の節点数(=5)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)

                    'バネ定数計算関連
                    PrintLine(fp, "$0  L1.pfm")
                    str = "k$Ss$Z = λk$Sv$Z"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "A$Sv1$Z = BD"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "λ:水平せん断反力の比"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    str = "k$Sv$Z:鉛直方向地盤反力係数(kN/m$U3$Z)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                    ' For kab 4, the B line is omitted because the side-shear block above already
                    ' printed it.
                    If kab <> 4 Then
                        str = "B:奥行き幅(m)"
                        PrintLine(fp, "$0  L1.pfm")
                        PrintLine(fp, "00    " & str)
                    End If
                    str = "D:堤体幅(m)"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                End If

                'せん断補足説明
                If kab = 2 Or kab = 4 Then
                    ' Note shown only when a side (kh) term is part of the formula.
                    str = "※k$Sh$ZA$Sh1$Zは受働側の側面に接する節点のみに作用します"
                    PrintLine(fp, "$0  L1.pfm")
                    PrintLine(fp, "00    " & str)
                End If


            End If
        End If

    End Sub

    ''' <summary>
    ''' Shades the band between the minimum spectrum and the 1 gal axis across the period range
    ''' given by minTsKysNo and maxTsKysNo, one quadrilateral per 0.01 s step.
    ''' </summary>
    Sub mkp_graph_area(ByVal fp As Integer)

        Dim i As Integer

        Dim minTS As Double
        Dim maxTS As Double
        Dim mdTS As Double

        Dim mgn_x, mgn_y As Integer

        Dim colS_r, colS_g, colS_b As Integer

        mgn_x = 800
        mgn_y = 3300
        i = 1

        ' The two case indexes come from SindoSansyutu; their periods bound the band, and every
        ' value must be positive for Log10.
        minTS = SindoSansyutu.mdTs(SindoSansyutu.minTsKysNo)
        maxTS = SindoSansyutu.mdTs(SindoSansyutu.maxTsKysNo)

        mdTS = 0.01

        colS_r = &HF5
        colS_g = &HE1
        colS_b = &HAF

        ' Steps from minTS to maxTS - 0.01 in 0.01 s; a range narrower than one step gives no
        ' strips.
        For j As Double = minTS To maxTS - mdTS Step mdTS

            Dim minGal As Double
            Dim minGal2 As Double
            Dim maxGal As Double
            Dim maxGal2 As Double

            ' Called once for each edge of the strip; only the minimum accelerations are used for
            ' the top edge.
            Call Draw_Graph_Point_Cal_Only(j, minGal, maxGal)
            Call Draw_Graph_Point_Cal_Only(j + mdTS, minGal2, maxGal2)

            Dim xx(3) As Double
            Dim yy(3) As Double

            Dim w_x11, w_x12, w_y11, w_y12 As Double

            w_x11 = Log10(j)
            w_x12 = Log10(j + mdTS)
            w_y11 = Log10(minGal)
            w_y12 = Log10(minGal2)

            xx(0) = mgn_x + CInt((w_x11 - x_min) * d_scl(0))
            yy(0) = mgn_y - CInt((w_y11 - y_min) * d_scl(1))

            xx(1) = mgn_x + CInt((w_x12 - x_min) * d_scl(0))
            yy(1) = mgn_y - CInt((w_y12 - y_min) * d_scl(1))

            ' The bottom corners sit on log10(1.0) = 0, the bottom axis, so each strip fills down
            ' to 1 gal.
            xx(2) = xx(1)
            yy(2) = mgn_y - CInt((Log10(1.0) - y_min) * d_scl(1))

            xx(3) = xx(0)
            yy(3) = yy(2)


            ' Polygon header with vertex count 4 and the fill and edge colour built from the three
            ' hex bytes, followed by the four vertex lines; each byte is at least 0x10, so "x"
            ' formatting always yields two digits.
            PrintLine(fp, "D" & " " & "4" & " " & "0" & " " & "0" & " " & "0x" & colS_r.ToString("x") & colS_g.ToString("x") & colS_b.ToString("x") & " " & i & " " & "0x" & colS_r.ToString("x") & colS_g.ToString("x") & colS_b.ToString("x") & " ")

            For k As Integer = 0 To 3
                PrintLine(fp, String.Format(" {0,4} {1,4}", xx(k), yy(k)))
            Next

        Next

    End Sub

End Module
