' Builds the stress-check inputs for every pile row of case KNo and stores them back into
' KuiDanmenCal. For each row it works on a copy of the section data and fills three kinds of
' record: one for the whole member, one for each numbered segment, and, when the row has a joint,
' one for the joint. Each record gets a level range, the largest absolute moment with its flag, a
' length term, a radius of gyration, a slenderness, an area and a section modulus. Each record is
' then passed to a checking routine chosen by Jo.KisoPtn and Jo.Kento方法.
Partial Module PrnKui
    ''' <summary>
    ''' KNo selects the slot in KuiDanmenCal and the Kento entry, and WTSw selects which Beta entry
    ''' supplies AveBetakCal; the function returns 0 in every case.
    ''' </summary>
    Public Function Cal1m表(ByVal KNo As Integer, ByVal WTSw As Integer) As Object
        Dim i, j, k As Integer
        '部位ごと部材にまとめてから処理
        Dim TargetMFlg As Integer = 2 '緩和曲線
        Const TargetSectionFlg = 0 '高さ最小
        Dim DDD As Kyo構造体.KuiDanmenPara = Nothing
        Dim SecFlg As Integer
        Dim ah, Ih, zzh As Double
        For j = 0 To Kui.RetuN - 1
            SecFlg = 1
            ' DDD is sized from the source's SouN before Copy so its arrays can hold the data. DDD
            ' is a working copy that is written back once the row is done.
            DDD.ini(KuiDanmenCal(KNo, j, SecFlg).SouN)
            DDD.Copy(KuiDanmenCal(KNo, j, SecFlg))

            ' The whole-member level range runs from the first DL entry to the last one of the
            ' selected moment set.
            DDD.ORyokuAll.LvUp = DDD.MoSn_1m(TargetMFlg).DL(0)
            DDD.ORyokuAll.LvDn = DDD.MoSn_1m(TargetMFlg).DL(DDD.MoSn_1m(TargetMFlg).N - 1)
            DDD.ORyokuAll.jik1 = DDD.KHeadItem(6)
            DDD.ORyokuAll.MmaxAL1 = System.Math.Abs(DDD.MoSn_1m(TargetMFlg).MmaxMo(TargetSectionFlg))
            DDD.ORyokuAll.MmaxFlg = DDD.MoSn_1m(TargetMFlg).MmaxFlg
            ' With ZakutuPtn 0 the length term is sh alone; otherwise 1/AveBetakCal is added, e.g.
            ' sh 5.0 and AveBetakCal 0.4 give 5.0 + 2.5 = 7.5 before funMarume.
            If Kui.ZakutuPtn = 0 Then
                DDD.ORyokuAll.zktl = Marume.funMarume(DDD.sh, 0.001, 0)
            Else
                DDD.ORyokuAll.zktl = Marume.funMarume(DDD.sh + (1.0 / DDD.Beta(WTSw).AveBetakCal), 0.001, 0)  '平均BETAk使用
            End If
            If SecFlg = 0 Then
                ah = DDD.d(TargetSectionFlg)
                ah = DDD.a(TargetSectionFlg)
                Ih = DDD.I_(TargetSectionFlg)
                zzh = DDD.Zz(TargetSectionFlg)
            Else
                ' The large start value lets the first layer always win. The scan keeps the layer
                ' with the smallest Zz among the layers before the first one with TugiTeFlg = 1,
                ' and >= means a tie takes the later layer.
                zzh = 9999999999.0#
                For i = 0 To DDD.SouN - 1
                    If DDD.TugiTeFlg(i) = 1 Then Exit For
                    If zzh >= DDD.Zz(i) Then
                        zzh = DDD.Zz(i)
                        ah = DDD.d(i)
                        ah = DDD.a(i)
                        Ih = DDD.I_(i)
                    End If
                Next i
            End If
            ' r = sqrt(I/a) and lbr = zktl/r; for example I = 1.0e-4 and a = 1.0e-2 give r = 0.1,
            ' and zktl 7.5 then gives lbr 75.
            DDD.ORyokuAll.r = Marume.funMarume(System.Math.Sqrt(Ih / ah), 0.001, 0)
            DDD.ORyokuAll.lbr = Marume.funMarume(DDD.ORyokuAll.zktl / DDD.ORyokuAll.r, 0.001, 0)
            DDD.ORyokuAll.a = ah
            DDD.ORyokuAll.zzz = zzh

            ' KisoPtn 1 calls one of three set_strs variants for Kento方法 0, 1 or 2, and any other
            ' method value calls none; other KisoPtn values go to set_strs_Yaita. The member and
            ' segment calls pass 0 with KuiPtn1, while the joint call passes 1 with KuiPtn2.
            If Jo.KisoPtn = 1 Then
                If Jo.Kento方法 = 0 Then
                    C型S型計算from鋼管式C__.set_strs(Kento(KNo).Jou, j, DDD.ORyokuAll, 0, Kui.KuiPtn1(j))
                ElseIf Jo.Kento方法 = 1 Then
                    C型S型計算from鋼管式C__.set_strs_hs_H19(Kento(KNo).Jou, j, DDD.ORyokuAll, 0, Kui.KuiPtn1(j))
                ElseIf Jo.Kento方法 = 2 Then
                    C型S型計算from鋼管式C__.set_strs_hs_H30(Kento(KNo).Jou, j, DDD.ORyokuAll, 0, Kui.KuiPtn1(j))
                End If
            Else
                Mdl矢板.set_strs_Yaita(Kento(KNo).Jou, Jo.Kento方法, DDD.ORyokuAll)
            End If


            '１号ごとの計算
            DDD.ORyoku1Num = DDD.MoSn_1m(TargetMFlg).FCnt
            If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
            ElseIf DDD.MoSn_1m(TargetMFlg).TugiFNo > 0 Then
                DDD.ORyoku1Num = DDD.MoSn_1m(TargetMFlg).TugiFNo
            End If
            For k = 0 To DDD.ORyoku1Num - 1
                For i = 0 To DDD.MoSn_1m(TargetMFlg).N - 1
                    If DDD.MoSn_1m(TargetMFlg).FNo(i) = k Then
                        DDD.ORyoku1(k).LvUp = DDD.MoSn_1m(TargetMFlg).DL(i)
                        Exit For
                    End If
                Next i
                ' LvDn is the DL of the first point numbered k+1, or of the last point if there is
                ' none. For example, FNo 0,0,1,1,2 with k = 1 gives LvUp = DL(2) and LvDn = DL(4).
                For i = 0 To DDD.MoSn_1m(TargetMFlg).N - 1
                    If DDD.MoSn_1m(TargetMFlg).FNo(i) = k + 1 Then
                        DDD.ORyoku1(k).LvDn = DDD.MoSn_1m(TargetMFlg).DL(i)
                        Exit For
                    ElseIf i = DDD.MoSn_1m(TargetMFlg).N - 1 Then
                        DDD.ORyoku1(k).LvDn = DDD.MoSn_1m(TargetMFlg).DL(i)
                    End If
                Next i
                DDD.ORyoku1(k).jik1 = DDD.KHeadItem(6)
                Dim MmaxAL1h As Double = 0.0#
                Dim MmaxFlgh As Integer = 0
                For i = 0 To DDD.MoSn_1m(TargetMFlg).N - 1
                    ' Only points inside the segment's range, with a 0.0001 tolerance, count. The
                    ' strict < keeps the first of equal maxima. If no point lies inside, MmaxAL1
                    ' and MmaxFlg keep the values copied in.
                    If DDD.MoSn_1m(TargetMFlg).DL(i) <= DDD.ORyoku1(k).LvUp + 0.0001 And DDD.ORyoku1(k).LvDn - 0.0001 <= DDD.MoSn_1m(TargetMFlg).DL(i) Then
                        If MmaxAL1h < System.Math.Abs(DDD.MoSn_1m(TargetMFlg).Mo(i)) Then
                            MmaxAL1h = System.Math.Abs(DDD.MoSn_1m(TargetMFlg).Mo(i))
                            MmaxFlgh = DDD.MoSn_1m(TargetMFlg).MoFlg(i)
                        End If
                        DDD.ORyoku1(k).MmaxAL1 = MmaxAL1h
                        DDD.ORyoku1(k).MmaxFlg = MmaxFlgh
                    End If
                Next i

                If Kui.ZakutuPtn = 0 Then  'OLD
                    DDD.ORyoku1(k).zktl = Marume.funMarume(DDD.sh, 0.001, 0)
                Else
                    DDD.ORyoku1(k).zktl = Marume.funMarume(DDD.sh + (1.0 / DDD.Beta(WTSw).AveBetakCal), 0.001, 0)  '平均BETAk使用
                End If
                If SecFlg = 0 Then
                    ah = DDD.d(TargetSectionFlg)
                    ah = DDD.a(TargetSectionFlg)
                    Ih = DDD.I_(TargetSectionFlg)
                    zzh = DDD.Zz(TargetSectionFlg)
                Else
                    zzh = 9999999999.0#
                    For i = 0 To DDD.SouN - 1

                        ' A layer qualifies when Lv下限 + 0.0001 <= LvUp and LvDn + 0.0001 <= Lv上限.
                        ' The smallest Zz among the qualifying layers sets the segment's
                        ' properties.
                        If Not DDD.Lv下限(i) + 0.0001 > DDD.ORyoku1(k).LvUp And Not DDD.ORyoku1(k).LvDn + 0.0001 > DDD.Lv上限(i) Then

                            If zzh >= DDD.Zz(i) Then
                                zzh = DDD.Zz(i)
                                ah = DDD.d(i)
                                ah = DDD.a(i)
                                Ih = DDD.I_(i)
                            End If
                        End If
                    Next i
                End If
                DDD.ORyoku1(k).r = Marume.funMarume(System.Math.Sqrt(Ih / ah), 0.001, 0)
                DDD.ORyoku1(k).lbr = Marume.funMarume(DDD.ORyoku1(k).zktl / DDD.ORyoku1(k).r, 0.001, 0)
                DDD.ORyoku1(k).a = ah
                DDD.ORyoku1(k).zzz = zzh
                If Jo.KisoPtn = 1 Then
                    If Jo.Kento方法 = 0 Then
                        C型S型計算from鋼管式C__.set_strs(Kento(KNo).Jou, j, DDD.ORyoku1(k), 0, Kui.KuiPtn1(j))
                    ElseIf Jo.Kento方法 = 1 Then
                        C型S型計算from鋼管式C__.set_strs_hs_H19(Kento(KNo).Jou, j, DDD.ORyoku1(k), 0, Kui.KuiPtn1(j))
                    ElseIf Jo.Kento方法 = 2 Then
                        C型S型計算from鋼管式C__.set_strs_hs_H30(Kento(KNo).Jou, j, DDD.ORyoku1(k), 0, Kui.KuiPtn1(j))
                    End If
                Else
                    Mdl矢板.set_strs_Yaita(Kento(KNo).Jou, Jo.Kento方法, DDD.ORyoku1(k))
                End If

            Next k
            ' The joint record uses the single point at index TNo, so LvUp equals LvDn and the
            ' moment is that point's absolute Mo.
            If TugiteUmu1(j) = 1 Then
                DDD.OryokuTugi.jik1 = DDD.KHeadItem(6)
                For i = 0 To DDD.MoSn_1m(TargetMFlg).N - 1
                    If i = DDD.MoSn_1m(TargetMFlg).TNo Then
                        DDD.OryokuTugi.LvUp = DDD.MoSn_1m(TargetMFlg).DL(i)
                        DDD.OryokuTugi.LvDn = DDD.MoSn_1m(TargetMFlg).DL(i)
                        DDD.OryokuTugi.MmaxAL1 = System.Math.Abs(DDD.MoSn_1m(TargetMFlg).Mo(i))
                        DDD.OryokuTugi.MmaxFlg = DDD.MoSn_1m(TargetMFlg).MoFlg(i)
                    End If
                Next i
                ' A zero length term makes lbr for the joint come out as 0.
                DDD.OryokuTugi.zktl = 0.0#
                '鋼管式のＣ型Ｓ型は１個の杭　H鋼は最初の杭
                i = 0
                ' The joint's section properties come from the first layer flagged TugiTeFlg = 1.
                For i = 0 To DDD.SouN - 1
                    If DDD.TugiTeFlg(i) = 1 Then Exit For
                Next i

                ah = DDD.d(i)
                ah = DDD.a(i)
                Ih = DDD.I_(i)
                zzh = DDD.Zz(i)
                DDD.OryokuTugi.r = Marume.funMarume(System.Math.Sqrt(Ih / ah), 0.001, 0)
                DDD.OryokuTugi.lbr = Marume.funMarume(DDD.OryokuTugi.zktl / DDD.OryokuTugi.r, 0.001, 0)
                DDD.OryokuTugi.a = ah
                DDD.OryokuTugi.zzz = zzh

                If Jo.KisoPtn = 1 Then
                    If Jo.Kento方法 = 0 Then
                        C型S型計算from鋼管式C__.set_strs(Kento(KNo).Jou, j, DDD.OryokuTugi, 1, Kui.KuiPtn2(j))
                    ElseIf Jo.Kento方法 = 1 Then
                        C型S型計算from鋼管式C__.set_strs_hs_H19(Kento(KNo).Jou, j, DDD.OryokuTugi, 1, Kui.KuiPtn2(j))
                    ElseIf Jo.Kento方法 = 2 Then
                        C型S型計算from鋼管式C__.set_strs_hs_H30(Kento(KNo).Jou, j, DDD.OryokuTugi, 1, Kui.KuiPtn2(j))
                    End If
                Else
                    Mdl矢板.set_strs_Yaita(Kento(KNo).Jou, Jo.Kento方法, DDD.OryokuTugi)
                End If

            End If
            ' The completed copy goes back into the same KNo, row and SecFlg slot it was read
            ' from.
            KuiDanmenCal(KNo, j, SecFlg).Copy(DDD)
        Next j


        Return 0
    End Function

End Module
