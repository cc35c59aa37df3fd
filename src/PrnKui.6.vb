' Computes, for one case KNo, the pile weight and section quantities that each pile row's bearing
' check needs, then passes them on to the bearing routine for that row. Cal支持力 walks the rows and
' resets the shared record Hensu.p_ru_uckm_nkbr(KNo, Rno). It picks the load above the pile head
' and a section table, then calls Cal支持力用杭重量W, which fills that same record in place through its
' ByRef argument. The record is then read by one set_*_rak routine, chosen by foundation type, so
' the weight call must come first in each row.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module PrnKui
    ''' <summary>
    ''' With RpfSw nonzero the head load is forced to 0 and the weight always uses the
    ''' corrosion-case section KuiDanmenSnd(0, Rno) with FusyokuSw = 1.
    ''' </summary>
    Public Function Cal支持力(ByVal KNo As Integer, Optional ByVal RpfSw As Integer = 0) As Integer
        Dim ret As Integer = 0
        Dim Jyo1 As Integer = 1   '上流側, 第1条
        Dim Jyou1 As Integer
        Dim JyouC1 As Double
        Dim Rno As Integer

        For Rno = 0 To Hensu.Kui.RetuN - 1

            ' ini must run before set_Nca so that no values from an earlier call stay in the
            ' record; sw2 is raised only when set_Nca yields Cp above 0.0001.
            Hensu.p_ru_uckm_nkbr(KNo, Rno).ini()
            Call C型S型計算from鋼管式C__.set_Nca(KNo, Rno, Hensu.p_ru_uckm_nkbr(KNo, Rno))   ' 2013-06-03
            If 0.0001 < Hensu.p_ru_uckm_nkbr(KNo, Rno).Cp Then
                Hensu.p_ru_uckm_nkbr(KNo, Rno).sw2 = 1
            End If

            ' 横梁上の杭重量計算用 上載荷重
            If RpfSw = 0 Then
                ' For KisoPtn 1 the head load comes from Kento per case (CalPtn 2 to 4) or from
                ' item 6 of the section at head position 1 (CalPtn 0 or 1); other foundation types
                ' use YaitaVSiji.
                If Hensu.Jo.KisoPtn = 1 Then
                    If Hensu.Kui.CalPtn = 3 Or Hensu.Kui.CalPtn = 4 Or Hensu.Kui.CalPtn = 2 Then
                        JyouC1 = Hensu.Kento(KNo).KuiV(Jyo1)
                    ElseIf Hensu.Kui.CalPtn = 1 Or Hensu.Kui.CalPtn = 0 Then
                        Jyou1 = 1    ' 上部工を採用する杭頭位置(固定)
                        JyouC1 = CDbl(Hensu.KuiDanmenCal(KNo, Rno, Jyou1).KHeadItem(6))
                    End If
                Else
                    JyouC1 = Hensu.Kento(KNo).YaitaVSiji
                End If
            Else
                JyouC1 = 0
            End If

            ' 杭自重計算
            If RpfSw = 0 Then
                ' Siji_KuiWAutoSW 0 or 2 weighs the normal section table (index 0, FusyokuSw 0); 1
                ' or 3 weighs table 1 segment by segment (FusyokuSw 1).
                If Hensu.Kui.Siji_KuiWAutoSW = 0 Or Hensu.Kui.Siji_KuiWAutoSW = 2 Then
                    Call Cal支持力用杭重量W(Hensu.Kui.KouzaiPtn, KNo, Hensu.Kento(KNo).Jou, Rno, JyouC1, 0, Hensu.KuiDanmenCal(KNo, Rno, 0), Hensu.p_ru_uckm_nkbr(KNo, Rno))
                Else
                    Call Cal支持力用杭重量W(Hensu.Kui.KouzaiPtn, KNo, Hensu.Kento(KNo).Jou, Rno, JyouC1, 1, Hensu.KuiDanmenCal(KNo, Rno, 1), Hensu.p_ru_uckm_nkbr(KNo, Rno))
                End If
            Else
                Call Cal支持力用杭重量W(Hensu.Kui.KouzaiPtn, KNo, Hensu.Kento(KNo).Jou, Rno, JyouC1, 1, Hensu.KuiDanmenSnd(0, Rno), Hensu.p_ru_uckm_nkbr(KNo, Rno))
            End If

            ' Sheet-pile foundations, except form 2, go to set_yaita_rak; otherwise Siji_DasetuPtn
            ' picks set_uckm_rak (0 or 1) or set_nkbr_rak.
            If Hensu.Jo.KisoPtn = 2 And (Hensu.Yaita.Keisiki <> 2) Then
                Call C型S型計算from鋼管式C__.set_yaita_rak(KNo, Hensu.Kento(KNo).Jou, Rno, JyouC1, Hensu.p_ru_uckm_nkbr(KNo, Rno))  ' 2013-05-30 変更
            ElseIf Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Then
                Call C型S型計算from鋼管式C__.set_uckm_rak(Hensu.Kui.KouzaiPtn, KNo, Hensu.Kento(KNo).Jou, Rno, JyouC1, Hensu.p_ru_uckm_nkbr(KNo, Rno))
            Else
                ret = C型S型計算from鋼管式C__.set_nkbr_rak(Hensu.Kui.KouzaiPtn, KNo, Hensu.Kento(KNo).Jou, Rno, JyouC1, Hensu.p_ru_uckm_nkbr(KNo, Rno))
            End If

        Next Rno

        ' Holds the result of the last set_nkbr_rak call, or 0 if no row took that branch, because
        ' the other routines do not assign ret.
        Return ret
    End Function

    ' 支持力を求めるための杭重量を求める（杭面値から）
    Public Function Cal支持力用杭重量W(ByVal Ksw As Integer, ByVal KNo As Integer, ByVal Jyo As Integer, ByVal R As Integer, ByVal vi As Double, ByVal FusyokuSw As Integer, ByVal wKuiDanmen As Kyo構造体.KuiDanmenPara, ByRef Wuckm As Kyo構造体.ru_uckm)

        ' Fills Wuckm with pile segments (unit weight L, area A, length G), total weight,
        ' perimeter U, areas Ap and Ae and dimensions; returns 0 on every path. Ksw 0 means a
        ' round pile, anything else an H-section.
        Dim JJ As Integer
        Dim biC(1) As Double
        Dim Bea(1) As Double
        Dim Havr(1) As Double
        Dim hasi(1) As Double
        Dim Web(1) As Double
        Dim Fla(1) As Double

        Dim Ls As Double = Hensu.Kui.fnlKuiChou(R)
        Dim maxLF As Double = Hensu.Kui.Tugiteiti(R)    ' 丁度の位置での杭長を超えている場合の杭長を求める。
        ' With KisoPtn 2 there is no joint length and the unit weight is the fixed 77.0.
        If Hensu.Jo.KisoPtn = 2 Then maxLF = 0.0#
        Dim minLS As Double = Hensu.Kui.TanjuKui(R)     ' 最小の杭単重
        If Hensu.Jo.KisoPtn = 2 Then minLS = 77.0#  ' 2013-05-31 変更
        Dim i As Integer

        Dim G(0 To 20) As Double
        Dim A(0 To 20) As Double
        Dim L(0 To 20) As Double
        Dim GA(0 To 20) As Double

        JJ = 0
        ' Only the first 20 slots are reset; every segment starts at the full unit weight minLS.
        For i = 0 To 20 - 1
            G(i) = 0.0#
            A(i) = 0.0#
            L(i) = minLS
            If Hensu.Jo.KisoPtn = 2 Then L(i) = 77.0#  ' 2013-05-31 変更
            GA(i) = 0.0#
        Next i

        ' 杭重量を求める
        If Hensu.Kui.Siji_KuiWInputSw = 1 Then
            ' A user-entered weight bypasses all segment building, so KuiWSouN and the segment
            ' arrays are left as ini set them.
            Wuckm.KuiWSumW = Hensu.Kui.Siji_KuiWInputValue(KNo, R)
        Else

            If FusyokuSw = 0 Then  ' 通常時
                If TugiteUmu1(R) = 0 Then ' 継手なし
                    JJ = 1  ' 異周長杭の本数
                Else
                    JJ = 2  ' 異周長杭の本数
                End If
                L(0) = minLS
                A(0) = wKuiDanmen.a(0)
                G(0) = Ls
                ' One segment of length Ls, or with a joint two segments: maxLF at the head area
                ' a(0) and Ls - maxLF at the last section's area.
                JJ = 1
                If TugiteUmu1(R) = 1 Then
                    G(0) = maxLF
                    L(1) = minLS
                    A(1) = wKuiDanmen.a(wKuiDanmen.SouN - 1)
                    G(1) = Ls - maxLF
                    JJ = 2
                End If
            Else   ' 付属の時のための処理
                ' Adjacent sections with equal area merge into one segment; e.g. areas 0.01, 0.01,
                ' 0.02 with lengths 5, 3, 4 give A = 0.01, 0.02 and G = 8, 4.
                JJ = 1
                A(JJ - 1) = wKuiDanmen.a(0)
                For i = 0 To wKuiDanmen.SouN - 1
                    If Math.Abs(A(JJ - 1) - wKuiDanmen.a(i)) < 0.00001 Then
                        G(JJ - 1) += wKuiDanmen.l(i)
                    Else
                        JJ += 1
                        L(JJ - 1) = minLS
                        A(JJ - 1) = wKuiDanmen.a(i)
                        G(JJ - 1) += wKuiDanmen.l(i)
                    End If
                Next i
            End If

            If Hensu.Kui.Siji_KuiWAutoSW = 2 Or Hensu.Kui.Siji_KuiWAutoSW = 3 Then ' 地表から指定長さだけで杭重量を求める場合（その2）
                Dim fivv As Double = KyoComFunc.GetFDL(KNo, 7 + R)

                ' ff is the axial distance from the top of the first section down to level fivv,
                ' divided by the cosine of the pile inclination.
                Dim ff As Double = Marume.funMarume((wKuiDanmen.Lv上限(0) - fivv) / Math.Cos(KyohekiCal1.Radians(Hensu.Kui.fnlKeisyakaku(R))), 0.001, 0)
                ' Nothing changes if fivv lies below the bottom of the last section. If it lies at
                ' or above the top, every segment gets the reduced weight minLS - TJ.W.
                If Not (fivv < wKuiDanmen.Lv下限(wKuiDanmen.SouN - 1) + 0.0001) Then
                    If fivv + 0.0001 > wKuiDanmen.Lv上限(0) Then
                        For i = 0 To 20 - 1
                            L(i) = minLS - Hensu.TJ.W
                        Next i
                    Else
                        Dim ist As Integer = -1
                        Dim ax1 As Double = 0.0#
                        Dim ax2 As Double = 0.0#
                        Dim sw As Integer = -1
                        ' Finds the segment ist in which the running length first reaches ff; ax2
                        ' is the part of that segment below ff.
                        For i = 0 To JJ - 1
                            ax1 += G(i)
                            If Math.Abs(ax1 - ff) < 0.0001 Then
                                sw = 1
                                ist = i
                                Exit For
                            End If
                            If ax1 > ff Then
                                ist = i
                                ax2 = Marume.funMarume(ax1 - ff, 0.001, 0)
                                Exit For
                            End If
                        Next i
                        If ist >= 0 Then
                            If sw = 1 Then
                                For i = ist + 1 To 20 - 1
                                    L(i) = minLS - Hensu.TJ.W
                                Next i
                            Else
                                ' Splits segment ist at ff; e.g. G = 8, 4 with ff = 10 gives ist =
                                ' 1, ax2 = 2, and G becomes 8, 2, 2 with only the last at reduced
                                ' weight.
                                JJ += 1
                                For i = JJ - 1 To ist + 1 Step -1
                                    L(i) = minLS - Hensu.TJ.W
                                    A(i) = A(i - 1)
                                    G(i) = G(i - 1)
                                Next i
                                G(ist) -= ax2
                                G(ist + 1) = ax2
                            End If
                        End If
                    End If
                End If
            End If
            Dim W123 As Double = 0
            Dim kuiw1m As Double = 0
            For i = 0 To JJ - 1
                ' Segment weight is unit weight times area times length. The sum of lengths is
                ' kept as a check value against Ls.
                GA(i) = L(i) * A(i) * G(i)
                GA(i) = Marume.funMarume(GA(i), 0.001, 0)
                W123 += G(i)
                kuiw1m += GA(i)
            Next i
            Wuckm.KuiWSumLCheck = W123  ' 上の頭での杭長
            Wuckm.KuiWSumW1m = kuiw1m  ' 杭単重 Σ(Ai*Li-1*Gi-1)
            Wuckm.KuiWSumW = kuiw1m  ' 杭単重 Σ(Ai*Li-1*Gi-1)

            ' For sheet piles the weight per pile is scaled by Siji_Yaita1Kankaku, while
            ' KuiWSumW1m keeps the unscaled sum.
            If Hensu.Jo.KisoPtn = 2 Then Wuckm.KuiWSumW = kuiw1m * Hensu.Yaita.Siji_Yaita1Kankaku

            Wuckm.KuiWSouN = JJ
            For i = 0 To Wuckm.KuiWSouN - 1
                Wuckm.KuiWG(i) = L(i)
                Wuckm.KuiWA(i) = A(i)
                Wuckm.KuiWL(i) = G(i)
                Wuckm.KuiWGAL(i) = GA(i)
            Next i
        End If

        ' sw1 flags a net upward head load plus pile weight below zero.
        If vi + Wuckm.KuiWSumW < 0 Then
            Wuckm.sw1 = 1
        Else
            Wuckm.sw1 = 0
        End If

        '----------------------------------------------------------
        ' 断面性能計算
        If (Ksw = 0) Then
            ' Index 0 is the head dimensions from the input, index 1 the tip dimensions from the
            ' last section of KuiDanmenFAf(R, Jyo); sheet-pile inputs are in millimetres and are
            ' divided by 1000.
            biC(0) = Hensu.Kui.K_GaikeiValue(R)
            If Hensu.Jo.KisoPtn = 2 Then biC(0) = Hensu.Yaita.Y_GaikeiInput / 1000.0#
            biC(1) = Hensu.KuiDanmenFAf(R, Jyo).d(Hensu.KuiDanmenFAf(R, Jyo).SouN - 1)
            If Hensu.Jo.KisoPtn = 2 Then biC(1) = (Hensu.Yaita.Y_GaikeiInput - 2.0# * Hensu.KuiDanmenFAf(R, Jyo).FSiro(Hensu.KuiDanmenFAf(R, Jyo).SouN - 1)) / 1000.0#

            ' The inner diameter Bea subtracts twice the wall thickness from the head diameter for
            ' both ends. With a joint the second thickness input is used.
            If Hensu.Jo.KisoPtn = 1 Then
                If TugiteUmu1(R) = 0 Then  ' 継手なし
                    Bea(0) = biC(0) - 2.0# * Hensu.Kui.K_Atusa1Value(R)
                    Bea(1) = Bea(0)
                Else ' 継手あり
                    Bea(0) = biC(0) - 2.0# * Hensu.Kui.K_Atusa2Value(R)
                    Bea(1) = Bea(0)
                End If
            Else
                Bea(0) = biC(0) - 2.0# * Hensu.Yaita.Y_AtusaInput / 1000.0#
                Bea(1) = Bea(0)
            End If


        Else
            ' For H-sections biC is the shorter of width and height; Bea is not set in this branch
            ' and stays 0.
            Havr(0) = Hensu.Kui.H_Takasa(R)
            hasi(0) = Hensu.Kui.H_Haba(R)
            Web(0) = Hensu.Kui.H_Web(R)
            Fla(0) = Hensu.Kui.H_Flange(R)
            biC(0) = Math.Min(hasi(0), Havr(0))

            hasi(1) = Hensu.KuiDanmenFAf(R, Jyo).b(Hensu.KuiDanmenFAf(R, Jyo).SouN - 1)
            Havr(1) = Hensu.KuiDanmenFAf(R, Jyo).h(Hensu.KuiDanmenFAf(R, Jyo).SouN - 1)
            biC(1) = Math.Min(hasi(1), Havr(1))
            Web(1) = Hensu.KuiDanmenFAf(R, Jyo).t1(Hensu.KuiDanmenFAf(R, Jyo).SouN - 1)
            Fla(1) = Hensu.KuiDanmenFAf(R, Jyo).t2(Hensu.KuiDanmenFAf(R, Jyo).SouN - 1)

        End If

        ' Round: U = πd and Ap = πd²/4, e.g. d = 0.6 gives about 1.885 and 0.283 before
        ' Marume.funMarume. ru(4) always takes the tip perimeter U(1).
        For i = 0 To 1
            If (Ksw = 0) Then
                ' 丸の場合のAp（鋼管式用）
                Wuckm.U(i) = Marume.funMarume(Math.PI * biC(i), 0.001, 0)
                If i = 1 Then Wuckm.ru(4) = Wuckm.U(i)
                Wuckm.Ap(i) = Marume.funMarume(Math.PI * biC(i) * biC(i) / 4.0#, 0.001, 0)
                Wuckm.ru(i) = Wuckm.Ap(i)

            Else
                ' H鋼の場合のAp（山留杭用）
                Wuckm.Ap(i) = hasi(i)
                Wuckm.U(i) = Havr(i)
                ' The H-section perimeter and Ap treat the section as its enclosing rectangle, 2(b
                ' + h) and b·h.
                Wuckm.U(i) = Marume.funMarume(2.0 * (hasi(i) + Havr(i)), 0.001, 0)
                If i = 1 Then Wuckm.ru(4) = Wuckm.U(i)
                Wuckm.Ap(i) = Marume.funMarume(Havr(i) * hasi(i), 0.001, 0)
                Wuckm.ru(i) = Wuckm.Ap(i)
            End If
        Next i

        ' 丸く抜かれている（削孔されている）場合のalpha（鋼管杭の場合）
        ' または、中堀の場合、先端根固め部コンクリ面積
        ' または、山留杭の場合、剛性算定時における継手分の断面欠損分を求める。
        For i = 0 To 1
            If (Ksw = 0) Then
                ' Steel area of the round pile is the ring between outer diameter biC and inner
                ' diameter Bea. The H-section form adds two flanges of width biC and the web
                ' between them.
                Wuckm.Ae(i) = Marume.funMarume(Math.PI / 4.0# * (biC(i) ^ 2.0# - Bea(i) ^ 2.0#), 0.001, 0)   ' 2010/03
            Else
                Wuckm.Ae(i) = Marume.funMarume(biC(i) * Fla(i) * 2.0# + (Havr(i) - 2.0# * Fla(i)) * Web(i), 0.001, 0)
            End If
        Next i
        For i = 0 To 1
            Wuckm.BB(i) = biC(i)        ' 外径(H杭-短辺）(m)
            Wuckm.BN(i) = Bea(i)
            Wuckm.HH(i) = Havr(i)       ' 外径(H杭-長辺）(m)
            Wuckm.HB(i) = hasi(i)
            Wuckm.T1(i) = Web(i)
            Wuckm.T2(i) = Fla(i)
        Next i
        ' zl keeps the full pile length Ls, even when the weight was entered by the user.
        Wuckm.zl = Ls

        Return 0

    End Function


End Module
