' Stand-in for Pil_Create.exe, the pile analysis: Pil_Create <A_MSVResult*.csv>
' <A_PilResult*.csv>. It reads the file that IO.6.vb Write_MSVFile_Stream writes and answers in
' the format that Read_PilResult (IO.9.vb), Read_PilResultfor杭頭部 (IO.10.vb) and
' Read_PilResultfor設計震度 (Mdl設計震度.2.vb) read. It is not the maker's engine. Each pile row is an
' elastic beam along its axis on the Winkler springs of its layers (Kh·D, Kh by the layer's
' method, see KhOf), solved by the finite element method; its head springs K1–K4 (rotation held /
' displacement held) come from unit head displacements, its axial spring from Kv = a·Ap·E/l1 (a by
' the driving method, l1 the length in the ground) in series with the protruding part E·Ap/h and,
' for the H29 method, the tip spring kv·Ap (kv = α·E0/0.3·(B/0.3)^-¾). The cap takes the loads per
' longitudinal spacing: 変位法 (method 0) a rigid cap on the rows' head springs; フレーム (1) the
' superstructure as a beam (版厚 × spacing) on the rows, each pile an axial member on its tip
' spring; 仮想固定点 (5) the same with each pile fixed 1/β below the ground and no ground springs. The
' head displacements so found drive each pile's section forces, with the head rigid and (when
' compared) hinged. The frame model written is that model: cap nodes at the pile heads and the
' load point, pile nodes at the table pitch and the layer boundaries, nodal springs and members
' per spacing. β = (Kh·D/4EI)^¼ per layer; the mean β is taken over 1/β below the ground. For the
' natural-period files (設計震度, file kind 1 or 2) it writes the period of the structure under its
' weight as a horizontal load, or for the gravity type on the base and side springs (kv =
' E0/0.3·(Bv/0.3)^-¾, ks = λ·kv). Units: m, kN, kN/m³; E in kN/mm²; displacements in cm. Exit code
' 1 on an error (input missing or unreadable).
Module Pil_Create
    Dim Ln As String(), Pos As Integer
    Dim o As New System.Text.StringBuilder

    Class Row
        Public E, N, Pitch, X, Y, Len, C, S, Sh, Lx, Kf, Kt As Double, Tip, TipX As Integer
        Public Lay As New List(Of Double())
        Public Inp As Double() = {}
        Public Z As Double(), Kax As Double, TipK As Boolean
    End Class

    Class Res
        Public Z, W, T, M, S As Double()
    End Class

    Function Nums() As Double()
        Pos += 1
        Return Ln(Pos - 1).Split(","c).Select(Function(s) Val(s)).ToArray()
    End Function

    Function Num() As Double
        Return Nums()(0)
    End Function

    Function Seek(m As String) As Boolean
        Pos = Array.IndexOf(Ln, m) + 1
        Return Pos > 0
    End Function

    Function F3(ParamArray v As Double()) As String
        Return String.Join(",", v.Select(Function(d) Format(d, "0.000###")))
    End Function

    Function Main(args As String()) As Integer
        Try
            If args.Length < 2 Then Throw New ArgumentException("Pil_Create <A_MSVResult.csv> <A_PilResult.csv>")
            Ln = File.ReadAllLines(args(0), System.Text.Encoding.GetEncoding("Shift-JIS"))
            If Not Seek("##計算条件##") Then Throw New InvalidDataException(args(0) & ": ##計算条件## がありません")
            Calc()
            Dim enc As System.Text.Encoding = New System.Text.UTF8Encoding(False)   'the program reads it with VB's FileOpen: UTF-8 under Mono
            File.WriteAllText(args(1), o.ToString(), enc)
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("Pil_Create: " & ex.Message)
            Return 1
        End Try
    End Function

    Sub Calc()
        Dim kind As Integer = CInt(Num()), kiso As Integer = CInt(Num())
        Pos += 1
        Dim meth As Integer = CInt(Num()), jou As Integer = Math.Max(0, Math.Min(2, CInt(Num())))
        Dim hinge As Boolean = Num() <> 0
        Dim slab As Double = Num(), spacing As Double = Num(), y0 As Double = Num()
        Pos += 1
        Dim ec As Double = Num() * 1000000.0
        Dim lk = Nums(), ld = Nums(), al4 = Nums(), al5 = Nums(), xk As Double = Num()
        Dim atype As Integer = CInt(Num()), uchi As Integer = CInt(Num())
        Dim fk As Double = Nums()(0)
        If fk <= 0 Then fk = 1
        If spacing <= 0 Then spacing = 1

        ' Pile rows: modulus, piles per spacing, table pitch, position, length, inclination, layers.
        Dim rows As New List(Of Row)
        If kiso <> 0 AndAlso Seek("##杭条件##") Then
            Dim rn As Integer = CInt(Num())
            For i As Integer = 1 To rn
                Dim r As New Row With {.E = Num() * 1000000.0, .N = Num(), .Pitch = Num()}
                Dim xy = Nums()
                r.X = xy(0) : r.Y = xy(1) : r.Tip = CInt(xy(2))
                r.Len = Num()
                Dim th As Double = Num() * Math.PI / 180
                r.C = Math.Cos(th) : r.S = Math.Sin(th)
                Pos += 1
                Dim cz As Double = Num(), sn As Integer = CInt(Num())
                If sn > 0 Then Pos += 1
                For k As Integer = 1 To sn
                    Dim a = Nums()
                    ' d, A, I before and after corrosion: m, m², m⁴ (mm, cm², cm⁴ if larger)
                    For j As Integer = 2 To 3 : If a(j) > 10 Then a(j) /= 1000
                    Next
                    For j As Integer = 4 To 5 : If a(j) > 1 Then a(j) /= 10000
                    Next
                    For j As Integer = 6 To 7 : If a(j) > 0.1 Then a(j) /= 100000000.0
                    Next
                    If a(9) <> 0 Then a(14) = KhOf(a, If(a(12) = 5, al5(jou), al4(jou)), xk, cz - (r.Y - a(0) - a(1) / 2), r.E * a(6))
                    ' Depth and thickness are vertical: along the pile they are divided by cos θ.
                    a(0) /= r.C : a(1) /= r.C
                    r.Lay.Add(a)
                Next
                If r.N <= 0 Then r.N = 1
                rows.Add(r)
            Next
            If Seek("##断面力算出位置##") Then
                For Each r In rows
                    Dim n As Integer = CInt(Num())
                    If n > 0 Then r.Inp = Nums().Take(n).ToArray()
                Next
            End If
        End If
        ' Weight and centre of the structure for the natural period.
        Dim wgt As Double = 0, gxy As Double() = {0, 0}
        If kind > 0 AndAlso Seek("##加速度応答スペクトル諸元##") Then
            Pos += 4
            gxy = Nums() : wgt = Num()
        End If

        o.AppendLine("##計算時エラー##")
        Dim bad As Integer = rows.FindIndex(Function(r) Not r.Lay.Any(Function(a) a(14) > 0))
        If bad >= 0 Then
            o.AppendLine("1,βが計算できません," & bad)
            Return
        End If
        o.AppendLine("0,エラーなし")

        ' Ground reaction coefficients and β of every layer, mean β over 1/β below the ground.
        Dim bd As New List(Of Double)
        If rows.Count > 0 Then o.AppendLine("##地盤反力と特性値##").AppendLine(rows.Count & ",杭列数")
        For Each r In rows
            o.AppendLine(r.Lay.Count & ",層数")
            o.AppendLine("No,Lv上限,Lv下限,Kh特性値腐食前,Kh特性値腐食後,β特性値腐食前,β特性値腐食後,Kh設計用値腐食前,Kh設計用値腐食後,β設計用値腐食前,β設計用値腐食後,1/β腐食前,1/β腐食後,D")
            For k As Integer = 0 To r.Lay.Count - 1
                Dim a = r.Lay(k)
                Dim b0 As Double = Beta(a(14), a(2), r.E * a(6)), b1 As Double = Beta(a(14), a(3), r.E * a(7))
                o.AppendLine(k + 1 & "," & F3(r.Y - a(0) * r.C, r.Y - (a(0) + a(1)) * r.C, a(14), a(14), b0, b1, a(14) * fk, a(14) * fk, Beta(a(14) * fk, a(2), r.E * a(6)), Beta(a(14) * fk, a(3), r.E * a(7)), If(b0 > 0, 1 / b0, 0), If(b1 > 0, 1 / b1, 0), a(3)))
            Next
            Dim g As Integer = Ground(r), ab(3) As Double, kh(3) As Double
            For c As Integer = 0 To 3
                ab(c) = MeanBeta(r, g, If(c < 2, 1, fk), c Mod 2, kh(c))
            Next
            bd.Add(ab(3))
            o.AppendLine("平均β(特性値腐食前,特性値腐食後,設計用値腐食前,設計用値腐食後)").AppendLine(F3(ab))
            Dim a0 = r.Lay(g)
            o.AppendLine("β1(特性値腐食前,特性値腐食後,設計用値腐食前,設計用値腐食後)")
            o.AppendLine(F3(Beta(a0(14), a0(2), r.E * a0(6)), Beta(a0(14), a0(3), r.E * a0(7)), Beta(a0(14) * fk, a0(2), r.E * a0(6)), Beta(a0(14) * fk, a0(3), r.E * a0(7))))
            o.AppendLine("平均Kh特性値,平均Kh設計用値,D,I(腐食前、腐食後)").AppendLine(F3(kh(0), kh(2), a0(2), a0(6))).AppendLine(F3(kh(1), kh(3), a0(3), a0(7)))
        Next

        ' Axial springs, the tip spring, the a parameters and the virtual fixed point of every row.
        Dim kvs As New List(Of Double()), pa As New List(Of Double()), tips As New List(Of Double()), vf As New List(Of Double())
        For i As Integer = 0 To rows.Count - 1
            Dim r = rows(i), tl = r.Lay.Last()
            r.Sh = r.Lay(Ground(r))(0)
            Dim ea As Double = r.E * tl(5), dd As Double = tl(2), l1 As Double = Math.Max(r.Len - r.Sh, 0.001)
            Dim ldr As Double = If(dd > 0, l1 / dd, 0)
            Dim aa As Double = If(uchi = 0, 0.014 * ldr + 0.72, If(uchi = 1, 0.017 * ldr - 0.014, 0.01 * ldr + 0.36))
            Dim al As Double = If(tl(12) = 5, al5(jou), al4(jou)), e0 As Double = If(tl(12) = 5, tl(15), 2800 * tl(13)), kv0 As Double = al * e0 / 0.3
            Dim kb As Double = If(dd > 0, (dd / 0.3) ^ -0.75, 0), apt As Double = Math.PI * dd * dd / 4
            r.Kt = kv0 * kb * apt
            tips.Add({al, tl(13), e0, dd, kv0 * kb, kv0, kb, apt, r.Kt * r.N})
            pa.Add({ldr, l1, dd, aa})
            Dim kp = {If(r.Sh > 0.001, ea / r.Sh, 0), aa * ea / l1, If(atype = 2, r.Kt, 0)}
            Dim fl As Double = kp.Where(Function(v) v > 0).Sum(Function(v) 1 / v)
            Dim kv As Double = If(fl > 0, 1 / fl, 0)
            Dim b As Double = bd(i), lb As Double = If(b > 0, 1 / b, 0)
            vf.Add({r.Sh, b, lb, r.Sh + lb, r.Y - (r.Sh + lb) * r.C})
            r.Lx = r.Len : r.Kf = 1 : r.TipX = r.Tip
            If meth = 5 AndAlso b > 0 Then r.Lx = Math.Min(r.Sh + lb, r.Len) : r.Kf = 0 : r.TipX = 0
            r.Z = Mesh(r)
            r.TipK = meth <> 5 AndAlso r.Kt > 0 AndAlso (r.Tip = 2 OrElse atype = 2)
            r.Kax = If(meth = 0, kv, 1 / (Flex(r) + If(r.TipK, 1 / r.Kt, 0)))
            kvs.Add({kv * r.N, kp(0) * r.N, kp(1) * r.N, kp(2) * r.N})
        Next

        ' The cap: rigid on one node (変位法), or the superstructure beam over the nodes at the heads
        ' and the load point (the rows' centre). Loads per spacing; characteristic and design springs.
        Dim nt As Double = rows.Sum(Function(r) r.N), xc As Double = Math.Round(If(nt > 0, rows.Sum(Function(r) r.N * r.X) / nt, 0), 6)
        Dim xs As Double() = rows.Select(Function(r) Math.Round(r.X, 6)).Concat({xc}).Distinct().OrderBy(Function(v) v).ToArray()
        Dim frm As Boolean = meth <> 0 AndAlso slab > 0 AndAlso ec > 0
        Dim cx As Double() = If(frm, xs, {xc}), bm = {ec * spacing * slab, ec * spacing * slab ^ 3 / 12}
        Dim kc = rows.Select(Function(r) HeadK(r, 1)).ToList(), kd = rows.Select(Function(r) HeadK(r, fk)).ToList()
        Dim Run = Function(ks As List(Of Double()), hg As Boolean, h As Double, v As Double, m As Double) Cap(rows, ks, cx, Not frm, hg, bm, Node(cx, xc), h, v, m)
        Dim uk = Run(kc, False, lk(0), lk(1), lk(2))
        Dim ud = {Run(kd, False, ld(0), ld(1), ld(2)), Run(kd, True, ld(0), ld(1), ld(2))}
        Dim lc As Integer = 3 * Node(cx, xc)

        ' Section forces and displacements: head rigid, then hinged, from the head displacements.
        Dim hd As New List(Of Double())
        If rows.Count > 0 Then o.AppendLine("##断面力・変位##").AppendLine(If(hinge, 1, 0) & ",荷重ケース(0:杭頭剛結、1:杭頭ヒンジ)")
        For i As Integer = 0 To rows.Count - 1
            Dim r = rows(i), z = r.Z, n As Integer = z.Length, zg As Double = r.Sh
            Dim ig As Integer = Array.FindIndex(z, Function(v) v >= zg - 0.0001)
            If ig < 0 Then ig = n - 1
            For hc As Integer = 0 To If(hinge, 1, 0)
                Dim q = Head(rows, kd, i, cx, Not frm, hc = 1, ud(hc))
                Dim t0 As Double? = Nothing
                If hc = 0 Then t0 = q(5)
                Dim s = Solve(r, fk, hc = 0, q(4), t0)
                Dim Pt = Function(zz As Double, w As Double, mo As Double) F3(zz, zz - zg, r.Y - zz * r.C, w * 100, -q(1) * (r.Lx - zz) / r.Lx * 100, q(6), Lay(r, zz)(14) * fk * r.Kf * w, mo) & "," & r.Lay.IndexOf(Lay(r, zz))
                Dim Mx = Function(j As Integer, nm As String) If(j < 0, "0,0,0,0,0,0,0,0,-1,なし", Pt(z(j), s.W(j), s.M(j)) & "," & nm)
                Dim Big = Function(j0 As Integer, j1 As Integer) Enumerable.Range(j0, j1 - j0 + 1).OrderByDescending(Function(j) Math.Abs(s.M(j))).First()
                o.AppendLine(n & ",着目点数").AppendLine("L,x,DL,水平変位,鉛直変位,軸力,土圧,モーメント,FolderNo")
                For j As Integer = 0 To n - 1
                    o.AppendLine(Pt(z(j), s.W(j), s.M(j)))
                Next
                ' Largest moment above and below the ground, and the first extreme below the ground.
                Dim ie As Integer = Enumerable.Range(Math.Max(ig, 1), Math.Max(n - 1 - Math.Max(ig, 1), 0)).Where(Function(j) Math.Abs(s.M(j)) > 0.000000001 AndAlso Math.Abs(s.M(j)) >= Math.Abs(s.M(j - 1)) AndAlso Math.Abs(s.M(j)) >= Math.Abs(s.M(j + 1))).DefaultIfEmpty(-1).First()
                o.AppendLine("Mmax情報(L,x,DL,水平変位,鉛直変位,軸力,土圧,モーメント,FolderNo)")
                o.AppendLine(Mx(If(ig > 0, Big(0, ig), -1), "Mmax地上部")).AppendLine(Mx(Big(ig, n - 1), "Mmax地中部")).AppendLine(Mx(ie, "Mmax極値"))
                o.AppendLine(If(r.Lay.Any(Function(a) a(8) <> 0), 1, 0) & ",継手")
                ' Where the moment below the extreme first falls to half of it.
                Dim i2 As Integer = If(ie < 0, -1, Enumerable.Range(ie, n - ie).Where(Function(j) Math.Abs(s.M(j)) <= Math.Abs(s.M(ie)) / 2).DefaultIfEmpty(-1).First())
                o.AppendLine("Mmax1/2(モーメント,L)").AppendLine(If(ie < 0, F3(0, -1), F3(s.M(ie) / 2, If(i2 < 0, -1, z(Math.Max(i2, 0))))))
                o.AppendLine("杭頭(回転角,変位)").AppendLine(F3(s.T(0), s.W(0) * 100))
                o.AppendLine("断面力算出位置").AppendLine(r.Inp.Length & ",断面力算出位置数").AppendLine("DL,L,せん断力,モーメント")
                For Each dl In r.Inp
                    Dim zz As Double = (r.Y - dl) / r.C
                    o.AppendLine(F3(dl, zz, Lerp(z, s.S, zz), Lerp(z, s.M, zz)))
                Next
                ' Head per pile: displacements, H, V, moment, rotation, axial and transverse force.
                If hc = 0 Then hd.Add({q(0) * 100, -q(1) * 100, -q(6) * r.S + q(7) * r.C, q(6) * r.C + q(7) * r.S, s.M(0), s.T(0), q(6), q(7)})
            Next
        Next
        If rows.Count > 0 Then
            o.AppendLine("##変位法バネ##").AppendLine("K1,K2,K3,K4,Kv(変位法),Kv0,Kv1,Kv2(縦断方向間隔当たり)")
            For i As Integer = 0 To rows.Count - 1
                Dim np As Double = rows(i).N
                o.AppendLine(F3(kd(i).Select(Function(v) v * np).Concat(kvs(i)).ToArray()))
            Next
            o.AppendLine("##aパラメータ##").AppendLine("L/D,L,D,a")
            For Each k In pa : o.AppendLine(F3(k)) : Next
            o.AppendLine("##原点変位##").AppendLine("δx(cm),δy(cm),α(rad)(特性値、設計用値)")
            o.AppendLine(F3(uk(lc) * 100, -uk(lc + 1) * 100, uk(lc + 2))).AppendLine(F3(ud(0)(lc) * 100, -ud(0)(lc + 1) * 100, ud(0)(lc + 2)))
            o.AppendLine("##杭頭変位及び作用力##").AppendLine("水平変位(cm),鉛直変位(cm),水平力,鉛直力,モーメント,回転角,軸力,せん断力")
            For Each k In hd : o.AppendLine(F3(k)) : Next
            o.AppendLine("##上部工の諸定数##").AppendLine("幅(m),厚さ(m),A(m2),I(m4),E(kN/mm2)")
            o.AppendLine(F3(spacing, slab, spacing * slab, spacing * slab ^ 3 / 12, ec / 1000000.0))
            o.AppendLine("##仮想固定点法##").AppendLine("腐食(1:腐食後),h,β,1/β,L,DL")
            For Each k In vf : o.AppendLine("1," & F3(k)) : Next
            o.AppendLine("##杭先端鉛直方向バネ定数##").AppendLine("α,N,E0,B,kv,kv0,(B/0.3)^-3/4,Ap,Kv(縦断方向間隔当たり)")
            For Each k In tips : o.AppendLine(F3(k)) : Next
        End If

        ' Natural period: T = 2π√(δ/g), δ the displacement under the weight as a horizontal load.
        Dim nd As New List(Of String), mb As New List(Of String), hl As Double = If(kind > 0, wgt, ld(0))
        Dim Nd1 = Sub(x As Double, y As Double, kh As Double, kv As Double, kj As Integer, rw As Integer, s As Double, ly As Integer, lh As Double, lv As Double, lm As Double) nd.Add(nd.Count + 1 & "," & F3(x, y, kh, kv, kh, kv) & "," & kj & "," & rw & "," & F3(s) & "," & ly & "," & F3(lh, lv, lm))
        Dim Mb1 = Sub(i As Integer, j As Integer, rw As Integer, e As Double, a As Double, ii As Double, ly As Integer, s As Double) mb.Add(i & "," & j & "," & rw & "," & F3(s, e, a, ii) & "," & ly & ",0")
        If kind > 0 Then
            Dim kr As Double = 0, dl As Double() = {0, 0, 0}
            If kiso = 0 AndAlso Seek("##堤体部バネ諸元##") Then
                Pos += 1
                Dim lam As Double = Num(), nb As Double = Num(), side As Boolean = Num() <> 0
                Dim dd As Double = Num(), bb As Double = Num(), nn As Double = Num(), ll As Double = Num()
                Dim sp0 = Nums(), sp1 = Nums()
                Dim kvb As Double = Kv(sp0, Math.Sqrt(dd * If(nn > 0, nn * bb, bb))) * Math.Max(nb, 1) * dd * bb
                Dim khs As Double = If(side, lam * Kv(sp1, Math.Sqrt(ll * bb)) * Math.Max(nb, 1) * ll * bb, 0)
                kr = lam * kvb + khs
                dl(0) = If(kr > 0, wgt / kr, 0)
                ' The body on its base (springs shared 1:4:1 over the edges and the centre) and side.
                For k As Integer = 0 To 2
                    Nd1(gxy(0) + (k - 1) * dd / 2, y0, lam * kvb * If(k = 1, 4, 1) / 6, kvb * If(k = 1, 4, 1) / 6, 3, 0, 0, 0, 0, 0, 0)
                Next
                Nd1(gxy(0), gxy(1), 0, 0, 2, 0, 0, 0, wgt, 0, 0)
                Mb1(0, 1, 0, ec, dd * bb, bb * dd ^ 3 / 12, 0, dd / 2) : Mb1(1, 2, 0, ec, dd * bb, bb * dd ^ 3 / 12, 0, dd / 2)
                Mb1(3, 1, 0, ec, dd * bb, bb * dd ^ 3 / 12, 0, Math.Abs(gxy(1) - y0))
                If side Then
                    Nd1(gxy(0) - dd / 2, y0 + ll / 2, khs, 0, 3, 0, 0, 0, 0, 0, 0)
                    Mb1(4, 0, 0, ec, dd * bb, bb * dd ^ 3 / 12, 0, ll / 2)
                End If
            ElseIf rows.Count > 0 Then
                Dim us = Run(kc, False, wgt, 0, 0)
                dl = {us(lc), -us(lc + 1), us(lc + 2)}
                kr = If(dl(0) > 0, wgt / dl(0), 0)
            End If
            o.AppendLine("##固有周期##").AppendLine("固有周期Ts(s),H(kN),V(kN),M(kN・m)").AppendLine(F3(2 * Math.PI * Math.Sqrt(dl(0) / 9.80665), wgt, 0, 0))
            o.AppendLine("変位δH(m),δV(m),回転角").AppendLine(F3(dl)).AppendLine("バネ定数Kr(kN/m)").AppendLine(F3(kr))
        End If

        ' The frame model: cap nodes (the load at the rows' centre), then each pile's nodes below its
        ' head with the ground springs (design, per spacing) and its tip; superstructure and pile members.
        If rows.Count > 0 Then
            For Each x In xs
                Nd1(x, y0, 0, 0, 2, 0, 0, 0, If(x = xc, hl, 0), If(x = xc AndAlso kind = 0, ld(1), 0), If(x = xc AndAlso kind = 0, ld(2), 0))
            Next
            For c As Integer = 0 To xs.Length - 2
                Mb1(c, c + 1, 0, ec, spacing * slab, spacing * slab ^ 3 / 12, 0, xs(c + 1) - xs(c))
            Next
            For i As Integer = 0 To rows.Count - 1
                Dim r = rows(i), z = r.Z, up As Integer = Node(xs, r.X)
                For j As Integer = 1 To z.Length - 1
                    Dim kh As Double = 0
                    For e As Integer = j - 1 To Math.Min(j, z.Length - 2)
                        Dim a = Lay(r, (z(e) + z(e + 1)) / 2)
                        kh += a(14) * fk * r.Kf * a(3) * (z(e + 1) - z(e)) / 2 * r.N
                    Next
                    Dim tip As Boolean = j = z.Length - 1, kv As Double = If(tip AndAlso r.TipK, r.Kt * r.N, 0)
                    Nd1(r.X - z(j) * r.S, r.Y - z(j) * r.C, kh, kv, If(tip AndAlso r.TipX < 2, r.TipX, If(kh > 0 OrElse kv > 0, 3, 2)), i + 1, z(j), r.Lay.IndexOf(Lay(r, z(j))), 0, 0, 0)
                    Dim am = Lay(r, (z(j - 1) + z(j)) / 2)
                    Mb1(up, nd.Count - 1, i + 1, r.E, am(5) * r.N, am(7) * r.N, r.Lay.IndexOf(am), z(j) - z(j - 1))
                    up = nd.Count - 1
                Next
            Next
        End If
        If nd.Count > 0 Then
            o.AppendLine("##フレームモデル##").AppendLine(nd.Count & ",節点数").AppendLine("No,X,Y,Kh,Kv,Kh29,Kv29,結合条件(0:固定、1:ピン、2:自由、3:バネ),列,杭頭からの距離,層,H,V,M")
            nd.ForEach(Sub(s) o.AppendLine(s))
            o.AppendLine(mb.Count & ",部材数").AppendLine("i,j,列,部材長,E(kN/m2),A(m2),I(m4),層,予備")
            mb.ForEach(Sub(s) o.AppendLine(s))
        End If
    End Sub

    ' Vertical ground reaction coefficient of a base or side (method 1: given; 4: E0 = 2800N; else E0).
    Function Kv(sp As Double(), bv As Double) As Double
        If sp(0) = 1 Then Return sp(2)
        Dim e0 As Double = If(sp(0) = 4, 2800 * sp(1), sp(3))
        Return e0 / 0.3 * If(bv > 0, (bv / 0.3) ^ -0.75, 1)
    End Function

    ' Kh of a soil layer by its method (KhSw): 1 given; 2, and 3 by the line of 横山の図, 1500N;
    ' 4, 5 道示 kH = α·E0/0.3·(√(D/β)/0.3)^-¾ with E0 = 2800N or given; 6 1500N with N = X/1000·qu
    ' (qu = 2c at the layer's middle, cz below the cohesion's reference level); 7 3910N^0.733.
    Function KhOf(a As Double(), al As Double, x As Double, cz As Double, ei As Double) As Double
        Dim nv As Double = a(13)
        If a(12) = 6 AndAlso nv < 0.01 Then nv = x * 0.001 * 2 * Math.Max(a(10) + a(11) * cz, 0)
        Select Case CInt(a(12))
            Case 2, 3, 6 : Return 1500 * nv
            Case 7 : Return 3910 * nv ^ 0.733
            Case 4, 5
                Dim k0 As Double = al * If(a(12) = 4, 2800 * nv, a(15)) / 0.3, kh As Double = k0
                For i As Integer = 1 To 30
                    Dim b As Double = Beta(kh, a(2), ei)
                    If b <= 0 Then Exit For
                    kh = k0 * (Math.Sqrt(a(2) / b) / 0.3) ^ -0.75
                Next
                Return kh
        End Select
        Return a(14)
    End Function

    Function Beta(kh As Double, d As Double, ei As Double) As Double
        Return If(kh > 0 AndAlso ei > 0, (kh * d / (4 * ei)) ^ 0.25, 0)
    End Function

    ' First soil layer: flagged as soil, else the first with a reaction coefficient.
    Function Ground(r As Row) As Integer
        Dim g As Integer = r.Lay.FindIndex(Function(a) a(9) <> 0 AndAlso a(14) > 0)
        Return If(g >= 0, g, r.Lay.FindIndex(Function(a) a(14) > 0))
    End Function

    Function Lay(r As Row, z As Double) As Double()
        For Each a In r.Lay
            If z < a(0) + a(1) - 0.000001 Then Return a
        Next
        Return r.Lay.Last()
    End Function

    ' Mean β over the depth 1/β below the ground (c = 0 before, 1 after corrosion).
    Function MeanBeta(r As Row, g As Integer, f As Double, c As Integer, ByRef kh As Double) As Double
        Dim a0 = r.Lay(g), b As Double = Beta(a0(14) * f, a0(2 + c), r.E * a0(6 + c))
        If b <= 0 Then Return -9999.999
        For it As Integer = 1 To 30
            Dim z0 As Double = a0(0), z1 As Double = z0 + 1 / b, s As Double = 0
            For Each a In r.Lay
                s += a(14) * f * Math.Max(0, Math.Min(z1, a(0) + a(1)) - Math.Max(z0, a(0)))
            Next
            If z1 > r.Lay.Last()(0) + r.Lay.Last()(1) Then s += r.Lay.Last()(14) * f * (z1 - (r.Lay.Last()(0) + r.Lay.Last()(1)))
            kh = s / (z1 - z0)
            b = Beta(kh, a0(2 + c), r.E * a0(6 + c))
            If b <= 0 Then Return -9999.999
        Next
        Return b
    End Function

    ' Nodes along the pile: the head, the layer boundaries and the tip, and the table pitch where
    ' it is more than 1 cm from them (at most about 140).
    Function Mesh(r As Row) As Double()
        Dim p As Double = If(r.Pitch > 0, r.Pitch, 0.5)
        While r.Lx / p > 100 : p *= 2 : End While
        Dim z As New List(Of Double) From {0, r.Lx}
        z.AddRange(r.Lay.Select(Function(a) a(0)).Where(Function(v) v > 0.01 AndAlso v < r.Lx - 0.01))
        For i As Integer = 1 To CInt(Math.Floor(r.Lx / p))
            Dim v As Double = i * p
            If z.All(Function(b) Math.Abs(b - v) > 0.01) Then z.Add(v)
        Next
        z.Sort()
        Return z.ToArray()
    End Function

    ' Axial flexibility of the pile over the analysed length.
    Function Flex(r As Row) As Double
        Return Enumerable.Range(0, r.Z.Length - 1).Sum(Function(e) (r.Z(e + 1) - r.Z(e)) / (r.E * Lay(r, (r.Z(e) + r.Z(e + 1)) / 2)(5)))
    End Function

    Function Lerp(z As Double(), v As Double(), x As Double) As Double
        For i As Integer = 0 To z.Length - 2
            If x <= z(i + 1) Then Return v(i) + (v(i + 1) - v(i)) * (x - z(i)) / Math.Max(z(i + 1) - z(i), 0.000001)
        Next
        Return v.Last()
    End Function

    Function Node(xs As Double(), x As Double) As Integer
        Return Array.IndexOf(xs, Math.Round(x, 6))
    End Function

    ' Head springs per pile (道示): K1, K2 force and moment for a unit displacement, K3, K4 for a unit rotation.
    Function HeadK(r As Row, f As Double) As Double()
        Dim u1 = Solve(r, f, True, 1.0, 0.0), u2 = Solve(r, f, True, 0.0, 1.0)
        Return {u1.S(0), -u1.M(0), u2.S(0), -u2.M(0)}
    End Function

    ' The head of a row on the cap: (axial, transverse, rotation) from the node's (ux, uy, rz) over the arm rx.
    Function Arm(r As Row, rx As Double) As Double(,)
        Return {{-r.S, -r.C, -r.C * rx}, {r.C, -r.S, -r.S * rx}, {0, 0, 1}}
    End Function

    ' Head stiffness of one pile in its axes; a hinged head carries no moment.
    Function LocalK(r As Row, k As Double(), hg As Boolean) As Double(,)
        If hg Then Return {{r.Kax, 0, 0}, {0, If(k(3) <> 0, k(0) - k(2) * k(1) / k(3), k(0)), 0}, {0, 0, 0}}
        Return {{r.Kax, 0, 0}, {0, k(0), k(2)}, {0, k(1), k(3)}}
    End Function

    ' The cap's nodes xs (three freedoms each: ux, uy up, rz anticlockwise): each row's piles add their
    ' head stiffness at the node above them (all on the first node when rigid), the superstructure
    ' beams (EA, EI) join the nodes, and H, V (down) and M (clockwise) act at node ln. A freedom that
    ' nothing holds (the rotation of a single hinged row) stays zero.
    Function Cap(rows As List(Of Row), ks As List(Of Double()), xs As Double(), rigid As Boolean, hg As Boolean, bm As Double(), ln As Integer, h As Double, v As Double, m As Double) As Double()
        Dim n As Integer = 3 * xs.Length, k(n - 1, n - 1) As Double, f(n - 1) As Double
        For i As Integer = 0 To rows.Count - 1
            Dim c As Integer = If(rigid, 0, Node(xs, rows(i).X)), b = Arm(rows(i), rows(i).X - xs(c)), kk = LocalK(rows(i), ks(i), hg)
            For p As Integer = 0 To 2
                For q As Integer = 0 To 2
                    For a As Integer = 0 To 2
                        For d As Integer = 0 To 2 : k(3 * c + p, 3 * c + q) += rows(i).N * b(a, p) * kk(a, d) * b(d, q) : Next
                    Next
                Next
            Next
        Next
        For c As Integer = 0 To If(rigid, -1, xs.Length - 2)
            Dim l As Double = xs(c + 1) - xs(c), ea As Double = bm(0) / l, ei As Double = bm(1) / l ^ 3
            Dim ke = {12, 6 * l, -12, 6 * l, 6 * l, 4 * l * l, -6 * l, 2 * l * l, -12, -6 * l, 12, -6 * l, 6 * l, 2 * l * l, -6 * l, 4 * l * l}
            Dim dof = {3 * c + 1, 3 * c + 2, 3 * c + 4, 3 * c + 5}
            For p As Integer = 0 To 3
                For q As Integer = 0 To 3 : k(dof(p), dof(q)) += ei * ke(4 * p + q) : Next
            Next
            k(3 * c, 3 * c) += ea : k(3 * c + 3, 3 * c + 3) += ea : k(3 * c, 3 * c + 3) -= ea : k(3 * c + 3, 3 * c) -= ea
        Next
        f(3 * ln) = h : f(3 * ln + 1) = -v : f(3 * ln + 2) = -m
        Dim big As Double = Enumerable.Range(0, n).Max(Function(i) Math.Abs(k(i, i)))
        For i As Integer = 0 To n - 1
            If Math.Abs(k(i, i)) <= big * 0.000000001 Then
                For j As Integer = 0 To n - 1 : k(i, j) = 0 : k(j, i) = 0 : Next
                k(i, i) = 1 : f(i) = 0
            End If
        Next
        Return Gauss(k, f)
    End Function

    ' Row i on the solved cap: the node's ux, uy at the head and rz, the head's (axial, transverse,
    ' rotation) and the forces on one pile (axial N compression, transverse T, moment).
    Function Head(rows As List(Of Row), ks As List(Of Double()), i As Integer, xs As Double(), rigid As Boolean, hg As Boolean, u As Double()) As Double()
        Dim r = rows(i), c As Integer = If(rigid, 0, Node(xs, r.X)), rx As Double = r.X - xs(c)
        Dim b = Arm(r, rx), kk = LocalK(r, ks(i), hg), d(2) As Double, f(2) As Double
        For p As Integer = 0 To 2
            For q As Integer = 0 To 2 : d(p) += b(p, q) * u(3 * c + q) : Next
        Next
        For p As Integer = 0 To 2
            For q As Integer = 0 To 2 : f(p) += kk(p, q) * d(q) : Next
        Next
        Return {u(3 * c), u(3 * c + 1) + u(3 * c + 2) * rx, u(3 * c + 2), d(0), d(1), d(2), f(0), f(1), f(2)}
    End Function

    ' Beam on springs (Kh·D times f) over the analysed length: the head displacement w0 given, the
    ' rotation t0 given or held (rigid) or free. Tip: 0 fixed, 1 pinned, 2 free.
    Function Solve(r As Row, f As Double, rigid As Boolean, w0 As Double, Optional t0 As Double? = Nothing) As Res
        Dim z = r.Z, n As Integer = z.Length, nd As Integer = 2 * n
        Dim k(nd - 1, nd - 1) As Double, q(nd - 1) As Double
        For e As Integer = 0 To n - 2
            Dim l As Double = z(e + 1) - z(e), a = Lay(r, (z(e) + z(e + 1)) / 2), ei As Double = r.E * a(7)
            Dim ke = {12, 6 * l, -12, 6 * l, 6 * l, 4 * l * l, -6 * l, 2 * l * l, -12, -6 * l, 12, -6 * l, 6 * l, 2 * l * l, -6 * l, 4 * l * l}
            For i As Integer = 0 To 3
                For j As Integer = 0 To 3
                    k(2 * e + i, 2 * e + j) += ei / l ^ 3 * ke(4 * i + j)
                Next
            Next
            k(2 * e, 2 * e) += a(14) * f * r.Kf * a(3) * l / 2
            k(2 * e + 2, 2 * e + 2) += a(14) * f * r.Kf * a(3) * l / 2
        Next
        Dim k0 = CType(k.Clone(), Double(,))
        Dim fix As New Dictionary(Of Integer, Double) From {{0, w0}}
        If t0.HasValue OrElse rigid Then fix(1) = If(t0, 0)
        If r.TipX <= 1 Then fix(nd - 2) = 0
        If r.TipX = 0 Then fix(nd - 1) = 0
        For Each d In fix
            For i As Integer = 0 To nd - 1
                q(i) -= k(i, d.Key) * d.Value
                k(i, d.Key) = 0 : k(d.Key, i) = 0
            Next
            k(d.Key, d.Key) = 1 : q(d.Key) = d.Value
        Next
        Dim u = Gauss(k, q)
        ' Moments and shears from the element end forces (element below each node, the last from above).
        Dim res As New Res With {.Z = z, .W = New Double(n - 1) {}, .T = New Double(n - 1) {}, .M = New Double(n - 1) {}, .S = New Double(n - 1) {}}
        For i As Integer = 0 To n - 1
            res.W(i) = u(2 * i) : res.T(i) = u(2 * i + 1)
        Next
        For e As Integer = 0 To n - 2
            Dim l As Double = z(e + 1) - z(e), ei As Double = r.E * Lay(r, (z(e) + z(e + 1)) / 2)(7)
            Dim v1 As Double = u(2 * e), t1 As Double = u(2 * e + 1), v2 As Double = u(2 * e + 2), t2 As Double = u(2 * e + 3)
            Dim m1 As Double = ei / l ^ 2 * (6 * v1 + 4 * l * t1 - 6 * v2 + 2 * l * t2)
            Dim m2 As Double = ei / l ^ 2 * (6 * v1 + 2 * l * t1 - 6 * v2 + 4 * l * t2)
            Dim s1 As Double = ei / l ^ 3 * (12 * v1 + 6 * l * t1 - 12 * v2 + 6 * l * t2)
            res.M(e) = -m1 : res.S(e) = s1
            If e = n - 2 Then res.M(e + 1) = m2 : res.S(e + 1) = s1
        Next
        ' Head reactions: the restoring force and moment at the head.
        res.S(0) = 0 : res.M(0) = 0
        For j As Integer = 0 To nd - 1
            res.S(0) += k0(0, j) * u(j) : res.M(0) -= k0(1, j) * u(j)
        Next
        Return res
    End Function

    ' Gaussian elimination with partial pivoting.
    Function Gauss(k As Double(,), f As Double()) As Double()
        Dim nd As Integer = f.Length
        For c As Integer = 0 To nd - 1
            Dim p As Integer = c
            For i As Integer = c + 1 To nd - 1
                If Math.Abs(k(i, c)) > Math.Abs(k(p, c)) Then p = i
            Next
            If Math.Abs(k(p, c)) < 1.0E-20 Then Throw New InvalidOperationException("剛性行列が特異です")
            For j As Integer = 0 To nd - 1
                Dim t As Double = k(c, j) : k(c, j) = k(p, j) : k(p, j) = t
            Next
            Dim tf As Double = f(c) : f(c) = f(p) : f(p) = tf
            For i As Integer = c + 1 To nd - 1
                Dim q As Double = k(i, c) / k(c, c)
                If q = 0 Then Continue For
                For j As Integer = c To nd - 1 : k(i, j) -= q * k(c, j) : Next
                f(i) -= q * f(c)
            Next
        Next
        Dim u(nd - 1) As Double
        For i As Integer = nd - 1 To 0 Step -1
            Dim s As Double = f(i)
            For j As Integer = i + 1 To nd - 1 : s -= k(i, j) * u(j) : Next
            u(i) = s / k(i, i)
        Next
        Return u
    End Function
End Module
