''' <summary>
''' Writes the per-case calculation reports for piles and sheet piles. For every Kento entry 0 to 9
''' with a nonzero Sw, it opens a .pdt file and writes text lines: '$' lines name a layout form, and
''' keyed lines fill that form's numbered fields from values held in Kento and KuiDanmenCal. The CS
''' functions write ECaseCS&lt;KNo&gt;.pdt and store each case's Xbetak(0) and NeireHnt(0);
''' Prn根入れ長の検討CS then reads Xbetak(0) back into FNeire.pdt. The チャン functions write
''' ECaseCN&lt;KNo&gt;.pdt, taking displacements from Prn変位量チャン and building a moment profile and
''' stress inputs in three row loops. Entries are changed by copying them into a local KuiDanmenPara
''' and copying it back, so each later step sees the earlier results.
''' </summary>
Module PrnCSチャン

    ''' <summary>
    ''' For each case KNo whose Kento(KNo).Sw is nonzero, writes ECaseCS&lt;KNo&gt;.pdt in two
    ''' passes. In the Rno 0 pass the tables are labelled 特性値; in the Rno 1 pass they are labelled
    ''' 設計用値 and end in the stress check. Besides printing, the Rno 0 pass stores the required
    ''' length in Xbetak(0) and a flag in NeireHnt(0) of KuiDanmenCal(KNo, 0, Cno) for both Cno. The
    ''' summary built at the end depends on those stores, so it must run after the case loop.
    ''' Returns 0.
    ''' </summary>
    Function Prn検討ケース毎の算定CS()

        Dim Fnum_Start As Integer       '面積表の頭数
        Fnum_Start = 1

        ' KuiNum is never assigned, so it keeps the Integer default 0. Every KuiDanmenCal lookup
        ' below therefore reads row 0, and Dim KPA(KuiNum) later yields a one-element array.
        Dim KuiNum As Integer       '杭列

        Dim KNo As Integer
        Dim Rno, Cno As Integer
        ' Ten case slots are scanned. An inactive slot jumps to NXTKno, which lies past both
        ' FileOpen and FileClose, so no file is created or truncated for it.
        For KNo = 0 To 9
            If Kento(KNo).Sw = 0 Then GoTo NXTKno
            Dim FNumPdt As Integer
            FNumPdt = FreeFile()
            ' FreeFile supplies an unused file number. Because the file is opened for Output, any
            ' ECaseCS file of the same KNo is overwritten. The sheet-pile CS function writes the
            ' same names, so whichever runs last wins.
            FileOpen(FNumPdt, Kyo_PATH & "\ECaseCS" & KNo & ".pdt", OpenMode.Output)
            PrintLine(FNumPdt, "杭の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
            Call PrnKui.Prn杭の算定New(FNumPdt, KNo, Fnum_Start)
            ' Rno 0 is the embedment-length and displacement pass and Rno 1 the stress pass. The
            ' same index picks the matching KuiH, KuiY and CS entries, e.g. Kento(KNo).KuiH(0) in
            ' the first pass and KuiH(1) in the second.
            For Rno = 0 To 1

                If Rno = 0 Then
                    PrintLine(FNumPdt, "$M1 根入れ長及び変位量の算定")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                Else
                    PrintLine(FNumPdt, "$M1 杭応力の算定")
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    Call PrnKui.Prn杭応力マンガ(FNumPdt)
                End If

                Dim KyoPtn As Integer

                KyoPtn = 1
                ' KyoPtn drops to 0 only in the stress pass when Jo.Kento方法 is 0. All
                ' reference-pile tables are then skipped and control goes straight to the stress
                ' check; in the Rno 0 pass KyoPtn is always 1.
                If (Rno = 1) And (Jo.Kento方法 = 0) Then KyoPtn = 0

                If KyoPtn = 1 Then

                    ' When the magnitude of KuiH(0) is below 0.0001, a note stating δ = 0cm is
                    ' printed. Xbetak(0) is set to the full CS(0).len for both corrosion states
                    ' and NeireHnt(0) to 2. The GoTo then skips the rest of the Rno 0 body,
                    ' including the displacement and embedment tables, while the Rno 1 pass still
                    ' runs. The summary later judges such cases afresh from Xbetak(0), so the 2 is
                    ' not read there.
                    If Rno = 0 And Math.Abs(Kento(KNo).KuiH(Rno)) < 0.0001 Then
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L3.pfm")
                        PrintLine(FNumPdt, "00  " & "水平力が作用しないため、")
                        PrintLine(FNumPdt, "01  " & "  変位量 δ = 0cmとする")
                        PrintLine(FNumPdt, "02  " & "  根入れの長の検討を省略する")
                        For Cno = 0 To 1
                            KuiDanmenCal(KNo, KuiNum, Cno).Xbetak(0) = KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).len
                            KuiDanmenCal(KNo, KuiNum, Cno).NeireHnt(0) = 2
                        Next
                        GoTo Nxt_Rno
                    End If

                    'KuiDanmenCal(Kno,杭列番号,Cno(0=腐食前,1=腐食後))
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "基準杭と原型杭の諸元の比較")
                    ' Cno 0 is the 腐食前 state and Cno 1 the 腐食後 state everywhere in this module.
                    ' Each table below is printed once per state from KuiDanmenCal(KNo, 0,
                    ' Cno).CS(Rno).
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        ' Keys are written out of order (00, 04, 10, 01, 05, …), so the two-digit
                        ' key, not the PrintLine order, decides which field of KUI_H002GH a value
                        ' fills. Keys 00, 04 and 10 are fixed reference-pile texts.
                        PrintLine(FNumPdt, "$0  KUI_H002GH.PFM")
                        If Cno = 0 Then
                            If Rno = 0 Then
                                PrintLine(FNumPdt, "50  " & "腐食前(特性値)")
                            Else
                                PrintLine(FNumPdt, "50  " & "腐食前(設計用値)")
                            End If
                        Else
                            If Rno = 0 Then
                                PrintLine(FNumPdt, "50  " & "腐食後(特性値)")
                            Else
                                PrintLine(FNumPdt, "50  " & "腐食後(設計用値)")
                            End If
                        End If
                        PrintLine(FNumPdt, "00  " & "1.0")
                        PrintLine(FNumPdt, "04  " & "1.0x10$U4$Z")
                        PrintLine(FNumPdt, "10  " & "1000.0")
                        PrintLine(FNumPdt, "01  " & Format(Kento(KNo).KuiY(Rno), "0.000"))
                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rei, "0.000") & "x10$U4$Z")
                        ' Key 11 is mKsc times d, passed through Marume.funMarume with step 0.001
                        ' and third argument 0, then formatted to three decimals, e.g. a product
                        ' of 1.23456 is shown with three decimals after that rounding.
                        PrintLine(FNumPdt, "11  " & Format(Marume.funMarume(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).mKsc * KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).d, 0.001, 0), "0.000"))
                        ' Only the design-value pass (Rno 1) adds key 20, the factor BubunKui(3,
                        ' Kento(KNo).Jou) to two decimals.
                        If Rno = 1 Then PrintLine(FNumPdt, "20  " & "γ$SKh$Z= " & Format(BubunKui(3, Kento(KNo).Jou), "0.00"))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rx, "0.000"))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rei, "0.000"))
                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rbk, "0.000"))

                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRx, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRei, "0.000"))
                        PrintLine(FNumPdt, "13  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRbk, "0.000"))

                        ' Kui.CalPtn 3 labels the coefficient B_KC with unit kN/m^1.5; every other
                        ' CalPtn uses B_KS with kN/m^2.5. The same split picks the numbers in the
                        ' ratio table header below.
                        If Kui.CalPtn = 3 Then
                            PrintLine(FNumPdt, "08  " & "B$SKC$Z")
                            PrintLine(FNumPdt, "09  " & "kN/m$U1.5$Z")
                        Else
                            PrintLine(FNumPdt, "08  " & "B$SKS$Z")
                            PrintLine(FNumPdt, "09  " & "kN/m$U2.5$Z")
                        End If
                    Next

                    '基準杭と原型杭の諸元の比較
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "基準杭と原型杭の諸元比")
                    PrintLine(FNumPdt, "$0  WS_KOKN3.PFM")
                    ' The ratio table header prints four numbers: 5 6 7 8 for CalPtn 3 and 7 8 9
                    ' 10 otherwise. The same four are repeated in each per-state block so that
                    ' every block lines up with its header.
                    If Kui.CalPtn = 3 Then
                        PrintLine(FNumPdt, "00    5")
                        PrintLine(FNumPdt, "01    6")
                        PrintLine(FNumPdt, "02    7")
                        PrintLine(FNumPdt, "03    8")
                    Else
                        PrintLine(FNumPdt, "00    7")
                        PrintLine(FNumPdt, "01    8")
                        PrintLine(FNumPdt, "02    9")
                        PrintLine(FNumPdt, "03   10")
                    End If
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  WS_KOKN4.PFM")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "99  " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "99  " & "腐食後")
                        End If
                        If Kui.CalPtn = 3 Then
                            PrintLine(FNumPdt, "00    5")
                            PrintLine(FNumPdt, "01    6")
                            PrintLine(FNumPdt, "02    7")
                            PrintLine(FNumPdt, "03    8")
                        Else
                            PrintLine(FNumPdt, "00    7")
                            PrintLine(FNumPdt, "01    8")
                            PrintLine(FNumPdt, "02    9")
                            PrintLine(FNumPdt, "03   10")
                        End If
                        ' The seven values lRx, lRei, lRbk, lRt, lRm, lRi and lRy are printed as
                        ' already stored in CS(Rno); nothing here recomputes them.
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRx, "0.000"))
                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRei, "0.000"))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRbk, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRt, "0.000"))
                        PrintLine(FNumPdt, "08  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRm, "0.000"))
                        PrintLine(FNumPdt, "09  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRi, "0.000"))
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRy, "0.000"))
                    Next

                    '基準曲線表より基準杭の各諸量を比例配分
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  基準曲線表より基準杭の各諸量を比例配分")
                    Dim KuiH As Double
                    ' KuiH is read once per pass and shared by both corrosion states in the
                    ' printed log equation.
                    KuiH = Kento(KNo).KuiH(Rno)

                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00  " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00  " & "腐食後")
                        End If

                        'logTs = logTp - logR/T
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        ' The printed equation shows log(KuiH) minus lRt equal to Ts, but Ts is
                        ' only printed, not computed here. lRt is right-aligned in width 8, and a
                        ' negative value appears in parentheses, e.g. -0.250 prints as '(-0.250)'.
                        PrintLine(FNumPdt, "00  " & "logT$Ss$Z = logT$Sp$Z - logR$ST$Z = log(" &
                                                    Format(KuiH, "0.000") & ") - " &
                                                    String.Format("{0,8:0.000;(-0.000);0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRt) & " = " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Ts, "0.000"))

                        '杭径曲線表から逆算
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  KUI_H002H.pfm")
                        ' Index 0 and index 1 of lT, lmax2, llm1, ly0 and li0 are printed as two
                        ' rows under keys 00–04 and 05–09.
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(0), "0.0"))
                        PrintLine(FNumPdt, "01  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(0), "0.0000"))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(0), "0.0000"))
                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(0), "0.0000"))
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(0), "0.0000"))

                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1), "0.0"))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "08  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "09  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))

                        ' Keys 10–14 print row 0 minus row 1 for each quantity, e.g. lT(0) 3.5 and
                        ' lT(1) 3.0 give 0.5.
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1), "0.0"))
                        PrintLine(FNumPdt, "11  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "13  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "14  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))

                        PrintLine(FNumPdt, "$0  L1.pfm")
                        ' WS_KOKN6F repeats the row-1 values and the differences next to the
                        ' results lMs, lls, lys and lis. The lines are grouped by result rather
                        ' than by key order, so each result sits beside the numbers it was
                        ' distributed from.
                        PrintLine(FNumPdt, "$0  WS_KOKN6F.pfm")
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Ts, "0.000"))
                        ' lT(1) uses the parenthesised negative format again, here in width 7 with
                        ' one decimal, e.g. -1.5 prints as '(-1.5)' padded to 7.
                        PrintLine(FNumPdt, "08  " & String.Format("{0,7:0.0;(-0.0);0.0}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1)))
                        PrintLine(FNumPdt, "13  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1), "0.0"))

                        PrintLine(FNumPdt, "09  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "14  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))

                        PrintLine(FNumPdt, "18  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lMs, "0.000"))

                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "15  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))

                        PrintLine(FNumPdt, "19  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lls, "0.000"))

                        PrintLine(FNumPdt, "11  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "16  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))

                        PrintLine(FNumPdt, "20  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lys, "0.000"))

                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))
                        PrintLine(FNumPdt, "17  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))

                        PrintLine(FNumPdt, "21  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lis, "0.000"))

                    Next

                    '換算係数を用いて基準杭の各諸量を原型杭に直す
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  換算係数を用いて基準杭の各諸量を原型杭に直す")
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00    " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00    " & "腐食後")
                        End If
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  WS_KOKN8.pfm")
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lMs, "0.000"))
                        ' The signed ratios use '+ 0.000' and '- 0.000', left-aligned in 9
                        ' characters: 0.125 prints as '+ 0.125', -0.125 as '- 0.125', and zero as
                        ' '+ 0.000'.
                        PrintLine(FNumPdt, "01  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRm))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKM, "0.000"))
                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).MmK, "0.000"))
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lls, "0.000"))
                        PrintLine(FNumPdt, "05  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRx))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKl, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmK, "0.000"))
                        PrintLine(FNumPdt, "08  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lys, "0.000"))
                        PrintLine(FNumPdt, "09  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRy))
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKy, "0.000"))
                        ' y0K is printed twice: key 11 divided by 100 with five decimals, and key
                        ' 31 unscaled with three, e.g. 1.234 gives 0.01234 and 1.234.
                        PrintLine(FNumPdt, "11  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).y0K / 100.0, "0.00000"))
                        PrintLine(FNumPdt, "31  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).y0K, "0.000"))
                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lis, "0.000"))
                        PrintLine(FNumPdt, "13  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRi))
                        PrintLine(FNumPdt, "14  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKi, "0.000"))
                        ' i0K is multiplied by 1000 for key 15, e.g. 0.0025 prints as 2.500.
                        PrintLine(FNumPdt, "15  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).i0K * 1000.0, "0.000")) '傾きはmm/m
                    Next

                End If

                '杭変位量
                If Rno = 0 Then

                    ' The displacement and embedment sections belong to the Rno 0 pass only. They
                    ' are reached only when KuiH(0) is not near zero, because the zero case jumped
                    ' past them.
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  杭変位量")
                    PrintLine(FNumPdt, "$0  Y_HENI21.PFM    HENI_Z.PZK")

                    ' For Jo.Kento方法 1 only, a note is added that the displacement is calculated
                    ' from characteristic values.
                    If Jo.Kento方法 = 1 Then
                        PrintLine(FNumPdt, "$0  L2.pfm")
                        PrintLine(FNumPdt, "01   ※ 変位量の算定については特性値で行っております")
                    End If

                    ' The load table is printed once per case, and its total row shows the 腐食前
                    ' entry's Henni(0).ZQ. The per-state blocks below print each state's own ZQ
                    ' under key 50.
                    Call QHyou(KNo, KuiNum, KuiDanmenCal(KNo, KuiNum, 0).Henni(Rno).ZQ, FNumPdt)
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$R 15")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00  " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00  " & "腐食後")
                        End If
                        PrintLine(FNumPdt, "$0  Y_HENI4.PFM")
                        PrintLine(FNumPdt, "50  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).ZQ, "0.000"))
                        ' Both states print the same Kui.FnlJyudanKankaku and the same
                        ' Kui.YoungKui(KuiNum), which here is the row-0 entry, right-aligned in
                        ' width 6 with one decimal.
                        PrintLine(FNumPdt, "51  " & Format(Kui.FnlJyudanKankaku, "0.000"))
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Dlt1, "0.000"))
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Q0, "0.000"))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Rh, "0.000"))
                        PrintLine(FNumPdt, "98  " & String.Format("{0,6:0.0}", Kui.YoungKui(KuiNum)))
                        ' I_ is multiplied by 10^8 and rounded to a whole number for key 05, e.g.
                        ' 0.00012345 prints as 12345.
                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).I_ * 100000000.0, "0"))

                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Dlt2, "0.000"))
                        PrintLine(FNumPdt, "01  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).i0K * 1000.0, "0.000")) '傾きはmm/m
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Dlt3, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).ZDlt, "0.000"))
                        ' Key 12 shows Kui.Henni for the case's Jou beside the computed ZDlt. The
                        ' stored Henni(Rno).Hnt decides the verdict: 1 prints '≦' and OK, and any
                        ' other value prints '＞' and OUT.
                        PrintLine(FNumPdt, "12  " & Format(Kui.Henni(Kento(KNo).Jou), "0.000"))

                        If KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Hnt = 1 Then
                            PrintLine(FNumPdt, "11  " & "≦")
                            PrintLine(FNumPdt, "13  " & "OK")
                        Else
                            PrintLine(FNumPdt, "11  " & "＞")
                            PrintLine(FNumPdt, "13  " & "OUT")
                        End If

                    Next

                    '杭の根入れ長
                    Dim KisoNeireBuhin As Double
                    Dim NeireL() As Double
                    NeireL = New Double(1) {}
                    Dim NeireHnt() As Integer
                    NeireHnt = New Integer(1) {}

                    ' KisoNeireBuhin comes from the 腐食後 entry's NeireL(0) and is applied to both
                    ' states.
                    KisoNeireBuhin = KuiDanmenCal(KNo, KuiNum, 1).NeireL(0)

                    For Cno = 0 To 1

                        NeireL(Cno) = KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).len

                        ' A state passes when KisoNeireBuhin is at least its CS(0).len, e.g. 12.0
                        ' passes against 11.5 and fails against 12.3.
                        If KisoNeireBuhin >= NeireL(Cno) Then
                            NeireHnt(Cno) = 1
                        Else
                            NeireHnt(Cno) = 0
                        End If

                        KuiDanmenCal(KNo, KuiNum, Cno).Xbetak(0) = NeireL(Cno)
                        ' NeireHnt(0) is 0 or 1 on this path, unlike the 2 stored in the
                        ' zero-force case, and Xbetak(0) receives the same length that was just
                        ' tested.
                        KuiDanmenCal(KNo, KuiNum, Cno).NeireHnt(0) = NeireHnt(Cno)

                    Next

                    PrintLine(FNumPdt, "$R  13")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "杭の根入れ長")

                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00    " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00    " & "腐食後")
                        End If
                        PrintLine(FNumPdt, "$0  KOKNLN1.PFM")
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmK, "0.000"))
                        PrintLine(FNumPdt, "01  " & Format(NeireL(Cno), "0.000"))
                    Next
                    PrintLine(FNumPdt, "$0  KOKNLN2.PFM")
                    ' Key 06 shows the larger of the two required lengths, e.g. 11.5 and 12.3 give
                    ' 12.300.
                    PrintLine(FNumPdt, "06  " & Format(Math.Max(NeireL(0), NeireL(1)), "0.000"))
                    Dim ftxt() As String
                    ReDim ftxt(1)
                    ftxt(0) = "＜"
                    ftxt(1) = "≧"
                    Dim HNTtxt() As String
                    ReDim HNTtxt(1)
                    HNTtxt(0) = "OUT"
                    HNTtxt(1) = "OK"
                    PrintLine(FNumPdt, "10  " & Format(KisoNeireBuhin, "0.000"))
                    ' NeireHnt(0) × NeireHnt(1) is 1 only when both states pass, so the product
                    ' indexes ftxt and HNTtxt directly: 1 gives '≧' and OK, and 0 gives '＜' and
                    ' OUT.
                    PrintLine(FNumPdt, "11  " & ftxt(NeireHnt(0) * NeireHnt(1)))
                    PrintLine(FNumPdt, "13  " & HNTtxt(NeireHnt(0) * NeireHnt(1)))

                Else

                    Dim Cno_ As Integer
                    ' The stress check reads only the 腐食後 entry (Cno_ = 1).
                    Cno_ = 1

                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  杭応力の照査")

                    PrintLine(FNumPdt, "$0  L0.pfm")
                    ' For Kento方法 2 only, a line is added with GR, GS and MM from BubunH30Ku_Ou
                    ' for the case's Jou, each to two decimals.
                    If Jo.Kento方法 = 2 Then PrintLine(FNumPdt, "$0  L1.pfm") : PrintLine(FNumPdt, "$0  L1.pfm") : PrintLine(FNumPdt, "00  " & "γ$SR$Z = " & Format(BubunH30Ku_Ou(Kento(KNo).Jou).GR, "0.00") & ", γ$SS$Z = " & Format(BubunH30Ku_Ou(Kento(KNo).Jou).GS, "0.00") & ", m = " & Format(BubunH30Ku_Ou(Kento(KNo).Jou).MM, "0.00"))

                    ' Only element KuiNum of KPA is initialised and filled from ORyokuAll. Prn応力
                    ' is then called with 100, the same code the チャン functions pass when printing
                    ' ORyokuAll for the whole pile.
                    Dim KPA(KuiNum) As Kyo構造体.応力Para
                    KPA(KuiNum).ini()
                    KPA(KuiNum).Copy(KuiDanmenCal(KNo, KuiNum, Cno_).ORyokuAll)
                    PrnKui.Prn応力(KNo, 100, KPA, FNumPdt)

                End If

