' Writes the program's shared module-level data, plus the SDWOut values held by frmBishop出力, into
' one text file as a fixed sequence of sections, each after a quoted marker line.
' Write_DFile_Stream reads every array and structure directly and emits either single-value lines
' or comma-separated rows, so the order of these statements alone defines the file's layout.
' Variable-length parts are preceded by their counts or depend on values already written (NP,
' RetuN, UseFlg, Cal_Sp, P(8) of each Kento entry). A reader must therefore consume fields in
' exactly this order and apply the same tests to stay aligned. A nonzero WFlg ends the file after
' the first, ten-entry Kento section.
Partial Module IO

    '*************************************************************************************************
    '　機能：データファイルの書き込み処理（StreamWriter）
    '　引数：DataFileName   :データファイル名
    '*************************************************************************************************
    Public Function Write_DFile_Stream(ByVal DataFileName As String, Optional ByVal WFlg As Integer = 0)
        ' dmy is never reassigned, so fields 7 to 9 of each Doa group below are always written as
        ' 0, and the δ values after them stay at fields 10 to 15.
        Dim dmy As Double = 0
        ' ans only ever holds 0 and is written as a whole line in three places: after MSindoSw,
        ' after the HanniEtcB range and after Cal_Sp. Those lines are therefore always a literal
        ' 0. It is not the function's result.
        Dim ans As Integer = 0
        Try
            ' False truncates any existing file instead of appending. Names and section titles
            ' hold Japanese text, so the file is written in the encoding Read_DFile's VB reader reads.
            Using w As New System.IO.StreamWriter(DataFileName, False, FileIOEncoding())
                '---------------------------------------
                '　データファイル用（Ver.1用）
                Dim intx, jx, i, k As Integer
                ' nn fixes the point count written for every PEtc分布V entry at 2, whatever that
                ' entry holds.
                Dim nn As Integer
                ' dd stays 0.0. It fills the three-value line after YoungKui(0),Ec and the fifth
                ' field of each KuiPtn row.
                Dim dd As Double
                '---------------------------------------

                w.WriteLine(DFileVer)
                ' Two version lines (DFileVer, then KFileVer) and the system-version line are the
                ' only lines before the first section marker.
                w.WriteLine(KFileVer)
                w.WriteLine("◇出力システム[Ver." & SystemVer & "]")
                ' Doubled quotes inside the literal put double quotes around the marker text in
                ' the file. Every section marker is written this way, while the 部分係数 sublabels
                ' further down are written without quotes.
                w.WriteLine("""◆検討ケース""")
                ' Ten Kento entries, indices 0 to 9, each taking five lines: Sw, Name, Hou, Jou,
                ' then a P row. The same fixed count of 10 drives the later per-entry loops, so
                ' Kento must hold at least 10 elements or the write ends in the Catch.
                For intx = 0 To 10 - 1
                    w.WriteLine(Kento(intx).Sw)
                    w.WriteLine(Kento(intx).Name)
                    w.WriteLine(Kento(intx).Hou)
                    w.WriteLine(Kento(intx).Jou)
                    ' P(0) to P(22) share one line. Each of the first 22 values is followed by a
                    ' comma and the last ends the line, giving 23 fields and 22 commas. P(8) of
                    ' each entry is tested again when the Yo rows are written.
                    For jx = 0 To 23 - 1
                        If jx < 22 Then
                            w.Write(Kento(intx).P(jx))
                            w.Write(",")
                        Else
                            w.WriteLine(Kento(intx).P(jx))
                        End If
                    Next
                Next
                ' With a nonzero WFlg, the file holds only the version lines and the ten Kento
                ' entries, and 0 is returned. Leaving the Using block through Return still
                ' disposes the writer.
                If WFlg <> 0 Then
                    w.Close()
                    Return 0
                End If

                ' One water-level line per entry, DL(0) to DL(12), using the same comma rule as
                ' the P row: 13 fields.
                w.WriteLine("""◆水位""")
                For intx = 0 To 10 - 1
                    For jx = 0 To 13 - 1
                        If jx < 12 Then
                            w.Write(Kento(intx).DL(jx))
                            w.Write(",")
                        Else
                            w.WriteLine(Kento(intx).DL(jx))
                        End If
                    Next
                Next

                ' Only DLPtn indices 2, 3 and 5 to 12 are written, ten values per line. Indices 0,
                ' 1 and 4 do not appear in the file.
                For intx = 0 To 10 - 1
                    w.Write(Kento(intx).DLPtn(2))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(3))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(5))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(6))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(7))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(8))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(9))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(10))
                    w.Write(",")
                    w.Write(Kento(intx).DLPtn(11))
                    w.Write(",")
                    w.WriteLine(Kento(intx).DLPtn(12))
                Next

                w.WriteLine("""◆設計条件""")
                w.WriteLine(Jo.GName)
                w.WriteLine(Jo.Kento方法)
                ' Each row holds element intx of six parallel Anzen arrays, so the file has one
                ' row per index (three rows) rather than one row per array.
                For intx = 0 To 2
                    w.Write(Anzen.Katu(intx))
                    w.Write(",")
                    w.Write(Anzen.Ten(intx))
                    w.Write(",")
                    w.Write(Anzen.TenHsin(intx))
                    w.Write(",")
                    w.Write(Anzen.SijiSuna(intx))
                    w.Write(",")
                    w.Write(Anzen.SijiNendo(intx))
                    w.Write(",")
                    w.WriteLine(Anzen.Tansi(intx))
                Next
                w.WriteLine(TenHensinSw)
                ' Myu and KatuSw share a line, while the neighbouring switches each get a line of
                ' their own.
                w.Write(Myu)
                w.Write(",")
                w.WriteLine(KatuSw)
                w.WriteLine(TenSw)
                w.WriteLine(e0Sw)
                ' The three SijiSw values go on one line, unlike Sindo(0) to Sindo(2) below, which
                ' get a line each.
                w.Write(Jo.SijiSw(0))
                w.Write(",")
                w.Write(Jo.SijiSw(1))
                w.Write(",")
                w.WriteLine(Jo.SijiSw(2))
                w.WriteLine(Siji.SijiDHSw)
                w.WriteLine(Siji.Suna_NendoSw)
                w.WriteLine(Jo.BlockEnchoSw)
                w.WriteLine(BishopOutSw)

                w.WriteLine(Jo.SindoSw)

                w.WriteLine(Jo.Sindo(0))
                w.WriteLine(Jo.Sindo(1))
                w.WriteLine(Jo.Sindo(2))
                w.WriteLine(Jo.SindoPtn)

                w.WriteLine(Jo.SindoTsSw)

                ' This line is built across three loops and ends only at Jo.MaruSw. It holds TJ.W,
                ' then H, S and W for two Dosou entries, the same for Dosou2, then S and W for
                ' five Siji entries, each value with a trailing comma. MaruSw is therefore the
                ' 24th field (1 + 6 + 6 + 10 + 1).
                w.Write(TJ.W)
                w.Write(",")
                For jx = 0 To 1
                    w.Write(TJ.DosouH(jx))
                    w.Write(",")
                    w.Write(TJ.DosouS(jx))
                    w.Write(",")
                    w.Write(TJ.DosouW(jx))
                    w.Write(",")
                Next
                For jx = 0 To 1
                    w.Write(TJ.DosouH2(jx))
                    w.Write(",")
                    w.Write(TJ.DosouS2(jx))
                    w.Write(",")
                    w.Write(TJ.DosouW2(jx))
                    w.Write(",")
                Next
                For jx = 0 To 4
                    w.Write(TJ.SijiS(jx))
                    w.Write(",")
                    w.Write(TJ.SijiW(jx))
                    w.Write(",")
                Next
                '20130118追加
                w.WriteLine(Jo.MaruSw)
                '2015/03/02追加
                w.WriteLine(Jo.WXYSw)
                w.WriteLine(Jo.KhAllFlg)

                w.WriteLine("""◆外力諸元""")
                ' A range is written as two lines: JogenSw,JogenHM for the upper bound, then
                ' KagenSw,KagenHM for the lower. HanniJD, HanniSei, HanniDos and HanniEtcB use the
                ' same layout further down.
                w.Write(HanniHa.JogenSw)
                w.Write(",")
                w.WriteLine(HanniHa.JogenHM)
                w.Write(HanniHa.KagenSw)
                w.Write(",")
                w.WriteLine(HanniHa.KagenHM)
                ' Each of the ten Ha entries takes 19 lines: Siki, H, one 18-value row from SH to
                ' IitaB, then 16 single-value lines from AlfaF to 津波式G地盤高.
                For intx = 0 To 10 - 1
                    w.WriteLine(Ha(intx).Siki)
                    w.WriteLine(Ha(intx).H)
                    w.Write(Ha(intx).SH)
                    w.Write(",")
                    w.Write(Ha(intx).L)
                    w.Write(",")
                    w.Write(Ha(intx).L_T)
                    w.Write(",")
                    w.Write(Ha(intx).L_h)
                    w.Write(",")
                    w.Write(Ha(intx).HDash)
                    w.Write(",")
                    w.Write(Ha(intx).β1)
                    w.Write(",")
                    w.Write(Ha(intx).β2)
                    w.Write(",")
                    w.Write(Ha(intx).D)
                    w.Write(",")
                    w.Write(Ha(intx).Hb)
                    w.Write(",")
                    w.Write(Ha(intx).Rmd1)
                    w.Write(",")
                    w.Write(Ha(intx).Rmd2)
                    w.Write(",")
                    w.Write(Ha(intx).Rmd3)
                    w.Write(",")
                    w.Write(Ha(intx).SSaihaSw)
                    w.Write(",")
                    w.Write(Ha(intx).BM)
                    w.Write(",")
                    w.Write(Ha(intx).S_Sh)
                    w.Write(",")
                    w.Write(Ha(intx).S_L)
                    w.Write(",")
                    w.Write(Ha(intx).Ai)
                    w.Write(",")
                    w.WriteLine(Ha(intx).IitaB)
                    w.WriteLine(Ha(intx).AlfaF)
                    w.WriteLine(Ha(intx).AlfaR)
                    w.WriteLine(Ha(intx).AlfaI)
                    w.WriteLine(Ha(intx).AlfaIB)
                    w.WriteLine(Ha(intx).Alfa波圧)
                    w.WriteLine(Ha(intx).λ消波工)
                    w.WriteLine(Ha(intx).Rmd0)
                    w.WriteLine(Ha(intx).RmdSw)
                    w.WriteLine(Ha(intx).H0D)
                    w.WriteLine(Ha(intx).Hmax)
                    w.WriteLine(Ha(intx).UUU)
                    w.WriteLine(Ha(intx).FrSw)        'v6追加
                    w.WriteLine(Ha(intx).FrInp)       'v6追加
                    w.WriteLine(Ha(intx).Fr地盤高)    'v6追加
                    w.WriteLine(Ha(intx).津波式GAlFa) 'v6追加
                    w.WriteLine(Ha(intx).津波式G地盤高) 'v6追加

                Next

                ' One line of eight values: Rendo, the X and Y of PZen and PKou, TeigenSw and
                ' TeigenN.
                w.Write(Yo.Rendo)
                w.Write(",")
                w.Write(Yo.PZen.X)
                w.Write(",")
                w.Write(Yo.PZen.Y)
                w.Write(",")
                w.Write(Yo.PKou.X)
                w.Write(",")
                w.Write(Yo.PKou.Y)
                w.Write(",")
                w.Write(Yo.TeigenSw)
                w.Write(",")
                w.WriteLine(Yo.TeigenN)

                ' Only entries whose Kento P(8) is nonzero get a Siki,DPUmi,DPRiku line; P(8) = 0
                ' jumps to DP_NonSelect and writes nothing. For example, if only entries 0 and 3
                ' have nonzero P(8), exactly two lines appear here. A reader must apply the same
                ' test to know how many lines to take.
                For intx = 0 To 10 - 1
                    If Kento(intx).P(8) = 0 Then GoTo DP_NonSelect
                    w.Write(Yo.Siki(intx))
                    w.Write(",")
                    w.Write(Yo.DPUmi(intx))
                    w.Write(",")
                    w.WriteLine(Yo.DPRiku(intx))
