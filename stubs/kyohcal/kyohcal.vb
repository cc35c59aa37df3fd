' Stand-in for kyohcal.exe, the design calculation engine. It is not the engine: it reads the
' A_DATA.CAL that the program writes (IO_VB.vb Write_重力式VC用CSVファイル_Stream) and answers in the
' format that Read_CFile_重力式 (IO.11.vb) and Read_CFile_杭式 (IO.7.vb) read, with values worked out
' plainly from the input:
'   self weight and buoyancy of the blocks (polygon areas, unit weights, water level = mean of the
'   case's buoyancy levels), inertia force = kh × weight, active earth pressure (Rankine, or
'   Mononobe-Okabe with kh in the seismic state) on the loaded side, residual water pressure, the
'   other concentrated and distributed loads; with 算定方式 入力値 the uplift, linear from the sea-side
'   pressure at the front toe to the land-side one at the back toe; their resultants and moments
'   about the case's check point; sliding (μΣV/ΣH), overturning (ΣMv/ΣMh) and the base pressures
'   (trapezoid or triangle) against the required values read; for the Bishop output H, q and 2b'.
'   Bearing capacity, wave, the uplift of the wave formula and passive pressure are not worked out
'   (the bearing check is written as not done; the passive pressure's resultant is written as 0).
' Usage: kyohcal [A_DATA.CAL]. The mode is the first value after ##検討条件##: 0 writes A_KEKKA.CAL,
' 1 (self weight for the natural period) writes W_KEKKA.CAL, beside the input. Exit code 1 on an
' error. The result is written in the system's text encoding, which is what VB's FileOpen reads.
Module kyohcal
    Structure P2
        Dim X, Y As Double
    End Structure

    ' One load of a case: resultant V, H (in the check direction), their moments about the check
    ' point, the pressure segments (upper level, pressure, lower level, pressure) and the
    ' horizontal forces with their heights above the check point.
    Class Load
        Public V, H, MV, MH As Double
        Public Segs As New List(Of Double())
        Public Q As New List(Of Double())
    End Class

    Dim Ln As String(), Pos As Integer
    ReadOnly Zen As String = "１２３４５"

    Function NextLine() As String
        Pos += 1
        Return Ln(Pos - 1)
    End Function

    Function Nums() As Double()
        Return NextLine().Split(","c).Select(Function(s) Val(s)).ToArray()
    End Function

    Function Num() As Double
        Return Nums()(0)
    End Function

    Function Seek(m As String) As Boolean
        Pos = Array.IndexOf(Ln, m) + 1
        Return Pos > 0
    End Function

    Function Main(args As String()) As Integer
        Dim inFile As String = If(args.Length > 0, args(0), "A_DATA.CAL")
        If Not File.Exists(inFile) Then inFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "A_DATA.CAL")
        Try
            Ln = File.ReadAllLines(inFile, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Dim outText As String = Calc()
            Dim mode As Integer = If(Seek("##検討条件##"), CInt(Num()), 0)
            Dim enc As System.Text.Encoding = New System.Text.UTF8Encoding(False)   'the program reads it with VB's FileOpen: UTF-8 under Mono
            File.WriteAllText(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(inFile)), If(mode = 0, "A_KEKKA.CAL", "W_KEKKA.CAL")), outText, enc)
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("kyohcal: " & ex.Message)
            Return 1
        End Try
    End Function

    Function Calc() As String
        Dim o As New System.Text.StringBuilder
        Seek("##バージョン##")
        o.AppendLine("##バージョン##").AppendLine(NextLine())

        ' Cases: index, name, F and state, load switches P(0..22), check point, water levels.
        Seek("##検討条件##")
        Dim mode As Integer = CInt(Num()), tenba As Double = Num(), teimen As Double = Num()
        NextLine() : NextLine()
        Dim cs As New List(Of Double())
        While Not Ln(Pos).StartsWith("##")
            Dim no As Double = Num()
            NextLine()
            Dim fj = Nums(), p = Nums(), kp = Nums(), dl = Nums(), fdl = Nums()
            NextLine() : NextLine()
            ' 0 index, 1 Hou (= 1 - F), 2 Jou, 3-4 check point, 5-6 DL(0), DL(1), 7-8 buoyancy levels, 9.. P
            cs.Add({no, 1 - fj(0), fj(1), kp(0), kp(1), dl(0), dl(1), fdl(0), fdl(1)}.Concat(p).ToArray())
        End While
        Seek("##計算条件##")
        NextLine()
        Dim kh = {Num(), Num(), Num()}, gw As Double = Num()
        Dim bishop As Boolean = Num() <> 0
        Dim encho As Double = Num()
        NextLine()
        Dim pile As Boolean = Num() <> 0

        ' Blocks: unit weights (saturated, wet, submerged), extension factor, outline.
        Seek("##ブロック条件##")
        NextLine()
        Dim blk As New List(Of Tuple(Of Double(), List(Of P2)))
        While Not Ln(Pos).StartsWith("##")
            NextLine() : NextLine()
            Dim tj = Nums()
            NextLine()
            Dim ex = Nums()
            NextLine()
            Dim n As Integer = CInt(Num()), pts As New List(Of P2)
            For i As Integer = 1 To n
                Dim xy = Nums()
                pts.Add(New P2 With {.X = xy(0), .Y = xy(1)})
            Next
            Dim f As Double = If(encho <> 0 AndAlso ex(1) > 0, ex(0) / ex(1), 1)
            blk.Add(Tuple.Create({tj(0) * f, tj(1) * f}, pts))
        End While

        ' Earth pressure data of the land side (written first) and the sea side.
        Seek("##土圧条件##")
        For i As Integer = 1 To 8 : NextLine() : Next
        Dim soil(1)() As Double
        For s As Integer = 1 To 0 Step -1
            Dim g = Nums(), phi As Double = Num()
            For i As Integer = 1 To 7 : NextLine() : Next
            Dim n As Integer = CInt(Num()), top As Double = Double.MinValue
            For i As Integer = 1 To n : top = Math.Max(top, Nums()(1)) : Next
            soil(s) = {g(1), g(2), phi, If(n > 0, top, Double.MinValue)}
        Next
        ' Surcharge of each case on the sea and the land side (kN/m2), on top of the soil.
        Dim omega(9)() As Double
        For i As Integer = 0 To 9 : omega(i) = Nums() : Next

        ' Other loads of each case: concentrated (5), distributed horizontal (3), vertical (3).
        Dim conc As New Dictionary(Of Integer, List(Of Double())), distH As New Dictionary(Of Integer, List(Of Double())), distV As New Dictionary(Of Integer, List(Of Double()))
        Seek("##他外力集中VH##")
        While Not Ln(Pos).StartsWith("##")
            Dim c As Integer = CInt(Num()), n As Integer = CInt(Num())
            conc(c) = New List(Of Double())
            For j As Integer = 1 To n
                NextLine()
                Dim hz = Nums()
                NextLine()
                conc(c).Add(hz.Concat(Nums()).ToArray())
            Next
        End While
        Seek("##他外力分布H##")
        NextLine()
        While Not Ln(Pos).StartsWith("##")
            Dim c As Integer = CInt(Num()), n As Integer = CInt(Num())
            distH(c) = New List(Of Double())
            For j As Integer = 1 To n
                NextLine()
                Dim m As Integer = CInt(Num()), lp As New List(Of Double)
                For k As Integer = 1 To m : lp.AddRange(Nums().Take(2)) : Next
                distH(c).Add(lp.ToArray())
            Next
        End While
        Seek("##他外力分布V##")
        While Not Ln(Pos).StartsWith("##")
            Dim c As Integer = CInt(Num()), n As Integer = CInt(Num())
            distV(c) = New List(Of Double())
            For j As Integer = 1 To n
                NextLine()
                Dim m As Integer = CInt(Num()), lp As New List(Of Double)
                For k As Integer = 1 To m : lp.AddRange(Nums().Take(2)) : Next
                distV(c).Add(lp.ToArray())
                NextLine()
            Next
        End While
        ' Uplift: the front and back toe (X, Y), the reduction, then for each case with P(8) its
        ' method (1 入力値) and the pressures at the front and the back toe.
        Seek("##揚圧力条件##")
        Dim toe = Nums(), upl As New Dictionary(Of Integer, Double())
        NextLine()
        For Each c In cs
            If c(9 + 8) <> 0 Then upl(CInt(c(0))) = Nums()
        Next
        Seek("##滑動##")
        Dim katu = Nums(), myu As Double = Num()
        Seek("##転倒##")
        Dim ten = Nums()
        Seek("##地盤反力##")
        Dim tansi = Nums(), baseB As Double = Num()
        Dim kuiLg As Double = 0, yaitaW As Double = 0, kuiSp As Double = 1
        If pile AndAlso Seek("##杭式/矢板式##") Then
            Pos += 2 : kuiSp = Num()
            Dim rn As Integer = CInt(Num())
            Pos += rn + 8
            kuiLg = Num() : yaitaW = Num()
        End If

        ' Self weight of every block once, for the centroid (natural period mode).
        Dim sw As Double = 0, swx As Double = 0, swy As Double = 0
        For Each b In blk
            Dim a As Double, gx As Double, gy As Double
            AreaG(b.Item2, a, gx, gy)
            sw += b.Item1(1) * a : swx += b.Item1(1) * a * gx : swy += b.Item1(1) * a * gy
        Next
        If mode <> 0 Then
            o.AppendLine("##堤体重心パラメータ##").AppendLine(Math.Max(cs.Count, 1).ToString())
            If cs.Count = 0 Then o.AppendLine("0," & F3(sw, swx, swy, sw))
            For Each c In cs
                Dim v2 As Double = sw
                If conc.ContainsKey(CInt(c(0))) Then
                    For j As Integer = 0 To conc(CInt(c(0))).Count - 1
                        If c(9 + 11 + j) <> 0 Then v2 += conc(CInt(c(0)))(j)(3)
                    Next
                End If
                o.AppendLine(CInt(c(0)) & "," & F3(sw, swx, swy, v2))
            Next
            Return o.ToString()
        End If

        For Each c In cs
            Dim no As Integer = CInt(c(0)), hou As Integer = CInt(c(1)), jou As Integer = Math.Min(Math.Max(CInt(c(2)), 0), 2)
            Dim xt As Double = c(3), yt As Double = c(4), P = Function(k As Integer) c(9 + k) <> 0
            Dim L As New SortedDictionary(Of Integer, Load)
            Dim wl As Double = (c(7) + c(8)) / 2

            ' Self weight (wet above the water level, saturated below), buoyancy, inertia.
            Dim lw As New Load, lu As New Load, li As New Load
            For Each b In blk
                Dim aa As Double, ax As Double, ay As Double, ab As Double, bx As Double, by As Double
                AreaG(Clip(b.Item2, wl, False), aa, ax, ay)
                AreaG(Clip(b.Item2, wl, True), ab, bx, by)
                Dim w As Double = b.Item1(1) * aa + b.Item1(0) * ab
                lw.V += w : lw.MV += b.Item1(1) * aa * Math.Abs(ax - xt) + b.Item1(0) * ab * Math.Abs(bx - xt)
                lu.V -= gw * ab : lu.MV -= gw * ab * Math.Abs(bx - xt)
                If w > 0 Then
                    Dim gy As Double = (b.Item1(1) * aa * ay + b.Item1(0) * ab * by) / w
                    li.H += kh(1) * w : li.MH += kh(1) * w * (gy - yt)
                    li.Q.Add({kh(1) * w, gy - yt})
                End If
            Next
            If P(0) Then L(0) = lw
            If P(1) Then L(1) = lu
            If P(2) AndAlso jou = 1 Then L(2) = li
            If P(5) Then L(5) = New Load

            ' Uplift given as input: a trapezoid from the front toe to the back toe, acting upward.
            If P(8) AndAlso upl.ContainsKey(no) AndAlso upl(no)(0) = 1 Then
                Dim pu As Double = upl(no)(1), ps As Double = upl(no)(2), ld As New Load
                ld.V = -(pu + ps) / 2 * Math.Abs(toe(2) - toe(0))
                If pu + ps <> 0 Then ld.MV = ld.V * Math.Abs(toe(0) + (toe(2) - toe(0)) * (pu + 2 * ps) / (3 * (pu + ps)) - xt)
                ld.Segs.Add({pu, ps, toe(0), toe(1), toe(2), toe(3)})
                L(8) = ld
            End If

            ' Active earth pressure of the loaded side down to the base, under the case's surcharge.
            Dim sl = soil(hou)
            If P(3) AndAlso sl(3) > teimen Then
                Dim ka As Double = Ka_(sl(2), If(jou = 1, Math.Atan(kh(0)), 0))
                Dim lvls As New List(Of Double) From {sl(3)}
                If c(5 + hou) < sl(3) AndAlso c(5 + hou) > teimen Then lvls.Add(c(5 + hou))
                lvls.Add(teimen)
                Dim le As New Load, sv As Double = omega(no)(hou)
                For i As Integer = 0 To lvls.Count - 2
                    Dim sv2 As Double = sv + If(lvls(i + 1) >= c(5 + hou), sl(0), sl(1)) * (lvls(i) - lvls(i + 1))
                    AddSeg(le, lvls(i), ka * sv, lvls(i + 1), ka * sv2, yt)
                    sv = sv2
                Next
                L(3) = le
            End If

            ' Residual water pressure: the difference of the water levels of the two sides.
            Dim hw As Double = c(5 + hou), lwv As Double = c(6 - hou)
            If P(9) AndAlso hw > lwv AndAlso hw > teimen Then
                Dim ls As New Load, lo As Double = Math.Max(lwv, teimen)
                AddSeg(ls, hw, 0, lo, gw * (hw - lo), yt)
                If lo > teimen Then AddSeg(ls, lo, gw * (hw - lo), teimen, gw * (hw - lo), yt)
                L(9) = ls
            End If

            ' Other loads: concentrated (horizontal P, X, Y then vertical P, X, Y), distributed.
            If conc.ContainsKey(no) Then
                For j As Integer = 0 To conc(no).Count - 1
                    If Not P(11 + j) Then Continue For
                    Dim e = conc(no)(j), ld As New Load
                    ld.H = e(0) : ld.MH = e(0) * (e(2) - yt) : ld.V = e(3) : ld.MV = e(3) * Math.Abs(e(4) - xt)
                    ld.Q.Add({e(0), e(2) - yt})
                    ld.Segs.Add(e)
                    L(11 + j) = ld
                Next
            End If
            If distH.ContainsKey(no) Then
                For j As Integer = 0 To distH(no).Count - 1
                    Dim e = distH(no)(j)
                    If Not P(16 + j) OrElse e.Length < 4 Then Continue For
                    Dim ld As New Load
                    For k As Integer = 0 To e.Length - 4 Step 2
                        If e(k) >= e(k + 2) Then AddSeg(ld, e(k), e(k + 1), e(k + 2), e(k + 3), yt) Else AddSeg(ld, e(k + 2), e(k + 3), e(k), e(k + 1), yt)
                    Next
                    L(16 + j) = ld
                Next
            End If
            If distV.ContainsKey(no) Then
                For j As Integer = 0 To distV(no).Count - 1
                    Dim e = distV(no)(j)
                    If Not P(19 + j) OrElse e.Length < 4 OrElse e(1) + e(3) = 0 Then Continue For
                    Dim ld As New Load
                    ld.V = (e(1) + e(3)) / 2 * Math.Abs(e(2) - e(0))
                    ld.MV = ld.V * Math.Abs(e(0) + (e(2) - e(0)) * (e(1) + 2 * e(3)) / (3 * (e(1) + e(3))) - xt)
                    ld.Segs.Add({e(0), e(1), e(2), e(3)})
                    L(19 + j) = ld
                Next
            End If

            Dim V As Double = L.Values.Sum(Function(x) x.V), H As Double = L.Values.Sum(Function(x) x.H)
            Dim MV As Double = L.Values.Sum(Function(x) x.MV), MH As Double = L.Values.Sum(Function(x) x.MH)
            Dim sg As Integer = If(pile AndAlso hou = 1, -1, 1)
            o.AppendLine("##Case番号##").AppendLine((no + 1).ToString())
            o.AppendLine("##胸壁##").AppendLine(F3(lw.V, -lu.V, lw.V + lu.V))
            If L.ContainsKey(2) Then o.AppendLine("##慣性力##").AppendLine(F3(li.H))
            For Each k In L.Keys
                Dim ld = L(k)
                If k = 3 OrElse k = 9 OrElse k >= 16 Then
                    o.AppendLine("##" & PName(k) & "##").AppendLine(ld.Segs.Count.ToString())
                    For Each s In ld.Segs
                        o.AppendLine(F3(s) & If(k = 3, "", ",0"))
                    Next
                ElseIf k = 8 Then
                    o.AppendLine("##揚圧力##").AppendLine("0," & F3(ld.Segs(0)))
                ElseIf k >= 11 Then
                    Dim e = ld.Segs(0)
                    o.AppendLine("##" & PName(k) & "##").AppendLine(F3(e(1), e(2), e(0), e(4), e(5), e(3)))
                End If
            Next

            ' Checks: value, required value, result (0 OUT, 1 OK, 2 not checked).
            Dim Hnt = Function(ok As Boolean, req As Double) If(req <= 0, 2, If(ok, 1, 0))
            Dim fs As Double = If(H > 0.001, myu * V / H, 0)
            o.AppendLine("##滑動##").AppendLine(F3(fs, katu(jou)) & "," & If(H > 0.001, Hnt(fs >= katu(jou), katu(jou)), 2))
            Dim ft As Double = If(MH > 0.001, MV / MH, 0)
            o.AppendLine("##転倒##").AppendLine(F3(ft, ten(jou)) & "," & If(MH > 0.001, Hnt(ft >= ten(jou), ten(jou)), 2))
            Dim bw As Double = baseB
            If bw <= 0 Then bw = blk.SelectMany(Function(t) t.Item2).Max(Function(q) q.X) - blk.SelectMany(Function(t) t.Item2).Min(Function(q) q.X)
            Dim p1 As Double = 0, p2 As Double = 0, xr As Double = If(V > 0, (MV - MH) / V, 0)
            If V > 0 AndAlso bw > 0 AndAlso xr > 0 AndAlso xr < bw Then
                Dim ec As Double = bw / 2 - xr
                If Math.Abs(ec) <= bw / 6 Then
                    p1 = V / bw * (1 + 6 * ec / bw) : p2 = V / bw * (1 - 6 * ec / bw)
                Else
                    p1 = 2 * V / (3 * Math.Min(xr, bw - xr))
                End If
            End If
            o.AppendLine("##堤体底面反力##").AppendLine(F3(p1, p2, tansi(jou), bw) & "," & If(p1 > 0, Hnt(p1 <= tansi(jou), tansi(jou)), If(V > 0, 0, 2)))
            o.AppendLine("##支持力##").AppendLine(F3(0, 0, 0, bw) & ",2")
            ' Bishop: H, q = ΣV/2b' on the effective width 2b' = B - 2|e|, and the eccentricity e.
            If bishop Then
                Dim b2 As Double = If(V > 0, Math.Max(0, bw - 2 * Math.Abs(bw / 2 - xr)), 0)
                Dim bp As String = F3(H, If(b2 > 0, V / b2, 0), b2, If(b2 > 0, bw / 2 - xr, 0))
                o.AppendLine("##Bishop用パラメータ##").AppendLine(bp)
                o.AppendLine("##Bishop用パラメータ部分係数##").AppendLine(bp)
            End If
            For Each k In L.Keys
                o.AppendLine("##合力" & PName(k) & "##").AppendLine(F3(L(k).V, sg * L(k).H, L(k).MV, sg * L(k).MH))
            Next
            o.AppendLine("##合力計##").AppendLine(F3(V, sg * H, MV, sg * MH))

            ' Pile and sheet-pile types: loads on the pile heads and the horizontal loads by height.
            If pile Then
                Dim kv As String = F3(V * kuiSp, sg * H * kuiSp, (MV - V * kuiLg) * kuiSp, If(Math.Abs(H) > 0.001, MH / H, 0))
                o.AppendLine("##杭結果##").AppendLine(kv).AppendLine(kv)
                For Each k In L.Keys
                    If L(k).Q.Count = 0 OrElse k = 0 OrElse k = 1 OrElse k >= 19 Then Continue For
                    o.AppendLine("##" & If(k >= 16, "他分布" & Zen(k - 16), PName(k)) & "forQ##").AppendLine(L(k).Q.Count.ToString())
                    For Each q In L(k).Q
                        o.AppendLine(F3(q))
                    Next
                Next
                If yaitaW > 0 Then o.AppendLine("##矢板1枚当たり外力##").AppendLine(F3(V * yaitaW, sg * H * yaitaW, MV * yaitaW, sg * MH * yaitaW))
            End If
        Next
        Return o.ToString()
    End Function

    Function F3(ParamArray v As Double()) As String
        Return String.Join(",", v.Select(Function(d) Format(d, "0.000")))
    End Function

    Function PName(k As Integer) As String
        Select Case k
            Case 0 : Return "自重"
            Case 1 : Return "浮力"
            Case 2 : Return "慣性力"
            Case 3 : Return "主働土圧"
            Case 5 : Return "受働土圧"
            Case 8 : Return "揚圧力"
            Case 9 : Return "静水圧"
            Case 11 To 15 : Return "他集中" & Zen(k - 11)
            Case 16 To 18 : Return "他分布H" & Zen(k - 16)
            Case Else : Return "他分布V" & Zen(k - 19)
        End Select
    End Function

    ' A horizontal pressure segment from level lu (pressure pu) down to level ls (pressure ps).
    Sub AddSeg(ld As Load, lu As Double, pu As Double, ls As Double, ps As Double, yt As Double)
        Dim d As Double = lu - ls, f As Double = (pu + ps) / 2 * d
        ld.Segs.Add({lu, pu, ls, ps})
        If f = 0 Then Return
        Dim y As Double = ls + d * (ps + 2 * pu) / (3 * (pu + ps))
        ld.H += f : ld.MH += f * (y - yt)
        ld.Q.Add({f, y - yt})
    End Sub

    ' Active earth pressure coefficient of a vertical wall (wall friction and slope left out):
    ' Rankine for th = 0, Mononobe-Okabe for a seismic angle th = atan(kh).
    Function Ka_(phiDeg As Double, th As Double) As Double
        Dim phi As Double = phiDeg * Math.PI / 180
        Dim s As Double = Math.Sqrt(Math.Max(0, Math.Sin(phi) * Math.Sin(phi - th) / Math.Cos(th)))
        Return Math.Cos(phi - th) ^ 2 / (Math.Cos(th) ^ 2 * (1 + s) ^ 2)
    End Function

    ' The part of a polygon below (or above) a level.
    Function Clip(pts As List(Of P2), lv As Double, below As Boolean) As List(Of P2)
        Dim r As New List(Of P2)
        For i As Integer = 0 To pts.Count - 1
            Dim a = pts(i), b = pts((i + 1) Mod pts.Count)
            Dim ia As Boolean = If(below, a.Y < lv, a.Y >= lv), ib As Boolean = If(below, b.Y < lv, b.Y >= lv)
            If ia Then r.Add(a)
            If ia <> ib Then r.Add(New P2 With {.X = a.X + (b.X - a.X) * (lv - a.Y) / (b.Y - a.Y), .Y = lv})
        Next
        Return r
    End Function

    Sub AreaG(p As List(Of P2), ByRef a As Double, ByRef gx As Double, ByRef gy As Double)
        Dim s As Double = 0, cx As Double = 0, cy As Double = 0
        For i As Integer = 0 To p.Count - 1
            Dim q = p((i + 1) Mod p.Count), cr As Double = p(i).X * q.Y - q.X * p(i).Y
            s += cr : cx += (p(i).X + q.X) * cr : cy += (p(i).Y + q.Y) * cr
        Next
        If Math.Abs(s) < 0.000000001 Then a = 0 : gx = 0 : gy = 0 : Return
        gx = cx / (3 * s) : gy = cy / (3 * s) : a = Math.Abs(s / 2)
    End Sub
End Module
