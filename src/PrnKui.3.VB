Option Strict Off
Option Explicit On

Partial Module PrnKui
    '**********************************************
    '*   .PFMファイル書き込み　応力度照査  矢板  *
    '**********************************************
    Function Prn応力Yaita(ByVal KNo As Integer, ByVal OutPtn As Integer, ByVal WORyoku() As Kyo構造体.応力Para, ByVal FNumPdt As Integer)
        Dim CntN As Integer
        Dim WStrU(5) As String
        Dim UkewariSw() As Integer
        Dim I As Integer

        CntN = 0

        If OutPtn = 100 Or OutPtn = 0 Then
            If Hensu.Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "$0  Y_ORYK0_kyy.PFM")
            Else
                PrintLine(FNumPdt, "$0  Y_ORYK0_H30.PFM")
                PrintLine(FNumPdt, "00  " & Format(Hensu.BubunH30Ku_Ou(Hensu.Kento(KNo).Jou).GR, "0.00"))
                PrintLine(FNumPdt, "01  " & Format(Hensu.BubunH30Ku_Ou(Hensu.Kento(KNo).Jou).GS, "0.00"))
                PrintLine(FNumPdt, "02  " & Format(Hensu.BubunH30Ku_Ou(Hensu.Kento(KNo).Jou).MM, "0.00"))
            End If
        End If

        Dim j_ As Integer
        For j_ = 0 To 5
            WStrU(j_) = ""
        Next j_

        Dim I_ As Integer
        ReDim UkewariSw(5)
        For I_ = 0 To 5
            UkewariSw(I_) = 0
        Next I_

        If OutPtn = 100 Then
            For I = 0 To Hensu.Kui.RetuN - 1
                If Hensu.Kui.CalPtn = 3 Or Hensu.Kui.CalPtn = 4 Then
                    UkewariSw(I) = 1
                Else
                    If WORyoku(I).LvUp < 999.0# Then
                        UkewariSw(I) = 1
                    End If
                End If
            Next I
        Else
            If OutPtn = 1000 Then
                For I = 0 To Hensu.Kui.RetuN - 1
                    If TugiteUmu1(I) = 1 Then
                        UkewariSw(I) = 1
                        If Hensu.Kui.CalPtn = 1 And Hensu.Kui.仮想固定点法Sw = 1 Then
                            UkewariSw(I) = WORyoku(I).仮想固定点法DispSw
                        End If
                    End If
                Next I

                Dim m As Integer
                m = 0
                For I = 0 To Hensu.Kui.RetuN - 1
                    If UkewariSw(I) = 1 Then
                        m = 1
                    End If
                Next

                If m = 0 Then
                    Return -1
                End If
            Else
                For I = 0 To Hensu.Kui.RetuN - 1
                    If WORyoku(I).LvUp < 999.0# Then
                        UkewariSw(I) = 1
                    End If
                Next I
            End If
        End If

        For I = 0 To Hensu.Kui.RetuN - 1
            If UkewariSw(I) = 1 Then
                CntN = CntN + 1
            End If
        Next
        PrintLine(FNumPdt, "$R  " & CStr(25 + 5 * CntN))
        If OutPtn = 100 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  全断面")
            For I = 0 To Hensu.Kui.RetuN - 1
                If UkewariSw(I) = 1 Then
                    '仮想固定点法の場合
                    If Hensu.Kui.CalPtn = 3 Or Hensu.Kui.CalPtn = 4 Then

                    Else
                        Dim WORyStrU4_ As Double
                        WORyStrU4_ = WORyoku(I).LvUp
                        If WORyoku(I).LvUp >= Hensu.TeimenLv - 0.0001 Then
                            WORyStrU4_ = Hensu.TeimenLv
                        End If
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "00    " & WStrU(I) & String.Format("{0,8:[+0.000m ～ ;[-0.000m ～ ;[0.000m ～ }", WORyStrU4_) & String.Format("{0,8:+0.000m];-0.000m];0.000m]}", WORyoku(I).LvDn))
                    End If
                End If
            Next I
        Else
            If OutPtn = 1000 Then
                PrintLine(FNumPdt, "$0  L2.pfm")
                PrintLine(FNumPdt, "01  継手位置")
            Else
                PrintLine(FNumPdt, "$0  L2.pfm")
                PrintLine(FNumPdt, "01  断面番号" & CStr(OutPtn + 1))
                For I = 0 To Hensu.Kui.RetuN - 1
                    If UkewariSw(I) = 1 Then
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "00    " & WStrU(I) & String.Format("{0,8:[+0.000m ～ ;[-0.000m ～ ;[0.000m ～ }", WORyoku(I).LvUp) & String.Format("{0,8:+0.000m];-0.000m];0.000m]}", WORyoku(I).LvDn))
                        If Hensu.Kui.CalPtn = 2 Then
                            If WORyoku(I).LvDn >= Hensu.TeimenLv - 0.0001 Then
                                PrintLine(FNumPdt, "$0  L1.pfm")
                                PrintLine(FNumPdt, "00    設置高より上部のため、杭の応力度照査対象外です")
                                Return -2
                            End If
                        End If
                    End If
                Next
            End If
        End If

        Dim Str_Jou(2) As String
        Str_Jou(0) = "常時"
        Str_Jou(1) = "地震時"
        Str_Jou(2) = "異常時"
        Dim Str_Hnt(1) As String
        Str_Hnt(0) = "OUT"
        Str_Hnt(1) = "OK"

        Dim JudanCnt As Integer
        JudanCnt = 0
        If Hensu.Jo.Kento方法 = 0 Then
            PrintLine(FNumPdt, "$0  Y_ORYK2_kyy.PFM")
            PrintLine(FNumPdt, "$0  Y_ORYK3_kyy.PFM")
            PrintLine(FNumPdt, "00  " & Str_Jou(Hensu.Kento(KNo).Jou))
            PrintLine(FNumPdt, "01  " & Format(WORyoku(JudanCnt).MmaxAL1, "0.000"))
            PrintLine(FNumPdt, "02  " & Format(WORyoku(JudanCnt).zzz * 1000000.0#, "0"))
            PrintLine(FNumPdt, "03  " & Format(WORyoku(JudanCnt).sigmag / 1000.0#, "0.000"))
            PrintLine(FNumPdt, "04  " & Format(WORyoku(JudanCnt).sigba / 1000.0#, "0.0"))
            PrintLine(FNumPdt, "05  " & Str_Hnt(WORyoku(JudanCnt).Hnt))
        Else
            PrintLine(FNumPdt, "$0  Y_ORYK2_H30.PFM")
            PrintLine(FNumPdt, "$0  Y_ORYK3_H30.PFM")
            PrintLine(FNumPdt, "00  " & Str_Jou(Hensu.Kento(KNo).Jou))
            PrintLine(FNumPdt, "01  " & Format(WORyoku(JudanCnt).MmaxAL1, "0.000"))
            PrintLine(FNumPdt, "02  " & Format(WORyoku(JudanCnt).zzz * 1000000.0#, "0"))
            PrintLine(FNumPdt, "03  " & Format(WORyoku(JudanCnt).Sk / 1000.0#, "0.000"))
            PrintLine(FNumPdt, "04  " & Format(WORyoku(JudanCnt).Rk / 1000.0#, "0.0"))
            PrintLine(FNumPdt, "05  " & Format(WORyoku(JudanCnt).mS_R, "0.000"))
            PrintLine(FNumPdt, "06  " & Str_Hnt(WORyoku(JudanCnt).Hnt))
        End If

        Return 0
    End Function


    '***************************
    '*    .PFMファイル書き込み  根入れ長  *
    '***************************
    Function Prn根入れ長(ByVal KPSw As Integer, ByVal KNo As Integer, ByVal WTSw As Integer, ByVal FNumPdt As Integer)
        Dim WStrKyo As String
        If Hensu.Jo.KisoPtn = 1 Then
            WStrKyo = "杭"
        Else
            WStrKyo = "矢板"
        End If

        If KPSw = 1 Then
            PrintLine(FNumPdt, "$1  L2.pfm")
        Else
            PrintLine(FNumPdt, "$0  L2.pfm")
        End If
        PrintLine(FNumPdt, "00  " & WStrKyo & "の根入れ長")

        Dim WStrU(5) As String
        If Hensu.Jo.KisoPtn = 1 Then
            If Hensu.Kui.CalPtn = 3 Or Hensu.Kui.CalPtn = 4 Or Hensu.Kui.CalPtn = 2 Then
                Dim j_ As Integer
                For j_ = 0 To 5
                    WStrU(j_) = ""
                Next j_
            Else
                Dim I_ As Integer
                For I_ = 0 To 5
                    WStrU(I_) = CStr(I_ + 1) & "列目"
                Next I_
            End If
        Else
            Dim j_ As Integer
            For j_ = 0 To 5
                WStrU(j_) = ""
            Next j_
        End If

        Dim WStrL(1) As String
        WStrL(0) = "腐食前"
        WStrL(1) = "腐食後"

        Dim UkewariSw As Integer
        Dim UkewariSw_N(Hensu.Kui.RetuN - 1) As Integer
        Dim I As Integer, L As Integer, n As Integer
        UkewariSw = 0
        For I = 0 To Hensu.Kui.RetuN - 1
            UkewariSw_N(I) = 0
            If TugiteUmu1(I) = 1 And Hensu.Kui.NeireX(1) > 0.0001 Then
                UkewariSw_N(I) = 1
                UkewariSw = 1
            End If
        Next I

        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00  " & WStrKyo & "の根入れ長は以下の方式により算出する")
        Dim DosouNum As Integer
        Dim TugiteJJ As Integer

        '通常計算の根入れ長算定方式の出力
        If Hensu.Kui.NeirePtn = 0 Then
            PrintLine(FNumPdt, "$0  KU_NEI00.PFM")
            PrintLine(FNumPdt, "00  " & Format(Hensu.Kui.NeireX(0), "0.00"))
            PrintLine(FNumPdt, "01  根入れ長")
            If UkewariSw = 1 Then
                PrintLine(FNumPdt, "$0  KU_NEI00.PFM")
                PrintLine(FNumPdt, "00  " & Format(Hensu.Kui.NeireX(1), "0.00"))
                PrintLine(FNumPdt, "01  継手位置")
            End If
            If Hensu.Jo.KisoPtn = 1 Then
                PrintLine(FNumPdt, "$0  KU_NEI0.PFM      KU_NEI0.PZK")
            Else
                PrintLine(FNumPdt, "$0  KU_NEI0Y.PFM     KU_NEI0.PZK")
            End If
            PrintLine(FNumPdt, "$0  L1.pfm")
            For L = 0 To 1
                Dim Print1_ As Integer
                Print1_ = 1
                For I = 0 To Hensu.Kui.RetuN - 1
                    Select Case True
                        Case L = 1 And UkewariSw_N(I) = 0
                            Continue For
                    End Select
                    Dim J As Integer
                    For J = 0 To 1
                        Dim KuiDanmen As Kyo構造体.KuiDanmenPara
                        KuiDanmen.ini(Hensu.KuiDanmenCal(KNo, I, J).SouN)
                        KuiDanmen.Copy(Hensu.KuiDanmenCal(KNo, I, J))
                        Dim Z_Beta(1) As Double
                        Dim Z_L(1) As Double
                        Dim K As Integer
                        For K = 0 To 1
                            Dim L_(KuiDanmen.SouN - 1) As Double
                            Dim Z_(KuiDanmen.SouN - 1) As Double
                            Dim D_(KuiDanmen.SouN - 1) As Double
                            Dim I__(KuiDanmen.SouN - 1) As Double
                            Dim E_(KuiDanmen.SouN - 1) As Double
                            Dim Bek_(KuiDanmen.SouN - 1) As Double
                            Dim Bek2_(KuiDanmen.SouN - 1) As Double
                            Dim Bek3_(KuiDanmen.SouN - 1) As Double
                            Z_Beta(K) = 0.0#
                            Z_L(K) = 0.0#
                            DosouNum = 0
                            For n = 0 To KuiDanmen.SouN - 1
                                If KuiDanmen.DosouFlg(n) <> 0 Then
                                    If L = 1 And KuiDanmen.TugiTeFlg(n) = 1 Then
                                        Exit For
                                    End If
                                    L_(DosouNum) = KuiDanmen.l(n)
                                    Z_(DosouNum) = KuiDanmen.Khk(n)
                                    D_(DosouNum) = KuiDanmen.d(n)
                                    I__(DosouNum) = KuiDanmen.I_(n)
                                    E_(DosouNum) = KuiDanmen.E(n)
                                    Bek_(DosouNum) = KuiDanmen.bek(n)
                                    Bek2_(DosouNum) = Marume.funMarume(L_(DosouNum) * Bek_(DosouNum), 0.000001#, 0)
                                    Dim Save_Z_L_ As Double
                                    Dim Save_Z_Beta_ As Double
                                    Save_Z_L_ = Z_L(K)
                                    Save_Z_Beta_ = Z_Beta(K)
                                    Z_L(K) += L_(DosouNum)
                                    Z_Beta(K) += Bek2_(DosouNum)
                                    Bek3_(DosouNum) = Z_Beta(K)
                                    If K = 0 Then
                                        If Z_Beta(K) >= Hensu.Kui.NeireX(L) Then
                                            L_(DosouNum) = 0.0#
                                            Do
                                                L_(DosouNum) += 0.001
                                                Bek2_(DosouNum) = Marume.funMarume(L_(DosouNum) * Bek_(DosouNum), 0.000001#, 0)
                                                Z_L(K) = Save_Z_L_ + L_(DosouNum)
                                                Z_Beta(K) = Save_Z_Beta_ + Bek2_(DosouNum)
                                                Bek3_(DosouNum) = Z_Beta(K)
                                            Loop Until Z_Beta(K) >= Hensu.Kui.NeireX(L)
                                            DosouNum += 1
                                            Exit For
                                        Else
                                            DosouNum += 1
                                        End If
                                    Else
                                        DosouNum += 1
                                    End If
                                End If
                            Next
                            If K = 0 Then
                                If Print1_ = 1 Then
                                    PrintLine(FNumPdt, "$R  " & CStr(DosouNum + 8))
                                Else
                                    PrintLine(FNumPdt, "$R  " & CStr(DosouNum + 6))
                                End If
                            Else
                                PrintLine(FNumPdt, "$R  " & CStr(DosouNum + 11))
                            End If
                            If Print1_ = 1 Then
                                PrintLine(FNumPdt, "$0  L2.pfm")
                                If L = 0 Then
                                    PrintLine(FNumPdt, "01   " & WStrKyo & "の根入れ長の照査")
                                Else
                                    PrintLine(FNumPdt, "01   " & WStrKyo & "の継手位置の照査")
                                End If
                                Print1_ = 0
                            End If
                            If K = 0 Then
                                PrintLine(FNumPdt, "$0  L1.pfm")
                                PrintLine(FNumPdt, "00    " & WStrU(I) & "[" & WStrL(J) & "]")
                            End If
                            PrintLine(FNumPdt, "$0  L2.pfm")
                            If K = 0 Then
                                PrintLine(FNumPdt, "01    計算長")
                            Else
                                PrintLine(FNumPdt, "01    根入れ長")
                            End If
                            PrintLine(FNumPdt, "$0  ZBetaTF.pfm")
                            PrintLine(FNumPdt, "00  " & Format(Hensu.Kui.NeireX(L), "0.00"))
                            If Hensu.Jo.KisoPtn = 1 Then
                                PrintLine(FNumPdt, "01  D")
                            Else
                                PrintLine(FNumPdt, "01  B")
                            End If
                            For n = 0 To DosouNum - 1
                                PrintLine(FNumPdt, "$0  ZBetaTB.pfm")
                                PrintLine(FNumPdt, "00  " & CStr(n + 1) & " ")
                                PrintLine(FNumPdt, "01  " & Format(L_(n), "0.000"))
                                PrintLine(FNumPdt, "02  " & Format(Z_(n), "0.0"))
                                PrintLine(FNumPdt, "03  " & Format(D_(n), "0.00000"))
                                Dim EWORKE1 As Double
                                Dim EWORKE2 As Integer
                                Marume.Keta10(E_(n), EWORKE1, EWORKE2)
                                PrintLine(FNumPdt, "04  " & Format(EWORKE1, "0.000") + "x10$U" + CStr(EWORKE2) + "$Z")
                                Marume.Keta10(I__(n), EWORKE1, EWORKE2)
                                PrintLine(FNumPdt, "05  " & Format(EWORKE1, "0.00000") + "x10$U" + CStr(EWORKE2) + "$Z")
                                PrintLine(FNumPdt, "06  " & Format(Bek_(n), "0.000000"))
                                PrintLine(FNumPdt, "07  " & Format(Bek3_(n), "0.000000"))
                            Next
                            PrintLine(FNumPdt, "$0  ZBetaTB.pfm")
                            PrintLine(FNumPdt, "00  合計")
                            PrintLine(FNumPdt, "01  " & Format(Z_L(K), "0.000"))
                            PrintLine(FNumPdt, "07  " & Format(Z_Beta(K), "0.000000"))
                        Next
                        PrintLine(FNumPdt, "$0  ZBetaTOK.pfm")
                        PrintLine(FNumPdt, "02  " & Format(Z_Beta(1), "0.000000"))
                        PrintLine(FNumPdt, "04  " & Format(Hensu.Kui.NeireX(L), "0.00"))
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmen.NeireL(L), "0.000"))

                        If Z_Beta(1) >= Hensu.Kui.NeireX(L) Then
                            n = 1
                            PrintLine(FNumPdt, "03  ≧")
                            PrintLine(FNumPdt, "05  OK")
                            PrintLine(FNumPdt, "11  " & Format(Z_L(0), "0.000"))
                        Else
                            n = 0
                            PrintLine(FNumPdt, "03  ＜")
                            PrintLine(FNumPdt, "05  OUT")
                            PrintLine(FNumPdt, "11    ---")
                        End If
                        KuiDanmen.NeireZBetaT(L) = Z_Beta(1)
                        KuiDanmen.Xbetak(L) = Z_L(0)
                        KuiDanmen.NeireHnt(L) = n
                        Hensu.KuiDanmenCal(KNo, I, J).Copy(KuiDanmen)
                    Next
                Next
            Next
        Else
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00   L ≧ " & Format(Hensu.Kui.NeireX(0), "0.00") & "/β ・・・根入れ長")
            If UkewariSw = 1 Then
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "00   L ≧ " & Format(Hensu.Kui.NeireX(1), "0.00") & "/β ・・・継手位置")
            End If
            PrintLine(FNumPdt, "$0  L1.pfm")
            For L = 0 To 1
                Dim Print1_ As Integer
                Print1_ = 1
                For I = 0 To Hensu.Kui.RetuN - 1
                    Select Case True
                        Case L = 1 And UkewariSw_N(I) = 0
                            Continue For
                    End Select
                    If Print1_ = 1 Then
                        PrintLine(FNumPdt, "$R  " & CStr(7))
                    Else
                        PrintLine(FNumPdt, "$R  " & CStr(5))
                    End If
                    If Print1_ = 1 Then
                        PrintLine(FNumPdt, "$0  L2.pfm")
                        If L = 0 Then
                            PrintLine(FNumPdt, "00   " & WStrKyo & "の根入れ長の照査")
                        Else
                            PrintLine(FNumPdt, "00   " & WStrKyo & "の継手位置の照査")
                        End If
                        Print1_ = 0
                    End If
                    Dim J As Integer
                    For J = 0 To 1
                        PrintLine(FNumPdt, "$R  " & CStr(4))
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "00   " & WStrU(I) & "[" & WStrL(J) & "]")
                        Dim KuiDanmen As Kyo構造体.KuiDanmenPara
                        KuiDanmen.ini(Hensu.KuiDanmenCal(KNo, I, J).SouN)
                        KuiDanmen.Copy(Hensu.KuiDanmenCal(KNo, I, J))
                        PrintLine(FNumPdt, "$0  LXBetaF.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Hensu.Kui.NeireX(L), "0.00"))
                        PrintLine(FNumPdt, "$0  LXBetaB.pfm")
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmen.Beta(WTSw).AveBetakCal, "0.000000"))
                        PrintLine(FNumPdt, "01  " & Format(KuiDanmen.NeireL(L), "0.000"))
                        PrintLine(FNumPdt, "03  " & Format(KuiDanmen.Xbetak(L), "0.000"))
                        Dim Str_Hnt_(1) As String
                        Str_Hnt_(0) = "OUT"
                        Str_Hnt_(1) = "OK"
                        PrintLine(FNumPdt, "04  " & Str_Hnt_(KuiDanmen.NeireHnt(L)))
                        PrintLine(FNumPdt, "$0  L1.pfm")
                    Next
                Next
            Next
        End If
        Return 0

    End Function

End Module
