' Loads a table of chart definitions into the shared Fdm array and uses one entry to write a text
' drawing file that plots thickness t across the page against a percentage or a raw Z value up the
' page. r_yit_fdm must run first so that Get_Fdm_Index can find the entry whose number equals yno.
' p_yit_hyo then maps every data value to page units through zcal_icvt, using module fields for
' the page origin, the rotation and the character size. It writes one record for the frame and for
' each grid line, label, α reference line and data point.
Imports System.IO
Imports System.Math

Module Mdl矢板グラフ

    ''' <summary>
    ''' Page origin (ZX, ZY) and rotation cosine and sine (CS, SN) passed to zcal_icvt; p_yit_hyo
    ''' sets them to 500, 2500 and an unrotated 1, 0 on each call.
    ''' </summary>
    Dim ZX, ZY, CS, SN As Double
    ''' <summary>
    ''' Character height (MZT) and width (MZY) in page units, both 60; they set the label sizes and
    ''' the text placement offsets.
    ''' </summary>
    Dim MZT, MZY As Integer

    ''' <summary>
    ''' Returns -1 when no Fdm entry has number yno and 0 after writing the file. fsw = 0 plots
    ''' percentages of BfZZ; any other value plots raw values and adds a percentage scale on the
    ''' left. t1, MfZZ and AfZZ need at least SouN entries, and Yalf needs five.
    ''' </summary>
    Public Function p_yit_hyo(PZKFName As String, yno As Integer, _
                                  BfZZ As Double, _
                                  SouN As Integer, _
                                  AfZZ() As Double, _
                                  MfZZ() As Double, _
                                  t1() As Double, _
                                  Yalf() As Double, _
                                  fsw As Integer) As Object

        Dim fno, i As Integer : Dim fnm As String
        Dim FTM(4) As Double
        Dim xmin, xmax, xpit, xbun As Integer
        Dim ymin, ymax, ypit, ybun As Integer

        Dim PTpoint As Integer
        Dim XP1, XP2, YP1, YP2 As Double
        Dim FXP1, FXP2, FYP1, FYP2 As Double

        Dim fn, cal As String
        Dim wXP1, wYP1 As Double
        Dim MojiYY As Integer
        Dim XX, YY, Rd, Kdo As Double
        Dim BfX, BfY As Double
        Dim MojiXX2 As Double

        '初期選択データの読み込み
        Dim num As Integer = Get_Fdm_Index(yno, Fdm)
        If num < 0 Then
            Return -1
        End If

        fno = Fdm(num).no
        fnm = Fdm(num).nm
        ' The Fdm t* fields fill the x* locals and become the vertical axis, while the y* fields
        ' drive the horizontal axis; every zcal_icvt call passes the y value first to match.
        xmin = Fdm(num).tmin
        xmax = Fdm(num).tmax
        xpit = Fdm(num).tpit
        xbun = Fdm(num).tbun
        ymin = Fdm(num).ymin
        ymax = Fdm(num).ymax
        ypit = Fdm(num).ypit
        ybun = Fdm(num).ybun
        ' The five alf values are the horizontal positions where the α reference lines end.
        For i = 0 To 4
            FTM(i) = Fdm(num).alf(i)
        Next

        PTpoint = 0


        ' Widens the horizontal range so the largest thickness fits: t1 = {12.3, 27.4} gives
        ' PTpoint 13, then 28, and a ymax of 25 is raised to 28.
        For i = 0 To SouN - 1
            If PTpoint < t1(i) Then
                PTpoint = CInt(Ceiling(t1(i)))
            End If
        Next

        If ymax < PTpoint Then
            ymax = PTpoint
        End If

        '座標関連の変数調整
        Dim xyz As New zm_joken
        xyz.ini()

        ' The plot runs from page x 500 to 3800 and from page y 2500 (bottom) to 300 (top), so
        ' larger values get a smaller page y.
        FXP1 = 500 : FXP2 = 3800 : FYP1 = 2500 : FYP2 = 300

        xyz.zx = ymin
        xyz.zy = xmin
        ZX = 500
        ZY = 2500
        CS = 1
        SN = 0

        MZY = 60
        MZT = 60

        ' Page units per data unit; kscl is negative. For example, ymin 0 and ymax 33 give lscl
        ' 100, and xmin 0 and xmax 110 give kscl -20, so the data point (10, 50) maps to page
        ' (1500, 1500). An equal min and max gives an infinite scale.
        xyz.lscl = ((FXP2 - FXP1) / (ymax - ymin))
        xyz.kscl = ((FYP2 - FYP1) / (xmax - xmin))
        '書込みテーブル作成

        Dim wf As Integer

        ' The file is created in Kyo_PATH. Its first line is the name and title and its second a
        ' fixed pair; letter-coded records follow: Q with the plot's two corners, L for a segment,
        ' and K for a text position and size followed by the text on the next line.
        wf = FreeFile() '出力ファイル番号を設定
        FileOpen(wf, Kyo_PATH & "\" & PZKFName, OpenMode.Output) ' ファイルをオープン
        PrintLine(wf, PZKFName & "  腐食後矢板の断面表")

        PrintLine(wf, "46" & "  " & "28")

        Call zcal_icvt(ymin, xmin, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
        Call zcal_icvt(ymax, xmax, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP2, YP2)

        PrintLine(wf, String.Format("Q {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(XP2), CInt(YP2)))

        '座標の格子線表示
        'x方向
        Dim wx1 As Integer
        Dim wXpit As Double

        ' ybun minor steps per ypit across the horizontal range. A range of 30 with ypit 10 and
        ' ybun 2 gives 6 steps of 5, so lines fall at 0, 5, …, 30 and labels at 0, 10, 20, 30.
        wx1 = CInt(ybun * ((ymax - ymin) / ypit))
        wXpit = ypit / ybun

        wXP1 = ymin
        Dim n_wx1 As Integer
        For n_wx1 = 0 To wx1

            If n_wx1 <> 0 Or n_wx1 <> wx1 Then
                Call zcal_icvt(wXP1, xmin, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
                Call zcal_icvt(wXP1, xmax, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP2, YP2)
                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(XP2), CInt(YP2)))
            End If

            ' Only every ybun-th line gets a label, centred under its bottom end, because XP1 and
            ' YP1 still hold the xmin end.
            If n_wx1 Mod ybun = 0 Then
                cal = Format(wXP1, "0")
                MojiXX2 = Len(cal)
                BfX = XP1 - (MZY * 0.5 * MojiXX2 * 0.5)
                BfY = YP1 + (MZT + (MZT * 0.25))

                PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(BfX), CInt(BfY), MZT, MZY))
                PrintLine(wf, cal)

            End If

            wXP1 = wXP1 + wXpit
        Next

        Dim wy1 As Integer
        Dim wYpit As Double

        ' The vertical range uses the same scheme, with xbun minor steps per xpit.
        wy1 = CInt(xbun * ((xmax - xmin) / xpit))
        wYpit = xpit / xbun

        wYP1 = xmin

        Dim n_y1 As Integer
        For n_y1 = 0 To wy1

            If n_y1 <> 0 Or n_y1 <> wy1 Then
                Call zcal_icvt(ymin, wYP1, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
                Call zcal_icvt(ymax, wYP1, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP2, YP2)

                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(XP2), CInt(YP2)))
            End If

            If n_y1 Mod xbun = 0 Then
                cal = Format(wYP1, "0")
                MojiXX2 = Len(cal)
                ' Right-aligns the label a quarter character to the left of the line's left end
                ' and centres it vertically on the line.
                BfX = XP1 - (MZY * 0.5 * MojiXX2) - (MZY * 0.25)
                BfY = YP1 + MZT * 0.5
                PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(BfX), CInt(BfY), MZT, MZY))
                PrintLine(wf, cal)
            End If
            wYP1 = wYP1 + wYpit
        Next


        '図名の書き込み
        fn = fnm.Replace(Chr(&H22), "")

        ' The title depends on the entry number. 3 adds one prefix, 11 to 14 repeat the name three
        ' times and 6 to 8 four times, each with its own prefix; any other number uses the name
        ' alone, with the file's quotes already removed.
        If fno = 3 Then
            cal = "Ｋ" & fn
        Else
            If 10 < fno And fno < 15 Then
                cal = "Ｆ" & fn & "  ＮＫ" & fn & "  Ｋ" & fn
            Else
                If 5 < fno And fno < 9 Then
                    cal = "Ｆ" & fn & "  ＮＫ" & fn & "  Ｋ" & fn & "  ＳＫ" & fn
                Else
                    cal = fn
                End If
            End If
        End If

        MojiXX2 = 80
        MojiYY = Len(cal)
        ' Centres the title in 80-unit characters over the frame, 20 units left of 2150 per
        ' character, at page y 220.
        BfX = ((FXP1 + FXP2) * 0.5) - (MojiXX2 * MojiYY * 0.25)
        BfY = FYP2 - MojiXX2

        PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(BfX), CInt(BfY), CInt(MojiXX2), CInt(MojiXX2)))
        PrintLine(wf, cal)

        MojiXX2 = 70
        ' Places the horizontal-axis caption in 70-unit characters, 210 left of centre and 170
        ' below the frame.
        BfX = ((FXP1 + FXP2) * 0.5) - (MojiXX2 * 3)
        BfY = FYP1 + 100 + MojiXX2

        PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(BfX), CInt(BfY), CInt(MojiXX2), CInt(MojiXX2)))
        PrintLine(wf, "ｔ( mm )")


        ' Puts the vertical caption above the top-left corner at (300, 200); MojiXX2 stays 70 and
        ' is reused for the ratio captions below.
        BfX = FXP1 - 200
        BfY = FYP2 - 100
        PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(BfX), CInt(BfY), CInt(MojiXX2), CInt(MojiXX2)))

        Dim k2 As Integer
        If fsw = 0 Then
            PrintLine(wf, "η（％）")
        Else
            PrintLine(wf, "Ｚ(cm\U3/m)")

            'Z
            Call zcal_icvt(0, BfZZ, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, BfX, BfY)

            BfX = FXP1 - 250

            PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(BfX), CInt(BfY), CInt(BfX), CInt(FYP1)))

            k2 = 100

            ' Ticks step by 10 percent of BfZZ from 100 downward and stop once the value falls
            ' below xmin; BfZZ 2000 with xmin 1000 gives ticks 100 down to 50.
            While (k2 >= 0)

                XX = (BfZZ * k2 / 100)
                If XX < xmin Then
                    Exit While
                End If
                Call zcal_icvt(0, XX, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, wXP1, wYP1)

                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(BfX) - 50, CInt(wYP1), CInt(BfX), CInt(wYP1)))
                cal = k2
                MojiYY = Len(cal)

                ' Right-aligns the tick label to the left of the 50-unit tick.
                XP1 = BfX - 50 - (MojiYY * MZY * 0.5) - (MZY * 0.25)
                YP1 = wYP1 + (MZT * 0.5)

                PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(XP1), CInt(YP1), MZT, MZY))
                PrintLine(wf, cal)

                ' Only at the 100 tick, a two-line caption goes at page x 100, 140 and 35 units
                ' above the tick.
                If (k2 = 100) Then
                    XP1 = 100
                    YP1 = wYP1 - (MojiXX2 * 1.5) - (MojiXX2 * 0.5)
                    XP2 = 100
                    YP2 = wYP1 - (MojiXX2 * 0.5)

                    PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(XP1), CInt(YP1), CInt(MojiXX2), CInt(MojiXX2)))
                    PrintLine(wf, "Ｚ/Ｚ\D0")

                    PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(XP2), CInt(YP2), CInt(MojiXX2), CInt(MojiXX2)))
                    PrintLine(wf, "(％)")

                End If

                k2 = k2 + -10

            End While

        End If

        ' Every α line starts at the left edge at the unreduced value: 100 in percent mode and
        ' BfZZ otherwise.
        Dim Fys As Double
        If fsw = 0 Then
            Fys = 100
        Else
            Fys = BfZZ
        End If


        Call zcal_icvt(ymin, Fys, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, BfX, BfY)
        Dim fy As Double
        fy = 0

        For k2 = 0 To 4
            ' Each line ends at FTM(k2) across, at BfZZ less Yalf(k2) times FTM(k2); BfZZ 2000,
            ' Yalf 10 and FTM 50 give 1500, or 75 in percent mode.
            YY = -(Yalf(k2) * FTM(k2)) + BfZZ

            If fsw = 0 Then
                Fys = (YY / BfZZ * 100)
            Else
                Fys = YY
            End If
            Call zcal_icvt(FTM(k2), Fys, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)

            PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(BfX), CInt(BfY), CInt(XP1), CInt(YP1)))

            ' Labels come from fy, not from Yalf, and read α=0.0, 0.25, 0.5, 0.75, 1.0; the odd
            ' steps need two decimals.
            If k2 Mod 2 = 0 Then

                cal = "α=" & Format(fy, "0.0")
            Else
                cal = "α=" & Format(fy, "0.00")
            End If

            MojiXX2 = Len(cal)
            ' Turns the label to follow its line. It moves back half its estimated length along
            ' the line and a quarter character across it. The angle is negated because page y
            ' grows downward: a line falling 1000 over 1000 gives Rd = π/4 and an angle field of
            ' -45.
            Rd = Atan2(YP1 - BfY, XP1 - BfX)

            XP1 = XP1 - (Cos(Rd) * MojiXX2 * MZY * 0.5) + (Sin(Rd) * MZT * 0.25)
            YP1 = YP1 - (Sin(Rd) * MojiXX2 * MZY * 0.5) - (Cos(Rd) * MZT * 0.25)
            Kdo = Rd * 180 / PI

            PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} {4,4} 2", CInt(XP1), CInt(YP1), MZT, MZY, CInt(-Kdo)))
            PrintLine(wf, cal)

            fy = fy + 0.25

        Next
        '断面力データ

        If fsw = 0 Then

            Dim yyty As Double

            ' Each point gets a drop line to the bottom axis and one to the left axis. Its label
            ' sits at the point's page x and page y, so t1 12.34 with MfZZ 1500 of BfZZ 2000 reads
            ' "(12.3,75.00)".
            For k2 = 0 To SouN - 1

                yyty = (MfZZ(k2) / BfZZ * 100)

                Call zcal_icvt(t1(k2), xmin, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
                Call zcal_icvt(t1(k2), yyty, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, wXP1, wYP1)

                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(wXP1), CInt(wYP1)))
                XX = XP1

                Call zcal_icvt(ymin, yyty, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
                Call zcal_icvt(t1(k2), yyty, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, wXP1, wYP1)

                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(wXP1), CInt(wYP1)))
                YY = YP1

                PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(XX), CInt(YY), MZT, MZY))
                PrintLine(wf, "(" & Format(t1(k2), "0.0") & "," & Format(yyty, "0.00") & ")")
            Next

        Else

            ' Uses the same drop lines with MfZZ taken directly, but the label shows AfZZ rounded
            ' to a whole number.
            For k2 = 0 To SouN - 1

                Call zcal_icvt(t1(k2), xmin, xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
                Call zcal_icvt(t1(k2), MfZZ(k2), xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, wXP1, wYP1)

                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(wXP1), CInt(wYP1)))

                XX = XP1

                Call zcal_icvt(ymin, MfZZ(k2), xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, XP1, YP1)
                Call zcal_icvt(t1(k2), MfZZ(k2), xyz.zx, xyz.zy, CS, SN, xyz.lscl, xyz.kscl, ZX, ZY, wXP1, wYP1)

                PrintLine(wf, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", CInt(XP1), CInt(YP1), CInt(wXP1), CInt(wYP1)))

                YY = YP1

                PrintLine(wf, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", CInt(XX), CInt(YY), MZT, MZY))
                PrintLine(wf, "(" & Format(t1(k2), "0.0") & "," & Format(AfZZ(k2), "0") & ")")
            Next


        End If


        ' The early -1 return happens before the file is opened, so only this path has a file to
        ' close.
        FileClose(wf)

        Return (0)

    End Function


    ''' <summary>
    ''' Fills Fdm from index 0, one entry per non-comment line, and returns -1 with a message if the
    ''' file is missing. It switches the current drive and directory to Kyo_PATH so the bare file
    ''' name is found there, and CatalogSw picks which of the two files is read.
    ''' </summary>
    Public Function r_yit_fdm() As Integer

        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        Dim GET_YAITA_PATI As String
        GET_YAITA_PATI = "YAITA.FDM"

        If Yaita.CatalogSw <> 0 Then
            GET_YAITA_PATI = "YAITA00.FDM"
        End If


        If File.Exists(GET_YAITA_PATI) = False Then
            MsgBox(GET_YAITA_PATI & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return (-1)
        End If

        Dim rf As Integer
        rf = FreeFile()

        FileOpen(rf, GET_YAITA_PATI, OpenMode.Input)
        Dim index As Integer
        Dim buf As String = ""

        Try
        Do Until EOF(rf)
            buf = LineInput(rf)

            ' Lines starting with # are skipped. Every other line needs 15 comma fields: number,
            ' name, tmin, tmax, tpit, tbun, ymin, ymax, ypit, ybun, then five alf values. The name
            ' keeps any quotes, which p_yit_hyo strips.
            If buf(0) = "#" Then Continue Do
            Dim str As String() = buf.Split(","c)
            Fdm(index).no = CInt(str(0))
            Fdm(index).nm = str(1)
            ' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            Fdm(index).tmin = CInt(str(2))
            Fdm(index).tmax = CInt(str(3))
            Fdm(index).tpit = CInt(str(4))
            Fdm(index).tbun = CInt(str(5))
            Fdm(index).ymin = CInt(str(6))
            Fdm(index).ymax = CInt(str(7))
            Fdm(index).ypit = CInt(str(8))
            Fdm(index).ybun = CInt(str(9))
            For i As Integer = 0 To 4
                Fdm(index).alf(i) = CDbl(str(10 + i))
            Next
            index += 1

        Loop
        Finally
            ' Runs even when a conversion throws, so the file number is released while the
            ' exception still reaches the caller.
            FileClose(rf)
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Linear search that returns the position of the first entry whose number equals SNo, or -1 if
    ''' no entry matches.
    ''' </summary>
    Function Get_Fdm_Index(ByVal SNo As Integer, _
                           ByVal wfdm() As zm_kyit_fsk) As Integer
        Dim i, index As Integer
        index = -1

        For i = 0 To wfdm.Length - 1

            If SNo = wfdm(i).no Then
                index = i
                Exit For
            End If
        Next
        Get_Fdm_Index = index

    End Function

    ''' <summary>
    ''' Maps a data point to page units. It subtracts the data origin, rotates with X1 = x·cs + y·sn
    ''' and Y1 = y·cs − x·sn, scales each axis separately and adds the page origin. The results come
    ''' back through ax and ay, and the return value is always 0.
    ''' </summary>
    Function zcal_icvt(ByVal mx As Double, ByVal my As Double, _
                            ByVal zx As Double, ByVal zy As Double, _
                            ByVal cs As Double, ByVal sn As Double, _
                            ByVal scl1 As Double, ByVal scl2 As Double, _
                            ByVal kx As Double, ByVal ky As Double, _
                            ByRef ax As Double, ByRef ay As Double) As Integer

        Dim x0, y0, X1, Y1 As Double
        x0 = mx - zx
        y0 = my - zy

        X1 = x0 * cs + y0 * sn
        Y1 = y0 * cs - x0 * sn

        ax = kx + (X1 * scl1)
        ay = ky + (Y1 * scl2)

        Return (0)

    End Function

End Module