DP_NonSelect:
                Next

                ' The Doa section is a Siki line, then one long line holding both Doa groups and
                ' MSindoSw.
                w.WriteLine(Doa.Siki)
                ' Each pass writes 16 comma-terminated fields: six values, three zeros from dmy,
                ' six δ values and MSindo. Both passes stay on one line, which MSindoSw then ends,
                ' giving 33 fields (16 × 2 + 1).
                For intx = 0 To 2 - 1
                    w.Write(Doa.FH(intx))
                    w.Write(",")
                    w.Write(Doa.β(intx))
                    w.Write(",")
                    w.Write(Doa.Φ(intx))
                    w.Write(",")
                    w.Write(Doa.SouN(intx))
                    w.Write(",")
                    w.Write(Doa.Φ2(intx))
                    w.Write(",")
                    w.Write(Doa.DKyoukai(intx))
                    w.Write(",")
                    w.Write(dmy)
                    w.Write(",")
                    w.Write(dmy)
                    w.Write(",")
                    w.Write(dmy)
                    w.Write(",")
                    w.Write(Doa.δ(intx))
                    w.Write(",")
                    w.Write(Doa.δe(intx))
                    w.Write(",")
                    w.Write(Doa.δi(intx))
                    w.Write(",")
                    w.Write(Doa.δ_j(intx))
                    w.Write(",")
                    w.Write(Doa.δe_j(intx))
                    w.Write(",")
                    w.Write(Doa.δi_j(intx))
                    w.Write(",")
                    'ver 6追加
                    w.Write(Doa.MSindo(intx))
                    w.Write(",")
                Next
                w.WriteLine(Doa.MSindoSw)
                ans = 0

                ' ans was just set to 0, so this line is always a literal 0.
                w.WriteLine(ans)
                w.WriteLine(Doa.TeigenSw)       'V4.3.0以降 使わない
                w.WriteLine(Doa.TeigenSw1Siyou) 'V4.3.0以降 使わない
                w.WriteLine(Doa.θ補正Sw)        'V4.3.0以降 使わない
                w.WriteLine(Doa.TeigenRitu)     'V4.3.0以降 使わない

                ' Ten lines, each holding ωKnt(i,0) and ωKnt(i,1).
                For intx = 0 To 9
                    w.Write(Doa.ωKnt(intx, 0))
                    w.Write(",")
                    w.WriteLine(Doa.ωKnt(intx, 1))
                Next

                w.WriteLine(Doa.DISw)

                ' Each of the ten Doa profiles writes its point count NP first, then NP lines of
                ' Y,P. A count of 0 writes only the count line. NP(intx) has to stay within the
                ' second dimension of Doa.Y and Doa.P, otherwise the indexing throws and the
                ' function returns -1.
                For intx = 0 To 9
                    w.WriteLine(Doa.NP(intx))
                    For jx = 0 To Doa.NP(intx) - 1
                        w.Write(Doa.Y(intx, jx))
                        w.Write(",")
                        w.WriteLine(Doa.P(intx, jx))
                    Next
                Next

                'ver4.3.0　判定値　抗力方向角範囲H5.1追加
                '海側、陸側で別々で設定
                w.Write(HanniJD.JogenSw)
                w.Write(",")
                w.WriteLine(HanniJD.JogenHM)
                w.Write(HanniJD.KagenSw)
                w.Write(",")
                w.WriteLine(HanniJD.KagenHM)
                'ver4.3.0　判定値　杭の設計に用いる合成断面力　抗力方向角範囲H5.1追加
                '海側、陸側で別々で設定
                w.Write(HanniSei.JogenSw)
                w.Write(",")
                w.WriteLine(HanniSei.JogenHM)
                w.Write(HanniSei.KagenSw)
                w.Write(",")
                w.WriteLine(HanniSei.KagenHM)
                'ver4.3.0　係数c1 コモン扱い H6.2
                w.WriteLine(Sei.KeisuSw)
                'ver4.3.0　土圧水圧 H6.8
                w.Write(Dos.JibanHSw)
                w.Write(",")
                w.WriteLine(Dos.JibanHValue)
                w.WriteLine(Dos.SayouMenSw)
                'ver4.3.0　土圧水圧 H6.8
                w.Write(HanniDos.JogenSw)
                w.Write(",")
                w.WriteLine(HanniDos.JogenHM)
                w.Write(HanniDos.KagenSw)
                w.Write(",")
                w.WriteLine(HanniDos.KagenHM)

                'ver5追加
                '他外力集中
                w.WriteLine("""◆他外力集中""")
                ' There are ten by five PEtc集中 entries with two parts each. Every part writes a
                ' Name line and then a P,X line; part 0 adds Y and JsiFlg, while part 1 adds only
                ' Y. Each entry therefore takes four lines, and the section 200 lines.
                For k = 0 To 9
                    For i = 0 To 4
                        For jx = 0 To 1
                            w.WriteLine(PEtc集中(k, i).Name(jx))
                            w.Write(PEtc集中(k, i).P(jx))
                            w.Write(",")
                            w.Write(PEtc集中(k, i).X(jx))
                            w.Write(",")
                            If jx = 0 Then
                                w.Write(PEtc集中(k, i).Y(jx))
                                w.Write(",")
                                w.WriteLine(PEtc集中(k, i).JsiFlg)
                            Else
                                w.WriteLine(PEtc集中(k, i).Y(jx))
                            End If
                        Next
                    Next
                Next
                'ver5追加
                '他外力分布H
                w.WriteLine("""◆他外力分布H""")
                w.Write(HanniEtcB.JogenSw)
                w.Write(",")
                w.WriteLine(HanniEtcB.JogenHM)
                w.Write(HanniEtcB.KagenSw)
                w.Write(",")
                w.WriteLine(HanniEtcB.KagenHM)
                ' ans still holds 0 from before, so this is another constant 0 line.
                w.WriteLine(ans)
                ' Ten by three PEtc分布H entries, each written as Name, the point count NP, then NP
                ' lines of L,P. NP = 0 leaves just the two header lines.
                For k = 0 To 9
                    For i = 0 To 2
                        w.WriteLine(PEtc分布H(k, i).Name)
                        w.WriteLine(PEtc分布H(k, i).NP)
                        For jx = 0 To PEtc分布H(k, i).NP - 1
                            w.Write(PEtc分布H(k, i).L(jx))
                            w.Write(",")
                            w.WriteLine(PEtc分布H(k, i).P(jx))
                        Next
                    Next
                Next
                'ver5追加
                '他外力分布V
                w.WriteLine("""◆他外力分布V""")
                For k = 0 To 9
                    For i = 0 To 2
                        w.WriteLine(PEtc分布V(k, i).Name)
                        ' The written count is always 2, and only L(0), P(0), L(1) and P(1) are
                        ' saved. They share one line with H and JsiFlg, six fields in all.
                        nn = 2
                        w.WriteLine(nn)
                        For jx = 0 To nn - 1
                            w.Write(PEtc分布V(k, i).L(jx))
                            w.Write(",")
                            w.Write(PEtc分布V(k, i).P(jx))
                            w.Write(",")
                        Next
                        w.Write(PEtc分布V(k, i).H)
                        w.Write(",")
                        w.WriteLine(PEtc分布V(k, i).JsiFlg)
                    Next
                Next

                '支持層
                w.WriteLine("""◆支持層""")
                ' One line of eleven Siji values, D1Nai through Nq, followed by a six-value line
                ' from DirectG2DSw to nendoDL.
                w.Write(Siji.D1Nai)
                w.Write(",")
                w.Write(Siji.D2Nai)
                w.Write(",")
                w.Write(Siji.D1Gai)
                w.Write(",")
                w.Write(Siji.D2Gai)
                w.Write(",")
                w.Write(Siji.D1NGFlg)
                w.Write(",")
                '20120810
                w.Write(Siji.LebelSw)
                w.Write(",")
                w.Write(Siji.Siki)
                w.Write(",")
                w.Write(Siji.Φ)
                w.Write(",")
                w.Write(Siji.KeisuuSw)
                w.Write(",")
                w.Write(Siji.Nγ)
                w.Write(",")
                w.WriteLine(Siji.Nq)
                'ver5.1.0,20150810　係数(Nγ,Nq)　2D・Gを追加
                w.Write(Siji.DirectG2DSw)
                w.Write(",")
                w.Write(Siji.G2DNai)
                w.Write(",")
                w.Write(Siji.G2DGai)
                w.Write(",")
                w.Write(Siji.Nendok)
                w.Write(",")
                w.Write(Siji.Nendoc)
                w.Write(",")
                w.WriteLine(Siji.nendoDL)
                ' Beta(0) to Beta(2) go on one line.
                w.Write(Siji.Beta(0))
                w.Write(",")
                w.Write(Siji.Beta(1))
                w.Write(",")
                w.WriteLine(Siji.Beta(2))

                '  ブロック条件
                w.WriteLine("""◆ブロック条件""")
                ' BlkNum is written as a single value, but the loop always writes all 20 slots,
                ' used or not.
                w.WriteLine(BlkNum)
                For k = 0 To 19
                    '  未使用:0、使用:1
                    'ver4.3.0 使用、未使用フラグ 1.0:未使用、2.1:使用　1.xxで使用 H6.3
                    If Blk(k).UseFlg = 0 Then
                        ' An unused slot (UseFlg = 0) is one line holding only the flag. A reader
                        ' must inspect the first field of each slot to know whether more lines
                        ' follow.
                        w.WriteLine(Blk(k).UseFlg)
                    Else
                        ' A used slot writes: UseFlg,Name; a line of Type, three TJ values, GX,
                        ' GY, Encho重量, EnchoM換算 and NP; NP lines of X,Y; then Bno,BX,BY. With NP =
                        ' 4 that is 1 + 1 + 4 + 1 = 7 lines.
                        w.Write(Blk(k).UseFlg)
                        w.Write(",")
                        w.WriteLine(Blk(k).Name)
                        w.Write(Blk(k).Type)
                        w.Write(",")
                        For jx = 0 To 2
                            w.Write(Blk(k).TJ(jx))
                            w.Write(",")
                        Next
                        w.Write(Blk(k).GX)
                        w.Write(",")
                        w.Write(Blk(k).GY)
                        w.Write(",")
                        w.Write(Blk(k).Encho重量)
                        w.Write(",")
                        w.Write(Blk(k).EnchoM換算)
                        w.Write(",")
                        w.WriteLine(Blk(k).NP)
                        For i = 0 To Blk(k).NP - 1
                            w.Write(Blk(k).P(i).X)
                            w.Write(",")
                            w.WriteLine(Blk(k).P(i).Y)
                        Next
                        w.Write(Blk(k).Bno)
                        w.Write(",")
                        w.Write(Blk(k).BX)
                        w.Write(",")
                        w.WriteLine(Blk(k).BY)
                    End If

                Next
                w.WriteLine("""◆検討点、土圧作用点、寸法線""")
                ' Both KP entries write the X and Y of PA and PM with trailing commas, so the line
                ' carries eight values and KPSw ends it as the ninth.
                For k = 0 To 1
                    w.Write(KP(k).PA.X)
                    w.Write(",")
                    w.Write(KP(k).PA.Y)
                    w.Write(",")
                    w.Write(KP(k).PM.X)
                    w.Write(",")
                    w.Write(KP(k).PM.Y)
                    w.Write(",")
                Next
                w.WriteLine(KPSw)
                ' The two Ds_p lists, then the four mb_p lists, all go onto one line. Each list
                ' writes its Count, then X,Y for each item, every value followed by a comma; an
                ' empty list adds just "0,". The line is ended only by the quoted arrow marker
                ' after the last list.
                For k = 0 To 2 - 1
                    w.Write(Blk操作.Ds_p(k).Count)
                    w.Write(",")
                    For i = 0 To Blk操作.Ds_p(k).Count - 1
                        w.Write(Blk操作.Ds_p(k).Item(i).X)
                        w.Write(",")
                        w.Write(Blk操作.Ds_p(k).Item(i).Y)
                        w.Write(",")
                    Next
                Next
                For k = 0 To 3
                    w.Write(Blk操作.mb_p(k).Count)
                    w.Write(",")
                    For i = 0 To Blk操作.mb_p(k).Count - 1
                        w.Write(Blk操作.mb_p(k).Item(i).X)
                        w.Write(",")
                        w.Write(Blk操作.mb_p(k).Item(i).Y)
                        w.Write(",")
                    Next
                Next
                w.WriteLine("""↓""")
                '部分係数
                w.WriteLine("""◆部分係数""")
                w.WriteLine("""支持力γR""")
                ' One line per first-dimension index of BubunGanmaR, holding all its
                ' second-dimension values. The last value ends the line instead of taking a comma.
                For k = 0 To BubunGanmaR.GetLength(0) - 1
                    For i = 0 To BubunGanmaR.GetLength(1) - 1
                        If i = BubunGanmaR.GetLength(1) - 1 Then
                            w.WriteLine(BubunGanmaR(k, i))
                        Else
                            w.Write(BubunGanmaR(k, i))
                            w.Write(",")
                        End If
                    Next
                Next
                ' Exactly two blocks are written, each led by an unquoted label line. k runs over
                ' 0 and 1 rather than over BubunMain.GetLength(0).
                For k = 0 To 1
                    If k = 0 Then
                        w.WriteLine("部分係数Main海→")
                    Else
                        w.WriteLine("部分係数Main←陸")
                    End If
                    For i = 0 To BubunMain.GetLength(1) - 1
                        For i5 = 0 To BubunMain.GetLength(2) - 1
                            For i6 = 0 To BubunMain.GetLength(3) - 1
                                ' A line ends only after the last i5 and the last i6, so each i
                                ' gives one line of all i5 × i6 values. For example, if dimensions
                                ' 2 and 3 have lengths 3 and 2, every line holds six values.
                                If (i5 = BubunMain.GetLength(2) - 1 And i6 = BubunMain.GetLength(3) - 1) Then
                                    w.WriteLine(BubunMain(k, i, i5, i6))
                                Else
                                    w.Write(BubunMain(k, i, i5, i6))
                                    w.Write(",")
                                End If
                            Next
                        Next
                    Next
                Next
                For k = 0 To 9
                    ' The label number is k + 1, so the ten blocks are labelled 1 to 10 while the
                    ' array index runs from 0 to 9.
                    w.WriteLine("部分係数他外力" & (k + 1))
                    For i = 0 To BubunEtc.GetLength(1) - 1
                        For i5 = 0 To BubunEtc.GetLength(2) - 1
                            For i6 = 0 To BubunEtc.GetLength(3) - 1
                                If (i5 = BubunEtc.GetLength(2) - 1 And i6 = BubunEtc.GetLength(3) - 1) Then
                                    w.WriteLine(BubunEtc(k, i, i5, i6))
                                Else
                                    w.Write(BubunEtc(k, i, i5, i6))
                                    w.Write(",")
                                End If
                            Next
                        Next
                    Next
                Next

                ' Two BubunH30Ju blocks, with one GR,GS,MM line for each (i, i2) pair.
                For k = 0 To 1
                    If k = 0 Then
                        w.WriteLine("部分係数H30基準－重力式(海→)")
                    Else
                        w.WriteLine("部分係数H30基準－重力式(←陸)")
                    End If
                    For i = 0 To BubunH30Ju.GetLength(1) - 1
                        For i2 = 0 To BubunH30Ju.GetLength(2) - 1
                            w.Write(BubunH30Ju(k, i, i2).GR)
                            w.Write(",")
                            w.Write(BubunH30Ju(k, i, i2).GS)
                            w.Write(",")
                            w.WriteLine(BubunH30Ju(k, i, i2).MM)
                        Next
                    Next
                Next

                w.WriteLine("部分係数H30基準－杭式")
                w.WriteLine("応力")
                ' Three GR,GS,MM lines for BubunH30Ku_Ou, then eight for BubunH30Ku_Sj and two for
                ' BubunH30Ku_Fu, each group after its own unquoted label.
                For k = 0 To 2
                    w.Write(BubunH30Ku_Ou(k).GR)
                    w.Write(",")
                    w.Write(BubunH30Ku_Ou(k).GS)
                    w.Write(",")
                    w.WriteLine(BubunH30Ku_Ou(k).MM)
                Next
                w.WriteLine("支持力")
                For i = 0 To 2
                    For i2 = 0 To 2
                        ' The pair (0, 2) is skipped, so only eight of the nine (i, i2)
                        ' combinations are written.
                        If (i = 0 And i2 = 2) Then
                            'NOP
                        Else
                            w.Write(BubunH30Ku_Sj(i, i2).GR)
                            w.Write(",")
                            w.Write(BubunH30Ku_Sj(i, i2).GS)
                            w.Write(",")
                            w.WriteLine(BubunH30Ku_Sj(i, i2).MM)
                        End If
                    Next
                Next
                w.WriteLine("負の周面摩擦")
                For k = 0 To 1
                    w.Write(BubunH30Ku_Fu(k).GR)
                    w.Write(",")
                    w.Write(BubunH30Ku_Fu(k).GS)
                    w.Write(",")
                    w.WriteLine(BubunH30Ku_Fu(k).MM)
                Next

                '   2007Ver2追加項目
                w.WriteLine("""◇2007Ver2追加項目""")
                'Kentoは全ケースのデータ(構造形状)があるが杭の場合すべて同じはず
                w.WriteLine("""◆設計条件－基礎形状""")
                ' KisoPtn is followed, after the next marker, by four Kui lines ending with RetuN.
                ' RetuN later bounds the per-column loop of the PEtc杭分布 section.
                w.WriteLine(Jo.KisoPtn)
                w.WriteLine("""◆設計条件－杭基礎""")
                w.WriteLine(Kui.CalPtn)
                w.WriteLine(Kui.仮想固定点法Sw)
                w.WriteLine(Kui.KouzaiPtn)
                w.WriteLine(Kui.RetuN)
                ' Henni(0) to Henni(2) go on one line, with the last index ending it.
                For k = 0 To 2
                    If k < 2 Then
                        w.Write(Kui.Henni(k))
                        w.Write(",")
                    Else
                        w.WriteLine(Kui.Henni(k))
                    End If
                Next
                ' All twelve Ansiji values (2 × 3 × 2) share one line, which ends only at index
                ' (1, 2, 1). Yaita.Ansiji uses the same layout.
                For i = 0 To 1
                    For i2 = 0 To 2
                        For i3 = 0 To 1
                            If (i = 1 And i2 = 2 And i3 = 1) Then
                                w.WriteLine(Kui.Ansiji(i, i2, i3))
                            Else
                                w.Write(Kui.Ansiji(i, i2, i3))
                                w.Write(",")
                            End If
                        Next
                    Next
                Next
                ' dd is 0.0, so the line after YoungKui(0),Ec is always three zeros.
                dd = 0.0
                ' YoungKui(0) is written here and again as the first of the six YoungKui values
                ' further down.
                w.Write(Kui.YoungKui(0))
                w.Write(",")
                w.WriteLine(Kui.Ec)
                w.Write(dd)
                w.Write(",")
                w.Write(dd)
                w.Write(",")
                w.WriteLine(dd)
                w.Write(Kui.BanatuForFrameSw)
                w.Write(",")
                w.WriteLine(Kui.BanatuForFrameValue)
                w.WriteLine(Kui.杭頭比較Sw)
                w.WriteLine(Kui.KPPtn)

                ' ---杭の時の集中荷重-----
                w.WriteLine("""◆他外力杭分布H""")
                'ver5.4.0以降となり杭の場合土圧はない
                For k = 0 To 9
                    ' For each of the ten loads, only the Name of column 0 is written, followed by
                    ' NP and the L,P rows for columns 0 to RetuN - 1. With RetuN = 2, a load takes
                    ' 1 + (1 + NP0) + (1 + NP1) lines. With RetuN = 0 only the name line appears,
                    ' so a reader must use the RetuN saved earlier.
                    w.WriteLine(PEtc杭分布(k, 0).Name)
                    For i = 0 To Kui.RetuN - 1
                        w.WriteLine(PEtc杭分布(k, i).NP)
                        For jx = 0 To PEtc杭分布(k, i).NP - 1
                            w.Write(PEtc杭分布(k, i).L(jx))
                            w.Write(",")
                            w.WriteLine(PEtc杭分布(k, i).P(jx))
                        Next
                    Next
                Next

                w.WriteLine("""◆杭条件－杭寸法""")
                ' JyudanKankaku goes on its own line, followed by one line of five JyudanKuiHon
                ' values.
                w.WriteLine(Kui.JyudanKankaku)
                'k = 1からで最初の1つを読み込んでいない！！
                For k = 1 To 5
                    If k < 5 Then
                        w.Write(Kui.JyudanKuiHon(k))
                        w.Write(",")
                    Else
                        w.WriteLine(Kui.JyudanKuiHon(k))
                    End If
                Next
                ' Six rows, indices 0 to 5, the count shared by the per-index Kui loops that
                ' follow. The fifth field of each row is dd and therefore 0.
                For k = 0 To 5
                    w.Write(Kui.KuiPtn1(k))
                    w.Write(",")
                    w.Write(Kui.KuiPtn2(k))
                    w.Write(",")
                    w.Write(Kui.KuiKankaku(k))
                    w.Write(",")
                    w.Write(Kui.KuiChou(k))
                    w.Write(",")
                    w.Write(dd)
                    w.Write(",")
                    w.WriteLine(Kui.Keisyakaku(k))
                Next

                ' Six rows of seven K_ values, then six rows of six H_ values, then six
                ' Tugiteiti,TugiteTeigen rows.
                For k = 0 To 5
                    w.Write(Kui.K_CatalogIndex(k))
                    w.Write(",")
                    w.Write(Kui.K_Atusa1Index(k))
                    w.Write(",")
                    w.Write(Kui.K_Atusa2Index(k))
                    w.Write(",")
                    w.Write(Kui.K_GaikeiInput(k))
                    w.Write(",")
                    w.Write(Kui.K_GaikeiValue(k))
                    w.Write(",")
                    w.Write(Kui.K_Atusa1Input(k))
                    w.Write(",")
                    w.WriteLine(Kui.K_Atusa2Input(k))
                Next

                For k = 0 To 5
                    w.Write(Kui.H_CatalogIndex(k))
                    w.Write(",")
                    w.Write(Kui.H_Takasa(k))
                    w.Write(",")
                    w.Write(Kui.H_Haba(k))
                    w.Write(",")
                    w.Write(Kui.H_Web(k))
                    w.Write(",")
                    w.Write(Kui.H_Flange(k))
                    w.Write(",")
                    w.WriteLine(Kui.H_Houkou(k))
                Next
                For k = 0 To 5
                    w.Write(Kui.Tugiteiti(k))
                    w.Write(",")
                    w.WriteLine(Kui.TugiteTeigen(k))
                Next
                ' YoungKui and then TanjuKui each go on one six-value line, using the same
                ' last-index rule as Henni.
                For k = 0 To 5
                    If k < 5 Then
                        w.Write(Kui.YoungKui(k))
                        w.Write(",")
                    Else
                        w.WriteLine(Kui.YoungKui(k))
                    End If
                Next
                For k = 0 To 5
                    If k < 5 Then
                        w.Write(Kui.TanjuKui(k))
                        w.Write(",")
                    Else
                        w.WriteLine(Kui.TanjuKui(k))
                    End If
                Next

                w.WriteLine("""◆杭諸元直接入力""")
                ' The switch line is followed by six blocks, each led by NN and then NN lines of
                ' DL,AA,II,ZZ. NN = 0 writes only the count.
                w.WriteLine(KuiSyogen_InputSw)
                For i = 0 To 5
                    w.WriteLine(KuiSyogen_Input(i).NN)
                    For i2 = 0 To KuiSyogen_Input(i).NN - 1
                        w.Write(KuiSyogen_Input(i).DL(i2))
                        w.Write(",")
                        w.Write(KuiSyogen_Input(i).AA(i2))
                        w.Write(",")
                        w.Write(KuiSyogen_Input(i).II(i2))
                        w.Write(",")
                        w.WriteLine(KuiSyogen_Input(i).ZZ(i2))
                    Next
                Next

                w.WriteLine("""◆全列共通－土質""")
                w.WriteLine(Kui.KcPtn)
                w.WriteLine(Kui.KsPtn)
                ' Two KcInput,KsInput lines, three AlfaofKh4,AlfaofKh5 lines, then XofKh6.
                For k = 0 To 1
                    w.Write(Kui.KcInput(k))
                    w.Write(",")
                    w.WriteLine(Kui.KsInput(k))
                Next
                For k = 0 To 2
                    w.Write(Kui.AlfaofKh4(k))
                    w.Write(",")
                    w.WriteLine(Kui.AlfaofKh5(k))
                Next
                w.WriteLine(Kui.XofKh6)

                '追加 H23.12.22 追加*******************
                w.WriteLine("""◆各列共通－土質(土質グリッド＋α)""")
                ' Eighteen Dositu_Input entries (6 × 3). Each writes Co基準高, KuiSyu and the row
                ' count ns on separate lines, then ns lines of nine values from hh to fsmsw.
                For i = 0 To 5
                    For i2 = 0 To 2
                        w.WriteLine(Dositu_Input(i, i2).Co基準高)
                        w.WriteLine(Dositu_Input(i, i2).KuiSyu)
                        w.WriteLine(Dositu_Input(i, i2).ns)
                        For ii = 0 To Dositu_Input(i, i2).ns - 1
                            w.Write(Dositu_Input(i, i2).hh(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).C0(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).Ckoubai(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).fsw(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).Ksw(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).nn(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).Kh(ii))
                            w.Write(",")
                            w.Write(Dositu_Input(i, i2).ee(ii))
                            w.Write(",")
                            w.WriteLine(Dositu_Input(i, i2).fsmsw(ii))
                        Next
                    Next
                Next
                '**************************************
                w.WriteLine("""◆全列共通－腐食""")
                w.WriteLine(Kui.TaiyoNen)
                w.WriteLine(Kui.DenboNen)
                w.WriteLine(Kui.DenboRitu)

                '追加 H23.12.22 追加*******************
                w.WriteLine("""◆各列共通－腐食(腐食グリッド)""")
                ' Six Fusyoku_Input blocks, each its count np followed by np lines of
                ' StLv,Dval,Bsyk,Tgr.
                For i = 0 To 5
                    w.WriteLine(Fusyoku_Input(i).np)
                    For i2 = 0 To Fusyoku_Input(i).np - 1
                        w.Write(Fusyoku_Input(i).StLv(i2))
                        w.Write(",")
                        w.Write(Fusyoku_Input(i).Dval(i2))
                        w.Write(",")
                        w.Write(Fusyoku_Input(i).Bsyk(i2))
                        w.Write(",")
                        w.WriteLine(Fusyoku_Input(i).Tgr(i2))

                    Next
                Next
                '**************************************

                w.WriteLine("""◆全列共通－計算条件""")
                w.WriteLine(Kui.SentanPtn_H)
                w.WriteLine(Kui.SentanPtn_F)
                w.WriteLine(Kui.ZakutuPtn)
                w.WriteLine(Kui.NeireX(0))
                w.WriteLine(Kui.NeireX(1))
                w.WriteLine(Kui.OuryokuPtn)
                w.WriteLine(Kui.NeirePtn)
                w.WriteLine(Kui.ATypeInput)
                w.WriteLine(Kui.QPitch)
                w.WriteLine(Kui.TugiMmax2Sw)

                w.WriteLine("""◆各列－計算条件""")
                ' Each of the six entries writes DanmenInputN(i) on its own line, then that many
                ' values on one line. A count of 0 writes no value line at all, not an empty one.
                ' For a count of 3, the two lines are the count and then three comma-separated
                ' values.
                For i = 0 To 5
                    w.WriteLine(Kui.DanmenInputN(i))
                    For i2 = 0 To Kui.DanmenInputN(i) - 1
                        If i2 < Kui.DanmenInputN(i) - 1 Then
                            w.Write(Kui.DanmenInput(i, i2))
                            w.Write(",")
                        Else
                            w.WriteLine(Kui.DanmenInput(i, i2))
                        End If
                    Next
                Next

                w.WriteLine("""◆全列共通－支持力""")
                w.WriteLine(Kui.Siji_DasetuPtn)
                w.WriteLine(Kui.Siji_KuiWAutoSW)
                w.WriteLine(Kui.Siji_N1N2Ptn)
                w.WriteLine(Kui.Siji_NakahoriPtnH24)
                w.WriteLine(Kui.Siji_SyumenPtn)
                w.WriteLine(Kui.Siji_KuiWInputSw) '追加 H23.12.26
                w.WriteLine(Kui.Siji_NakahoriPtnH29)
                w.WriteLine("""◆各列－支持力""")
                ' The five values each take a trailing comma, and the first Siji_KuiWInputValue
                ' ends that same line. Each column therefore gives one six-field line and nine
                ' single-value lines: ten lines per column, sixty for i = 0 to 5.
                For i = 0 To 5
                    w.Write(Kui.Siji_N1(i))
                    w.Write(",")
                    w.Write(Kui.Siji_N2(i))
                    w.Write(",")
                    w.Write(Kui.Siji_Hei(i))
                    w.Write(",")
                    w.Write(Kui.Siji_a(i))
                    w.Write(",")
                    w.Write(Kui.Siji_qu(i))
                    w.Write(",")
                    For ibn = 0 To 9
                        w.WriteLine(Kui.Siji_KuiWInputValue(ibn, i)) '追加 H23.12.26
                    Next
                Next

                w.WriteLine("""◆部分係数－杭基礎""")
                ' One line per BubunKui row, taking only columns 0 to 2 whatever the second
                ' dimension's length.
                For i = 0 To BubunKui.GetLength(0) - 1
                    w.Write(BubunKui(i, 0))
                    w.Write(",")
                    w.Write(BubunKui(i, 1))
                    w.Write(",")
                    w.WriteLine(BubunKui(i, 2))
                Next

                w.WriteLine("""◆杭頭部の結合計算－杭基礎""")
                'V4.3.0 使わない H6.2
                w.WriteLine(Kui.KT_RootSw)
                'V4.3.0 H6.2
                w.WriteLine(Kui.Fyk)
                w.WriteLine(Kui.Fuk)
                w.WriteLine(Kui.Zsa)
                w.WriteLine(Kui.Fck)
                w.WriteLine(Kui.ZcaLimitSw)
                w.WriteLine(Kui.ZcaLimit)
                ' Four lines of KT_KentoSw安全,KT_KentoSw部分,KT_Gb.
                For k = 0 To 3
                    w.Write(Kui.KT_KentoSw安全(k))
                    w.Write(",")
                    w.Write(Kui.KT_KentoSw部分(k))
                    w.Write(",")
                    w.WriteLine(Kui.KT_Gb(k))
                Next
                w.WriteLine(Kui.KT_AB)
                For k = 0 To 5
                    w.Write(Kui.KT_c(k))
                    w.Write(",")
                    w.Write(Kui.KT_Idx(k))
                    w.Write(",")
                    w.WriteLine(Kui.KT_Hon(k))
                Next
                ' Six lines of thirteen values each, KT_Umekomi_L through KT_Plate_B.
                For k = 0 To 5
                    w.Write(Kui.KT_Umekomi_L(k))
                    w.Write(",")
                    w.Write(Kui.KT_Osikomi_D(k))
                    w.Write(",")
                    w.Write(Kui.KT_Hikinuki_D(k))
                    w.Write(",")
                    w.Write(Kui.KT_HD_Um(k))
                    w.Write(",")
                    w.Write(Kui.KT_HD_Rk(k))
                    w.Write(",")
                    w.Write(Kui.KT_Osikomi_P(k))
                    w.Write(",")
                    w.Write(Kui.KT_Hikinuki_P(k))
                    w.Write(",")
                    w.Write(Kui.KT_P(k))
                    w.Write(",")
                    w.Write(Kui.KT_TD(k))
                    w.Write(",")
                    w.Write(Kui.KT_SendanTS(k))
                    w.Write(",")
                    w.Write(Kui.KT_RibuN(k))
                    w.Write(",")
                    w.Write(Kui.KT_Plate_L(k))
                    w.Write(",")
                    w.WriteLine(Kui.KT_Plate_B(k))
                Next
                w.WriteLine(Kui.KT_TeiDanSw)
                For k = 0 To 5
                    w.Write(Kui.KT_Osikomi_TeidanL(k))
                    w.Write(",")
                    w.WriteLine(Kui.KT_Hikinuki_TeidanL(k))
                Next
                ' Three KT_Gi lines, then KT_Gm on its own.
                For k = 0 To 2
                    w.WriteLine(Kui.KT_Gi(k))
                Next
                w.WriteLine(Kui.KT_Gm)

                ' Eleven BubunKTMain blocks, indices 0 to 10. The line ends at (i2, i3) = (2, 1),
                ' giving six values per line and eleven lines.
                For i = 0 To 10
                    For i2 = 0 To 2
                        For i3 = 0 To 1
                            If (i2 = 2 And i3 = 1) Then
                                w.WriteLine(BubunKTMain(i, i2, i3))
                            Else
                                w.Write(BubunKTMain(i, i2, i3))
                                w.Write(",")
                            End If
                        Next
                    Next
                Next

                For i = 0 To 9
                    For i2 = 0 To BubunKTEtc.GetLength(1) - 1
                        For i3 = 0 To BubunKTEtc.GetLength(2) - 1
                            For i4 = 0 To BubunKTEtc.GetLength(3) - 1
                                ' The line break is tied to i3 = 2 and i4 = 1 rather than to
                                ' GetLength. Each i2 gives one six-value line when dimensions 2
                                ' and 3 end at those indices.
                                If (i3 = 2 And i4 = 1) Then
                                    w.WriteLine(BubunKTEtc(i, i2, i3, i4))
                                Else
                                    w.Write(BubunKTEtc(i, i2, i3, i4))
                                    w.Write(",")
                                End If
                            Next
                        Next
                    Next
                Next

                'Bishop出力用座標
                w.WriteLine("""◆Bishop用出力""")
                ' The values come from the SDWOut field of frmBishop出力. They are written as
                ' two-element pairs, one pair per line, with NeGanma alone: thirteen lines in all.
                w.Write(frmBishop出力.SDWOut.SuteTop(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.SuteTop(1))
                w.Write(frmBishop出力.SDWOut.SuteBtm(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.SuteBtm(1))
                w.Write(frmBishop出力.SDWOut.NoriB(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.NoriB(1))
                w.Write(frmBishop出力.SDWOut.NoriKo(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.NoriKo(1))
                w.Write(frmBishop出力.SDWOut.NeBlkB(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.NeBlkB(1))
                w.Write(frmBishop出力.SDWOut.NeBlkH(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.NeBlkH(1))
                w.WriteLine(frmBishop出力.SDWOut.NeGanma)
                w.Write(frmBishop出力.SDWOut.Fai(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.Fai(1))
                w.Write(frmBishop出力.SDWOut.GanmaHo(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.GanmaHo(1))
                w.Write(frmBishop出力.SDWOut.GanmaSi(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.GanmaSi(1))
                w.Write(frmBishop出力.SDWOut.GanmaSu(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.GanmaSu(1))
                w.Write(frmBishop出力.SDWOut.C0(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.C0(1))
                w.Write(frmBishop出力.SDWOut.K(0))
                w.Write(",")
                w.WriteLine(frmBishop出力.SDWOut.K(1))

                w.WriteLine("""◆許容応力度""")
                ' Index 0 of Z400, Z490 and Z570 goes under the marker just written, and index 1
                ' under the next, one value per line.
                w.WriteLine(Kui.Z400(0))
                w.WriteLine(Kui.Z490(0))
                w.WriteLine(Kui.Z570(0))

                w.WriteLine("""◆降伏応力度""")
                w.WriteLine(Kui.Z400(1))
                w.WriteLine(Kui.Z490(1))
                w.WriteLine(Kui.Z570(1))

                '------------------------------------
                'V5.6.0追加 震度算出用あらわれ加速度の出力用 H10.03
                w.WriteLine("""◆設計震度算出用諸元(入力値)""")

                ' Ten single-value input lines, then two rows of KhSw,NValue,KhValue,E0Value.
                w.WriteLine(SindoSansyutu.Gensui)
                w.WriteLine(SindoSansyutu.Time_I)
                w.WriteLine(SindoSansyutu.DoujiSw)
                w.WriteLine(SindoSansyutu.KhNbai)
                w.WriteLine(SindoSansyutu.SBaneSw)
                w.WriteLine(SindoSansyutu.Ramuda24)
                w.WriteLine(SindoSansyutu.DD)
                w.WriteLine(SindoSansyutu.BB)
                w.WriteLine(SindoSansyutu.nn)
                w.WriteLine(SindoSansyutu.LL)

                For i = 0 To 1
                    w.Write(SindoSansyutu.KhSw(i))
                    w.Write(",")
                    w.Write(SindoSansyutu.NValue(i))
                    w.Write(",")
                    w.Write(SindoSansyutu.KhValue(i))
                    w.Write(",")
                    w.WriteLine(SindoSansyutu.E0Value(i))
                Next
                w.WriteLine("""◆設計震度算出用諸元(計算値)""")
                ' Cal_Sp is written before the graph section it controls, followed by a constant 0
                ' line from ans.
                w.WriteLine(SindoSansyutu.Cal_Sp)
                ans = 0
                w.WriteLine(ans)
                w.WriteLine(SindoSansyutu.Cmb_Fpc)
                ' KysCnt comes before KysCnt blocks of eleven lines each, mdWr through mdKr. A
                ' count of 0 writes no blocks.
                w.WriteLine(SindoSansyutu.KysCnt)
                For j = 0 To SindoSansyutu.KysCnt - 1
                    w.WriteLine(SindoSansyutu.mdWr(j))
                    w.WriteLine(SindoSansyutu.GalData(j))
                    w.WriteLine(SindoSansyutu.SndData(j))
                    w.WriteLine(SindoSansyutu.mdTs(j))
                    w.WriteLine(SindoSansyutu.jsnH(j))
                    w.WriteLine(SindoSansyutu.jsnV(j))
                    w.WriteLine(SindoSansyutu.jsnM(j))
                    w.WriteLine(SindoSansyutu.DrtH(j))
                    w.WriteLine(SindoSansyutu.DrtV(j))
                    w.WriteLine(SindoSansyutu.DrtR(j))
                    w.WriteLine(SindoSansyutu.mdKr(j))
                Next
                ' The graph section, marker included, is written only when Cal_Sp is exactly 1. A
                ' reader must decide from the Cal_Sp already read whether to expect it; otherwise
                ' the Yaita section follows directly.
                If SindoSansyutu.Cal_Sp = 1 Then
                    w.WriteLine("""◆設計震度算出用諸元(グラフデータ)""")
                    'グラフデータ ->応答速度の時刻歴波形データ
                    w.WriteLine(SindoSansyutu.D_np)

                    ' D_np is written first, then D_np lines of D_Tim,D_Gal.
                    For k = 0 To SindoSansyutu.D_np - 1
                        w.Write(SindoSansyutu.D_Tim(k))
                        w.Write(",")
                        w.WriteLine(SindoSansyutu.D_Gal(k))
                    Next
                End If
                '----------------------------

                'H24矢板式追加************************
                w.WriteLine("""◇矢板式追加項目""") '追加 H23.12.22 新杭用データ①～④
                w.WriteLine("""◆設計条件－矢板式""")          '追加 H23.12.22 新杭用データ①～④
                ' The Yaita settings are written one value per line, with three KyoyouOu lines
                ' among them.
                w.WriteLine(Yaita.Keisiki)
                w.WriteLine(Yaita.ZaiUUU)
                w.WriteLine(Yaita.ZaiHat)
                w.WriteLine(Yaita.ZaiKou)
                For k = 0 To 2
                    w.WriteLine(Yaita.KyoyouOu(k))
                Next
                w.WriteLine(Yaita.KouFukuOu)
                w.WriteLine(Yaita.YanguK)
                w.WriteLine(Yaita.YaitaChou)
                w.WriteLine(Yaita.Umitankyori)
                w.WriteLine(Yaita.SIndex)
                ' Only element 0 of each Kxx array is saved.
                w.WriteLine(Yaita.Kxx.nm(0))
                w.WriteLine(Yaita.Kxx.ysw(0))
                w.WriteLine(Yaita.Kxx.W(0))
                w.WriteLine(Yaita.Kxx.m_A(0))
                w.WriteLine(Yaita.Kxx.II(0))
                w.WriteLine(Yaita.Kxx.ZZ(0))
                w.WriteLine(Yaita.Y_GaikeiInput)
                w.WriteLine(Yaita.Y_AtusaInput)
                w.WriteLine(Yaita.Y_TugiteInput)
                w.WriteLine(Yaita.Y_TugiteYukoInput)
                w.WriteLine(Yaita.Y_AA_Input)
                w.WriteLine(Yaita.Y_II_Input)
                w.WriteLine(Yaita.Y_ZZ_Input)
                w.WriteLine(Yaita.K_FusyokuSw)
                w.WriteLine(Yaita.K_YukoKetaN)
                w.WriteLine(Yaita.K_MaruSw)

                w.WriteLine("""◇矢板式支持力追加時""")           '追加 H23.12.22 新杭用データ①～④
                ' Same single-line twelve-value layout as Kui.Ansiji, followed by a
                ' Siji_Alfa,Siji_Beta line.
                For i = 0 To 1
                    For i2 = 0 To 2
                        For i3 = 0 To 1
                            If (i = 1 And i2 = 2 And i3 = 1) Then
                                w.WriteLine(Yaita.Ansiji(i, i2, i3))
                            Else
                                w.Write(Yaita.Ansiji(i, i2, i3))
                                w.Write(",")
                            End If
                        Next
                    Next
                Next
                w.Write(Yaita.Siji_Alfa)
                w.Write(",")
                w.WriteLine(Yaita.Siji_Beta)

                ' KExportSw is the last line of the file. The writer is flushed and closed when
                ' the Using block ends.
                w.WriteLine(Kui.KExportSw)

                '--------------------------------
            End Using
        Catch e As Exception
            ' Any exception from opening the file onward ends the write with -1. Because the file
            ' was opened with truncation, a failure after opening can leave only the sections
            ' written before it.
            Return -1
        End Try
        ' The function returns 0 after a full write or the early stop, and -1 when an exception
        ' is caught above.
        Write_DFile_Stream = 0

    End Function

End Module
