' Writes a sectioned text input file for a gravity-structure stability calculation, in Shift-JIS,
' built entirely from module-level state such as Jo, Kento, Blk, Doa, Ha, Yo, Siji, Kui and the
' partial-factor arrays. A ten-element working copy of the study cases, KentoWK, is prepared
' first, and the WOnlySw mode can rewrite it; its Sw flags then decide which cases, and which
' case-dependent blocks, appear in every later section. Two derived switches, KisoSw1 and KisoSw2,
' come from the foundation pattern and the study method. They change how the reference point is
' written and which switches are written, and they choose whether the file ends with the
' pile/sheet-pile section or the H30 partial-factor section. The order of "##...##" headers, lines
' and comma-separated fields is the file format, so every write depends on the writes before it.
' Besides writing the file, the function can show a modal message and always resets
' Yaita.Siji_Yaita1Kankaku.
Partial Module IO
    '計算本体CSVファイル
    Public Function Write_重力式VC用CSVファイル_Stream(ByVal DataFileName As String, Optional ByVal WOnlySw As Integer = 0)

        ' Field separator within one line; records are separated by line breaks, so a value's
        ' position is defined by both its line and its comma index.
        Dim reki As String = ","

        ' Append is False, so an existing file is overwritten. Using closes and flushes the writer
        ' when the block exits, including when an exception is thrown part-way through.
        Using fs As New System.IO.StreamWriter(DataFileName, False, _
                            System.Text.Encoding.GetEncoding("Shift-JIS"))

            '緑ブック設定用　乗じるかどうかのスイッチ１、２
            Dim KisoSw1 As Integer
            Dim KisoSw2 As Integer

            ' KisoSw1 is 0 only for foundation pattern 0 and 1 for any other value. A nonzero
            ' value selects the clipped reference-point branch, forces the sliding earth-pressure
            ' switch line to 0, and adds the pile/sheet-pile section in place of the H30 section.
            If Jo.KisoPtn = 0 Then
                KisoSw1 = 0
            Else
                KisoSw1 = 1
            End If

            ' KisoSw2 starts from the study method. It is cleared below either in WOnlySw mode or
            ' when the method is 2 with a non-zero foundation pattern.
            KisoSw2 = Jo.Kento方法

            ' Each of the ten elements is initialised with ini before Copy fills it from Kento(I).
            ' All later filtering and edits in this function read and change KentoWK, not Kento.
            Dim KentoWK(9) As HensuC.KentoPara  'クラス　その種類数分はnewする
            For I = 0 To 9
                KentoWK(I).ini()
            Next

            ' In the normal mode (WOnlySw = 0), all ten cases are taken as they are, and only the
            ' KisoSw2 adjustment applies.
            If WOnlySw = 0 Then
                For I = 0 To 9
                    KentoWK(I).Copy(Kento(I))
                Next
                ' With method 2 and a non-zero foundation pattern, KisoSw2 becomes 0, so the pile
                ' section written later starts with 0 instead of 2.
                If Jo.Kento方法 = 2 And KisoSw1 <> 0 Then
                    KisoSw2 = 0
                End If
            Else
                ' In any non-zero WOnlySw mode, both foundation switches are forced to 0, so the
                ' file is written as pattern 0 whatever Jo.KisoPtn holds. Cases whose Jou is not 1
                ' are disabled, and P(0), P(2) and Hou are overwritten with 1. With Hou = 1, F
                ' later becomes 0.
                For I = 0 To 9
                    KisoSw1 = 0
                    KisoSw2 = 0
                    KentoWK(I).Copy(Kento(I))
                    If Kento(I).Jou <> 1 Then
                        KentoWK(I).Sw = 0
                    End If
                    KentoWK(I).P(0) = 1
                    KentoWK(I).P(2) = 1
                    KentoWK(I).Hou = 1
                Next
            End If


            ' KLG counts only cases whose Sw equals exactly 1, and it is written below as the
            ' number of case records.
            Dim KLG As Integer = 0
            For I = 0 To 9
                If KentoWK(I).Sw = 1 Then
                    KLG = KLG + 1
                End If
            Next

            ' Each section starts with a "##name##" header line and its fixed sequence of lines
            ' follows; the header text and the line order together make up the format.
            fs.WriteLine("##バージョン##")
            fs.WriteLine(Format(CFileVer, "0"))
            fs.WriteLine("##ファイル名##")
            ' Only the bare file name of Kyo_FILE is stored, without its directory or extension.
            fs.WriteLine(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE))
            fs.WriteLine("##検討条件##")
            ' The mode is written unformatted so that the reader of the file can tell which mode
            ' produced the values below it.
            fs.WriteLine(WOnlySw)
            fs.WriteLine(Format(TenbaLv, "0.000"))
            fs.WriteLine(Format(TeimenLv, "0.000"))
            fs.WriteLine(Jo.GName)
            fs.WriteLine(Format(KLG, "0"))
            Dim HanSw As Integer = 0
            '検討ケース（断面条件）１０組分
            For I = 0 To 9
                ' Each enabled case writes its index, its name, "F,Jou", the P vector, the
                ' reference point, two levels, and four GetFDL values, in that fixed order.
                If KentoWK(I).Sw <> 0 Then
                    Dim F As Integer
                    fs.WriteLine(Format(I, "0"))
                    fs.WriteLine(KentoWK(I).Name)
                    ' F is the inverse of Hou: Hou = 0 gives F = 1, and any other value gives F =
                    ' 0. F is written out and also selects KP(F); for example, Hou = 1 selects
                    ' KP(0).
                    If KentoWK(I).Hou = 0 Then
                        F = 1
                    Else
                        F = 0
                    End If
                    fs.Write(Format(F, "0") & reki)
                    fs.WriteLine(Format(KentoWK(I).Jou, "0"))
                    Dim K As Integer
                    ' All P elements but the last are written with default string conversion
                    ' followed by a comma; the last is formatted "0" and ends the line. For
                    ' example, P = {1, 0, 1} gives "1,0,1".
                    For K = 0 To KentoWK(I).P.GetLength(0) - 1
                        If K < KentoWK(I).P.GetLength(0) - 1 Then
                            fs.Write(KentoWK(I).P(K) & reki)
                        Else
                            fs.WriteLine(Format(KentoWK(I).P(K), "0"))
                        End If
                    Next

                    ' Pattern 0 always uses KP(F). For calculation patterns 0 and 1, KPPtn = 1
                    ' forces KP(0) whatever the value of F.
                    If KisoSw1 = 0 Then
                        fs.Write(Format(KP(F).PA.X, "0.000") & reki)
                        fs.WriteLine(Format(KP(F).PA.Y, "0.000"))
                    Else
                        If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then
                            If Kui.KPPtn = 1 Then
                                fs.Write(Format(KP(0).PA.X, "0.000") & reki)
                                fs.WriteLine(Format(KP(0).PA.Y, "0.000"))
                            Else
                                fs.Write(Format(KP(F).PA.X, "0.000") & reki)
                                fs.WriteLine(Format(KP(F).PA.Y, "0.000"))
                            End If
                        Else
                            ' For the other calculation patterns, the point's Y is capped at the
                            ' first layer level hh(0) of the case's Jou. For example, Y = 3.5 with
                            ' hh(0) = 2.0 writes 2.000 and sets HanSw, because the difference
                            ' exceeds 0.0001.
                            If Kui.KPPtn = 1 Then
                                fs.Write(Format(KP(0).PA.X, "0.000") & reki)
                                Dim WK1 As Double = Math.Min(KP(0).PA.Y, Dositu_Input(0, KentoWK(I).Jou).hh(0))
                                If Math.Abs(KP(0).PA.Y - WK1) > 0.0001 Then
                                    HanSw = 1
                                End If
                                fs.WriteLine(Format(WK1, "0.000"))
                            Else
                                fs.Write(Format(KP(F).PA.X, "0.000") & reki)
                                Dim WK1 As Double = Math.Min(KP(F).PA.Y, Dositu_Input(0, KentoWK(I).Jou).hh(0))
                                If Math.Abs(KP(F).PA.Y - WK1) > 0.0001 Then
                                    HanSw = 1
                                End If
                                fs.WriteLine(Format(WK1, "0.000"))
                            End If
                        End If
                    End If

                    ' The normal mode writes the case's own DL pair; WOnlySw mode writes TeimenLv
                    ' for both values.
                    If WOnlySw = 0 Then
                        fs.Write(Format(KentoWK(I).DL(0), "0.000") & reki)
                        fs.WriteLine(Format(KentoWK(I).DL(1), "0.000"))
                    Else
                        fs.Write(Format(TeimenLv, "0.000") & reki)
                        fs.WriteLine(Format(TeimenLv, "0.000"))
                    End If

                    ' GetFDL(I, 2) and GetFDL(I, 3) share one line, while indices 5 and 6 each
                    ' take a line of their own.
                    fs.Write(Format(GetFDL(I, 2), "0.000") & reki)
                    fs.WriteLine(Format(GetFDL(I, 3), "0.000"))
                    fs.WriteLine(Format(GetFDL(I, 5), "0.000"))
                    fs.WriteLine(Format(GetFDL(I, 6), "0.000"))

                End If
            Next

            ' The message appears at most once per call, after all cases are written, however many
            ' points were capped. MsgBox is modal, so writing waits while the file is still open.
            If HanSw = 1 Then
                MsgBox("突出があるため検討点の高さ位置を地表面に変更しました" & vbCr & _
                       "※計算方法が「チャンの方法」「C型地盤」「S型地盤」の場合、式の適用上、検討点を地表面位置とする必要があるためです。", MsgBoxStyle.Information, "確認(Q02302)")
            End If
            fs.WriteLine("##計算条件##")
            fs.WriteLine(Format(Jo.MaruSw, "0"))
            fs.WriteLine(Format(Jo.Sindo(0), "0.00"))
            fs.WriteLine(Format(Jo.Sindo(1), "0.00"))
            fs.WriteLine(Format(Jo.Sindo(2), "0.00"))
            fs.WriteLine(Format(TJ.W, "0.000"))
            ' The Bishop output switch is written only in the normal mode; WOnlySw mode writes a
            ' literal 0.
            If WOnlySw = 0 Then
                fs.WriteLine(Format(BishopOutSw, "0"))
            Else
                fs.WriteLine("0")
            End If
            fs.WriteLine(Format(Jo.BlockEnchoSw, "0"))
            ' When KisoSw1 is non-zero this line is always 0. Otherwise it carries KisoSw2, which
            ' is itself 0 in WOnlySw mode.
            If KisoSw1 <> 0 Then   '緑ブック
                fs.WriteLine("0")   '滑動土圧
            Else
                fs.WriteLine(Format(KisoSw2, "0"))
            End If
            fs.WriteLine(Format(KisoSw1, "0")) '滑動隣接
            ' WXYSw is written only in the normal mode; otherwise this line is 0.
            If WOnlySw = 0 Then
                fs.WriteLine(Format(Jo.WXYSw, "0"))
            Else
                fs.WriteLine("0")
            End If
            fs.WriteLine("##ブロック条件##")
            fs.WriteLine(Format(BlkNum, "0"))
            ' Twenty block slots are scanned and slots with UseFlg = 0 are skipped. The count
            ' written above is BlkNum, not a tally of used slots, so the two have to agree for the
            ' record count to match.
            For I = 0 To 19

                If Blk(I).UseFlg = 0 Then Continue For

                ' The block label is a capital letter taken from Bno: 0 gives "A" and 1 gives "B".
                fs.WriteLine(Chr(65 + Blk(I).Bno))
                fs.WriteLine(Blk(I).Name)

                fs.Write(Format(Blk(I).TJ(0), "0.000") & reki)
                fs.Write(Format(Blk(I).TJ(1), "0.000") & reki)
                fs.WriteLine(Format(Blk(I).TJ(2), "0.000"))

                ' Both the block reference point and every vertex are shifted by the block offset
                ' (GX, GY), so the file holds shifted coordinates rather than the stored local
                ' ones.
                fs.Write(Format(Blk(I).BX + Blk(I).GX, "0.000") & reki)
                fs.WriteLine(Format(Blk(I).BY + Blk(I).GY, "0.000"))

                fs.Write(Format(Blk(I).Encho重量, "0.000") & reki)
                fs.WriteLine(Format(Blk(I).EnchoM換算, "0.000"))


                ' Type is remapped on output: 0 stays 0, 1 becomes 2, and any other value becomes
                ' 1.
                If Blk(I).Type = 0 Then
                    fs.WriteLine(0)
                ElseIf Blk(I).Type = 1 Then
                    fs.WriteLine(2)
                Else
                    fs.WriteLine(1)
                End If

                fs.WriteLine(Format(Blk(I).NP, "0"))

                ' NP vertices follow the count, one "X,Y" pair per line; NP = 0 writes the count
                ' and no vertex lines.
                For J As Integer = 0 To Blk(I).NP - 1
                    fs.Write(Format(Blk(I).P(J).X + Blk(I).GX, "0.000") & reki)
                    fs.WriteLine(Format(Blk(I).P(J).Y + Blk(I).GY, "0.000"))
                Next
            Next

            fs.WriteLine("##土圧条件##")
            fs.WriteLine(Format(Doa.Siki, "0"))
            fs.WriteLine(Format(Doa.MSindoSw, "0"))
            fs.WriteLine(Format(Doa.MSindo(0), "0.00"))     'Ａ群積み荷の震度
            fs.WriteLine(Format(Doa.MSindo(1), "0.00"))     'Ｂ群積み荷の震度
            fs.WriteLine(Format(Doa.TeigenSw, "0"))
            fs.WriteLine(Format(Doa.TeigenSw1Siyou, "0"))
            fs.WriteLine(Format(Doa.θ補正Sw, "0"))
            fs.WriteLine(Format(Doa.TeigenRitu, "0.0"))
            '１組分とする
            For I = 1 To 0 Step -1
                fs.Write(Format(TJ.DosouH(I), "0.000") & reki)
                fs.Write(Format(TJ.DosouS(I), "0.000") & reki)
                fs.WriteLine(Format(TJ.DosouW(I), "0.000"))
                fs.Write(Format(Doa.Φ(I), "0.0") & reki)
                fs.Write(Format(Doa.δ(I), "0.0") & reki)
                ' The third field of this line is always a literal 0.
                fs.WriteLine("0")
                fs.Write(Format(Doa.δe(I), "0.0") & reki)
                fs.WriteLine(Format(Doa.δi(I), "0.0"))
                fs.Write(Format(Doa.δ_j(I), "0.0") & reki)
                fs.Write(Format(Doa.δe_j(I), "0.0") & reki)
                fs.WriteLine(Format(Doa.δi_j(I), "0.0"))
                ' The sign of β is flipped only for index 0; for example, β(0) = 5.0 is written as
                ' "-5.0" and β(1) = 5.0 as "5.0".
                If I = 0 Then
                    fs.WriteLine(Format(-1 * Doa.β(I), "0.0"))
                Else
                    fs.WriteLine(Format(Doa.β(I), "0.0"))
                End If
                fs.WriteLine(Format(Doa.SouN(I), "0"))
                fs.WriteLine(Format(Doa.DKyoukai(I), "0.000"))
                fs.Write(Format(TJ.DosouH2(I), "0.000") & reki)
                fs.Write(Format(TJ.DosouS2(I), "0.000") & reki)
                fs.WriteLine(Format(TJ.DosouW2(I), "0.000"))
                fs.WriteLine(Format(Doa.Φ2(I), "0.0"))

                ' For Siki = 0 every Ds_p point is written. Any other Siki writes only the first
                ' and last points, because the step equals Count − 1 (Count = 5 visits J = 0 and
                ' 4). The Count >= 2 guard keeps that step from being 0; with fewer points a count
                ' of 0 is written.
                If Doa.Siki = 0 Then
                    fs.WriteLine(Format(Ds_p(I).Count, "0"))
                    For J As Integer = 0 To Ds_p(I).Count - 1
                        fs.Write(Format(Ds_p(I).Item(J).X, "0.000") & reki)
                        fs.WriteLine(Format(Ds_p(I).Item(J).Y, "0.000"))
                    Next
                Else
                    If Ds_p(I).Count >= 2 Then
                        fs.WriteLine(Format(2, "0"))
                        For J As Integer = 0 To Ds_p(I).Count - 1 Step Ds_p(I).Count - 1
                            fs.Write(Format(Ds_p(I).Item(J).X, "0.000") & reki)
                            fs.WriteLine(Format(Ds_p(I).Item(J).Y, "0.000"))
                        Next
                    Else
                        fs.WriteLine(0)
                    End If
                End If

            Next

            '転倒の２度計算範囲
            For I = 0 To 9
                ' Ten lines follow, each holding the two ωKnt values of one row.
                fs.Write(Format(Doa.ωKnt(I, 0), "0.000") & reki)
                fs.WriteLine(Format(Doa.ωKnt(I, 1), "0.000"))
            Next

            ''土塊間摩擦角の変更不能措置　土塊を切り離す
            fs.WriteLine(Format(Doa.DISw, "0"))

            ' The range's upper bound is TenbaLv unless JogenSw is set, and the lower bound is
            ' TeimenLv unless KagenSw is set. The same rule is repeated for the wave, hydrostatic,
            ' hydrodynamic and distributed-H ranges.
            If HanniJD.JogenSw = 0 Then
                fs.Write(Format(TenbaLv, "0.000") & reki)
            Else
                fs.Write(Format(HanniJD.JogenHM, "0.000") & reki)
            End If

            If HanniJD.KagenSw = 0 Then
                fs.WriteLine(Format(TeimenLv, "0.000"))
            Else
                fs.WriteLine(Format(HanniJD.KagenHM, "0.000"))
            End If

            For A = 0 To 9

                ' Each of the ten rows writes its point count and then NP lines of "Y,P"; a row
                ' with NP = 0 adds only the count line.
                fs.WriteLine(Format(Doa.NP(A), "0"))
                For B = 0 To Doa.NP(A) - 1
                    fs.Write(Format(Doa.Y(A, B), "0.000") & reki)
                    fs.WriteLine(Format(Doa.P(A, B), "0.000"))

                Next
            Next

            fs.WriteLine("##波圧条件##")

            If HanniHa.JogenSw = 0 Then
                fs.Write(Format(TenbaLv, "0.000") & reki)
            Else
                fs.Write(Format(HanniHa.JogenHM, "0.000") & reki)
            End If

            If HanniHa.KagenSw = 0 Then
                fs.WriteLine(Format(TeimenLv, "0.000"))
            Else
                fs.WriteLine(Format(HanniHa.KagenHM, "0.000"))
            End If

            ' A wave-pressure block is written only for enabled cases with P(7) non-zero. No case
            ' index precedes the block, so only the order of the blocks ties each one to its case.
            For I = 0 To 9
                If KentoWK(I).Sw <> 0 Then
                    If KentoWK(I).P(7) <> 0 Then
                        fs.WriteLine(Format(Ha(I).Siki, "0"))
                        fs.WriteLine(Format(Ha(I).H, "0.000"))
                        fs.WriteLine(Format(Ha(I).SH, "0.000"))
                        fs.WriteLine(Format(Ha(I).L, "0.000"))
                        ' Siki 1 writes β1 and every other Siki writes β2, so exactly one line is
                        ' written either way.
                        If Ha(I).Siki = 1 Then
                            fs.WriteLine(Format(Ha(I).β1, "0.000"))
                        Else
                            fs.WriteLine(Format(Ha(I).β2, "0.000"))
                        End If
                        fs.WriteLine(Format(Ha(I).Hb, "0.000"))
                        fs.WriteLine(Format(Ha(I).D, "0.000"))
                        fs.WriteLine(Format(Ha(I).Rmd0, "0.000"))
                        fs.WriteLine(Format(Ha(I).RmdSw, "0"))
                        fs.WriteLine(Format(Ha(I).H0D, "0.000"))


                        fs.WriteLine(Format(Ha(I).Hmax, "0.000"))
                        fs.Write(Format(Ha(I).Rmd1, "0.000") & reki)
                        fs.Write(Format(Ha(I).Rmd2, "0.000") & reki)
                        fs.WriteLine(Format(Ha(I).Rmd3, "0.000"))
                        ' The second-wave switch is written only for the 合田式 formulas 2 and 8.
                        ' Other formulas write 0 so the line count stays fixed.
                        If Ha(I).Siki = 2 Or Ha(I).Siki = 8 Then
                            fs.WriteLine(Format(Ha(I).SSaihaSw, "0"))
                        Else
                            fs.WriteLine(Format(0, "0"))
                        End If

                        fs.WriteLine(Format(Ha(I).BM, "0.000"))
                        fs.WriteLine(Format(Ha(I).S_Sh, "0.000"))
                        fs.WriteLine(Format(Ha(I).S_L, "0.000"))
                        fs.WriteLine(Format(Ha(I).HDash, "0.000"))
                        fs.WriteLine(Format(Ha(I).Ai, "0.000"))
                        fs.WriteLine(Format(Ha(I).IitaB, "0.000"))

                        ' Siki 5 writes the AlfaF/AlfaR pair and other formulas write
                        ' AlfaI/AlfaIB; both branches write two lines, which keeps the block
                        ' length fixed.
                        If Ha(I).Siki = 5 Then
                            fs.WriteLine(Format(Ha(I).AlfaF, "0.00"))
                            fs.WriteLine(Format(Ha(I).AlfaR, "0.00"))
                        Else
                            fs.WriteLine(Format(Ha(I).AlfaI, "0.00"))
                            fs.WriteLine(Format(Ha(I).AlfaIB, "0.00"))
                        End If

                        fs.WriteLine(Format(Ha(I).Alfa波圧, "0.00"))
                        fs.WriteLine(Format(Ha(I).λ消波工, "0.00"))
                        fs.WriteLine(Format(Ha(I).UUU, "0.000"))

                        fs.WriteLine(Format(Ha(I).FrSw, "0"))               '1行
                        fs.WriteLine(Format(Ha(I).FrCal, "0.000"))          '1行
                        fs.WriteLine(Format(Ha(I).FrInp, "0.000"))          '1行
                        fs.WriteLine(Format(Ha(I).Fr地盤高, "0.000"))       '1行
                        '津波式3連成
                        fs.WriteLine(Format(Ha(I).津波式GAlFa, "0.00"))        '津波式のGAlFa
                        fs.WriteLine(Format(Ha(I).津波式G地盤高, "0.000"))     '津波式GAlFa地盤高基点


                    End If
                End If
            Next

            fs.WriteLine("##揚圧力条件##")
            ' The front and rear points share one line as "X,Y,X,Y".
            fs.Write(Format(Yo.PZen.X, "0.000") & reki)
            fs.Write(Format(Yo.PZen.Y, "0.000") & reki)
            fs.Write(Format(Yo.PKou.X, "0.000") & reki)
            fs.WriteLine(Format(Yo.PKou.Y, "0.000"))
            fs.Write(Format(Yo.TeigenSw, "0") & reki)
            fs.WriteLine(Format(Yo.TeigenN, "0.0"))


            ' One uplift line, "Siki,DPUmi,DPRiku", is written for each enabled case with P(8)
            ' non-zero, again without a case index.
            For I = 0 To 9
                If KentoWK(I).Sw <> 0 Then
                    If KentoWK(I).P(8) <> 0 Then
                        fs.Write(Format(Yo.Siki(I), "0") & reki)
                        fs.Write(Format(Yo.DPUmi(I), "0.000") & reki)
                        fs.WriteLine(Format(Yo.DPRiku(I), "0.000"))
                    End If
                End If
            Next

            fs.WriteLine("##静水圧条件##")

            If HanniSei.JogenSw = 0 Then
                fs.Write(Format(TenbaLv, "0.000") & reki)
            Else
                fs.Write(Format(HanniSei.JogenHM, "0.000") & reki)
            End If

            If HanniSei.KagenSw = 0 Then
                fs.WriteLine(Format(TeimenLv, "0.000"))
            Else
                fs.WriteLine(Format(HanniSei.KagenHM, "0.000"))
            End If

            fs.WriteLine(Format(Sei.KeisuSw, "0"))

            fs.WriteLine("##動水圧条件##")

            ' The ground height is TeimenLv unless JibanHSw is set, in which case the entered
            ' JibanHValue is used.
            If Dos.JibanHSw = 0 Then
                fs.WriteLine(Format(TeimenLv, "0.000"))
            Else
                fs.WriteLine(Format(Dos.JibanHValue, "0.000"))
            End If

            If HanniDos.JogenSw = 0 Then
                fs.Write(Format(TenbaLv, "0.000") & reki)
            Else
                fs.Write(Format(HanniDos.JogenHM, "0.000") & reki)
            End If

            If HanniDos.KagenSw = 0 Then
                fs.WriteLine(Format(TeimenLv, "0.000"))
            Else
                fs.WriteLine(Format(HanniDos.KagenHM, "0.000"))
            End If
            fs.WriteLine(Format(Dos.SayouMenSw, "0"))

            '他外力集中VH
            fs.WriteLine("##他外力集中VH##")
            ' Each enabled case writes its index and a fixed count of 5. Each of its five items
            ' writes side 1 and then side 0; each side is a name line followed by a values line,
            ' and only the side-0 line ends with JsiFlg.
            For I = 0 To 9
                If KentoWK(I).Sw <> 0 Then
                    fs.WriteLine(Format(I, "0"))
                    fs.WriteLine(Format(5, "0"))
                    For J As Integer = 0 To 4
                        For t = 1 To 0 Step -1
                            fs.WriteLine(PEtc集中(I, J).Name(t))
                            fs.Write(Format(PEtc集中(I, J).P(t), "0.000") & reki)
                            fs.Write(Format(PEtc集中(I, J).X(t), "0.000") & reki)
                            If t = 1 Then
                                fs.WriteLine(Format(PEtc集中(I, J).Y(t), "0.000"))
                            Else
                                fs.Write(Format(PEtc集中(I, J).Y(t), "0.000") & reki)
                                fs.WriteLine(PEtc集中(I, J).JsiFlg)
                            End If
                        Next
                    Next

                End If
            Next

            '他外力分布H
            fs.WriteLine("##他外力分布H##")

            If HanniEtcB.JogenSw = 0 Then
                fs.Write(Format(TenbaLv, "0.000") & reki)
            Else
                fs.Write(Format(HanniEtcB.JogenHM, "0.000") & reki)
            End If

            If HanniEtcB.KagenSw = 0 Then
                fs.WriteLine(Format(TeimenLv, "0.000"))
            Else
                fs.WriteLine(Format(HanniEtcB.KagenHM, "0.000"))
            End If

            For I = 0 To 9
                If KentoWK(I).Sw <> 0 Then
                    fs.WriteLine(Format(I, "0"))
                    ' Each enabled case writes a fixed count of 3 distributions. Each distribution
                    ' has a name line, its NP, and NP lines of "L,P".
                    fs.WriteLine(Format(3, "0"))
                    For J As Integer = 0 To 2
                        fs.WriteLine(PEtc分布H(I, J).Name)
                        fs.WriteLine(PEtc分布H(I, J).NP)
                        For K As Integer = 0 To PEtc分布H(I, J).NP - 1
                            fs.Write(Format(PEtc分布H(I, J).L(K), "0.000") & reki)
                            fs.WriteLine(Format(PEtc分布H(I, J).P(K), "0.000"))
                        Next
                    Next
                End If
            Next

            '他外力分布V
            fs.WriteLine("##他外力分布V##")
            For I = 0 To 9
                If KentoWK(I).Sw <> 0 Then
                    Dim NP0 As Integer
                    fs.WriteLine(Format(I, "0"))
                    fs.WriteLine(Format(3, "0"))
                    For J As Integer = 0 To 2
                        ' The vertical distribution always writes exactly two points, whatever
                        ' data the element holds, followed by a line "H,JsiFlg".
                        NP0 = 2
                        fs.WriteLine(PEtc分布V(I, J).Name)
                        fs.WriteLine(Format(NP0, "0"))
                        For K As Integer = 0 To NP0 - 1
                            fs.Write(Format(PEtc分布V(I, J).L(K), "0.000") & reki)
                            fs.WriteLine(Format(PEtc分布V(I, J).P(K), "0.000"))
                        Next
                        fs.Write(Format(PEtc分布V(I, J).H, "0.000") & reki)
                        fs.WriteLine(PEtc分布V(I, J).JsiFlg)
                    Next
                End If
            Next

            '滑動
            fs.WriteLine("##滑動##")
            ' The three safety factors of each check share one line, and the check's own switches
            ' follow on lines of their own.
            fs.Write(Format(Anzen.Katu(0), "0.00") & reki)
            fs.Write(Format(Anzen.Katu(1), "0.00") & reki)
            fs.WriteLine(Format(Anzen.Katu(2), "0.00"))
            fs.WriteLine(Format(Myu, "0.000"))
            fs.WriteLine(Format(KatuSw, "0"))

            '転倒
            fs.WriteLine("##転倒##")
            fs.Write(Format(Anzen.Ten(0), "0.00") & reki)
            fs.Write(Format(Anzen.Ten(1), "0.00") & reki)
            fs.WriteLine(Format(Anzen.Ten(2), "0.00"))
            fs.Write(Format(Anzen.TenHsin(0), "0") & reki)
            fs.Write(Format(Anzen.TenHsin(1), "0") & reki)
            fs.WriteLine(Format(Anzen.TenHsin(2), "0"))
            fs.WriteLine(Format(TenSw, "0"))
            fs.WriteLine(Format(TenHensinSw, "0"))


            fs.WriteLine("##地盤反力##")
            fs.Write(Format(Anzen.Tansi(0), "0.000") & reki)
            fs.Write(Format(Anzen.Tansi(1), "0.000") & reki)
            fs.WriteLine(Format(Anzen.Tansi(2), "0.000"))
            fs.WriteLine(Format(TeimenB, "0.000"))
            fs.WriteLine(Format(e0Sw, "0"))

            fs.WriteLine("##支持力##")

            fs.Write(Format(Anzen.SijiSuna(0), "0.00") & reki)
            fs.Write(Format(Anzen.SijiSuna(1), "0.00") & reki)
            fs.WriteLine(Format(Anzen.SijiSuna(2), "0.00"))

            fs.Write(Format(Anzen.SijiNendo(0), "0.00") & reki)
            fs.Write(Format(Anzen.SijiNendo(1), "0.00") & reki)
            fs.WriteLine(Format(Anzen.SijiNendo(2), "0.00"))

            ' Siji.Siki is written only for foundation pattern 0 with its SijiSw set to 1; every
            ' other combination writes -1.
            If Jo.KisoPtn = 0 And Jo.SijiSw(Jo.KisoPtn) = 1 Then
                fs.WriteLine(Format(Siji.Siki, "0"))
            Else
                fs.WriteLine(-1)
            End If

            fs.Write(Format(Siji.Nγ, "0.000") & reki)
            fs.WriteLine(Format(Siji.Nq, "0.000"))

            fs.Write(Format(Siji.D2Nai, "0.000") & reki)
            fs.Write(Format(Siji.D1Nai, "0.000") & reki)
            fs.Write(Format(Siji.D2Gai, "0.000") & reki)
            fs.WriteLine(Format(Siji.D1Gai, "0.000"))

            ' The layer values are written in index order 2, 1, 0 and then 4, 3, one "S,W" pair
            ' per line.
            For I = 2 To 0 Step -1
                fs.Write(Format(TJ.SijiS(I), "0.000") & reki)
                fs.WriteLine(Format(TJ.SijiW(I), "0.000"))
            Next
            For I = 4 To 3 Step -1
                fs.Write(Format(TJ.SijiS(I), "0.000") & reki)
                fs.WriteLine(Format(TJ.SijiW(I), "0.000"))
            Next

            fs.WriteLine(Format(Siji.SijiDHSw, "0"))

            fs.WriteLine(Format(Siji.D1NGFlg, "0"))
            fs.Write(Format(Siji.DirectG2DSw, "0") & reki)
            fs.Write(Format(Siji.G2DNai, "0.000") & reki)
            fs.WriteLine(Format(Siji.G2DGai, "0.000"))

            '水中単位体積対応
            fs.WriteLine(Format(Siji.Suna_NendoSw, "0"))
            fs.Write(Format(Siji.Nendok, "0.000") & reki)
            fs.Write(Format(Siji.Nendoc, "0.000") & reki)
            fs.WriteLine(Format(Siji.nendoDL, "0.000"))

            'Ｇ２層系のＪIBANSW　本システムは標準貫入による分布のみ
            fs.WriteLine(Format(Siji.Beta(Siji.Siki), "0.00"))

            fs.WriteLine("##寸法線座標##")

            ' Four dimension lines each write their index. A list with fewer than two points is
            ' written with a count of 0 and no points.
            For I = 0 To 3
                fs.WriteLine(Format(I, "0"))
                If mb_p(I).Count < 2 Then
                    fs.WriteLine(0)
                Else
                    fs.WriteLine(Format(mb_p(I).Count, "0"))
                    For J As Integer = 0 To mb_p(I).Count - 1
                        fs.Write(Format(mb_p(I).Item(J).X, "0.000") & reki)
                        fs.WriteLine(Format(mb_p(I).Item(J).Y, "0.000"))
                    Next
                End If
            Next

            ' 部分係数対応
            fs.WriteLine("##部分係数##")

            fs.WriteLine("支持力γR")
            ' Each row of BubunGanmaR becomes one line of comma-joined values, converted with
            ' default formatting rather than a fixed number format.
            For A = 0 To BubunGanmaR.GetLength(0) - 1
                For B = 0 To BubunGanmaR.GetLength(1) - 1
                    If B = BubunGanmaR.GetLength(1) - 1 Then
                        fs.WriteLine(BubunGanmaR(A, B))
                    Else
                        fs.Write(BubunGanmaR(A, B) & reki)

                    End If
                Next
            Next

            ' Only the first two entries of BubunMain's first dimension are written, each under
            ' its own label. For each A, all B × R values fill one line; for example, sizes 3 and
            ' 2 give six values per line.
            For S = 0 To 1
                If S = 0 Then
                    fs.WriteLine("部分係数Main海→")
                Else
                    fs.WriteLine("部分係数Main←陸")
                End If
                For A = 0 To BubunMain.GetLength(1) - 1
                    For B = 0 To BubunMain.GetLength(2) - 1
                        For R = 0 To BubunMain.GetLength(3) - 1
                            If B = BubunMain.GetLength(2) - 1 And R = BubunMain.GetLength(3) - 1 Then
                                fs.WriteLine(BubunMain(S, A, B, R))
                            Else
                                fs.Write(BubunMain(S, A, B, R) & reki)

                            End If
                        Next
                    Next
                Next
            Next


            ' Ten BubunEtc blocks are written, with labels numbered from 1, so S = 0 is labelled
            ' with 1.
            For S = 0 To 9
                fs.WriteLine("部分係数他外力" & S + 1)
                For A = 0 To BubunEtc.GetLength(1) - 1
                    For B = 0 To BubunEtc.GetLength(2) - 1
                        For R = 0 To BubunEtc.GetLength(3) - 1
                            If B = BubunEtc.GetLength(2) - 1 And R = BubunEtc.GetLength(3) - 1 Then
                                fs.WriteLine(BubunEtc(S, A, B, R))
                            Else
                                fs.Write(BubunEtc(S, A, B, R) & reki)

                            End If
                        Next
                    Next
                Next

            Next

            ' Siji_Yaita1Kankaku is reset to 0 on every call and is recomputed only for foundation
            ' pattern 2 with its SijiSw set to 1. It is written to the file only inside the
            ' pile/sheet-pile section below.
            Yaita.Siji_Yaita1Kankaku = 0
            If Jo.KisoPtn = 2 And Jo.SijiSw(Jo.KisoPtn) = 1 Then

                If Yaita.Keisiki = 0 Then
                    ' Keisiki 0 takes the width at SIndex from KNy divided by 1000, Keisiki 1
                    ' takes Kxx.W(0) divided by 1000, and any other Keisiki uses the dE output of
                    ' Get_hnr divided by 100.
                    Yaita.Siji_Yaita1Kankaku = Kyo構造体.KNy.W(Yaita.SIndex) / 1000
                ElseIf Yaita.Keisiki = 1 Then
                    Yaita.Siji_Yaita1Kankaku = Yaita.Kxx.W(0) / 1000
                Else
                    Dim dhnr As Double = 0
                    Dim dE As Double = 0

                    ' dhnr and dE are passed as output variables, and the external diameter input
                    ' is divided by 10 before it is passed.
                    Call Mdl矢板.Get_hnr(Yaita.Y_TugiteInput, Yaita.Y_GaikeiInput / 10, Yaita.Y_TugiteYukoInput, dhnr, dE)
                    Yaita.Siji_Yaita1Kankaku = dE / 100
                End If

            End If


            '杭式矢板式(連成)
            If KisoSw1 <> 0 Then
                ' This section exists only when KisoSw1 is non-zero; it opens with the adjusted
                ' KisoSw2.
                fs.WriteLine("##杭式/矢板式##")
                fs.WriteLine(Format(KisoSw2, "0"))
                fs.WriteLine(Format(Kui.CalPtn, "0"))
                fs.WriteLine(Format(Kui.FnlJyudanKankaku, "0.000"))
                fs.WriteLine(Kui.RetuN)

                ' RetuN lines follow. Pattern 1 writes each row's own KuiKankaku, while any other
                ' pattern repeats the single Umitankyori value on every line.
                For A = 0 To Kui.RetuN - 1
                    If Jo.KisoPtn = 1 Then
                        fs.WriteLine(Format(Kui.KuiKankaku(A), "0.000"))
                    Else
                        fs.WriteLine(Format(Yaita.Umitankyori, "0.000"))
                    End If
                Next

                ' For each T from 0 to 2, the value for index 0 is written before the value for
                ' index 1, giving six lines.
                For T = 0 To 2 '杭間付着力係数
                    fs.WriteLine(Format(BubunKui(0, T), "0.00"))
                    fs.WriteLine(Format(BubunKui(1, T), "0.00"))
                Next


                fs.WriteLine(Format(Kui.QPitch, "0.000"))     '鉛直力の杭への分配    　杭本数÷矢板前面の本数（１ｍ当たり）　
                fs.WriteLine(Format(Kui.KPPtn, "0"))      '杭頭繋ぎ
                fs.WriteLine(Format(Kui.KuiLg, "0.000"))       '杭長
                fs.WriteLine(Format(Yaita.Siji_Yaita1Kankaku, "0.000"))



                fs.WriteLine("##他外力杭分布H##")
                'この後のループ範囲は0To9だが現状手入力なし
                For I = 0 To 9
                    If KentoWK(I).Sw <> 0 Then '杭形式による分岐は行わない
                        fs.Write(Format(I, "0") & reki)
                        fs.WriteLine("検討ケース番号")

                        For Retu = 0 To Kui.RetuN - 1
                            Dim E As Kyo構造体.KuiDanmenPara
                            fs.Write(Format(Retu, "0") & reki)
                            fs.WriteLine("杭番号")

                            fs.Write(Format(TeimenLv, "0.000") & reki)
                            'ここで地表面高さを引き直し
                            With KuiDanmenCal(I, Retu, DanmenKui.Kui)
                                ' E is sized by the element's layer count before Copy fills it,
                                ' and only its 地表面DL is used afterwards, as the second field of
                                ' the range line.
                                E.ini(.SouN)
                                E.Copy(KuiDanmenCal(I, Retu, DanmenKui.Kui))
                                '1側と2側同じ
                                fs.Write(Format(E.地表面DL, "0.000") & reki)
                            End With

                            fs.WriteLine("作用範囲上限、下限")
                            ' NP is written with default formatting, followed by a separator and
                            ' its label on the next write.
                            fs.Write(PEtc杭分布(I, Retu).NP & reki)
                            fs.WriteLine("作用力数(0～10)")
                            For J = 0 To PEtc杭分布(I, Retu).NP - 1
                                fs.Write(Format(PEtc杭分布(I, Retu).L(J), "0.000") & reki)
                                fs.Write(Format(PEtc杭分布(I, Retu).P(J), "0.000") & reki)
                                fs.WriteLine("位置(m)、作用力(kN/m2)")
                            Next
                        Next
                    End If
                Next

            End If


            '部分係数H30杭用（重力式と共用）
            If KisoSw1 = 0 Then
                ' The H30 partial factors appear only for pattern 0 output. The nested loops write
                ' 2 × 3 × 2 = 12 lines of "GR,GS,MM".
                fs.WriteLine("##部分係数H30重##")
                For A = 0 To 1
                    For B = 0 To 2
                        For C = 0 To 1
                            fs.Write(BubunH30Ju(A, B, C).GR & reki)
                            fs.Write(BubunH30Ju(A, B, C).GS & reki)
                            fs.WriteLine(BubunH30Ju(A, B, C).MM)
                        Next
                    Next
                Next
            End If

        End Using
        ' Every path that reaches this point returns 0; exceptions from file access or from the
        ' called routines propagate to the caller instead.
        Return 0
    End Function
End Module
