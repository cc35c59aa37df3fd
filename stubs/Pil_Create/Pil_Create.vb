' Stand-in for Pil_Create.exe, the pile analysis: Pil_Create <A_MSVResult*.csv> <A_PilResult*.csv>.
' It reads the file that IO.6.vb Write_MSVFile_Stream writes and answers in the format that
' Read_PilResult (IO.9.vb), Read_PilResultfor杭頭部 (IO.10.vb) and Read_PilResultfor設計震度
' (Mdl_____.2.vb) read. It is not the maker's engine: each pile row is an elastic beam on the
' Winkler springs of its layers (Kh·D), solved by the finite element method with the head rigid
' (and hinged, when the head conditions are compared) and the tip as given. The pile cap loads
' per metre are spread over the piles of a longitudinal spacing, the moment by the rows' distances
' from their centre. β = (Kh·D/4EI)^¼ per layer; the mean β is taken over 1/β below the ground.
' For the natural-period files (設計震度, file kind 1 or 2) it writes the period of the structure on
' the pile heads' springs, or for the gravity type on the base and side springs
' (kv = E0/0.3·(Bv/0.3)^-¾, ks = λ·kv). Units: m, kN, kN/m³; E in kN/mm²; displacements in cm.
' Exit code 1 on an error (input missing or unreadable).
Module Pil_Create
    Dim Ln As String(), Pos As Integer
    Dim o As New System.Text.StringBuilder

    Class Row
        Public E, N, Pitch, X, Y, Len As Double, Tip As Integer
        Public Lay As New List(Of Double())
        Public Inp As Double() = {}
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
            Dim enc As System.Text.Encoding = System.Text.Encoding.Default
            If enc.CodePage = 65001 Then enc = New System.Text.UTF8Encoding(False)
            File.WriteAllText(args(1), o.ToString(), enc)
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("Pil_Create: " & ex.Message)
            Return 1
        End Try
    End Function

    Sub Calc()
        Dim kind As Integer = CInt(Num()), kiso As Integer = CInt(Num())
        Pos += 3
        Dim hinge As Boolean = Num() <> 0
        Pos += 1
        Dim spacing As Double = Num()
        Pos += 4
        Dim ld = Nums()
        Pos += 5
        Dim fk As Double = Nums()(0)
        If fk <= 0 Then fk = 1
        If spacing <= 0 Then spacing = 1

        ' Pile rows: modulus, piles per spacing, table pitch, position, length, layers.
        Dim rows As New List(Of Row)
        If kiso <> 0 AndAlso Seek("##杭条件##") Then
            Dim rn As Integer = CInt(Num())
            For i As Integer = 1 To rn
                Dim r As New Row With {.E = Num() * 1000000.0, .N = Num(), .Pitch = Num()}
                Dim xy = Nums()
                r.X = xy(0) : r.Y = xy(1) : r.Tip = CInt(xy(2))
                r.Len = Num()
                Pos += 3
                Dim sn As Integer = CInt(Num())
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

        ' Loads on each pile head: H and V shared evenly, the cap moment by the rows' lever arms
        ' (one row alone takes it as a head moment).
        Dim nt As Double = rows.Sum(Function(r) r.N), xc As Double = If(nt > 0, rows.Sum(Function(r) r.N * r.X) / nt, 0)
        Dim ix As Double = rows.Sum(Function(r) r.N * (r.X - xc) ^ 2)
        Dim H As Double = ld(0) * spacing / Math.Max(nt, 1), V As Double = ld(1) * spacing / Math.Max(nt, 1), M As Double = ld(2) * spacing

        o.AppendLine("##計算時エラー##")
        Dim bad As Integer = rows.FindIndex(Function(r) Not r.Lay.Any(Function(a) a(14) > 0))
        If bad >= 0 Then
            o.AppendLine("1,βが計算できません," & bad)
            Return
        End If
        o.AppendLine("0,エラーなし")

        ' Ground reaction coefficients and β of every layer, mean β over 1/β below the ground.
        Dim kvs As New List(Of Double()), k1s As New List(Of Double)
        If rows.Count > 0 Then o.AppendLine("##地盤反力と特性値##").AppendLine(rows.Count & ",杭列数")
        For Each r In rows
            o.AppendLine(r.Lay.Count & ",層数")
            o.AppendLine("No,Lv上限,Lv下限,Kh特性値腐食前,Kh特性値腐食後,β特性値腐食前,β特性値腐食後,Kh設計用値腐食前,Kh設計用値腐食後,β設計用値腐食前,β設計用値腐食後,1/β腐食前,1/β腐食後,D")
            For k As Integer = 0 To r.Lay.Count - 1
                Dim a = r.Lay(k)
                Dim b0 As Double = Beta(a(14), a(2), r.E * a(6)), b1 As Double = Beta(a(14), a(3), r.E * a(7))
                o.AppendLine(k + 1 & "," & F3(r.Y - a(0), r.Y - a(0) - a(1), a(14), a(14), b0, b1, a(14) * fk, a(14) * fk, Beta(a(14) * fk, a(2), r.E * a(6)), Beta(a(14) * fk, a(3), r.E * a(7)), If(b0 > 0, 1 / b0, 0), If(b1 > 0, 1 / b1, 0), a(3)))
            Next
            Dim g As Integer = Ground(r), ab(3) As Double, kh(3) As Double
            For c As Integer = 0 To 3
                ab(c) = MeanBeta(r, g, If(c < 2, 1, fk), c Mod 2, kh(c))
            Next
            o.AppendLine("平均β(特性値腐食前,特性値腐食後,設計用値腐食前,設計用値腐食後)").AppendLine(F3(ab))
            Dim a0 = r.Lay(g)
            o.AppendLine("β1(特性値腐食前,特性値腐食後,設計用値腐食前,設計用値腐食後)")
            o.AppendLine(F3(Beta(a0(14), a0(2), r.E * a0(6)), Beta(a0(14), a0(3), r.E * a0(7)), Beta(a0(14) * fk, a0(2), r.E * a0(6)), Beta(a0(14) * fk, a0(3), r.E * a0(7))))
            o.AppendLine("平均Kh特性値,平均Kh設計用値,D,I(腐食前、腐食後)").AppendLine(F3(kh(0), kh(2), a0(2), a0(6))).AppendLine(F3(kh(1), kh(3), a0(3), a0(7)))
        Next

        ' Section forces and displacements: head rigid, then hinged.
        Dim hd As New List(Of Double())
        If rows.Count > 0 Then o.AppendLine("##断面力・変位##").AppendLine(If(hinge, 1, 0) & ",荷重ケース(0:杭頭剛結、1:杭頭ヒンジ)")
        For Each r In rows
            Dim vi As Double = V + If(ix > 0, M * (r.X - xc) / ix, 0), mh As Double = If(ix > 0, 0, M / Math.Max(nt, 1))
            Dim zg As Double = r.Lay(Ground(r))(0), ea As Double = r.E * r.Lay.Last()(5)
            For hc As Integer = 0 To If(hinge, 1, 0)
                Dim z = Mesh(r), s = Solve(r, z, H, mh, hc = 0, Nothing)
                Dim n As Integer = z.Length
                Dim Vd = Function(zz As Double) If(ea > 0, vi * (r.Len - zz) / ea * 100, 0)
                Dim Pt = Function(zz As Double, w As Double, mo As Double, lv As Integer) F3(zz, zz - zg, r.Y - zz, w * 100, Vd(zz), vi, Lay(r, zz)(14) * w, mo) & "," & lv
                o.AppendLine(n & ",着目点数").AppendLine("L,x,DL,水平変位,鉛直変位,軸力,土圧,モーメント,FolderNo")
                For i As Integer = 0 To n - 1
                    o.AppendLine(Pt(z(i), s.W(i), s.M(i), r.Lay.IndexOf(Lay(r, z(i)))))
                Next
                ' Largest moment below the ground, the 1/β point, (no third point).
                Dim im As Integer = Enumerable.Range(0, n).Where(Function(i) z(i) >= zg - 0.0001).OrderByDescending(Function(i) Math.Abs(s.M(i))).First()
                Dim zb As Double = zg + If(Lay(r, zg)(14) > 0, 1 / Beta(Lay(r, zg)(14), Lay(r, zg)(3), r.E * Lay(r, zg)(7)), 0)
                o.AppendLine("Mmax情報(L,x,DL,水平変位,鉛直変位,軸力,土圧,モーメント,FolderNo)")
                o.AppendLine(Pt(z(im), s.W(im), s.M(im), r.Lay.IndexOf(Lay(r, z(im)))) & ",Mmax")
                If zb < r.Len Then o.AppendLine(Pt(zb, Lerp(z, s.W, zb), Lerp(z, s.M, zb), r.Lay.IndexOf(Lay(r, zb))) & ",1/β") Else o.AppendLine("0,0,0,0,0,0,0,0,-1,なし")
                o.AppendLine("0,0,0,0,0,0,0,0,-1,なし")
                Dim jt As Integer = r.Lay.FindIndex(Function(a) a(8) <> 0)
                o.AppendLine(Math.Max(jt, 0) & ",継手")
                ' Where the moment below the largest one first falls to half of it.
                Dim i2 As Integer = Enumerable.Range(im, n - im).FirstOrDefault(Function(i) Math.Abs(s.M(i)) <= Math.Abs(s.M(im)) / 2)
                o.AppendLine("Mmax1/2(モーメント,L)").AppendLine(F3(s.M(im) / 2, If(i2 > im, z(i2), -1)))
                o.AppendLine("杭頭(回転角,変位)").AppendLine(F3(s.T(0), s.W(0) * 100))
                o.AppendLine("断面力算出位置").AppendLine(r.Inp.Length & ",断面力算出位置数").AppendLine("DL,L,せん断力,モーメント")
                For Each dl In r.Inp
                    o.AppendLine(F3(dl, r.Y - dl, Lerp(z, s.S, r.Y - dl), Lerp(z, s.M, r.Y - dl)))
                Next
                If hc = 0 Then hd.Add({s.W(0) * 100, Vd(0), H, vi, s.M(0), s.T(0), s.W.Max(Function(w) Math.Abs(w)) * 100, H})
            Next
            ' Head stiffness with the rotation held (K1, K2) and the displacement held (K3, K4).
            Dim zm = Mesh(r)
            Dim u1 = Solve(r, zm, 0, 0, True, 1.0), u2 = Solve(r, zm, 0, 0, False, 0.0, 1.0)
            kvs.Add({u1.S(0), -u1.M(0), u2.S(0), -u2.M(0), ea / r.Len, ea / r.Len, ea / r.Len, ea / r.Len})
            k1s.Add(u1.S(0) * r.N)
        Next
        If rows.Count > 0 Then
            o.AppendLine("##変位法バネ##").AppendLine("K1,K2,K3,K4,Kv(変位法),Kv0,Kv1,Kv2")
            For Each k In kvs : o.AppendLine(F3(k)) : Next
            o.AppendLine("##杭頭変位及び作用力##").AppendLine("水平変位(cm),鉛直変位(cm),水平力,鉛直力,モーメント,回転角,最大変位(cm),せん断力")
            For Each k In hd : o.AppendLine(F3(k)) : Next
        End If

        ' Natural period: T = 2π√(W/gK), K the horizontal spring of the structure.
        If kind > 0 AndAlso Seek("##加速度応答スペクトル諸元##") Then
            Pos += 5
            Dim wgt As Double = Num(), kr As Double = k1s.Sum()
            If kiso = 0 AndAlso Seek("##堤体部バネ諸元##") Then
                Pos += 1
                Dim lam As Double = Num(), nb As Double = Num(), side As Boolean = Num() <> 0
                Dim dd As Double = Num(), bb As Double = Num(), nn As Double = Num(), ll As Double = Num()
                Dim sp0 = Nums(), sp1 = Nums()
                kr = lam * Kv(sp0, Math.Sqrt(dd * If(nn > 0, nn * bb, bb))) * Math.Max(nb, 1) * dd * bb
                If side Then kr += lam * Kv(sp1, Math.Sqrt(ll * bb)) * Math.Max(nb, 1) * ll * bb
            End If
            Dim dh As Double = If(kr > 0, wgt / kr, 0)
            o.AppendLine("##固有周期##").AppendLine("固有周期Ts(s),H(kN),V(kN),M(kN・m)").AppendLine(F3(2 * Math.PI * Math.Sqrt(dh / 9.80665), wgt, 0, 0))
            o.AppendLine("変位δH(m),δV(m),回転角").AppendLine(F3(dh, 0, 0)).AppendLine("バネ定数Kr(kN/m)").AppendLine(F3(kr))
        End If
    End Sub

    ' Vertical ground reaction coefficient of a base or side (method 1: given; 4: E0 = 2800N; else E0).
    Function Kv(sp As Double(), bv As Double) As Double
        If sp(0) = 1 Then Return sp(2)
        Dim e0 As Double = If(sp(0) = 4, 2800 * sp(1), sp(3))
        Return e0 / 0.3 * If(bv > 0, (bv / 0.3) ^ -0.75, 1)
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

    ' Nodes: the table pitch, the layer boundaries and the tip (at most about 190).
    Function Mesh(r As Row) As Double()
        Dim p As Double = If(r.Pitch > 0, r.Pitch, 0.5)
        While r.Len / p > 150 : p *= 2 : End While
        Dim z As New List(Of Double)
        For i As Integer = 0 To CInt(Math.Floor(r.Len / p)) : z.Add(i * p) : Next
        z.AddRange(r.Lay.Select(Function(a) a(0)).Where(Function(v) v > 0 AndAlso v < r.Len))
        z.Add(r.Len)
        z.Sort()
        Return z.Where(Function(v, i) i = 0 OrElse v - z(i - 1) > 0.0001).ToArray()
    End Function

    Function Lerp(z As Double(), v As Double(), x As Double) As Double
        For i As Integer = 0 To z.Length - 2
            If x <= z(i + 1) Then Return v(i) + (v(i + 1) - v(i)) * (x - z(i)) / Math.Max(z(i + 1) - z(i), 0.000001)
        Next
        Return v.Last()
    End Function

    ' Beam on springs: head force h and moment m (rotation held if rigid); or a given head
    ' displacement / rotation. Tip: 0 fixed, 1 pinned, 2 free.
    Function Solve(r As Row, z As Double(), h As Double, m As Double, rigid As Boolean, w0 As Double?, Optional t0 As Double? = Nothing) As Res
        Dim n As Integer = z.Length, nd As Integer = 2 * n
        Dim k(nd - 1, nd - 1) As Double, f(nd - 1) As Double
        For e As Integer = 0 To n - 2
            Dim l As Double = z(e + 1) - z(e), a = Lay(r, (z(e) + z(e + 1)) / 2), ei As Double = r.E * a(7)
            Dim ke = {12, 6 * l, -12, 6 * l, 6 * l, 4 * l * l, -6 * l, 2 * l * l, -12, -6 * l, 12, -6 * l, 6 * l, 2 * l * l, -6 * l, 4 * l * l}
            For i As Integer = 0 To 3
                For j As Integer = 0 To 3
                    k(2 * e + i, 2 * e + j) += ei / l ^ 3 * ke(4 * i + j)
                Next
            Next
            k(2 * e, 2 * e) += a(14) * a(3) * l / 2
            k(2 * e + 2, 2 * e + 2) += a(14) * a(3) * l / 2
        Next
        Dim k0 = CType(k.Clone(), Double(,))
        f(0) = h : f(1) = m
        Dim fix As New Dictionary(Of Integer, Double)
        If w0.HasValue Then fix(0) = w0.Value
        If t0.HasValue OrElse rigid Then fix(1) = If(t0, 0)
        If r.Tip <= 1 Then fix(nd - 2) = 0
        If r.Tip = 0 Then fix(nd - 1) = 0
        For Each d In fix
            For i As Integer = 0 To nd - 1
                f(i) -= k(i, d.Key) * d.Value
                k(i, d.Key) = 0 : k(d.Key, i) = 0
            Next
            k(d.Key, d.Key) = 1 : f(d.Key) = d.Value
        Next
        ' Gaussian elimination with partial pivoting.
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
        ' Head reactions of a given displacement: restoring force and moment at the head.
        If w0.HasValue OrElse t0.HasValue Then
            res.S(0) = 0 : res.M(0) = 0
            For j As Integer = 0 To nd - 1
                res.S(0) += k0(0, j) * u(j) : res.M(0) -= k0(1, j) * u(j)
            Next
        End If
        Return res
    End Function
End Module
