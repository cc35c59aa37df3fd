Partial Module Mdl解析図
    ''' <summary>
    ''' 検討条件図(PZK)：杭(矢板)の軸線、1列目(矢板)の土層境界と標高・Kh、杭頭の作用力(特性値)。
    ''' 杭頭は KP(0).PA に列間隔を足した位置(矢板は海側距離)。ファイル名を FNo に "$0" で書く。
    ''' </summary>
    Sub prn検討条件図(ByVal FNo%, ByVal KNo%)
        Dim FNumPZK% = FreeFile()
        Dim fn As String = "PK図" & KNo & ".pzk"
        FileOpen(FNumPZK, Kyo_PATH & "\" & fn, OpenMode.Output)
        PrintLine(FNumPZK, "検討条件図")
        PrintLine(FNumPZK, "46  64")
        mkp_zmn_frm_waku(FNumPZK, KNo, "検討条件図")

        '杭頭(hx,hy)と先端(px,py)
        Dim n% = If(Jo.KisoPtn = 2, 1, Kui.RetuN)
        Dim hx(n - 1), hy(n - 1), px(n - 1), py(n - 1) As Double
        ' wx walks across the rows from the reference point, so each pile head lies KuiKankaku(i)
        ' past the previous one, and the first lies KuiKankaku(0) past KP(0).PA.X.
        Dim wx# = KP(0).PA.X
        For i As Integer = 0 To n - 1
            hy(i) = KP(0).PA.Y
            If Jo.KisoPtn = 2 Then
                ' A sheet pile hangs vertically from its head, so its tip keeps the same x.
                hx(i) = wx + Yaita.Umitankyori : px(i) = hx(i) : py(i) = hy(i) - Yaita.YaitaChou
            Else
                wx += Kui.KuiKankaku(i)
                ' The tip is set back by length·sin and down by length·cos of the rake angle; a 10
                ' m pile at 30° ends 5 m behind and 8.66 m below its head.
                Dim r# = KyohekiCal1.Radians(Kui.fnlKeisyakaku(i))
                hx(i) = wx : px(i) = wx - Kui.fnlKuiChou(i) * Math.Sin(r) : py(i) = hy(i) - Kui.fnlKuiChou(i) * Math.Cos(r)
            End If
        Next
        Dim Dan As Kyo構造体.KuiDanmenPara = KuiDanmenCal(KNo, 0, 1)
        Dim xl# = Math.Min(hx.Min, px.Min), xr# = Math.Max(hx.Max, px.Max)
        ' The frame spans both the piles and row 0's soil layers, from the top of layer 0 to the
        ' bottom of the last one.
        Dim yt# = Math.Max(hy.Max, Dan.Lv上限(0)), yb# = Math.Min(py.Min, Dan.Lv下限(Dan.SouN - 1))
        ' The width is floored at a fifth of the height, so a lone vertical pile does not set an
        ' extreme horizontal scale; with height 20 and width 2, w is 4 and scl = min(650, 235) =
        ' 235.
        Dim w# = Math.Max(xr - xl, (yt - yb) * 0.2)
        Dim scl# = Math.Min(2600 / w, 4700 / Math.Max(yt - yb, 0.001))
        ' The real width, not w, is centred in the 2600-unit band that starts at 700.
        Dim ox# = 700 + (2600 - (xr - xl) * scl) / 2
        Dim gx As Func(Of Double, Integer) = Function(v As Double) CInt(ox + (v - xl) * scl)
        ' Plot y falls as elevation rises, and the lowest level yb lands at 6000.
        Dim gy As Func(Of Double, Integer) = Function(v As Double) CInt(6000 - (v - yb) * scl)

        '土層境界(地表面は実線、以深は破線)、左に標高、右に層番号とKh
        Dim top% = 1
        For k As Integer = 0 To Dan.SouN - 1
            If Dan.DosouFlg(k) = 0 Then Continue For
            ' Only the first flagged layer draws its upper boundary, as a solid line with its
            ' elevation.
            If top = 1 Then
                PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", 400, gy(Dan.Lv上限(k)), 3700, gy(Dan.Lv上限(k))))
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", 150, gy(Dan.Lv上限(k)) - 10, 50, 50))
                PrintLine(FNumPZK, String.Format("{0:+0.000;-0.000;0.000}", Dan.Lv上限(k)))
                top = 0
            End If
            PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 1 2", 400, gy(Dan.Lv下限(k)), 3700, gy(Dan.Lv下限(k))))
            PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", 150, gy(Dan.Lv下限(k)) - 10, 50, 50))
            PrintLine(FNumPZK, String.Format("{0:+0.000;-0.000;0.000}", Dan.Lv下限(k)))
            PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", 3200, (gy(Dan.Lv上限(k)) + gy(Dan.Lv下限(k))) \ 2 + 25, 50, 50))
            PrintLine(FNumPZK, (k + 1) & "層 Kh=" & Format(Dan.Khk(k), "0.0"))
        Next

        '杭(矢板)の軸線と列名
        For i As Integer = 0 To n - 1
            PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 3", gx(hx(i)), gy(hy(i)), gx(px(i)), gy(py(i))))
            ' Row names are shown only when there are several rows.
            If n > 1 Then
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", gx(hx(i)) - 100, gy(hy(i)) - 40, 50, 50))
                PrintLine(FNumPZK, (i + 1) & "列目")
            End If
        Next
        PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", 150, gy(hy(0)) - 10, 50, 50))
        PrintLine(FNumPZK, String.Format("{0:+0.000;-0.000;0.000}", hy(0)))

        '杭頭の作用力：水平力は1列目杭頭への矢印
        Dim H# = Kento(KNo).KuiH(0)
        If Math.Abs(H) >= 0.0001 Then
            Dim x0% = gx(hx(0)), y0% = gy(hy(0))
            ' The arrow starts 300 units before the head on the side H pushes from and ends at the
            ' head.
            PrintLine(FNumPZK, String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", If(H > 0, x0 - 300, x0 + 300), y0, x0, y0, 50, 50))
        End If
        Dim ky% = 650
        For Each s As String In {"H = " & Format(H, "0.000") & "kN", "V = " & Format(Kento(KNo).KuiV(0), "0.000") & "kN", "M = " & Format(Kento(KNo).KuiM(0), "0.000") & "kN･m"}
            PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", 300, ky, 50, 50))
            PrintLine(FNumPZK, s)
            ky += 80
        Next
        FileClose(FNumPZK)

        ' The plot file is referenced in report FNo under the "$0" tag.
        PrintLine(FNo, "$0                  " & fn)
    End Sub
End Module
