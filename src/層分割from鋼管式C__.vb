''' <summary>
''' 杭・矢板の層分割：入力の土質・腐食を計算用に写し、杭頭(検討点 KP(0).PA.Y)から杭先端までを
''' 地表面・土層境界・腐食範囲・継手位置・諸元変化位置で区切り、KuiDanmenFBf(腐食前)/FAf(腐食後)
''' の各層(断面諸元・土質)と Dositu_Cal の杭沿いの層厚を作る。戻り値 0:正常 -1:エラー
''' </summary>
Module 層分割from鋼管式C__

    '計算用の腐食範囲(Dval は腐食代 mm)
    Public Fusyoku_Cal(RETUMAX - 1) As FusyokuPara

    ''' <summary>
    ''' Must run before each split for the same R and Jou: 層分割 reads Dositu_Cal and, on success,
    ''' overwrites it with the layers clipped to the pile, so splitting again needs a fresh copy.
    ''' </summary>
    Public Function SetDositu_Cal(ByVal R As Integer, ByVal Jou As Integer) As Integer
        Dim WPNo As String() = {"[常時]", "[地震時]", "[異常時]"}
        If Dositu_Input(R, Jou).ns < 1 Then
            MsgBox(CStr(R + 1) & "列目" & WPNo(Jou) & "の土質条件が未入力です", MsgBoxStyle.Exclamation, "データエラー")
            Return -1
        End If
        Dositu_Cal(R, Jou).ini()
        Dositu_Cal(R, Jou).Copy(Dositu_Input(R, Jou))
        Return 0
    End Function

    ''' <summary>
    ''' 腐食速度(mm/年)を腐食代(mm)にする。電気防食する範囲は防食有効年数の間だけ防食率の分を減らす。
    ''' 例：0.3mm/年、耐用50年、防食30年・防食率0.9 → 0.3×(50－0.9×30)＝6.9mm
    ''' </summary>
    Public Function SetFusyoku_Cal(ByVal R As Integer) As Integer
        Fusyoku_Cal(R).ini()
        Fusyoku_Cal(R).Copy(Fusyoku_Input(R))
        For j As Integer = 0 To Fusyoku_Cal(R).np - 1
            Dim Nen As Double = Kui.TaiyoNen
            ' Bsyk = 1 marks a range under electric protection; Min caps the protected years at
            ' the service life, e.g. 60 protected years, life 50, rate 0.9 → 50 − 0.9×50 = 5
            ' years.
            If Fusyoku_Cal(R).Bsyk(j) = 1 Then Nen -= Kui.DenboRitu * Math.Min(Kui.DenboNen, Kui.TaiyoNen)
            ' The rate is read from Fusyoku_Input, not from the copy, so repeating the call for
            ' the same R gives the same allowance.
            Fusyoku_Cal(R).Dval(j) = funMarume(Fusyoku_Input(R).Dval(j) * Nen, 0.001, 0)
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Ptn 0: computed steel section, with corrosion range starts as extra division levels and the
    ''' joint when one is set.
    ''' </summary>
    Public Function Soubunkatu(ByVal R As Integer, ByVal Jou As Integer) As Integer
        Return 層分割(R, Jou, 0)
    End Function

    '電算用：杭諸元直接入力(KuiSyogen_Input)の A,I,Z を使う
    Public Function Soubunkatu_2(ByVal R As Integer, ByVal Jou As Integer) As Integer
        Return 層分割(R, Jou, 1)
    End Function

    '矢板式
    Public Function Soubunkatu_Y(ByVal R As Integer, ByVal Jou As Integer) As Integer
        Return 層分割(R, Jou, 2)
    End Function

    Private Function 層分割(ByVal R As Integer, ByVal Jou As Integer, ByVal Ptn As Integer) As Integer
        Dim D As DosituPara = Dositu_Cal(R, Jou)
        If D.ns < 1 Then Return -1     '土質なし(SetDositu_Cal で表示済み)
        Dim Fs As FusyokuPara = Fusyoku_Cal(R)
        ' Vertical lengths are divided by cs to get lengths along the pile axis, e.g. 10° gives cs
        ' ≈ 0.985 and 5 m vertical becomes 5.077 m.
        Dim cs As Double = Math.Cos(KyohekiCal1.Radians(Kui.fnlKeisyakaku(R)))
        Dim Top As Double = KP(0).PA.Y
        Dim Tip As Double = funMarume(Top - Kui.fnlKuiChou(R) * cs, 0.001, 0)
        Dim Gl As Double = Math.Min(D.hh(0), Top)
        Dim TugiDL As Double = 999.99
        If Ptn <> 2 AndAlso PrnKui.TugiteUmu1(R) = 1 Then TugiDL = funMarume(Top - Kui.Tugiteiti(R) * cs, 0.001, 0)
        If Gl <= Tip + 0.0001 Then
            MsgBox(CStr(R + 1) & "列目の杭が地表面に届いていません", MsgBoxStyle.Exclamation, "データエラー")
            Return -1
        End If

        '区切り位置(標高、上から)
        Dim Lv As New List(Of Double) From {Top, Tip, Gl}
        For i As Integer = 1 To D.ns - 1
            Lv.Add(D.hh(i))
        Next
        If Ptn <> 1 Then
            For j As Integer = 0 To Fs.np - 1
                Lv.Add(Fs.StLv(j))
            Next
        Else
            For j As Integer = 1 To KuiSyogen_Input(R).NN - 1
                Lv.Add(KuiSyogen_Input(R).DL(j))
            Next
        End If
        If TugiDL < 999 Then Lv.Add(TugiDL)
        Dim Lvs As New List(Of Double)
        ' Kept top-down, only within Top..Tip and only more than 0.0001 below the last kept level,
        ' e.g. Top 3.0, Gl 1.0, hh(1) −5.0, a range start at 3.0, Tip −17.0 → {3.0, 1.0, −5.0,
        ' −17.0}, n = 3.
        For Each v As Double In Lv.OrderByDescending(Function(x) x)
            If v <= Top + 0.0001 AndAlso v >= Tip - 0.0001 AndAlso (Lvs.Count = 0 OrElse Lvs(Lvs.Count - 1) - v > 0.0001) Then Lvs.Add(v)
        Next
        Dim n As Integer = Lvs.Count - 1

        ' S(0) is the section before corrosion and S(1) after; only S(1) takes the allowance and
        ' Tgr from a corrosion range.
        Dim S(1) As KuiDanmenPara
        For f As Integer = 0 To 1
            S(f).ini(n)
            S(f).Jou = Jou
            S(f).sh = funMarume((Top - Gl) / cs, 0.001, 0)
            S(f).地表面DL = Gl
            S(f).杭先端DL = Tip
            S(f).継手位置DL = TugiDL
            S(f).NeireL(0) = funMarume((Gl - Tip) / cs, 0.001, 0)          '根入れ長(地表面～杭先端)
            If TugiDL < 999 Then S(f).NeireL(1) = funMarume((Gl - TugiDL) / cs, 0.001, 0)     '地表面～継手位置
        Next
        For m As Integer = 0 To n - 1
            ' The layer's midpoint chooses its soil and corrosion range: the last entry in list
            ' order whose top is at or above zm, or −1 if none.
            Dim zm As Double = (Lvs(m) + Lvs(m + 1)) / 2
            Dim L As Integer = -1      '土層
            For i As Integer = 0 To D.ns - 1
                If D.hh(i) >= zm Then L = i
            Next
            Dim FR As Integer = -1     '腐食範囲
            For j As Integer = 0 To Fs.np - 1
                If Fs.StLv(j) >= zm Then FR = j
            Next
            For f As Integer = 0 To 1
                With S(f)
                    .Lv上限(m) = Lvs(m)
                    .Lv下限(m) = Lvs(m + 1)
                    .SouUe(m) = funMarume(Top - Lvs(m), 0.001, 0)          '杭頭からの深さ(鉛直)
                    .lz(m) = funMarume(Lvs(m) - Lvs(m + 1), 0.001, 0)      '層厚(鉛直)
                    .l(m) = funMarume(.lz(m) / cs, 0.001, 0)               '層厚(杭軸方向)
                    If TugiDL < 999 AndAlso zm < TugiDL Then .TugiTeFlg(m) = 1
                    ' Since hh(0) ≥ Gl, any zm below Gl finds L ≥ 0; layers above the ground keep
                    ' no soil data.
                    If zm < Gl Then
                        .DosouFlg(m) = 1
                        .c0(m) = D.C0(L) : .Ckoubai(m) = D.Ckoubai(L)
                        .fsw(m) = D.fsw(L) : .KhSw(m) = D.Ksw(L) : .fsmsw(m) = D.fsmsw(L)
                        .nn(m) = D.nn(L) : .nnS(m) = D.nn(L) : .Kh(m) = D.Kh(L) : .ee(m) = D.ee(L)
                        ' Ksw 6 without N: nnS comes from the cohesion at the midpoint, C0 +
                        ' Ckoubai×(Co基準高 − zm), e.g. 20 + 2×(0 − (−5)) = 30.
                        If D.Ksw(L) = 6 And D.nn(L) < 0.01 Then .nnS(m) = C型S型計算from鋼管式C__.set_ctoN(D.C0(L) + D.Ckoubai(L) * (D.Co基準高 - zm))
                    End If
                    ' Ptn 1 takes A, I, Z from the direct input, so no allowance is set there.
                    If f = 1 And FR >= 0 And Ptn <> 1 Then .FSiro(m) = Fs.Dval(FR)
                    .Tgn(m) = 100.0
                    If f = 1 And FR >= 0 Then .Tgn(m) = Fs.Tgr(FR)
                End With
                ' An error stops before KuiDanmenFBf/FAf and Dositu_Cal are written, so the
                ' previous results for R and Jou stay.
                If 断面(R, Ptn, zm, S(f), m) <> 0 Then
                    MsgBox(CStr(R + 1) & "列目で腐食後の断面性能が算出できません(腐食代が大きすぎます)", MsgBoxStyle.Exclamation, "データエラー")
                    Return -1
                End If
            Next
        Next
        KuiDanmenFBf(R, Jou) = S(0)
        KuiDanmenFAf(R, Jou) = S(1)

        '杭に沿った土層(地表面から杭先端まで)
        Dim W As DosituPara
        W.ini()
        W.Co基準高 = D.Co基準高 : W.KuiSyu = D.KuiSyu
        ' Ue and Sita hold 15 entries, so at most 15 layers may overlap the pile.
        Dim Ue(14), Sita(14) As Double
        For i As Integer = 0 To D.ns - 1
            ' Each soil layer is clipped to Top..Tip (the last one runs to the tip); layers wholly
            ' outside are dropped, so W's indices can differ from D's.
            Dim a As Double = Math.Min(D.hh(i), Top)
            Dim b As Double = Tip
            If i < D.ns - 1 Then b = Math.Max(D.hh(i + 1), Tip)
            If a - b > 0.0001 Then
                W.hh(W.ns) = a : W.C0(W.ns) = D.C0(i) : W.Ckoubai(W.ns) = D.Ckoubai(i) : W.fsw(W.ns) = D.fsw(i)
                W.Ksw(W.ns) = D.Ksw(i) : W.nn(W.ns) = D.nn(i) : W.Kh(W.ns) = D.Kh(i) : W.ee(W.ns) = D.ee(i) : W.fsmsw(W.ns) = D.fsmsw(i)
                Ue(W.ns) = a : Sita(W.ns) = b
                W.ns += 1
            End If
        Next
        W.Keiini(W.ns)
        For i As Integer = 0 To W.ns - 1
            W.Cal層厚鉛直(i) = funMarume(Ue(i) - Sita(i), 0.001, 0)
            W.Cal層厚傾斜(i) = funMarume((Ue(i) - Sita(i)) / cs, 0.001, 0)
        Next
        Dositu_Cal(R, Jou) = W
        Return 0
    End Function

    ''' <summary>
    ''' 層 m の断面諸元(m 単位)。腐食代 FSiro(mm) は外面から：鋼管は外径－2Δ・厚さ－Δ、H形鋼は各板の両面。
    ''' 矢板は 1m 当たりの値(Mdl矢板の yit_iz / kokn_iz)。戻り値 0:正常 1:算出不可
    ''' </summary>
    Private Function 断面(ByVal R As Integer, ByVal Ptn As Integer, ByVal zm As Double, ByRef S As KuiDanmenPara, ByVal m As Integer) As Integer
        Dim Dt As Double = S.FSiro(m) / 1000
        If Ptn = 2 Then
            S.E(m) = Yaita.YanguK * 1000000.0
            S.d(m) = 1.0
            Dim zz, ii, ei, zd, alp, mzz, oa As Double
            Dim rt As Integer
            If Yaita.Keisiki = 2 Then
                Dim bd As Double
                zz = Yaita.Y_ZZ_Input : ii = Yaita.Y_II_Input : oa = Yaita.Y_AA_Input
                rt = Mdl矢板.kokn_iz(0, Yaita.YanguK, 1, Yaita.Y_GaikeiInput, Yaita.Y_AtusaInput, S.FSiro(m), S.FSiro(m), Yaita.Y_TugiteInput, Yaita.Y_TugiteYukoInput, zz, ii, ei, bd, alp, oa)
                S.t(m) = (Yaita.Y_AtusaInput - S.FSiro(m)) / 1000
                mzz = zz : zd = 1.0
            Else
                Dim Y As Yaita_Data = Yaita.Kxx
                Dim k As Integer = 0
                If Yaita.Keisiki = 0 Then Y = KNy : k = Yaita.SIndex
                Dim dlt(4) As Double
                For i As Integer = 0 To 4
                    dlt(i) = Y.Alfa(k, i)
                Next
                ' With no allowance and Tgn left at its 100 default, the table values are used as
                ' they stand and rt stays 0.
                If S.FSiro(m) = 0 And S.Tgn(m) >= 100 Then
                    zz = Y.ZZ(k) : ii = Y.II(k) : oa = Y.m_A(k) : mzz = zz : zd = 1.0
                Else
                    rt = Mdl矢板.yit_iz(Yaita.Keisiki, Yaita.K_MaruSw, Yaita.K_YukoKetaN, Yaita.K_FusyokuSw, Yaita.YanguK, Y.ZZ(k), Y.II(k), Y.m_A(k), S.FSiro(m), S.FSiro(m), Y.ht(k), dlt, S.Tgn(m), zz, ii, ei, zd, alp, mzz, oa)
                End If
            End If
            ' Results are scaled by 10^-6, 10^-8 and 10^-4, the same cm³, cm⁴, cm² to m conversion
            ' as the direct input below.
            S.Zz(m) = zz * 0.000001 : S.I_(m) = ii * 0.00000001 : S.a(m) = oa * 0.0001
            S.Mzz(m) = mzz * 0.000001 : S.Zd(m) = zd
            ' Only this branch can return nonzero; the steel and direct-input paths always return
            ' 0.
            Return rt
        End If

        Dim Tugi As Boolean = S.TugiTeFlg(m) = 1
        S.E(m) = Kui.YoungKui(R) * 1000000.0
        If Kui.KouzaiPtn = 0 Then
            Dim D0 As Double = Kui.K_GaikeiValue(R)
            Dim t0 As Double = If(Tugi, Kui.K_Atusa2Value(R), Kui.K_Atusa1Value(R))
            Dim Dd As Double = D0 - 2 * Dt
            ' Corrosion works only from outside: Di uses the uncorroded thickness, e.g. D0 0.8, t0
            ' 0.012, Dt 0.001 → Dd 0.798, Di 0.776, t 0.011, A ≈ 0.027197 m².
            Dim Di As Double = D0 - 2 * t0
            S.d(m) = Dd : S.t(m) = t0 - Dt
            S.a(m) = Math.PI / 4 * (Dd ^ 2 - Di ^ 2)
            S.I_(m) = Math.PI / 64 * (Dd ^ 4 - Di ^ 4)
            S.Zz(m) = S.I_(m) / (Dd / 2)
        Else
            ' Each plate loses Dt on both faces, so width, height, web and flange all shrink by
            ' 2Dt.
            Dim b As Double = Kui.H_Haba(R) - 2 * Dt, h As Double = Kui.H_Takasa(R) - 2 * Dt
            Dim tw As Double = Kui.H_Web(R) - 2 * Dt, tf As Double = Kui.H_Flange(R) - 2 * Dt
            S.b(m) = b : S.h(m) = h : S.t1(m) = tw : S.t2(m) = tf : S.t(m) = Math.Min(tw, tf)
            S.a(m) = 2 * b * tf + (h - 2 * tf) * tw
            If Kui.H_Houkou(R) = 0 Then    '強軸
                S.d(m) = b
                S.I_(m) = (b * h ^ 3 - (b - tw) * (h - 2 * tf) ^ 3) / 12
                S.Zz(m) = S.I_(m) / (h / 2)
            Else
                S.d(m) = h
                S.I_(m) = (2 * tf * b ^ 3 + (h - 2 * tf) * tw ^ 3) / 12
                S.Zz(m) = S.I_(m) / (b / 2)
            End If
        End If
        If Ptn = 1 Then    '直接入力(cm2, cm4, cm3)
            Dim j As Integer = 0
            For i As Integer = 0 To KuiSyogen_Input(R).NN - 1
                ' The last input row in order whose DL is at or above zm applies, row 0 by
                ' default; the shape computed above keeps d, t and the plate sizes.
                If i = 0 OrElse KuiSyogen_Input(R).DL(i) >= zm Then j = i
            Next
            S.a(m) = KuiSyogen_Input(R).AA(j) * 0.0001
            S.I_(m) = KuiSyogen_Input(R).II(j) * 0.00000001
            S.Zz(m) = KuiSyogen_Input(R).ZZ(j) * 0.000001
        End If
        Return 0
    End Function

End Module