' Target of the zero-force GoTo, which only the Rno 0 pass can take; the Rno loop then continues
' with the stress pass.
Nxt_Rno:

            Next
            FileClose(FNumPdt)
' Inactive cases land here directly, which is why FileClose sits above the label: they never
' opened a file.
NXTKno:
        Next

        ' 根入れ長の検討(FNeire.pdt)は各ケースが入れた Xbetak(0) を読む
        Call Prn根入れ長の検討CS()
        Prn検討ケース毎の算定CS = 0
    End Function

    ''' <summary>
    ''' Sheet-pile counterpart of Prn検討ケース毎の算定CS, with the same passes, tables and
    ''' Xbetak(0)/NeireHnt(0) stores, writing the same ECaseCS&lt;KNo&gt;.pdt names. The differences
    ''' are these: Prn矢板の算定 replaces the pile data section, no Prn杭応力マンガ figure is printed, and the
    ''' displacement block shows Yaita.YanguK. The stress pass calls set_strs_Yaita on ORyokuAll and
    ''' prints with Prn応力Yaita. Returns 0.
    ''' </summary>
    Function Prn検討ケース毎の算定CS_矢板()

        Dim Fnum_Start As Integer       '面積表の頭数
        Fnum_Start = 1

        ' As in the pile version, KuiNum stays 0, so only row 0 of KuiDanmenCal is read and
        ' written.
        Dim KuiNum As Integer       '杭列

        Dim KNo As Integer
        Dim Rno, Cno As Integer
        For KNo = 0 To 9
            If Kento(KNo).Sw = 0 Then GoTo NXTKno
            Dim FNumPdt As Integer
            FNumPdt = FreeFile()
            Dim Jou As Integer
            ' Jou is kept for the set_strs_Yaita call in the stress pass.
            Jou = Kento(KNo).Jou
            FileOpen(FNumPdt, Kyo_PATH & "\ECaseCS" & KNo & ".pdt", OpenMode.Output)
            PrintLine(FNumPdt, "矢板の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
            Call Prn矢板の算定(FNumPdt, KNo, Fnum_Start)
            For Rno = 0 To 1

                If Rno = 0 Then
                    PrintLine(FNumPdt, "$M1 根入れ長及び変位量の算定")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                Else
                    PrintLine(FNumPdt, "$M1 矢板応力の算定")
                    PrintLine(FNumPdt, "$1  L1.pfm")
                End If

                Dim KyoPtn As Integer

                KyoPtn = 1
                ' The Rno 1 tables are skipped when Jo.Kento方法 is 0, exactly as in the pile
                ' version.
                If (Rno = 1) And (Jo.Kento方法 = 0) Then KyoPtn = 0
                '添字説明:「0」：腐食前の値、「1」：腐食後の値
                If KyoPtn = 1 Then

                    ' Zero horizontal value in the first pass: the length and flag 2 are stored
                    ' for both states, and the rest of the Rno 0 body, including the sheet-pile
                    ' displacement and embedment tables, is skipped.
                    If Rno = 0 And Math.Abs(Kento(KNo).KuiH(Rno)) < 0.0001 Then
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L3.pfm")
                        PrintLine(FNumPdt, "00  " & "水平力が作用しないため、")
                        PrintLine(FNumPdt, "01  " & "  変位量 δ = 0cmとする")
                        PrintLine(FNumPdt, "02  " & "  根入れの長の検討を省略する")

                        For Cno = 0 To 1
                            KuiDanmenCal(KNo, KuiNum, Cno).Xbetak(0) = KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).len
                            KuiDanmenCal(KNo, KuiNum, Cno).NeireHnt(0) = 2
                        Next
                        GoTo Nxt_Rno
                    End If

                    'KuiDanmenCal(Kno,杭列番号,Cno(0=腐食前,1=腐食後))
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "基準杭と原型杭の諸元の比較")
                    ' One KUI_H002GH block per corrosion state; the label combines the state with
                    ' 特性値 for Rno 0 or 設計用値 for Rno 1.
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  KUI_H002GH.PFM")
                        If Cno = 0 Then
                            If Rno = 0 Then
                                PrintLine(FNumPdt, "50  " & "腐食前(特性値)")

                            Else
                                PrintLine(FNumPdt, "50  " & "腐食前(設計用値)")
                            End If
                        Else

                            If Rno = 0 Then
                                PrintLine(FNumPdt, "50  " & "腐食後(特性値)")

                            Else
                                PrintLine(FNumPdt, "50  " & "腐食後(設計用値)")
                            End If
                        End If
                        PrintLine(FNumPdt, "00  " & "1.0")
                        PrintLine(FNumPdt, "04  " & "1.0x10$U4$Z")
                        PrintLine(FNumPdt, "10  " & "1000.0")
                        PrintLine(FNumPdt, "01  " & Format(Kento(KNo).KuiY(Rno), "0.000"))
                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rei, "0.000") & "x10$U4$Z")
                        PrintLine(FNumPdt, "11  " & Format(Marume.funMarume(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).mKsc * KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).d, 0.001, 0), "0.000"))
                        ' The factor line from BubunKui(3, Jou) appears only in the design-value
                        ' pass.
                        If Rno = 1 Then PrintLine(FNumPdt, "20  " & "γ$SKh$Z= " & Format(BubunKui(3, Kento(KNo).Jou), "0.00"))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rx, "0.000"))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rei, "0.000"))
                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Rbk, "0.000"))

                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRx, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRei, "0.000"))
                        PrintLine(FNumPdt, "13  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRbk, "0.000"))

                        ' Coefficient label and unit follow Kui.CalPtn: 3 gives B_KC with
                        ' kN/m^1.5, and anything else gives B_KS with kN/m^2.5.
                        If Kui.CalPtn = 3 Then
                            PrintLine(FNumPdt, "08  " & "B$SKC$Z")
                            PrintLine(FNumPdt, "09  " & "kN/m$U1.5$Z")
                        Else
                            PrintLine(FNumPdt, "08  " & "B$SKS$Z")
                            PrintLine(FNumPdt, "09  " & "kN/m$U2.5$Z")
                        End If
                    Next

                    '基準杭と原型杭の諸元の比較
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "基準杭と原型杭の諸元比")
                    PrintLine(FNumPdt, "$0  WS_KOKN3.PFM")
                    ' Header numbers 5–8 for CalPtn 3 and 7–10 otherwise, repeated inside each
                    ' per-state block below.
                    If Kui.CalPtn = 3 Then
                        PrintLine(FNumPdt, "00    5")
                        PrintLine(FNumPdt, "01    6")
                        PrintLine(FNumPdt, "02    7")
                        PrintLine(FNumPdt, "03    8")
                    Else
                        PrintLine(FNumPdt, "00    7")
                        PrintLine(FNumPdt, "01    8")
                        PrintLine(FNumPdt, "02    9")
                        PrintLine(FNumPdt, "03   10")
                    End If
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  WS_KOKN4.PFM")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "99  " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "99  " & "腐食後")
                        End If
                        If Kui.CalPtn = 3 Then
                            PrintLine(FNumPdt, "00    5")
                            PrintLine(FNumPdt, "01    6")
                            PrintLine(FNumPdt, "02    7")
                            PrintLine(FNumPdt, "03    8")
                        Else
                            PrintLine(FNumPdt, "00    7")
                            PrintLine(FNumPdt, "01    8")
                            PrintLine(FNumPdt, "02    9")
                            PrintLine(FNumPdt, "03   10")
                        End If
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRx, "0.000"))
                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRei, "0.000"))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRbk, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRt, "0.000"))
                        PrintLine(FNumPdt, "08  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRm, "0.000"))
                        PrintLine(FNumPdt, "09  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRi, "0.000"))
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRy, "0.000"))
                    Next

                    '基準曲線表より基準杭の各諸量を比例配分
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  基準曲線表より基準杭の各諸量を比例配分")
                    Dim KuiH As Double
                    KuiH = Kento(KNo).KuiH(Rno)

                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00  " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00  " & "腐食後")
                        End If
                        'logTs = logTp - logR/T
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        ' Same printed equation as the pile version: log(KuiH) minus the
                        ' parenthesised lRt equals the stored Ts.
                        PrintLine(FNumPdt, "00  " & "logT$Ss$Z = logT$Sp$Z - logR$ST$Z = log(" &
                                              Format(KuiH, "0.000") & ") - " &
                                              String.Format("{0,8:0.000;(-0.000);0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRt) & " = " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Ts, "0.000"))

                        '杭径曲線表から逆算
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  KUI_H002H.pfm")
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(0), "0.0"))
                        PrintLine(FNumPdt, "01  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(0), "0.0000"))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(0), "0.0000"))
                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(0), "0.0000"))
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(0), "0.0000"))

                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1), "0.0"))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "08  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "09  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))

                        ' Keys 10–14 are the row-0 minus row-1 differences of the five tabulated
                        ' quantities.
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1), "0.0"))
                        PrintLine(FNumPdt, "11  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "13  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "14  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))

                        PrintLine(FNumPdt, "$0  L1.pfm")
                        ' The WS_KOKN6F lines pair each result lMs, lls, lys and lis with the
                        ' row-1 value and difference it comes from.
                        PrintLine(FNumPdt, "$0  WS_KOKN6F.pfm")
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).Ts, "0.000"))
                        PrintLine(FNumPdt, "08  " & String.Format("{0,7:0.0;(-0.0);0.0}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1)))
                        PrintLine(FNumPdt, "13  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lT(1), "0.0"))

                        PrintLine(FNumPdt, "09  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "14  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmax2(1), "0.0000"))
                        PrintLine(FNumPdt, "18  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lMs, "0.000"))

                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "15  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).llm1(1), "0.0000"))
                        PrintLine(FNumPdt, "19  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lls, "0.000"))

                        PrintLine(FNumPdt, "11  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "16  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).ly0(1), "0.0000"))
                        PrintLine(FNumPdt, "20  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lys, "0.000"))

                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))
                        PrintLine(FNumPdt, "17  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(0) - KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).li0(1), "0.0000"))
                        PrintLine(FNumPdt, "21  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lis, "0.000"))

                    Next

                    '換算係数を用いて基準杭の各諸量を原型杭に直す
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "換算係数を用いて基準杭の各諸量を原型杭に直す")
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00    " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00    " & "腐食後")
                        End If
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  WS_KOKN8.pfm")
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lMs, "0.000"))
                        ' The signed ratios are left-aligned in 9 characters with an explicit '+ '
                        ' or '- ' prefix.
                        PrintLine(FNumPdt, "01  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRm))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKM, "0.000"))
                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).MmK, "0.000"))
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lls, "0.000"))
                        PrintLine(FNumPdt, "05  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRx))
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKl, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmK, "0.000"))
                        PrintLine(FNumPdt, "08  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lys, "0.000"))
                        PrintLine(FNumPdt, "09  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRy))
                        PrintLine(FNumPdt, "10  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKy, "0.000"))
                        ' y0K is shown divided by 100 under key 11 and unscaled under key 31.
                        PrintLine(FNumPdt, "11  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).y0K / 100.0, "0.00000"))
                        PrintLine(FNumPdt, "31  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).y0K, "0.000"))
                        PrintLine(FNumPdt, "12  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lis, "0.000"))
                        PrintLine(FNumPdt, "13  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lRi))
                        PrintLine(FNumPdt, "14  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lKi, "0.000"))
                        ' The slope i0K is scaled by 1000 here and again under key 01 of the
                        ' displacement block.
                        PrintLine(FNumPdt, "15  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).i0K * 1000.0, "0.000")) '傾きはmm/m

                    Next

                End If

                '矢板変位量
                If Rno = 0 Then

                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  矢板変位量")
                    PrintLine(FNumPdt, "$0  Y_HENI21.PFM    HENI_Z.PZK")

                    ' The note on characteristic values is printed only when Jo.Kento方法 is 1.
                    If Jo.Kento方法 = 1 Then
                        PrintLine(FNumPdt, "$0  L2.pfm")
                        PrintLine(FNumPdt, "01   ※ 変位量の算定については特性値で行っております")
                    End If

                    ' The load table is printed once, with the total from the 腐食前 entry's
                    ' Henni(0).ZQ.
                    Call QHyou(KNo, KuiNum, KuiDanmenCal(KNo, KuiNum, 0).Henni(Rno).ZQ, FNumPdt)
                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$R 15")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00  " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00  " & "腐食後")
                        End If
                        PrintLine(FNumPdt, "$0  Y_HENI4.PFM")
                        PrintLine(FNumPdt, "50  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).ZQ, "0.000"))
                        PrintLine(FNumPdt, "51  " & Format(Kui.FnlJyudanKankaku, "0.000"))
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Dlt1, "0.000"))
                        PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Q0, "0.000"))
                        PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Rh, "0.000"))
                        ' The sheet-pile modulus Yaita.YanguK is printed in width 6 with one
                        ' decimal, e.g. 2.5 prints as '   2.5', in place of the pile version's
                        ' YoungKui.
                        PrintLine(FNumPdt, "98  " & String.Format("{0,6:0.0}", Yaita.YanguK))
                        ' I_ times 10^8, rounded to a whole number.
                        PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).I_ * 100000000.0, "0"))

                        PrintLine(FNumPdt, "03  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Dlt2, "0.000"))
                        PrintLine(FNumPdt, "01  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).i0K * 1000.0, "0.000")) '傾きはmm/m
                        PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Dlt3, "0.000"))
                        PrintLine(FNumPdt, "07  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).ZDlt, "0.000"))
                        PrintLine(FNumPdt, "12  " & Format(Kui.Henni(Kento(KNo).Jou), "0.000"))

                        If KuiDanmenCal(KNo, KuiNum, Cno).Henni(Rno).Hnt = 1 Then
                            PrintLine(FNumPdt, "11  " & "≦")
                            PrintLine(FNumPdt, "13  " & "OK")
                        Else
                            PrintLine(FNumPdt, "11  " & "＞")
                            PrintLine(FNumPdt, "13  " & "OUT")
                        End If

                    Next

                    '矢板の根入れ長
                    Dim KisoNeireBuhin As Double
                    Dim NeireL() As Double
                    NeireL = New Double(1) {}
                    Dim NeireHnt() As Integer
                    NeireHnt = New Integer(1) {}

                    ' As for piles, the 腐食後 entry's NeireL(0) is the single value both states are
                    ' compared against.
                    KisoNeireBuhin = KuiDanmenCal(KNo, KuiNum, 1).NeireL(0)

                    For Cno = 0 To 1

                        NeireL(Cno) = KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).len

                        ' A state passes when KisoNeireBuhin ≥ CS(0).len; the result goes to
                        ' NeireHnt(0), and the length to Xbetak(0) for the summary.
                        If KisoNeireBuhin >= NeireL(Cno) Then
                            NeireHnt(Cno) = 1
                        Else
                            NeireHnt(Cno) = 0
                        End If

                        KuiDanmenCal(KNo, KuiNum, Cno).Xbetak(0) = NeireL(Cno)
                        KuiDanmenCal(KNo, KuiNum, Cno).NeireHnt(0) = NeireHnt(Cno)

                    Next

                    PrintLine(FNumPdt, "$R  13")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "矢板の根入れ長")

                    For Cno = 0 To 1
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        If Cno = 0 Then
                            PrintLine(FNumPdt, "00    " & "腐食前")
                        Else
                            PrintLine(FNumPdt, "00    " & "腐食後")
                        End If
                        PrintLine(FNumPdt, "$0  KOKNLN1.PFM")
                        PrintLine(FNumPdt, "00  " & Format(KuiDanmenCal(KNo, KuiNum, Cno).CS(Rno).lmK, "0.000"))
                        PrintLine(FNumPdt, "01  " & Format(NeireL(Cno), "0.000"))
                    Next
                    PrintLine(FNumPdt, "$0  KOKNLN2.PFM")
                    ' The larger of the two required lengths is shown.
                    PrintLine(FNumPdt, "06  " & Format(Math.Max(NeireL(0), NeireL(1)), "0.000"))
                    Dim ftxt() As String
                    ReDim ftxt(1)
                    ftxt(0) = "＜"
                    ftxt(1) = "≧"
                    Dim HNTtxt() As String
                    ReDim HNTtxt(1)
                    HNTtxt(0) = "OUT"
                    HNTtxt(1) = "OK"
                    PrintLine(FNumPdt, "10  " & Format(KisoNeireBuhin, "0.000"))
                    ' The product of the two flags indexes the symbol and verdict arrays: 1 only
                    ' when both states pass.
                    PrintLine(FNumPdt, "11  " & ftxt(NeireHnt(0) * NeireHnt(1)))
                    PrintLine(FNumPdt, "13  " & HNTtxt(NeireHnt(0) * NeireHnt(1)))

                Else

                    Dim Cno_ As Integer
                    ' The stress check uses only the 腐食後 entry.
                    Cno_ = 1

                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "矢板応力の照査")

                    PrintLine(FNumPdt, "$0  L0.pfm")

                    ' set_strs_Yaita is called on the entry's ORyokuAll before that ORyokuAll is
                    ' copied into KPA, so any values it sets there are included in the printed
                    ' table.
                    Call set_strs_Yaita(Jou, Jo.Kento方法, KuiDanmenCal(KNo, KuiNum, Cno_).ORyokuAll)

                    Dim KPA(KuiNum) As Kyo構造体.応力Para
                    KPA(KuiNum).ini()
                    ' KPA holds one element here, so Prn応力Yaita receives a single row with code
                    ' 100.
                    KPA(KuiNum).Copy(KuiDanmenCal(KNo, KuiNum, Cno_).ORyokuAll)
                    PrnKui.Prn応力Yaita(KNo, 100, KPA, FNumPdt)

                End If

' Target of the zero-force GoTo in the first pass.
Nxt_Rno:

            Next
            FileClose(FNumPdt)
NXTKno:
        Next

        Call Prn根入れ長の検討CS()
        Prn検討ケース毎の算定CS_矢板 = 0
    End Function

    ''' <summary>
    ''' For each active case, writes ECaseCN&lt;KNo&gt;.pdt. The Rno 0 pass prints β through
    ''' PrnBeta, displacements through Prn変位量チャン, and the embedment length through Prn根入れ長. The Rno
    ''' 1 pass runs three loops over the rows. The first finds the maximum moment and its level for
    ''' both states; the second builds the 腐食後 moment profile on an elevation grid; the third
    ''' derives stress-check inputs for the whole pile, each section and the joint. Each loop reads
    ''' what the previous one copied back. Returns 0.
    ''' </summary>
    Function Prn検討ケース毎の算定チャン()

        Dim Fnum_Start As Integer       '面積表の頭数
        Fnum_Start = 1

        Dim ttl(5) As String
        Dim i1 As Integer
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2 Then
            For i1 = 0 To 5
                ttl(i1) = ""
            Next
        Else
            For i1 = 0 To 5
                ttl(i1) = (i1 + 1) & "列目"
            Next
        End If

        ' WKetugo stays 0, so every profile is written to and read from MoSn_1m(0).
        Dim WKetugo As Integer
        WKetugo = 0

        Dim KuStr(1) As String
        KuStr(0) = "腐食前"
        KuStr(1) = "腐食後"

        Dim KNo As Integer
        For KNo = 0 To 9
            If Kento(KNo).Sw = 0 Then GoTo NXTKno
            Dim FNumPdt As Integer
            FNumPdt = FreeFile()
            Dim Jou As Integer
            Jou = Kento(KNo).Jou
            ' The file name ECaseCN differs from ECaseCS, so this report does not overwrite the CS
            ' report; the sheet-pile チャン version writes the same ECaseCN name.
            FileOpen(FNumPdt, Kyo_PATH & "\ECaseCN" & KNo & ".pdt", OpenMode.Output)
            PrintLine(FNumPdt, "杭の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
            Call PrnKui.Prn杭の算定New(FNumPdt, KNo, Fnum_Start)
            Dim Rno As Integer
            For Rno = 0 To 1

                If Rno = 0 Then
                    PrintLine(FNumPdt, "$M1  根入れ長及び変位量の算定")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                Else
                    PrintLine(FNumPdt, "$M1  杭応力の算定")
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    Call PrnKui.Prn杭応力マンガ(FNumPdt)

                End If

                Dim KyoPtn As Integer

                KyoPtn = 1
                ' KyoPtn is passed on to PrnBeta and Prn根入れ長. Unlike in the CS functions, it gates
                ' nothing here: the moment and stress work of the Rno 1 pass always runs.
                If (Jo.Kento方法 = 0) And (Rno = 1) Then KyoPtn = 0

                ' PrnBeta is called for both passes and receives the pass index.
                Call PrnKui.PrnBeta(KyoPtn, KNo, Rno, FNumPdt)

                If Rno = 0 Then
                    ' Prn変位量チャン computes and stores Henni(0) for every row and state before the
                    ' embedment-length section is printed.
                    Call Prn変位量チャン(KNo, Rno, FNumPdt)

                    Call PrnKui.Prn根入れ長(KyoPtn, KNo, Rno, FNumPdt)

                Else
                    Dim Length() As Double
                    Dim KisoLength() As Double
                    ' Length and KisoLength hold 11 entries (0 to 10) and are zeroed once per
                    ' stress pass; FNoCnt fills Length for each row below.
                    ReDim Length(10), KisoLength(10)
                    Dim no As Integer
                    For no = 0 To 10
                        Length(no) = 0
                        KisoLength(no) = 0
                    Next no

                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "曲げモーメント")
                    PrintLine(FNumPdt, "$0  WS_CYAN03.PFM   WS_CYAN03.PZK")
                    PrintLine(FNumPdt, "$0  L3.pfm")
                    PrintLine(FNumPdt, "01  " & "最大曲げモーメント")
                    Dim R, C As Integer
                    ' First loop: every row and both corrosion states receive the maximum moment
                    ' and its level.
                    For R = 0 To Kui.RetuN - 1

                        For C = 0 To 1

                            PrintLine(FNumPdt, "$0  L1.pfm")
                            PrintLine(FNumPdt, "00    " & KuStr(C))

                            Dim N_ As Kyo構造体.KuiDanmenPara
                            Dim Bkc_, H_, Pc_, Mmaxm, Mmaxlm As Double

                            N_.ini(KuiDanmenCal(KNo, R, C).SouN)
                            ' N_ is sized from the entry's SouN, filled from the entry, edited,
                            ' and copied back at the end of this body.
                            N_.Copy(KuiDanmenCal(KNo, R, C)) 'データコピー
                            Bkc_ = N_.Beta(Rno).AveBetakCal
                            H_ = Kento(KNo).KuiH(Rno)

                            ' Pc_ is KuiY divided by the cosine of the row's inclination, rounded
                            ' to 0.001, e.g. KuiY 2.0 at 10 degrees gives 2.0 / 0.98481 = 2.031.
                            Pc_ = Marume.funMarume(Kento(KNo).KuiY(Rno) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            ' Cal_Mmaxlm returns Mmaxm and Mmaxlm through its last two arguments.
                            ' Mmaxm is then used as a distance below 地表面DL, e.g. 0.500 − 1.250
                            ' puts the maximum at level −0.750.
                            Call チャン計算from鋼管式C__.Cal_Mmaxlm(Bkc_, H_, Pc_, Mmaxm, Mmaxlm)
                            PrintLine(FNumPdt, "$0  WS_CYAN31.PFM   WS_CYAN31.PZK")
                            PrintLine(FNumPdt, "00  " & Format(Bkc_, "0.000000"))
                            PrintLine(FNumPdt, "01  " & Format(H_, "0.000"))
                            PrintLine(FNumPdt, "02  " & Format(Pc_, "0.000"))
                            PrintLine(FNumPdt, "03  " & Format(Mmaxm, "0.000000"))
                            PrintLine(FNumPdt, "04  " & Format(Mmaxlm, "0.000"))
                            ' Slot 0 of MmaxSw/MmaxDL/MmaxMo holds this maximum, slot 1 is
                            ' switched off, and slot 2 mirrors slot 0. The later grid and pointer
                            ' loops act on slot 0 only.
                            N_.MoSn_1m(WKetugo).MmaxSw(0) = 1
                            N_.MoSn_1m(WKetugo).MmaxDL(0) = N_.地表面DL - Mmaxm
                            N_.MoSn_1m(WKetugo).MmaxMo(0) = Mmaxlm

                            N_.MoSn_1m(WKetugo).MmaxSw(1) = 0
                            N_.MoSn_1m(WKetugo).MmaxSw(2) = N_.MoSn_1m(WKetugo).MmaxSw(0)
                            N_.MoSn_1m(WKetugo).MmaxDL(2) = N_.MoSn_1m(WKetugo).MmaxDL(0)
                            N_.MoSn_1m(WKetugo).MmaxMo(2) = N_.MoSn_1m(WKetugo).MmaxMo(0)

                            ' Copying back makes this maximum visible to the second loop, which
                            ' starts from a fresh copy of the 腐食後 entry.
                            KuiDanmenCal(KNo, R, C).Copy(N_)
                        Next
                    Next
                    Dim Cno_ As Integer
                    ' Second loop: only the 腐食後 entry (Cno_ = 1) of each row gets a full moment
                    ' profile; the 腐食前 entries keep just the first loop's maximum.
                    For R = 0 To Kui.RetuN - 1
                        Cno_ = 1
                        Dim N_ As Kyo構造体.KuiDanmenPara
                        Dim Bkc_, H_, Pc_ As Double, jl_ As Double

                        N_.ini(KuiDanmenCal(KNo, R, Cno_).SouN)
                        N_.Copy(KuiDanmenCal(KNo, R, Cno_)) 'データコピー
                        Bkc_ = N_.Beta(Rno).AveBetakCal
                        H_ = Kento(KNo).KuiH(Rno)

                        Pc_ = Marume.funMarume(Kento(KNo).KuiY(Rno) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                        ' jl_ lies KuiY above 地表面DL and is inserted into the grid only if it is
                        ' not above TenbaLv.
                        jl_ = N_.地表面DL + Kento(KNo).KuiY(Rno) '地表面に作用した増分量Δｙ

                        ' The grid arrays have 1000 slots. N counts the used slots, and each
                        ' insertion below shifts the tail down by one.
                        Dim bubun(999) As Integer, Cnt As Integer
                        Dim DL(999) As Double
                        Dim KL(999) As Double
                        Dim Mo_dummy(999) As Double
                        Dim JiPt As Integer
                        ' FNoCnt is given TenbaLv and returns the section count in Cnt and the
                        ' section levels in Length. These are used below to add grid points and to
                        ' number the sections of each point.
                        Call N_.FNoCnt(TenbaLv, Cnt, Length)

                        For no = 0 To Cnt - 1
                            If no = Cnt - 1 Then
                                KisoLength(no) = N_.杭先端DL
                            Else
                                KisoLength(no) = Length(no + 1)
                            End If

                        Next no

                        Dim N As Integer
                        N = 0
                        Dim Jikd As Double
                        ' The regular grid starts at TenbaLv and steps MHyouPitch(R) along the
                        ' pile axis: KL is the axial distance and DL = TenbaLv −
                        ' KL·cos(inclination), rounded to 0.001. The first point at or below 杭先端DL
                        ' is clamped to the tip, its KL is recomputed, and the loop stops.
                        ' Example: TenbaLv 5.0, pitch 1.0, vertical, tip −3.2 gives levels 5 down
                        ' to −3, then −4 clamped to −3.2 with KL 8.2, so N = 10.
                        Jikd = Kui.MHyouPitch(R)
                        For JiPt = 0 To DL.Length - 1
                            KL(JiPt) = Jikd * JiPt
                            DL(JiPt) = Marume.funMarume(TenbaLv - KL(JiPt) * Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            If DL(JiPt) <= N_.杭先端DL + 0.0001 Then
                                DL(JiPt) = N_.杭先端DL
                                KL(JiPt) = Marume.funMarume(Math.Abs(DL(JiPt) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                                N = N + 1
                                Exit For
                            End If
                            N = N + 1
                        Next JiPt
                        ' Insertion pattern used for every special level. Scan from the top: a
                        ' point within 0.0001 of the target sets AR = 1, and nothing is added.
                        ' Otherwise the first lower point gives slot ar1; points from ar1 down
                        ' shift by one, and the target is written at ar1 with KL = |DL − DL(0)| /
                        ' cos. Continuing the example, 地表面DL 0.5 goes in before level 0 at slot 5
                        ' with KL 4.5, and N becomes 11.
                        Dim AR As Integer
                        Dim ar1 As Integer
                        AR = 0
                        For JiPt = 0 To N - 1
                            If Math.Abs(N_.地表面DL - DL(JiPt)) < 0.0001 Then
                                AR = 1
                                ar1 = JiPt
                                Exit For
                            End If
                            If N_.地表面DL > DL(JiPt) Then
                                ar1 = JiPt
                                Exit For
                            End If
                        Next JiPt
                        If AR = 0 Then
                            N = N + 1
                            Dim JiPt2 As Integer
                            For JiPt2 = N - 1 To ar1 + 1 Step -1
                                DL(JiPt2) = DL(JiPt2 - 1)
                                KL(JiPt2) = KL(JiPt2 - 1)
                            Next
                            DL(ar1) = N_.地表面DL
                            KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                        End If

                        ' When jl_ is above TenbaLv + 0.0001 it is not inserted, and the pointer
                        ' loop below then finds no point for PNo.
                        If jl_ <= TenbaLv + 0.0001 Then
                            AR = 0
                            For JiPt = 0 To N - 1
                                If Math.Abs(jl_ - DL(JiPt)) < 0.0001 Then
                                    AR = 1
                                    ar1 = JiPt
                                    Exit For
                                End If
                                If jl_ > DL(JiPt) Then
                                    ar1 = JiPt
                                    Exit For
                                End If
                            Next JiPt
                            If AR = 0 Then
                                N = N + 1
                                Dim JiPt2 As Integer
                                For JiPt2 = N - 1 To ar1 + 1 Step -1
                                    DL(JiPt2) = DL(JiPt2 - 1)
                                    KL(JiPt2) = KL(JiPt2 - 1)
                                Next
                                DL(ar1) = jl_
                                KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            End If
                        End If

                        ' TeimenLv is inserted the same way, so the point later marked 設置高 exists
                        ' on the grid.
                        AR = 0
                        For JiPt = 0 To N - 1
                            If Math.Abs(TeimenLv - DL(JiPt)) < 0.0001 Then
                                AR = 1
                                ar1 = JiPt
                                Exit For
                            End If
                            If TeimenLv > DL(JiPt) Then
                                ar1 = JiPt
                                Exit For
                            End If
                        Next JiPt
                        If AR = 0 Then
                            N = N + 1
                            Dim JiPt2 As Integer
                            For JiPt2 = N - 1 To ar1 + 1 Step -1
                                DL(JiPt2) = DL(JiPt2 - 1)
                                KL(JiPt2) = KL(JiPt2 - 1)
                            Next
                            DL(ar1) = TeimenLv
                            KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                        End If


                        ' Every section level Length(0 … Cnt − 1) also becomes a grid point.
                        ' Section changes therefore fall on grid points, where the segment search
                        ' of the third loop finds them.
                        For JiPt = 0 To Cnt - 1
                            AR = 0
                            For JiPt2 As Integer = 0 To N - 1
                                If Math.Abs(Length(JiPt) - DL(JiPt2)) < 0.0001 Then
                                    AR = 1
                                    ar1 = JiPt2
                                    Exit For
                                End If
                                If Length(JiPt) > DL(JiPt2) Then
                                    ar1 = JiPt2
                                    Exit For
                                End If
                            Next JiPt2
                            If AR = 0 Then
                                N = N + 1
                                Dim JiPt_ As Integer
                                For JiPt_ = N - 1 To ar1 + 1 Step -1
                                    DL(JiPt_) = DL(JiPt_ - 1)
                                    KL(JiPt_) = KL(JiPt_ - 1)
                                Next
                                DL(ar1) = Length(JiPt)
                                KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            End If
                        Next

                        ' Only hh_ = 0 does anything: the slot-0 Mmax level is inserted when
                        ' MmaxSw(0) is 1, which the first loop set for every row.
                        Dim hh_ As Integer
                        For hh_ = 0 To 2
                            If hh_ = 0 Then
                                If N_.MoSn_1m(WKetugo).MmaxSw(hh_) = 1 Then
                                    AR = 0
                                    For JiPt2 As Integer = 0 To N - 1
                                        If Math.Abs(N_.MoSn_1m(WKetugo).MmaxDL(hh_) - DL(JiPt2)) < 0.0001 Then
                                            AR = 1
                                            ar1 = JiPt2
                                            Exit For
                                        End If
                                        If N_.MoSn_1m(WKetugo).MmaxDL(hh_) > DL(JiPt2) Then
                                            ar1 = JiPt2
                                            Exit For
                                        End If
                                    Next JiPt2
                                    If AR = 0 Then
                                        N = N + 1
                                        Dim JiPt_ As Integer
                                        For JiPt_ = N - 1 To ar1 + 1 Step -1
                                            DL(JiPt_) = DL(JiPt_ - 1)
                                            KL(JiPt_) = KL(JiPt_ - 1)
                                        Next
                                        DL(ar1) = N_.MoSn_1m(WKetugo).MmaxDL(hh_)
                                        KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                                    End If
                                End If
                            End If
                        Next hh_

                        Dim JiPt3 As Integer
                        ' With the grid complete, each pointer is the index whose level matches
                        ' within 0.0001: GNo for 地表面DL, PNo for jl_, SNo for TeimenLv, TNo for the
                        ' joint, and MmaxNo(0) for Mmax. A 継手位置DL of 999 or more leaves TNo as
                        ' copied.
                        For JiPt3 = 0 To N - 1
                            If Math.Abs(N_.地表面DL - DL(JiPt3)) < 0.0001 Then
                                N_.MoSn_1m(WKetugo).GNo = JiPt3
                            End If
                            If Math.Abs(jl_ - DL(JiPt3)) < 0.0001 Then
                                N_.MoSn_1m(WKetugo).PNo = JiPt3
                            End If
                            If Math.Abs(TeimenLv - DL(JiPt3)) < 0.0001 Then
                                N_.MoSn_1m(WKetugo).SNo = JiPt3
                            End If
                            '継手位置にポインタを設定
                            If (N_.継手位置DL < 999.0) AndAlso (Math.Abs(N_.継手位置DL - DL(JiPt3)) < 0.0001) Then
                                N_.MoSn_1m(WKetugo).TNo = JiPt3
                            End If

                            For hh_ = 0 To 2
                                If hh_ = 0 Then
                                    If N_.MoSn_1m(WKetugo).MmaxSw(hh_) = 1 Then
                                        If Math.Abs(N_.MoSn_1m(WKetugo).MmaxDL(hh_) - DL(JiPt3)) < 0.0001 Then
                                            N_.MoSn_1m(WKetugo).MmaxNo(hh_) = JiPt3
                                        End If
                                    End If
                                End If
                            Next hh_
                        Next JiPt3
                        ' MmaxKL(0) is the axial distance at the Mmax point, and slot 2 mirrors
                        ' it.
                        N_.MoSn_1m(WKetugo).MmaxKL(0) = KL(N_.MoSn_1m(WKetugo).MmaxNo(0))
                        N_.MoSn_1m(WKetugo).MmaxKL(2) = N_.MoSn_1m(WKetugo).MmaxKL(0)
                        Dim FNo_kari As Integer
                        ' Sections are scanned in increasing order, and a point receives k
                        ' whenever DL ≤ Length(k) + 0.0001, so a later k overwrites an earlier
                        ' one. With Length {5.0, 1.0, −2.0}, a point at 0.0 gets 1 and a point at
                        ' −2.5 gets 2.
                        For FNo_kari = 0 To Cnt - 1
                            For JiPt3 = 0 To N - 1
                                If DL(JiPt3) <= Length(FNo_kari) + 0.0001 Then
                                    bubun(JiPt3) = FNo_kari
                                End If
                            Next
                        Next
                        ' The Mmax point takes MmaxMo(0) directly; other points at or above the
                        ' ground pointer use Cal_Mx地上, and those below use Cal_Mx地中. The distance
                        ' is measured from the ground point and is negative above it, e.g. KL 2.0
                        ' with KL(GNo) 4.5 passes −2.5.
                        For JiPt3 = 0 To N - 1
                            If JiPt3 = N_.MoSn_1m(WKetugo).MmaxNo(0) Then
                                Mo_dummy(JiPt3) = N_.MoSn_1m(WKetugo).MmaxMo(0)
                            ElseIf JiPt3 <= N_.MoSn_1m(WKetugo).GNo Then
                                Mo_dummy(JiPt3) = チャン計算from鋼管式C__.Cal_Mx地上(KL(JiPt3) - KL(N_.MoSn_1m(WKetugo).GNo), H_, Pc_)
                            Else
                                Mo_dummy(JiPt3) = チャン計算from鋼管式C__.Cal_Mx地中(KL(JiPt3) - KL(N_.MoSn_1m(WKetugo).GNo), Bkc_, H_, Pc_)
                            End If
                        Next

                        ' FCnt, N and the per-point section, moment, KL and DL are stored in
                        ' MoSn_1m(0), and XX is reset to 0 for every point.
                        N_.MoSn_1m(WKetugo).FCnt = Cnt
                        N_.MoSn_1m(WKetugo).N = N
                        For JiPt3 = 0 To N - 1
                            N_.MoSn_1m(WKetugo).FNo(JiPt3) = bubun(JiPt3)
                            N_.MoSn_1m(WKetugo).Mo(JiPt3) = Mo_dummy(JiPt3)
                            N_.MoSn_1m(WKetugo).KL(JiPt3) = KL(JiPt3)
                            N_.MoSn_1m(WKetugo).DL(JiPt3) = DL(JiPt3)
                            N_.MoSn_1m(WKetugo).XX(JiPt3) = 0
                        Next
                        ' TugiFNo is the section number at the joint point, or −1 without a joint.
                        ' The third loop uses a value above 0 to stop the segment checks at that
                        ' section.
                        If (N_.継手位置DL < 999.0) Then
                            N_.MoSn_1m(WKetugo).TugiFNo = N_.MoSn_1m(WKetugo).FNo(N_.MoSn_1m(WKetugo).TNo)
                        Else
                            N_.MoSn_1m(WKetugo).TugiFNo = -1
                        End If

                        ' The entry for (KNo, R, 1) is updated before the table is printed and
                        ' before prnモーメント図 is called for this row.
                        KuiDanmenCal(KNo, R, Cno_).Copy(N_)


                        PrintLine(FNumPdt, "$1  L2.pfm")
                        ' The title carries the pitch, e.g. 1.0 prints as '1.0mおきのモーメント'.
                        PrintLine(FNumPdt, "00  " & Format(Kui.MHyouPitch(R), "0.0") & "mおきのモーメント")
                        PrintLine(FNumPdt, "$0  K1mMHF.PFM")
                        PrintLine(FNumPdt, "$H  K1mMHF.PFM")
                        Dim JiPt4 As Integer
                        For JiPt4 = 0 To N - 1
                            PrintLine(FNumPdt, "$0  K1mMHB.PFM")
                            PrintLine(FNumPdt, "00  " & Format(DL(JiPt4), "0.000"))                           'DL
                            PrintLine(FNumPdt, "01  " & Format(KL(JiPt4), "0.000"))                           'KL
                            PrintLine(FNumPdt, "02  " & Format(Mo_dummy(JiPt4), "0.000"))                     'Mo
                            If N_.継手位置DL < 999.0 AndAlso JiPt4 = N_.MoSn_1m(WKetugo).TNo Then
                                PrintLine(FNumPdt, "03  " & "継手位置")
                            End If
                            If JiPt4 = 0 Then
                                PrintLine(FNumPdt, "03  " & "天端高")
                            End If
                            If JiPt4 = N - 1 Then
                                PrintLine(FNumPdt, "03  " & "杭先端")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).SNo Then
                                PrintLine(FNumPdt, "03  " & "設置高")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).GNo Then
                                PrintLine(FNumPdt, "03  " & "地表面")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).PNo Then
                                PrintLine(FNumPdt, "03  " & "H作用位置")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).MmaxNo(0) Then
                                PrintLine(FNumPdt, "03  " & "Mmax")
                            End If
                            PrintLine(FNumPdt, "04  " & Format(bubun(JiPt4) + 1, "0"))
                        Next
                        PrintLine(FNumPdt, "$H")

                        ' The moment diagram for row R is drawn right after that row's table, with
                        ' 0 as the last argument.
                        Mdlモーメント変位図.prnモーメント図(FNumPdt, KNo, R, 0)

                    Next


                    Dim Cno__ As Integer
                    ' Third loop: stress-check inputs for the 腐食後 entry of every row. Cno__ is set
                    ' to 1, so the section properties come from the minimum-Zz searches.
                    For R = 0 To Kui.RetuN - 1
                        Cno__ = 1
                        Dim N_ As Kyo構造体.KuiDanmenPara

                        N_.ini(KuiDanmenCal(KNo, R, Cno__).SouN)
                        N_.Copy(KuiDanmenCal(KNo, R, Cno__)) 'データコピー

                        ' ORyokuAll spans the whole profile, from its first to its last grid
                        ' point, with KuiV as jik1 and the absolute slot-0 Mmax as MmaxAL1.
                        N_.ORyokuAll.LvUp = N_.MoSn_1m(WKetugo).DL(0)
                        N_.ORyokuAll.LvDn = N_.MoSn_1m(WKetugo).DL(N_.MoSn_1m(WKetugo).N - 1)
                        N_.ORyokuAll.jik1 = Kento(KNo).KuiV(Rno)
                        N_.ORyokuAll.MmaxAL1 = Math.Abs(N_.MoSn_1m(WKetugo).MmaxMo(0))
                        ' zktl is sh rounded to 0.001 when Kui.ZakutuPtn is 0; otherwise
                        ' 1/AveBetakCal is added, e.g. sh 3.0 and β 0.4 give 5.500.
                        If Kui.ZakutuPtn = 0 Then
                            N_.ORyokuAll.zktl = Marume.funMarume(N_.sh, 0.001, 0)
                        Else
                            N_.ORyokuAll.zktl = Marume.funMarume(N_.sh + 1 / N_.Beta(Rno).AveBetakCal, 0.001, 0)
                        End If

                        Dim r0, a0, I0, zz0 As Double

                        If Cno__ = 0 Then
                            r0 = N_.d(0)
                            a0 = N_.a(0)
                            I0 = N_.I_(0)
                            zz0 = N_.Zz(0)
                        Else
                            ' Among members up to the first one with TugiTeFlg 1, the one with the
                            ' smallest Zz supplies d, a and I_; because the test is '>=', a later
                            ' member wins a tie.
                            zz0 = 9999999.9999
                            Dim u As Integer
                            For u = 0 To N_.SouN - 1
                                If N_.TugiTeFlg(u) = 1 Then Exit For

                                If zz0 >= N_.Zz(u) Then
                                    zz0 = N_.Zz(u)
                                    r0 = N_.d(u)
                                    a0 = N_.a(u)
                                    I0 = N_.I_(u)
                                End If
                            Next u
                        End If

                        ' r = sqrt(I0 / a0) and lbr = zktl / r, each rounded to 0.001, e.g. I0
                        ' 0.0002 and a0 0.02 give r 0.100, and zktl 5.5 then gives lbr 55.000.
                        N_.ORyokuAll.r = Marume.funMarume(Math.Sqrt(I0 / a0), 0.001, 0)
                        N_.ORyokuAll.lbr = Marume.funMarume(N_.ORyokuAll.zktl / N_.ORyokuAll.r, 0.001, 0)

                        N_.ORyokuAll.a = a0
                        N_.ORyokuAll.zzz = zz0

                        ' Jo.Kento方法 0, 1 or 2 selects set_strs, set_strs_hs_H19 or
                        ' set_strs_hs_H30, each with flag 0 and Kui.KuiPtn1(R); any other value
                        ' calls none of them.
                        If Jo.Kento方法 = 0 Then
                            Call set_strs(Jou, R, N_.ORyokuAll, 0, Kui.KuiPtn1(R))
                        ElseIf Jo.Kento方法 = 1 Then
                            Call set_strs_hs_H19(Jou, R, N_.ORyokuAll, 0, Kui.KuiPtn1(R))
                        ElseIf Jo.Kento方法 = 2 Then
                            Call set_strs_hs_H30(Jou, R, N_.ORyokuAll, 0, Kui.KuiPtn1(R))
                        End If

                        ' Segment count: FCnt, or only the sections above the joint when TugiFNo >
                        ' 0. For example, FCnt 3 with the joint in section 2 checks sections 0 and
                        ' 1; a joint in section 0 gives TugiFNo 0, so all FCnt sections are
                        ' checked.
                        N_.ORyoku1Num = N_.MoSn_1m(WKetugo).FCnt
                        If N_.MoSn_1m(WKetugo).TugiFNo > 0 Then
                            N_.ORyoku1Num = N_.MoSn_1m(WKetugo).TugiFNo
                        End If


                        Dim u2 As Integer
                        ' For segment u2, LvUp is the level of the first grid point in section u2.
                        ' LvDn is the level of the first point in section u2 + 1, or of the last
                        ' grid point when there is none, so neighbouring segments share their
                        ' boundary level.
                        For u2 = 0 To N_.ORyoku1Num - 1
                            Dim u3 As Integer
                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1              '危険断面の算定
                                If N_.MoSn_1m(WKetugo).FNo(u3) = u2 Then
                                    N_.ORyoku1(u2).LvUp = N_.MoSn_1m(WKetugo).DL(u3)
                                    Exit For
                                End If
                            Next u3

                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1
                                If N_.MoSn_1m(WKetugo).FNo(u3) = u2 + 1 Then  '1個先を取得
                                    N_.ORyoku1(u2).LvDn = N_.MoSn_1m(WKetugo).DL(u3)
                                    Exit For
                                ElseIf u3 = N_.MoSn_1m(WKetugo).N - 1 Then
                                    N_.ORyoku1(u2).LvDn = N_.MoSn_1m(WKetugo).DL(u3)
                                End If
                            Next u3

                            N_.ORyoku1(u2).jik1 = Kento(KNo).KuiV(Rno)
                            Dim M As Double
                            M = 0

                            '区間内の最大曲げモーメントを算定
                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1
                                ' The segment moment is the largest |Mo| among points whose level
                                ' lies between LvDn and LvUp with 0.0001 tolerance. MmaxAL1 is
                                ' assigned only inside this test, so a segment with no such point
                                ' keeps the value it had when copied.
                                If (N_.MoSn_1m(WKetugo).DL(u3) <= N_.ORyoku1(u2).LvUp + 0.0001) And (N_.ORyoku1(u2).LvDn - 0.0001 <= N_.MoSn_1m(WKetugo).DL(u3)) Then

                                    If M < Math.Abs(N_.MoSn_1m(WKetugo).Mo(u3)) Then M = Math.Abs(N_.MoSn_1m(WKetugo).Mo(u3))

                                    N_.ORyoku1(u2).MmaxAL1 = M

                                End If
                            Next u3

                            If Kui.ZakutuPtn = 0 Then
                                N_.ORyoku1(u2).zktl = Marume.funMarume(N_.sh, 0.001, 0)
                            Else
                                N_.ORyoku1(u2).zktl = Marume.funMarume(N_.sh + 1 / N_.Beta(Rno).AveBetakCal, 0.001, 0)
                            End If
                            Dim r0_, a0_, I0_, zz0_ As Double

                            If Cno__ = 0 Then
                                r0_ = N_.d(0)
                                a0_ = N_.a(0)
                                I0_ = N_.I_(0)
                                zz0_ = N_.Zz(0)
                            Else
                                ' Segment properties come from the smallest-Zz member whose range
                                ' Lv下限 … Lv上限 overlaps the segment. A member is passed over when
                                ' its Lv下限 is above LvUp, or when LvDn is above its Lv上限, both
                                ' with 0.0001 tolerance.
                                zz0_ = 9999999.9999
                                Dim u As Integer
                                For u = 0 To N_.SouN - 1
                                    If N_.Lv下限(u) + 0.0001 > N_.ORyoku1(u2).LvUp Then
                                    ElseIf N_.ORyoku1(u2).LvDn + 0.0001 > N_.Lv上限(u) Then
                                    Else
                                        If zz0_ >= N_.Zz(u) Then
                                            zz0_ = N_.Zz(u)
                                            r0_ = N_.d(u)
                                            a0_ = N_.a(u)
                                            I0_ = N_.I_(u)
                                        End If
                                    End If
                                Next u
                                ' If no member overlapped, zz0_ is still at its 9999999.9999 start
                                ' value, and member 0 supplies the properties instead.
                                If zz0_ > 9999999.0# Then
                                    zz0_ = N_.Zz(0)
                                    r0_ = N_.d(0)
                                    a0_ = N_.a(0)
                                    I0_ = N_.I_(0)
                                End If
                            End If

                            N_.ORyoku1(u2).r = Marume.funMarume(Math.Sqrt(I0_ / a0_), 0.001, 0)
                            N_.ORyoku1(u2).lbr = Marume.funMarume(N_.ORyoku1(u2).zktl / N_.ORyoku1(u2).r, 0.001, 0)

                            N_.ORyoku1(u2).a = a0_
                            N_.ORyoku1(u2).zzz = zz0_

                            If Jo.Kento方法 = 0 Then
                                Call set_strs(Jou, R, N_.ORyoku1(u2), 0, Kui.KuiPtn1(R))
                            ElseIf Jo.Kento方法 = 1 Then
                                Call set_strs_hs_H19(Jou, R, N_.ORyoku1(u2), 0, Kui.KuiPtn1(R))
                            ElseIf Jo.Kento方法 = 2 Then
                                Call set_strs_hs_H30(Jou, R, N_.ORyoku1(u2), 0, Kui.KuiPtn1(R))
                            End If
                        Next

                        ' The joint check runs only when PrnKui.TugiteUmu1(R) is 1. The single
                        ' point TNo gives both levels and the moment; zktl is 0, so lbr also comes
                        ' out 0.
                        If PrnKui.TugiteUmu1(R) = 1 Then
                            N_.OryokuTugi.jik1 = Kento(KNo).KuiV(Rno)
                            Dim u3 As Integer
                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1              '危険断面の算定
                                If u3 = N_.MoSn_1m(WKetugo).TNo Then
                                    N_.OryokuTugi.LvUp = N_.MoSn_1m(WKetugo).DL(u3)
                                    N_.OryokuTugi.LvDn = N_.MoSn_1m(WKetugo).DL(u3)
                                    N_.OryokuTugi.MmaxAL1 = Math.Abs(N_.MoSn_1m(WKetugo).Mo(u3))
                                    Exit For
                                End If
                            Next u3

                            N_.OryokuTugi.zktl = 0
                            Dim u As Integer = 0
                            ' The joint's member is the first one whose TugiTeFlg is 1; its d, a,
                            ' I_ and Zz replace the whole-pile values held in r0, a0, I0 and zz0.
                            For u = 0 To N_.SouN - 1
                                If N_.TugiTeFlg(u) = 1 Then Exit For
                            Next u

                            ' These reuse the whole-pile variables; ORyokuAll was already filled
                            ' from them earlier in this iteration.
                            r0 = N_.d(u)
                            a0 = N_.a(u)
                            I0 = N_.I_(u)
                            zz0 = N_.Zz(u)

                            N_.OryokuTugi.r = Marume.funMarume(Math.Sqrt(I0 / a0), 0.001, 0)
                            N_.OryokuTugi.lbr = Marume.funMarume(N_.OryokuTugi.zktl / N_.OryokuTugi.r, 0.001, 0)

                            N_.OryokuTugi.a = a0
                            N_.OryokuTugi.zzz = zz0

                            If Jo.Kento方法 = 0 Then
                                ' The joint passes flag 1 and Kui.KuiPtn2(R), whereas the
                                ' whole-pile and segment checks pass 0 and KuiPtn1(R).
                                Call set_strs(Jou, R, N_.OryokuTugi, 1, Kui.KuiPtn2(R))
                            ElseIf Jo.Kento方法 = 1 Then
                                Call set_strs_hs_H19(Jou, R, N_.OryokuTugi, 1, Kui.KuiPtn2(R))
                            ElseIf Jo.Kento方法 = 2 Then
                                Call set_strs_hs_H30(Jou, R, N_.OryokuTugi, 1, Kui.KuiPtn2(R))
                            End If

                        End If
                        ' Copying back stores ORyokuAll, ORyoku1, ORyoku1Num and OryokuTugi for
                        ' the printing below.
                        KuiDanmenCal(KNo, R, Cno__).Copy(N_)
                    Next

                    PrintLine(FNumPdt, "$N2 応力の算定")
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "応力の算定")
                    If Jo.Kento方法 = 2 Then PrintLine(FNumPdt, "$0  L1.pfm") : PrintLine(FNumPdt, "$0  L1.pfm") : PrintLine(FNumPdt, "00  " & "γ$SR$Z = " & Format(BubunH30Ku_Ou(Kento(KNo).Jou).GR, "0.00") & ", γ$SS$Z = " & Format(BubunH30Ku_Ou(Kento(KNo).Jou).GS, "0.00") & ", m = " & Format(BubunH30Ku_Ou(Kento(KNo).Jou).MM, "0.00"))
                    ' With Kui.OuryokuPtn 0, a single table is printed from every row's ORyokuAll
                    ' with code 100. Otherwise one table is printed per segment index, passing the
                    ' index itself as the code.
                    If Kui.OuryokuPtn = 0 Then
                        Dim D_ck(Kui.RetuN - 1) As Kyo構造体.応力Para
                        Dim Cno_ck As Integer
                        Cno_ck = 1
                        For R = 0 To Kui.RetuN - 1
                            D_ck(R).ini()
                            D_ck(R).Copy(KuiDanmenCal(KNo, R, Cno_ck).ORyokuAll)
                        Next
                        Call PrnKui.Prn応力(KNo, 100, D_ck, FNumPdt)
                    Else

                        Dim D_ck(Kui.RetuN - 1) As Kyo構造体.応力Para
                        Dim Cno_ck As Integer
                        Cno_ck = 1

                        Dim siz As Integer
                        ' siz is the largest ORyoku1Num over the rows. For example, 2 and 3 give
                        ' tables for indices 0, 1 and 2, and the first row's ORyoku1(2) is copied
                        ' as it stands.
                        siz = 0

                        For R = 0 To Kui.RetuN - 1
                            If siz < KuiDanmenCal(KNo, R, Cno_ck).ORyoku1Num Then
                                siz = KuiDanmenCal(KNo, R, Cno_ck).ORyoku1Num
                            End If
                        Next

                        Dim eiv As Integer
                        ' Each table gathers the same segment index from every row into D_ck
                        ' before the print call.
                        For eiv = 0 To siz - 1
                            For R = 0 To Kui.RetuN - 1
                                D_ck(R).ini()
                                D_ck(R).Copy(KuiDanmenCal(KNo, R, Cno_ck).ORyoku1(eiv))
                            Next
                            ' The print call is made once per segment after every row is
                            ' filled. A return of −2 marks each row's segment result with Hnt = −1.
                            If (CInt(PrnKui.Prn応力(KNo, eiv, D_ck, FNumPdt)) = -2) Then
                                For R = 0 To Kui.RetuN - 1
                                    KuiDanmenCal(KNo, R, Cno_ck).ORyoku1(eiv).Hnt = -1
                                Next
                            End If
                        Next
                    End If

                    ' When PrnKui.TugiteUmuA() is 1, a joint table is printed from each row's
                    ' OryokuTugi with code 1000.
                    If PrnKui.TugiteUmuA() = 1 Then
                        Dim D_Tugi(Kui.RetuN - 1) As Kyo構造体.応力Para
                        Dim Cno_Tugi As Integer
                        Cno_Tugi = 1
                        For R = 0 To Kui.RetuN - 1
                            D_Tugi(R).ini()
                            D_Tugi(R).Copy(KuiDanmenCal(KNo, R, Cno_Tugi).OryokuTugi)
                        Next
                        Call PrnKui.Prn応力(KNo, 1000, D_Tugi, FNumPdt)
                    End If

                End If

            Next
            FileClose(FNumPdt)
NXTKno:
        Next

        Prn検討ケース毎の算定チャン = 0
    End Function


    ''' <summary>
    ''' Writes the summary FNeire.pdt. Each active case gets one NeireALLHB row with its name,
    ''' KisoNeireBuhin from the 腐食後 entry's NeireL(0), the larger of the two stored Xbetak(0)
    ''' values, and OK only when both values are at most KisoNeireBuhin. The flags are recomputed
    ''' here from Xbetak(0), and the stored NeireHnt is not read. Returns 0.
    ''' </summary>
    Function Prn根入れ長の検討CS()

        Dim FNumPdt As Integer
        FNumPdt = FreeFile()
        FileOpen(FNumPdt, Kyo_PATH & "\FNeire.pdt", OpenMode.Output)
        PrintLine(FNumPdt, "根入れ部の検討")
        PrintLine(FNumPdt, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
        PrintLine(FNumPdt, "$M1 根入れ長の検討")
        PrintLine(FNumPdt, "$1  L1.pfm")
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "$0  NeireALLHF.PFM")

        Dim KNo As Integer
        Dim Rno, Cno As Integer
        ' Rno stays 0 and is used as the second (row) index of KuiDanmenCal, so only row 0 is
        ' summarised.
        Rno = 0
        For KNo = 0 To 9

            If Kento(KNo).Sw <> 0 Then

                PrintLine(FNumPdt, "$0  NeireALLHB.PFM")
                PrintLine(FNumPdt, "00  " & Kento(KNo).Name)

                '杭の根入れ長
                Dim KisoNeireBuhin As Double

                ' Both corrosion states are compared against this one 腐食後 value.
                KisoNeireBuhin = KuiDanmenCal(KNo, Rno, 1).NeireL(0)

                Dim NeireL() As Double
                NeireL = New Double(1) {}
                Dim NeireHnt() As Integer
                NeireHnt = New Integer(1) {}

                For Cno = 0 To 1

                    ' The length comes from Xbetak(0) as stored by the CS functions; for a
                    ' zero-force case that is the full CS(0).len.
                    NeireL(Cno) = KuiDanmenCal(KNo, Rno, Cno).Xbetak(0)

                    If KisoNeireBuhin >= NeireL(Cno) Then
                        NeireHnt(Cno) = 1
                    Else
                        NeireHnt(Cno) = 0
                    End If


                Next
                PrintLine(FNumPdt, "01  " & Format(KisoNeireBuhin, "0.000"))
                PrintLine(FNumPdt, "02  " & Format(Math.Max(NeireL(0), NeireL(1)), "0.000"))
                ' Both flags must be 1 for OK, e.g. KisoNeireBuhin 12.0 with lengths 11.5 and 12.3
                ' prints 12.300 and OUT.
                If NeireHnt(0) * NeireHnt(1) = 1 Then
                    PrintLine(FNumPdt, "03  " & "OK")
                Else
                    PrintLine(FNumPdt, "03  " & "OUT")
                End If
            End If

        Next

        FileClose(FNumPdt)

        Prn根入れ長の検討CS = 0
    End Function


    ''' <summary>
    ''' Prints the load table for case KNo. Every Q(KNo, Qno) with N ≥ 1 for Qno 0 to 20 gets one
    ''' HENKEI2 block per record, followed by a ΣQ row showing the ZQ argument, an optional note on
    ''' reduced passive pressure, and an optional PdwHosoku table. The total is not summed here; the
    ''' caller passes it in. Returns 0.
    ''' </summary>
    Function QHyou(ByVal KNo As Integer, ByVal RetuN As Integer, ByVal ZQ As Double, ByVal FNumPdt As Integer)

        PrintLine(FNumPdt, "$1  L1.pfm")
        PrintLine(FNumPdt, "$H  HENKEI1.PFM")
        PrintLine(FNumPdt, "$0  HENKEI1.PFM")
        Dim JikuLabel As Integer
        JikuLabel = 0
        Dim Qno As Integer
        For Qno = 0 To 20
            ' The Kento(KNo).Sw test is the same for every Qno; for an inactive case every group
            ' is skipped, but the ΣQ row is still written.
            If Kento(KNo).Sw <> 0 Then
                If Q(KNo, Qno).N >= 1 Then
                    Dim z As Integer
                    For z = 0 To Q(KNo, Qno).N - 1
                        ' The last record of a group uses the '/F' form, e.g. a group with N = 3
                        ' prints HENKEI2, HENKEI2, HENKEI2.PFM/F.
                        If z = Q(KNo, Qno).N - 1 Then
                            PrintLine(FNumPdt, "$0  HENKEI2.PFM/F")
                        Else
                            PrintLine(FNumPdt, "$0  HENKEI2.PFM")
                        End If
                        Dim Txt As String : Txt = ""
                        ' The group name goes only on its first record; Qno values without a name,
                        ' such as 0, 1 or 4, print an empty label.
                        If z = 0 Then
                            If Qno = 2 Then Txt = "慣性力"
                            If Qno = 3 Then Txt = "主働土圧"
                            If Qno = 5 Then Txt = "受働土圧"
                            If Qno = 7 Then Txt = "波圧"
                            If Qno = 9 Then Txt = "静水圧"
                            If Qno = 10 Then Txt = "動水圧"
                            If Qno = 11 Then Txt = "他外力集中1"
                            If Qno = 12 Then Txt = "他外力集中2"
                            If Qno = 13 Then Txt = "他外力集中3"
                            If Qno = 14 Then Txt = "他外力集中4"
                            If Qno = 15 Then Txt = "他外力集中5"
                            If Qno = 16 Then Txt = "他外力分布1"
                            If Qno = 17 Then Txt = "他外力分布2"
                            If Qno = 18 Then Txt = "他外力分布3"
                            PrintLine(FNumPdt, "00  " & Txt)
                        End If
                        PrintLine(FNumPdt, "10  " & CStr(z + 1))
                        ' JikuLabel turns on when a Qno 5 group is printed while Doa.TeigenSw is
                        ' 2. The note below then shows Doa.TeigenRitu to one decimal, e.g. 50.0%.
                        If Qno = 5 And Doa.TeigenSw = 2 Then JikuLabel = 1
                        PrintLine(FNumPdt, "01  " & Format(Q(KNo, Qno).PH(z), "0.000"))
                        PrintLine(FNumPdt, "02  " & Format(Q(KNo, Qno).hh(z), "0.000"))
                        PrintLine(FNumPdt, "03  " & Format(Q(KNo, Qno).Rh, "0.000"))
                        PrintLine(FNumPdt, "04  " & Format(Q(KNo, Qno).dd(z), "0.000"))
                        PrintLine(FNumPdt, "05  " & Format(Q(KNo, Qno).d2(z), "0.000"))
                        PrintLine(FNumPdt, "06  " & Format(Q(KNo, Qno).Qq(z), "0.000"))
                    Next z
                End If
            End If
        Next
        ' The closing row uses the '/F' form and fills only field 00 with ΣQ and field 06 with ZQ.
        PrintLine(FNumPdt, "$0  HENKEI2.PFM/F")
        PrintLine(FNumPdt, "00  ΣQ")
        PrintLine(FNumPdt, "06  " & Format(ZQ, "0.000"))
        PrintLine(FNumPdt, "$H")
        If JikuLabel = 1 Then
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00   受働土圧のHは計算値を" & Format(Doa.TeigenRitu, "0.0") & "%に低減した値を用いる")
        End If
        ' The supplementary table needs more than one record both in Q(KNo, 10) and in
        ' PdwHosoku(KNo). It lists y and Pdw for each PdwHosoku entry and ends, like the main
        ' table, with the '/F' form.
        If Q(KNo, 10).N > 1 And PdwHosoku(KNo).N > 1 Then
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00   動水圧補足表 (H=1/2・pdw・Δy)")
            PrintLine(FNumPdt, "$H  HENKEI1D.PFM")
            PrintLine(FNumPdt, "$0  HENKEI1D.PFM")
            Dim H As Integer
            For H = 0 To PdwHosoku(KNo).N - 1
                If H = PdwHosoku(KNo).N - 1 Then
                    PrintLine(FNumPdt, "$0  HENKEI2D.PFM/F")
                Else
                    PrintLine(FNumPdt, "$0  HENKEI2D.PFM")
                End If
                PrintLine(FNumPdt, "00  " & Format(PdwHosoku(KNo).y(H), "0.000"))
                PrintLine(FNumPdt, "01  " & Format(PdwHosoku(KNo).Pdw(H), "0.000"))
            Next
            PrintLine(FNumPdt, "$H")
        End If

        QHyou = 0
    End Function

    ''' <summary>
    ''' For every row and both corrosion states of case KNo, computes and prints the displacement
    ''' check for pass WTSw; both callers here pass Rno while it is 0. For each pair it gathers E,
    ''' I, β, KuiY, KuiH and the spacing, calls Chan_変位, prints inputs and results, and stores them
    ''' in Henni(WTSw). Returns 0.
    ''' </summary>
    Function Prn変位量チャン(ByVal KNo As Integer, ByVal WTSw As Integer, ByVal FNumPdt As Integer)

        Dim KuStr(1) As String
        KuStr(0) = "腐食前"
        KuStr(1) = "腐食後"
        PrintLine(FNumPdt, "$1  L1.pfm")
        ' Jo.KisoPtn 1 prints pile wording and the Y_HENI11 form; any other value uses the
        ' sheet-pile title and Y_HENI11Y.
        If Jo.KisoPtn = 1 Then
            PrintLine(FNumPdt, "00  " & "杭変位量")
        Else
            PrintLine(FNumPdt, "00  " & "矢板変位量")
        End If
        If Jo.KisoPtn = 1 Then
            PrintLine(FNumPdt, "$0  Y_HENI11.PFM    HENI_Z.PZK")
        Else
            PrintLine(FNumPdt, "$0  Y_HENI11Y.PFM   HENI_Z.PZK")
        End If

        If Jo.Kento方法 = 1 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01   ※ 変位量の算定については特性値で行っております")
        End If

        Dim C As Integer
        Dim elm As New Kyo構造体.KuiDanmenPara
        Dim Kankaku As Double, E As Double
        Dim R As Integer
        For R = 0 To Kui.RetuN - 1
            For C = 0 To 1
                ' elm is resized to the entry's SouN and refilled on each pass, then copied back
                ' once its Henni fields are set.
                elm.ini(KuiDanmenCal(KNo, R, C).SouN)
                elm.Copy(KuiDanmenCal(KNo, R, C))
                Kankaku = Kui.FnlJyudanKankaku
                ' The modulus comes from the row's YoungKui entry. For KisoPtn 2 it
                ' comes from the sheet-pile modulus instead.
                E = Kui.YoungKui(R) * 100
                If Jo.KisoPtn = 2 Then      '矢板の場合
                    E = Yaita.YanguK * 100
                End If
                Dim i0 As Double
                ' 腐食前 takes I_ of member 0. 腐食後 takes I_ of the member with the smallest Zz before
                ' the first TugiTeFlg 1, as in the stress inputs.
                If C = 0 Then
                    i0 = elm.I_(0)
                Else
                    Dim zz0 As Double
                    zz0 = 9999999.9999
                    Dim u As Integer
                    For u = 0 To elm.SouN - 1
                        If elm.TugiTeFlg(u) = 1 Then Exit For

                        If zz0 >= elm.Zz(u) Then
                            zz0 = elm.Zz(u)
                            i0 = elm.I_(u)
                        End If
                    Next u
                End If

                ' i0 is multiplied by 10^8; likewise β is multiplied by 0.01, KuiY by 100 and E by
                ' 100 before the call. The printout divides each back, e.g. AveBetakCal 0.4 goes
                ' in as 0.004 and prints as 0.400000.
                i0 = i0 * 10 ^ 8

                Dim kankei_k As Double
                kankei_k = elm.Beta(WTSw).AveBetakCal * 0.01
                Dim Kuiy As Double, KuiH As Double
                Kuiy = Kento(KNo).KuiY(WTSw) * 100
                KuiH = Kento(KNo).KuiH(WTSw)
                Dim Q_ As Double, BBB_ As Double, AAA_ As Double, SS0_ As Double, SS As Double, Ks As Double, Kt As Double
                Q_ = 0.0#
                BBB_ = 0.0#
                AAA_ = 0.0#
                SS0_ = 0.0#
                SS = 0.0#
                Ks = 0.0#
                Kt = 0.0#
                Dim ret As Integer
                ' Chan_変位 returns the verdict and fills Q_, BBB_, AAA_, SS0_, SS, Ks and Kt
                ' through its arguments; all seven are zeroed before each call.
                ret = C型S型計算from鋼管式C__.Chan_変位(KNo, E, i0, kankei_k, Kuiy, KuiH, Kankaku, Q_, BBB_, AAA_, SS0_, SS, Ks, Kt)
                ' QHyou runs only once, for row 0 in the 腐食前 state, after the first Chan_変位 call,
                ' because its total row shows that call's Q_.
                If R = 0 And C = 0 Then
                    QHyou(KNo, R, Q_, FNumPdt)
                End If

                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$R  17")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "00  " & KuStr(C))
                PrintLine(FNumPdt, "$0  Y_HENI31.PFM")
                PrintLine(FNumPdt, "50  " & Format(Q_, "0.000"))
                If Jo.KisoPtn = 1 Then
                    PrintLine(FNumPdt, "60  " & "縦断方向間隔")
                Else
                    PrintLine(FNumPdt, "60  " & "矢板負担幅  ")
                End If
                PrintLine(FNumPdt, "51  " & Format(Kankaku, "0.000"))
                PrintLine(FNumPdt, "00  " & Format(kankei_k * 100, "0.000000"))
                PrintLine(FNumPdt, "01  " & Format(Kuiy / 100, "0.000"))
                PrintLine(FNumPdt, "02  " & Format(KuiH, "0.000"))
                PrintLine(FNumPdt, "98  " & Format(E / 100.0, "0.000"))
                PrintLine(FNumPdt, "03  " & Format(i0, "0"))
                PrintLine(FNumPdt, "04  " & Format(SS0_, "0.000"))
                PrintLine(FNumPdt, "07  " & Format(BBB_, "0.000"))
                PrintLine(FNumPdt, "05  " & Format(AAA_ / 100.0, "0.000"))
                PrintLine(FNumPdt, "06  " & Format(SS, "0.000"))
                PrintLine(FNumPdt, "08  " & Format(Ks, "0.000"))
                PrintLine(FNumPdt, "09  " & Format(Kt, "0.000"))
                PrintLine(FNumPdt, "12  " & Format(Kui.Henni(Kento(KNo).Jou), "0.000"))

                ' A return of 1 prints '≦' and OK, and any other value prints '＞' and OUT; the
                ' same value is stored in Henni(WTSw).Hnt.
                If ret = 1 Then
                    PrintLine(FNumPdt, "11  " & "≦")
                    PrintLine(FNumPdt, "13  " & "OK")
                Else
                    PrintLine(FNumPdt, "11  " & "＞")
                    PrintLine(FNumPdt, "13  " & "OUT")
                End If

                ' Mapping into Henni: Hnt = ret, Dlt1 = SS0_, Dlt2 = SS, Dlt3 = Ks, ZDlt = Kt, ZQ
                ' = Q_, Q0 = BBB_ and Rh = AAA_/100. These are the same Henni fields the CS
                ' functions print, e.g. Dlt1 under key 00.
                elm.Henni(WTSw).Hnt = ret
                elm.Henni(WTSw).Dlt1 = SS0_
                elm.Henni(WTSw).Dlt2 = SS
                elm.Henni(WTSw).Dlt3 = Ks
                elm.Henni(WTSw).ZDlt = Kt
                elm.Henni(WTSw).ZQ = Q_
                elm.Henni(WTSw).Q0 = BBB_
                elm.Henni(WTSw).Rh = AAA_ / 100
                KuiDanmenCal(KNo, R, C).Copy(elm)
            Next
        Next


        Prn変位量チャン = 0
    End Function


    ''' <summary>
    ''' Sheet-pile version of Prn検討ケース毎の算定チャン, with the same three-loop moment and stress work,
    ''' writing the same ECaseCN&lt;KNo&gt;.pdt names. Prn矢板の算定 replaces the pile data section, and
    ''' the moment section opens with '$0' or '$1' depending on Jo.Kento方法. set_strs_Yaita replaces
    ''' the three method-specific calls, and printing uses Prn応力Yaita. No joint check is built.
    ''' Returns 0.
    ''' </summary>
    Function Prn検討ケース毎の算定チャン_矢板()

        Dim Fnum_Start As Integer       '面積表の頭数
        Fnum_Start = 1

        Dim ttl(5) As String
        Dim i1 As Integer
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2 Then
            For i1 = 0 To 5
                ttl(i1) = ""
            Next
        Else
            For i1 = 0 To 5
                ttl(i1) = (i1 + 1) & "列目"
            Next
        End If

        ' As in the pile version, every profile goes to MoSn_1m(0).
        Dim WKetugo As Integer
        WKetugo = 0

        Dim KuStr(1) As String
        KuStr(0) = "腐食前"
        KuStr(1) = "腐食後"

        Dim KNo As Integer
        For KNo = 0 To 9
            If Kento(KNo).Sw = 0 Then GoTo NXTKno
            Dim FNumPdt As Integer
            FNumPdt = FreeFile()
            Dim Jou As Integer
            Jou = Kento(KNo).Jou
            FileOpen(FNumPdt, Kyo_PATH & "\ECaseCN" & KNo & ".pdt", OpenMode.Output)
            PrintLine(FNumPdt, "矢板の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
            Call Prn矢板の算定(FNumPdt, KNo, Fnum_Start)
            Dim Rno As Integer
            For Rno = 0 To 1

                If Rno = 0 Then
                    PrintLine(FNumPdt, "$M1  根入れ長及び変位量の算定")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                Else
                    PrintLine(FNumPdt, "$M1  矢板応力の算定")
                    PrintLine(FNumPdt, "$1  L1.pfm")

                End If

                Dim KyoPtn As Integer

                KyoPtn = 1
                ' KyoPtn only reaches PrnBeta and Prn根入れ長; the moment and stress work below runs
                ' regardless.
                If (Jo.Kento方法 = 0) And (Rno = 1) Then KyoPtn = 0

                Call PrnKui.PrnBeta(KyoPtn, KNo, Rno, FNumPdt)

                If Rno = 0 Then

                    ' Displacements for every row and state are stored in Henni(0) here, before
                    ' the embedment-length section is printed.
                    Call Prn変位量チャン(KNo, Rno, FNumPdt)

                    Call PrnKui.Prn根入れ長(KyoPtn, KNo, Rno, FNumPdt)

                Else
                    Dim Length() As Double
                    Dim KisoLength() As Double
                    ReDim Length(10), KisoLength(10)
                    Dim no As Integer
                    For no = 0 To 10
                        Length(no) = 0
                        KisoLength(no) = 0
                    Next no

                    ' The moment section starts with '$0 L1.pfm' when Jo.Kento方法 is 0 and '$1
                    ' L1.pfm' otherwise; the pile version always uses '$1'.
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, "$0  L1.pfm")
                    Else
                        PrintLine(FNumPdt, "$1  L1.pfm")
                    End If
                    PrintLine(FNumPdt, "00  " & "曲げモーメント")
                    PrintLine(FNumPdt, "$0  WS_CYAN03.PFM   WS_CYAN03.PZK")
                    PrintLine(FNumPdt, "$0  L3.pfm")
                    PrintLine(FNumPdt, "01  " & "最大曲げモーメント")
                    Dim R, C As Integer
                    ' First loop: maximum moment and level for every row and both states, stored
                    ' in slot 0 and mirrored to slot 2.
                    For R = 0 To Kui.RetuN - 1
                        For C = 0 To 1
                            PrintLine(FNumPdt, "$0  L1.pfm")
                            PrintLine(FNumPdt, "00    " & KuStr(C))

                            Dim N_ As Kyo構造体.KuiDanmenPara
                            Dim Bkc_, H_, Pc_, Mmaxm, Mmaxlm As Double

                            N_.ini(KuiDanmenCal(KNo, R, C).SouN)
                            N_.Copy(KuiDanmenCal(KNo, R, C)) 'データコピー
                            Bkc_ = N_.Beta(Rno).AveBetakCal
                            H_ = Kento(KNo).KuiH(Rno)

                            ' Pc_ is KuiY over the cosine of the row's inclination, rounded to
                            ' 0.001.
                            Pc_ = Marume.funMarume(Kento(KNo).KuiY(Rno) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            Call チャン計算from鋼管式C__.Cal_Mmaxlm(Bkc_, H_, Pc_, Mmaxm, Mmaxlm)
                            PrintLine(FNumPdt, "$0  WS_CYAN31.PFM   WS_CYAN31.PZK")
                            PrintLine(FNumPdt, "00  " & Format(Bkc_, "0.000000"))
                            PrintLine(FNumPdt, "01  " & Format(H_, "0.000"))
                            PrintLine(FNumPdt, "02  " & Format(Pc_, "0.000"))
                            PrintLine(FNumPdt, "03  " & Format(Mmaxm, "0.000000"))
                            PrintLine(FNumPdt, "04  " & Format(Mmaxlm, "0.000"))
                            N_.MoSn_1m(WKetugo).MmaxSw(0) = 1
                            ' The maximum lies Mmaxm below 地表面DL, e.g. 0.500 − 1.250 = −0.750.
                            N_.MoSn_1m(WKetugo).MmaxDL(0) = N_.地表面DL - Mmaxm
                            N_.MoSn_1m(WKetugo).MmaxMo(0) = Mmaxlm

                            N_.MoSn_1m(WKetugo).MmaxSw(1) = 0
                            N_.MoSn_1m(WKetugo).MmaxSw(2) = N_.MoSn_1m(WKetugo).MmaxSw(0)
                            N_.MoSn_1m(WKetugo).MmaxDL(2) = N_.MoSn_1m(WKetugo).MmaxDL(0)
                            N_.MoSn_1m(WKetugo).MmaxMo(2) = N_.MoSn_1m(WKetugo).MmaxMo(0)

                            KuiDanmenCal(KNo, R, C).Copy(N_)
                        Next
                    Next
                    Dim Cno_ As Integer
                    ' Second loop: the moment profile for the 腐食後 entry of each row only.
                    For R = 0 To Kui.RetuN - 1
                        Cno_ = 1
                        Dim N_ As Kyo構造体.KuiDanmenPara
                        Dim Bkc_, H_, Pc_ As Double, jl_ As Double

                        N_.ini(KuiDanmenCal(KNo, R, Cno_).SouN)
                        N_.Copy(KuiDanmenCal(KNo, R, Cno_)) 'データコピー
                        Bkc_ = N_.Beta(Rno).AveBetakCal
                        H_ = Kento(KNo).KuiH(Rno)

                        Pc_ = Marume.funMarume(Kento(KNo).KuiY(Rno) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                        ' jl_ sits KuiY above 地表面DL and joins the grid only when it is not above
                        ' TenbaLv.
                        jl_ = N_.地表面DL + Kento(KNo).KuiY(Rno) '地表面に作用した増分量Δｙ

                        Dim bubun(999) As Integer, Cnt As Integer
                        Dim DL(999) As Double
                        Dim KL(999) As Double
                        Dim Mo_dummy(999) As Double
                        Dim JiPt As Integer
                        ' FNoCnt supplies Cnt and the section levels Length, which later become
                        ' grid points and number the sections of each point.
                        Call N_.FNoCnt(TenbaLv, Cnt, Length)

                        For no = 0 To Cnt - 1
                            If no = Cnt - 1 Then
                                KisoLength(no) = N_.杭先端DL
                            Else
                                KisoLength(no) = Length(no + 1)
                            End If

                        Next no

                        Dim N As Integer
                        N = 0
                        Dim Jikd As Double
                        Jikd = Kui.MHyouPitch(R)
                        ' The regular grid runs from TenbaLv in steps of MHyouPitch(R) along the
                        ' axis, and the first point at or below the tip is clamped to 杭先端DL.
                        For JiPt = 0 To DL.Length - 1
                            KL(JiPt) = Jikd * JiPt
                            DL(JiPt) = Marume.funMarume(TenbaLv - KL(JiPt) * Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            If DL(JiPt) <= N_.杭先端DL + 0.0001 Then
                                DL(JiPt) = N_.杭先端DL
                                KL(JiPt) = Marume.funMarume(Math.Abs(DL(JiPt) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                                N = N + 1
                                Exit For
                            End If
                            N = N + 1
                        Next JiPt
                        ' Same search-and-shift insertion as the pile version: no insert when a
                        ' point already matches within 0.0001; otherwise the target goes before
                        ' the first lower point.
                        Dim AR As Integer
                        Dim ar1 As Integer
                        AR = 0
                        For JiPt = 0 To N - 1
                            If Math.Abs(N_.地表面DL - DL(JiPt)) < 0.0001 Then
                                AR = 1
                                ar1 = JiPt
                                Exit For
                            End If
                            If N_.地表面DL > DL(JiPt) Then
                                ar1 = JiPt
                                Exit For
                            End If
                        Next JiPt
                        If AR = 0 Then
                            N = N + 1
                            Dim JiPt2 As Integer
                            For JiPt2 = N - 1 To ar1 + 1 Step -1
                                DL(JiPt2) = DL(JiPt2 - 1)
                                KL(JiPt2) = KL(JiPt2 - 1)
                            Next
                            DL(ar1) = N_.地表面DL
                            KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                        End If

                        ' When jl_ is above TenbaLv it is not inserted, and PNo is then not set by
                        ' the pointer loop.
                        If jl_ <= TenbaLv + 0.0001 Then
                            AR = 0
                            For JiPt = 0 To N - 1
                                If Math.Abs(jl_ - DL(JiPt)) < 0.0001 Then
                                    AR = 1
                                    ar1 = JiPt
                                    Exit For
                                End If
                                If jl_ > DL(JiPt) Then
                                    ar1 = JiPt
                                    Exit For
                                End If
                            Next JiPt
                            If AR = 0 Then
                                N = N + 1
                                Dim JiPt2 As Integer
                                For JiPt2 = N - 1 To ar1 + 1 Step -1
                                    DL(JiPt2) = DL(JiPt2 - 1)
                                    KL(JiPt2) = KL(JiPt2 - 1)
                                Next
                                DL(ar1) = jl_
                                KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            End If
                        End If

                        ' TeimenLv gets its own grid point for the 設置高 marker.
                        AR = 0
                        For JiPt = 0 To N - 1
                            If Math.Abs(TeimenLv - DL(JiPt)) < 0.0001 Then
                                AR = 1
                                ar1 = JiPt
                                Exit For
                            End If
                            If TeimenLv > DL(JiPt) Then
                                ar1 = JiPt
                                Exit For
                            End If
                        Next JiPt
                        If AR = 0 Then
                            N = N + 1
                            Dim JiPt2 As Integer
                            For JiPt2 = N - 1 To ar1 + 1 Step -1
                                DL(JiPt2) = DL(JiPt2 - 1)
                                KL(JiPt2) = KL(JiPt2 - 1)
                            Next
                            DL(ar1) = TeimenLv
                            KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                        End If


                        ' Each section level Length(k) becomes a grid point, so segment boundaries
                        ' fall on points.
                        For JiPt = 0 To Cnt - 1
                            AR = 0
                            For JiPt2 As Integer = 0 To N - 1
                                If Math.Abs(Length(JiPt) - DL(JiPt2)) < 0.0001 Then
                                    AR = 1
                                    ar1 = JiPt2
                                    Exit For
                                End If
                                If Length(JiPt) > DL(JiPt2) Then
                                    ar1 = JiPt2
                                    Exit For
                                End If
                            Next JiPt2
                            If AR = 0 Then
                                N = N + 1
                                Dim JiPt_ As Integer
                                For JiPt_ = N - 1 To ar1 + 1 Step -1
                                    DL(JiPt_) = DL(JiPt_ - 1)
                                    KL(JiPt_) = KL(JiPt_ - 1)
                                Next
                                DL(ar1) = Length(JiPt)
                                KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                            End If
                        Next

                        ' Only slot 0 of the Mmax data is inserted into the grid.
                        Dim hh_ As Integer
                        For hh_ = 0 To 2
                            If hh_ = 0 Then
                                If N_.MoSn_1m(WKetugo).MmaxSw(hh_) = 1 Then
                                    AR = 0
                                    For JiPt2 As Integer = 0 To N - 1
                                        If Math.Abs(N_.MoSn_1m(WKetugo).MmaxDL(hh_) - DL(JiPt2)) < 0.0001 Then
                                            AR = 1
                                            ar1 = JiPt2
                                            Exit For
                                        End If
                                        If N_.MoSn_1m(WKetugo).MmaxDL(hh_) > DL(JiPt2) Then
                                            ar1 = JiPt2
                                            Exit For
                                        End If
                                    Next JiPt2
                                    If AR = 0 Then
                                        N = N + 1
                                        Dim JiPt_ As Integer
                                        For JiPt_ = N - 1 To ar1 + 1 Step -1
                                            DL(JiPt_) = DL(JiPt_ - 1)
                                            KL(JiPt_) = KL(JiPt_ - 1)
                                        Next
                                        DL(ar1) = N_.MoSn_1m(WKetugo).MmaxDL(hh_)
                                        KL(ar1) = Marume.funMarume(Math.Abs(DL(ar1) - DL(0)) / Math.Cos(Radians(Kui.fnlKeisyakaku(R))), 0.001, 0)
                                    End If
                                End If
                            End If
                        Next hh_

                        Dim JiPt3 As Integer
                        ' Pointers GNo, PNo, SNo, TNo and MmaxNo(0) are the indices whose level
                        ' matches within 0.0001.
                        For JiPt3 = 0 To N - 1
                            If Math.Abs(N_.地表面DL - DL(JiPt3)) < 0.0001 Then
                                N_.MoSn_1m(WKetugo).GNo = JiPt3
                            End If
                            If Math.Abs(jl_ - DL(JiPt3)) < 0.0001 Then
                                N_.MoSn_1m(WKetugo).PNo = JiPt3
                            End If
                            If Math.Abs(TeimenLv - DL(JiPt3)) < 0.0001 Then
                                N_.MoSn_1m(WKetugo).SNo = JiPt3
                            End If
                            '継手位置にポインタを設定
                            If (N_.継手位置DL < 999.0) AndAlso (Math.Abs(N_.継手位置DL - DL(JiPt3)) < 0.0001) Then
                                N_.MoSn_1m(WKetugo).TNo = JiPt3
                            End If

                            For hh_ = 0 To 2
                                If hh_ = 0 Then
                                    If N_.MoSn_1m(WKetugo).MmaxSw(hh_) = 1 Then
                                        If Math.Abs(N_.MoSn_1m(WKetugo).MmaxDL(hh_) - DL(JiPt3)) < 0.0001 Then
                                            N_.MoSn_1m(WKetugo).MmaxNo(hh_) = JiPt3
                                        End If
                                    End If
                                End If
                            Next hh_
                        Next JiPt3
                        N_.MoSn_1m(WKetugo).MmaxKL(0) = KL(N_.MoSn_1m(WKetugo).MmaxNo(0))
                        N_.MoSn_1m(WKetugo).MmaxKL(2) = N_.MoSn_1m(WKetugo).MmaxKL(0)
                        Dim FNo_kari As Integer
                        ' A point takes the highest section index k with DL ≤ Length(k) + 0.0001,
                        ' because later k overwrite earlier ones.
                        For FNo_kari = 0 To Cnt - 1
                            For JiPt3 = 0 To N - 1
                                If DL(JiPt3) <= Length(FNo_kari) + 0.0001 Then
                                    bubun(JiPt3) = FNo_kari
                                End If
                            Next
                        Next
                        ' Above or at the ground point, Cal_Mx地上 is used; below it, Cal_Mx地中; at
                        ' the Mmax point, MmaxMo(0) is used directly.
                        For JiPt3 = 0 To N - 1
                            If JiPt3 = N_.MoSn_1m(WKetugo).MmaxNo(0) Then
                                Mo_dummy(JiPt3) = N_.MoSn_1m(WKetugo).MmaxMo(0)
                            ElseIf JiPt3 <= N_.MoSn_1m(WKetugo).GNo Then
                                Mo_dummy(JiPt3) = チャン計算from鋼管式C__.Cal_Mx地上(KL(JiPt3) - KL(N_.MoSn_1m(WKetugo).GNo), H_, Pc_)
                            Else
                                Mo_dummy(JiPt3) = チャン計算from鋼管式C__.Cal_Mx地中(KL(JiPt3) - KL(N_.MoSn_1m(WKetugo).GNo), Bkc_, H_, Pc_)
                            End If
                        Next

                        N_.MoSn_1m(WKetugo).FCnt = Cnt
                        N_.MoSn_1m(WKetugo).N = N
                        For JiPt3 = 0 To N - 1
                            N_.MoSn_1m(WKetugo).FNo(JiPt3) = bubun(JiPt3)
                            N_.MoSn_1m(WKetugo).Mo(JiPt3) = Mo_dummy(JiPt3)
                            N_.MoSn_1m(WKetugo).KL(JiPt3) = KL(JiPt3)
                            N_.MoSn_1m(WKetugo).DL(JiPt3) = DL(JiPt3)
                            N_.MoSn_1m(WKetugo).XX(JiPt3) = 0
                        Next
                        ' TugiFNo is the joint point's section number, or −1 when 継手位置DL is 999 or
                        ' more.
                        If (N_.継手位置DL < 999.0) Then
                            N_.MoSn_1m(WKetugo).TugiFNo = N_.MoSn_1m(WKetugo).FNo(N_.MoSn_1m(WKetugo).TNo)
                        Else
                            N_.MoSn_1m(WKetugo).TugiFNo = -1
                        End If

                        ' The profile is stored before the table and prnモーメント図 for this row.
                        KuiDanmenCal(KNo, R, Cno_).Copy(N_)


                        PrintLine(FNumPdt, "$1  L2.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Kui.MHyouPitch(R), "0.0") & "mおきのモーメント")
                        PrintLine(FNumPdt, "$0  K1mMHF.PFM")
                        PrintLine(FNumPdt, "$H  K1mMHF.PFM")
                        Dim JiPt4 As Integer
                        ' One block per grid point with DL, KL, moment, markers and the 1-based
                        ' section number.
                        For JiPt4 = 0 To N - 1
                            PrintLine(FNumPdt, "$0  K1mMHB.PFM")
                            PrintLine(FNumPdt, "00  " & Format(DL(JiPt4), "0.000"))                           'DL
                            PrintLine(FNumPdt, "01  " & Format(KL(JiPt4), "0.000"))                           'KL
                            PrintLine(FNumPdt, "02  " & Format(Mo_dummy(JiPt4), "0.000"))                     'Mo
                            If N_.継手位置DL < 999.0 AndAlso JiPt4 = N_.MoSn_1m(WKetugo).TNo Then
                                PrintLine(FNumPdt, "03  " & "継手位置")
                            End If
                            If JiPt4 = 0 Then
                                PrintLine(FNumPdt, "03  " & "天端高")
                            End If
                            If JiPt4 = N - 1 Then
                                PrintLine(FNumPdt, "03  " & "杭先端")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).SNo Then
                                PrintLine(FNumPdt, "03  " & "設置高")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).GNo Then
                                PrintLine(FNumPdt, "03  " & "地表面")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).PNo Then
                                PrintLine(FNumPdt, "03  " & "H作用位置")
                            End If
                            If JiPt4 = N_.MoSn_1m(WKetugo).MmaxNo(0) Then
                                PrintLine(FNumPdt, "03  " & "Mmax")
                            End If
                            PrintLine(FNumPdt, "04  " & Format(bubun(JiPt4) + 1, "0"))
                        Next
                        PrintLine(FNumPdt, "$H")

                        Mdlモーメント変位図.prnモーメント図(FNumPdt, KNo, R, 0)

                    Next


                    Dim Cno__ As Integer
                    ' Third loop: whole-pile and per-segment stress inputs for the 腐食後 entry of
                    ' each row.
                    For R = 0 To Kui.RetuN - 1
                        Cno__ = 1

                        Dim N_ As Kyo構造体.KuiDanmenPara
                        N_.ini(KuiDanmenCal(KNo, R, Cno__).SouN)
                        N_.Copy(KuiDanmenCal(KNo, R, Cno__)) 'データコピー

                        ' The whole pile spans the first to the last grid point, with KuiV and the
                        ' absolute Mmax.
                        N_.ORyokuAll.LvUp = N_.MoSn_1m(WKetugo).DL(0)
                        N_.ORyokuAll.LvDn = N_.MoSn_1m(WKetugo).DL(N_.MoSn_1m(WKetugo).N - 1)
                        N_.ORyokuAll.jik1 = Kento(KNo).KuiV(Rno)
                        N_.ORyokuAll.MmaxAL1 = Math.Abs(N_.MoSn_1m(WKetugo).MmaxMo(0))
                        ' The zktl rule is the same as for piles: sh alone, or sh + 1/AveBetakCal
                        ' when Kui.ZakutuPtn is not 0.
                        If Kui.ZakutuPtn = 0 Then
                            N_.ORyokuAll.zktl = Marume.funMarume(N_.sh, 0.001, 0)
                        Else
                            N_.ORyokuAll.zktl = Marume.funMarume(N_.sh + 1 / N_.Beta(Rno).AveBetakCal, 0.001, 0)
                        End If

                        Dim r0, a0, I0, zz0 As Double

                        If Cno__ = 0 Then
                            r0 = N_.d(0)
                            a0 = N_.a(0)
                            I0 = N_.I_(0)
                            zz0 = N_.Zz(0)
                        Else
                            ' The smallest-Zz member before the first TugiTeFlg 1 supplies d, a
                            ' and I_ for the whole pile.
                            zz0 = 9999999.9999
                            Dim u As Integer
                            For u = 0 To N_.SouN - 1
                                If N_.TugiTeFlg(u) = 1 Then Exit For

                                If zz0 >= N_.Zz(u) Then
                                    zz0 = N_.Zz(u)
                                    r0 = N_.d(u)
                                    a0 = N_.a(u)
                                    I0 = N_.I_(u)
                                End If
                            Next u
                        End If

                        N_.ORyokuAll.r = Marume.funMarume(Math.Sqrt(I0 / a0), 0.001, 0)
                        N_.ORyokuAll.lbr = Marume.funMarume(N_.ORyokuAll.zktl / N_.ORyokuAll.r, 0.001, 0)

                        N_.ORyokuAll.a = a0
                        N_.ORyokuAll.zzz = zz0

                        ' set_strs_Yaita receives Jou and Jo.Kento方法 directly, whereas the pile
                        ' version chooses one of three routines by method.
                        Call set_strs_Yaita(Jou, Jo.Kento方法, N_.ORyokuAll)

                        ' Sections below a joint are left out when TugiFNo > 0, as in the pile
                        ' version.
                        N_.ORyoku1Num = N_.MoSn_1m(WKetugo).FCnt
                        If N_.MoSn_1m(WKetugo).TugiFNo > 0 Then
                            N_.ORyoku1Num = N_.MoSn_1m(WKetugo).TugiFNo
                        End If


                        Dim u2 As Integer
                        ' Each segment runs from the first point of its section to the first point
                        ' of the next section, or to the last grid point.
                        For u2 = 0 To N_.ORyoku1Num - 1
                            Dim u3 As Integer
                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1              '危険断面の算定
                                If N_.MoSn_1m(WKetugo).FNo(u3) = u2 Then
                                    N_.ORyoku1(u2).LvUp = N_.MoSn_1m(WKetugo).DL(u3)
                                    Exit For
                                End If
                            Next u3

                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1
                                If N_.MoSn_1m(WKetugo).FNo(u3) = u2 + 1 Then  '1個先を取得
                                    N_.ORyoku1(u2).LvDn = N_.MoSn_1m(WKetugo).DL(u3)
                                    Exit For
                                ElseIf u3 = N_.MoSn_1m(WKetugo).N - 1 Then
                                    N_.ORyoku1(u2).LvDn = N_.MoSn_1m(WKetugo).DL(u3)
                                End If
                            Next u3

                            N_.ORyoku1(u2).jik1 = Kento(KNo).KuiV(Rno)
                            Dim M As Double
                            M = 0

                            '区間内の最大曲げモーメントを算定
                            For u3 = 0 To N_.MoSn_1m(WKetugo).N - 1
                                ' The largest |Mo| within the segment's level range becomes
                                ' MmaxAL1.
                                If (N_.MoSn_1m(WKetugo).DL(u3) <= N_.ORyoku1(u2).LvUp + 0.0001) And (N_.ORyoku1(u2).LvDn - 0.0001 <= N_.MoSn_1m(WKetugo).DL(u3)) Then

                                    If M < Math.Abs(N_.MoSn_1m(WKetugo).Mo(u3)) Then M = Math.Abs(N_.MoSn_1m(WKetugo).Mo(u3))

                                    N_.ORyoku1(u2).MmaxAL1 = M

                                End If
                            Next u3

                            If Kui.ZakutuPtn = 0 Then
                                N_.ORyoku1(u2).zktl = Marume.funMarume(N_.sh, 0.001, 0)
                            Else
                                N_.ORyoku1(u2).zktl = Marume.funMarume(N_.sh + 1 / N_.Beta(Rno).AveBetakCal, 0.001, 0)
                            End If

                            Dim r0_, a0_, I0_, zz0_ As Double

                            If Cno__ = 0 Then
                                r0_ = N_.d(0)
                                a0_ = N_.a(0)
                                I0_ = N_.I_(0)
                                zz0_ = N_.Zz(0)
                            Else
                                ' The smallest-Zz member overlapping the segment is used; member 0
                                ' is the fallback when none overlaps.
                                zz0_ = 9999999.9999
                                Dim u As Integer
                                For u = 0 To N_.SouN - 1
                                    If N_.Lv下限(u) + 0.0001 > N_.ORyoku1(u2).LvUp Then
                                    ElseIf N_.ORyoku1(u2).LvDn + 0.0001 > N_.Lv上限(u) Then
                                    Else
                                        If zz0_ >= N_.Zz(u) Then
                                            zz0_ = N_.Zz(u)
                                            r0_ = N_.d(u)
                                            a0_ = N_.a(u)
                                            I0_ = N_.I_(u)
                                        End If
                                    End If
                                Next u
                                If zz0_ > 9999999.0# Then
                                    zz0_ = N_.Zz(0)
                                    r0_ = N_.d(0)
                                    a0_ = N_.a(0)
                                    I0_ = N_.I_(0)
                                End If
                            End If

                            ' r and lbr are rounded to 0.001, as for the whole pile.
                            N_.ORyoku1(u2).r = Marume.funMarume(Math.Sqrt(I0_ / a0_), 0.001, 0)
                            N_.ORyoku1(u2).lbr = Marume.funMarume(N_.ORyoku1(u2).zktl / N_.ORyoku1(u2).r, 0.001, 0)

                            N_.ORyoku1(u2).a = a0_
                            N_.ORyoku1(u2).zzz = zz0_

                            Call set_strs_Yaita(Jou, Jo.Kento方法, N_.ORyoku1(u2))

                        Next


                        KuiDanmenCal(KNo, R, Cno__).Copy(N_)
                    Next

                    PrintLine(FNumPdt, "$N2 応力の算定")
                    PrintLine(FNumPdt, "$1  L1.pfm")
                    PrintLine(FNumPdt, "00  " & "応力の算定")

                    ' Kui.OuryokuPtn 0 prints one whole-pile table; otherwise one table per
                    ' segment index, up to the largest ORyoku1Num among the rows.
                    If Kui.OuryokuPtn = 0 Then
                        Dim D_ck(Kui.RetuN - 1) As Kyo構造体.応力Para
                        Dim Cno_ck As Integer
                        Cno_ck = 1
                        For R = 0 To Kui.RetuN - 1
                            D_ck(R).ini()
                            D_ck(R).Copy(KuiDanmenCal(KNo, R, Cno_ck).ORyokuAll)
                        Next
                        Call PrnKui.Prn応力Yaita(KNo, 100, D_ck, FNumPdt)
                    Else

                        Dim D_ck(Kui.RetuN - 1) As Kyo構造体.応力Para
                        Dim Cno_ck As Integer
                        Cno_ck = 1

                        Dim siz As Integer
                        siz = 0

                        ' siz is the largest segment count over the rows, e.g. 2 and 3 give three
                        ' tables.
                        For R = 0 To Kui.RetuN - 1
                            If siz < KuiDanmenCal(KNo, R, Cno_ck).ORyoku1Num Then
                                siz = KuiDanmenCal(KNo, R, Cno_ck).ORyoku1Num
                            End If
                        Next

                        Dim eiv As Integer
                        For eiv = 0 To siz - 1
                            For R = 0 To Kui.RetuN - 1
                                D_ck(R).ini()
                                D_ck(R).Copy(KuiDanmenCal(KNo, R, Cno_ck).ORyoku1(eiv))
                            Next
                            ' A −2 result from Prn応力Yaita sets Hnt to −1 in that segment of every
                            ' row, the same handling as the pile version.
                            If (CInt(PrnKui.Prn応力Yaita(KNo, eiv, D_ck, FNumPdt)) = -2) Then
                                For R = 0 To Kui.RetuN - 1
                                    KuiDanmenCal(KNo, R, Cno_ck).ORyoku1(eiv).Hnt = -1
                                Next
                            End If
                        Next
                    End If

                End If

            Next
            ' Closed once both passes are written; inactive cases skip to NXTKno and never reach
            ' this line.
            FileClose(FNumPdt)
NXTKno:
        Next

        Prn検討ケース毎の算定チャン_矢板 = 0
    End Function


End Module
