Module C型S型計算from鋼管式C__
    ''' <summary>
    ''' Runs one load state over every case whose Kento(i).Sw is nonzero and over both section
    ''' choices k. TSw indexes KuiY, KuiH, CS and Henni. The results go only to KuiDanmenCal(i, 0,
    ''' k) because JyoN stays 0. The single Return gives 0, and problems are reported by message
    ''' boxes while the loop carries on.
    ''' </summary>
    Function cal_kokn(TSw As Integer)
        '実施日(2015)12月28日 RLの計算単位を(kg/c㎡)から(kN/c㎡)にしました。
        'TSw = 0 本体
        'TSw = 1 仮設
        Dim JyoN As Integer = 0 '0～3 常時 地震時M0 地震時M1 地震時M2
        ' Young's modulus comes from the pile data when Jo.KisoPtn is 1 and from the sheet-pile
        ' data otherwise. It is used twice below: scaled by 10^6 for the log stiffness term and by
        ' 100 for CS_変位.
        Dim Yanku As Double
        If Jo.KisoPtn = 1 Then
            Yanku = Kui.YoungKui(JyoN) '(t/c㎡)
        Else
            Yanku = Yaita.YanguK '(t/c㎡)
        End If
        Dim Log10KOEF As Double
        Dim kgc_cm2TOkNm As Double '(kg/c㎡)-->(kN/m^2)
        Dim w_mmTOm As Double '(mm)-->(m)
        ' A Log10KOEF of 1 makes RlMega equal RlTon. kgc_cm2TOkNm divides the stiffness product
        ' and w_mmTOm divides fc*d, so changing either constant shifts every log value that
        ' follows by a fixed amount.
        Log10KOEF = 1
        kgc_cm2TOkNm = 10 ^ 4  '(kg/c㎡)-->(kN/m^2)
        w_mmTOm = 1000 '(mm)-->(m)

        Dim rr(3) As Double
        ' rr holds the multipliers applied to lrx inside cal_R, used for lRt, lRm, lRi and lRy in
        ' that order. CalPtn 3 uses 5 to 8 and any other pattern uses 7 to 10, so with lrx = 0.5
        ' the lRt term is 2.5 under pattern 3 and 3.5 otherwise.
        If Kui.CalPtn = 3 Then
            rr(0) = 5
            rr(1) = 6
            rr(2) = 7
            rr(3) = 8
        Else
            rr(0) = 7
            rr(1) = 8
            rr(2) = 9
            rr(3) = 10
        End If
        Dim i As Integer, k As Integer
        For i = 0 To CKENTO_SU - 1
            If Kento(i).Sw <> 0 Then
                For k = 0 To 1
                    ' The average and zone fields are reset on every pass. mAvs and mZos copy the
                    ' index-1 inputs whatever pattern is chosen for fc below.
                    KuiDanmenCal(i, JyoN, k).CS(TSw).mAve = 0
                    KuiDanmenCal(i, JyoN, k).CS(TSw).mZon = 0
                    KuiDanmenCal(i, JyoN, k).CS(TSw).mAvs = Kui.KcInput(1)
                    KuiDanmenCal(i, JyoN, k).CS(TSw).mZos = Kui.KsInput(1)

                    Dim fc As Double
                    ' The design strength fc comes from the Kc inputs under CalPtn 3 and from the
                    ' Ks inputs under CalPtn 4. Pattern 0 uses the input as is, pattern 1 the
                    ' power formula in Nskskc and pattern 2 the log-log line in N_kskc. Each
                    ' pattern indexes the input array by its own number.
                    If Kui.CalPtn = 3 Then
                        '杭体軸方向の設計基準強度を求める。
                        '(1)Kukr = Ks                   杭体軸方向の設計基準強度をそのまま使用する場合
                        '(2)Kukr = 150 N^0.3    この算定式をそのまま使用する場合
                        '(3)表-4参考のため斜線表示    表-4より直線補正する計算式の場合
                        If Kui.KcPtn = 0 Then
                            fc = Kui.KcInput(Kui.KcPtn)
                        ElseIf Kui.KcPtn = 1 Then
                            fc = Nskskc(Kui.CalPtn, Kui.KcInput(Kui.KcPtn))
                        ElseIf Kui.KcPtn = 2 Then
                            fc = N_kskc(Kui.CalPtn, Kui.KcInput(Kui.KcPtn))
                        End If
                    ElseIf Kui.CalPtn = 4 Then
                        '杭体軸方向の設計基準強度を求める。
                        '(1)Kukr = Ks                   杭体軸方向の設計基準強度をそのまま使用する場合
                        '(2)Kukr = 150 N^0.3    この算定式をそのまま使用する場合
                        '(3)表-4参考のため斜線表示    表-4より直線補正する計算式の場合
                        If Kui.KsPtn = 0 Then
                            fc = Kui.KsInput(Kui.KsPtn)
                        ElseIf Kui.KsPtn = 1 Then
                            fc = Nskskc(Kui.CalPtn, Kui.KsInput(Kui.KsPtn))
                        ElseIf Kui.KsPtn = 2 Then
                            fc = N_kskc(Kui.CalPtn, Kui.KsInput(Kui.KsPtn))
                        End If
                    End If

                    Dim Koef_Bunpu As Double = 1
                    ' Only the temporary state (TSw = 1) under Kento方法 1 scales fc, by BubunKui(3,
                    ' Jou) for the case's state. Every other combination keeps the factor at 1.
                    If TSw = 1 And Jo.Kento方法 = 1 Then
                        Koef_Bunpu = BubunKui(3, Kento(i).Jou)
                    End If
                    fc = fc * Koef_Bunpu

                    Dim RlTon As Double = Kento(i).KuiY(TSw) '計算入力用 軸方向力度Rl(Ton)
                    Dim RlMega As Double = RlTon / Log10KOEF

                    Dim lrx As Double = 0 '単位 (Mpa)ln(計算入力用 軸方向力度RlMega(Mpa))
                    ' A non-positive axial value is reported and lrx is forced to 0. This removes
                    ' the rr*lrx term from all four cal_R results.
                    If RlMega > 0 Then
                        lrx = funMarume(Log10(RlMega), KETA3, 0)
                    Else
                        MsgBox("logの真数が0以下になったため、計算を続行するためCS(" & i & ", " & TSw & ").lRxを0としました。", MsgBoxStyle.Critical, "計算時エラー【cal_kokn()】")
                        lrx = 0
                    End If

                    Dim s_d As Double = Kui.FnlJyudanKankaku '縦断方向杭間隔(m)

                    Dim d As Double
                    Dim s_i As Double
                    Dim sh As Double

                    ' For k = 0 the code takes the first layer's depth, area and inertia. For k =
                    ' 1 it walks the layers up to the first one flagged TugiTeFlg = 1 and keeps
                    ' the one with the smallest Zz; the >= lets a later layer win a tie.
                    If k = 0 Then
                        d = KuiDanmenCal(i, JyoN, k).d(0)
                        sh = KuiDanmenCal(i, JyoN, k).a(0) 'SS
                        s_i = KuiDanmenCal(i, JyoN, k).I_(0)
                    Else
                        Dim zomin As Double = 9999999.9999
                        For j As Integer = 0 To KuiDanmenCal(i, JyoN, k).SouN - 1
                            If KuiDanmenCal(i, JyoN, k).TugiTeFlg(j) = 1 Then Exit For
                            If zomin >= KuiDanmenCal(i, JyoN, k).Zz(j) Then
                                zomin = KuiDanmenCal(i, JyoN, k).Zz(j)
                                d = KuiDanmenCal(i, JyoN, k).d(j)
                                sh = KuiDanmenCal(i, JyoN, k).a(j) 'SS
                                s_i = KuiDanmenCal(i, JyoN, k).I_(j)
                            End If
                        Next
                    End If

                    ' e_c is inertia times modulus times 10^6, and h_y divides that by 10^4, so
                    ' h_y is 100 times s_i*Yanku. For example, s_i = 0.001 and Yanku = 2000 give
                    ' h_y = 200 and ln_h of about 2.301.
                    Dim e_c As Double = s_i * Yanku * (10 ^ 6) '単位(t-c㎡)
                    ' MmRaw divides fc*d by 1000: fc = 300 with d = 500 gives 150 and ln_m of
                    ' about 2.176. ln_m enters every cal_R result twice.
                    Dim MmRaw As Double = (fc * d) / w_mmTOm '単位(Ton-cm)
                    Dim mM As Double = funMarume(MmRaw, KETA3, 0) '計算入力用杭の降伏モーメント
                    Dim ln_m As Double = funMarume(Log10(mM), KETA3, 0) '計算入力用 杭の降伏モーメントln(mM)
                    Dim h_y As Double
                    h_y = e_c / kgc_cm2TOkNm '(t/c㎡)
                    Dim l_m As Double = funMarume(h_y, KETA3, 0)
                    Dim ln_h As Double = funMarume(Log10(l_m), KETA3, 0)

                    Dim lRt As Double
                    Dim lRm As Double
                    Dim lRi As Double
                    Dim lRy As Double

                    ' cal_R forms rr*lrx - ln_h + 2*ln_m, and the lRi and lRy terms use 2*ln_h
                    ' instead of ln_h. With rr(0) = 5, lrx = 0.5, ln_h = 2.301 and ln_m = 2.176,
                    ' lRt is 2.5 - 2.301 + 4.352 = 4.551.
                    lRt = cal_R(rr(0) * lrx, ln_h, ln_m)
                    lRm = cal_R(rr(1) * lrx, ln_h, ln_m)
                    lRi = cal_R(rr(2) * lrx, 2 * ln_h, ln_m)
                    lRy = cal_R(rr(3) * lrx, 2 * ln_h, ln_m)

                    Dim Ts_Beta As Double
                    ' Ts_Beta is log10 of the absolute horizontal force minus lRt. It is the
                    ' abscissa used for the reference-table lookup. A near-zero force is handled
                    ' afterwards by overriding the outputs, not here.
                    Ts_Beta = funMarume(Log10(Math.Abs(Kento(i).KuiH(TSw))) - lRt, KETA3, 0)

                    Dim lt(1) As Double '算定結果1レコード分
                    Dim lmax(1) As Double
                    Dim llm1(1) As Double
                    Dim ly0(1) As Double
                    Dim li0(1) As Double
                    Dim onaji_check As Integer
                    ' find_kjn_hyo fills index 0 with the table row at or just above Ts_Beta and
                    ' index 1 with the first row below it. A return of 1 or 2 means Ts_Beta lies
                    ' outside the table. That case is reported, but the calculation still
                    ' continues with the arrays as returned.
                    onaji_check = find_kjn_hyo(Kui.CalPtn, Ts_Beta, lt, lmax, llm1, ly0, li0)

                    If onaji_check = 1 Then
                        MsgBox("logTs値[" & Format(Ts_Beta, "0.000") & "]が基準曲線表の上限[13.0]を上回ったためLogT値が検索できませんでした。帳票を確認して下さい。", vbCritical, "計算時エラー【cal_kokn()】")
                    ElseIf onaji_check = 2 Then
                        MsgBox("logTs値[" & Format(Ts_Beta, "0.000") & "]が基準曲線表の下限[-11.5]を下回ったためLogT値が検索できませんでした。帳票を確認して下さい。", vbCritical, "計算時エラー【cal_kokn()】")
                    End If

                    Dim lt_abs As Double
                    Dim lmax2_abs As Double
                    Dim llm1_abs As Double
                    Dim ly0_abs As Double
                    Dim li0_abs As Double

                    ' Row-0 minus row-1 differences give the rise and run that cal_hi needs for
                    ' straight-line interpolation between the two bracketing rows.
                    lt_abs = lt(0) - lt(1)
                    lmax2_abs = lmax(0) - lmax(1)
                    llm1_abs = llm1(0) - llm1(1)
                    ly0_abs = ly0(0) - ly0(1)
                    li0_abs = li0(0) - li0(1)

                    Dim lms As Double
                    Dim lls As Double
                    Dim lys As Double
                    Dim lis As Double

                    ' Each curve value is interpolated from the lower row. With lt = (1.2, 1.0),
                    ' lmax = (0.8, 0.6) and Ts_Beta = 1.1, lms = 0.6 + 0.1*0.2/0.2 = 0.7.
                    lms = cal_hi(lmax(1), Ts_Beta, lt(1), lmax2_abs, lt_abs)
                    lls = cal_hi(llm1(1), Ts_Beta, lt(1), llm1_abs, lt_abs)
                    lys = cal_hi(ly0(1), Ts_Beta, lt(1), ly0_abs, lt_abs)
                    lis = cal_hi(li0(1), Ts_Beta, lt(1), li0_abs, lt_abs)

                    Dim lKM As Double
                    Dim lKl As Double
                    Dim lKy As Double
                    Dim lKi As Double

                    ' Adding the case-specific log terms to the table values gives the log moment,
                    ' length, displacement and rotation. The length term adds lrx itself rather
                    ' than one of the cal_R results.
                    lKM = lms + lRm
                    lKl = lls + lrx
                    lKy = lys + lRy
                    lKi = lis + lRi

                    Dim MmK As Double
                    Dim lmK As Double
                    Dim y0K As Double
                    Dim i0K As Double
                    Dim mmax As Double
                    Dim len As Double

                    ' These steps leave log space: lKM = 2 gives MmK = 100. The displacement is
                    ' scaled by 100. The rotation is multiplied by 1000 before funMarume and
                    ' divided by 1000 afterwards.
                    MmK = Marume.funMarume(10 ^ lKM, KETA3, 0)
                    lmK = Marume.funMarume(10 ^ lKl, KETA3, 0)
                    y0K = Marume.funMarume(10 ^ lKy * 100, KETA3, 0)
                    i0K = Marume.funMarume(10 ^ lKi * 1000, KETA3, 0) / 1000
                    mmax = MmK
                    ' The reported len is 1.5 times the length lmK.
                    len = Marume.funMarume(1.5 * lmK, KETA3, 0)

                    Dim Henni_ZQ As Double = 0
                    Dim Henni_Q0 As Double = 0
                    Dim Henni_RH As Double = 0
                    Dim Henni_dlt1 As Double = 0
                    Dim Henni_dlt2 As Double = 0
                    Dim Henni_dlt3 As Double = 0
                    Dim Henni_Zdlt As Double = 0

                    ' CS_変位 receives the modulus times 100, the inertia times 10^8, the
                    ' displacement y0K and rotation i0K from above, and the longitudinal spacing.
                    ' It returns 1 when the summed displacement is within the limit, 0 when it is
                    ' not, and -1 for a bad wall height; that code is stored as Hnt.
                    Dim henni_result As Integer = CS_変位(i, Yanku * 100, s_i * (10 ^ 8), y0K, i0K, s_d, Henni_ZQ, Henni_Q0, Henni_RH, Henni_dlt1, Henni_dlt2, Henni_dlt3, Henni_Zdlt)
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).ZQ = Henni_ZQ
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).Q0 = Henni_Q0
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).Rh = Henni_RH / 100 '単位はmに変更
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).Dlt1 = Henni_dlt1
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).Dlt2 = Henni_dlt2
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).Dlt3 = Henni_dlt3
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).ZDlt = Henni_Zdlt
                    KuiDanmenCal(i, JyoN, k).Henni(TSw).Hnt = henni_result

                    ' The remaining fields record each intermediate value, so the report can show
                    ' the chain from the inputs through the table lookup to the results.
                    KuiDanmenCal(i, JyoN, k).CS(TSw).mKsc = fc

                    KuiDanmenCal(i, JyoN, k).CS(TSw).Rx = RlMega
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRx = lrx

                    KuiDanmenCal(i, JyoN, k).CS(TSw).Rbk = mM
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRbk = ln_m

                    KuiDanmenCal(i, JyoN, k).CS(TSw).Rei = l_m
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRei = ln_h

                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRt = lRt
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRm = lRm
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRi = lRi
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lRy = lRy

                    KuiDanmenCal(i, JyoN, k).CS(TSw).Ts = Ts_Beta
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lMs = lms
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lls = lls
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lys = lys
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lis = lis

                    KuiDanmenCal(i, JyoN, k).CS(TSw).lKM = lKM
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lKl = lKl
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lKy = lKy
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lKi = lKi

                    KuiDanmenCal(i, JyoN, k).CS(TSw).MmK = MmK
                    KuiDanmenCal(i, JyoN, k).CS(TSw).lmK = lmK
                    KuiDanmenCal(i, JyoN, k).CS(TSw).y0K = y0K
                    KuiDanmenCal(i, JyoN, k).CS(TSw).i0K = i0K
                    KuiDanmenCal(i, JyoN, k).CS(TSw).mmax = mmax
                    KuiDanmenCal(i, JyoN, k).CS(TSw).len = len


                    Dim ii As Integer
                    For ii = 0 To 1
                        KuiDanmenCal(i, JyoN, k).CS(TSw).lT(ii) = lt(ii)
                        KuiDanmenCal(i, JyoN, k).CS(TSw).lmax2(ii) = lmax(ii)
                        KuiDanmenCal(i, JyoN, k).CS(TSw).llm1(ii) = llm1(ii)
                        KuiDanmenCal(i, JyoN, k).CS(TSw).ly0(ii) = ly0(ii)
                        KuiDanmenCal(i, JyoN, k).CS(TSw).li0(ii) = li0(ii)
                    Next

                    ' A horizontal force below 0.0001 is treated as no load: the displacement is
                    ' zeroed and passed, and the moment and length are cleared. The other stored
                    ' intermediates keep what was computed above.
                    If Math.Abs(Kento(i).KuiH(TSw)) < 0.0001 Then
                        KuiDanmenCal(i, JyoN, k).Henni(TSw).ZDlt = 0
                        KuiDanmenCal(i, JyoN, k).Henni(TSw).Hnt = 1
                        KuiDanmenCal(i, JyoN, k).CS(TSw).mmax = 0
                        KuiDanmenCal(i, JyoN, k).CS(TSw).len = 0
                    End If
                Next
            End If
        Next

        Return (0)
    End Function
    '*******************************************************************************
    'END 杭体軸方向の設計基準強度を求める。
    '*******************************************************************************
    Public Function N_kskc(sw As Integer, nx As Double) As Double
        Dim lognx As Double
        Dim logn1 As Double
        Dim logn50 As Double
        Dim logk1 As Double
        Dim logk50 As Double
        If nx < 0.0001 Then
            N_kskc = 0.0#
            Exit Function
        End If
        lognx = Log10(nx)
        If sw = 3 Then
            '  開発・美装の計算式
            logn1 = Log10(1)
            logn50 = Log10(100)
            logk1 = Log10(520)
            logk50 = Log10(8400)

        Else
            ' 建研式
            logn1 = Log10(0.5)
            logn50 = Log10(100)
            logk1 = Log10(550)
            logk50 = Log10(13000)

        End If

        N_kskc = Marume.funMarume((10 ^ (logk1 + ((logk50 - logk1) * (lognx - logn1)) / (logn50 - logn1))), 0.1, 0)
    End Function
    ''' <summary>
    ''' Gives a power-law strength from nx: 540*nx^0.648 for sw = 3 and 592*nx^0.654 otherwise, so
    ''' nx = 1 gives 540 or 592. The result then passes through funMarume with step 0.1.
    ''' </summary>
    Function Nskskc(sw As Integer, nx As Double) As Double
        If sw = 3 Then
            '　開発・美装の計算式
            Nskskc = 540 * (nx ^ 0.648)
        Else
            '　建研式
            Nskskc = 592 * (nx ^ 0.654)
        End If
        Nskskc = Marume.funMarume(Nskskc, 0.1, 0)
    End Function
    ''' <summary>
    ''' Combines the log terms as rx - rei + 2*lrbk. The caller passes rr*lrx as rx and ln_h or
    ''' 2*ln_h as rei.
    ''' </summary>
    Function cal_R(rx As Double, rei As Double, lrbk As Double) As Double

        cal_R = Marume.funMarume(rx - rei + 2 * lrbk, KETA3, 0)
    End Function
    ''' <summary>
    ''' Picks table 0 for KntSw 3 and table 1 otherwise, then scans rows from the top, which relies
    ''' on lt falling row by row. Every row with lt &gt;= ts overwrites index 0, and the scan stops
    ''' at the first row below ts, which becomes index 1. For lt = 2.0, 1.5, 1.0 and ts = 1.2, index
    ''' 0 gets the 1.5 row, index 1 the 1.0 row, and the result is 0.
    ''' </summary>
    Public Function find_kjn_hyo(ByVal KntSw As Integer, ByVal ts As Double, ByRef lt() As Double, ByRef lmax() As Double, ByRef llm1() As Double, ByRef ly0() As Double, ByRef li0() As Double) As Integer
        Dim hantei As Integer
        Dim i As Integer, n As Integer
        Dim j As Integer
        If KntSw = 3 Then
            j = 0
        Else
            j = 1
        End If

        n = Taisu(j).N
        For i = 0 To n - 1
            If Taisu(j).lt(i) < ts Then
                Exit For
            End If
            lt(0) = Taisu(j).lt(i)
            lmax(0) = Taisu(j).lmax(i)
            llm1(0) = Taisu(j).llm1(i)
            ly0(0) = Taisu(j).ly0(i)
            li0(0) = Taisu(j).li0(i)
        Next i


        ' Stopping at the very first row means ts is above the table top, which returns 1. A
        ' counter of 50 after the loop returns 2. In both cases index 1 is left as the caller
        ' passed it.
        If i = 0 Then
            hantei = 1 '　ｔｓ値が上限を越えた場合
        ElseIf i = 50 Then
            hantei = 2 '　ｔｓ値が下限を越えた場合
        Else
            lt(1) = Taisu(j).lt(i)
            lmax(1) = Taisu(j).lmax(i)
            llm1(1) = Taisu(j).llm1(i)
            ly0(1) = Taisu(j).ly0(i)
            li0(1) = Taisu(j).li0(i)
            hantei = 0 '　被覆率が入る条件（数値が大きい方が１番目（ｌ＿１：小数点１けた比較）（ｌ＿２：小数点２けた比較） 
        End If


        find_kjn_hyo = hantei
    End Function
    ''' <summary>
    ''' Performs straight-line interpolation: s_s + (logTs - logT2)*s_k/ss. s_s and logT2 belong to
    ''' the lower bracketing row, and s_k/ss is the slope between the two rows.
    ''' </summary>
    Function cal_hi(s_s As Double, logTs As Double, logT2 As Double, s_k As Double, ss As Double) As Double
        cal_hi = funMarume(s_s + (logTs - logT2) * s_k / ss, KETA3, 0)
    End Function
    ''' <summary>
    ''' Computes the head displacement for case WKnt as three parts: dlt1 is the given displacement
    ''' y0, dlt2 is bending from earth loads over the wall height, and dlt3 is the rotation i0 times
    ''' that height. Every output starts at 0, so an early exit with -1 leaves them zeroed. The
    ''' return is 1 when |dlt1|+|dlt2|+|dlt3| is within Kui.Henni for the case's state, and 0
    ''' otherwise.
    ''' </summary>
    Function CS_変位(WKnt As Integer, E_ As Double, I_ As Double, y0 As Double, i0 As Double, w縦断方向間隔 As Double _
                     , ByRef ZQ As Double, ByRef Q0 As Double, ByRef RH As Double, ByRef dlt1 As Double _
                     , ByRef dlt2 As Double, ByRef dlt3 As Double, ByRef Zdlt As Double) As Integer
        CS_変位 = 0
        ZQ = 0
        Q0 = 0
        RH = 0
        dlt1 = 0
        dlt2 = 0
        dlt3 = 0
        Zdlt = 0

        ' Get_Rh gives the height in metres, and it is held in centimetres here. The loop divides
        ' it by 100 again so that the height ratio uses metres.
        RH = Get_Rh(WKnt) * 100 '(m) -->(cm)


        If RH < 0.001 Then
            MsgBox("壁高が不正です[rh=" & Format(RH, "0.000") & "] kokn_heni()")
            CS_変位 = -1
            Exit Function
        End If

        ' Only load groups 2, 3, 5, 7 and 9 to 18 of the 21 in Q contribute, and only when they
        ' hold at least one load. The per-load values dd, d2 and Qq and the height are written
        ' back into Q for the report.
        For i As Integer = 0 To 20
            If Kento(WKnt).Sw <> 0 Then

                If Q(WKnt, i).N >= 1 Then
                    If i = 2 Or i = 3 Or i = 5 Or i = 7 Or i = 9 Or i = 10 Or i = 11 Or i = 12 Or i = 13 Or i = 14 Or i = 15 Or i = 16 Or i = 17 Or i = 18 Then
                        '   判定: LE
                        '   判定: LE1
                        '  判定: LE2
                        '   判定: LE3
                        '   判定: LE4
                        '   判定: B1
                        '   判定: B2
                        '   判定: B3
                        '   判定: B4
                        '   判定: S
                        '   判定: S1
                        '   判定: S2
                        '   判定: S3
                        '   判定: S4
                        '   判定: CR
                        '   判定: LH
                        For j As Integer = 0 To Q(WKnt, i).N - 1
                            ' For a load at height hh on a wall of height h, d = hh/h, and the
                            ' factor (3 - d)d²/6 weights the load. For example, hh = 2 on a 4 m
                            ' wall gives d = 0.5 and a factor of 2.5*0.25/6 ≈ 0.104, so a PH of 10
                            ' adds about 1.04 to ZQ.
                            Dim dd As Double = funMarume(Q(WKnt, i).hh(j) / (RH / 100), KETA3, 0) 'ｄ／ｈ
                            Dim d2 As Double = funMarume((3 - dd) * (dd ^ 2) / 6, KETA3, 0)
                            Dim Qq As Double = funMarume(Q(WKnt, i).PH(j) * d2, KETA3, 0)
                            Q(WKnt, i).dd(j) = dd
                            Q(WKnt, i).d2(j) = d2
                            Q(WKnt, i).Qq(j) = Qq
                            ZQ = ZQ + Qq
                        Next j
                        Q(WKnt, i).Rh = RH / 100
                    End If
                End If
            End If
        Next i

        ' Q0 scales the summed load by the longitudinal spacing. dlt2 = Q0*h³/(E*I) uses h in
        ' centimetres, matching the scaled modulus and inertia the caller passes.
        Q0 = funMarume(ZQ * w縦断方向間隔, KETA3, 0)
        dlt1 = y0
        dlt2 = Q0 * (RH ^ 3) / (E_ * I_)
        dlt3 = i0 * RH

        dlt1 = funMarume(dlt1, KETA3, 0)
        dlt2 = funMarume(dlt2, KETA3, 0)
        dlt3 = funMarume(dlt3, KETA3, 0)
        ' Absolute values are summed so that parts of opposite sign cannot cancel before the limit
        ' check.
        Zdlt = funMarume(Math.Abs(dlt1) + Math.Abs(dlt2) + Math.Abs(dlt3), KETA3, 0)
        If Zdlt <= Kui.Henni(Kento(WKnt).Jou) Then
            CS_変位 = 1
        Else
            CS_変位 = 0
        End If
    End Function
    ''' <summary>
    ''' Uses the same earth-load loop and dlt2 term as CS_変位. Here dlt1 and dlt3 come from Beta, sh0
    ''' and rH0: dlt1 = (1 + Beta*sh0)*rH0/(2EI*Beta³) and dlt3 = (1 +
    ''' 2*Beta*sh0)*rH0*h/(2EI*Beta²). It returns 1, 0 or -1 under the same rules as CS_変位.
    ''' </summary>
    Function Chan_変位(WKnt As Integer, E_ As Double, I_ As Double, Beta As Double, sh0 As Double, rH0 As Double, w縦断方向間隔 As Double _
                     , ByRef ZQ As Double, ByRef Q0 As Double, ByRef RH As Double, ByRef dlt1 As Double _
                     , ByRef dlt2 As Double, ByRef dlt3 As Double, ByRef Zdlt As Double) As Integer
        Chan_変位 = 0
        ZQ = 0
        Q0 = 0
        RH = 0
        dlt1 = 0
        dlt2 = 0
        dlt3 = 0
        Zdlt = 0

        RH = Get_Rh(WKnt) * 100 '(m) -->(cm)


        If RH < 0.001 Then
            MsgBox("壁高が不正です[rh=" & Format(RH, "0.000") & "] kokn_heni()")
            Chan_変位 = -1
            Exit Function
        End If

        For i As Integer = 0 To 20
            If Kento(WKnt).Sw <> 0 Then

                If Q(WKnt, i).N >= 1 Then
                    If i = 2 Or i = 3 Or i = 5 Or i = 7 Or i = 9 Or i = 10 Or i = 11 Or i = 12 Or i = 13 Or i = 14 Or i = 15 Or i = 16 Or i = 17 Or i = 18 Then
                        '   判定: LE
                        '   判定: LE1
                        '  判定: LE2
                        '   判定: LE3
                        '   判定: LE4
                        '   判定: B1
                        '   判定: B2
                        '   判定: B3
                        '   判定: B4
                        '   判定: S
                        '   判定: S1
                        '   判定: S2
                        '   判定: S3
                        '   判定: S4
                        '   判定: CR
                        '   判定: LH
                        For j As Integer = 0 To Q(WKnt, i).N - 1
                            Dim dd As Double = funMarume(Q(WKnt, i).hh(j) / (RH / 100), KETA3, 0)
                            Dim d2 As Double = funMarume((3 - dd) * (dd ^ 2) / 6, KETA3, 0)
                            Dim Qq As Double = funMarume(Q(WKnt, i).PH(j) * d2, KETA3, 0)
                            Q(WKnt, i).dd(j) = dd
                            Q(WKnt, i).d2(j) = d2
                            Q(WKnt, i).Qq(j) = Qq
                            ZQ = ZQ + Qq
                        Next j
                        Q(WKnt, i).Rh = RH / 100
                    End If
                End If
            End If
        Next i

        Q0 = funMarume(ZQ * w縦断方向間隔, KETA3, 0)
        dlt1 = (1 + (Beta * sh0)) * rH0 / (2 * E_ * I_ * (Beta ^ 3)) '地表面と杭の変位分
        dlt2 = Q0 * (RH ^ 3) / (E_ * I_)
        dlt3 = (1 + 2 * (Beta * sh0)) * rH0 * (RH) / (2 * E_ * I_ * (Beta ^ 2)) '地表面の傾斜

        dlt1 = funMarume(dlt1, KETA3, 0)
        dlt2 = funMarume(dlt2, KETA3, 0)
        dlt3 = funMarume(dlt3, KETA3, 0)
        Zdlt = funMarume(Math.Abs(dlt1) + Math.Abs(dlt2) + Math.Abs(dlt3), KETA3, 0)
        If Zdlt <= Kui.Henni(Kento(WKnt).Jou) Then
            Chan_変位 = 1
        Else
            Chan_変位 = 0
        End If
    End Function
    ''' <summary>
    ''' Returns the wall height in metres: TenbaLv minus the first level hh(0) of the soil data for
    ''' row WRetu and the case's state. CS_変位 and Chan_変位 reject a zero or negative result.
    ''' </summary>
    Public Function Get_Rh(WKnt As Integer, Optional WRetu As Integer = 0) As Double
        Dim tenba_y As Double = TenbaLv

        Dim lv As Double = Dositu_Cal(WRetu, Kento(WKnt).Jou).hh(0)
        Get_Rh = funMarume(tenba_y - lv, KETA3, 0)
    End Function
    ''' <summary>
    ''' For each active case, pile row j and section choice k, works on a copy of KuiDanmenCal(i, j,
    ''' k) and derives the buckling length and slenderness. It loads the axial force and the stored
    ''' moment into ORyokuAll and runs the stress check for the chosen method with ptsw = 0 and the
    ''' row's KuiPtn1 material. It then copies the whole entry back and returns 0.
    ''' </summary>
    Function nkr_kokn(TSw As Integer) As Integer
        Dim dmaxl As Double, amaxl As Double, a As Double, b As Double, imaxl As Double, C As Double, d As Double, e As Double, f As Double

        For i As Integer = 0 To CKENTO_SU - 1

            If Kento(i).Sw <> 0 Then

                For j As Integer = 0 To Kui.RetuN - 1
                    a = 0
                    b = 0
                    ' C = 1 is the target for the running sum of bet*l. a and b are reset for each
                    ' k, so every copy is measured from its top layer.
                    C = 1
                    For k As Integer = 0 To 1
                        a = 0
                        b = 0
                        Dim kuin As Kyo構造体.KuiDanmenPara
                        kuin.ini(KuiDanmenCal(i, j, k).SouN)
                        kuin.Copy(KuiDanmenCal(i, j, k)) 'sをすべてkuin（作業用）にコピーする

                        ' Finds the depth e at which the running sum of bet*l first exceeds 1,
                        ' placing it inside the crossing layer with (1.001 - a)/bet. For bet =
                        ' (0.5, 0.4) and l = (1, 2), a = 0.5 after the first layer and the second
                        ' layer would reach 1.3, so e = 1 + 0.501/0.4 = 2.2525.
                        For Iz As Integer = 0 To kuin.SouN - 1
                            d = funMarume(kuin.bet(Iz) * kuin.l(Iz), 0.000001, 0)
                            If a + d > C Then
                                e = funMarume((C + 0.001 - a) / kuin.bet(Iz), KETA3, 0)
                                e = b + e
                                Exit For
                            Else
                                a = a + d
                                b = b + kuin.l(Iz)
                            End If
                        Next
                        ' f is e measured below kuin.sh. With ZakutuPtn nonzero it is added back
                        ' to sh, so the buckling length becomes e itself.
                        f = e - kuin.sh
                        kuin.ORyokuAll.jik1 = Kento(i).KuiV(TSw)

                        Dim zz As Double

                        ' Uses the same section choice as cal_kokn: the first layer for k = 0, and
                        ' the smallest Zz above the first joint for k = 1. The chosen d, a and I_
                        ' are also written into CS(TSw) for the report.
                        If k = 0 Then
                            dmaxl = kuin.d(0)
                            amaxl = kuin.a(0)
                            imaxl = kuin.I_(0)
                            zz = kuin.Zz(0)
                        Else
                            zz = 9999999.9999
                            For h As Integer = 0 To kuin.SouN - 1
                                If kuin.TugiTeFlg(h) = 1 Then Exit For
                                If zz >= kuin.Zz(h) Then
                                    zz = kuin.Zz(h)
                                    dmaxl = kuin.d(h)
                                    amaxl = kuin.a(h)
                                    imaxl = kuin.I_(h)
                                End If
                            Next

                        End If
                        ' The absolute moment is taken because the stress checks combine axial and
                        ' bending stresses as magnitudes.
                        kuin.ORyokuAll.MmaxAL1 = Math.Abs(kuin.CS(TSw).mmax)


                        If Kui.ZakutuPtn = 0 Then
                            kuin.ORyokuAll.zktl = funMarume(kuin.sh, KETA3, 0)
                        Else
                            kuin.ORyokuAll.zktl = funMarume(kuin.sh + f, KETA3, 0)

                        End If

                        kuin.CS(TSw).d = dmaxl
                        kuin.CS(TSw).a = amaxl
                        kuin.CS(TSw).I_ = imaxl
                        ' Computes the radius of gyration sqrt(I/A) and then the slenderness
                        ' zktl/r. For example, I = 8000 and A = 80 give r = 10, and zktl = 500
                        ' then gives lbr = 50.
                        kuin.ORyokuAll.r = funMarume(Math.Sqrt(imaxl / amaxl), KETA3, 0)

                        kuin.ORyokuAll.lbr = funMarume(kuin.ORyokuAll.zktl / kuin.ORyokuAll.r, KETA3, 0)

                        kuin.ORyokuAll.a = amaxl
                        kuin.ORyokuAll.zzz = zz


                        ' Kento方法 0, 1 and 2 select set_strs, set_strs_hs_H19 and set_strs_hs_H30.
                        ' Any other value leaves the stress fields as they were copied.
                        If Jo.Kento方法 = 0 Then
                            Call set_strs(Kento(i).Jou, j, kuin.ORyokuAll, 0, Kui.KuiPtn1(j))
                        ElseIf Jo.Kento方法 = 1 Then
                            Call set_strs_hs_H19(Kento(i).Jou, j, kuin.ORyokuAll, 0, Kui.KuiPtn1(j))
                        ElseIf Jo.Kento方法 = 2 Then
                            Call set_strs_hs_H30(Kento(i).Jou, j, kuin.ORyokuAll, 0, Kui.KuiPtn1(j))
                        End If

                        ' Copying back publishes the results; changes made only to kuin would
                        ' otherwise be lost.
                        KuiDanmenCal(i, j, k).Copy(kuin) 'すべてsに帰す
                    Next k
                Next
            End If
        Next
        Return (0)
    End Function
    ''' <summary>
    ''' Checks axial bearing for pile row R in state Jyo under the pattern Kui.Siji_DasetuPtn,
    ''' working in place on Wuckm after set_Nca has filled its layer arrays. It sums shaft friction
    ''' per layer, picks a tip resistance for the pattern and combines them with the method factor
    ''' into ru(). It then sets Hnt, FuHnt1 and FuHnt2. It returns -1 after a message when a value
    ''' is out of range, and 0 otherwise.
    ''' </summary>
    Function set_nkbr_rak(Ksw As Integer, KNo As Integer, Jyo As Integer, R As Integer, vi As Double, ByRef Wuckm As Kyo構造体.ru_uckm) As Integer
        Dim cv As Double, cv_a As Double
        Dim i As Integer
        Dim vpr As Double
        Dim e_s As Double, n1 As Double, ma As Double, la As Double, lb As Double
        Dim hantei As Integer

        cv = 0
        cv_a = 0
        vpr = 0
        ' For each layer, cai below 0.001 marks sand, which gives 2*li*nvi (5*li*nvi for pattern
        ' 6). Otherwise nvi is cleared and caili is li*cai times 0.8 (patterns 2 and 5), 10
        ' (pattern 3), 8 (pattern 4, or zero when cai ≤ 2), or 6 (pattern 6 with nonzero nvi, else
        ' 1). Only layers with f_sw = 1 enter cv and cv_a.
        For i = 0 To Wuckm.n - 1
            Wuckm.li(i) = funMarume(Wuckm.li(i), KETA3, 0)


            If Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                ' In patterns 2 and 5, set_k_g_cai caps cai in place only for layers with slip =
                ' 0. f_cai then records the value after any cap, for the later friction sums.
                If Wuckm.slip(i) = 0 Then
                    Call set_k_g_cai(Kui.Siji_DasetuPtn, i, Wuckm.cai)

                End If
                Wuckm.f_cai(i) = Wuckm.cai(i)
                If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                    Wuckm.nvili(i) = funMarume(2 * Wuckm.li(i) * funMarume(Wuckm.nvi(i), KETA3, 0), KETA1, 0)
                Else
                    Wuckm.nvi(i) = 0
                    Wuckm.nvili(i) = 0
                    Wuckm.cai(i) = funMarume(Wuckm.cai(i), KETA3, 0)
                    Wuckm.caili(i) = funMarume(Wuckm.li(i) * Wuckm.cai(i) * 0.8, KETA1, 0)
                End If
            ElseIf Kui.Siji_DasetuPtn = 3 Then
                If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                    Wuckm.nvili(i) = funMarume(Wuckm.li(i) * funMarume(Wuckm.nvi(i), KETA3, 0) * 2, KETA1, 0)
                Else
                    Call set_k_g_cai(Kui.Siji_DasetuPtn, i, Wuckm.cai)
                    Wuckm.f_cai(i) = Wuckm.cai(i)
                    Wuckm.nvi(i) = 0
                    Wuckm.nvili(i) = 0
                    Wuckm.caili(i) = funMarume(Wuckm.li(i) * Wuckm.cai(i) * 10, KETA1, 0)
                End If
            ElseIf Kui.Siji_DasetuPtn = 4 Then
                Wuckm.f_cai(i) = Wuckm.cai(i)

                If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                    Wuckm.nvili(i) = funMarume(2 * Wuckm.li(i) * funMarume(Wuckm.nvi(i), KETA3, 0), KETA1, 0)
                Else
                    If Wuckm.cai(i) <= 2 Then
                        Wuckm.caili(i) = 0
                    Else
                        Wuckm.caili(i) = funMarume(8 * Wuckm.li(i) * funMarume(Wuckm.cai(i), KETA3, 0), KETA1, 0)
                    End If


                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then
                If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                    Wuckm.nvili(i) = funMarume(5 * Wuckm.li(i) * funMarume(Wuckm.nvi(i), KETA3, 0), KETA1, 0)
                Else
                    If Math.Abs(Wuckm.nvi(i)) > 0.001 Then
                        Wuckm.caili(i) = funMarume(6 * Wuckm.li(i) * funMarume(Wuckm.cai(i), KETA3, 0), KETA1, 0)
                    Else
                        Wuckm.caili(i) = funMarume(Wuckm.li(i) * funMarume(Wuckm.cai(i), KETA3, 0), KETA1, 0)
                    End If
                End If
            End If
            ' '   ***** 杭の極限支持力と杭の周面摩擦力を求める。********************

            If Wuckm.f_sw(i) = 1 Then
                cv = cv + Wuckm.nvili(i)
                cv_a = cv_a + Wuckm.caili(i)
            End If

        Next i
        ' For single piles (simaSw = 0), the f_ values feed two more sums that this routine adds
        ' to but never resets: fu_sw = 1 layers go into rnfmax(0..1) and fu_sw = 2 layers into
        ' f_rp(0..1). Those members must therefore hold zero, or the intended prior total, on
        ' entry. For fu_sw = 2 the sand term is recomputed as 2*li*nvi.
        If Wuckm.simaSw = 0 Then

            For i = 0 To Wuckm.n - 1

                Dim li As Double = Wuckm.li(i)
                Dim nvi As Double = Wuckm.nvi(i)
                If Wuckm.fu_sw(i) = 1 Then
                    Wuckm.f_nvili(i) = Wuckm.nvili(i)
                    If Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                        Wuckm.f_caili(i) = funMarume(0.8 * Wuckm.f_cai(i) * li, KETA1, 0)

                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                        Wuckm.f_caili(i) = funMarume(li * Wuckm.f_cai(i) * 10, KETA1, 0)
                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                        Wuckm.f_caili(i) = funMarume(li * Wuckm.f_cai(i) * 8, KETA1, 0)
                    End If
                    Wuckm.rnfmax(0) += Wuckm.f_nvili(i) '(9)
                    Wuckm.rnfmax(1) += Wuckm.f_caili(i)
                ElseIf Wuckm.fu_sw(i) = 2 Then
                    Wuckm.f_nvili(i) = funMarume(2 * li * nvi, KETA1, 0) '(9)
                    If Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                        Wuckm.f_caili(i) = funMarume(0.8 * Wuckm.f_cai(i) * li, KETA1, 0)

                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                        Wuckm.f_caili(i) = funMarume(li * Wuckm.f_cai(i) * 10, KETA1, 0)
                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                        Wuckm.f_caili(i) = funMarume(li * Wuckm.f_cai(i) * 8, KETA1, 0)
                    End If
                    Wuckm.f_rp(0) = Wuckm.f_rp(0) + Wuckm.f_nvili(i) '(12)
                    Wuckm.f_rp(1) = Wuckm.f_rp(1) + Wuckm.f_caili(i)
                End If

            Next
        End If

        ' Layers with f_sw = 0 were already left out of cv and cv_a. Clearing them here only keeps
        ' the stored per-layer values in line with those sums.
        For i = 0 To Wuckm.n - 1

            If Wuckm.f_sw(i) = 0 Then
                Wuckm.nvili(i) = 0
                Wuckm.caili(i) = 0
            End If
        Next


        ' Chooses the tip resistance vpr by pattern. Pattern 3 is 200*η*N1, and pattern 2 depends
        ' on Siji_NakahoriPtnH24: 60*N*a with a ≤ 5 and N ≤ 50, 150*N, 200*N, a fixed 3000 or
        ' 5000, or 3*qu. Pattern 5 is 90, 130, 220 or 250 times N (N capped at 50) by
        ' Siji_NakahoriPtnH29, pattern 4 is 60*N with N ≤ 40, and pattern 6 is a fixed 4500.
        e_s = Kui.Siji_a(R)
        n1 = Kui.Siji_N1(R)
        If Kui.Siji_DasetuPtn = 3 Then
            Wuckm.η = Kui.Siji_Hei(R)
            Wuckm.AveN = n1
            vpr = 200 * Wuckm.η * Wuckm.AveN

            vpr = funMarume(vpr, KETA1, 0)
            Wuckm.Qd = vpr
        ElseIf Kui.Siji_DasetuPtn = 2 Then
            ' For example, N1 = 60 and a = 6 are cut to 50 and 5, giving 60*50*5 = 15000 and two
            ' notes in CWMsg.
            If Kui.Siji_NakahoriPtnH24 = 0 Then
                If e_s > 5 Then
                    e_s = 5
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:支持層への換算根入れ／杭径a>5の値を5としました】" & ControlChars.CrLf
                End If
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1 '標準貫入試験値NDを記録する
                Wuckm.DivA = e_s

                vpr = 60 * n1 * e_s
                vpr = funMarume(vpr, KETA1, 0)
                Wuckm.Qd = vpr

            ElseIf Kui.Siji_NakahoriPtnH24 = 1 Then
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1 '標準貫入試験値NDを記録する
                vpr = 150 * n1
                vpr = funMarume(vpr, KETA1, 0)
                Wuckm.Qd = vpr


            ElseIf Kui.Siji_NakahoriPtnH24 = 2 Then
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1 '標準貫入試験値NDを記録する
                vpr = 200 * n1
                vpr = funMarume(vpr, KETA1, 0)
                Wuckm.Qd = vpr

            ElseIf Kui.Siji_NakahoriPtnH24 = 3 Then

                vpr = 3000
                Wuckm.Qd = vpr
            ElseIf Kui.Siji_NakahoriPtnH24 = 4 Then

                vpr = 5000
                Wuckm.Qd = vpr
            ElseIf Kui.Siji_NakahoriPtnH24 = 5 Then
                Wuckm.Qu = Kui.Siji_qu(R)

                vpr = Wuckm.Qu * 3
                vpr = funMarume(vpr, KETA1, 0)
                Wuckm.Qd = vpr

            End If
        ElseIf Kui.Siji_DasetuPtn = 5 Then
            '杭工法の中掘り根固め方法 29年版による 2017 
            If Kui.Siji_NakahoriPtnH29 = 0 Then
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1
                vpr = 90 * n1
                vpr = funMarume(vpr, KETA1, 0)

            ElseIf Kui.Siji_NakahoriPtnH29 = 1 Then
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1
                vpr = 130 * n1
                vpr = funMarume(vpr, KETA1, 0)
            ElseIf Kui.Siji_NakahoriPtnH29 = 2 Then
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1
                vpr = 220 * n1
                vpr = funMarume(vpr, KETA1, 0)
            ElseIf Kui.Siji_NakahoriPtnH29 = 3 Then
                If n1 > 50 Then
                    n1 = 50
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
                End If
                Wuckm.AveN = n1
                vpr = 250 * n1
                vpr = funMarume(vpr, KETA1, 0)
            End If
            Wuckm.Qd = vpr

        ElseIf Kui.Siji_DasetuPtn = 4 Then
            If n1 > 40 Then
                n1 = 40
                CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>40のN値を40としました】" & ControlChars.CrLf
            End If
            Wuckm.AveN = n1
            vpr = 60 * n1
            vpr = funMarume(vpr, KETA1, 0)
            Wuckm.Qd = vpr
        ElseIf Kui.Siji_DasetuPtn = 6 Then
            vpr = 4500
            Wuckm.Qd = vpr
        End If
        Wuckm.ru(2) = cv
        Wuckm.ru(3) = cv_a

        '   ***** 仮設荷重作用時・設置時・本体示方の杭の設計外力に対する杭の設計断面力の比を求める。*****'
        'ANSIJI(0～1,0～2,0～1)
        '0 ' ●1:Jyo 0～1 0:立坑 1:推進
        '0 ' ●2:Kysyu 0～2 0:一般 1:Lake(ダム）　2:Lake(放水路　他)
        '0 ' ●3:sima_sw 0～1 0:単杭本体杭 1:鋼矢板

        If Jo.Kento方法 = 0 Then
            ' The factor f comes from the Ansiji table for method 0 and from BubunKui rows 6, 7 or
            ' 5 for method 1. Method 2 fixes f at 1 and instead loads MM, GR and GS from
            ' BubunH30Ku_Sj. It uses row 1 for state 0 or a temporary single pile, row 2 for a
            ' temporary sheet pile, and row 0 when sw1 is nonzero.
            Wuckm.f = Kui.Ansiji(Wuckm.sw1, Jyo, Wuckm.simaSw)
        ElseIf Jo.Kento方法 = 1 Then
            If Wuckm.sw1 = 0 Then
                If Wuckm.simaSw = 0 Then
                    Wuckm.f = BubunKui(6, Jyo)
                Else
                    Wuckm.f = BubunKui(7, Jyo)
                End If
            Else
                Wuckm.f = BubunKui(5, Jyo)
            End If
        ElseIf Jo.Kento方法 = 2 Then
            Wuckm.f = 1
            If Wuckm.sw1 = 0 Then
                If Jyo = 0 Then
                    '本体
                    Wuckm.MM = BubunH30Ku_Sj(Jyo, 1).MM
                    Wuckm.GR = BubunH30Ku_Sj(Jyo, 1).GR
                    Wuckm.GS = BubunH30Ku_Sj(Jyo, 1).GS
                Else
                    If Wuckm.simaSw = 0 Then
                        '仮設　本体
                        Wuckm.MM = BubunH30Ku_Sj(Jyo, 1).MM
                        Wuckm.GR = BubunH30Ku_Sj(Jyo, 1).GR
                        Wuckm.GS = BubunH30Ku_Sj(Jyo, 1).GS
                    Else
                        '仮設　鋼矢板
                        Wuckm.MM = BubunH30Ku_Sj(Jyo, 2).MM
                        Wuckm.GR = BubunH30Ku_Sj(Jyo, 2).GR
                        Wuckm.GS = BubunH30Ku_Sj(Jyo, 2).GS
                    End If
                End If
            Else
                '設置時
                Wuckm.MM = BubunH30Ku_Sj(Jyo, 0).MM
                Wuckm.GR = BubunH30Ku_Sj(Jyo, 0).GR
                Wuckm.GS = BubunH30Ku_Sj(Jyo, 0).GS
            End If
        End If

        ' Both branches build the same chain: ru(5) tip = ru(0)*ru(1), ru(6) friction =
        ' (ru(2)+ru(3))*U(1), ru(7) as the total (friction only when sw1 is nonzero), and ru(11) =
        ' ru(8) adjusted by KuiWSumW. They differ only in that methods 1 and 2 multiply ru(7) by f
        ' while method 0 divides by it.
        If Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            Wuckm.ru(0) = vpr '杭の極限先端支持力度(qd)
            ' A tip resistance below 0.0001 or above 10^10 in magnitude returns -1. The fields set
            ' so far stay in Wuckm.
            If (Math.Abs(vpr) < 0.0001) Or Math.Abs(vpr) > 10000000000.0# Then
                MsgBox("杭の極限支持力 Ru[" & vpr & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
                set_nkbr_rak = -1
                Exit Function
            End If

            Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(1), KETA3, 0) '杭の極限先端支持力(Ru) 水位以下 kN
            ' A sheet pile (simaSw = 1) gets no tip term, so only friction counts.
            If Wuckm.simaSw = 1 Then
                Wuckm.ru(5) = 0
            End If

            Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), KETA3, 0) 'ＲＦ(水位ー支持層) kN
            If Wuckm.sw1 = 0 Then
                Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6) '杭の設計極限常時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
                Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) * Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)
            Else
                Wuckm.ru(7) = Wuckm.ru(6) '杭の設計極限仮設時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
                Wuckm.ru(8) = Wuckm.ru(6) * Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)
            End If

            Wuckm.ru(11) = Wuckm.ru(8)

            ' The pile weight KuiWSumW is subtracted for pattern 3 in the sw1 = 0 case and added
            ' whenever sw1 is 1.
            If Kui.Siji_DasetuPtn = 3 AndAlso Wuckm.sw1 = 0 Then
                Wuckm.ru(11) += -Wuckm.KuiWSumW
            End If
            If Wuckm.sw1 = 1 Then
                Wuckm.ru(11) += Wuckm.KuiWSumW
            End If
            If Math.Abs(Wuckm.ru(5)) > 10000000000.0# Then
                MsgBox("杭の極限支持力 Ru[" & Wuckm.ru(5) & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
                set_nkbr_rak = -1
                Exit Function
            End If
            ' ***** 杭の長期極限支持力度を求める。End *****'
        Else
            Wuckm.ru(0) = vpr '杭の極限先端支持力度(qd)
            If (Math.Abs(vpr) < 0.0001) Or Math.Abs(vpr) > 10000000000.0# Then
                MsgBox("杭の極限支持力 Ru[" & vpr & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
                set_nkbr_rak = -1
                Exit Function
            End If

            Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(1), KETA3, 0) '杭の極限先端支持力(Ru) 水位以下 kN
            If Wuckm.simaSw = 1 Then
                Wuckm.ru(5) = 0
            End If
            Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), KETA3, 0) 'ＲＦ(水位ー支持層) kN
            If Wuckm.sw1 = 0 Then
                Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6) '杭の設計極限常時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
                Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) / Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)
            Else
                Wuckm.ru(7) = Wuckm.ru(6) '杭の設計極限仮設時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
                Wuckm.ru(8) = Wuckm.ru(6) / Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)
            End If

            Wuckm.ru(11) = Wuckm.ru(8)

            If Kui.Siji_DasetuPtn = 3 AndAlso Wuckm.sw1 = 0 Then
                Wuckm.ru(11) += -Wuckm.KuiWSumW
            End If
            If Wuckm.sw1 = 1 Then
                Wuckm.ru(11) += Wuckm.KuiWSumW
            End If
            If Math.Abs(Wuckm.ru(5)) > 10000000000.0# Then
                MsgBox("杭の極限支持力 Ru[" & Wuckm.ru(5) & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
                set_nkbr_rak = -1
                Exit Function
            End If
        End If

        '           '*************************************************************************
        '           '杭の設計断面力を求める。                                   end組
        '           '*************************************************************************
        '           '      *****  杭の許容引き抜き力を求める。 Start  *****
        Wuckm.Nd1 = vi
        ' Nd2 is the axial force compared below. Only method 1 in state 1 with mixed materials
        ' (KuiChk = 1) divides it, by a BubunKui factor from rows 8 to 11. The row is chosen by
        ' the tip material code 0, 1, 2 or any other value.
        Wuckm.Nd2 = vi
        Wuckm.gsec = 1
        If Jo.Kento方法 = 1 And Jyo = 1 And KuiChk() = 1 Then
            If GetKouzai頭部or先端(R, 1) = 0 Then
                Wuckm.gsec = BubunKui(8, Jyo)
            ElseIf GetKouzai頭部or先端(R, 1) = 1 Then
                Wuckm.gsec = BubunKui(9, Jyo)
            ElseIf GetKouzai頭部or先端(R, 1) = 2 Then
                Wuckm.gsec = BubunKui(10, Jyo)
            Else
                Wuckm.gsec = BubunKui(11, Jyo)
            End If
            Wuckm.Nd2 = funMarume(Wuckm.Nd1 / Wuckm.gsec, KETA3, 0)
        End If

        ' With sw1 = 0 the load N_W is Nd2 plus KuiWSumW, except under method 0 with pattern 3,
        ' where it is Nd2 alone. With a nonzero sw1 it is also Nd2 alone.
        If Wuckm.sw1 = 0 Then
            If (Jo.Kento方法 = 0 And Kui.Siji_DasetuPtn = 3) Then
                Wuckm.N_W = Wuckm.Nd2
            Else
                Wuckm.N_W = Wuckm.Nd2 + Wuckm.KuiWSumW 'Nd + 杭の有効重量1/2.....常時のみ
            End If
        Else
            Wuckm.N_W = Wuckm.Nd2 '仮設時 
        End If

        ' Rd and mS_R are computed for every method, but only method 2 fills Sd here and judges by
        ' mS_R ≤ 1. Methods 0 and 1 pass when |ru(11)| ≥ |N_W|.
        Wuckm.Rd = Wuckm.GR * Wuckm.ru(7) '代表値であり最強度分母を対象にすること。

        If Jo.Kento方法 = 2 Then
            If Wuckm.sw1 = 0 Then
                Wuckm.Sd = Wuckm.Nd2 + Wuckm.KuiWSumW 'Nd + 杭の有効重量1/2.....常時のみ
            Else
                Wuckm.Sd = Math.Abs(Wuckm.Nd2 + Wuckm.KuiWSumW) '仮設時 
            End If
            Wuckm.Sd = Wuckm.GS * Wuckm.Sd
        End If
        Wuckm.mS_R = Wuckm.MM * Math.Abs(Wuckm.Sd) / Math.Abs(Wuckm.Rd)


        Wuckm.Hnt = 0

        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
            If Math.Abs(Wuckm.ru(11)) >= Math.Abs(Wuckm.N_W) Then

                Wuckm.Hnt = 1 'Rd echo
            End If
        ElseIf Jo.Kento方法 = 2 Then
            If Wuckm.mS_R <= 1 Then
                Wuckm.Hnt = 1 'Rd echo
            End If
        End If

        '   ***** 杭の長期許容応力度を求める。*****'
        ma = Wuckm.U(1)
        la = Wuckm.Ap(1)
        lb = Wuckm.Ae(1)

        ' f_ru(2) is the tip resistance over Ap(1) plus the fu_sw = 2 friction sum over the
        ' perimeter U(1). rnfmax(3) is the fu_sw = 1 friction over the same perimeter. Both feed
        ' the checks below.
        Wuckm.f_ru(2) = funMarume(vpr * la + (Wuckm.f_rp(0) + Wuckm.f_rp(1)) * ma, KETA3, 0) '(次-1) '(上段 13)

        Wuckm.rnfmax(3) = funMarume((Wuckm.rnfmax(0) + Wuckm.rnfmax(1)) * ma, KETA3, 0) '

        Wuckm.f_ru(0) = vpr
        Wuckm.f_ru(1) = la

        '   ***** 杭の長期許容応力度を求める。End *****'

        '   ***** 仮設における検定結果を求める。 End *****'
        If Jo.Kento方法 = 0 Then
            ' FuHnt1 passes when VKyo ≤ VCal. Methods 0 and 1 compare ru(11) or ru(8) with
            ' f_ru(2)/1.2 or 0.8*f_ru(2), each less rnfmax(3). Method 2 forms the ratio
            ' M4*(ru(11)/M1 + rnfmax(3))/f_ru(2) and compares it with 1.
            Wuckm.FuHnt1.VKyo = Wuckm.ru(11)
        ElseIf Jo.Kento方法 = 1 Then
            Wuckm.FuHnt1.VKyo = Wuckm.ru(8)

        ElseIf Jo.Kento方法 = 2 Then
            Dim M1, M2, ma1, Ｍ4 As Double
            M1 = BubunH30Ku_Sj(0, 1).MM '=0.75

            M2 = (1 / M1) * Wuckm.ru(11) + Wuckm.rnfmax(3)
            ma1 = Wuckm.f_ru(2)

            Ｍ4 = BubunH30Ku_Fu(0).MM '=1
            Wuckm.FuHnt1.VKyo = funMarume(Ｍ4 * M2 / ma1, KETA3, 0)
        End If


        If Jo.Kento方法 = 0 Then
            Wuckm.FuHnt1.VCal = funMarume(Wuckm.f_ru(2) / 1.2 - Wuckm.rnfmax(3), KETA3, 0)
            'cal ru()   ・ｒｕ（２）：杭の長期許容先端支持力度Ｒｆ１（示方書）(kN){(kN/ｍ＾２)}.200～(次1)
        ElseIf Jo.Kento方法 = 1 Then
            Wuckm.FuHnt1.VCal = funMarume(0.8 * Wuckm.f_ru(2) - Wuckm.rnfmax(3), KETA3, 0)
        ElseIf Jo.Kento方法 = 2 Then
            Wuckm.FuHnt1.VCal = 1
        End If

        If Wuckm.FuHnt1.VKyo <= Wuckm.FuHnt1.VCal Then
            Wuckm.FuHnt1.Hnt = 1
        Else
            Wuckm.FuHnt1.Hnt = 0
        End If
        ' The column for the Z tables is Kento方法, except that method 2 reads column 1. With a
        ' joint, the tip-side material KuiPtn2 decides the table; otherwise KuiPtn1 does. The
        ' value is scaled by 1000.
        hantei = Jo.Kento方法
        If Jo.Kento方法 = 2 Then
            hantei = 1
        End If

        If PrnKui.TugiteUmu1(R) = 1 Then
            If Kui.KuiPtn2(R) = 0 Then
                Wuckm.Zfbf = Kui.Z400(hantei) * 1000
            ElseIf Kui.KuiPtn2(R) = 1 Then
                Wuckm.Zfbf = Kui.Z490(hantei) * 1000
            ElseIf Kui.KuiPtn2(R) = 2 Then
                Wuckm.Zfbf = Kui.Z490Y(hantei) * 1000
            ElseIf Kui.KuiPtn2(R) = 3 Then
                Wuckm.Zfbf = Kui.Z570(hantei) * 1000
            End If
        Else
            If Kui.KuiPtn1(R) = 0 Then
                Wuckm.Zfbf = Kui.Z400(hantei) * 1000
            ElseIf Kui.KuiPtn1(R) = 1 Then
                Wuckm.Zfbf = Kui.Z490(hantei) * 1000
            ElseIf Kui.KuiPtn1(R) = 2 Then
                Wuckm.Zfbf = Kui.Z490Y(hantei) * 1000
            ElseIf Kui.KuiPtn1(R) = 3 Then
                Wuckm.Zfbf = Kui.Z570(hantei) * 1000
            End If
        End If
        ' ZfKe raises the allowable stress by 1.5 for method 0 only. ZfAf is Zfbf times ZfKe.
        If Jo.Kento方法 = 0 Then
            Wuckm.ZfKe = 1.5
        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            Wuckm.ZfKe = 1
        End If

        Wuckm.ZfAf = Wuckm.Zfbf * Wuckm.ZfKe

        ' For methods 0 and 1, FuHnt2 reuses FuHnt1's VKyo and compares it with ZfAf*Ae(1) -
        ' rnfmax(3). Method 2 divides the factored force by Ae(1) and then by ZfAf, and passes
        ' when that ratio is ≤ 1.
        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
            'Charcteristic_value_of_axial_stress_under_long_term_laod
            Wuckm.FuHnt2.VKyo = Wuckm.FuHnt1.VKyo
        Else
            Dim M1, M2, ma1, fa, Ｍ4 As Double
            M1 = BubunH30Ku_Sj(0, 1).MM '=0.75
            M2 = (1 / M1 * Wuckm.ru(11) + Wuckm.rnfmax(3))
            ma1 = M2 / Wuckm.Ae(1)
            fa = Wuckm.ZfAf
            Ｍ4 = BubunH30Ku_Fu(1).MM '=1
            Wuckm.FuHnt2.VKyo = funMarume(Ｍ4 * ma1 / fa, KETA3, 0)
        End If


        If Jo.Kento方法 = 0 Then
            Wuckm.FuHnt2.VCal = funMarume(Wuckm.ZfAf * lb - Wuckm.rnfmax(3), KETA3, 0)
        ElseIf Jo.Kento方法 = 1 Then
            Wuckm.FuHnt2.VCal = funMarume(Wuckm.ZfAf * lb - Wuckm.rnfmax(3), KETA3, 0)
        ElseIf Jo.Kento方法 = 2 Then
            Wuckm.FuHnt2.VCal = 1
        End If

        If Wuckm.FuHnt2.VKyo <= Wuckm.FuHnt2.VCal Then
            Wuckm.FuHnt2.Hnt = 1
        Else
            Wuckm.FuHnt2.Hnt = 0
        End If
        set_nkbr_rak = 0
    End Function
    ''' <summary>
    ''' Runs the bearing check for sheet piles. Friction uses Yaita.Siji_Beta, and the tip uses
    ''' 200*Siji_Alfa times the averaged N capped at 40. The tip area and perimeter come from the
    ''' sheet-pile spacing and from the last layer area of KuiDanmenCal(KNo, R, 0 and 1). It sets
    ''' Hnt by |ru(11)| ≥ |N_W| and returns -1 after a message when ru(5) exceeds 10^10, otherwise
    ''' 0.
    ''' </summary>
    Function set_yaita_rak( _
        KNo As Integer, _
        Jyo As Integer, _
        R As Integer, _
        vi As Double, _
        ByRef Wuckm As Kyo構造体.ru_uckm) _
         As Integer
        Dim cv As Double, cv_a As Double
        Dim i As Integer
        Dim vpr As Double

        cv = 0
        cv_A = 0
        vpr = 0
        For i = 0 To Wuckm.n - 1
            Wuckm.li(i) = funMarume(Wuckm.li(i), KETA3, 0)


            ' When Siji_Beta*cai exceeds 150, cai itself is set to 150. For example, Beta 1.5 with
            ' cai 120 gives 180, so cai becomes 150 and the later caili uses 1.5*150 per unit
            ' length.
            If Yaita.Siji_Beta * Wuckm.cai(i) > 150 Then
                Wuckm.cai(i) = 150
            End If
            ' Sand layers (cai below 0.001) give 2*Beta*li*nvi. Cohesive layers clear nvi and give
            ' Beta*li*cai.
            If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                Wuckm.nvili(i) = funMarume(2 * Yaita.Siji_Beta * Wuckm.li(i) * funMarume(Wuckm.nvi(i), KETA3, 0), KETA1, 0)
            Else

                Wuckm.nvi(i) = 0
                Wuckm.nvili(i) = 0
                Wuckm.cai(i) = funMarume(Wuckm.cai(i), KETA3, 0)
                Wuckm.caili(i) = funMarume(Yaita.Siji_Beta * Wuckm.li(i) * Wuckm.cai(i), KETA1, 0)
            End If


            ' '   ***** 杭の極限支持力と杭の周面摩擦力を求める。********************

            If Wuckm.f_sw(i) = 1 Then
                cv = cv + Wuckm.nvili(i)
                cv_A = cv_A + Wuckm.caili(i)
            End If
        Next i
        For i = 0 To Wuckm.n - 1
            If Wuckm.f_sw(i) = 0 Then
                Wuckm.nvili(i) = 0
                Wuckm.caili(i) = 0
            End If

        Next
        ' With Siji_N1N2Ptn = 1, the tip N1 and the averaged N2 come from set_N1_N2 over the
        ' lowest 4*0.5 of the layers. A zero tip N returns 1, and the code falls back to the
        ' inputs Siji_N1 and Siji_N2.
        If Kui.Siji_N1N2Ptn = 1 Then
            If set_N1_N2(Wuckm.li, Wuckm.nforN1N2, Wuckm.n, 0.5, Wuckm.sntn_N, Wuckm.hikn_N) = 1 Then
                Wuckm.hikn_N = Kui.Siji_N2(R)
                Wuckm.sntn_N = Kui.Siji_N1(R)
            End If
        Else
            Wuckm.hikn_N = Kui.Siji_N2(R)
            Wuckm.sntn_N = Kui.Siji_N1(R)
        End If
        ' For example, averaging 30 and 60 gives 45, which is capped at 40 with a note, so vpr =
        ' 200*Siji_Alfa*40.
        Wuckm.sjsn_N = funMarume((Wuckm.sntn_N + Wuckm.hikn_N) / 2, KETA2, 0)
        If Wuckm.sjsn_N > 40 Then
            Wuckm.sjsn_N = 40
            CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:先端N>40のN値を40としました】" & ControlChars.CrLf
        End If
        vpr = 200 * Yaita.Siji_Alfa * Wuckm.sjsn_N  '  set_qd と　set_vpr　
        vpr = funMarume(vpr, KETA1, 0)
        Wuckm.Qd = vpr
        Wuckm.ru(2) = cv
        Wuckm.ru(3) = cv_A
        'ANSIJI(0～1,0～2,0～1)
        '0 ' ●1:Jyo 0～1 0:立坑 1:推進
        '0 ' ●2:Kysyu 0～2 0:一般 1:Lake(ダム）　2:Lake(放水路　他)
        '0 ' ●3:sima_sw 0～1 0:単杭本体杭 1:鋼矢板
        '   ***** 仮設荷重作用時・設置時・本体示方の杭の設計外力に対する杭の設計断面力の比を求める。*****'

        Wuckm.f = Yaita.Ansiji(Wuckm.sw1, Jyo, Wuckm.simaSw)
        '  *****<<ru_pt4>>杭の長期極限支持力度を求める。 Start *****'
        Wuckm.U(0) = Yaita.Siji_Yaita1Kankaku * 2
        Wuckm.U(1) = Wuckm.U(0)
        ' The perimeter is twice the spacing. The tip areas take the last layer's a from each
        ' section entry times the spacing, and ru(5) uses the k = 1 entry.
        Wuckm.Ap1m(0) = KuiDanmenCal(KNo, R, 0).a(KuiDanmenCal(KNo, R, 0).SouN - 1)
        Wuckm.Ap1m(1) = KuiDanmenCal(KNo, R, 1).a(KuiDanmenCal(KNo, R, 1).SouN - 1)

        Wuckm.Ap(0) = funMarume(Wuckm.Ap1m(0) * Yaita.Siji_Yaita1Kankaku, KETA3, 0)
        Wuckm.Ap(1) = funMarume(Wuckm.Ap1m(1) * Yaita.Siji_Yaita1Kankaku, KETA3, 0)
        Wuckm.ru(5) = funMarume(vpr * Wuckm.Ap(1), KETA3, 0) '杭の極限先端支持力(Ru) 水位以下 kN


        If Wuckm.simaSw = 1 Then
            Wuckm.ru(5) = 0
        End If
        Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), KETA3, 0) 'ＲＦ(水位ー支持層) kN
        ' ru(8) divides by the Ansiji factor f, as method 0 does in set_nkbr_rak.
        If Wuckm.sw1 = 0 Then
            Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6) '杭の設計極限常時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
            Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) / Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)
        Else
            Wuckm.ru(7) = Wuckm.ru(6) '杭の設計極限仮設時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
            Wuckm.ru(8) = Wuckm.ru(6) / Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)
        End If

        Wuckm.ru(11) = Wuckm.ru(8)


        If Wuckm.sw1 = 1 Then
            Wuckm.ru(11) += Wuckm.KuiWSumW
        End If
        If Math.Abs(Wuckm.ru(5)) > 10000000000.0# Then
            MsgBox("杭の極限支持力 Ru[" & Wuckm.ru(5) & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
            set_yaita_rak = -1
            Exit Function
        End If
        '   ***** 杭の長期極限支持力度を求める。End *****'
        '   ***** 仮設における検定結果を求める。 Start *****'
        'ANSIJI(0～1,0～2,0～1)
        '0 ' ●1:Jyo 0～1 0:立坑 1:推進
        '0 ' ●2:Kysyu 0～2 0:一般 1:Lake(ダム）　2:Lake(放水路　他)
        '0 ' ●3:sima_sw 0～1 0:単杭本体杭 1:鋼矢板

        Wuckm.Nd1 = vi
        Wuckm.Nd2 = vi
        Wuckm.gsec = 1
        ' N_W adds KuiWSumW only when sw1 is 0. The check passes when |ru(11)| ≥ |N_W|.
        If Wuckm.sw1 = 0 Then
            Wuckm.N_W = Wuckm.Nd2 + Wuckm.KuiWSumW 'Nd + 杭の有効重量1/2.....常時のみ
        Else
            Wuckm.N_W = Wuckm.Nd2 '仮設時 
        End If

        Wuckm.Hnt = 0

        If Math.Abs(Wuckm.ru(11)) >= Math.Abs(Wuckm.N_W) Then
            Wuckm.Hnt = 1 'Rd echo
        End If

        set_yaita_rak = 0
    End Function

    ''' <summary>
    ''' Runs the method-0 stress check. It fills the material constants for KuiPtn 0 to 3 into a and
    ''' returns right after for ptsw = 2. Otherwise it computes the allowable compression from lbr,
    ''' raises both allowables by 1.5 outside state 0 and applies TugiteTeigen(R)/100 for ptsw = 1,
    ''' then sets Hnt = 1 on a pass. A KuiPtn outside 0 to 3 leaves the constants already in a.
    ''' </summary>
    Sub set_strs(jyo_ji As Integer, R As Integer, ByRef a As Kyo構造体.応力Para, ptsw As Integer, KuiPtn As Integer)

        If KuiPtn = 0 Then
            a.b(0) = 18
            a.b(1) = Kui.Z400(0)
            a.b(2) = 18
            a.b(3) = 92
            a.b(4) = Kui.Z400(0)
            a.b(5) = 18
            a.b(6) = 92
            a.b(8) = 6700
            a.c = 0.82
            a.d = 1200000.0#
        ElseIf KuiPtn = 1 Then
            a.b(0) = 16
            a.b(1) = Kui.Z490(0)
            a.b(2) = 16
            a.b(3) = 79
            a.b(4) = Kui.Z490(0)
            a.b(5) = 16
            a.b(6) = 79
            a.b(8) = 5000
            a.c = 1.2
            a.d = 1200000.0#
        ElseIf KuiPtn = 2 Then
            a.b(0) = 15
            a.b(1) = Kui.Z490Y(0)
            a.b(2) = 15
            a.b(3) = 75
            a.b(4) = Kui.Z490Y(0)
            a.b(5) = 15
            a.b(6) = 75
            a.b(8) = 4400
            a.c = 1.5
            a.d = 1200000.0#
        ElseIf KuiPtn = 3 Then
            a.b(0) = 13
            a.b(1) = Kui.Z570(0)
            a.b(2) = 13
            a.b(3) = 67
            a.b(4) = Kui.Z570(0)
            a.b(5) = 13
            a.b(6) = 67
            a.b(8) = 3500
            a.c = 2.1
            a.d = 1200000.0#
        End If

        If ptsw = 2 Then 'Echo
            Exit Sub
        End If

        a.sigba = a.b(1) * 1000

        ' Allowable compression falls in three ranges of lbr: the full Z value up to b(0), the
        ' line b(4) - c*(lbr - b(2)) up to b(3), and d/(b(8) + lbr²) beyond that. For KuiPtn 0,
        ' lbr = 50 gives Z400(0) - 26.24, and lbr = 100 gives 1200000/16700 ≈ 71.86; both are then
        ' multiplied by 1000.
        If a.lbr <= a.b(0) Then
            a.sigca = a.b(1) * 1000
            a.lbrPtn = 0
        ElseIf a.lbr <= a.b(3) Then
            a.sigca = (a.b(4) - a.c * (a.lbr - a.b(2))) * 1000.0#
            a.lbrPtn = 1
        Else
            a.sigca = a.d / (a.b(8) + a.lbr ^ 2) * 1000.0#
            a.lbrPtn = 2
        End If


        If jyo_ji <> 0 Then
            a.sigba *= 1.5
            a.sigca *= 1.5
        End If
        If ptsw = 1 Then
            a.sigba = a.sigba * Kui.TugiteTeigen(R) / 100
            a.sigca = a.sigca * Kui.TugiteTeigen(R) / 100
        End If
        ' The axial stress is force over area and the bending stress is moment over zzz. sigt is
        ' their difference and sigc their sum.
        a.sigjik = a.jik1 / a.a
        a.sigmag = a.MmaxAL1 / a.zzz
        a.sigjik = funMarume(a.sigjik, 1, 0)
        a.sigmag = funMarume(a.sigmag, 1, 0)
        a.sigt = Math.Abs(a.sigjik - a.sigmag)
        a.sigc = a.sigjik + a.sigmag

        a.Hnt = 0

        ' An axial force that is not negative (within 1e-8) uses the interaction sum sigjik/sigca
        ' + sigmag/sigba ≤ 1. A negative force compares sigt with sigba. On a failure Hnt stays 0,
        ' and f_jik or sigt keeps its value from before funMarume.
        If a.jik1 > -0.00000001 Then
            a.f_jik = a.sigjik / a.sigca + a.sigmag / a.sigba

            If a.f_jik <= 1.0# Then
                a.f_jik = funMarume(a.f_jik, KETA3, 0)
                a.Hnt = 1
                Exit Sub
            End If
        Else
            If a.sigt <= a.sigba Then
                a.sigt = funMarume(a.sigt, KETA3, 0)
                a.Hnt = 1
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs the method-1 stress check. It uses column 1 of the Z tables and its own slope and tail
    ''' constants, and any KuiPtn other than 0 or 1 takes the KuiPtn 3 set. BubunKui(2, Jyo) scales
    ''' both allowables (kept in gk(0)), and BubunKui(4, Jyo) multiplies the demand ratios (kept in
    ''' gk(1)). For mixed materials in state 1, the force and moment are divided by a section factor
    ''' before the stresses are formed.
    ''' </summary>
    Sub set_strs_hs_H19(Jyo As Integer, R As Integer, ByRef a As Kyo構造体.応力Para, ptsw As Integer, KuiPtn As Integer)

        If KuiPtn = 0 Then 'Ansiji(0 to 1,0 to 2,0 to 1)
            a.b(0) = 18
            a.b(1) = Kui.Z400(1)
            a.b(2) = 18
            a.b(3) = 92
            a.b(4) = Kui.Z400(1)
            a.b(5) = 18
            a.b(6) = 92
            a.b(8) = 6700
            a.c = 1.38
            a.d = 2010000.0#
        ElseIf KuiPtn = 1 Then
            a.b(0) = 16
            a.b(1) = Kui.Z490(1)
            a.b(2) = 16
            a.b(3) = 79
            a.b(4) = Kui.Z490(1)
            a.b(5) = 16
            a.b(6) = 79
            a.b(8) = 5000
            a.c = 2.04
            a.d = 2040000.0#
        Else 'KuiPtn = 3
            a.b(0) = 13
            a.b(1) = Kui.Z570(1)
            a.b(2) = 13
            a.b(3) = 67
            a.b(4) = Kui.Z570(1)
            a.b(5) = 13
            a.b(6) = 67
            a.b(8) = 3500
            a.c = 3.65
            a.d = 2030000.0#
        End If
        Dim gk1, Gk2 As Double
        gk1 = BubunKui(4, Jyo)
        Gk2 = BubunKui(2, Jyo)
        a.gk(0) = Gk2
        a.gk(1) = gk1

        If ptsw = 2 Then 'Echo
            Exit Sub
        End If
        a.sigba = a.b(1) * 1000.0#
        If a.lbr <= a.b(0) Then
            a.sigca = a.b(1) * 1000.0#
            a.lbrPtn = 0
        ElseIf a.lbr <= a.b(3) Then
            a.sigca = (a.b(4) - a.c * (a.lbr - a.b(2))) * 1000
            a.lbrPtn = 1
        Else
            a.sigca = a.d / (a.b(8) + a.lbr ^ 2) * 1000
            a.lbrPtn = 2
        End If

        a.sigba = Gk2 * a.sigba
        a.sigca = Gk2 * a.sigca

        If ptsw = 1 Then
            a.sigba = a.sigba * Kui.TugiteTeigen(R) / 100
            a.sigca = a.sigca * Kui.TugiteTeigen(R) / 100
        End If
        a.gsec = 1
        ' The section factor is taken from BubunKui rows 8 to 11. The row is chosen by the
        ' material code that GetKouzai頭部or先端 returns for the end selected by ptsw.
        If Jo.Kento方法 = 1 And Jyo = 1 And KuiChk() = 1 Then
            If GetKouzai頭部or先端(R, ptsw) = 0 Then
                a.gsec = BubunKui(8, Jyo)
            ElseIf GetKouzai頭部or先端(R, ptsw) = 1 Then
                a.gsec = BubunKui(9, Jyo)
            ElseIf GetKouzai頭部or先端(R, ptsw) = 2 Then
                a.gsec = BubunKui(10, Jyo)
            Else
                a.gsec = BubunKui(11, Jyo)
            End If
            a.jik2 = funMarume(a.jik1 / a.gsec, KETA3, 0)
            a.MmaxAL2 = funMarume(a.MmaxAL1 / a.gsec, KETA3, 0)
        Else
            a.jik2 = a.jik1
            a.MmaxAL2 = a.MmaxAL1
        End If

        a.sigjik = funMarume(a.jik2 / a.a, 1, 0)
        a.sigmag = funMarume(a.MmaxAL2 / a.zzz, 1, 0)
        ' sigt is already divided by sigba and scaled by gk1 here, so the tension branch passes at
        ' sigt ≤ 1 rather than comparing against a stress.
        a.sigt = gk1 * Math.Abs(a.sigjik - a.sigmag) / a.sigba
        a.sigc = a.sigjik + a.sigmag

        a.Hnt = 0


        If a.jik2 > -0.00000001 Then
            a.f_jik = gk1 * (a.sigjik / a.sigca + a.sigmag / a.sigba)
            If a.f_jik <= 1.0# Then
                a.f_jik = funMarume(a.f_jik, KETA3, 0)
                a.Hnt = 1
                Exit Sub
            End If
        Else
            If a.sigt <= 1 Then
                a.sigt = funMarume(a.sigt, KETA3, 0)
                a.Hnt = 1
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the method-2 stress check. Instead of a reduced allowable, it forms a factor red from
    ''' lbr and divides the axial stress by it. It then compares GS times the demand with GR times
    ''' the resistance through MM*Sd/Rd ≤ 1, using BubunH30Ku_Ou for the state. gk is set to 1 and
    ''' no section factor is applied.
    ''' </summary>
    Sub set_strs_hs_H30(Jyo As Integer, R As Integer, ByRef a As Kyo構造体.応力Para, ptsw As Integer, KuiPtn As Integer)

        If KuiPtn = 0 Then 'Ansiji(0 to 1,0 to 2,0 to 1)
            a.b(0) = 19
            a.b(1) = Kui.Z400(1)
            a.b(2) = 19
            a.b(3) = 93
            a.b(4) = Kui.Z400(1)
            a.b(5) = 19
            a.b(6) = 93
            a.b(8) = 6700
            a.c = 1.4
            a.d = 2000000.0#
        ElseIf KuiPtn = 1 Then
            a.b(0) = 16
            a.b(1) = Kui.Z490(1)
            a.b(2) = 16
            a.b(3) = 80
            a.b(4) = Kui.Z490(1)
            a.b(5) = 16
            a.b(6) = 80
            a.b(8) = 5000
            a.c = 2.1
            a.d = 2000000.0#
        ElseIf KuiPtn = 2 Then 'Kui.Z490Y
            a.b(0) = 15
            a.b(1) = Kui.Z490Y(1)
            a.b(2) = 15
            a.b(3) = 76
            a.b(4) = Kui.Z490Y(1)
            a.b(5) = 15
            a.b(6) = 76
            a.b(8) = 4400
            a.c = 2.6
            a.d = 2000000.0#
        Else 'Kui.Z570
            a.b(0) = 13
            a.b(1) = Kui.Z570(1)
            a.b(2) = 13
            a.b(3) = 67
            a.b(4) = Kui.Z570(1)
            a.b(5) = 13
            a.b(6) = 67
            a.b(8) = 3500
            a.c = 3.7
            a.d = 2000000.0#
        End If
        a.gk(0) = 1
        a.gk(1) = 1

        If ptsw = 2 Then 'Echo
            Exit Sub
        End If
        ' red is 1 up to b(0), (b(4) - c*(lbr - b(2)))/b(4) up to b(3), and d/(b(4)*(b(8) + lbr²))
        ' beyond. This is the set_strs curve divided by b(4), so lbr = 10 with KuiPtn 0 gives red
        ' = 1.
        If a.lbr <= a.b(0) Then
            a.red = 1
            a.lbrPtn = 0
        ElseIf a.lbr <= a.b(3) Then
            a.red = (a.b(4) - a.c * (a.lbr - a.b(2))) / a.b(4)
            a.lbrPtn = 1
        Else
            a.red = a.d / (a.b(4) * (a.b(8) + a.lbr ^ 2))
            a.lbrPtn = 2
        End If


        a.sigba = a.b(1) * 1000.0#
        a.sigca = a.sigba
        If ptsw = 1 Then
            a.sigba = a.sigba * Kui.TugiteTeigen(R) / 100
            a.sigca = a.sigca * Kui.TugiteTeigen(R) / 100
        End If
        a.jik2 = a.jik1
        a.MmaxAL2 = a.MmaxAL1
        a.sigjik = funMarume(a.jik2 / a.a, 1, 0)
        a.sigmag = funMarume(a.MmaxAL2 / a.zzz, 1, 0)
        ' Compression divides sigjik by red. Tension adds the magnitude of sigjik with no
        ' reduction.
        If a.jik2 > -0.00000001 Then
            a.Sk = a.sigjik / a.red + a.sigmag
            a.Rk = a.sigba
        Else
            a.Sk = Math.Abs(a.sigjik) + a.sigmag
            a.Rk = a.sigba
        End If
        a.Sd = funMarume(BubunH30Ku_Ou(Jyo).GS * a.Sk, KETA3, 0)
        a.Rd = funMarume(BubunH30Ku_Ou(Jyo).GR * a.Rk, KETA3, 0)

        a.Hnt = 0
        ' mS_R is judged before it passes through funMarume, so the stored value can differ from
        ' the one that was judged.
        a.mS_R = BubunH30Ku_Ou(Jyo).MM * a.Sd / a.Rd
        If a.mS_R <= 1.0# Then
            a.Hnt = 1
        End If
        a.mS_R = funMarume(a.mS_R, KETA3, 0)
    End Sub
    ''' <summary>
    ''' Fills the per-layer arrays of Wuckm for pile row R from Dositu_Cal(R, state). It stores N
    ''' values for set_N1_N2 capped at 50, the slope-corrected thickness, the friction switches, and
    ''' either a sand N in nvi or a cohesion term in cai averaged over the layer's top and bottom
    ''' depths. Layers stop at the pile length, Wuckm.n is the count kept, and Cp is the cohesion at
    ''' the pile tip. With no assignment to its name, the Integer result is 0.
    ''' </summary>
    Function set_Nca(KNo As Integer, R As Integer, ByRef Wuckm As Kyo構造体.ru_uckm) As Integer
        Dim jyo As Integer
        Dim hi As Integer = 0

        jyo = Kento(KNo).Jou

        ' sh starts at the section's sh and grows by each layer's thickness. Depths passed to
        ' set_c are multiplied by the cosine of the pile inclination and offset by s0, the soil
        ' reference level minus KP(0).PA.Y.
        Dim sh As Double = KuiDanmenFAf(R, jyo).sh 'Echo
        Dim cs As Double = Math.Cos(Radians(Kui.fnlKeisyakaku(R)))
        Dim s0 As Double = Dositu_Cal(R, jyo).Co基準高 - KP(0).PA.Y

        Wuckm.simaSw = Dositu_Cal(R, jyo).KuiSyu
        For i As Integer = 0 To Dositu_Cal(R, jyo).ns - 1
            If Dositu_Cal(R, jyo).nn(i) > 50 Then
                Wuckm.nforN1N2(hi) = 50.0#
            Else
                Wuckm.nforN1N2(hi) = Dositu_Cal(R, jyo).nn(i)
            End If
            Wuckm.li(hi) = Dositu_Cal(R, jyo).Cal層厚傾斜(i)
            Wuckm.f_sw(hi) = Dositu_Cal(R, jyo).fsw(i)
            Wuckm.fu_sw(hi) = Dositu_Cal(R, jyo).fsmsw(i)
            Dim shb As Double = sh
            sh = sh + Wuckm.li(hi)
            Dim c0t As Double = Dositu_Cal(R, jyo).C0(i)
            Dim Cka As Double = Dositu_Cal(R, jyo).Ckoubai(i)


            ' A layer counts as cohesive when either C0 or its gradient is nonzero. The KisoPtn 2
            ' branch with a Keisiki other than 2 is checked first and takes precedence over the
            ' pattern branches; there the averaged cai is capped at 150.
            If Math.Abs(c0t) > 0.0001 Or Math.Abs(Cka) > 0.0001 Then
                If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then 'ると鋼管の計算式の為、set_GB_neutral手法による計算値は使わない
                    Wuckm.nvi(hi) = 0
                    ' For example, with C0 = 10, gradient 2, s0 = 1 and a cosine of 1, a layer
                    ' from 3 to 5 gives (18 + 22)/2 = 20.
                    Dim cai As Double = (set_c(c0t, Cka, shb * cs, s0) + set_c(c0t, Cka, sh * cs, s0)) / 2
                    Wuckm.cai(hi) = cai
                    If cai > 150 Then
                        CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:粘性土層でβNc>150となったためCをβC=150としました】" & ControlChars.CrLf
                        Wuckm.cai(hi) = 150
                    End If
                ElseIf Kui.Siji_DasetuPtn = 3 Then
                    ' Pattern 3 takes the layer N as is when it is at least 0.01. Otherwise it
                    ' converts the averaged cohesion with set_ctoN.
                    If Dositu_Cal(R, jyo).nn(i) < 0.01 Then
                        Wuckm.cai(hi) = set_ctoN((set_c(c0t, Cka, shb * cs, s0) + set_c(c0t, Cka, sh * cs, s0)) / 2)
                    Else
                        Wuckm.cai(hi) = Dositu_Cal(R, jyo).nn(i)
                    End If
                ElseIf (Kui.Siji_DasetuPtn = KOUTAI.建研Nak_H4 Or Kui.Siji_DasetuPtn = KOUTAI.建研Nkai_H8 Or Kui.Siji_DasetuPtn = KOUTAI.建研Nakai_H11 Or Kui.Siji_DasetuPtn = KOUTAI.新建研) Then
                    Wuckm.nvi(hi) = 0
                    Wuckm.cai(hi) = (set_c(c0t, Cka, shb * cs, s0) + set_c(c0t, Cka, sh * cs, s0)) / 2
                ElseIf Kui.Siji_DasetuPtn = 4 Then
                    Wuckm.nvi(hi) = 0
                    ' Pattern 4 uses N as cai. An N of 2 or less becomes 0, and an N above 12.5,
                    ' where 8N passes 100, becomes 12.5.
                    If Dositu_Cal(R, jyo).nn(i) <= 2 Then
                        Wuckm.cai(hi) = 0.0#
                        CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:粘性土層でN≦2のN値を0としました】" & ControlChars.CrLf & _
                            "※ジャイロプレス(回転切削圧入)工法による鋼管土留め擁壁設計・施工指針 参考－27" & ControlChars.CrLf
                    ElseIf Dositu_Cal(R, jyo).nn(i) * 8 > 100 Then
                        Wuckm.cai(hi) = 12.5
                        CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:粘性土層で8N>100となったためN値を8N=100(N=12.5)としました】" & ControlChars.CrLf
                    Else
                        Wuckm.cai(hi) = Dositu_Cal(R, jyo).nn(i)
                    End If
                ElseIf Kui.Siji_DasetuPtn = 6 Then
                    Wuckm.nvi(hi) = 0
                    ' When N is below 0.01, pattern 6 uses the averaged cohesion capped at 50.
                    ' Otherwise it stores N in both nvi and cai and caps cai at 8.333 once 6N
                    ' exceeds 50.
                    If Dositu_Cal(R, jyo).nn(i) < 0.01 Then
                        Wuckm.cai(hi) = (set_c(c0t, Cka, shb * cs, s0) + set_c(c0t, Cka, sh * cs, s0)) / 2
                        If Wuckm.cai(hi) >= 50 Then
                            CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:粘性土層でc>50となったためC=50としました】" & ControlChars.CrLf
                            Wuckm.cai(hi) = 50
                        End If
                    Else
                        Wuckm.nvi(hi) = Dositu_Cal(R, jyo).nn(i)
                        Wuckm.cai(hi) = Dositu_Cal(R, jyo).nn(i)
                        If Dositu_Cal(R, jyo).nn(i) * 6 > 50 Then
                            Wuckm.cai(hi) = 8.333
                            CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:粘性土層で6N>50となったためN値を6N=50(N=8.333)としました】" & ControlChars.CrLf
                        End If
                    End If
                End If

            Else
                ' Sand layers cap N at 50, or at 10 for pattern 6. cai is set to 0 so that later
                ' routines treat the layer as sand.
                If Dositu_Cal(R, jyo).nn(i) > 50 And Kui.Siji_DasetuPtn <> 6 Then
                    Wuckm.nvi(hi) = 50.0#
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:砂層でN>50のN値をN=50としました】" & ControlChars.CrLf
                ElseIf Dositu_Cal(R, jyo).nn(i) > 10 And Kui.Siji_DasetuPtn = 6 Then
                    Wuckm.nvi(hi) = 10.0#
                    CWMsg = CWMsg & "検討ケース" & KNo + 1 & "【支持力:砂層でN>10のN値をN=10としました(5N≦50)】" & ControlChars.CrLf
                Else
                    Wuckm.nvi(hi) = Dositu_Cal(R, jyo).nn(i)
                End If

                Wuckm.cai(hi) = 0
            End If
            ' The layer that passes the pile length by more than 0.0001 is cut to end at the tip.
            ' Its cohesion is recomputed at the tip depth for pattern 3 (when N ≤ 0.01) and for
            ' the listed KOUTAI patterns, the layer is counted, and the scan stops.
            If sh > Kui.fnlKuiChou(R) + 0.0001 Then
                Wuckm.li(hi) = Kui.fnlKuiChou(R) - shb
                If Kui.Siji_DasetuPtn = 3 Then
                    If Dositu_Cal(R, jyo).nn(i) <= 0.01 Then
                        Wuckm.cai(hi) = set_ctoN((set_c(c0t, Cka, shb * cs, s0) + set_c(c0t, Cka, Kui.fnlKuiChou(R) * cs, s0)) / 2)
                    End If
                ElseIf (Kui.Siji_DasetuPtn = KOUTAI.建研Nak_H4 Or Kui.Siji_DasetuPtn = KOUTAI.建研Nkai_H8 Or Kui.Siji_DasetuPtn = KOUTAI.建研Nakai_H11 Or Kui.Siji_DasetuPtn = KOUTAI.新建研) Then
                    Wuckm.cai(hi) = (set_c(c0t, Cka, shb * cs, s0) + set_c(c0t, Cka, Kui.fnlKuiChou(R) * cs, s0)) / 2
                End If
                hi = hi + 1

                Exit For
            End If
            hi = hi + 1
        Next i
        Wuckm.n = hi

        ' Cp uses the last layer of the profile, not the last layer kept, evaluated at the pile
        ' tip depth. It stays 0 when that layer has no cohesion terms.
        Dim i_final As Integer = Dositu_Cal(R, jyo).ns - 1
        Dim c0tf = Dositu_Cal(R, jyo).C0(i_final)
        Dim Ckaf = Dositu_Cal(R, jyo).Ckoubai(i_final)
        Wuckm.Cp = 0
        If Math.Abs(c0tf) > 0.0001 Or Math.Abs(Ckaf) > 0.0001 Then
            Wuckm.Cp = set_c(c0tf, Ckaf, Kui.fnlKuiChou(R) * cs, s0)
            Wuckm.Cp = funMarume(Wuckm.Cp, KETA3, 0)
        End If
    End Function
    ''' <summary>
    ''' Gives cohesion linear in depth: c0 + calp*(h + NENZERO). For example, c0 = 10, calp = 2, h =
    ''' 3 and NENZERO = 1 give 18.
    ''' </summary>
    Function set_c(c0 As Double, calp As Double, h As Double, NENZERO As Double) As Double
        set_c = c0 + calp * (h + NENZERO)
    End Function
    ''' <summary>
    ''' Returns XofKh6*0.001*2*cc, so cc = 25 gives 0.05*XofKh6.
    ''' </summary>
    Function set_ctoN(cc As Double) As Double
        Dim c As Double
        Dim xofkh6 As Double = Kui.XofKh6
        c = 2 * cc
        set_ctoN = xofkh6 * 0.001 * c
    End Function

    ''' <summary>
    ''' Works from set_Nca's layers to compute bearing and pull-out. Friction counts only f_sw = 1
    ''' layers. The tip depends on sw2, using 300 times the averaged N for gravel or 6 or 8 times Cp
    ''' otherwise, and on Ualph from Siji_Hei. The remaining checks follow the steps of
    ''' set_nkbr_rak, and the results stay in Wuckm with no return code.
    ''' </summary>
    Sub set_uckm_rak(Ksw As Integer, KNo As Integer, Jyo As Integer, R As Integer, vi As Double, ByRef Wuckm As Kyo構造体.ru_uckm)
        Dim nv As Double, cv_a As Double
        Dim i As Integer
        Dim lb As Double, la As Double, ma As Double
        Dim Retu As Integer

        nv = 0
        cv_A = 0

        For i = 0 To Wuckm.n - 1
            Wuckm.li(i) = funMarume(Wuckm.li(i), KETA3, 0)

            Wuckm.f_cai(i) = Wuckm.cai(i)
            ' Sand layers give 2*li*nvi, or li*nvi when slip is nonzero. Cohesive layers are
            ' capped by set_k_g_cai only when slip is 0 and then give li*cai. f_cai keeps the
            ' value from before that cap.
            If Wuckm.f_sw(i) = 1 Then
                If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                    If Wuckm.slip(i) = 0 Then
                        Wuckm.nvili(i) = funMarume(2 * Wuckm.li(i) * Wuckm.nvi(i), KETA1, 0)
                    Else
                        Wuckm.nvili(i) = funMarume(Wuckm.li(i) * Wuckm.nvi(i), KETA1, 0)
                    End If
                    Wuckm.caili(i) = 0

                Else

                    If Wuckm.slip(i) = 0 Then
                        Call set_k_g_cai(Kui.Siji_DasetuPtn, i, Wuckm.cai)

                    End If
                    Wuckm.nvi(i) = 0
                    Wuckm.nvili(i) = 0
                    Wuckm.caili(i) = funMarume(Wuckm.li(i) * Wuckm.cai(i), KETA1, 0)
                End If
            Else
                Wuckm.caili(i) = 0
                Wuckm.nvili(i) = 0
            End If
            nv += Wuckm.nvili(i)
            cv_A += Wuckm.caili(i)

        Next

        Wuckm.ru(2) = nv
        Wuckm.ru(3) = cv_A

        ' ***** 杭の極限先端支持応力度を求める。*****'
        If Jo.Kento方法 = 0 Then
            ' ru(4) is ru(1) under method 0, where it is later multiplied by Ualph and used as the
            ' tip area. Under methods 1 and 2 it is U(1).
            Wuckm.ru(4) = Wuckm.ru(1) '最上層厚，側面摩擦力はすべて（μd　ｍ）など層厚を摩擦力に掛け合わせたものである。
        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then

            Wuckm.ru(4) = Wuckm.U(1) '最上層厚，側面摩擦力はすべて（次D*i ｍ）など層厚<U*i>を摩擦力に掛け合わせたものである。
            '杭の極限先端支持応力度を求めた後に杭の極限先端支持力を求める。
        End If


        '   ***** 仮設荷重作用時・設置時・本体示方の杭の設計外力に対する杭の設計断面力の比を求める。*****'
        '0 ' ●1:Jyo 0～1 0:立坑 1:推進
        '0 ' ●2:Kysyu 0～2 0:一般 1:Lake(ダム）　2:Lake(放水路　他)
        '0 ' ●3:sima_sw 0～1 0:単杭本体杭 1:鋼矢板

        If Jo.Kento方法 = 0 Then
            Wuckm.f = Kui.Ansiji(Wuckm.sw1, Jyo, Wuckm.simaSw)
        ElseIf Jo.Kento方法 = 1 Then

            If Wuckm.sw1 = 0 Then
                If Wuckm.simaSw = 0 Then
                    Wuckm.f = BubunKui(6, Jyo)
                Else
                    Wuckm.f = BubunKui(7, Jyo)
                End If
            Else
                Wuckm.f = BubunKui(5, Jyo)
            End If

        ElseIf Jo.Kento方法 = 2 Then
            Wuckm.f = 1
            If Wuckm.sw1 = 0 Then
                If Jyo = 0 Then
                    '本体
                    Wuckm.MM = BubunH30Ku_Sj(Jyo, 1).MM
                    Wuckm.GR = BubunH30Ku_Sj(Jyo, 1).GR
                    Wuckm.GS = BubunH30Ku_Sj(Jyo, 1).GS
                Else
                    If Wuckm.simaSw = 0 Then
                        '仮設　本体
                        Wuckm.MM = BubunH30Ku_Sj(Jyo, 1).MM
                        Wuckm.GR = BubunH30Ku_Sj(Jyo, 1).GR
                        Wuckm.GS = BubunH30Ku_Sj(Jyo, 1).GS
                    Else
                        '仮設　鋼矢板
                        Wuckm.MM = BubunH30Ku_Sj(Jyo, 2).MM
                        Wuckm.GR = BubunH30Ku_Sj(Jyo, 2).GR
                        Wuckm.GS = BubunH30Ku_Sj(Jyo, 2).GS
                    End If
                End If
            Else
                '設置時
                Wuckm.MM = BubunH30Ku_Sj(Jyo, 0).MM
                Wuckm.GR = BubunH30Ku_Sj(Jyo, 0).GR
                Wuckm.GS = BubunH30Ku_Sj(Jyo, 0).GS

            End If
        End If

        Wuckm.Ualph = Kui.Siji_Hei(R)

        ' Methods 1 and 2 put Ualph inside ru(0) and multiply ru(7) by f. Method 0 leaves Ualph
        ' out of ru(0), multiplies it into ru(4) instead, and divides by f. Silt uses 6*Cp under
        ' methods 1 and 2 and 8*Cp under method 0.
        If Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            '②杭の極限支持力を求める。
            If Wuckm.sw2 = 0 Then
                '砂れき層
                '杭の極限先端支持応力度を求める。
                If Kui.Siji_N1N2Ptn = 1 Then
                    ' N1 and the average N2 come from the lowest layers, with BB(1) as the width
                    ' in set_N1_N2 and the inputs as a fallback. Their mean times 300 and Ualph
                    ' gives ru(0); for example, N1 = 30 and N2 = 25 give 27.5*300 = 8250 times
                    ' Ualph.
                    If set_N1_N2(Wuckm.li, Wuckm.nforN1N2, Wuckm.n, Wuckm.BB(1), Wuckm.sntn_N, Wuckm.hikn_N) = 1 Then
                        Wuckm.hikn_N = Kui.Siji_N2(R)
                        Wuckm.sntn_N = Kui.Siji_N1(R)
                    End If
                Else
                    Wuckm.hikn_N = Kui.Siji_N2(R)
                    Wuckm.sntn_N = Kui.Siji_N1(R)
                End If

                Wuckm.sntn_sj_kei = 300
                Wuckm.sjsn_N = funMarume((Wuckm.sntn_N + Wuckm.hikn_N) / 2, KETA2, 0)
                Wuckm.ru(0) = funMarume(Wuckm.sntn_sj_kei * Wuckm.sjsn_N * Wuckm.Ualph, KETA3, 0) '(上段 7)
            Else '土質はシルト
                Wuckm.hikn_N = 0
                Wuckm.sntn_N = 0
                Wuckm.sntn_sj_kei = 6
                Wuckm.ru(0) = funMarume(Wuckm.sntn_sj_kei * Wuckm.Cp * Wuckm.Ualph, KETA3, 0) '(上段 7) qu0 = 6*Cp*Ualph
            End If


            Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(1), KETA3, 0) '杭の極限先端支持力(Ru) 水位以下 kN
            If Wuckm.simaSw = 1 Then
                Wuckm.ru(5) = 0
            End If
            Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), KETA3, 0) 'ＲＦ(水位ー支持層) kN

            If Wuckm.sw1 = 0 Then
                '   常時のＲｄ
                Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6) '杭の設計極限常時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
                Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) * Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)

            Else
                '   仮設のＲｄ
                Wuckm.ru(7) = Wuckm.ru(6) '杭の設計極限常時先端支持力度(Rd)(kN) 水位上に高低差がない場合 最上層
                Wuckm.ru(8) = Wuckm.ru(6) * Wuckm.f '杭の設計外力に対する杭の設計断面力の比による割増後(kN)

            End If

            Wuckm.ru(11) = Wuckm.ru(8)
            ' Here the weight is added only for a nonzero sw1 and is not subtracted in any case.
            If Wuckm.sw1 <> 0 Then
                Wuckm.ru(11) += Wuckm.KuiWSumW
            End If
        Else

            '杭の極限先端支持応力度を求めた結果を基に杭の極限先端支持力を求める。
            '②杭の極限支持力を求める。
            If Wuckm.sw2 = 0 Then
                '杭の極限先端支持応力度を求める。
                If Kui.Siji_N1N2Ptn = 1 Then
                    If set_N1_N2(Wuckm.li, Wuckm.nforN1N2, Wuckm.n, Wuckm.BB(1), Wuckm.sntn_N, Wuckm.hikn_N) = 1 Then
                        Wuckm.hikn_N = Kui.Siji_N2(R)
                        Wuckm.sntn_N = Kui.Siji_N1(R)
                    End If
                Else
                    Wuckm.hikn_N = Kui.Siji_N2(R)
                    Wuckm.sntn_N = Kui.Siji_N1(R)
                End If

                Wuckm.sntn_sj_kei = 300
                Wuckm.sjsn_N = funMarume((Wuckm.sntn_N + Wuckm.hikn_N) / 2, KETA2, 0)

                Wuckm.ru(0) = funMarume(Wuckm.sntn_sj_kei * Wuckm.sjsn_N, KETA3, 0) '(上段 7)

            Else
                Wuckm.hikn_N = 0
                Wuckm.sntn_N = 0
                Wuckm.sntn_sj_kei = 8
                Wuckm.ru(0) = funMarume(8 * Wuckm.Cp, KETA3, 0) '(上段 7)
            End If

            Wuckm.ru(4) = Wuckm.ru(4) * Wuckm.Ualph
            Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(4), KETA3, 0) '杭の長期極限先端支持力 Rf1

            If Wuckm.simaSw = 1 Then
                Wuckm.ru(5) = 0
            End If
            Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), KETA3, 0) 'ＲＦ（水位ー支持層）
            If Wuckm.sw1 = 0 Then
                '   常時のＲｄ
                Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6) '杭の長期許容支持力(Ra1) kN
                Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) / Wuckm.f 'Wuckm.ru(8)の数値（固定）これを変更することで、Out_hantei_Nc(int KNo, int nen_zero, int siji_method, int N1N2ptn, int Ansijiが連動してくる！！！
            Else
                '   仮設のＲｄ
                Wuckm.ru(7) = Wuckm.ru(6) '杭の長期許容支持力(Ra1) kN
                Wuckm.ru(8) = Wuckm.ru(6) / Wuckm.f 'Wuckm.ru(8)の数値（固定）これを変更することで、Out_hantei_Nc(int KNo, int nen_zero, int siji_method, int N1N2ptn, int Ansijiが連動してくる！！！

            End If
            Wuckm.ru(11) = Wuckm.ru(8)
            If Wuckm.sw1 <> 0 Then
                Wuckm.ru(11) += Wuckm.KuiWSumW
            End If
        End If

        ' Uses the same section-factor division of the axial force as set_nkbr_rak. For sw1 = 0,
        ' N_W adds KuiWSumW with no pattern 3 exception.
        Wuckm.Nd1 = vi
        Wuckm.Nd2 = vi
        Wuckm.gsec = 1
        If Jo.Kento方法 = 1 And Jyo = 1 And KuiChk() = 1 Then
            If GetKouzai頭部or先端(R, 1) = 0 Then
                Wuckm.gsec = BubunKui(8, Jyo)
            ElseIf GetKouzai頭部or先端(R, 1) = 1 Then
                Wuckm.gsec = BubunKui(9, Jyo)
            ElseIf GetKouzai頭部or先端(R, 1) = 2 Then
                Wuckm.gsec = BubunKui(10, Jyo)
            Else
                Wuckm.gsec = BubunKui(11, Jyo)
            End If
            Wuckm.Nd2 = funMarume(Wuckm.Nd1 / Wuckm.gsec, KETA3, 0)
        End If

        If Wuckm.sw1 = 0 Then
            Wuckm.N_W = Wuckm.Nd2 + Wuckm.KuiWSumW 'Nd + 杭の有効重量1/2.....常時のみ

        Else
            Wuckm.N_W = Wuckm.Nd2 '仮設時 

        End If
        Wuckm.Rd = Wuckm.GR * Wuckm.ru(7) '代表値であり最強度分母を対象にすること。

        If Jo.Kento方法 = 2 Then

            If Wuckm.sw1 = 0 Then
                Wuckm.Sd = Wuckm.Nd2 + Wuckm.KuiWSumW 'Nd + 杭の有効重量1/2.....常時のみ
            Else
                Wuckm.Sd = Math.Abs(Wuckm.Nd2 + Wuckm.KuiWSumW) '仮設時 

            End If
            Wuckm.Sd = Wuckm.GS * Wuckm.Sd
        End If

        Wuckm.mS_R = Wuckm.MM * Math.Abs(Wuckm.Sd) / Math.Abs(Wuckm.Rd)

        Wuckm.Hnt = 0

        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
            If Math.Abs(Wuckm.ru(11)) >= Math.Abs(Wuckm.N_W) Then
                Wuckm.Hnt = 1 'Rd echo
            End If
        ElseIf Jo.Kento方法 = 2 Then
            If Wuckm.mS_R <= 1.0# Then
                Wuckm.Hnt = 1 'Rd echo
            End If
        End If


        ' For fu_sw = 2 cohesive layers, set_k_g_cai is called again and overwrites Wuckm.cai(i).
        ' fu_sw = 1 layers use f_cai, the value kept from before the friction-stage cap.
        If Wuckm.simaSw = 0 Then
            For i = 0 To Wuckm.n - 1
                Dim li As Double = Wuckm.li(i)
                Dim nvi As Double = Wuckm.nvi(i)
                If Wuckm.fu_sw(i) = 1 Then
                    Wuckm.f_nvili(i) = funMarume(2 * nvi * li, KETA1, 0) '(10)
                    Wuckm.f_caili(i) = funMarume(li * Wuckm.f_cai(i), KETA1, 0)
                    Wuckm.rnfmax(0) += Wuckm.f_nvili(i) '(9)
                    Wuckm.rnfmax(1) += Wuckm.f_caili(i)
                ElseIf Wuckm.fu_sw(i) = 2 Then
                    If Math.Abs(Wuckm.cai(i)) < 0.001 Then
                        Wuckm.f_nvili(i) = funMarume(2 * nvi * li, KETA1, 0) '(10)
                        Wuckm.f_caili(i) = 0
                    Else
                        Call set_k_g_cai(Kui.Siji_DasetuPtn, i, Wuckm.cai)
                        Wuckm.f_nvili(i) = 0
                        Wuckm.f_caili(i) = funMarume(li * Wuckm.cai(i), KETA1, 0)
                    End If
                    Wuckm.f_rp(0) = Wuckm.f_rp(0) + Wuckm.f_nvili(i) '(12)
                    Wuckm.f_rp(1) = Wuckm.f_rp(1) + Wuckm.f_caili(i)
                End If
            Next
        End If

        ma = Wuckm.U(1)
        la = Wuckm.Ap(1)
        lb = Wuckm.Ae(1)

        ' f_ru(2) rebuilds the tip term from its parts instead of reusing ru(0): 300 times
        ' averaged N for gravel, 8*Cp under method 0, and 6*Cp under methods 1 and 2, each times
        ' Ualph and Ap(1). f_ru(0) is set to 300 whatever sw2 is.
        If Wuckm.sw2 = 0 Then
            Wuckm.f_ru(2) = funMarume(300 * Wuckm.sjsn_N * Wuckm.Ualph * la + (Wuckm.f_rp(0) + Wuckm.f_rp(1)) * ma, KETA3, 0)
        ElseIf Jo.Kento方法 = 0 Then
            Wuckm.f_ru(2) = funMarume(8 * Wuckm.Cp * Wuckm.Ualph * la + (Wuckm.f_rp(0) + Wuckm.f_rp(1)) * ma, KETA3, 0)
        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            Wuckm.f_ru(2) = funMarume(6 * Wuckm.Cp * Wuckm.Ualph * la + (Wuckm.f_rp(0) + Wuckm.f_rp(1)) * ma, KETA3, 0)
        End If


        '(次-1) '(上段 13)
        Wuckm.rnfmax(3) = funMarume((Wuckm.rnfmax(0) + Wuckm.rnfmax(1)) * ma, KETA3, 0)

        Wuckm.f_ru(0) = 300 '杭の長期許容先端支持応力度 (次-3)Rf1
        Wuckm.f_ru(1) = la '(次-4)の先端面積

        '   ***** 杭の長期許容応力度を求める。End *****'

        '   ***** 仮設における検定結果を求める。 End *****'
        If Jo.Kento方法 = 0 Then
            'Ｒｕ：仮設時の杭の容許先端支持力(Kyokanteisu1.pdg（２～９）ｋｎ) 
            Wuckm.FuHnt1.VKyo = Wuckm.ru(11)
        ElseIf Jo.Kento方法 = 1 Then
            Wuckm.FuHnt1.VKyo = Wuckm.ru(8)

        ElseIf Jo.Kento方法 = 2 Then
            Dim M1, M2, ma1, Ｍ4 As Double
            M1 = BubunH30Ku_Sj(0, 1).MM '=0.75
            M2 = (1 / M1 * Wuckm.ru(11) + Wuckm.rnfmax(3))
            ma1 = Wuckm.f_ru(2)
            Ｍ4 = BubunH30Ku_Fu(0).MM '=1
            Wuckm.FuHnt1.VKyo = funMarume(Ｍ4 * M2 / ma1, KETA3, 0)
            '   f_ru（２）（次-1）：仮設時の全断面での杭の設計断面力が生じる時の長期許容極限先端支持力(kN)
        End If


        If Jo.Kento方法 = 0 Then
            Wuckm.FuHnt1.VCal = funMarume(Wuckm.f_ru(2) / 1.2 - Wuckm.rnfmax(3), KETA3, 0)
            'cal ru()   ・ｒｕ（２）：杭の長期許容先端支持力度Ｒｆ１（示方書）(kN){(kN/ｍ＾２)}.200～(次1)
        ElseIf Jo.Kento方法 = 1 Then
            Wuckm.FuHnt1.VCal = funMarume(0.8 * Wuckm.f_ru(2) - Wuckm.rnfmax(3), KETA3, 0)
        ElseIf Jo.Kento方法 = 2 Then
            Wuckm.FuHnt1.VCal = 1
        End If

        If Wuckm.FuHnt1.VKyo <= Wuckm.FuHnt1.VCal Then
            Wuckm.FuHnt1.Hnt = 1
        Else
            Wuckm.FuHnt1.Hnt = 0
        End If

        Retu = Jo.Kento方法
        If Jo.Kento方法 = 2 Then
            Retu = 1
        End If

        If PrnKui.TugiteUmu1(R) = 1 Then
            If Kui.KuiPtn2(R) = 0 Then
                Wuckm.Zfbf = Kui.Z400(Retu) * 1000
            ElseIf Kui.KuiPtn2(R) = 1 Then
                Wuckm.Zfbf = Kui.Z490(Retu) * 1000
            ElseIf Kui.KuiPtn2(R) = 2 Then
                Wuckm.Zfbf = Kui.Z490Y(Retu) * 1000
            ElseIf Kui.KuiPtn2(R) = 3 Then
                Wuckm.Zfbf = Kui.Z570(Retu) * 1000
            End If
        Else
            If Kui.KuiPtn1(R) = 0 Then
                Wuckm.Zfbf = Kui.Z400(Retu) * 1000
            ElseIf Kui.KuiPtn1(R) = 1 Then
                Wuckm.Zfbf = Kui.Z490(Retu) * 1000
            ElseIf Kui.KuiPtn1(R) = 2 Then
                Wuckm.Zfbf = Kui.Z490Y(Retu) * 1000
            ElseIf Kui.KuiPtn1(R) = 3 Then
                Wuckm.Zfbf = Kui.Z570(Retu) * 1000
            End If
        End If

        If Jo.Kento方法 = 0 Then
            Wuckm.ZfKe = 1.5
        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            Wuckm.ZfKe = 1
        End If


        Wuckm.ZfAf = Wuckm.Zfbf * Wuckm.ZfKe

        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
            Wuckm.FuHnt2.VKyo = Wuckm.FuHnt1.VKyo
        ElseIf Jo.Kento方法 = 2 Then
            Dim M1, M2, ma1, fa, Ｍ4 As Double
            M1 = BubunH30Ku_Sj(0, 1).MM '=0.75
            M2 = (1 / M1 * Wuckm.ru(11) + Wuckm.rnfmax(3))
            ma1 = M2 / Wuckm.Ae(1)
            fa = Wuckm.ZfAf
            Ｍ4 = BubunH30Ku_Fu(1).MM '=1
            Wuckm.FuHnt2.VKyo = funMarume(Ｍ4 * ma1 / fa, KETA3, 0)
        End If


        If Jo.Kento方法 = 0 Then
            Wuckm.FuHnt2.VCal = funMarume(Wuckm.ZfAf * lb - Wuckm.rnfmax(3), KETA3, 0)
        ElseIf Jo.Kento方法 = 1 Then
            Wuckm.FuHnt2.VCal = funMarume(Wuckm.ZfAf * lb - Wuckm.rnfmax(3), KETA3, 0)
        ElseIf Jo.Kento方法 = 2 Then
            Wuckm.FuHnt2.VCal = 1
        End If

        If Wuckm.FuHnt2.VKyo <= Wuckm.FuHnt2.VCal Then
            Wuckm.FuHnt2.Hnt = 1
        Else
            Wuckm.FuHnt2.Hnt = 0
        End If


    End Sub

    ''' <summary>
    ''' Sets N1 to the bottom layer's N and N2 to the thickness-weighted average over the lowest
    ''' 4*d, taking only the needed part of the crossing layer. If the layers are thinner than 4*d,
    ''' the sum is still divided by 4*d. The function returns 1 without touching N1 or N2 when the
    ''' bottom N is exactly 0. For example, li = (2, 1, 1), nvi = (10, 20, 30) and d = 0.5 give N1 =
    ''' 30 and N2 = (30 + 20)/2 = 25.
    ''' </summary>
    Function set_N1_N2(li() As Double, nvi() As Double, n As Integer, d As Double, ByRef N1 As Double, ByRef N2 As Double) As Integer
        Dim li4d As Double, lis As Double, cis As Double, lik As Double
        If nvi(n - 1) = 0 Then
            set_N1_N2 = 1
        Else

            N1 = nvi(n - 1)

            li4d = 4 * d '(-->4D)
            lis = 0
            cis = 0
            For i As Integer = n - 1 To 0 Step -1
                lik = li(i)
                If lis + lik > li4d Then
                    lik = li4d - lis
                    lis = lis + lik
                    cis = cis + lik * nvi(i)
                    Exit For
                Else
                    lis = lis + lik
                    cis = cis + lik * nvi(i)
                End If
            Next
            N2 = funMarume(cis / li4d, KETA1, 0)
            set_N1_N2 = 0
        End If
    End Function

    ''' <summary>
    ''' Returns 1 when any jointed row has different KuiPtn1 and KuiPtn2, or when two neighbouring
    ''' rows differ in KuiPtn1; otherwise it returns 0. The bearing and H19 routines use it to
    ''' decide whether a section factor applies.
    ''' </summary>
    Function KuiChk() As Integer
        Dim n As Integer = Kui.RetuN - 1

        KuiChk = 0
        For i As Integer = 0 To n

            If PrnKui.TugiteUmu1(i) = 1 Then  '継ぎ手ありの場合
                If Kui.KuiPtn1(i) <> Kui.KuiPtn2(i) Then
                    KuiChk = 1
                    Exit For
                End If
            End If
            If i > 0 AndAlso Kui.KuiPtn1(i - 1) <> Kui.KuiPtn1(i) Then
                KuiChk = 1
                Exit For
            End If

        Next
    End Function

    Function GetKouzai付根(WRetu As Integer) As Integer
        GetKouzai付根 = Kui.KuiPtn1(WRetu)
    End Function
    'KuiPtn1、KuiPtn2GetKouzai頭部or先端(0)＝付根
    'KuiPtn1、KuiPtn2GetKouzai頭部or先端(1)＝先端
    Function GetKouzai頭部or先端(R As Integer, US As Integer) As Integer
        If US = 0 Then
            GetKouzai頭部or先端 = Kui.KuiPtn1(R)
        Else
            If PrnKui.TugiteUmu1(R) = 0 Then
                GetKouzai頭部or先端 = Kui.KuiPtn1(R)
            Else
                GetKouzai頭部or先端 = Kui.KuiPtn2(R)
            End If
        End If
    End Function
    ''' <summary>
    ''' Caps cai(i) in place by pattern: 100 for 建研Nak_H4 and 建研Nkai_H8, and 125 for 建研Nakai_H11 and
    ''' 87.5 for 新建研 because hoho is set to 1 after Siji_SyumenPtn is read. 回転Cai is clamped to 0.5
    ''' to 4, and any other pattern leaves cai unchanged.
    ''' </summary>
    Sub set_k_g_cai(uckmh_sw As Integer, i As Integer, cai() As Double)
        Dim hoho As Integer

        hoho = Kui.Siji_SyumenPtn
        hoho = 1

        If uckmh_sw = KOUTAI.建研Nak_H4 Or uckmh_sw = KOUTAI.建研Nkai_H8 Then
            '  仮設用　立坑
            If cai(i) > 100 Then
                cai(i) = 100
            End If
        ElseIf uckmh_sw = KOUTAI.建研Nakai_H11 Then
            If hoho = 0 Then
                '     先端N≦50・・最大値200kN/m2、　先端N＞５０・・最大値125kN/m2

                If cai(i) > 200 Then
                    cai(i) = 200
                End If
            Else
                '先端N≦50・・最大値125kN/m2
                If cai(i) > 125 Then
                    cai(i) = 125
                End If
            End If
        ElseIf uckmh_sw = KOUTAI.新建研 Then
            If hoho <> 0 Then
                '先端N≦40・・最大値87.5kN/m2
                If cai(i) > 87.5 Then
                    cai(i) = 87.5
                End If
            End If
        ElseIf uckmh_sw = KOUTAI.回転Cai Then
            '　杭体軸方向の設計基準強度に関するアンケート調査結果により杭体軸方向の設計基準強度の上下限を追記  2012/08/21
            If cai(i) < 0.5 Then
                cai(i) = 0.5
            End If
            If cai(i) > 4 Then
                cai(i) = 4
            End If
        End If

    End Sub

End Module
