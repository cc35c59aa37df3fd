''' <summary>
''' Checks the connection between pile heads and the superstructure concrete, then writes the report
''' for it. Cal杭頭部 decides which load slots apply to each of up to ten active cases (KFlg) and turns
''' each slot's global force into a moment with cal_kui_hanryoku. It passes that force to
''' Pil_Create.exe through CSV files to get per-row forces, then runs either allowable-stress checks
''' (Jo.Kento方法 0) or factored checks (1 or 2), using allowables from Get_KT_許容値. Every result lands
''' in the shared KT_Cal, which Prn杭頭部 reads to write Kuitou.pdt, so the calculation must run first.
''' Calエクスポート用作用力算出 repeats only the force stage with unit factors and separate file names, and
''' writes into the same KT_Cal force arrays.
''' </summary>
Module Prn杭頭部の結合計算

    '杭頭部の結合計算
    Public Function Cal杭頭部()

        'インデックスの最大数
        Dim RC As Integer = KT_Cal.KFlg.GetLength(1)

        ' idx maps a load slot j (0 to RC - 1, where RC is the second dimension of KFlg read just
        ' above) onto the index of Kento(i).P that says whether that load exists in the case.
        ' Every per-slot loop in this function uses the same RC, so KFlg, KPV, CPVk and the rest
        ' must share that slot dimension.
        Dim idx As Integer

        '杭に対する位置毎の集計用座標
        For i = 0 To 9
            ' Only cases whose Sw is non-zero are processed. Flags of inactive cases are not reset
            ' here and keep whatever KFlg already held; all later loops test Sw or KFlg the same
            ' way, so those stale values are not read for inactive cases except in the Grval and
            ' factored-sum loops, which run over every case index.
            If Kento(i).Sw = 0 Then Continue For

            ' Slots are visited in increasing order, which the products for idx 4 and 6 below rely
            ' on, because they read the flag of slot j - 1 already set in this pass.
            For j = 0 To RC - 1

                ' Slots 0 to 10 map one to one onto P. Slots 11 to 20 come in pairs that share one
                ' P entry (11 and 12 give 11, 13 and 14 give 12, up to 19 and 20 giving 15). From
                ' 21 on the index is shifted down by 5, so slot 21 reads P(16) and slot 26 reads
                ' P(21). Prn杭頭部 labels the paired slots with the two names of each PEtc集中 entry.
                If j <= 10 Then 'RC(10まで)
                    idx = j
                ElseIf j = 11 Or j = 12 Then 'RC(11～12)  --> 11
                    idx = 11
                ElseIf j = 13 Or j = 14 Then 'RC(13～14)  --> 12
                    idx = 12
                ElseIf j = 15 Or j = 16 Then 'RC(15～16)  --> 13
                    idx = 13
                ElseIf j = 17 Or j = 18 Then 'RC(17～18)  --> 14
                    idx = 14
                ElseIf j = 19 Or j = 20 Then 'RC(19～20)  --> 15
                    idx = 15
                ElseIf j >= 21 Then 'RC(21～ )
                    idx = j - 5
                End If

                ' When the load is absent (P = 0) the slot's flag is left as it was, not cleared,
                ' so a 1 from an earlier call would survive if the load was later removed.
                If Kento(i).P(idx) = 0 Then Continue For

                ' Present loads are switched on first; the two rules below may then switch them
                ' off again.
                KT_Cal.KFlg(i, j) = 1

                '【※】杭の仮設材support部以外
                If Kento(i).Jou <> 1 Then
                    ' For cases whose Jou is not 1 (H_S(1) prints 地震時), slots mapping to idx 2 and
                    ' 10 are dropped; Prn杭頭部 labels those slots 慣性力 and 動水圧, so they take part
                    ' only in the seismic state.
                    If idx = 2 Or idx = 10 Then KT_Cal.KFlg(i, j) = 0
                End If

                '材料番号毎仮定により、結果採用する分
                If idx = 4 Then
                    ' Slot 4 survives only if slot 3 is also flagged, since the product of two 0/1
                    ' flags is 1 only when both are 1. With the print labels, this ties 主働土圧(V) to
                    ' 主働土圧. For example, KFlg(i, 3) = 0 and P(4) = 1 give KFlg(i, 4) = 0.
                    KT_Cal.KFlg(i, j) = KT_Cal.KFlg(i, j - 1) * KT_Cal.KFlg(i, j)

                ElseIf idx = 6 Then
                    ' In the same way slot 6 (受働土圧(V)) is kept only together with slot 5 (受働土圧).
                    ' idx 6 arises only for j = 6, so j - 1 is always slot 5.
                    KT_Cal.KFlg(i, j) = KT_Cal.KFlg(i, j - 1) * KT_Cal.KFlg(i, j)
                End If

            Next

        Next

        '鋼管杭の杭頭部拡幅部
        If Doa.DISw = 1 Then
            ' When Doa.DISw is 1, slot 6 is cleared again for each active case whose P(5) equals
            ' exactly 1, overriding the product rule above. The later stages skip that slot
            ' because they all test KFlg.
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    If Kento(i).P(5) = 1 Then
                        KT_Cal.KFlg(i, 6) = 0
                    End If
                End If
            Next
        End If


        '杭頭部での座標変換
        '梁の仮定
        If Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            ' Only the factored methods use Grval. For each case and slot it holds two factors:
            ' index 0 applies when the slot's force has the same sign as the row total, and index
            ' 1 when the signs are opposite. The GrfV, GrfH and GrfM flags computed later select
            ' between the two. The loop fills every case index, active or not.
            For i = 0 To 9
                For j = 0 To RC - 1
                    For k = 0 To 1
                        If j <= 10 Then
                            ' The main loads in slots 0 to 10 take their factors from BubunKTMain
                            ' by slot, Jou and direction.
                            KT_Cal.Grval(i, j, k) = BubunKTMain(j, Kento(i).Jou, k)
                        Else
                            ' The other slots take theirs from BubunKTEtc per case, with j - 11 so
                            ' that slot 11 becomes its entry 0 and slot 26 its entry 15.
                            KT_Cal.Grval(i, j, k) = BubunKTEtc(i, j - 11, Kento(i).Jou, k)
                        End If
                    Next
                Next
            Next
        End If

        ' FName and DName hold, per case and slot, the name of the input file written for
        ' Pil_Create.exe and the name of the result file it produces and this function reads back.
        Dim JPath As String
        Dim FName(,) As String
        Dim DName(,) As String

        '杭頭部計算  冬城式／フレーム計算
        If Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then


            JPath = Kyo_PATH

            ' ChDrive and ChDir make Kyo_PATH the working directory, so bare file names such as
            ' A_MSVResult101.csv, where used as relative paths below, resolve inside that folder.
            ' This changes the process-wide current directory and leaves it there after the
            ' function returns.
            ChDrive(JPath)
            ChDir(JPath)

            ' Sized 10 cases by RC slots, so each flagged (case, slot) pair gets its own pair of
            ' file names that the process loop and the read loop look up again by the same
            ' indices.
            ReDim FName(9, RC - 1)
            ReDim DName(9, RC - 1)

            ' PVk, PHk, MVk and MHk carry one slot's global vertical force, horizontal force and
            ' the two moment parts from KPV, KPH, KMV and KMH; MMk receives the combined moment
            ' from cal_kui_hanryoku.
            Dim PVk As Double               '全体座標計算出力用（軸力）
            Dim PHk As Double
            Dim MVk As Double
            Dim MHk As Double
            Dim MMk As Double

            '-------------------------
            'MSVResult, Pil_Create　起動
            '-------------------------

            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    For j = 0 To RC - 1
                        If KT_Cal.KFlg(i, j) <> 0 Then
                            'MSVResult, Pil_Create
                            PVk = KT_Cal.KPV(i, j)
                            PHk = KT_Cal.KPH(i, j)
                            MVk = KT_Cal.KMV(i, j)
                            MHk = KT_Cal.KMH(i, j)

                            '杭列毎杭毎の水平及び鉛直反力の計算と作成
                            '変位前～後変位の_MMkは杭頭部では使用していない
                            '（_MMkは杭中間で使用している）
                            MMk = cal_kui_hanryoku(i, 0, PVk, PHk, MVk, MHk)
                            ' cal_kui_hanryoku returns V times the lever between (MV + MH) / V and
                            ' the mean pile position, or MH when V is about zero. The result is
                            ' rounded to 0.001, and the same rounded value is both written to the
                            ' file and stored in KMM, so the report and the external program see
                            ' identical numbers.
                            MMk = funMarume(MMk, 0.001, 0)

                            ' Case and slot are encoded as (i + 1) * 100 + j. For example, case i
                            ' = 2 and slot j = 13 give A_MSVResult313.csv and A_PilResult313.csv.
                            ' Names stay distinct while RC does not exceed 100.
                            FName(i, j) = "A_MSVResult" & CStr((i + 1) * 100 + j) & ".csv"
                            DName(i, j) = "A_PilResult" & CStr((i + 1) * 100 + j) & ".csv"

                            ' Writes the input for Pil_Create.exe. The same V, H and rounded
                            ' moment are passed in both value triples, with 0 after the case's Jou
                            ' and -1, -1 at the end. All files are written in this loop before any
                            ' process is started, so each input exists when its process runs.
                            Call Write_MSVFile_Stream(i, Kento(i).Jou, 0, FName(i, j), PVk, PHk, MMk, PVk, PHk, MMk, -1, -1)

                            'MMk は全体座標モーメント(変位前を原点とする数値）
                            KT_Cal.KMM(i, j) = MMk

                            ' Pauses 10 ms after each file is written before moving to the next
                            ' slot.
                            Sleep(10)

                        End If
                    Next
                End If
            Next


            '-------------------------------
            '杭毎の局所座標軸力及びモーメント
            '-------------------------------

            If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then

                ' Only CalPtn 0 or 1 uses the external program. Each flagged slot's file goes to
                ' Pil_Create.exe and the per-row forces come back from DName. Other CalPtn values
                ' skip to the Else branch, which keeps the single global force in row 0.
                Dim iProcess As System.Diagnostics.Process
                For i = 0 To 9
                    If Kento(i).Sw <> 0 Then
                        For j = 0 To RC - 1
                            If KT_Cal.KFlg(i, j) <> 0 Then
                                ' Processes run strictly one at a time: each one is started and
                                ' then polled until it exits, so its result file is complete
                                ' before the next one starts and before the read loop below opens
                                ' it.
                                iProcess = System.Diagnostics.Process.Start(Kyo_PATH & "\Pil_Create.exe", FName(i, j) & " " & DName(i, j))
                                Do
                                    ' The thread is blocked by polling every 10 ms until
                                    ' HasExited. An exit code of 1 only shows a message box; the
                                    ' loop still moves on to the next slot, and any failure
                                    ' surfaces later when the result file is read.
                                    If iProcess.HasExited = True Then
                                        If iProcess.ExitCode = 1 Then
                                            MsgBox("ExitCode = 1 [Pil_Create.exe異常終了]")
                                        End If
                                        ' The process handle is released with Close and Dispose
                                        ' before the variable is reused for the next slot.
                                        iProcess.Close()
                                        iProcess.Dispose()
                                        Exit Do
                                    End If
                                    Sleep(10)
                                Loop
                            End If
                        Next
                    End If
                Next

                ' Dan_num sets the result arrays at 6 entries, one per pile row. This matches the
                ' six WWK5 positions in cal_kui_hanryoku, and the copy loop below relies on
                ' Kui.RetuN being at most 6.
                Const Dan_num As Integer = 6

                Dim DanM As Integer


                For i = 0 To 9
                    If Kento(i).Sw <> 0 Then
                        For j = 0 To RC - 1
                            If KT_Cal.KFlg(i, j) <> 0 Then

                                ' New arrays are created for every slot and are zero both from New
                                ' and from the explicit loop. Rows that the reader does not fill
                                ' therefore come through as zero rather than as values from the
                                ' previous slot.
                                Dim PvRsltk As Double() = New Double(Dan_num - 1) {}
                                Dim PhRsltk As Double() = New Double(Dan_num - 1) {}
                                Dim MRsltk As Double() = New Double(Dan_num - 1) {}

                                'パラメータはセットする時に初期化してます
                                For k = 0 To Dan_num - 1
                                    PvRsltk(k) = 0 : PhRsltk(k) = 0 : MRsltk(k) = 0
                                Next

                                ' Read_PilResultfor杭頭部 fills the three arrays from the DName file
                                ' for this case. A return of -1 stops the whole calculation with
                                ' -1, leaving KT_Cal updated only for the slots processed so far,
                                ' and none of the checks below are run.
                                DanM = Read_PilResultfor杭頭部(i, DName(i, j), PvRsltk, PhRsltk, MRsltk)
                                If DanM = -1 Then
                                    Cal杭頭部 = -1
                                    Exit Function
                                End If

                                ' Row iDan of the result becomes the third index of CPHk, CPVk and
                                ' CMMk, so these arrays are laid out as (case, slot, row) and are
                                ' summed over slots per row in the factored block.
                                For iDan = 0 To Kui.RetuN - 1
                                    '杭頭部での集計
                                    KT_Cal.CPHk(i, j, iDan) = PhRsltk(iDan)
                                    KT_Cal.CPVk(i, j, iDan) = PvRsltk(iDan)
                                    KT_Cal.CMMk(i, j, iDan) = MRsltk(iDan)
                                Next
                            End If
                        Next
                    End If
                Next

            Else '（0、1以外）

                ' Without the external step, only row 0 receives the slot's global V, H and the
                ' moment KMM computed above; entries for rows 1 and up are not written here.
                For i = 0 To 9
                    If Kento(i).Sw <> 0 Then
                        For j = 0 To RC - 1
                            If KT_Cal.KFlg(i, j) <> 0 Then
                                '杭頭部での集計
                                '杭毎全体座標断面力
                                KT_Cal.CPVk(i, j, 0) = KT_Cal.KPV(i, j)
                                KT_Cal.CPHk(i, j, 0) = KT_Cal.KPH(i, j)
                                KT_Cal.CMMk(i, j, 0) = KT_Cal.KMM(i, j)
                            End If
                        Next
                    End If
                Next

            End If

        End If


        ' Allowables are computed for the three states k = 0, 1, 2, which Prn杭頭部 prints as 常時, 地震時
        ' and 異常時, and are indexed later by each case's Jou.
        For k = 0 To 2
            Dim Zca0 As Double, Zsa As Double, Ta As Double
            Dim Fck As Double = Kui.Fck
            ' Fck is passed by value and the helper does not return a changed value, so KT_Cal.Fck
            ' ends up equal to Kui.Fck; Zca, Zsa and Ta come back per state.
            Call Get_KT_許容値(k, Fck, Kui.Zsa, Zca0, Zsa, Ta)
            KT_Cal.Fck = Fck
            KT_Cal.Zca(k) = Zca0
            KT_Cal.Zsa(k) = Zsa
            KT_Cal.Ta(k) = Ta
        Next


        ' Row geometry is copied for every row, whichever method is active, because both check
        ' blocks and the report read it from KT_Cal.
        For i = 0 To Kui.RetuN - 1
            Dim D As Double = 0
            Dim A As Double = 0
            Dim B As Double = 0

            ' Circular piles (KouzaiPtn 0) use the outside diameter and leave A and B at 0. For
            ' rectangular sections, A is the height and B the width, and D takes B when H_Houkou
            ' is 0 and A otherwise, so D is the side facing the check direction.
            If Kui.KouzaiPtn = 0 Then
                D = Kui.K_GaikeiValue(i)
            Else
                A = Kui.H_Takasa(i)
                B = Kui.H_Haba(i)
                If Kui.H_Houkou(i) = 0 Then
                    D = B
                Else
                    D = A
                End If
            End If

            'KT_Calは 単位mm

            KT_Cal.D(i) = D * 1000
            ' The factor 1000 converts metres to millimetres, for example D = 0.6 becomes 600. The
            ' allowable-stress checks use these mm values directly, and the factored checks divide
            ' by 1000 again to work in metres.
            KT_Cal.A(i) = A * 1000
            KT_Cal.B(i) = B * 1000

            ' The embedment and depth values are copied without conversion. They are compared with
            ' mm results such as PTau, and divided by 1000 in the factored checks, so they are
            ' expected in mm already.
            KT_Cal.l(i) = Kui.KT_Umekomi_L(i)
            KT_Cal.h(i) = Kui.KT_Osikomi_D(i)
            KT_Cal.ht(i) = Kui.KT_Hikinuki_D(i)

            ' The two edge distances serve check 4b: hdRk is used when H is non-negative and hdUm
            ' otherwise.
            KT_Cal.hdUm(i) = Kui.KT_HD_Um(i)
            KT_Cal.hdRk(i) = Kui.KT_HD_Rk(i)

            KT_Cal.OsP(i) = Kui.KT_Osikomi_P(i)
            KT_Cal.HkP(i) = Kui.KT_Hikinuki_P(i)
            KT_Cal.NoP(i) = Kui.KT_P(i)
            KT_Cal.TD(i) = Kui.KT_TD(i)
            KT_Cal.SS(i) = Kui.KT_SendanTS(i)
            KT_Cal.RN(i) = Kui.KT_RibuN(i)
            KT_Cal.PL(i) = Kui.KT_Plate_L(i)
            KT_Cal.PB(i) = Kui.KT_Plate_B(i)


        Next

        ' For the allowable-stress method, the forces used by every check are gathered per case
        ' and row into FPVk (kN), FPHk (kN) and FMMk (kN·m).
        If Jo.Kento方法 = 0 Then

            ' With CalPtn 0 or 1, each row has its own section results in KuiDanmenCal; KHeadItem
            ' entries 3, 2 and 4 of section index 1 give V, H and M in the global sense.
            If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then

                For i = 0 To 9
                    If Kento(i).Sw <> 0 Then
                        ' Here j counts rows, the second index of FPVk, FPHk and FMMk.
                        For j = 0 To Kui.RetuN - 1

                            Dim iDan As Integer = 1 '杭頭モーメントはIDAN=1 で

                            'ここでは杭に負担される力ではなく全体座標なので[3]~[5]をセットしておく。
                            '鉛直反力度（上向：正）     (kN)
                            KT_Cal.FPVk(i, j) = CType(KuiDanmenCal(i, j, iDan).KHeadItem(3), Double)
                            '水平反力度（左向：正）     (kN)
                            KT_Cal.FPHk(i, j) = CType(KuiDanmenCal(i, j, iDan).KHeadItem(2), Double)
                            'モーメント（時計方向：正） (kN･m)
                            KT_Cal.FMMk(i, j) = CType(KuiDanmenCal(i, j, iDan).KHeadItem(4), Double)

                        Next
                    End If
                Next

            Else

                ' Other CalPtn values have no per-row results, so entry 0 of the case's KuiV and
                ' KuiH arrays is copied to every row.
                For i = 0 To 9
                    If Kento(i).Sw <> 0 Then
                        For j = 0 To Kui.RetuN - 1

                            'フレームの場合は結合した作用反力なので[0]を引用
                            KT_Cal.FPVk(i, j) = Kento(i).KuiV(0) '鉛直反力度（上向：正）     (kN)
                            KT_Cal.FPHk(i, j) = Kento(i).KuiH(0) '水平反力度（左向：正）     (kN)
                            KT_Cal.FMMk(i, j) = Kento(i).KuiM(0) 'モーメント（時計方向：正） (kN･m)
                            KT_Cal.FMMk(i, j) = 0

                        Next
                    End If
                Next

            End If

        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then

            ' Factored methods: for each case index and row, the characteristic forces of all
            ' flagged slots are summed first. Each slot's sign is then compared with the sign of
            ' that sum to choose its load factor, and the design values are summed in a second
            ' pass.
            For i = 0 To 9
                For j = 0 To Kui.RetuN - 1
                    Dim CZVk As Double, CZHk As Double, CZMk As Double, CZVd As Double, CZHd As Double, CZMd As Double
                    CZVk = 0 : CZHk = 0 : CZMk = 0
                    CZVd = 0 : CZHd = 0 : CZMd = 0
                    '主方向の結果をもとにして杭に作用する方向を判定する（正負を判断する）
                    '杭毎の重ね合わせ
                    For k = 0 To RC - 1
                        ' The characteristic sums CZVk, CZHk and CZMk must be complete before any
                        ' sign comparison, which is why summing and classifying are separate
                        ' loops.
                        If KT_Cal.KFlg(i, k) <> 0 Then
                            CZVk += KT_Cal.CPVk(i, k, j)
                            CZHk += KT_Cal.CPHk(i, k, j)
                            CZMk += KT_Cal.CMMk(i, k, j)
                        End If
                    Next

                    ' Each flagged slot gets a 0/1 flag per direction that records whether it acts
                    ' with or against the row total.
                    For k = 0 To RC - 1
                        If KT_Cal.KFlg(i, k) <> 0 Then
                            '集計結果の正負判定をした後その値を符号に乗じて最終決定
                            'KT_Cal.GrfV 同方向　：0　逆方向　：1
                            If CZVk > -0.0001 Then
                                If KT_Cal.CPVk(i, k, j) > -0.0001 Then
                                    KT_Cal.GrfV(i, k, j) = 0
                                Else
                                    KT_Cal.GrfV(i, k, j) = 1
                                End If
                            Else
                                If KT_Cal.CPVk(i, k, j) > -0.0001 Then
                                    KT_Cal.GrfV(i, k, j) = 1
                                Else
                                    KT_Cal.GrfV(i, k, j) = 0
                                End If
                            End If

                            ' The horizontal direction uses the same rule with CZHk and CPHk,
                            ' giving GrfH.
                            If CZHk > -0.0001 Then
                                If KT_Cal.CPHk(i, k, j) > -0.0001 Then
                                    KT_Cal.GrfH(i, k, j) = 0
                                Else
                                    KT_Cal.GrfH(i, k, j) = 1
                                End If
                            Else
                                If KT_Cal.CPHk(i, k, j) > -0.0001 Then
                                    KT_Cal.GrfH(i, k, j) = 1
                                Else
                                    KT_Cal.GrfH(i, k, j) = 0
                                End If
                            End If

                            ' Moments use the same rule with CZMk and CMMk, giving GrfM.
                            If CZMk > -0.0001 Then
                                If KT_Cal.CMMk(i, k, j) > -0.0001 Then
                                    KT_Cal.GrfM(i, k, j) = 0
                                Else
                                    KT_Cal.GrfM(i, k, j) = 1
                                End If
                            Else
                                If KT_Cal.CMMk(i, k, j) > -0.0001 Then
                                    KT_Cal.GrfM(i, k, j) = 1
                                Else
                                    KT_Cal.GrfM(i, k, j) = 0
                                End If
                            End If


                        End If
                    Next

                    ' GV, GH and GM accumulate design values. Each is a slot's characteristic
                    ' force times the Grval factor selected by its Grf flag, rounded to 0.001
                    ' before being added.
                    Dim GV As Double, GH As Double, GM As Double
                    GV = 0 : GH = 0 : GM = 0

                    For k = 0 To RC - 1
                        If KT_Cal.KFlg(i, k) <> 0 Then
                            ' For example, CPVk = 100, GrfV = 0 and Grval(i, k, 0) = 1.1 give CPVd
                            ' = 110.000. A slot opposing the total would use Grval(i, k, 1)
                            ' instead, so a favourable load can be scaled by a different factor.
                            KT_Cal.CPVd(i, k, j) = funMarume(KT_Cal.CPVk(i, k, j) * KT_Cal.Grval(i, k, KT_Cal.GrfV(i, k, j)), 0.001, 0)
                            KT_Cal.CPHd(i, k, j) = funMarume(KT_Cal.CPHk(i, k, j) * KT_Cal.Grval(i, k, KT_Cal.GrfH(i, k, j)), 0.001, 0)
                            KT_Cal.CMMd(i, k, j) = funMarume(KT_Cal.CMMk(i, k, j) * KT_Cal.Grval(i, k, KT_Cal.GrfM(i, k, j)), 0.001, 0)

                            '荷重集算
                            GV += KT_Cal.CPVd(i, k, j)
                            GH += KT_Cal.CPHd(i, k, j)
                            GM += KT_Cal.CMMd(i, k, j)

                        End If
                    Next

                    ' CZVk, CZHk and CZMk keep the characteristic totals and CZVd, CZHd and CZMd
                    ' the design totals. The factored checks and the force summary in the report
                    ' read the design totals.
                    KT_Cal.CZVk(i, j) = CZVk
                    KT_Cal.CZHk(i, j) = CZHk
                    KT_Cal.CZMk(i, j) = CZMk
                    KT_Cal.CZVd(i, j) = GV
                    KT_Cal.CZHd(i, j) = GH
                    KT_Cal.CZMd(i, j) = GM

                Next
            Next

        End If


        ' Allowable-stress checks; each one is gated by its own KT_KentoSw安全 switch and writes a
        ' 0/1 judgement plus the computed value for the report.
        If Jo.Kento方法 = 0 Then

            ' Here j runs over cases and i over rows, the reverse of the factored block. Arrays
            ' indexed by case and row are therefore written (j, i), geometry arrays use i alone,
            ' and allowables are picked by Kento(j).Jou.
            For j = 0 To 9
                If Kento(j).Sw = 0 Then Continue For

                For i = 0 To Kui.RetuN - 1
                    Dim PV As Double = KT_Cal.FPVk(j, i)
                    Dim OHflg As Integer

                    ' 押抜　または　引抜　判定用
                    If PV > -0.0001 Then
                        OHflg = 0
                    Else
                        OHflg = 1
                    End If
                    ' The flag is stored even when check 1 is switched off, because the report
                    ' reads it for every row.
                    KT_Cal.OHFlg(j, i) = OHflg

                    ' Check 1 runs only when switch 0 is on and the pile is either circular
                    ' (KouzaiPtn 0) or has KT_TeiDanSw set to 1; the report applies the same
                    ' condition before printing this section.
                    If Kui.KT_KentoSw安全(0) = 1 And (Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1) Then

                        ' P is |V| converted from kN to N, so with mm geometry the stresses come
                        ' out in N/mm². For example, V = -250 kN gives P = 250000 N.
                        Dim P As Double = Math.Abs(PV * 1000) 'KN→N
                        Dim D As Double = KT_Cal.D(i)
                        Dim A As Double = KT_Cal.A(i)
                        Dim B As Double = KT_Cal.B(i)

                        Dim Um As Double, Area As Double

                        ' The bearing stress is checked only under push. Under pull-out, Zcv and
                        ' HntA1a keep their previous values for this row.
                        If OHflg = 0 Then '押抜の時
                            If Kui.KouzaiPtn = 0 Then
                                ' The circular bearing area is πD²/4, for example D = 600 mm gives
                                ' about 282743 mm²; rectangular sections use A × B.
                                Area = Math.PI * D ^ 2 / 4
                            Else
                                Area = A * B
                            End If
                            Dim Zcv As Double = P / Area
                            Zcv = funMarume(Zcv, 0.01, 0)
                            'hntA1a=1 比較値
                            If Zcv <= KT_Cal.Zca(Kento(j).Jou) Then
                                KT_Cal.HntA1a(j, i) = 1
                            Else
                                KT_Cal.HntA1a(j, i) = 0
                            End If
                            KT_Cal.Zcv(j, i) = Zcv
                        End If

                        ' The punching depth h is the push depth h for push and the pull-out depth
                        ' ht for pull.
                        Dim h As Double
                        If OHflg = 0 Then
                            h = KT_Cal.h(i)
                        Else
                            h = KT_Cal.ht(i)
                        End If

                        ' The default perimeter is π(D + h). With KT_TeiDanSw 1 it is replaced by
                        ' the entered length for push or pull. Rectangular piles reach this block
                        ' only with KT_TeiDanSw 1, so they always use the entered length.
                        Um = Math.PI * (D + h)
                        If Kui.KT_TeiDanSw = 1 Then
                            If OHflg = 0 Then
                                Um = Kui.KT_Osikomi_TeidanL(i)
                            Else
                                Um = Kui.KT_Hikinuki_TeidanL(i)
                            End If
                        End If

                        ' τv = P / (Um·h). For example, P = 500000 N, D = 600 mm and h = 300 mm
                        ' give Um = π × 900 ≈ 2827 mm and τv ≈ 0.5895, rounded to 0.59 N/mm².
                        Dim Tv As Double = P / (Um * h)
                        Tv = funMarume(Tv, 0.01, 0)

                        ' The shear result is compared with τa of this case's Jou, which
                        ' Get_KT_許容値 interpolates from Fck.
                        If Tv <= KT_Cal.Ta(Kento(j).Jou) Then
                            KT_Cal.HntA1b(j, i) = 1
                        Else
                            KT_Cal.HntA1b(j, i) = 0
                        End If

                        KT_Cal.Tv(j, i) = Tv

                        ' Under method B (KT_AB 1) a pull-out row's judgement is overwritten with
                        ' 2, which the report prints as --- with no comparison sign. The
                        ' Jo.Kento方法 = 0 part of the test always holds inside this block.
                        If OHflg = 1 And Jo.Kento方法 = 0 And Kui.KT_AB = 1 Then
                            'インジケーター代わり
                            KT_Cal.HntA1b(j, i) = 2
                        End If
                    End If

                    '②引抜及び水平力に対する検討（軸方向力に対する検討）
                    If Kui.KT_KentoSw安全(1) = 1 Then
                        '軸方向力に対する検討
                        '   u ＝ πD

                        Dim P As Double = KT_Cal.FPVk(j, i) * 1000 'KN→N
                        ' Check 2a: the embedment length needed for the axial force is PTau = |P|
                        ' / (U·τ0), compared with the embedment l. P keeps its sign here, unlike
                        ' check 1, but only its magnitude enters the formula.
                        Dim PTau As Double
                        Dim D As Double = KT_Cal.D(i)
                        Dim A As Double = KT_Cal.A(i)
                        Dim B As Double = KT_Cal.B(i)

                        Dim U As Double
                        '               u ：杭の周長
                        '                       （ただし、矩形鋼管杭の場合は２次元に投影された時の面積が円形鋼管杭の場合と等しくなるようにその長さに直行する方向の長さを定めた１辺の長さとする）

                        Dim Tau0 As Double 'Ｎ／mm２
                        '               τ$S0$Z ：コンクリートの軸方向力による許容押抜せん断応力度で地震の影響を考慮しない値（N／mm2）
                        '          （Fcdの0.11倍とする）

                        Tau0 = funMarume(0.11 * KT_Cal.Fck ^ (2 / 3), 0.01, 0)        'Ｎ／mm２

                        '周長 u
                        If Kui.KouzaiPtn = 0 Then
                            ' τ0 = 0.11·Fck^(2/3) rounded to 0.01; for example, Fck = 24 gives
                            ' 0.11 × 8.32 ≈ 0.92 N/mm². U is πD for circular piles and 2A + 4B
                            ' otherwise, rounded to 0.1 mm.
                            U = funMarume(Math.PI * D, 0.1, 0)
                        Else
                            U = funMarume(2 * A + 4 * B, 0.1, 0)
                        End If

                        ' For example, P = 500000 N and D = 600 give U = 1885.0 mm; with τ0 = 0.92
                        ' this gives PTau = 500000 / 1734.2 ≈ 288.3 mm, which passes when l is at
                        ' least 288.3.
                        PTau = funMarume(Math.Abs(P) / (U * Tau0), 0.1, 0)

                        If PTau <= KT_Cal.l(i) Then
                            KT_Cal.HntA2a(j, i) = 1
                        Else
                            KT_Cal.HntA2a(j, i) = 0
                        End If

                        ' Tau0 is stored per case, so each row overwrites it, but the value
                        ' depends only on Fck and is the same for all rows. Um holds U per case
                        ' and row for the report.
                        KT_Cal.Tau0(j) = Tau0
                        KT_Cal.Um(j, i) = U
                        KT_Cal.Lcal2a(j, i) = PTau

                        Dim Fvcd As Double  'Ｎ／mm２
                        '               fvcd  ：コンクリートの許容せん断応力度（Fcdが27N／mm2以下の場合、0.2 Fck1/3 N／mm2）
                        '               ※本規定によって得られる値は1.2N／mm2以下とする。

                        Dim Pud1 As Double = 0
                        Dim LL2 As Double = 0
                        ' fvcd = 0.2·Fck^(1/3) rounded to 0.01; for example, Fck = 24 gives 0.2 ×
                        ' 2.88 ≈ 0.58 N/mm².
                        Fvcd = funMarume(0.2 * KT_Cal.Fck ^ (1 / 3), 0.01, 0)            'Ｎ／mm２
                        ' Only rectangular sections (KouzaiPtn 1) check a second required length,
                        ' Pud1 = |P| / (2(A·fvcd + B·τ0)). Other shapes keep Pud1 = 0 and their
                        ' HntA2b and Lcal2b are not written.
                        If Kui.KouzaiPtn = 1 Then
                            'HP(85)  水平方向の押抜せん断耐力は上部工コンクリートの押抜せん断耐力を用いるものとする
                            Pud1 = funMarume(Math.Abs(P) / (2 * (A * Fvcd + B * Tau0)), 0.1, 0)
                            If Pud1 <= KT_Cal.l(i) Then
                                KT_Cal.HntA2b(j, i) = 1
                            Else
                                KT_Cal.HntA2b(j, i) = 0
                            End If
                            KT_Cal.Fvcd(j) = Fvcd
                            KT_Cal.Lcal2b(j, i) = Pud1
                        End If

                        ' HntA2f judges the larger of the two required lengths, so for circular
                        ' piles it matches the PTau result and for rectangular ones it fails if
                        ' either length exceeds l.
                        LL2 = Math.Max(PTau, Pud1)
                        If LL2 <= KT_Cal.l(i) Then
                            KT_Cal.HntA2f(j, i) = 1
                        Else
                            KT_Cal.HntA2f(j, i) = 0
                        End If
                        KT_Cal.Lcal2f(j, i) = LL2

                    End If

                    '②引抜及び水平力に対する検討（杭体のモーメントに対するコンクリートの曲げ応力度に対する検討）
                    '（引抜力が作用する場合の許容曲げ応力度は0.8倍とする[編者]）
                    If Kui.KT_KentoSw安全(2) = 1 _
                    And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                        ' Check 3 works in metres and kN: D goes from mm back to m, and Zca in
                        ' N/mm² times 1000 becomes kN/m². The required embedment is √(6|M| /
                        ' (D·σca)) and is compared with l in metres.
                        Dim D As Double = KT_Cal.D(i) / 1000 '->   KT_Cal.D　mm
                        Dim NxM As Double = KT_Cal.FMMk(j, i)
                        Dim Fald As Double = KT_Cal.Zca(Kento(j).Jou) * 1000
                        Dim PTau As Double

                        ' For example, M = 100 kN·m, D = 0.6 m and σca = 7.2 N/mm² (7200 kN/m²)
                        ' give √(600 / 4320) ≈ 0.3727 m.
                        PTau = (6 * (Math.Abs(NxM)) / (D * Fald)) ^ 0.5

                        ' The result is rounded to 0.0001 m, the precision the report prints for
                        ' Lcal3, D and l.
                        PTau = funMarume(PTau, 0.0001, 0)

                        'hntA3=1 比較値
                        If PTau <= KT_Cal.l(i) / 1000 Then
                            KT_Cal.HntA3(j, i) = 1
                        Else
                            KT_Cal.HntA3(j, i) = 0
                        End If

                        KT_Cal.Lcal3(j, i) = PTau
                    End If

                    If Kui.KT_KentoSw安全(3) = 1 Then

                        ' Check 4a uses N and mm: H in kN times 1000 becomes N, and M in kN·m
                        ' times 10^6 becomes N·mm, so σch comes out in N/mm² to compare with Zca.
                        Dim PH As Double = KT_Cal.FPHk(j, i) * 1000 'KN->N
                        Dim D As Double = KT_Cal.D(i)
                        Dim L As Double = KT_Cal.l(i)     'ｍｍ
                        Dim Nx10M6 As Double

                        Nx10M6 = KT_Cal.FMMk(j, i) * (10 ^ 6)

                        Dim Zch As Double
                        If Kui.KT_AB = 0 Then
                            ' Method A adds the moment term. For example, H = 50000 N, M = 2×10^7
                            ' N·mm, D = 600 and l = 300 give 50000/180000 + 1.2×10^8/5.4×10^7 ≈
                            ' 0.28 + 2.22 = 2.50 N/mm². Method B uses only the first term.
                            Zch = Math.Abs(PH) / (D * L) + 6 * Math.Abs(Nx10M6) / (D * L ^ 2)
                        Else
                            Zch = Math.Abs(PH) / (D * L)
                        End If

                        Zch = funMarume(Zch, 0.01, 0)

                        If Zch <= KT_Cal.Zca(Kento(j).Jou) Then
                            KT_Cal.HntA4a(j, i) = 1
                        Else
                            KT_Cal.HntA4a(j, i) = 0
                        End If

                        KT_Cal.Zch(j, i) = Zch


                        '水平力が作用する方向の縁 hdRk

                        Dim hd As Double = 0

                        ' The edge distance is hdRk when H is non-negative within the tolerance
                        ' and hdUm otherwise. The report makes the same choice when it prints hd.
                        If PH > -0.0001 Then
                            hd = KT_Cal.hdRk(i)
                        Else
                            '想定なし（-0.0001以下だとしても）
                            hd = KT_Cal.hdUm(i)
                        End If

                        '   τ$Sah$Z = │H│ / (hd（2l + D + 2hd）)

                        If hd > 0.0001 Then
                            ' This runs only when hd exceeds 0.0001; otherwise Th and HntA4b keep
                            ' their previous values. For example, H = 50000 N, hd = 200, l = 300
                            ' and D = 600 give 50000 / (200 × 1600) ≈ 0.16 N/mm².
                            Dim τah As Double = Math.Abs(PH) / (hd * (2 * L + D + 2 * hd))

                            τah = funMarume(τah, 0.01, 0)

                            If τah <= KT_Cal.Ta(Kento(j).Jou) Then
                                KT_Cal.HntA4b(j, i) = 1
                            Else
                                KT_Cal.HntA4b(j, i) = 0
                            End If

                            KT_Cal.Th(j, i) = τah
                        End If

                        ' Method B checks concrete and steel stresses through Cal_Sg. Radius bR is
                        ' half the outside value plus 0.1, effective depth bD is bR minus the
                        ' cover KT_c converted from mm, and eccentricity bE is |M| / V / bR.
                        If Kui.KT_AB = 1 Then
                            '方法Bによるコンクリート及び鉄筋の応力度の照査

                            '主なデータ
                            '   σ$Sca$Z(ca 許容曲げ圧縮応力度)
                            '   σ$Ssa$Z(sa 許容曲げ引張応力度)
                            '   c ：コンクリートのかぶり
                            '   d ：コンクリートの有効高さ

                            Dim bR As Double = Kui.K_GaikeiValue(i) / 2 + 0.1
                            Dim bC As Double = Kui.KT_c(i) / 1000
                            Dim bD As Double = bR - bC
                            Dim bM As Double = Math.Abs(KT_Cal.FMMk(j, i))
                            Dim bP As Double = KT_Cal.FPVk(j, i)
                            Dim bE As Double = bM / bP / bR

                            ' The steel area is the bar count times the Tek.Dan entry for the
                            ' row's bar index, rounded to 0.01. bPw divides it by π(100·bR)² and
                            ' is rounded to six decimals.
                            Dim bAs As Double = Kui.KT_Hon(i) * Tek.Dan(Kui.KT_Idx(i))
                            bAs = funMarume(bAs, 0.01, 0)

                            Dim bPw As Double = bAs / (Math.PI * (bR * 100) ^ 2)
                            bPw = funMarume(bPw, 0.000001, 0)

                            ' bMD adds V·bR to |M|. Cal_Sg receives it together with bP, bR, bD,
                            ' the value 15, bPw and bE, and the results are then read back from
                            ' bα, bPc, bPs, bσc and bσs.
                            Dim bMD As Double = bM + bP * bR
                            Dim bα As Double, bPc As Double, bPs As Double, bσc As Double, bσs As Double

                            ' The same 15 is printed in field 00 of the KT_K4c0H form in the
                            ' report.
                            Call Cal_Sg(bP, bMD, bR, bD, 15, bPw, bE, bα, bPc, bPs, bσc, bσs)

                            KT_Cal.BAs(i) = bAs
                            KT_Cal.BPw(i) = bPw
                            KT_Cal.BR(i) = bR
                            KT_Cal.BC(i) = bC
                            KT_Cal.BRS(i) = bD
                            KT_Cal.BMD(j, i) = bMD
                            KT_Cal.BER(j, i) = bE
                            KT_Cal.Bα(j, i) = bα
                            KT_Cal.BPC(j, i) = bPc
                            KT_Cal.BPS(j, i) = bPs
                            KT_Cal.BZc(j, i) = bσc
                            KT_Cal.BZs(j, i) = bσs

                            ' Concrete stress is judged by magnitude against Zca and steel stress
                            ' against Zsa, both for this case's Jou.
                            If Math.Abs(bσc) <= KT_Cal.Zca(Kento(j).Jou) Then
                                KT_Cal.HntA4c1(j, i) = 1
                            Else
                                KT_Cal.HntA4c1(j, i) = 0
                            End If

                            If Math.Abs(bσs) <= KT_Cal.Zsa(Kento(j).Jou) Then
                                KT_Cal.HntA4c2(j, i) = 1
                            Else
                                KT_Cal.HntA4c2(j, i) = 0
                            End If

                            ' A steel stress below -999 overrides the judgement with 2. The report
                            ' then prints --- in place of the value, and it also treats BPC and
                            ' BPS at or below -999 as absent.
                            If bσs < -999 Then
                                KT_Cal.HntA4c2(j, i) = 2
                            End If
                        End If

                    End If

                Next
            Next
        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then

            '冬城式／フレームでは方法A,Bの違いはない。

            '≪「≪結論≫杭頭部の結合計算」について[2014.06.26]より ≫
            '
            '低スパン構造物における杭頭部の結合計算（その1）[126]
            '低スパン構造物における杭頭部の結合計算（その2）[127]

            'よって
            'C.Z.β.Dの照査はなし


            '冬城式／フレーム計算  のときの Fcd計算
            Dim Fck As Double = KT_Cal.Fck
            ' Factored block: Fcd = Fck / γm rounded to 0.1; for example, Fck = 24 and KT_Gm = 1.3
            ' give 24 / 1.3 ≈ 18.46, stored as 18.5. Every capacity below is built from Fcd or
            ' from Fck and γm.
            Dim Fcd As Double = funMarume(Fck / Kui.KT_Gm, 0.1, 0)
            KT_Cal.Fcd = Fcd

            For i = 0 To 9
                If Kento(i).Sw = 0 Then Continue For

                ' Gi is the structure factor for this case's Jou. Each check compares Gi·|design
                ' force| / capacity with 1 and passes at 1.000 or below, after rounding to 0.001.
                Dim Gi As Double = Kui.KT_Gi(Kento(i).Jou)

                '杭毎、方向毎
                '杭毎　重合せ　仮定により結果採用する分
                '杭毎全体座標断面力重ね合わせ

                For j = 0 To Kui.RetuN - 1

                    ' i is the case and j the row here. Geometry is brought back from mm to m, so
                    ' the capacities come out in kN and kN·m.
                    Dim CZVd As Double = KT_Cal.CZVd(i, j)

                    'コンクリート関係変数以外はKT_Calを参照。
                    Dim D As Double = KT_Cal.D(j) / 1000
                    Dim A As Double = KT_Cal.A(j) / 1000
                    Dim B As Double = KT_Cal.B(j) / 1000

                    Dim OHFlg As Integer
                    ' Push or pull is judged on the design axial total with the same -0.0001
                    ' tolerance as the allowable block, and the flag is stored for the report.
                    If CZVd > -0.0001 Then
                        OHFlg = 0
                    Else
                        OHFlg = 1
                    End If
                    KT_Cal.OHFlg(i, j) = OHFlg

                    'Zcv  算出
                    If Kui.KT_KentoSw部分(0) = 1 Then
                        ' Check K1 (punching): h and the reinforcement ratio P come from the push
                        ' or pull inputs; Um is the pile perimeter and Up the perimeter at
                        ' distance h from it.
                        Dim Pcd As Double = 0
                        Dim βd As Double = 0
                        Dim βp As Double = 0
                        Dim βr As Double = 0

                        Dim h As Double
                        Dim P As Double
                        Dim Up As Double
                        Dim Um As Double

                        Dim Gb As Double = Kui.KT_Gb(0)
                        Dim Vpcd As Double = 0

                        If OHFlg = 0 Then
                            h = KT_Cal.h(j) / 1000
                            P = KT_Cal.OsP(j)
                        Else
                            h = KT_Cal.ht(j) / 1000
                            P = KT_Cal.HkP(j)
                        End If

                        ' Circular: Um = πD and Up = π(D + h). Rectangular: Um = 2(A + B) and Up =
                        ' Um + πh. Each is rounded to 0.0001 m.
                        If Kui.KouzaiPtn = 0 Then
                            Um = funMarume(Math.PI * D, 0.0001, 0)
                            Up = funMarume(Math.PI * (D + h), 0.0001, 0)

                        Else
                            Um = funMarume(2 * (A + B), 0.0001, 0)
                            Up = funMarume(Um + Math.PI * h, 0.0001, 0)
                        End If

                        βd = funMarume((1 / h) ^ (1 / 4), 0.01, 0)
                        βd = Math.Min(βd, 1.5)

                        βp = funMarume((100 * P) ^ (1 / 3), 0.01, 0)
                        βp = Math.Min(βp, 1.5)

                        βr = funMarume(1 + 1 / (1 + 0.25 * Um / h), 0.01, 0)

                        ' βd = (1/h)^(1/4) and βp = (100P)^(1/3), each capped at 1.5, and βr = 1 +
                        ' 1/(1 + 0.25·Um/h). fpcd = 0.2·√Fcd converted to kN/m². For example, h =
                        ' 0.5 gives βd = 1.19, P = 0.005 gives βp = 0.79, and Fcd = 18.5 gives
                        ' fpcd = 860.23.
                        Pcd = funMarume(0.2 * Fcd ^ 0.5 * 1000, 0.01, 0)
                        ' The cap keeps fpcd at 1200 kN/m² or less, a limit that is reached once
                        ' Fcd is 36 or more.
                        Pcd = Math.Min(Pcd, 1200)

                        ' Vpcd = βd·βp·βr·fpcd·Up·h / γb, in kN because fpcd is in kN/m² and Up·h
                        ' is in m².
                        Vpcd = funMarume((βd * βp * βr * Pcd * Up * h) / Gb, 0.001, 0)

                        ' For example, Gi = 1.0, CZVd = -300 and Vpcd = 600 give a ratio of 0.500
                        ' and Hnt 1; push and pull share the formula, and only h and P differ
                        ' between them.
                        Dim Rslt As Double = funMarume(Gi * Math.Abs(CZVd) / Vpcd, 0.001, 0)

                        Dim Hnt As Integer

                        If Rslt <= 1.0# Then
                            Hnt = 1
                        Else
                            Hnt = 0
                        End If

                        ' Each intermediate is kept per case and row because the report prints the
                        ' full derivation for every row, not just the ratio.
                        KT_Cal.Um(i, j) = Um
                        KT_Cal.dforV(i, j) = h
                        KT_Cal.pforV(i, j) = P
                        KT_Cal.BdK1(i, j) = βd
                        KT_Cal.BpK1(i, j) = βp
                        KT_Cal.BrK1(i, j) = βr
                        KT_Cal.Fpcd(i, j) = Pcd
                        KT_Cal.Up(i, j) = Up
                        KT_Cal.Vpcd(i, j) = Vpcd
                        KT_Cal.RsltK1(i, j) = Rslt
                        KT_Cal.HntK1(i, j) = Hnt
                    End If

                    If Kui.KT_KentoSw部分(1) = 1 Then
                        '軸方向力に対する検討
                        '    Pud  = (lc・U＋2Ap)σ$Saz$Z／γ$Sb$Z
                        '    ※lc・Uは杭体の投影面積

                        Dim Rslt As Double = 0
                        ' Check K2 (axial): Pud = (lc·αfai + 2Ap)·σba / γb, compared with the
                        ' row's design axial total P; l is converted to metres.
                        Dim P As Double = KT_Cal.CZVd(i, j)
                        Dim l As Double = KT_Cal.l(j) / 1000
                        Dim lc As Double
                        Dim αfai As Double
                        Dim Ap As Double
                        Dim σba As Double
                        Dim Gm As Double = Kui.KT_Gm
                        Dim RN As Integer = KT_Cal.RN(j)
                        Dim PL As Double = KT_Cal.PL(j) / 1000
                        Dim PB As Double = KT_Cal.PB(j) / 1000
                        Dim Gb As Double = Kui.KT_Gb(1)
                        Dim Pud As Double = 0

                        Dim Hnt As Integer
                        Dim L2 As Double = KT_Cal.l(j) / 1000

                        'αfai    ：Ｕ×長さlに等しい面積（ｍ2）
                        If Kui.KouzaiPtn = 0 Then
                            'lc・U
                            αfai = funMarume(Math.PI * D, 0.0001, 0)
                        Else
                            'lc・U
                            αfai = funMarume(2 * A + 4 * B, 0.0001, 0)
                        End If

                        ' αfai is πD for circular piles and 2A + 4B otherwise, rounded to 0.0001.
                        ' lc equals the embedment l, so lc·αfai is the embedded length times that
                        ' perimeter.
                        lc = L2 '有効長さ

                        'σba  ：コンクリートの支圧についての許容応力度
                        σba = funMarume(0.11 * Fck ^ (2 / 3) / Gm * 1000, 0.001, 0)

                        ' Ap = RN·PL·PB, the rib count times plate length and width in m²; for
                        ' example, 4 × 0.2 × 0.1 = 0.080. σba = 0.11·Fck^(2/3)/γm in kN/m²; Fck =
                        ' 24 and γm = 1.3 give 704.02.
                        Ap = funMarume(RN * PL * PB, 0.001, 0)
                        ' For example, l = 0.5, D = 0.6 (αfai = 1.885), Ap = 0.08 and σba = 704.02
                        ' with γb = 1.0 give (0.9425 + 0.16) × 704.02 ≈ 776.2 kN.
                        Pud = funMarume(((lc * αfai + 2 * Ap) * σba) / Gb, 0.001, 0)

                        ' The ratio uses |P|, so push and pull are judged against the same Pud.
                        Rslt = funMarume((Gi * Math.Abs(P)) / Pud, 0.001, 0)

                        If Rslt <= 1 Then
                            Hnt = 1
                        Else
                            Hnt = 0
                        End If

                        KT_Cal.Fai(i, j) = αfai
                        KT_Cal.Fbod(i, j) = σba
                        KT_Cal.Ap(i, j) = Ap
                        KT_Cal.Pud(i, j) = Pud
                        KT_Cal.RsltK2(i, j) = Rslt
                        KT_Cal.HntK2(i, j) = Hnt
                    End If

                    ' K3 runs only for CalPtn 0 or 1, the settings for which Pil_Create.exe
                    ' supplied per-row moments; the report uses the same condition.
                    If Kui.KT_KentoSw部分(2) = 1 _
                   And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                        'Mud  =（Dl^(2)・σck）／6γ$Sb$Z
                        Dim NxM As Double = KT_Cal.CZMd(i, j)
                        Dim Mud As Double
                        Dim L2 As Double
                        Dim σck As Double = Fcd * 1000
                        Dim Gb As Double = Kui.KT_Gb(2)
                        Dim Rslt As Double = 0
                        Dim Hnt As Integer

                        L2 = KT_Cal.l(j) / 1000
                        ' Mud = D·l²·σck / (6γb), with σck = Fcd in kN/m². For example, D = 0.6, l
                        ' = 0.5, Fcd = 18.5 and γb = 1.0 give 0.6 × 0.25 × 18500 / 6 = 462.5 kN·m.
                        Mud = funMarume(D * L2 ^ 2 * σck / (6 * Gb), 0.001, 0)
                        Rslt = funMarume(Gi * Math.Abs(NxM) / Mud, 0.001, 0)

                        If Rslt <= 1 Then
                            Hnt = 1
                        Else
                            Hnt = 0
                        End If

                        KT_Cal.Mud(i, j) = Mud
                        KT_Cal.RsltK3(i, j) = Rslt
                        KT_Cal.HntK3(i, j) = Hnt
                    End If

                    ' Check K4 (horizontal punching) uses the design horizontal total CZHd with
                    ' its own γb entry, KT_Gb(3).
                    If Kui.KT_KentoSw部分(3) = 1 Then
                        Dim PH As Double = KT_Cal.CZHd(i, j)
                        Dim βd As Double, βp As Double, βr As Double
                        Dim Pcd As Double, Σd As Double
                        Dim Gb As Double = Kui.KT_Gb(3)
                        Dim Rslt As Double = 0

                        ' Hhd is set to 1.0 and is not used further; the With block below holds
                        ' only commentary.
                        Dim Hhd As Double = 1.0#

                        With Kui
                            'Hhd ：補正係数
                            'Hhd = 0.5 + 1 / (1 + 50 * u)
                            '   u ：地上部の分散度
                            '断面形状	分散長(m)  u（m－１）
                            '円形	      Ｂ	        1／Ｂ
                            '矩形	  0.3≦Ｂ≦1.0	    2.5
                            '          Ｂ＞1.0	    26／(25Ｂ)
                            '（注）上表を用いる場合、分散長Ｂは微小な偏心量ｅだけ等分布荷重の作用幅と異なるのが一般的であるが、この場合も上表を用いてよい。
                            '        uが上表以外の値の時にはHhd=1とする。--> Hhd=1は面倒なので除く
                        End With

                        ' βd uses the depth TD converted to metres and βp the ratio NoP, each
                        ' capped at 1.5; βr is set to 1.0.
                        Dim Lf As Double = KT_Cal.TD(j) / 1000
                        Dim Po As Double = KT_Cal.NoP(j)
                        βd = funMarume((1 / Lf) ^ (1 / 4), 0.01, 0)                'βd  ：深さの影響を考慮する係数
                        βd = Math.Min(βd, 1.5)
                        βp = funMarume((100 * Po) ^ (1 / 3), 0.01, 0)               'βp  ：鉄筋量の影響を考慮する係数
                        βp = Math.Min(βp, 1.5)
                        βr = 1.0#                                            'βr  ：杭の切断の有無に関する係数
                        Σd = KT_Cal.SS(j)
                        ' Hpcd = 0.2·√Fcd·1000·βd·βp·βr·SS / γb, rounded to 0.001. For example,
                        ' Fcd = 18.5, βd = 1.19, βp = 0.79, SS = 0.5 and γb = 1.0 give about
                        ' 404.35 kN.
                        Pcd = funMarume(0.2 * Fcd ^ 0.5 * 1000 * βd * βp * βr * Σd / Gb, 0.001, 0)
                        Rslt = funMarume(Gi * Math.Abs(PH) / Pcd, 0.001, 0)

                        Dim Hnt As Integer
                        If Rslt <= 1 Then
                            Hnt = 1
                        Else
                            Hnt = 0
                        End If

                        KT_Cal.Hpcd(i, j) = Pcd
                        KT_Cal.BdK4(i, j) = βd
                        KT_Cal.BpK4(i, j) = βp
                        KT_Cal.BrK4(i, j) = βr
                        KT_Cal.RsltK4(i, j) = Rslt
                        KT_Cal.HntK4(i, j) = Hnt
                    End If
                Next
            Next
        End If

        ' 0 means every stage completed; -1 is returned only when a Pil_Create.exe result file
        ' could not be read.
        Cal杭頭部 = 0

    End Function

    '杭頭部の計算（NONPRN版）
    Public Function Calエクスポート用作用力算出()
        ' Repeats only the force stage of Cal杭頭部, with every Grval factor at 1, writing files with
        ' an e suffix. It shares KT_Cal, so it overwrites KFlg, Grval, KMM, CPVk, CPHk and CMMk
        ' left by Cal杭頭部, and the checks are not rerun.
        Dim RC As Integer   'インデックスの最大数
        RC = KT_Cal.KFlg.GetLength(1)

        '杭頭部の計算
        Dim FName(,) As String
        Dim DName(,) As String

        Dim idx As Integer
        '杭に対する位置毎の集計用座標
        For i = 0 To 9
            If Kento(i).Sw = 0 Then Continue For
            For j = 0 To RC - 1
                ' Only one slot per pair is processed. Slots 0, 1, 4, 6, 8, the odd slots 11 to 19
                ' and every slot from 22 on are skipped, leaving 2, 3, 5, 7, 9, 10, 12, 14, 16,
                ' 18, 20 and 21. Skipped slots keep their previous KFlg values.
                If j = 0 Or j = 1 Or j = 4 Or j = 6 Or j = 8 _
                    Or j = 11 Or j = 13 Or j = 15 Or j = 17 Or j = 19 _
                    Or j >= 22 Then
                    Continue For
                End If

                ' The surviving slots map to P indexes as in Cal杭頭部: up to 10 one to one,
                ' 12/14/16/18/20 to 11–15, and 21 to 16.
                If j <= 10 Then
                    idx = j
                ElseIf j = 12 Then
                    idx = 11
                ElseIf j = 14 Then
                    idx = 12
                ElseIf j = 16 Then
                    idx = 13
                ElseIf j = 18 Then
                    idx = 14
                ElseIf j = 20 Then
                    idx = 15
                ElseIf j = 21 Then
                    idx = 16
                End If

                If Kento(i).P(idx) = 0 Then Continue For
                ' Concentrated-load slots are also skipped when entry 1 of the matching PEtc集中
                ' force is practically zero; for example, slot 14 maps to idx 12 and looks at
                ' PEtc集中(i, 1).P(1).
                If (idx = 11 Or idx = 12 Or idx = 13 Or idx = 14 Or idx = 15) _
                    AndAlso Math.Abs(PEtc集中(i, idx - 11).P(1)) < 0.0001 Then Continue For

                KT_Cal.KFlg(i, j) = 1

                If Kento(i).Jou <> 1 Then
                    ' As in Cal杭頭部, slots for idx 2 and 10 are kept only for Jou 1.
                    If idx = 2 OrElse idx = 10 Then KT_Cal.KFlg(i, j) = 0
                End If

                If idx = 4 Then
                    KT_Cal.KFlg(i, j) = KT_Cal.KFlg(i, j - 1) * KT_Cal.KFlg(i, j)

                ElseIf idx = 6 Then
                    KT_Cal.KFlg(i, j) = KT_Cal.KFlg(i, j - 1) * KT_Cal.KFlg(i, j)
                End If

            Next
        Next

        '鋼管杭の杭頭部拡幅部
        If Doa.DISw = 1 Then
            ' The same DISw rule clears slot 6 for cases with P(5) = 1.
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    If Kento(i).P(5) = 1 Then
                        KT_Cal.KFlg(i, 6) = 0
                    End If
                End If
            Next
        End If


        '杭頭部での座標変換
        '梁の仮定
        If Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
            For i = 0 To 9
                For j = 0 To RC - 1
                    For k = 0 To 1
                        If j <= 10 Then
                            ' Both directions of every slot get factor 1, so design values derived
                            ' from these forces would equal the characteristic ones.
                            KT_Cal.Grval(i, j, k) = 1
                        Else
                            KT_Cal.Grval(i, j, k) = 1
                        End If
                    Next
                Next
            Next
        End If

        Dim JPath As String

        JPath = Kyo_PATH

        ' The working directory becomes Kyo_PATH here regardless of the method, since this
        ' function always writes the files.
        ChDrive(JPath)
        ChDir(JPath)

        ReDim FName(9, RC - 1)
        ReDim DName(9, RC - 1)

        Dim PVk As Double               '全体座標計算出力用（軸力）
        Dim PHk As Double
        Dim MVk As Double
        Dim MHk As Double
        Dim MMk As Double

        '-------------------------
        'MSVResult, Pil_Create　起動
        '-------------------------

        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                For j = 0 To RC - 1
                    If KT_Cal.KFlg(i, j) <> 0 Then
                        'MSVResult, Pil_Create
                        PVk = KT_Cal.KPV(i, j)
                        PHk = KT_Cal.KPH(i, j)
                        MVk = KT_Cal.KMV(i, j)
                        MHk = KT_Cal.KMH(i, j)

                        '杭列毎杭毎の水平及び鉛直反力の計算と作成
                        '変位前～後変位の_MMkは杭頭部では使用していない
                        '（_MMkは杭中間で使用している）
                        MMk = cal_kui_hanryoku(i, 0, PVk, PHk, MVk, MHk)
                        MMk = funMarume(MMk, 0.001, 0)

                        ' The numbering matches Cal杭頭部 with an e before .csv, so these files do
                        ' not overwrite the A_MSVResult and A_PilResult files of the main
                        ' calculation.
                        FName(i, j) = "A_MSVResult" & CStr((i + 1) * 100 + j) & "e.csv"
                        DName(i, j) = "A_PilResult" & CStr((i + 1) * 100 + j) & "e.csv"

                        ' The input is written exactly as in Cal杭頭部, and KMM receives the same
                        ' rounded moment.
                        Call Write_MSVFile_Stream(i, Kento(i).Jou, 0, FName(i, j), PVk, PHk, MMk, PVk, PHk, MMk, -1, -1)


                        'MMk は全体座標モーメント(変位前を原点とする数値）
                        KT_Cal.KMM(i, j) = MMk

                        Sleep(10)

                    End If
                Next
            End If
        Next


        '-------------------------------
        '杭毎の局所座標軸力及びモーメント
        '-------------------------------

        If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then

            Dim iProcess As System.Diagnostics.Process
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    For j = 0 To RC - 1
                        If KT_Cal.KFlg(i, j) <> 0 Then
                            ' Processes run one at a time and are polled until exit; exit code 1
                            ' only shows a message, and the next slot still runs.
                            iProcess = System.Diagnostics.Process.Start(Kyo_PATH & "\Pil_Create.exe", FName(i, j) & " " & DName(i, j))
                            Do
                                If iProcess.HasExited = True Then
                                    If iProcess.ExitCode = 1 Then
                                        MsgBox("ExitCode = 1 [Pil_Create.exe異常終了]")
                                    End If
                                    iProcess.Close()
                                    iProcess.Dispose()
                                    Exit Do
                                End If
                                Sleep(10)
                            Loop
                        End If
                    Next
                End If
            Next

            Const Dan_num As Integer = 6

            Dim DanM As Integer

            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    For j = 0 To RC - 1
                        If KT_Cal.KFlg(i, j) <> 0 Then

                            Dim PvRsltk As Double() = New Double(Dan_num - 1) {}
                            Dim PhRsltk As Double() = New Double(Dan_num - 1) {}
                            Dim MRsltk As Double() = New Double(Dan_num - 1) {}

                            'パラメータはセットする時に初期化してます
                            For k = 0 To Dan_num - 1
                                PvRsltk(k) = 0 : PhRsltk(k) = 0 : MRsltk(k) = 0
                            Next

                            ' A failed read returns -1 at once, leaving the forces of later slots
                            ' unset.
                            DanM = Read_PilResultfor杭頭部(i, DName(i, j), PvRsltk, PhRsltk, MRsltk)
                            If DanM = -1 Then
                                Calエクスポート用作用力算出 = -1
                                Exit Function
                            End If

                            For iDan = 0 To Kui.RetuN - 1
                                '杭頭部での集計
                                KT_Cal.CPHk(i, j, iDan) = PhRsltk(iDan)
                                KT_Cal.CPVk(i, j, iDan) = PvRsltk(iDan)
                                KT_Cal.CMMk(i, j, iDan) = MRsltk(iDan)
                            Next
                        End If
                    Next
                End If
            Next
        Else
            ' Without the external step, only row 0 gets the slot's global forces.
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    For j = 0 To RC - 1
                        If KT_Cal.KFlg(i, j) <> 0 Then
                            '杭頭部での集計
                            '杭毎全体座標断面力
                            KT_Cal.CPVk(i, j, 0) = KT_Cal.KPV(i, j)
                            KT_Cal.CPHk(i, j, 0) = KT_Cal.KPH(i, j)
                            KT_Cal.CMMk(i, j, 0) = KT_Cal.KMM(i, j)
                        End If
                    Next
                End If
            Next
        End If

        ' Returns 0 after all flagged slots have their per-row forces.
        Calエクスポート用作用力算出 = 0
    End Function

    ''' <summary>
    ''' Writes Kuitou.pdt from the values Cal杭頭部 stored in KT_Cal, so it must run after that
    ''' function with the same Jo.Kento方法, CalPtn and switch settings. Lines beginning with $ carry
    ''' a directive with a .pfm or .pzk name, and lines beginning with two digits carry a field
    ''' number followed by its text.
    ''' </summary>
    Public Function Prn杭頭部()
        ' Count of slot labels printed in the factored tables. The slot loops use this 27 rather
        ' than RC, so KFlg must have at least 27 slots.
        Dim 杭_梁要素格納数 As Integer = 27

        ' H_S is indexed by Jou, and OK_OUT by a judgement flag: 0 prints OUT, 1 OK and 2 ---.
        Dim H_S(2) As String
        H_S(0) = "常時"
        H_S(1) = "地震時"
        H_S(2) = "異常時"

        Dim OK_OUT(2) As String
        OK_OUT(0) = "OUT"
        OK_OUT(1) = "OK"
        OK_OUT(2) = "---"

        ' FreeFile gives an unused file number; Output mode recreates Kuitou.pdt under Kyo_PATH
        ' and discards any previous contents.
        Dim fileNumber As Integer = FreeFile()
        FileOpen(fileNumber, Kyo_PATH + "\Kuitou.pdt", OpenMode.Output)

        PrintLine(fileNumber, "杭頭部の結合計算")

        ' The second line is built by CalTool.DateTimeforPrn2 from the input file's name without
        ' extension.
        PrintLine(fileNumber, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))

        PrintLine(fileNumber, "$M0 杭頭部の結合計算")
        PrintLine(fileNumber, "$1  L1.pfm")

        PrintLine(fileNumber, "$M1 杭頭部の結合計算の照査式")

        PrintLine(fileNumber, "$0  L1.pfm")

        ' The first section lists the check formulas. For the allowable method, the form files
        ' depend on the active switches and the pile shape: suffix K for KouzaiPtn 0 and H
        ' otherwise.
        If Jo.Kento方法 = 0 Then    '常水

            '1 押抜／引抜せん断の検討
            If Kui.KT_KentoSw安全(0) = 1 And (Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1) Then
                ' This section is printed under the same shape condition that gates check 1 in
                ' Cal杭頭部.
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(fileNumber, "$0  KT_公式00K.pfm")
                Else
                    PrintLine(fileNumber, "$0  KT_公式00H.pfm")
                End If

                ' For method B a note states that the pull-out shear check is not required,
                ' matching the judgement 2 set in the calculation.
                If Kui.KT_AB = 1 Then
                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "00      ※方法Bでは引抜せん断応力度の照査を行う必要はない")
                End If
            End If


            '2-a 軸方向に対する検討
            If Kui.KT_KentoSw安全(1) = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(fileNumber, "$0  KT_公式01K.pfm")
                Else
                    PrintLine(fileNumber, "$0  KT_公式01H.pfm")
                End If
            End If

            '2-b 杭体のモーメントに対するコンクリートの曲げ応力度に対する検討
            '（PS下部用）
            '（引抜力が作用する場合の許容曲げ応力度は0.8倍とする[編者]）
            If Kui.KT_KentoSw安全(2) = 1 _
            And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                PrintLine(fileNumber, "$0  KT_公式02.pfm     kT_公式02.pzk")
            End If

            '3 杭頭モーメントに対する検討
            If Kui.KT_KentoSw安全(3) = 1 Then
                ' Method A has one formula form for check 4; method B prints two.
                If Kui.KT_AB = 0 Then
                    PrintLine(fileNumber, "$0  KT_公式03A.pfm")
                Else
                    PrintLine(fileNumber, "$0  KT_公式03B1.pfm")
                    PrintLine(fileNumber, "$0  KT_公式03B2.pfm")
                End If
            End If

        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then

            '冬城式

            '(1) 水平方向の押抜せん断の検討
            '(2) 軸方向力に対する検討
            '(3) 杭体のモーメントに対するコンクリートの曲げ応力度に対する検討
            '(4) 水平方向の押抜せん断の検討

            If Kui.KT_KentoSw部分(0) = 1 Then
                ' The factored method prints one formula form per active check, numbered 10 to 13.
                PrintLine(fileNumber, "$0  KT_公式10.pfm")
            End If

            If Kui.KT_KentoSw部分(1) = 1 Then
                PrintLine(fileNumber, "$0  KT_公式11.pfm")
            End If

            If Kui.KT_KentoSw部分(2) = 1 _
            And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                PrintLine(fileNumber, "$0  KT_公式12.pfm")
            End If

            If Kui.KT_KentoSw部分(3) = 1 Then
                PrintLine(fileNumber, "$0  KT_公式13.pfm")
            End If

        End If

        ' The design-conditions section lists row dimensions and allowables.
        PrintLine(fileNumber, "$M1 設計条件")
        PrintLine(fileNumber, "$1  L1.pfm")


        If Jo.Kento方法 = 0 Then

            ' The heading form depends on KT_AB.
            If Kui.KT_AB = 0 Then
                PrintLine(fileNumber, "$0                  KT_Mng00.PZK")
            Else
                PrintLine(fileNumber, "$0                  KT_Mng0c.PZK")
            End If

            PrintLine(fileNumber, "$0  L1.pfm")
            PrintLine(fileNumber, "$0  KT_寸法0H.PFM")
            ' --> 列　[D]　[l]

            For i = 0 To Kui.RetuN - 1
                ' One dimension block per row, all in mm: D, l, then h and ht for check 1, and
                ' hdUm and hdRk for check 4.
                PrintLine(fileNumber, "$0  KT_寸法0B.PFM")
                PrintLine(fileNumber, "00  " & CStr(i + 1) & "列目")
                PrintLine(fileNumber, "01  " & Format(KT_Cal.D(i), "0.0"))
                PrintLine(fileNumber, "02  " & Format(KT_Cal.l(i), "0.0"))

                ' When check 1 is on but the pile is rectangular with KT_TeiDanSw 0, nothing is
                ' written for fields 03 and 04 (neither a value nor ---).
                If Kui.KT_KentoSw安全(0) = 1 Then
                    If Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1 Then
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.h(i), "0.0"))
                        PrintLine(fileNumber, "04  " & Format(KT_Cal.ht(i), "0.0"))
                    End If
                Else
                    PrintLine(fileNumber, "03  ---")
                    PrintLine(fileNumber, "04  ---")
                End If


                ' Edge distances are shown only when check 4 is active.
                If Kui.KT_KentoSw安全(3) = 1 Then
                    PrintLine(fileNumber, "05  " & Format(KT_Cal.hdUm(i), "0.0"))
                    PrintLine(fileNumber, "06  " & Format(KT_Cal.hdRk(i), "0.0"))
                Else
                    PrintLine(fileNumber, "05  ---")
                    PrintLine(fileNumber, "06  ---")

                End If
            Next

            PrintLine(fileNumber, "$0  L1.pfm")
            PrintLine(fileNumber, "$0  KT_許容値H.PFM")
            ' --> 0 Fck  1 ca  2  ta  3  sa

            For i = 0 To 2
                ' For each state i = 0 to 2, the values go to fields i, i + 3, i + 6 and i + 9.
                ' For example, 地震時 (i = 1) writes Fck to 01, σca to 04, τa to 07 and σsa to 10.
                ' Fck is the same in all three states.
                PrintLine(fileNumber, "0" & CStr(i) & "  " & Format(KT_Cal.Fck, "0.00"))
                PrintLine(fileNumber, "0" & CStr(i + 3) & "  " & Format(KT_Cal.Zca(i), "0.00"))
                PrintLine(fileNumber, "0" & CStr(i + 6) & "  " & Format(KT_Cal.Ta(i), "0.00"))
                PrintLine(fileNumber, Format(i + 9, "00") & "  " & Format(KT_Cal.Zsa(i), "0.00"))
            Next

            PrintLine(fileNumber, "$0  L1.pfm")

            PrintLine(fileNumber, "$0  L1.pfm")
            PrintLine(fileNumber, "00      ※地震時、異常時のσ$Sca$Z及びσ$Ssa$Zは割増係数(1.5)を掛けた" & _
                                                     "ものとする")

        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then

            '冬城式

            PrintLine(fileNumber, "$0                  KT_Mng01.PZK")

            ' The factored design conditions print row dimensions in groups.
            PrintLine(fileNumber, "$R  " & CStr(14))

            '寸法１を出力する
            Const PSD As Integer = 3

            ' Rows are printed in groups of at most PSD = 3, and the form file name carries the
            ' group size; for example, RetuN = 2 selects KT_寸法1H2.PFM.
            PrintLine(fileNumber, "$0  KT_寸法1H" & CStr(Math.Min(Kui.RetuN, PSD)) & ".PFM")

            For i As Integer = 0 To Math.Min(Kui.RetuN, PSD) - 1
                ' Field numbers are offset by the position i within the group: the label goes to
                ' 90 + i, D to i, l to i + 3, then three fields per quantity, up to i + 33 for PB.
                PrintLine(fileNumber, Format(90 + i, "00") & "  " & CStr(i + 1) & "列目")
                PrintLine(fileNumber, Format(i, "00") & "  " & Format(KT_Cal.D(i), "0.0"))    ' D
                PrintLine(fileNumber, Format(i + 3, "00") & "  " & Format(KT_Cal.l(i), "0.0"))

                ' Each quantity group prints values only when the check that needs it is on and
                ' --- otherwise, so every field of the form is filled.
                If Kui.KT_KentoSw部分(0) = 1 Then
                    PrintLine(fileNumber, Format(i + 6, "00") & "  " & Format(KT_Cal.h(i), "0.0"))
                    PrintLine(fileNumber, Format(i + 9, "00") & "  " & Format(KT_Cal.ht(i), "0.0"))
                    PrintLine(fileNumber, Format(i + 12, "00") & "  " & Format(KT_Cal.OsP(i), "0.000000"))
                    PrintLine(fileNumber, Format(i + 15, "00") & "  " & Format(KT_Cal.HkP(i), "0.000000"))
                Else
                    PrintLine(fileNumber, Format(i + 6, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 9, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 12, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 15, "00") & "  " & "---")
                End If

                If Kui.KT_KentoSw部分(3) = 1 Then
                    PrintLine(fileNumber, Format(i + 18, "00") & "  " & Format(KT_Cal.NoP(i), "0.000000"))
                    PrintLine(fileNumber, Format(i + 21, "00") & "  " & Format(KT_Cal.TD(i), "0.0"))
                    PrintLine(fileNumber, Format(i + 24, "00") & "  " & Format(KT_Cal.SS(i), "0.000"))
                Else
                    PrintLine(fileNumber, Format(i + 18, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 21, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 24, "00") & "  " & "---")
                End If

                If Kui.KT_KentoSw部分(1) = 1 Then
                    PrintLine(fileNumber, Format(i + 27, "00") & "  " & Format(KT_Cal.RN(i), "0"))
                    PrintLine(fileNumber, Format(i + 30, "00") & "  " & Format(KT_Cal.PL(i), "0.0"))
                    PrintLine(fileNumber, Format(i + 33, "00") & "  " & Format(KT_Cal.PB(i), "0.0"))
                Else
                    PrintLine(fileNumber, Format(i + 27, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 30, "00") & "  " & "---")
                    PrintLine(fileNumber, Format(i + 33, "00") & "  " & "---")
                End If

            Next


            ' Rows 4 to 6 go into a second group: field numbers start again from 0 and values are
            ' read at i + PSD. Rows after the sixth are not printed.
            If Kui.RetuN >= 4 Then
                PrintLine(fileNumber, "$R  " & CStr(14))
                '寸法１を出力する (2段目)
                PrintLine(fileNumber, "$0  KT_寸法1H" & CStr(Math.Min(Kui.RetuN - PSD, PSD)) & ".PFM")

                ' For example, RetuN = 5 prints a second group of 2 rows using KT_寸法1H2.PFM,
                ' labelled 4列目 and 5列目.
                For i = 0 To Math.Min(Kui.RetuN - PSD, PSD) - 1
                    PrintLine(fileNumber, Format(90 + i, "00") & "  " & CStr(i + PSD + 1) & "列目")
                    PrintLine(fileNumber, Format(i, "00") & "  " & Format(KT_Cal.D(i + PSD), "0.0"))    ' D
                    PrintLine(fileNumber, Format(i + PSD, "00") & "  " & Format(KT_Cal.l(i + PSD), "0.0"))
                    If Kui.KT_KentoSw部分(0) = 1 Then
                        PrintLine(fileNumber, Format(i + 6, "00") & "  " & Format(KT_Cal.h(i + PSD), "0.0"))
                        PrintLine(fileNumber, Format(i + 9, "00") & "  " & Format(KT_Cal.ht(i + PSD), "0.0"))
                        PrintLine(fileNumber, Format(i + 12, "00") & "  " & Format(KT_Cal.OsP(i + PSD), "0.000000"))
                        PrintLine(fileNumber, Format(i + 15, "00") & "  " & Format(KT_Cal.HkP(i + PSD), "0.000000"))
                    Else
                        PrintLine(fileNumber, Format(i + 6, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 9, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 12, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 15, "00") & "  " & "---")
                    End If

                    If Kui.KT_KentoSw部分(3) = 1 Then
                        PrintLine(fileNumber, Format(i + 18, "00") & "  " & Format(KT_Cal.NoP(i + PSD), "0.000000"))
                        PrintLine(fileNumber, Format(i + 21, "00") & "  " & Format(KT_Cal.TD(i + PSD), "0.0"))
                        PrintLine(fileNumber, Format(i + 24, "00") & "  " & Format(KT_Cal.SS(i + PSD), "0.000"))
                    Else
                        PrintLine(fileNumber, Format(i + 18, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 21, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 24, "00") & "  " & "---")

                    End If

                    If Kui.KT_KentoSw部分(1) = 1 Then
                        PrintLine(fileNumber, Format(i + 27, "00") & "  " & Format(KT_Cal.RN(i + PSD), "0"))
                        PrintLine(fileNumber, Format(i + 30, "00") & "  " & Format(KT_Cal.PL(i + PSD), "0.0"))
                        PrintLine(fileNumber, Format(i + 33, "00") & "  " & Format(KT_Cal.PB(i + PSD), "0.0"))
                    Else
                        PrintLine(fileNumber, Format(i + 27, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 30, "00") & "  " & "---")
                        PrintLine(fileNumber, Format(i + 33, "00") & "  " & "---")
                    End If
                Next
            End If
        End If

        PrintLine(fileNumber, "$M1 杭頭部の照査")
        PrintLine(fileNumber, "$1  L1.pfm")

        If Jo.Kento方法 = 0 Then

            ' PrnFlg makes the first active case use $0 L1.pfm and every later case $1 L1.pfm.
            Dim PrnFlg As Integer = 1

            Dim i As Integer
            For i = 0 To 9

                If Kento(i).Sw = 0 Then Continue For

                ' Each active case gets its own heading with Kento(i).Name; inactive cases print
                ' nothing.
                PrintLine(fileNumber, "$M2 " & Kento(i).Name)

                If PrnFlg = 1 Then
                    PrintLine(fileNumber, "$0  L1.pfm")
                    PrnFlg = 0
                Else
                    PrintLine(fileNumber, "$1  L1.pfm")
                End If

                PrintLine(fileNumber, "$R  " & CStr(2 + Kui.RetuN + 1))
                PrintLine(fileNumber, "$0  L1.pfm")

                ' The state label comes from H_S through the case's Jou.
                PrintLine(fileNumber, "00  断面力 (" & H_S(Kento(i).Jou) & ")")
                PrintLine(fileNumber, "$0  KT_PMH01.pfm")

                PrintLine(fileNumber, "01  V(kN)")  '鉛直反力度（上向：正）     (kN)
                PrintLine(fileNumber, "02  H(kN)")  '水平反力度（左向：正）     (kN)
                PrintLine(fileNumber, "03  M(kN･m)")  'モーメント（時計方向：正） (kN･m)

                ' 杭に負担される力
                For k = 0 To Kui.RetuN - 1
                    PrintLine(fileNumber, "$0  KT_PMB01.pfm")
                    PrintLine(fileNumber, "00  " & CStr(k + 1) & "列目")
                    PrintLine(fileNumber, "01  " & Format(KT_Cal.FPVk(i, k), "0.000"))
                    PrintLine(fileNumber, "02  " & Format(KT_Cal.FPHk(i, k), "0.000"))
                    ' The moment column is filled only for CalPtn 0 or 1, the settings for which
                    ' FMMk comes from per-row results; otherwise --- is printed.
                    If Kui.CalPtn = 1 Or Kui.CalPtn = 0 Then
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.FMMk(i, k), "0.000"))
                    Else
                        PrintLine(fileNumber, "03  ---")
                    End If
                Next

                '1 押抜／引抜せん断の検討
                If Kui.KT_KentoSw安全(0) = 1 _
                    And (Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1) Then
                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "◆押抜／引抜せん断の検討")

                    '上部工コンクリートの押抜垂直支圧応力度に対する照査
                    Dim cnt As Integer = 0
                    ' cnt counts rows whose HntA1a is not 2. The bearing table appears only when
                    ' at least one row qualifies, and inside it the same filter decides which rows
                    ' are printed.
                    For j = 0 To Kui.RetuN - 1
                        If KT_Cal.HntA1a(i, j) <> 2 Then cnt += 1
                    Next
                    ' The bearing table prints stored Zcv, which is written only for push rows; a
                    ' pull row keeps whatever Zcv and HntA1a it held before.
                    If cnt > 0 Then
                        PrintLine(fileNumber, "$R  " & CStr(4 + cnt + 1))
                        PrintLine(fileNumber, "$0  L2.pfm")
                        PrintLine(fileNumber, "01  " & "上部工コンクリートの押抜垂直支圧応力度")

                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(fileNumber, "$0  KT_K1aHK.PFM")
                        Else
                            PrintLine(fileNumber, "$0  KT_K1aHH.PFM")
                        End If

                        For j = 0 To Kui.RetuN - 1
                            If KT_Cal.HntA1a(i, j) <> 2 Then

                                If Kui.KouzaiPtn = 0 Then
                                    PrintLine(fileNumber, "$0  KT_K1aBK.PFM")
                                Else
                                    PrintLine(fileNumber, "$0  KT_K1aBH.PFM")
                                End If
                                PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                                PrintLine(fileNumber, "01  " & Format(KT_Cal.FPVk(i, j), "0.000"))
                                PrintLine(fileNumber, "02  " & Format(KT_Cal.D(j), "0.0"))
                                PrintLine(fileNumber, "10  " & Format(KT_Cal.A(j), "0.0"))
                                PrintLine(fileNumber, "11  " & Format(KT_Cal.B(j), "0.0"))
                                PrintLine(fileNumber, "03  " & Format(KT_Cal.Zcv(i, j), "0.00"))
                                ' 0 prints ＞ and 1 prints ≦ before the allowable value, and OK_OUT
                                ' turns the same flag into OUT or OK.
                                If KT_Cal.HntA1a(i, j) = 0 Then
                                    PrintLine(fileNumber, "04  " & "＞")
                                ElseIf KT_Cal.HntA1a(i, j) = 1 Then
                                    PrintLine(fileNumber, "04  " & "≦")
                                End If
                                PrintLine(fileNumber, "05  " & Format(KT_Cal.Zca(Kento(i).Jou), "0.00"))
                                PrintLine(fileNumber, "06  " & OK_OUT(KT_Cal.HntA1a(i, j)))
                            End If
                        Next
                    End If

                    '杭体毎

                    PrintLine(fileNumber, "$R  " & CStr(6 + Kui.RetuN + 1))
                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "上部工コンクリートの押抜／引抜せん断応力度")
                    PrintLine(fileNumber, "$0  KT_K1bH.PFM")

                    ' The formula text follows KT_TeiDanSw, as in the calculation: π(D+h) for the
                    ' perimeter, or the entered lengths L and Lt.
                    If Kui.KT_TeiDanSw = 0 Then
                        PrintLine(fileNumber, "00  " & "τ$Sv$Z  = |P|/(π(D+h)h)、τ$Svt$Z = |P$St$" & _
                                                       "Z|/(π(D+h$St$Z)h$St$Z)")
                        PrintLine(fileNumber, "01  " & "D")
                    Else
                        PrintLine(fileNumber, "00  " & "τ$Sv$Z  = |P|/Lh、τ$Svt$Z = |P$St$Z|/L$St$Zh$St$Z")
                        PrintLine(fileNumber, "01  " & "押抜 L ")
                        PrintLine(fileNumber, "02  " & "引抜 L$St$Z")

                    End If

                    ' OHFlg2 records whether any row is under pull-out, so the method B note is
                    ' printed once after the table rather than per row.
                    Dim OHFlg2 As Integer = 0
                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_K1bB.PFM")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        ' The depth shown matches the one used in the calculation: h for push and
                        ' ht for pull.
                        If KT_Cal.OHFlg(i, j) = 0 Then
                            PrintLine(fileNumber, "01  " & "押抜")
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.h(j), "0.0"))
                        Else
                            OHFlg2 = 1
                            PrintLine(fileNumber, "01  " & "引抜")
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.ht(j), "0.0"))
                        End If
                        PrintLine(fileNumber, "05  " & Format(KT_Cal.Tv(i, j), "0.00"))

                        PrintLine(fileNumber, "02  " & Format(KT_Cal.FPVk(i, j), "0.000"))
                        ' Field 03 shows D, or with KT_TeiDanSw 1 the entered push or pull length
                        ' that replaced the perimeter.
                        If Kui.KT_TeiDanSw = 0 Then
                            PrintLine(fileNumber, "03  " & Format(KT_Cal.D(j), "0.0"))
                        Else
                            If KT_Cal.OHFlg(i, j) = 0 Then
                                PrintLine(fileNumber, "03  " & Format(Kui.KT_Osikomi_TeidanL(j), "0.0"))
                            Else
                                PrintLine(fileNumber, "03  " & Format(Kui.KT_Hikinuki_TeidanL(j), "0.0"))
                            End If
                        End If

                        ' For a method B pull-out row (judgement 2) no comparison sign is written,
                        ' and OK_OUT(2) prints ---.
                        If KT_Cal.HntA1b(i, j) = 0 Then
                            PrintLine(fileNumber, "06  " & "＞")
                        ElseIf KT_Cal.HntA1b(i, j) = 1 Then
                            PrintLine(fileNumber, "06  " & "≦")
                        End If
                        PrintLine(fileNumber, "07  " & Format(KT_Cal.Ta(Kento(i).Jou), "0.00"))
                        PrintLine(fileNumber, "08  " & OK_OUT(KT_Cal.HntA1b(i, j)))
                    Next

                    ' The Jo.Kento方法 = 0 test always holds inside this branch.
                    If OHFlg2 = 1 And Jo.Kento方法 = 0 And Kui.KT_AB = 1 Then
                        PrintLine(fileNumber, "$0  L1.pfm")
                        PrintLine(fileNumber, "$0  L1.pfm")
                        PrintLine(fileNumber, "00      ※方法Bでは引抜せん断の検討をする必要はない")
                    End If

                End If

                '②引抜及び水平力に対する検討（軸方向力に対する検討）
                If Kui.KT_KentoSw安全(1) = 1 Then
                    PrintLine(fileNumber, "$R  " & CStr(5 + Kui.RetuN + 1))
                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "◆軸方向力に対する検討")

                    '…軸方向力に対する検討
                    '(1) τ$S0$Z（N／mm2）

                    PrintLine(fileNumber, "$0  KT_K2aH.PFM")
                    PrintLine(fileNumber, "00  " & Format(KT_Cal.Fck, "0.0"))
                    ' τ0 is read with the case index, the same index check 2a used to store it.
                    PrintLine(fileNumber, "01  " & Format(KT_Cal.Tau0(i), "0.00"))

                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(fileNumber, "02  " & "U = πD")
                    Else
                        PrintLine(fileNumber, "02  " & "U = 2A + 4B")
                    End If

                    '杭体毎
                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_K2aB.PFM")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.FPVk(i, j), "0.000"))

                        If Kui.KouzaiPtn = 0 Then
                            ' The πx prefix is written only for circular piles; rectangular piles
                            ' show U directly.
                            PrintLine(fileNumber, "02  " & "πx" & Format(KT_Cal.D(j), "0.0") & "= ")
                        End If
                        ' Um holds the U from check 2a, in mm.
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.Um(i, j), "0.0"))
                        PrintLine(fileNumber, "04  " & Format(KT_Cal.Lcal2a(i, j), "0.0"))

                        If KT_Cal.HntA2a(i, j) = 0 Then
                            PrintLine(fileNumber, "05  " & "＞")
                        ElseIf KT_Cal.HntA2a(i, j) = 1 Then
                            PrintLine(fileNumber, "05  " & "≦")
                        End If

                        PrintLine(fileNumber, "06  " & Format(KT_Cal.l(j), "0.0"))
                        PrintLine(fileNumber, "07  " & OK_OUT(KT_Cal.HntA2a(i, j)))
                    Next

                    ' The second table appears only for rectangular sections, the only ones for
                    ' which Lcal2b and HntA2b are computed.
                    If Kui.KouzaiPtn = 1 Then

                        PrintLine(fileNumber, "$R  " & CStr(4 + Kui.RetuN + 1))
                        PrintLine(fileNumber, "$0  KT_K2bH.PFM")
                        PrintLine(fileNumber, "00  " & Format(KT_Cal.Fck, "0.0"))
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.Fvcd(i), "0.00"))

                        '杭体毎
                        For j = 0 To Kui.RetuN - 1

                            PrintLine(fileNumber, "$0  KT_K2bB.PFM")
                            PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                            PrintLine(fileNumber, "01  " & Format(KT_Cal.FPVk(i, j), "0.000"))
                            PrintLine(fileNumber, "02  " & Format(KT_Cal.A(j), "0.0"))
                            PrintLine(fileNumber, "03  " & Format(KT_Cal.B(j), "0.0"))
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.Lcal2b(i, j), "0.0"))

                            If KT_Cal.HntA2b(i, j) = 0 Then
                                PrintLine(fileNumber, "05  " & "＞")
                            ElseIf KT_Cal.HntA2b(i, j) = 1 Then
                                PrintLine(fileNumber, "05  " & "≦")
                            End If

                            PrintLine(fileNumber, "06  " & Format(KT_Cal.l(j), "0.0"))
                            PrintLine(fileNumber, "07  " & OK_OUT(KT_Cal.HntA2b(i, j)))

                        Next
                    End If
                End If

                '②引抜及び水平力に対する検討（杭体のモーメントに対するコンクリートの曲げ応力度に対する検討）
                '（引抜力が作用する場合の許容曲げ応力度は0.8倍とする[編者]）
                If Kui.KT_KentoSw安全(2) = 1 _
                And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                    PrintLine(fileNumber, "$R  " & CStr(4 + Kui.RetuN + 1))
                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "◆杭頭モーメントに対する検討")
                    PrintLine(fileNumber, "$0  KT_K3H.PFM")

                    PrintLine(fileNumber, "00  " & Format(KT_Cal.Zca(Kento(i).Jou), "0.0"))

                    For j = 0 To Kui.RetuN - 1

                        PrintLine(fileNumber, "$0  KT_K3B.PFM")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.FMMk(i, j), "0.000"))

                        ' D and l are printed in metres here to match Lcal3, which check 3
                        ' computed in metres.
                        PrintLine(fileNumber, "02  " & Format(KT_Cal.D(j) / 1000, "0.0000"))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.Lcal3(i, j), "0.0000"))
                        If KT_Cal.HntA3(i, j) = 0 Then
                            PrintLine(fileNumber, "04  " & "＞")
                        ElseIf KT_Cal.HntA3(i, j) = 1 Then
                            PrintLine(fileNumber, "04  " & "≦")
                        End If
                        PrintLine(fileNumber, "05  " & Format(KT_Cal.l(j) / 1000, "0.0000"))
                        PrintLine(fileNumber, "06  " & OK_OUT(KT_Cal.HntA3(i, j)))
                    Next
                End If

                If Kui.KT_KentoSw安全(3) = 1 Then
                    PrintLine(fileNumber, "$R  " & CStr(6 + Kui.RetuN + 1))
                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "◆水平方向の押抜せん断の検討")

                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "上部工コンクリートの水平支圧応力度")
                    PrintLine(fileNumber, "$0  KT_K4aH.PFM")

                    ' The formula text follows KT_AB, as the σch calculation does.
                    If Kui.KT_AB = 0 Then
                        PrintLine(fileNumber, "00  " & "σ$Sch$Z = |H|/Dl + 6|M|/Dl$U2$Z")
                    Else
                        PrintLine(fileNumber, "00  " & "σ$Sch$Z = |H|/Dl")
                    End If

                    '杭体毎
                    For j = 0 To Kui.RetuN - 1

                        PrintLine(fileNumber, "$0  KT_K4aB.PFM")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        ' H and M are printed in kN and kN·m with x10³ and x10⁶ appended, matching
                        ' the conversion to N and N·mm in the calculation.
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.FPHk(i, j), "0.000") & "x10$U3$Z")

                        PrintLine(fileNumber, "02  " & Format(KT_Cal.D(j), "0.0"))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.l(j), "0.0"))

                        If Kui.KT_AB = 0 Then
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.FMMk(i, j), "0.000") & "x10$U6$Z")
                        Else
                            PrintLine(fileNumber, "04  " & "---")
                        End If

                        PrintLine(fileNumber, "05  " & Format(KT_Cal.Zch(i, j), "0.00"))

                        If KT_Cal.HntA4a(i, j) = 0 Then
                            PrintLine(fileNumber, "06  " & "＞")
                        ElseIf KT_Cal.HntA4a(i, j) = 1 Then
                            PrintLine(fileNumber, "06  " & "≦")
                        End If

                        PrintLine(fileNumber, "07  " & Format(KT_Cal.Zca(Kento(i).Jou), "0.00"))
                        PrintLine(fileNumber, "08  " & OK_OUT(KT_Cal.HntA4a(i, j)))

                    Next

                    ' Rows whose HntA4b is 2 are left out of the edge shear table, and the table
                    ' is omitted when no row remains.
                    Dim cnt As Integer = 0
                    For j = 0 To Kui.RetuN - 1
                        If KT_Cal.HntA4b(i, j) <> 2 Then cnt += 1
                    Next
                    If cnt > 0 Then
                        PrintLine(fileNumber, "$0  L2.pfm")
                        PrintLine(fileNumber, "01  " & "上部工端部の杭に対する水平方向の押抜せん断応力度")

                        PrintLine(fileNumber, "$0  KT_K4bH.PFM")

                        For j = 0 To Kui.RetuN - 1
                            If KT_Cal.HntA4b(i, j) <> 2 Then

                                PrintLine(fileNumber, "$0  KT_K4bB.PFM")
                                PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                                PrintLine(fileNumber, "01  " & Format(KT_Cal.FPHk(i, j), "0.000"))
                                ' The edge distance shown is chosen by the sign of H in the same
                                ' way as in the calculation.
                                If KT_Cal.FPHk(i, j) > -0.0001 Then
                                    PrintLine(fileNumber, "02  " & Format(KT_Cal.hdRk(j), "0.0"))
                                Else
                                    PrintLine(fileNumber, "02  " & Format(KT_Cal.hdUm(j), "0.0"))
                                End If

                                PrintLine(fileNumber, "03  " & Format(KT_Cal.l(j), "0.0"))
                                PrintLine(fileNumber, "04  " & Format(KT_Cal.D(j), "0.0"))
                                PrintLine(fileNumber, "05  " & Format(KT_Cal.Th(i, j), "0.00"))
                                ' Any value other than 0 prints ≦ here.
                                If KT_Cal.HntA4b(i, j) = 0 Then
                                    PrintLine(fileNumber, "06  " & "＞")
                                Else
                                    PrintLine(fileNumber, "06  " & "≦")
                                End If
                                PrintLine(fileNumber, "07  " & Format(KT_Cal.Ta(Kento(i).Jou), "0.00"))
                                PrintLine(fileNumber, "08  " & OK_OUT(KT_Cal.HntA4b(i, j)))
                            End If
                        Next

                    End If

                    If Kui.KT_AB = 1 Then
                        PrintLine(fileNumber, "$0  L2.pfm")
                        PrintLine(fileNumber, "01  " & "方法Bによるコンクリート及び鉄筋の応力度の照査")
                        PrintLine(fileNumber, "$0  KT_K4c0H.PFM")
                        ' 15 is printed as a constant, the same value passed to Cal_Sg.
                        PrintLine(fileNumber, "00  " & Format(15.0, "0"))

                        For j = 0 To Kui.RetuN - 1

                            PrintLine(fileNumber, "$0  KT_K4c0B.PFM")
                            PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")

                            ' The bar label combines Tek.Kei for the row's bar index with the bar
                            ' count.
                            PrintLine(fileNumber, "01  " & "D" & CStr(Tek.Kei(Kui.KT_Idx(j))) & "x" & CStr(Kui.KT_Hon(j)))
                            ' BAs is scaled by 100 and BR, BC and BRS by 1000 for printing.
                            PrintLine(fileNumber, "02  " & Format(KT_Cal.BAs(j) * 100, "0"))
                            PrintLine(fileNumber, "03  " & Format(KT_Cal.BR(j) * 1000, "0.0"))
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.BC(j) * 1000, "0.0"))
                            PrintLine(fileNumber, "05  " & Format(KT_Cal.BRS(j) * 1000, "0.0"))
                            PrintLine(fileNumber, "06  " & Format(KT_Cal.BPw(j), "0.000000"))
                            PrintLine(fileNumber, "07  " & Format(KT_Cal.BMD(i, j), "0.000"))
                        Next


                        PrintLine(fileNumber, "$0  L1.pfm")
                        PrintLine(fileNumber, "$0  KT_K4cH.PFM")

                        For j = 0 To Kui.RetuN - 1
                            ' A row is skipped only when both stress judgements are 2.
                            If KT_Cal.HntA4c1(i, j) = 2 And KT_Cal.HntA4c2(i, j) = 2 Then Continue For


                            PrintLine(fileNumber, "$0  KT_K4cB.PFM")
                            PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                            PrintLine(fileNumber, "01  " & Format(KT_Cal.BER(i, j), "0.000"))

                            ' Values at or below -999 are printed as ---.
                            If KT_Cal.BPC(i, j) > -999 Then
                                PrintLine(fileNumber, "02  " & Format(KT_Cal.BPC(i, j), "0.000"))
                            Else
                                PrintLine(fileNumber, "02  " & "---")
                            End If

                            If KT_Cal.BPS(i, j) > -999 Then
                                PrintLine(fileNumber, "03  " & Format(KT_Cal.BPS(i, j), "0.000"))
                            Else
                                PrintLine(fileNumber, "03  " & "---")
                            End If

                            PrintLine(fileNumber, "04  " & Format(KT_Cal.BZc(i, j), "0.00"))
                            If KT_Cal.HntA4c1(i, j) = 0 Then
                                PrintLine(fileNumber, "05  " & "＞")
                            ElseIf KT_Cal.HntA4c1(i, j) = 1 Then
                                PrintLine(fileNumber, "05  " & "≦")
                            Else
                                PrintLine(fileNumber, "05  " & "--")
                            End If
                            PrintLine(fileNumber, "06  " & Format(KT_Cal.Zca(Kento(i).Jou), "0.00"))
                            ' When the steel judgement is 2, both the stress and the sign become
                            ' dashes.
                            If KT_Cal.HntA4c2(i, j) = 0 Then
                                PrintLine(fileNumber, "07  " & Format(KT_Cal.BZs(i, j), "0.00"))
                                PrintLine(fileNumber, "08  " & "＞")
                            ElseIf KT_Cal.HntA4c2(i, j) = 1 Then
                                PrintLine(fileNumber, "07  " & Format(KT_Cal.BZs(i, j), "0.00"))
                                PrintLine(fileNumber, "08  " & "≦")
                            Else
                                PrintLine(fileNumber, "07  " & "---")
                                PrintLine(fileNumber, "08  " & "--")
                            End If
                            PrintLine(fileNumber, "09  " & Format(KT_Cal.Zsa(Kento(i).Jou), "0.00"))

                            ' The overall verdict is OUT if either stress fails, OK if neither
                            ' fails and at least one passes, and -- only when both are 2.
                            If KT_Cal.HntA4c1(i, j) = 0 Or KT_Cal.HntA4c2(i, j) = 0 Then
                                PrintLine(fileNumber, "10  " & "OUT")
                            ElseIf KT_Cal.HntA4c1(i, j) = 1 Or KT_Cal.HntA4c2(i, j) = 1 Then
                                PrintLine(fileNumber, "10  " & "OK")
                            ElseIf KT_Cal.HntA4c1(i, j) = 2 And KT_Cal.HntA4c2(i, j) = 2 Then
                                PrintLine(fileNumber, "10  " & "--")
                            End If

                        Next
                    End If
                End If
            Next

        ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then '冬城式 フレーム
            Dim PrnFlg As Integer = 1
            For i As Integer = 0 To 9

                If Kento(i).Sw = 0 Then Continue For

                PrintLine(fileNumber, "$M2 " & Kento(i).Name)

                If PrnFlg = 1 Then
                    PrintLine(fileNumber, "$0  L1.pfm")
                    PrnFlg = 0
                Else
                    PrintLine(fileNumber, "$1  L1.pfm")

                End If

                ' Labels for the 27 slots in KFlg order. Slots 0 to 10 are fixed load names, 11 to
                ' 20 are the two names of each of the five concentrated loads, and 21 to 26 are
                ' the names of three horizontal and three vertical distributed loads.
                Dim PSYOUKEN(杭_梁要素格納数 - 1) As String '集中荷重用

                PSYOUKEN(0) = "自重"
                PSYOUKEN(1) = "浮力"
                PSYOUKEN(2) = "慣性力"
                PSYOUKEN(3) = "主働土圧"
                PSYOUKEN(4) = "主働土圧(V)"
                PSYOUKEN(5) = "受働土圧"
                PSYOUKEN(6) = "受働土圧(V)"
                PSYOUKEN(7) = "波圧"
                PSYOUKEN(8) = "揚圧力"
                PSYOUKEN(9) = "静水圧"
                PSYOUKEN(10) = "動水圧"
                PSYOUKEN(11) = PEtc集中(i, 0).Name(0)
                PSYOUKEN(12) = PEtc集中(i, 0).Name(1)
                PSYOUKEN(13) = PEtc集中(i, 1).Name(0)
                PSYOUKEN(14) = PEtc集中(i, 1).Name(1)
                PSYOUKEN(15) = PEtc集中(i, 2).Name(0)
                PSYOUKEN(16) = PEtc集中(i, 2).Name(1)
                PSYOUKEN(17) = PEtc集中(i, 3).Name(0)
                PSYOUKEN(18) = PEtc集中(i, 3).Name(1)
                PSYOUKEN(19) = PEtc集中(i, 4).Name(0)
                PSYOUKEN(20) = PEtc集中(i, 4).Name(1)
                PSYOUKEN(21) = PEtc分布H(i, 0).Name
                PSYOUKEN(22) = PEtc分布H(i, 1).Name
                PSYOUKEN(23) = PEtc分布H(i, 2).Name
                PSYOUKEN(24) = PEtc分布V(i, 0).Name
                PSYOUKEN(25) = PEtc分布V(i, 1).Name
                PSYOUKEN(26) = PEtc分布V(i, 2).Name

                PrintLine(fileNumber, "$0  L1.pfm")
                ' The width per unit comes from Kui.FnlJyudanKankaku, in metres.
                PrintLine(fileNumber, "00   断面力算定に使用する外力(幅 " & _
                           Format(Kui.FnlJyudanKankaku, "0.000") & "m当たり) 特性値")
                PrintLine(fileNumber, "$0  KYO_MATK0.PFM")

                PrintLine(fileNumber, "00  " & "M=V･e(V≠0)(kN･m)")
                PrintLine(fileNumber, "01  " & "M=M$SH$Z (V＝0)(kN･m)")

                ' Flagged slots whose V, H and M are all below 0.0001 in magnitude are left out of
                ' the table.
                For j = 0 To 杭_梁要素格納数 - 1
                    If KT_Cal.KFlg(i, j) = 0 Then Continue For

                    If Math.Abs(KT_Cal.KPV(i, j)) < 0.0001 And _
                       Math.Abs(KT_Cal.KPH(i, j)) < 0.0001 And _
                       Math.Abs(KT_Cal.KMM(i, j)) < 0.0001 Then

                        Continue For
                    End If

                    PrintLine(fileNumber, "$0  KYO_AN0K0.PFM")

                    PrintLine(fileNumber, "00  " & PSYOUKEN(j))
                    PrintLine(fileNumber, "01  " & Format(KT_Cal.KPV(i, j), "0.000"))
                    PrintLine(fileNumber, "02  " & Format(KT_Cal.KPH(i, j), "0.000"))
                    PrintLine(fileNumber, "03  " & Format(KT_Cal.KMM(i, j), "0.000"))
                Next

                ' The explanatory line is printed only with more than one row, and its wording
                ' follows CalPtn.
                If Kui.RetuN > 1 Then
                    If Kui.CalPtn = 0 Then
                        PrintLine(fileNumber, "$0  L1.pfm")
                        PrintLine(fileNumber, "00   上記の特性値を用い変位法で各杭の断面力を求める")
                    ElseIf Kui.CalPtn = 1 Then
                        PrintLine(fileNumber, "$0  L1.pfm")
                        PrintLine(fileNumber, "00   上記の特性値を用いフレーム計算で各杭の断面力を求める")
                    End If
                End If

                ' Each row gets three tables, one each for V, H and M.
                For j = 0 To Kui.RetuN - 1

                    Dim LNo As Integer = 0
                    ' LNo selects the direction: 0 for V, 1 for H and 2 for M. Each table lists,
                    ' per slot, the characteristic value, same or opposite direction, the factor
                    ' and the design value, followed by the totals.
                    Do
                        '集計した値を用いて時設計法を行う
                        Dim Joken(3 - 1) As String
                        Joken(0) = "V"
                        Joken(1) = "H"
                        Joken(2) = "M"

                        PrintLine(fileNumber, "$R  3")
                        PrintLine(fileNumber, "$0  L1.pfm")
                        ' The row heading is printed only above the first of its three tables.
                        If LNo = 0 Then
                            PrintLine(fileNumber, "$0  L1.pfm")
                            PrintLine(fileNumber, "00   断面力 " & CStr(j + 1) & "列目")
                        End If

                        PrintLine(fileNumber, "$0  KT_PMH10.PFM")
                        If LNo = 0 Then
                            PrintLine(fileNumber, "00   V(kN)")
                        ElseIf LNo = 1 Then
                            PrintLine(fileNumber, "00   H(kN)")
                        Else '2
                            PrintLine(fileNumber, "00   M(kN･m)")
                        End If
                        PrintLine(fileNumber, "01  " & "特性値")
                        PrintLine(fileNumber, "02  " & "設計用値")

                        ' The header is written again after $H with the same text.
                        PrintLine(fileNumber, "$H  KT_PMH10.PFM")
                        If LNo = 0 Then
                            PrintLine(fileNumber, "00   V(kN)")
                        ElseIf LNo = 1 Then
                            PrintLine(fileNumber, "00   H(kN)")
                        Else '2
                            PrintLine(fileNumber, "00   M(kN･m)")
                        End If

                        PrintLine(fileNumber, "01  " & "特性値")
                        PrintLine(fileNumber, "02  " & "設計用値")

                        '実数値の表示
                        For k = 0 To 杭_梁要素格納数 - 1
                            ' The slot filter is the same as in the characteristic table, so both
                            ' list the same slots.
                            If KT_Cal.KFlg(i, k) = 0 Then Continue For
                            If Math.Abs(KT_Cal.KPV(i, k)) < 0.0001 And _
                               Math.Abs(KT_Cal.KPH(i, k)) < 0.0001 And _
                               Math.Abs(KT_Cal.KMM(i, k)) < 0.0001 Then

                                Continue For
                            End If

                            PrintLine(fileNumber, "$0  KT_PMB10.PFM")
                            PrintLine(fileNumber, "00  " & PSYOUKEN(k))
                            If LNo = 0 Then
                                PrintLine(fileNumber, "01  " & Format(KT_Cal.CPVk(i, k, j), "0.000"))
                            ElseIf LNo = 1 Then
                                PrintLine(fileNumber, "01  " & Format(KT_Cal.CPHk(i, k, j), "0.000"))
                            Else '2 

                                PrintLine(fileNumber, "01  " & Format(KT_Cal.CMMk(i, k, j), "0.000"))
                            End If

                            ' Direction text comes from the Grf flag: 0 prints 同方向 and 1 prints
                            ' 逆方向.
                            If LNo = 0 Then
                                If KT_Cal.GrfV(i, k, j) = 0 Then
                                    PrintLine(fileNumber, "02  " & "同方向")
                                Else
                                    PrintLine(fileNumber, "02  " & "逆方向")
                                End If
                            ElseIf LNo = 1 Then
                                If KT_Cal.GrfH(i, k, j) = 0 Then
                                    PrintLine(fileNumber, "02  " & "同方向")
                                Else
                                    PrintLine(fileNumber, "02  " & "逆方向")
                                End If
                            Else '2
                                If KT_Cal.GrfM(i, k, j) = 0 Then
                                    PrintLine(fileNumber, "02  " & "同方向")
                                Else
                                    PrintLine(fileNumber, "02  " & "逆方向")
                                End If
                            End If

                            If LNo = 0 Then
                                ' The factor printed is the Grval entry chosen by the same Grf
                                ' flag as in the calculation, so characteristic value × factor
                                ' reproduces the design value up to rounding.
                                PrintLine(fileNumber, "03  " & Format(KT_Cal.Grval(i, k, KT_Cal.GrfV(i, k, j)), "0.00"))
                            ElseIf LNo = 1 Then
                                PrintLine(fileNumber, "03  " & Format(KT_Cal.Grval(i, k, KT_Cal.GrfH(i, k, j)), "0.00"))
                            Else '2
                                PrintLine(fileNumber, "03  " & Format(KT_Cal.Grval(i, k, KT_Cal.GrfM(i, k, j)), "0.00"))
                            End If

                            If LNo = 0 Then
                                PrintLine(fileNumber, "04  " & Format(KT_Cal.CPVd(i, k, j), "0.000"))
                            ElseIf LNo = 1 Then
                                PrintLine(fileNumber, "04  " & Format(KT_Cal.CPHd(i, k, j), "0.000"))
                            Else '2
                                PrintLine(fileNumber, "04  " & Format(KT_Cal.CMMd(i, k, j), "0.000"))
                            End If
                        Next

                        ' The total line shows the characteristic sum in field 01 and the design
                        ' sum in field 04, leaving the direction and factor fields empty.
                        PrintLine(fileNumber, "$0  KT_PMB10.PFM")
                        PrintLine(fileNumber, "00  " & "合計")

                        If LNo = 0 Then
                            PrintLine(fileNumber, "01  " & Format(KT_Cal.CZVk(i, j), "0.000"))
                        ElseIf LNo = 1 Then
                            PrintLine(fileNumber, "01  " & Format(KT_Cal.CZHk(i, j), "0.000"))
                        Else '2
                            PrintLine(fileNumber, "01  " & Format(KT_Cal.CZMk(i, j), "0.000"))
                        End If

                        '計算に使用

                        If LNo = 0 Then
                            ' The design totals are the values the checks used.
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.CZVd(i, j), "0.000"))
                        ElseIf LNo = 1 Then
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.CZHd(i, j), "0.000"))
                        Else '2
                            PrintLine(fileNumber, "04  " & Format(KT_Cal.CZMd(i, j), "0.000"))
                        End If

                        PrintLine(fileNumber, "$H  " & "")
                        LNo += 1
                    Loop Until LNo = 3
                Next

                ' The summary shows the design totals per row that feed the four checks.
                PrintLine(fileNumber, "$R  " & CStr(2 + Kui.RetuN + 1))
                PrintLine(fileNumber, "$0  L2.pfm")
                PrintLine(fileNumber, "01  " & "断面力まとめ")
                PrintLine(fileNumber, "$0  KT_PMH01.pfm")
                PrintLine(fileNumber, "01  " & "V$Sd$Z(kN)")
                PrintLine(fileNumber, "02  " & "H$Sd$Z(kN)")
                PrintLine(fileNumber, "03  " & "M$Sd$Z(kN･m)")

                ' 杭に負担される力--->計算に使用する杭に負担される力をセットする
                For k = 0 To Kui.RetuN - 1
                    PrintLine(fileNumber, "$0  KT_PMB01.pfm")
                    PrintLine(fileNumber, "00  " & CStr(k + 1) & "列目")
                    ' These are the same CZVd, CZHd and CZMd that the checks divide by their
                    ' capacities.
                    PrintLine(fileNumber, "01  " & Format(KT_Cal.CZVd(i, k), "0.000")) '集計分をセットする
                    PrintLine(fileNumber, "02  " & Format(KT_Cal.CZHd(i, k), "0.000"))
                    PrintLine(fileNumber, "03  " & Format(KT_Cal.CZMd(i, k), "0.000"))
                Next

                '1 押抜／引抜せん断の検討
                If Kui.KT_KentoSw部分(0) = 1 Then
                    PrintLine(fileNumber, "$1  L1.pfm")
                    PrintLine(fileNumber, "00  " & "◆押抜／引抜せん断の検討")

                    For j = 0 To Kui.RetuN - 1
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(fileNumber, "$0  KT_B1K.pfm")
                        Else
                            PrintLine(fileNumber, "$0  KT_B1H.pfm")
                        End If

                        ' The heading follows OHFlg, which was set from the sign of CZVd.
                        If KT_Cal.OHFlg(i, j) = 0 Then
                            PrintLine(fileNumber, "50  " & "[" & CStr(j + 1) & "列目" & "]" & " 押抜せん断")
                        Else
                            PrintLine(fileNumber, "50  " & "[" & CStr(j + 1) & "列目" & "]" & " 引抜せん断")
                        End If

                        PrintLine(fileNumber, "00  " & Format(KT_Cal.A(j) / 1000, "0.0000"))
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.B(j) / 1000, "0.0000"))
                        PrintLine(fileNumber, "30  " & Format(KT_Cal.D(j) / 1000, "0.0000"))
                        ' String.Format pads values to a set width, for example {0,7:0.0000}
                        ' right-aligns in 7 characters, so the columns in the form line up.
                        PrintLine(fileNumber, "02  " & String.Format("{0,7:0.0000}", KT_Cal.Um(i, j)))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.dforV(i, j), "0.0000"))
                        PrintLine(fileNumber, "04  " & String.Format("{0,4:0.00}", KT_Cal.BdK1(i, j)))
                        PrintLine(fileNumber, "05  " & Format(KT_Cal.pforV(i, j), "0.000000"))
                        PrintLine(fileNumber, "06  " & String.Format("{0,4:0.00}", KT_Cal.BpK1(i, j)))
                        PrintLine(fileNumber, "07  " & String.Format("{0,5:0.00}", KT_Cal.BrK1(i, j)))
                        PrintLine(fileNumber, "08  " & Format(KT_Cal.Fck, "0.0"))
                        PrintLine(fileNumber, "09  " & Format(Kui.KT_Gm, "0.00"))
                        PrintLine(fileNumber, "10  " & String.Format("{0,5:0.0}", KT_Cal.Fcd))
                        PrintLine(fileNumber, "11  " & String.Format("{0,10:0.000}", KT_Cal.Fpcd(i, j)))
                        PrintLine(fileNumber, "12  " & String.Format("{0,7:0.0000}", KT_Cal.Up(i, j)))
                        PrintLine(fileNumber, "13  " & Format(Kui.KT_Gb(0), "0.00"))
                        PrintLine(fileNumber, "14  " & String.Format("{0,9:0.000}", KT_Cal.Vpcd(i, j)))
                    Next
                    PrintLine(fileNumber, "$R  " & CStr(3 + Kui.RetuN))
                    ' Jyokentype maps a judgement of 0 to ＞, 1 to ≦ and 2 to --.
                    Dim Jyokentype(3 - 1) As String
                    Jyokentype(0) = "＞"
                    Jyokentype(1) = "≦"
                    Jyokentype(2) = "--"

                    PrintLine(fileNumber, "$0  L2.pfm")
                    ' γi is printed for this case's Jou, the same Gi used in the ratios.
                    PrintLine(fileNumber, "01  " & "照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(i).Jou), "0.00"))

                    PrintLine(fileNumber, "$0  KT_B1SH.pfm")

                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_B1SB.pfm")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        If KT_Cal.OHFlg(i, j) = 0 Then
                            PrintLine(fileNumber, "01  " & "押抜")
                        Else
                            PrintLine(fileNumber, "01  " & "引抜")
                        End If
                        PrintLine(fileNumber, "02  " & Format(KT_Cal.CZVd(i, j), "0.000"))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.Vpcd(i, j), "0.000"))
                        PrintLine(fileNumber, "04  " & Format(KT_Cal.RsltK1(i, j), "0.000"))
                        PrintLine(fileNumber, "05  " & Jyokentype(KT_Cal.HntK1(i, j)))
                        ' 1.0 is the limit each ratio is compared against.
                        PrintLine(fileNumber, "06  " & "1.0")
                        PrintLine(fileNumber, "07  " & OK_OUT(KT_Cal.HntK1(i, j)))

                    Next
                End If

                '2 軸方向力に対する検討
                If Kui.KT_KentoSw部分(1) = 1 Then
                    PrintLine(fileNumber, "$1  L1.pfm")
                    PrintLine(fileNumber, "00  " & "◆軸方向力に対する検討")

                    For j = 0 To Kui.RetuN - 1
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(fileNumber, "$0  KT_B2K.pfm")
                        Else
                            PrintLine(fileNumber, "$0  KT_B2H.pfm")
                        End If


                        PrintLine(fileNumber, "50  " & "[" & CStr(j + 1) & "列目" & "]")

                        PrintLine(fileNumber, "00  " & Format(KT_Cal.A(j) / 1000, "0.0000"))
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.B(j) / 1000, "0.0000"))
                        PrintLine(fileNumber, "30  " & Format(KT_Cal.D(j) / 1000, "0.0000"))
                        ' αfai and σba are the stored values from check K2; RN, PL and PB come
                        ' from the row geometry.
                        PrintLine(fileNumber, "02  " & String.Format("{0,7:0.0000}", KT_Cal.Fai(i, j)))
                        PrintLine(fileNumber, "10  " & String.Format("{0,5:0.0}", KT_Cal.Fck))
                        PrintLine(fileNumber, "11  " & String.Format("{0,4:0.00}", Kui.KT_Gm))
                        PrintLine(fileNumber, "12  " & String.Format("{0,9:0.000}", KT_Cal.Fbod(i, j)))
                        PrintLine(fileNumber, "13  " & String.Format("{0,3:0}", KT_Cal.RN(j)))
                        PrintLine(fileNumber, "14  " & String.Format("{0,7:0.0000}", KT_Cal.PL(j) / 1000))

                        PrintLine(fileNumber, "15  " & String.Format("{0,7:0.0000}", KT_Cal.PB(j) / 1000))

                        ' Ap is printed in m²; PL and PB are converted from mm to m just above.
                        PrintLine(fileNumber, "16  " & String.Format("{0,7:0.000}", KT_Cal.Ap(i, j)))
                        PrintLine(fileNumber, "17  " & String.Format("{0,7:0.0000}", KT_Cal.l(j) / 1000))
                        PrintLine(fileNumber, "18  " & String.Format("{0,4:0.00}", Kui.KT_Gb(1)))
                        PrintLine(fileNumber, "19  " & String.Format("{0,9:0.000}", KT_Cal.Pud(i, j)))
                    Next

                    PrintLine(fileNumber, "$R  " & CStr(3 + Kui.RetuN))
                    Dim Jyokentype(3 - 1) As String
                    Jyokentype(0) = "＞"
                    Jyokentype(1) = "≦"
                    Jyokentype(2) = "--"

                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(i).Jou), "0.00"))

                    '杭体毎
                    PrintLine(fileNumber, "$0  KT_B2SH.pfm")
                    PrintLine(fileNumber, "00  " & "P$Sd$Z(kN)")
                    PrintLine(fileNumber, "01  " & "P$Sud$Z(kN)")
                    PrintLine(fileNumber, "02  " & "γ$Si$Z|P$Sd$Z|/P$Sud$Z")
                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_B2SB.pfm")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.CZVd(i, j), "0.000"))
                        '02  Ｐud(kN)

                        PrintLine(fileNumber, "02  " & Format(KT_Cal.Pud(i, j), "0.000"))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.RsltK2(i, j), "0.000"))
                        PrintLine(fileNumber, "04  " & Jyokentype(KT_Cal.HntK2(i, j)))
                        PrintLine(fileNumber, "05  " & "1.0")
                        PrintLine(fileNumber, "06  " & OK_OUT(KT_Cal.HntK2(i, j)))
                    Next

                End If

                '3 杭頭モーメントに対する検討
                If Kui.KT_KentoSw部分(2) = 1 _
                    And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                    PrintLine(fileNumber, "$1  L1.pfm")
                    PrintLine(fileNumber, "00  " & "◆杭頭モーメントに対する照査")

                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_B3.pfm")
                        PrintLine(fileNumber, "50  " & "[" & CStr(j + 1) & "列目" & "]")

                        ' D is printed in metres, matching Mud, which was computed in metres and
                        ' kN.
                        PrintLine(fileNumber, "30  " & Format(KT_Cal.D(j) / 1000, "0.0000"))

                        PrintLine(fileNumber, "08  " & Format(KT_Cal.Fck, "0.0"))
                        PrintLine(fileNumber, "09  " & Format(Kui.KT_Gm, "0.00"))
                        PrintLine(fileNumber, "10  " & String.Format("{0,5:0.0}", KT_Cal.Fcd))

                        PrintLine(fileNumber, "02  " & String.Format("{0,7:0.0000}", KT_Cal.l(j) / 1000))
                        PrintLine(fileNumber, "03  " & String.Format("{0,4:0.00}", Kui.KT_Gb(2)))
                        ' 04  ＝ (Ｍud)           
                        PrintLine(fileNumber, "04  " & String.Format("{0,9:0.000}", KT_Cal.Mud(i, j)))

                    Next

                    ' The summary table follows the same layout as checks K1 and K2.
                    PrintLine(fileNumber, "$R  " & CStr(3 + Kui.RetuN))
                    Dim Jyokentype(3 - 1) As String
                    Jyokentype(0) = "＞"
                    Jyokentype(1) = "≦"
                    Jyokentype(2) = "--"

                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(i).Jou), "0.00"))

                    '杭体毎
                    PrintLine(fileNumber, "$0  KT_B2SH.pfm")
                    PrintLine(fileNumber, "00  " & "M$Sd$Z(kN･m)")
                    PrintLine(fileNumber, "01  " & "M$Sud$Z(kN･m)")
                    PrintLine(fileNumber, "02  " & "γ$Si$Z|M$Sd$Z|/M$Sud$Z")
                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_B2SB.pfm")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")

                        PrintLine(fileNumber, "01  " & Format(KT_Cal.CZMd(i, j), "0.000"))
                        PrintLine(fileNumber, "02  " & Format(KT_Cal.Mud(i, j), "0.000"))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.RsltK3(i, j), "0.000"))
                        PrintLine(fileNumber, "04  " & Jyokentype(KT_Cal.HntK3(i, j)))
                        PrintLine(fileNumber, "05  " & "1.0")
                        PrintLine(fileNumber, "06  " & OK_OUT(KT_Cal.HntK3(i, j)))

                    Next
                End If

                '4 水平方向の押抜せん断の検討
                If Kui.KT_KentoSw部分(3) = 1 Then
                    PrintLine(fileNumber, "$1  L1.pfm")
                    PrintLine(fileNumber, "00  " & "◆水平方向の押抜せん断の検討")

                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_B4.pfm")
                        PrintLine(fileNumber, "50  " & "[" & CStr(j + 1) & "列目" & "]")

                        ' TD is printed in metres, as it was used in βd.
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.TD(j) / 1000, "0.0000"))

                        PrintLine(fileNumber, "04  " & String.Format("{0,4:0.00}", KT_Cal.BdK4(i, j)))
                        PrintLine(fileNumber, "05  " & Format(KT_Cal.NoP(j), "0.000000"))
                        PrintLine(fileNumber, "06  " & String.Format("{0,4:0.00}", KT_Cal.BpK4(i, j)))
                        PrintLine(fileNumber, "07  " & String.Format("{0,4:0.00}", KT_Cal.BrK4(i, j)))


                        PrintLine(fileNumber, "08  " & Format(KT_Cal.Fck, "0.0"))
                        PrintLine(fileNumber, "09  " & Format(Kui.KT_Gm, "0.00"))
                        PrintLine(fileNumber, "10  " & String.Format("{0,5:0.0}", KT_Cal.Fcd))

                        PrintLine(fileNumber, "11  " & String.Format("{0,7:0.000}", KT_Cal.SS(j)))
                        PrintLine(fileNumber, "13  " & String.Format("{0,4:0.00}", Kui.KT_Gb(3)))

                        ' Hpcd is the capacity that divides Gi·|CZHd|.
                        PrintLine(fileNumber, "14  " & String.Format("{0,9:0.000}", KT_Cal.Hpcd(i, j)))
                    Next

                    PrintLine(fileNumber, "$R  " & CStr(3 + Kui.RetuN))
                    Dim Jyokentype(3 - 1) As String
                    Jyokentype(0) = "＞"
                    Jyokentype(1) = "≦"
                    Jyokentype(2) = "--"

                    PrintLine(fileNumber, "$0  L2.pfm")
                    PrintLine(fileNumber, "01  " & "照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(i).Jou), "0.00"))

                    PrintLine(fileNumber, "$0  KT_B2SH.pfm")
                    PrintLine(fileNumber, "00  " & "H$Sd$Z(kN)")
                    PrintLine(fileNumber, "01  " & "H$Spcd$Z(kN)")
                    PrintLine(fileNumber, "02  " & "γ$Si$Z|H$Sd$Z|/H$Spcd$Z")
                    For j = 0 To Kui.RetuN - 1
                        PrintLine(fileNumber, "$0  KT_B2SB.pfm")
                        PrintLine(fileNumber, "00  " & CStr(j + 1) & "列目")
                        PrintLine(fileNumber, "01  " & Format(KT_Cal.CZHd(i, j), "0.000"))
                        PrintLine(fileNumber, "02  " & Format(KT_Cal.Hpcd(i, j), "0.000"))
                        PrintLine(fileNumber, "03  " & Format(KT_Cal.RsltK4(i, j), "0.000"))
                        PrintLine(fileNumber, "04  " & Jyokentype(KT_Cal.HntK4(i, j)))
                        PrintLine(fileNumber, "05  " & "1.0")
                        PrintLine(fileNumber, "06  " & OK_OUT(KT_Cal.HntK4(i, j)))
                    Next

                End If
            Next
        End If

        ' Closes the file number from FreeFile so Kuitou.pdt is flushed and released.
        FileClose(fileNumber)

        ' Returns 0 once the file is written.
        Prn杭頭部 = 0
    End Function

    ''' <summary>
    ''' Gives the allowables for one state Jyo. σca is 0.3·Fck rounded to 0.1, optionally capped by
    ''' Kui.ZcaLimit, and σsa is taken from the caller. For any Jyo other than 0, both are scaled by
    ''' 1.5. τa is interpolated linearly in Fck.
    ''' </summary>
    Public Function Get_KT_許容値(ByVal Jyo As Integer, _
                                    ByVal Fck As Double, _
                                    ByVal Zsa_Org As Double, _
                                    ByRef Zca As Double, _
                                        ByRef Zsa As Double, _
                                    ByRef Ta As Double)

        'コンクリートの許容圧縮応力度σ$Caz$Z　
        Zca = funMarume(Fck * 0.3, 0.1, 0)
        ' σsa starts from the caller's value without change for Jyo 0.
        Zsa = Zsa_Org

        'Jyo = 0  常水 --> *1      Jyo =1 地震時（Jyo）--> *1.5  Jyo=2　異常時（Joy）-->　*1.5

        'Zcaを制限する項目がある場合は採用
        If Kui.ZcaLimitSw = 1 Then Zca = Math.Min(Zca, Kui.ZcaLimit)

        '設計用の値は通常と地震時とで異なるのでその処理
        If Jyo <> 0 Then
            ' For example, Fck = 24 gives σca = 7.2, and for 地震時 7.2 × 1.5 = 10.8. The ZcaLimit
            ' cap is applied before the 1.5 increase, so the increased value can exceed the cap.
            Zca = funMarume(Zca * 1.5, 0.1, 0)
            Zsa = funMarume(Zsa * 1.5, 0.1, 0)
        End If

        '許容せん断応力度を決定する
        Dim Fcks(4 - 1) As Double
        ' Breakpoints: Fck 18, 24, 30 and 40 map to τa 0.8, 0.9, 1.0 and 1.1.
        Dim Tas(4 - 1) As Double
        Fcks(0) = 18 : Fcks(1) = 24 : Fcks(2) = 30 : Fcks(3) = 40
        Tas(0) = 0.8 : Tas(1) = 0.9 : Tas(2) = 1.0 : Tas(3) = 1.1
        ' τa stays 0 for Fck below 18 or above 40; exactly 40 gives 1.1.
        Ta = 0
        If Fck >= Fcks(0) Then
            If Fck < Fcks(1) Then
                ' For example, Fck = 21 gives 0.8 + (3/6) × 0.1 = 0.85, and Fck = 27 gives 0.9 +
                ' 0.05 = 0.95.
                Ta = Tas(0) + ((Fck - Fcks(0)) / (Fcks(1) - Fcks(0))) * (Tas(1) - Tas(0))
            ElseIf Fck < Fcks(2) Then
                Ta = Tas(1) + ((Fck - Fcks(1)) / (Fcks(2) - Fcks(1))) * (Tas(2) - Tas(1))
            ElseIf Fck < Fcks(3) Then
                ' For example, Fck = 35 gives 1.0 + (5/10) × 0.1 = 1.05.
                Ta = Tas(2) + ((Fck - Fcks(2)) / (Fcks(3) - Fcks(2))) * (Tas(3) - Tas(2))
            ElseIf Fck = Fcks(3) Then
                Ta = Tas(3)
            End If
        End If

        ' Returns 0 every time; the results come back through the ByRef arguments.
        Get_KT_許容値 = 0
    End Function

    '杭列毎反力の計算
    Public Function cal_kui_hanryoku(ByVal KNo As Integer, ByVal ptn As Integer, _
                                                ByVal v As Double, ByVal h As Double, _
                                                ByVal mv As Double, ByVal mh As Double) As Double

        ' Computes one slot's moment about the pile group's reference point. WWK accumulates the
        ' spacings KuiKankaku row by row and WWK5 stores each row's cumulative position; their
        ' mean serves as the lever reference.
        Dim WWK As Double = 0
        ' WWK5 has six entries, so the loop relies on Kui.RetuN being at most 6.
        Dim WWK5(5) As Double 'ｗを横方向に並べた時の値
        Dim kuiWWKto As Double '平均値を持つ
        Dim wmw As Double

        Dim mmv As Double
        Dim teimen2 As Double
        Dim Cnt As Integer

        'For kankaku計算
        For i = 0 To 5
            WWK5(i) = 0
        Next

        ' Cnt counts the rows that take part in the mean.
        teimen2 = 0 : Cnt = 0

        For j = 0 To Kui.RetuN - 1

            ' Rows after the first with a spacing below 0.001 are neither counted nor stored, so
            ' their WWK5 stays 0 and Cnt leaves them out. Row 0 is always counted, whatever its
            ' spacing.
            If j <> 0 And Math.Abs(Kui.KuiKankaku(j)) < 0.001 Then


            Else
                ' For example, spacings 0, 2.0 and 2.0 give positions 0, 2.0 and 4.0, Cnt = 3 and
                ' mean 2.0.
                Cnt = Cnt + 1

                WWK = WWK + Kui.KuiKankaku(j)
                WWK5(j) = WWK
            End If

        Next

        '杭panel点距離　平均
        kuiWWKto = funMarume((WWK5(0) + WWK5(1) + WWK5(2) + WWK5(3) + WWK5(4) + WWK5(5)) / Cnt, 0.001, 0)

        ' The mean is rounded to 0.001. With Hou 0 the reference is the pile centre, so TeimenB is
        ' subtracted from the mean; otherwise the first row is the reference and the mean is used
        ' as it is.
        If Kento(KNo).Hou = 0 Then
            wmw = kuiWWKto - TeimenB '基準点：杭中心である時
        Else
            wmw = kuiWWKto '基準点：１列目
        End If

        '正負を判断して横力、によりモーメントを振り分ける
        If Math.Abs(v) > 0.0001 Then

            ' When V is not near zero, the lever is (MV + MH)/V minus wmw, each step rounded to
            ' 0.001. For example, V = 100, MV + MH = 350 and wmw = 2.0 give a lever of 1.5.
            mmv = funMarume(funMarume((mv + mh) / v, 0.001, 0) - wmw, 0.001, 0)

            ' Continuing the example, 100 × 1.5 = 150.000.
            teimen2 = funMarume(v * mmv, 0.001, 0)

        Else
            ' When |V| is 0.0001 or less, MH is returned directly and MV does not take part.
            teimen2 = mh
        End If

        ' ptn does not affect the result; the value depends only on the case, V, H and the two
        ' moments.
        cal_kui_hanryoku = teimen2

        Return cal_kui_hanryoku


    End Function


End Module
