' Writes plot-data files with a .pzk extension for two drawings, an analysis model drawing and a
' whole-pile moment or displacement diagram, and adds a reference line for each file to an already
' open report file. The two public Subs call private helpers in a fixed order. mkp_zmn_frm_dat_scl
' fills d_max with the largest absolute value. mkp_zmn_frm_scl sets the bounding box and z_scl.
' mkp_zmn_frm_waku draws the frame and title. mkp_zmn_frm_line draws members and sets z_gx and
' d_min. mkp_zmn_frm_dmn_line then plots the pile diagrams from those module fields, so it gives
' wrong positions unless the earlier steps have run first for the same KNo and Mode.
Partial Module Mdl解析図
    ''' <summary>
    ''' Text height and width for node and member numbers. The load-drawing block in
    ''' mkp_zmn_frm_line declares its own local msz0 of 50, which hides this value inside that
    ''' block.
    ''' </summary>
    Dim msz0% = 70, msz1% = 60
    ''' <summary>
    ''' Largest offset, in plot units, that a diagram value may take from the pile axis.
    ''' mkp_zmn_frm_line sets it to the smallest horizontal gap between a member's i-end and a frame
    ''' edge, minus 100.
    ''' </summary>
    Dim d_min As Double
    ''' <summary>
    ''' Horizontal shift added to the drawing origin. It is set only when more than 500 units are
    ''' free to the right or when there is a single pile row; otherwise it keeps the value from the
    ''' previous call, which starts at 0.
    ''' </summary>
    Dim z_gx% 'パース感のある塗りつぶしの長さ (強制的な)
    Dim hp_max#, hp_scl#, hp_dis#
    ''' <summary>
    ''' Largest absolute moment (index 0) or horizontal displacement (index 1) over the cases
    ''' scanned by mkp_zmn_frm_dat_scl. It is the divisor that scales diagram offsets.
    ''' </summary>
    Dim d_max(3) As Double

    ''' <summary>
    ''' Builds the analysis model file for case KNo. Mode chooses Flame_Nor (0) or Flame_Snd (other)
    ''' and the title wording. The call order sets the scale before the members are drawn.
    ''' </summary>
    Sub prn解析モデル図(ByVal FNo%, ByVal KNo%, ByVal Mode%)
        '解析モデル図用元データ(PZK)を作成する。

        Dim FNumPZK% = FreeFile()
        ' The file name joins Mode and KNo with no separator, so each pair of values gets its own
        ' file in Kyo_PATH, and an existing file of that name is overwritten.
        Dim fn As String = "PF図" & Mode & KNo & ".pzk"
        FileOpen(FNumPZK, Kyo_PATH & "\" & fn, OpenMode.Output)
        'ヘッダー部
        PrintLine(FNumPZK, "解析モデル図")
        PrintLine(FNumPZK, "46  64")
        'データ部
        Dim JNo% = 0 '地形番号
        ' Ground number 0 goes in as the WKetugo argument. d_max(0) is filled here, but this
        ' drawing never plots diagram offsets.
        mkp_zmn_frm_dat_scl(0, JNo, Mode)
        mkp_zmn_frm_scl(KNo, Mode)
        mkp_zmn_frm_waku(FNumPZK, KNo, "解析モデル図", Mode)
        ' DFlg 1 adds joint symbols, node and member numbers, applied loads and, when selected,
        ' ground lines.
        mkp_zmn_frm_line(FNumPZK, KNo, 1, Mode)
        FileClose(FNumPZK)

        ' The report gets a "$0" tag followed by the file name, so the report can refer to the
        ' drawing by name.
        PrintLine(FNo, "$0                  " & fn)
    End Sub


    ''' <summary>
    ''' Builds the whole-pile diagram file for case KNo. HeFlg 0 gives moments and any other value
    ''' gives horizontal displacement. WKetugo selects which MoSn_1m result set of the pile sections
    ''' is plotted.
    ''' </summary>
    Sub prn杭全体モーメントor変位図(ByVal FNo% _
                                , ByVal KNo% _
                                , ByVal HeFlg% _
                                , ByVal WKetugo% _
                                )
        '杭全体モーメント図または変位図の元データ(PZK)を作成する。

        Dim FNumPZK% = FreeFile()
        Dim fn As String
        If HeFlg = 0 Then
            fn = "PMAll図" & KNo & WKetugo & ".pzk"
            FileOpen(FNumPZK, Kyo_PATH & "\" & fn, OpenMode.Output)
            'ヘッダー部
            PrintLine(FNumPZK, "杭全体モーメント図")
            PrintLine(FNumPZK, "46  64")
        Else
            fn = "PHAll図" & KNo & WKetugo & ".pzk"
            FileOpen(FNumPZK, Kyo_PATH & "\" & fn, OpenMode.Output)
            'ヘッダー部
            PrintLine(FNumPZK, "杭全体変位図")
            PrintLine(FNumPZK, "46  64")
        End If

        ' Downstream, HeFlg indexes d_max and a two-entry title array and is tested against 1, so
        ' callers pass 0 or 1.
        mkp_zmn_frm_dat_scl(HeFlg, WKetugo)
        mkp_zmn_frm_scl(KNo)
        Dim sWKetugo$ = ""
        ' Title suffix. WKetugo 0 reads as a free head when there is one pile row and a rigid head
        ' otherwise; any nonzero WKetugo reads as a hinged head.
        If WKetugo = 0 Then
            If Kui.RetuN = 1 Then
                sWKetugo = "－杭頭自由"
            Else
                sWKetugo = "－杭頭剛結"
            End If
        Else
            sWKetugo = "－杭頭ヒンジ"
        End If
        If HeFlg = 0 Then
            mkp_zmn_frm_waku(FNumPZK, KNo, "モーメント図[全体" & sWKetugo & "](kN･m)")
        Else
            mkp_zmn_frm_waku(FNumPZK, KNo, "変位図[全体" & sWKetugo & "](cm)")
        End If
        ' DFlg 0 draws only the member lines, without symbols or loads. It still sets z_gx and
        ' d_min, which the diagram plot needs.
        mkp_zmn_frm_line(FNumPZK, KNo, 0)
        ' This call must come after mkp_zmn_frm_line because it reuses z_gx and d_min from that
        ' call, along with the scale fields.
        mkp_zmn_frm_dmn_line(FNumPZK, KNo, HeFlg, WKetugo)

        FileClose(FNumPZK)

        ' The report gets a "$1" tag with the file name, parallel to the "$0" line of the model
        ' drawing.
        PrintLine(FNo, "$1                  " & fn)
    End Sub

    ''' <summary>
    ''' Writes the outer frame, the title band and the title text. Mode 0 appends the case name of
    ''' Kento(KNo). Other modes append a direction label, where KNo 0 gives one direction and any
    ''' other KNo gives the opposite.
    ''' </summary>
    Private Sub mkp_zmn_frm_waku(ByVal FNumPZK%, ByVal KNo%, ByVal Title$, Optional ByVal Mode% = 0)
        '座標軸、枠、表題を作成する。

        PrintLine(FNumPZK, "L  100  300 4000  300 0 3")
        PrintLine(FNumPZK, "L 4000  300 4000 6200 0 3")
        PrintLine(FNumPZK, "L 4000 6200  100 6200 0 3")
        PrintLine(FNumPZK, "L  100 6200  100  300 0 3")
        ' Horizontal rule at y 500 that separates the title band from the drawing area.
        PrintLine(FNumPZK, "L  100  500 4000  500 0 3")
        ' A K record sets the position and size of text, and the next printed line is the text it
        ' places.
        PrintLine(FNumPZK, "K  300  460  120  120 0 2")
        If Mode = 0 Then
            PrintLine(FNumPZK, Title & "  " & Kento(KNo).Name)
        Else
            If KNo = 0 Then
                PrintLine(FNumPZK, Title & "  " & "検討方向[海→]")
            Else
                PrintLine(FNumPZK, Title & "  " & "検討方向[←陸]")
            End If
        End If
    End Sub

    Dim x_max#, x_min#, y_max#, y_min#
    Dim z_scl#
    ''' <summary>
    ''' Finds the bounding box of the frame nodes and picks one scale for both axes. Example with
    ''' KisoPtn 0 and nodes at x 0..10, y 0..5: x_min becomes -2 and x_max becomes 12.4 (20 percent
    ''' of the already widened width 12), y_min becomes -5, so sx = 3200/14.4 = 222.2 and sy =
    ''' 4700/10 = 470, and z_scl = 222.2.
    ''' </summary>
    Private Sub mkp_zmn_frm_scl(ByVal KNo%, Optional ByVal Mode% = 0)
        '縮尺を得る。

        x_min = 999.999 : x_max = -999.999
        ' These start values only work as limits for coordinates inside plus or minus 999.999.
        ' With no nodes the width comes out negative, and so does the scale.
        y_min = 999.999 : y_max = -999.999
        Dim FlamePara As New Kyo構造体.FlamePara
        FlamePara.ini()
        If Mode = 0 Then
            FlamePara.Copy(Flame_Nor(KNo))
        Else
            FlamePara.Copy(Flame_Snd(KNo))
        End If
        ' Only the nodes are scanned. Loads and ground lines drawn later are not part of the
        ' bounding box.
        For I As Integer = 0 To FlamePara.FSettenN - 1
            If FlamePara.FSetten(I).x < x_min Then x_min = FlamePara.FSetten(I).x
            If FlamePara.FSetten(I).x > x_max Then x_max = FlamePara.FSetten(I).x
            If FlamePara.FSetten(I).y < y_min Then y_min = FlamePara.FSetten(I).y
            If FlamePara.FSetten(I).y > y_max Then y_max = FlamePara.FSetten(I).y
        Next
        '通常の基礎の場合
        If Jo.KisoPtn = 0 Then
            ' For the normal foundation the box is widened sideways and extended downward by its
            ' full height, which leaves room below the members.
            x_min = x_min - (Math.Abs(x_max - x_min) * 0.2)
            x_max = x_max + (Math.Abs(x_max - x_min) * 0.2)
            y_min = y_min - (Math.Abs(y_max - y_min))
        End If

        Dim scl_f06#, scl_f07#
        Dim u_dis#, v_dis#
        scl_f06 = 3200
        scl_f07 = 4700
        u_dis = x_max - x_min
        v_dis = y_max - y_min

        ' 3200 by 4700 is the usable drawing area. Taking the smaller ratio keeps the drawing
        ' inside it on both axes. If the width is zero, sx becomes infinite for Double division
        ' and sy is used.
        Dim sx# = scl_f06 / u_dis
        Dim sy# = scl_f07 / v_dis
        If sx < sy Then
            z_scl = sx
        Else
            z_scl = sy
        End If

    End Sub

    ''' <summary>
    ''' Draws each member of the frame for case KNo. With DFlg 1 it also draws end joint symbols,
    ''' node and member numbers, the first loaded node's loads and, optionally, ground lines. It
    ''' also leaves z_gx and d_min for mkp_zmn_frm_dmn_line.
    ''' </summary>
    Private Sub mkp_zmn_frm_line(ByVal fp%, ByVal KNo%, ByVal DFlg%, Optional ByVal Mode% = 0)
        '平面図、モーメント図の地形線、節点番号、断面番号を作成する。

        Dim u#, max_d%, sx%, sy%, tx%, ty%
        Dim w#
        Dim hp_p_zu%(1)
        Dim tmp_r_off%
        ' Starting at 1200 minus half the scaled width centers the drawing on x 1200. With the
        ' example from mkp_zmn_frm_scl, u is 7.2, the offset is 1600, sx is -400 and tx is 2800,
        ' so 1200 units are free on the right and z_gx becomes 1000, which moves the drawing to
        ' run from 600 to 3800.
        u = (x_max - x_min) / 2
        tmp_r_off = Int(u * z_scl)

        sx = 1200 - tmp_r_off
        ' Plot y grows downward, so model y is converted as sy minus the scaled height above
        ' y_min.
        sy = 6000
        tx = sx + Int((x_max - x_min) * z_scl)
        If (4000 - tx) > 1000 Then
            z_gx = 1000
        ElseIf (4000 - tx) > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If
        hp_dis = 600#
        sx = sx + z_gx

        ' max_d starts high so that the first member replaces it. With no members d_min ends at
        ' 9899.
        max_d = 9999
        Dim FlamePara As New Kyo構造体.FlamePara
        FlamePara.ini()
        If Mode = 0 Then
            FlamePara.Copy(Flame_Nor(KNo))
        Else
            FlamePara.Copy(Flame_Snd(KNo))
        End If

        Dim x1%, y1%, x2%, y2%, s1%, s2%, kv%, kh%, key_v%, key_h%
        Dim u_dis%, v_dis%
        For I As Integer = 0 To FlamePara.FBuzaiN - 1
            ' tx and ty are the plot position of the member's i-node, and x1 and y1 are the plot
            ' position of its j-node.
            tx = sx + Int((FlamePara.FSetten(FlamePara.FBuzai(I).i).x - x_min) * z_scl)
            ty = sy - Int((FlamePara.FSetten(FlamePara.FBuzai(I).i).y - y_min) * z_scl)

            x1 = sx + Int((FlamePara.FSetten(FlamePara.FBuzai(I).j).x - x_min) * z_scl)
            y1 = sy - Int((FlamePara.FSetten(FlamePara.FBuzai(I).j).y - y_min) * z_scl)

            ' kj of each end node chooses the joint symbol drawn by mkp_zmn_frm_ketsugo.
            s1 = FlamePara.FSetten(FlamePara.FBuzai(I).i).kj
            s2 = FlamePara.FSetten(FlamePara.FBuzai(I).j).kj
            ' kv29 and kh29 replace kv and kh as the spring switches when AtypeCal is 2.
            If Kui.AtypeCal = 2 Then
                kv = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).i).kv29)
                kh = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).i).kh29)

                key_v = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).j).kv29)
                key_h = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).j).kh29)
            Else
                kv = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).i).kv)
                kh = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).i).kh)

                key_v = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).j).kv)
                key_h = CInt(FlamePara.FSetten(FlamePara.FBuzai(I).j).kh)
            End If
            '部材数値
            w = Math.Sqrt((FlamePara.FSetten(FlamePara.FBuzai(I).i).x - _
                FlamePara.FSetten(FlamePara.FBuzai(I).j).x) ^ 2 + _
                (FlamePara.FSetten(FlamePara.FBuzai(I).i).y - _
                FlamePara.FSetten(FlamePara.FBuzai(I).j).y) ^ 2)

            hp_p_zu(0) = Int((FlamePara.FSetten(FlamePara.FBuzai(I).i).x - _
                FlamePara.FSetten(FlamePara.FBuzai(I).j).x) * z_scl)
            hp_p_zu(1) = Int(w * z_scl)

            ' The cosine of the member's direction, measured from the j-node to the i-node,
            ' becomes an angle in degrees from 0 to 180. Angles near 90 mean a steep member.
            w = (FlamePara.FSetten(FlamePara.FBuzai(I).i).x - _
                FlamePara.FSetten(FlamePara.FBuzai(I).j).x) / w
            w = Math.Acos(w)
            w = w * 180 / Math.PI

            PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                        tx, ty, x1, y1))
            ' Only the i-node is checked against the left edge (100) and the right edge (4000), so
            ' max_d is the nearest such gap over all members.
            If max_d > Math.Abs(tx - 100) Then
                max_d = Math.Abs(tx - 100)
            End If
            If max_d > Math.Abs(tx - 4000) Then
                max_d = Math.Abs(tx - 4000)
            End If
            If DFlg = 1 Then
                Dim Hou%
                If Mode = 0 Then
                    Hou = Kento(KNo).Hou
                Else
                    Hou = KNo
                End If

                ' Joint symbols are drawn at both member ends, so a node shared by two members
                ' gets its symbol drawn for each member.
                Call mkp_zmn_frm_ketsugo(fp, tx, ty, s1, kv, kh, Mode, Hou)
                Call mkp_zmn_frm_ketsugo(fp, x1, y1, s2, key_v, key_h, Mode, Hou)

                ' Node numbers print one-based, just right of the node.
                u_dis = tx + 10 : v_dis = ty
                PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                            u_dis, v_dis, msz0, msz0))
                PrintLine(fp, Format(FlamePara.FBuzai(I).i + 1, "0"))

                u_dis = x1 + 10 : v_dis = y1
                PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                       u_dis, v_dis, msz0, msz0))
                PrintLine(fp, Format(FlamePara.FBuzai(I).j + 1, "0"))

                ' tmp_r_off is reused here as a width factor that grows with the member index, so
                ' longer member labels on steep members are pushed further left.
                If I < 10 Then
                    tmp_r_off = 3
                ElseIf I < 100 Then
                    tmp_r_off = 4
                Else
                    tmp_r_off = 5
                End If
                ' Steep members (45 to 135 degrees) get their label moved left of the midpoint.
                ' Other members get it moved down and left by one text height.
                If w > 45 And w < 135 Then
                    u_dis = (tx + x1) / 2 - (msz0 / 2 * tmp_r_off)
                Else
                    u_dis = (tx + x1) / 2 - (msz0)
                End If
                If w > 45 And w < 135 Then
                    v_dis = (ty + y1) / 2 + (msz0 / 2)
                Else
                    v_dis = (ty + y1) / 2 + (msz0)
                End If
                PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                            u_dis, v_dis, msz0, msz0))
                PrintLine(fp, "(" & I + 1 & ")")

                Call mkp_zmn_frm_ketsugo(fp, tx, ty, s1, kv, kh, Mode, Hou)
                Call mkp_zmn_frm_ketsugo(fp, x1, y1, s2, key_v, key_h, Mode, Hou)
            End If
        Next

        Dim hi_No% = -1
        Dim hin_v#, hin_h#, hin_m#

        ' Only the first node with any load above 1e-5 in vv, hh or mm is drawn. If none is found,
        ' the last node is used and all three values stay 0, so only its coordinates and zero
        ' values are printed.
        If DFlg = 1 Then
            'モーメント図のみ
            '点荷重はニュートラル杭のみ(10月28日)

            '最初の節点に作用している点荷重を得る。
            Dim d_h_v# = 0.00001, d_h_h# = 0.00001, d_h_m# = 0.00001
            For I As Integer = 0 To FlamePara.FSettenN - 1
                If d_h_v < Math.Abs(FlamePara.FSetten(I).vv) Or _
                   d_h_h < Math.Abs(FlamePara.FSetten(I).hh) Or _
                   d_h_m < Math.Abs(FlamePara.FSetten(I).mm) Then
                    hi_No = I
                    Exit For
                End If
            Next
            '水平選択の場合は選択された水平力のある節点
            If hi_No >= 0 Then
                '手動載荷分が合ったとき
                hin_v = FlamePara.FSetten(hi_No).vv
                hin_h = FlamePara.FSetten(hi_No).hh
                hin_m = FlamePara.FSetten(hi_No).mm
            Else
                '１地点のみのとき
                hi_No = FlamePara.FSettenN - 1
            End If
            'パラメータ設定
            Dim sx_min#
            sx_min = KP(0).PA.X + Kui.KuiLg
            Dim sy_min#
            sy_min = KP(0).PA.Y
            ' The node's own coordinates replace the values set just above and are the ones used
            ' for drawing and printing.
            sx_min = FlamePara.FSetten(hi_No).x
            sy_min = FlamePara.FSetten(hi_No).y

            'その他のパラメータ
            '３矢印,ベクトル量に関するもの
            Dim msz As Integer = 300, msz0 As Integer = 50
            Dim ysig As Integer = 100
            Dim yr As Integer = 150

            '寸法表示に関するもの
            Dim fx2 As Integer = 50

            '変換座標
            Dim t_x As Integer
            Dim t_y As Integer

            Dim ky As Integer
            Dim sig As Integer
            ' t_x and t_y are the load node's plot position. The arrows start ysig units above it,
            ' and the text block starts 250 units right of it and 350 units above it.
            t_x = sx + Int((sx_min - x_min) * z_scl)
            t_y = sy - Int((sy_min - y_min) * z_scl)
            sig = t_x + yr + 100
            ky = t_y - ysig - msz + fx2

            '最初の節点に作用している点荷重を表示
            If Math.Abs(hin_v) >= 0.0001 Then
                ' Positive and negative V print the same two end points, 300 units apart
                ' vertically above the node, in opposite order, so the arrow points the other way.
                If hin_v > 0 Then
                    y1 = t_x
                    y2 = t_y - ysig
                    x1 = y1
                    x2 = y2 - msz
                    PrintLine(fp, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                                       x1, x2, y1, y2, msz0, msz0))
                    ' x1 and y1 are both t_x here, so the V label sits 50 units left of the arrow
                    ' and 50 units below its upper end.
                    x1 = (x1 + y1) / 2 - fx2 : x2 = x2 + fx2
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        x1, x2, fx2, fx2))
                    PrintLine(fp, "V")
                Else
                    y1 = t_x
                    y2 = t_y - ysig
                    x1 = y1
                    x2 = y2 - msz
                    PrintLine(fp, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                                        y1, y2, x1, x2, msz0, msz0))
                    x1 = (x1 + y1) / 2 - fx2 : x2 = x2 + fx2
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        x1, x2, fx2, fx2))
                    PrintLine(fp, "V")
                End If
            End If

            If Math.Abs(hin_h) >= 0.0001 Then
                ' H arrows run 300 units to the left (positive) or right (negative) and end at the
                ' point above the node, with the label near the far end.
                If hin_h > 0 Then
                    y1 = t_x
                    y2 = t_y - ysig
                    x1 = y1 - msz
                    x2 = y2
                    PrintLine(fp, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                                        x1, x2, y1, y2, msz0, msz0))
                    x1 = x1 : x2 = x2
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        x1, x2, fx2, fx2))
                    PrintLine(fp, "H")
                Else
                    y1 = t_x
                    y2 = t_y - ysig
                    x1 = y1 + msz
                    x2 = y2
                    PrintLine(fp, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                                                            x1, x2, y1, y2, msz0, msz0))
                    x1 = x1 - fx2 / 2 : x2 = x2
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                                            x1, x2, fx2, fx2))
                    PrintLine(fp, "H")
                End If
            End If

            ' The moment symbol is a P record with three points: end points yr to the right and
            ' left of the point above the node, and that point itself. An arrowhead Y record at
            ' the right end (positive) or the left end (negative) shows the sign.
            x1 = t_x
            y1 = t_y - ysig
            Dim hp_ang% = 0
            If Math.Abs(hin_m) >= 0.0001 Then
                If hin_m > 0 Then
                    key_v = x1 + (yr * Math.Cos(KyohekiCal1.Radians(hp_ang)))
                    key_h = y1 + (yr * Math.Sin(KyohekiCal1.Radians(hp_ang)))

                    s1 = x1 - (yr * Math.Cos(KyohekiCal1.Radians(hp_ang)))
                    s2 = key_h
                    PrintLine(fp, String.Format("P {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                        key_v, key_h, x1, y1, s1, s2))

                    ' The arrowhead tail is taken 25 degrees off the arc's start angle, so it sits
                    ' just beside the end point.
                    s1 = x1 + (yr * Math.Cos((KyohekiCal1.Radians(hp_ang - 25))))
                    s2 = y1 + (yr * Math.Sin((KyohekiCal1.Radians(hp_ang - 25))))
                    PrintLine(fp, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                            s1, s2, key_v, key_h, msz0, msz0))

                    key_v = x1 + yr - fx2 / 2 : key_h = y1 - yr + fx2
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                                            key_v, key_h, fx2, fx2))
                    PrintLine(fp, "M")
                Else
                    key_v = x1 + (yr * Math.Cos(KyohekiCal1.Radians(hp_ang)))
                    key_h = y1 + (yr * Math.Sin(KyohekiCal1.Radians(hp_ang)))

                    s1 = x1 - (yr * Math.Cos(KyohekiCal1.Radians(hp_ang)))
                    s2 = key_h
                    PrintLine(fp, String.Format("P {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                        key_v, key_h, x1, y1, s1, s2))

                    key_v = x1 - (yr * Math.Cos((KyohekiCal1.Radians(hp_ang - 25))))
                    key_h = y1 + (yr * Math.Sin((KyohekiCal1.Radians(hp_ang - 25))))
                    PrintLine(fp, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                                       key_v, key_h, s1, s2, msz0, msz0))

                    key_v = x1 - yr : key_h = y1 - yr + fx2
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                            key_v, key_h, fx2, fx2))
                    PrintLine(fp, "M")
                End If
            End If

            '始点に作用している点荷重の文字表示
            key_v = sig : key_h = ky
            ' Text block of four lines: the node number with coordinates, then V, H and M, each
            ' one 50 units lower than the one before.
            PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                                    key_v, key_h, fx2, fx2))
            If hi_No >= 0 Then
                PrintLine(fp, "節点番号" & hi_No + 1 & " (" & Format(sx_min, "0.000") & ", " & Format(sy_min, "0.000") & ")")
            Else
                PrintLine(fp, "作用座標" & " (" & Format(sx_min, "0.000") & ", " & Format(sy_min, "0.000") & ")")
            End If

            key_h = key_h + fx2
            PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                                    key_v, key_h, fx2, fx2))
            PrintLine(fp, "V = " & Format(hin_v, "0.000") & "kN")
            key_h = key_h + fx2
            PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                                    key_v, key_h, fx2, fx2))
            PrintLine(fp, "H = " & Format(hin_h, "0.000") & "kN")
            key_h = key_h + fx2
            PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                                    key_v, key_h, fx2, fx2))
            PrintLine(fp, "M = " & Format(hin_m, "0.000") & "kN･m")

        End If

        '地盤強度の係数直線を追加する----------------------------
        If DFlg = 1 And Mode = 0 Then
            ' The ground lines are drawn only for the model drawing (DFlg 1, Mode 0) and only when
            ' P(22) of the case is 1. Each Plk_Kaiseki entry is a polyline of NP points.
            If Kento(KNo).P(22) = 1 Then
                For j As Integer = 0 To Kui.RetuN - 1
                    For k As Integer = 0 To PZY_for_MSVR(KNo, j).KN - 1
                        tx = sx + Int((Plk_Kaiseki(KNo, j, k).P(0).X + _
                            Plk_Kaiseki(KNo, j, k).GX - x_min) * z_scl)
                        ' This assignment replaces the one above, so the x value that takes effect
                        ' leaves out GX, while the y value adds GY.
                        tx = sx + Int((Plk_Kaiseki(KNo, j, k).P(0).X - x_min) * z_scl)
                        ty = sy - Int((Plk_Kaiseki(KNo, j, k).P(0).Y + _
                            Plk_Kaiseki(KNo, j, k).GY - y_min) * z_scl)
                        For L As Integer = 1 To Plk_Kaiseki(KNo, j, k).NP - 1
                            x1 = sx + Int((Plk_Kaiseki(KNo, j, k).P(L).X + _
                                Plk_Kaiseki(KNo, j, k).GX - x_min) * z_scl)
                            x1 = sx + Int((Plk_Kaiseki(KNo, j, k).P(L).X - x_min) * z_scl)
                            y1 = sy - Int((Plk_Kaiseki(KNo, j, k).P(L).Y + _
                                Plk_Kaiseki(KNo, j, k).GY - y_min) * z_scl)
                            PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                tx, ty, x1, y1))
                            ' Moving the start to the previous end links the segments into one
                            ' continuous line.
                            tx = x1
                            ty = y1
                        Next
                    Next
                Next
            End If
        End If

        ' Leaves 100 units of margin, so the largest diagram offset stops short of the nearest
        ' frame edge.
        d_min = max_d - 100
    End Sub

    ''' <summary>
    ''' Draws the support or joint symbol at plot point (px, py) for joint code han. Code 3 gives an
    ''' A record plus optional spring zigzags, code 1 gives a triangle below the point, code 0 gives
    ''' a short base line with four slanted ticks below it, and any other code draws nothing.
    ''' </summary>
    Private Sub mkp_zmn_frm_ketsugo(ByVal fp%, _
                                    ByVal px%, ByVal py%, _
                                    ByVal han%, ByVal sw_kv%, ByVal sw_kh%, _
                                    ByVal Mode%, ByVal Hou%)
        '部材の結合方法を作成して行く。

        If han = 3 Then
            PrintLine(fp, String.Format("A {0,4} {1,4} 15 2", _
                                              px, py))
            ' Vertical spring: a 55-unit stem below the point, then a zigzag that alternates 40
            ' units left and right every 20 units, ending 175 units below the point.
            If sw_kv <> 0 Then
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                            px, py, _
                                            px, py + 55))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px, py + 55, _
                            px - 40, py + 55 + 10))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px - 40, py + 55 + 10, _
                            px + 40, py + 55 + 30))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px + 40, py + 55 + 30, _
                            px - 40, py + 55 + 50))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px - 40, py + 55 + 50, _
                            px + 40, py + 55 + 70))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px + 40, py + 55 + 70, _
                            px - 40, py + 55 + 90))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px - 40, py + 55 + 90, _
                            px + 40, py + 55 + 110))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px + 40, py + 55 + 110, _
                            px, py + 55 + 120))
            End If

            'hiが多い時はsw_kv = 1として、下方の梁に変化する(10月27日)
            If sw_kh <> 0 And Mode = 1 Then
                ' The horizontal spring is drawn only for Mode 1. Hou 0 draws it to the right with
                ' a 100-unit stem, and any other Hou draws it to the left with a 55-unit stem.
                ' Both use the same 120-unit zigzag.
                Dim wid_z%
                If Hou = 0 Then
                    wid_z = 100
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                             px, py, _
                             px + wid_z, py))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z, py, _
                                px + wid_z + 10, py - 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z + 10, py - 40, _
                                px + wid_z + 30, py + 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z + 30, py + 40, _
                                px + wid_z + 50, py - 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z + 50, py - 40, _
                                px + wid_z + 70, py + 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z + 70, py + 40, _
                                px + wid_z + 90, py - 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z + 90, py - 40, _
                                px + wid_z + 110, py + 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + wid_z + 110, py + 40, _
                                px + wid_z + 120, py))
                Else
                    wid_z = 55
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                             px, py, _
                             px - wid_z, py))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - wid_z, py, _
                                px - (wid_z + 10), py - 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - (wid_z + 10), py - 40, _
                                px - (wid_z + 30), py + 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - (wid_z + 30), py + 40, _
                                px - (wid_z + 50), py - 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - (wid_z + 50), py - 40, _
                                px - (wid_z + 70), py + 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - (wid_z + 70), py + 40, _
                                px - (wid_z + 90), py - 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - (wid_z + 90), py - 40, _
                                px - (wid_z + 110), py + 40))
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - (wid_z + 110), py + 40, _
                                px - (wid_z + 120), py))
                End If
            End If
        Else
            ' Triangle with its apex at the point and a base 40 units wide, 35 units below.
            If han = 1 Then
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px, py, _
                            px - 20, py + 35))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px, py, _
                            px + 20, py + 35))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                            px - 20, py + 35, _
                            px + 20, py + 35))
            ElseIf han = 0 Then
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                px - 20, py, _
                px + 20, py))

                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        px - 15, py, _
                                        px - 25, py + 26))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        px - 5, py, _
                                        px - 15, py + 26))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        px + 5, py, _
                                        px - 5, py + 26))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                        px + 15, py, _
                                        px + 5, py + 26))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plots the diagram along each pile row of case KNo. The axis runs from the pile head to its
    ''' tail. At every 0.05 of length along the pile, the value comes from Lagrange interpolation of
    ''' the MoSn_1m data. The largest values, or the head displacement, are labeled.
    ''' </summary>
    Private Sub mkp_zmn_frm_dmn_line(ByVal fp%, _
        ByVal KNo%, ByVal HeFlg%, ByVal WKetugo%)
        'モーメント図をプロットする。
        'HeFlg=0→モーメント図、1→変位図

        Dim u#
        Dim sx%, sy%
        Dim tmp_r_off%
        ' The origin has to match the one mkp_zmn_frm_line used, including z_gx, or the diagram
        ' would be shifted away from the drawn members.
        u = (x_max - x_min) / 2
        tmp_r_off = Int(u * z_scl)
        sx = 1200 - tmp_r_off
        sy = 6000
        sx = sx + z_gx

        ' A is the shared maximum from mkp_zmn_frm_dat_scl. When it is below 1e-4, as when KisoPtn
        ' is 0, every offset is skipped and the diagram collapses onto the pile axis.
        Dim A As Double = d_max(HeFlg)
        Dim B As Double = 0
        Dim title(1) As String
        title(0) = "モーメント"
        title(1) = "水平変位"

        Dim x0% = 0, y0% = 0, x1% = 0, y1% = 0
        Dim h%, g%, 内短径1%
        Dim ymdn1#, ymdn2#, dis#, dn#, sd#
        Dim mWSn1#, mdn1#, mdn2#
        Dim gsm As Integer

        ' B carries the x position of the previous pile head, so with KisoPtn 1 the heads sit at
        ' the running sum of the KuiKankaku spacings.
        For p As Integer = 0 To Kui.RetuN - 1
            内短径1 = 1
            Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara
            KuiDanmenPara.ini(KuiDanmenCal(KNo, p, 内短径1).SouN)
            KuiDanmenPara.Copy(KuiDanmenCal(KNo, p, 内短径1))

            Dim r_s As Double
            ' The pile length is the last KL station when CalPtn is 1 and 仮想固定点法Sw is 1. Otherwise
            ' it is fnlKuiChou of the row.
            If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                r_s = KuiDanmenCal(KNo, p, 1).MoSn_1m(WKetugo).KL(KuiDanmenCal(KNo, p, 1).MoSn_1m(WKetugo).N - 1)
            Else
                r_s = Kui.fnlKuiChou(p)
            End If

            Dim r_sita# = Kui.fnlKeisyakaku(p)
            Dim zu_s#
            ' zu_s gets no new value here when KisoPtn is neither 1 nor 2.
            If Jo.KisoPtn = 1 Then
                zu_s = B + Kui.KuiKankaku(p)
            ElseIf Jo.KisoPtn = 2 Then
                zu_s = B + Yaita.Umitankyori
            End If

            ' The tail lies r_s along the inclined pile from the head: x shifts by r_s times the
            ' sine and y by r_s times the cosine of the angle fnlKeisyakaku.
            Dim zu_sk# = zu_s - (r_s * Math.Sin(KyohekiCal1.Radians(r_sita)))
            Dim zu_sm# = KuiDanmenPara.MoSn_1m(WKetugo).DL(0)
            Dim zu_smk# = zu_sm - (r_s * Math.Cos(KyohekiCal1.Radians(r_sita)))

            'X軸下端からの距離に換算して位置を求める

            B = zu_s

            Dim ymax As Integer = KuiDanmenPara.MoSn_1m(WKetugo).N - 1
            Dim dns# = 0.05
            ' sd and dn are the unit x and y steps from head to tail in model units. For a
            ' vertical pile sd is 0 and dn is -1.
            u = Math.Sqrt((zu_s - zu_sk) ^ 2 + (zu_sm - zu_smk) ^ 2)
            dn = -(zu_sm - zu_smk) / u
            sd = -(zu_s - zu_sk) / u

            Dim max%
            ' Number of 0.05 steps. For a pile of length 12.3 this gives 246 steps, and the
            ' intermediate loop runs for steps 1 to 245.
            max = Int(r_s / dns)
            ymdn1 = zu_s
            mdn1 = zu_sm

            'モーメント図用に変換
            If HeFlg = 0 Then
                ' Moments are negated before plotting and negated back when printed, so the offset
                ' direction is the reverse of the moment's sign.
                mWSn1 = KuiDanmenPara.MoSn_1m(WKetugo).Mo(0)
                mWSn1 = -mWSn1
            ElseIf HeFlg = 1 Then
                mWSn1 = KuiDanmenPara.MoSn_1m(WKetugo).HenniH(0)
            End If

            ' x0 and y0 are the point on the pile axis, and x1 and y1 add the scaled value. An
            ' offset of d_min·value/A with value equal to A reaches d_min units.
            x0 = sx + Int((ymdn1 - x_min) * z_scl)
            y0 = sy - Int((mdn1 - y_min) * z_scl)

            '上記はすべて最初の値(頭部の値)をもとめた

            If mWSn1 > 999999999.99 Then
                ' Values above 999999999.99 are treated as invalid. The user is told, and 999.999
                ' is drawn in place of the value.
                MsgBox("検討ケース" & KNo + 1 & "、" & p + 1 & "列目 " _
                         & "杭頭" & title(HeFlg) & "に異常値があります。", MsgBoxStyle.Critical, "計算時エラー")
                mWSn1 = 999.999
            End If
            'x1,y1→力の大きさを純粋に表す座標

            If Math.Abs(A) < 0.0001 Then
                x1 = x0
                y1 = y0
            Else
                x1 = sx + Int((ymdn1 - x_min) * z_scl) + _
                    Int(d_min * mWSn1 / A * sd)
                y1 = sy - Int((mdn1 - y_min) * z_scl) + _
                    Int(d_min * mWSn1 / A * dn)
            End If
            ' The first segment joins the head on the axis to the head value, which closes the
            ' diagram at the top.
            PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                        x0, y0, x1, y1))
            x0 = x1 : y0 = y1

            '途中経過部の出力
            For l As Integer = 1 To max - 1
                ' Stations are measured from KL(0), while the axis position adds only dis·sd and
                ' dis·dn to the head, so the two agree when KL(0) is 0.
                dis = KuiDanmenPara.MoSn_1m(WKetugo).KL(0) + (l * dns)

                '添え字を求める
                Dim gs As Integer
                ' When dis falls in no interval, gs keeps the value from the previous station,
                ' which starts at 0.
                For gn As Integer = 0 To ymax - 1
                    If KuiDanmenPara.MoSn_1m(WKetugo).KL(gn) <= dis And dis <= KuiDanmenPara.MoSn_1m(WKetugo).KL(gn + 1) Then
                        gs = gn
                        Exit For
                    End If
                Next
                'X軸上端からの距離に換算して位置を求める
                ymdn2 = zu_s + (dis * sd)
                mdn2 = zu_sm + (dis * dn)

                ' The window starts one point before the interval. It starts at the interval for
                ' the first one, and two points before for the last one, so four points stay
                ' within 0..N-1. Example with ymax 10: gs 5 uses points 4..7, and gs 9 uses points
                ' 7..10.
                If gs = 0 Then
                    gsm = gs
                ElseIf gs = ymax - 1 Then
                    gsm = gs - 2
                Else
                    gsm = gs - 1
                End If
                If gsm < 0 Then gsm = 0

                Dim kaisu As Integer
                ' Up to four points are used. With only two data points (ymax 1), gsm 0 and kaisu
                ' 2 give a linear fit through both.
                If ymax >= 3 Then
                    kaisu = 4
                ElseIf ymax = 2 Then
                    kaisu = 3
                Else
                    kaisu = ymax
                End If

                If kaisu = 1 Then
                    gsm = 0
                    kaisu = 2
                End If

                'ラグランジュ補完用配列
                Dim x(3) As Double
                Dim y(3) As Double
                Dim k As Integer = 0
                Dim geta As Integer = 0
                ' For displacement, entries at or above 999999999 are left out and the rest are
                ' packed to the front. kaisu is then reduced by the number left out, so the
                ' interpolation sees only valid points.
                For n As Integer = 0 To kaisu - 1
                    If HeFlg = 0 Then
                        x(n) = KuiDanmenPara.MoSn_1m(WKetugo).KL(gsm + n)
                        y(n) = KuiDanmenPara.MoSn_1m(WKetugo).Mo(gsm + n)

                    ElseIf HeFlg = 1 Then
                        If KuiDanmenPara.MoSn_1m(WKetugo).HenniH(gsm + n) < 999999999 Then
                            x(k) = KuiDanmenPara.MoSn_1m(WKetugo).KL(gsm + n)
                            y(k) = KuiDanmenPara.MoSn_1m(WKetugo).HenniH(gsm + n)
                            k = k + 1
                        Else
                            geta = geta + 1
                        End If
                    End If
                Next
                kaisu = kaisu - geta

                ' After this call, mWSn1 serves as the interpolated value at dis, and for moments
                ' it is negated to match the head.
                Call Mdlモーメント変位図.jcal_Ragranju(kaisu, x, y, dis, mWSn1)
                If HeFlg = 0 Then
                    mWSn1 = -mWSn1
                End If
                If Math.Abs(A) < 0.0001 Then
                    x1 = x0
                    y1 = y0
                Else
                    x1 = sx + Int((ymdn2 - x_min) * z_scl) + _
                        Int(d_min * mWSn1 / A * sd)
                    y1 = sy - Int((mdn2 - y_min) * z_scl) + _
                        Int(d_min * mWSn1 / A * dn)
                End If
                ' Segments inside the pile use style field 6, while the closing segments at the
                ' head and at the maximum labels use 2.
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 6", _
                            x0, y0, x1, y1))
                x0 = x1 : y0 = y1
            Next

            '最後の部分
            ymdn2 = zu_sk
            ' The last segment runs to the tail axis point using the last interpolated value. The
            ' diagram is not closed back to the axis at the tail.
            mdn2 = zu_smk

            'x1,y1→力の大きさを純粋に表す座標
            If Math.Abs(A) < 0.0001 Then
                x1 = x0
                y1 = y0
            Else
                x1 = sx + Int((ymdn2 - x_min) * z_scl) + _
                    Int(d_min * mWSn1 / A * sd)
                y1 = sy - Int((mdn2 - y_min) * z_scl) + _
                    Int(d_min * mWSn1 / A * dn)
            End If
            PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 6", _
                        x0, y0, x1, y1))

            '最大値の表示を行う---------------------------------------------------

            '杭頭部デフォルト

            Dim angle As Integer
            ' The label angle follows the pile's tilt. With sd 0 the angle is 0. For a 10-degree
            ' tilt, sd is -0.1736, acos gives 80, and 80 - 90 = -10 wraps to 350.
            If HeFlg = 0 Then
                '梁回転角度　始点1600,6000の終点の角度　
                angle = Int(Math.Acos(-sd) * 180 / Math.PI) - 90
                If angle < 0 Then angle = angle + 360

                ' Two labels are drawn, for the part above GNo and the part below it.
                For kb As Integer = 1 To 2
                    ' When MmaxSw is 1, the stored position and value of the maximum are used.
                    ' Otherwise the larger absolute moment of the part's two end points is used,
                    ' and a tie goes to the later point.
                    If KuiDanmenPara.MoSn_1m(WKetugo).MmaxSw(kb) = 1 Then
                        ymdn1 = zu_s + (KuiDanmenPara.MoSn_1m(WKetugo).MmaxKL(kb) * sd)
                        mdn1 = zu_sm + (KuiDanmenPara.MoSn_1m(WKetugo).MmaxKL(kb) * dn)
                        mWSn1 = KuiDanmenPara.MoSn_1m(WKetugo).MmaxMo(kb)
                    Else
                        Dim mWSn3a As Integer
                        Dim mWSn3b As Integer
                        If kb = 1 Then
                            mWSn3a = 0
                            mWSn3b = KuiDanmenPara.MoSn_1m(WKetugo).GNo
                        Else
                            mWSn3a = KuiDanmenPara.MoSn_1m(WKetugo).GNo
                            mWSn3b = KuiDanmenPara.MoSn_1m(WKetugo).N - 1
                        End If

                        Dim mWSn3 As Integer
                        If Math.Abs(KuiDanmenPara.MoSn_1m(WKetugo).Mo(mWSn3a)) _
                               > Math.Abs(KuiDanmenPara.MoSn_1m(WKetugo).Mo(mWSn3b)) Then
                            mWSn3 = mWSn3a
                        Else
                            mWSn3 = mWSn3b
                        End If

                        ymdn1 = zu_s + (KuiDanmenPara.MoSn_1m(WKetugo).KL(mWSn3) * sd)
                        mdn1 = zu_sm + (KuiDanmenPara.MoSn_1m(WKetugo).KL(mWSn3) * dn)
                        mWSn1 = KuiDanmenPara.MoSn_1m(WKetugo).Mo(mWSn3)
                    End If
                    mWSn1 = -mWSn1
                    ymdn2 = ymdn1
                    mdn2 = mdn1

                    x0 = sx + Int((ymdn1 - x_min) * z_scl)
                    y0 = sy - Int((mdn1 - y_min) * z_scl)

                    If mWSn1 > 999999999.99 Then
                        MsgBox("検討ケース" & KNo + 1 & "、" & p + 1 & "列目 " _
                                 & "杭頭" & title(HeFlg) & "に異常値があります。", MsgBoxStyle.Critical, "計算時エラー")
                        mWSn1 = 999.999
                    End If
                    'x1,y1→力の大きさを純粋に表す座標
                    If Math.Abs(A) < 0.0001 Then
                        x1 = x0
                        y1 = y0
                    Else
                        x1 = sx + Int((ymdn1 - x_min) * z_scl) + _
                            Int(d_min * mWSn1 / A * sd)
                        y1 = sy - Int((mdn1 - y_min) * z_scl) + _
                            Int(d_min * mWSn1 / A * dn)
                    End If

                    ' Values under 1e-4 get no leader line and no label.
                    If Math.Abs(mWSn1) >= 0.0001 Then
                        PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2 ", _
                                        x0, y0, x1, y1))

                        h = CInt(x1 - (Int(msz0 * 0.2)))
                        g = CInt(y1 - (Int(msz0 * 0.2)))
                        PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} {4,3} 2", _
                                                h, g, msz0, msz0, angle))
                        ' The value is negated back to its original sign and printed with an
                        ' explicit plus or minus sign, three decimals, and a field width of 8.
                        PrintLine(fp, String.Format("{0,8:+0.000;-0.000;0.000}", -mWSn1))
                    End If
                Next
            Else
                ' For displacement only the head value (index 0) is labeled, and it is printed
                ' without negation.
                Dim p_n_i% = 0

                '梁回転角度　始点1600,6000の終点の角度　
                angle = Int(Math.Acos(-sd) * 180 / Math.PI) - 90
                If angle < 0 Then angle = angle + 360

                ymdn1 = zu_s + (KuiDanmenPara.MoSn_1m(WKetugo).KL(p_n_i) * sd)
                mdn1 = zu_sm + (KuiDanmenPara.MoSn_1m(WKetugo).KL(p_n_i) * dn)
                mWSn1 = KuiDanmenPara.MoSn_1m(WKetugo).HenniH(p_n_i)

                ymdn2 = ymdn1
                mdn2 = mdn1

                x0 = sx + Int((ymdn1 - x_min) * z_scl)
                y0 = sy - Int((mdn1 - y_min) * z_scl)

                If mWSn1 > 999999999.99 Then
                    MsgBox("検討ケース" & KNo + 1 & "、" & p + 1 & "列目 " _
                             & "杭頭" & title(HeFlg) & "に異常値があります。", MsgBoxStyle.Critical, "計算時エラー")
                    mWSn1 = 999.999
                End If
                'x1,y1→力の大きさを純粋に表す座標
                If Math.Abs(A) < 0.0001 Then
                    x1 = x0
                    y1 = y0
                Else
                    x1 = sx + Int((ymdn1 - x_min) * z_scl) + _
                        Int(d_min * mWSn1 / A * sd)
                    y1 = sy - Int((mdn1 - y_min) * z_scl) + _
                        Int(d_min * mWSn1 / A * dn)
                End If

                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2 ", _
                                                    x0, y0, x1, y1))

                h = CInt(x1 - (Int(msz0 * 0.2)))
                g = CInt(y1 - (Int(msz0 * 0.2)))
                PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} {4,3} 2", _
                                  h, g, msz0, msz0, angle))
                PrintLine(fp, String.Format("{0,8:+0.000;-0.000;0.000}", mWSn1))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets d_max(HeFlg) to the largest absolute moment or valid displacement over every pile row
    ''' and every point of the scanned cases. Cases 0 to 9 are scanned when Mode is 0, and only case
    ''' Get_Jou(1) otherwise. Cases whose Sw is False are skipped.
    ''' </summary>
    Private Sub mkp_zmn_frm_dat_scl(ByVal HeFlg%, _
                                    ByVal WKetugo%, Optional ByVal Mode% = 0)
        '杭全体モーメントや変位の最大値を得る。

        Dim w% = 1

        ' Reset first, so a scan that finds nothing, or KisoPtn 0, leaves 0 and the diagrams draw
        ' no offsets.
        d_max(HeFlg) = 0

        If Jo.KisoPtn <> 0 Then
            'モーメント図による最大値
            Dim st_No%, ed_No%
            If Mode = 0 Then
                st_No = 0
                ed_No = 9
            Else
                st_No = Get_Jou(1)
                ed_No = st_No
            End If
            ' Scanning all enabled cases, not just the one being drawn, gives every case's diagram
            ' the same scale, so equal values get equal offsets.
            For p As Integer = st_No To ed_No
                '調査対象
                If Kento(p).Sw Then
                    For v As Integer = 0 To Kui.RetuN - 1
                        ' The third index is always 1 (w), the same section set that
                        ' mkp_zmn_frm_dmn_line reads.
                        For y1 As Integer = 0 To KuiDanmenCal(p, v, w).MoSn_1m(WKetugo).N - 1
                            If HeFlg = 0 Then
                                If Math.Abs(KuiDanmenCal(p, v, w).MoSn_1m(WKetugo).Mo(y1)) _
                                                        > d_max(HeFlg) Then
                                    d_max(HeFlg) = Math.Abs(KuiDanmenCal(p, v, w).MoSn_1m(WKetugo).Mo(y1))
                                End If
                            Else
                                ' Displacements at or above 999999999 are invalid and are left
                                ' out, so they cannot set the scale.
                                If KuiDanmenCal(p, v, w).MoSn_1m(WKetugo).HenniH(y1) < 999999999 Then
                                    If Math.Abs(KuiDanmenCal(p, v, w).MoSn_1m(WKetugo).HenniH(y1)) _
                                                 > d_max(HeFlg) Then
                                        d_max(HeFlg) = Math.Abs(KuiDanmenCal(p, v, w).MoSn_1m(WKetugo).HenniH(y1))
                                    End If
                                End If
                            End If
                        Next
                    Next
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Sets the head point KP(0) and tail point KP(1) of KuiDisp(0) from the start point (SX, SY).
    ''' KisoPtn 2 places a vertical member of length YaitaChou at Umitankyori from SX. KisoPtn 0
    ''' leaves both points unchanged.
    ''' </summary>
    Private Sub SetKuiDisp_KP(ByVal SX As Double, ByVal SY As Double)
        '杭の節点表示数値を得る。

        If Jo.KisoPtn <> 0 Then
            Dim w_sx As Double = SX
            Dim w_sy As Double = SY

            If Jo.KisoPtn = 2 Then
                KuiDisp(0).KP(0).X = w_sx + Yaita.Umitankyori
                KuiDisp(0).KP(0).Y = w_sy

                KuiDisp(0).KP(1).X = w_sx + Yaita.Umitankyori
                KuiDisp(0).KP(1).Y = w_sy - Yaita.YaitaChou
            Else
                ' Each row adds its KuiKankaku to w_sx and overwrites the same two points, so
                ' after the loop they hold only the last row's head and tail.
                For I As Integer = 0 To Kui.RetuN - 1
                    w_sx = w_sx + Kui.KuiKankaku(I)

                    Dim r_s# = Kui.fnlKuiChou(I)
                    Dim r_sita# = KyohekiCal1.Radians(Kui.fnlKeisyakaku(I))

                    KuiDisp(0).KP(0).X = w_sx
                    KuiDisp(0).KP(0).Y = w_sy

                    ' The tail lies fnlKuiChou along the inclined pile, the same geometry used for
                    ' the tail in mkp_zmn_frm_dmn_line.
                    KuiDisp(0).KP(1).X = w_sx - (r_s * Math.Sin(r_sita))
                    KuiDisp(0).KP(1).Y = w_sy - (r_s * Math.Cos(r_sita))
                Next
            End If
        End If
    End Sub

End Module
