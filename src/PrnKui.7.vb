' Writes a results summary for up to ten cases into the text file ZKekka.pdt under Kyo_PATH, as
' tagged lines ("$R", "$M", "$0" layout selections and two-digit field codes). For each case whose
' Kento(i).Sw is nonzero, it fills that case's Kui結果一覧(i) record from KuiDanmenCal, p_ru_uckm_nkbr
' and KT_Cal, prints the rows for each column, and stores an overall verdict for each section
' (OuAll, NeAll, Mmax1_2All, HeAll, SiAll, KTAll). Each section first writes a "$R" line whose row
' count k is computed before its rows, so the counting and the printing have to change together.
' After the case loop comes a single 負の周面摩擦 block built from FuKekka, and then the file is closed
' and 0 is returned.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Math

Partial Module PrnKui
    ''' <summary>
    ''' The function reads results already held in KuiDanmenCal, p_ru_uckm_nkbr, KT_Cal and FuKekka
    ''' and computes none of them. In the printing branches, a verdict of 1 prints OK and 0 prints
    ''' OUT. Depending on the section, -1 or 2 prints dashes in place of a verdict.
    ''' </summary>
    Function PrnKui結果一覧() As Integer
        '********************************************************************************
        '     機能概要:プリンタに一覧表を出力する
        '
        '     戻り値　:0:正常終了
        '********************************************************************************
        Dim i As Integer
        ' j is reused. It stays fixed at 1 in the 応力度 section, then becomes the loop index over
        ' the two KuiDanmenCal variants in the 根入れ and 変位量 sections.
        Dim j As Integer
        Dim FileNumber As Integer
        ' Row count written after each "$R" tag, reset before each section's block.
        Dim k As Integer
        ' Num is reused with different meanings: a flag for an extra joint row, the last i9 index,
        ' a count of applicable columns, and the row count of the negative friction block.
        Dim Num As Integer
        ' Index, 0 or 1, of the KuiDanmenCal variant chosen as the governing one.
        Dim Num2 As Integer
        ' Running maximum of Xbetak while choosing between variants 0 and 1.
        Dim XbetaMax As Double
        ' Column labels indexed by column number i3.
        Dim BangoTati2() As String
        ' Two-entry symbol table indexed directly by a 0/1 verdict.
        Dim Hnt() As String
        ' Accumulates one section verdict before it is stored in the case record.
        Dim A As Integer
        Dim i3 As Integer
        Dim i4 As Integer
        Dim i5 As Integer
        Dim i9 As Integer

        ' ini is called on all ten records before any field is written, including records of cases
        ' that the loop below skips.
        For i = 0 To 9
            Kui結果一覧(i).ini()
        Next i

        ' Labels exist only for indices 0 to 5, so every label lookup assumes Kui.RetuN is at most
        ' 6. Column 0 becomes "1列目", column 1 becomes "2列目", and so on.
        ReDim BangoTati2(5)
        For i = 0 To Kui.RetuN - 1
            BangoTati2(i) = CStr(i + 1) & "列目"
        Next i
        ' When Jo.KisoPtn is 2, every column label is replaced by the same name chosen by
        ' Yaita.Keisiki, so the printed rows no longer carry a column number.
        If Jo.KisoPtn = 2 Then
            For i = 0 To Kui.RetuN - 1
                If Yaita.Keisiki = 2 Then
                    BangoTati2(i) = "鋼管矢板"
                Else
                    BangoTati2(i) = "鋼矢板"
                End If
            Next i
        End If

        ' Hnt(0) "＞" goes with OUT and Hnt(1) "≦" goes with OK. Only 0 or 1 may be used as an
        ' index into this table.
        ReDim Hnt(1)
        Hnt(0) = "＞"
        Hnt(1) = "≦"


        '出力ファイルオープン
        FileNumber = FreeFile()
        ' OpenMode.Output creates the file or overwrites an existing one. FreeFile supplies a file
        ' number that is not currently in use.
        FileOpen(FileNumber, Kyo_PATH & "\ZKekka.pdt", OpenMode.Output)

        ' Four header lines come before any case: a title, the line returned by DateTimeforPrn2
        ' for the project file name without extension, a "$M0" heading and the first layout
        ' selection.
        PrintLine(FileNumber, "計算結果一覧")
        PrintLine(FileNumber, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(FileNumber, "$M0 " & "計算結果一覧")
        PrintLine(FileNumber, "$1 " & " L1.pfm")

        ' Kento(i) is indexed 0 to 9, matching the ten Kui結果一覧 records reset above.
        For i = 0 To 9
            ' A skipped case writes nothing to the file, and its record keeps only what ini set.
            If Kento(i).Sw = 0 Then Continue For
            'Sw=0の時表示しない

            j = 1
            '行数
            k = 0
            ' Row count for the 応力度 block. It starts at 3, adds one row (or ORyoku1Num rows) for
            ' each column plus one for each column with a joint, then adds 1. Example with RetuN
            ' 2, OuryokuPtn 0 and TugiteUmu1 {1, 0}: 3 + (1 + 1) + 1 + 1 = 7.
            k = k + 2
            k = k + 1

            For i7 As Integer = 0 To Kui.RetuN - 1
                '応力度出力データ数=荷重の数
                If Kui.OuryokuPtn = 0 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    k = k + 1
                Else
                    k = k + KuiDanmenCal(i, i7, j).ORyoku1Num
                End If
                If TugiteUmu1(i7) = 1 Then
                    k = k + 1
                End If
            Next i7

            k = k + 1

            ' The "$R" count comes before the block it counts, and "$M1" then names the case with
            ' Kento(i).Name.
            PrintLine(FileNumber, "$R  " & k)
            PrintLine(FileNumber, "$M1 " & "[" & Kento(i).Name & "]")
            PrintLine(FileNumber, "$0 " & " L1.pfm")
            PrintLine(FileNumber, "00 " & " ◇応力度")
            ' For each column, Ou1(i3, *) is filled first with one entry per printed row. The
            ' print loop further down only reads the record.
            For i3 = 0 To Kui.RetuN - 1
                ' One whole-section entry is used when OuryokuPtn is 0 or CalPtn is 3 or 4.
                ' Otherwise there is one entry per ORyoku1 item.
                If Kui.OuryokuPtn = 0 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    ' Because Ou1Num(i3) is 1, the index Ou1Num(i3) - 1 used in the lines below is
                    ' always 0.
                    Kui結果一覧(i).Ou1Num(i3) = 1
                    If Jo.KisoPtn = 1 Then
                        ' A jik1 above -0.00000001 gives ZNo 0, printed as 圧縮. Tiny negatives such
                        ' as -0.000000005 still count as 0. A value at or below the threshold
                        ' gives ZNo 1, printed as 引張.
                        If KuiDanmenCal(i, i3, j).ORyokuAll.jik1 > -0.00000001 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).ZNo = 0
                            If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                                ' For Kento方法 0 or 1, the ZNo 0 entry stores f_jik against an
                                ' allowable of exactly 1. For method 2 it stores mS_R against 1.
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.f_jik
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                            ElseIf Jo.Kento方法 = 2 Then
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.mS_R
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                            End If
                        Else
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).ZNo = 1
                            If Jo.Kento方法 = 0 Then
                                ' Only Kento方法 0 divides by 1000, applied to both sigt and sigba,
                                ' before printing with a unit suffix. For example, a sigt of
                                ' 145000 prints as 145.000. Method 1 keeps sigt unscaled and
                                ' compares it with 1.
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.sigt / 1000
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = KuiDanmenCal(i, i3, j).ORyokuAll.sigba / 1000
                            ElseIf Jo.Kento方法 = 1 Then
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.sigt
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                            ElseIf Jo.Kento方法 = 2 Then
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.mS_R
                                Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                            End If
                        End If
                    Else
                        ' For any Jo.KisoPtn other than 1, ZNo is 2. Only Kento方法 0 or 2 assigns
                        ' VCal and VKyo here; with method 1 neither is assigned.
                        Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).ZNo = 2
                        If Jo.Kento方法 = 0 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.sigmag / 1000
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = KuiDanmenCal(i, i3, j).ORyokuAll.sigba / 1000
                        ElseIf Jo.Kento方法 = 2 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).ORyokuAll.mS_R
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                        End If
                    End If
                    ' The verdict is copied unchanged. The print loop shows dashes for -1, OK for
                    ' 1 and OUT for any other value.
                    Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).Hnt = KuiDanmenCal(i, i3, j).ORyokuAll.Hnt
                Else
                    ' Ou1Num(i3) is taken straight from ORyoku1Num. Each ORyoku1(i4) is translated
                    ' with the same ZNo, VCal and VKyo rules as the single whole-section entry.
                    Kui結果一覧(i).Ou1Num(i3) = KuiDanmenCal(i, i3, j).ORyoku1Num
                    For i4 = 0 To Kui結果一覧(i).Ou1Num(i3) - 1
                        If Jo.KisoPtn = 1 Then
                            If KuiDanmenCal(i, i3, j).ORyoku1(i4).jik1 > -0.00000001 Then
                                Kui結果一覧(i).Ou1(i3, i4).ZNo = 0
                                If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                                    Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).f_jik
                                    Kui結果一覧(i).Ou1(i3, i4).VKyo = 1
                                ElseIf Jo.Kento方法 = 2 Then
                                    Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).mS_R
                                    Kui結果一覧(i).Ou1(i3, i4).VKyo = 1
                                End If
                            Else
                                Kui結果一覧(i).Ou1(i3, i4).ZNo = 1
                                If Jo.Kento方法 = 0 Then
                                    Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).sigt / 1000
                                    Kui結果一覧(i).Ou1(i3, i4).VKyo = KuiDanmenCal(i, i3, j).ORyoku1(i4).sigba / 1000
                                ElseIf Jo.Kento方法 = 1 Then
                                    Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).sigt
                                    Kui結果一覧(i).Ou1(i3, i4).VKyo = 1
                                ElseIf Jo.Kento方法 = 2 Then
                                    Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).mS_R
                                    Kui結果一覧(i).Ou1(i3, i4).VKyo = 1
                                End If
                            End If
                        Else
                            Kui結果一覧(i).Ou1(i3, i4).ZNo = 2
                            If Jo.Kento方法 = 0 Then
                                Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).sigmag / 1000
                                Kui結果一覧(i).Ou1(i3, i4).VKyo = KuiDanmenCal(i, i3, j).ORyoku1(i4).sigba / 1000
                            ElseIf Jo.Kento方法 = 2 Then
                                Kui結果一覧(i).Ou1(i3, i4).VCal = KuiDanmenCal(i, i3, j).ORyoku1(i4).mS_R
                                Kui結果一覧(i).Ou1(i3, i4).VKyo = 1
                            End If
                        End If
                        Kui結果一覧(i).Ou1(i3, i4).Hnt = KuiDanmenCal(i, i3, j).ORyoku1(i4).Hnt
                    Next i4
                End If

                ' A joint row is appended only when the column has TugiteUmu1 = 1. The flag is
                ' cleared again for CalPtn 3 or 4, and for CalPtn 1 with 仮想固定点法Sw 1 and DispSw 0.
                Num = 0
                If TugiteUmu1(i3) = 1 Then Num = 1
                '仮想固定点法の場合にdisp=0なら追加表示はなし
                If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    Num = 0
                End If
                If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 And KuiDanmenCal(i, i3, j).OryokuTugi.仮想固定点法DispSw = 0 Then Num = 0
                If Num = 1 Then
                    ' The joint row is always last, because Ou1TugiNo records its index before
                    ' Ou1Num grows. Example: ORyoku1Num 3 gives rows 0 to 2, the joint goes at
                    ' index 3, Ou1Num becomes 4, and the print loop labels index 3 as 継手.
                    Kui結果一覧(i).Ou1TugiNo(i3) = Kui結果一覧(i).Ou1Num(i3)
                    Kui結果一覧(i).Ou1Num(i3) += 1
                    ' OryokuTugi is classified with the same jik1 threshold and the same method
                    ' rules as the ordinary rows.
                    If KuiDanmenCal(i, i3, j).OryokuTugi.jik1 > -0.00000001 Then
                        Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).ZNo = 0
                        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).OryokuTugi.f_jik
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                        ElseIf Jo.Kento方法 = 2 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).OryokuTugi.mS_R
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                        End If
                    Else
                        Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).ZNo = 1
                        If Jo.Kento方法 = 0 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).OryokuTugi.sigt / 1000
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = KuiDanmenCal(i, i3, j).OryokuTugi.sigba / 1000
                        ElseIf Jo.Kento方法 = 1 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).OryokuTugi.sigt
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                        ElseIf Jo.Kento方法 = 2 Then
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VCal = KuiDanmenCal(i, i3, j).OryokuTugi.mS_R
                            Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).VKyo = 1
                        End If
                    End If
                    Kui結果一覧(i).Ou1(i3, Kui結果一覧(i).Ou1Num(i3) - 1).Hnt = KuiDanmenCal(i, i3, j).OryokuTugi.Hnt
                End If

                ' Each filled row selects a layout and then writes field 10 (the row label), 01
                ' (direction or dashes), 02 (VCal), 03 (symbol), 04 (VKyo) and 05 (verdict).
                For i4 = 0 To Kui結果一覧(i).Ou1Num(i3) - 1
                    ' The first row uses the F layout without /F, the last row uses the plain
                    ' layout with /F, and middle rows use the plain layout. A column with a single
                    ' row therefore gets only the F layout and no /F.
                    If i4 = 0 Then
                        PrintLine(FileNumber, "$0 " & " PRt一覧H02F.pfm")
                    ElseIf i4 = Kui結果一覧(i).Ou1Num(i3) - 1 Then
                        PrintLine(FileNumber, "$0 " & " PRt一覧H02.pfm" & " /F")
                    Else
                        PrintLine(FileNumber, "$0 " & " PRt一覧H02.pfm")
                    End If

                    ' The column label (field 00) is written only on the first row of each column.
                    If i4 = 0 Then
                        PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))  '追加
                    End If
                    ' Row 0 is labelled 全断面 when OuryokuPtn is 0. Otherwise, the row whose index
                    ' equals Ou1TugiNo(i3) is labelled 継手 and the others are labelled 断面 followed
                    ' by index + 1, so i4 = 1 prints 断面2.
                    If Kui.OuryokuPtn = 0 And i4 = 0 Then
                        PrintLine(FileNumber, "10 " & " 全断面")
                    ElseIf i4 = Kui結果一覧(i).Ou1TugiNo(i3) Then
                        PrintLine(FileNumber, "10 " & " 継手")
                    Else
                        PrintLine(FileNumber, "10 " & " 断面" & CStr(i4 + 1))
                    End If
                    ' With KisoPtn 1, field 01 names the direction from ZNo. With other foundation
                    ' patterns it prints dashes.
                    If Jo.KisoPtn = 1 Then
                        ' Hnt -1 is tested first because the symbol lookup below accepts only 0 or
                        ' 1.
                        If Kui結果一覧(i).Ou1(i3, i4).Hnt = -1 Then
                            PrintLine(FileNumber, "01 " & " ----")
                            PrintLine(FileNumber, "02 " & " ----")
                            PrintLine(FileNumber, "03 " & " --")
                            PrintLine(FileNumber, "04 " & " ----")
                        Else
                            If Kui結果一覧(i).Ou1(i3, i4).ZNo = 0 Then
                                PrintLine(FileNumber, "01 " & " 圧縮")
                                PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VCal, "0.000"))
                                PrintLine(FileNumber, "03 " & " " & Hnt(Kui結果一覧(i).Ou1(i3, i4).Hnt))
                                PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VKyo, "0.000"))
                            Else
                                ' In the 引張 branch the 03 symbol is written before fields 02 and
                                ' 04. The unit suffix on 04 appears only for Kento方法 0, where VKyo
                                ' was divided by 1000.
                                PrintLine(FileNumber, "01 " & " 引張")
                                PrintLine(FileNumber, "03 " & " " & Hnt(Kui結果一覧(i).Ou1(i3, i4).Hnt))
                                If Jo.Kento方法 = 0 Then
                                    PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VCal, "0.000"))
                                    PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VKyo, "0.000(N/mm$U2$Z)"))
                                Else
                                    PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VCal, "0.000"))
                                    PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VKyo, "0.000"))
                                End If
                            End If
                        End If
                    Else
                        If Kui結果一覧(i).Ou1(i3, i4).Hnt = -1 Then
                            PrintLine(FileNumber, "01 " & " ----")
                            PrintLine(FileNumber, "02 " & " ----")
                            PrintLine(FileNumber, "03 " & " --")
                            PrintLine(FileNumber, "04 " & " ----")
                        Else
                            PrintLine(FileNumber, "01 " & " ----")
                            PrintLine(FileNumber, "03 " & " " & Hnt(Kui結果一覧(i).Ou1(i3, i4).Hnt))
                            If Jo.Kento方法 = 0 Then
                                PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VCal, "0.000"))
                                PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VKyo, "0.000(N/mm$U2$Z)"))
                            Else
                                PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VCal, "0.000"))
                                PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ou1(i3, i4).VKyo, "0.000"))
                            End If
                        End If
                    End If
                    ' Field 05 prints "--" for -1, OK for 1, and OUT for every other value,
                    ' including 0.
                    If Kui結果一覧(i).Ou1(i3, i4).Hnt = -1 Then
                        PrintLine(FileNumber, "05 " & " --")
                    ElseIf Kui結果一覧(i).Ou1(i3, i4).Hnt = 1 Then
                        PrintLine(FileNumber, "05 " & " OK")
                    Else
                        PrintLine(FileNumber, "05 " & " OUT")
                    End If
                Next i4
            Next i3

            '集計
            A = 1
            ' A starts at 1 and drops to 0 at the first row with Hnt 0. Exit For leaves only the
            ' i4 loop, so later columns are still scanned but cannot raise A back. Rows with -1 do
            ' not affect A.
            For i5 = 0 To Kui.RetuN - 1
                For i4 = 0 To Kui結果一覧(i).Ou1Num(i5) - 1
                    If Kui結果一覧(i).Ou1(i5, i4).Hnt = 0 Then
                        A = 0
                        Exit For
                    End If
                Next i4
            Next i5
            ' OuAll.Hnt is 1 even when every row is -1, since only a 0 can lower it.
            Kui結果一覧(i).OuAll.Hnt = A

            '根入れ
            k = 0
            ' Row count for the 根入れ block: 1, plus one for each column, plus one more for each
            ' column with a joint, plus 1. Example: RetuN 3 with a joint in one column gives 1 + 3
            ' + 1 + 1 = 6.
            k = k + 1
            For i3 = 0 To Kui.RetuN - 1
                k = k + 1
                If TugiteUmu1(i3) = 1 Then
                    k = k + 1
                End If
            Next i3
            k = k + 1
            PrintLine(FileNumber, "$R  " & k)
            PrintLine(FileNumber, "$0 " & " L1.pfm")
            PrintLine(FileNumber, "00 " & " ◇根入れ")
            For i3 = 0 To Kui.RetuN - 1
                ' Num is the last i9 index; 1 adds a joint entry when TugiteUmu1 is 1. CalPtn 3 or
                ' 4, or Kui.NeireX(1) below 0.001, keeps only entry 0. The two summary passes
                ' below repeat this rule and must stay identical to it.
                Num = 0
                If TugiteUmu1(i3) = 1 Then Num = 1
                If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    Num = 0
                Else
                    If Kui.NeireX(1) < 0.001 Then Num = 0
                End If
                ' Entry i9 0 is the main entry and i9 1 is the joint entry, matching the 継手 label
                ' printed for it.
                For i9 = 0 To Num
                    Num2 = 0
                    ' Starting from a large negative value lets variant 0 win first. Variant 1
                    ' replaces it only when its Xbetak is strictly larger, so ties keep j = 0.
                    ' Example: Xbetak 4.2 for j = 0 and 5.1 for j = 1 selects Num2 = 1.
                    XbetaMax = -9999999999.0
                    For j = 0 To 1
                        If XbetaMax < KuiDanmenCal(i, i3, j).Xbetak(i9) Then
                            XbetaMax = KuiDanmenCal(i, i3, j).Xbetak(i9)
                            Num2 = j
                        End If
                    Next j
                    ' All values stored for this entry come from the single governing variant
                    ' Num2, so NeireL, Xbetak, NeireZBetaT and NeireHnt stay consistent with one
                    ' another.
                    Kui結果一覧(i).Ne1(i3, i9).VCal = KuiDanmenCal(i, i3, Num2).NeireL(i9)

                    Kui結果一覧(i).Ne1(i3, i9).VKyo = KuiDanmenCal(i, i3, Num2).Xbetak(i9)
                    ' VCal2 and VKyo2 are filled only when NeirePtn is 0. The print step reads
                    ' them only when NeirePtn is not 1 and CalPtn is not 3 or 4.
                    If Kui.NeirePtn = 0 Then
                        Kui結果一覧(i).Ne1(i3, i9).VCal2 = KuiDanmenCal(i, i3, Num2).NeireZBetaT(i9)
                        Kui結果一覧(i).Ne1(i3, i9).VKyo2 = Kui.NeireX(i9)
                    End If
                    Kui結果一覧(i).Ne1(i3, i9).Hnt = KuiDanmenCal(i, i3, Num2).NeireHnt(i9)
                Next i9

                ' The layout choice follows the 応力度 rows: F for the first entry, plain with /F for
                ' the last, and plain in between. Entry 0 carries the column label and "------";
                ' entry 1 carries the 継手 label.
                For i9 = 0 To Num
                    If i9 = 0 Then
                        PrintLine(FileNumber, "$0 " & " PRt一覧H02F.pfm")
                    ElseIf i9 = Num Then
                        PrintLine(FileNumber, "$0 " & " PRt一覧H02.pfm" & " /F")
                    Else
                        PrintLine(FileNumber, "$0 " & " PRt一覧H02.pfm")
                    End If
                    If i9 = 0 Then
                        ' Only KisoPtn 1 shows the column label. Other patterns repeat the name
                        ' chosen by Yaita.Keisiki.
                        If Jo.KisoPtn = 1 Then
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))  '追加
                        Else
                            If Yaita.Keisiki = 2 Then
                                PrintLine(FileNumber, "00 " & " 鋼管矢板")
                            Else
                                PrintLine(FileNumber, "00 " & " 鋼矢板")
                            End If
                        End If
                        PrintLine(FileNumber, "10 " & " ------")
                    Else
                        PrintLine(FileNumber, "10 " & " 継手")
                    End If
                    PrintLine(FileNumber, "01 " & " ---")
                    ' Length-only output is used for NeirePtn 1 or CalPtn 3 or 4: VCal in 02 and
                    ' VKyo with "(m)" in 04. When Hnt is 2, the allowable is shown as dashes.
                    If Kui.NeirePtn = 1 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                        If Kui結果一覧(i).Ne1(i3, i9).Hnt <> 2 Then
                            PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ne1(i3, i9).VCal, "0.000"))
                            PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ne1(i3, i9).VKyo, "0.000(m)"))
                        Else
                            PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ne1(i3, i9).VCal, "0.000"))
                            PrintLine(FileNumber, "04 " & " " & "-----" & "(m)")
                        End If
                    Else
                        ' Otherwise field 02 prints VCal2 to six decimals followed by VCal to
                        ' three decimals in parentheses. Field 04 shows the VKyo length only when
                        ' Hnt is 1.
                        PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Ne1(i3, i9).VCal2, "0.000000") & Format(Kui結果一覧(i).Ne1(i3, i9).VCal, "(0.000m)"))
                        If Kui結果一覧(i).Ne1(i3, i9).Hnt = 1 Then
                            PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ne1(i3, i9).VKyo2, "0.00") & Format(Kui結果一覧(i).Ne1(i3, i9).VKyo, "(0.000m)"))
                        Else
                            PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Ne1(i3, i9).VKyo2, "0.00") & "(-----m)")
                        End If
                    End If
                    ' An Hnt outside 0, 1 and 2 writes neither the 03 symbol nor the 05 verdict.
                    If Kui結果一覧(i).Ne1(i3, i9).Hnt = 1 Then
                        PrintLine(FileNumber, "03 " & " " & "≧")
                        PrintLine(FileNumber, "05 " & " OK")
                    ElseIf Kui結果一覧(i).Ne1(i3, i9).Hnt = 0 Then
                        PrintLine(FileNumber, "03 " & " " & "＜")
                        PrintLine(FileNumber, "05 " & " OUT")
                    ElseIf Kui結果一覧(i).Ne1(i3, i9).Hnt = 2 Then
                        PrintLine(FileNumber, "03 " & " " & "--")
                        PrintLine(FileNumber, "05 " & " --")
                    End If
                Next i9
            Next i3
            '集計
            A = 2
            ' Three-way summary. A becomes 0 at the first failing entry, and GoTo 150 leaves both
            ' loops. Only if nothing failed does the second pass look for a passing entry and set
            ' 1 (GoTo 160); otherwise A stays 2. Examples: {1, 0} gives 0, {2, 1} gives 1, {2, 2}
            ' gives 2.
            For i3 = 0 To Kui.RetuN - 1
                Num = 0
                If TugiteUmu1(i3) = 1 Then Num = 1
                If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    Num = 0
                Else
                    If Kui.NeireX(1) < 0.001 Then Num = 0
                End If
                For i9 = 0 To Num
                    If Kui結果一覧(i).Ne1(i3, i9).Hnt = 0 Then
                        A = 0
                        GoTo 150
                    End If
                Next i9
            Next i3
150:        If A <> 0 Then
                ' This pass runs only when no entry failed. It must use the same Num rule as the
                ' fill loop so that it reads the same entries.
                For i3 = 0 To Kui.RetuN - 1
                    Num = 0
                    If TugiteUmu1(i3) = 1 Then Num = 1
                    If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                        Num = 0
                    Else
                        If Kui.NeireX(1) < 0.001 Then Num = 0
                    End If
                    For i9 = 0 To Num
                        If Kui結果一覧(i).Ne1(i3, i9).Hnt = 1 Then
                            A = 1
                            GoTo 160
                        End If
                    Next i9
                Next i3
            End If
160:        Kui結果一覧(i).NeAll.Hnt = A

            '継手位置≧1/2Mmax
            If Kui.TugiMmax2Sw = 1 And (Kui.CalPtn = 0 Or (Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 0)) Then
                ' Each column starts as not applicable: Hnt 2, VCal set to the joint position
                ' Tugiteiti, and VKyo set to -999.999 as a floor that a larger Mmax1_2KL replaces.
                For i3 = 0 To Kui.RetuN - 1
                    Kui結果一覧(i).Mmax1_21(i3).Hnt = 2
                    Kui結果一覧(i).Mmax1_21(i3).VCal = Kui.Tugiteiti(i3)
                    Kui結果一覧(i).Mmax1_21(i3).VKyo = -999.999
                    If TugiteUmu1(i3) = 1 Then
                        Num = 0
                        ' With 杭頭比較Sw 1, two MoSn_1m entries are compared, and the larger
                        ' Mmax1_2KL wins together with its own Mmax1_2Hnt. Only variant 1 of
                        ' KuiDanmenCal is read here.
                        If Kui.杭頭比較Sw = 1 Then Num = 1
                        For i9 = 0 To Num
                            If KuiDanmenCal(i, i3, 1).MoSn_1m(i9).Mmax1_2KL > Kui結果一覧(i).Mmax1_21(i3).VKyo Then
                                Kui結果一覧(i).Mmax1_21(i3).VKyo = KuiDanmenCal(i, i3, 1).MoSn_1m(i9).Mmax1_2KL
                                Kui結果一覧(i).Mmax1_21(i3).Hnt = KuiDanmenCal(i, i3, 1).MoSn_1m(i9).Mmax1_2Hnt
                            End If
                        Next i9
                    End If
                Next i3

                ' The summary skips columns with Hnt 2, stops at 0 on the first failure, and
                ' otherwise takes the Hnt of the last applicable column. Example: {2, 1, 2} gives
                ' 1, and all 2 gives 2.
                A = 2
                For i3 = 0 To Kui.RetuN - 1
                    If Kui結果一覧(i).Mmax1_21(i3).Hnt = 2 Then Continue For
                    If Kui結果一覧(i).Mmax1_21(i3).Hnt = 0 Then
                        A = 0
                        Exit For
                    End If
                    A = Kui結果一覧(i).Mmax1_21(i3).Hnt
                Next i3
                Kui結果一覧(i).Mmax1_2All.Hnt = A
            Else
                ' When this check is off, every column and the summary are marked 2, and the block
                ' below is not printed.
                For i3 = 0 To Kui.RetuN - 1
                    Kui結果一覧(i).Mmax1_21(i3).Hnt = 2
                Next i3
                Kui結果一覧(i).Mmax1_2All.Hnt = 2
            End If

            ' The same condition as above controls printing, so the block appears only when its
            ' values were filled. Its row count is 2 + RetuN + 1.
            If Kui.TugiMmax2Sw = 1 And (Kui.CalPtn = 0 Or (Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 0)) Then
                k = 0
                k = k + 2
                k = k + Kui.RetuN
                k = k + 1
                PrintLine(FileNumber, "$R  " & k)
                PrintLine(FileNumber, "$0 " & " L1.pfm")
                PrintLine(FileNumber, "00 " & " ◇継手位置≧1/2Mmax")

                For i3 = 0 To Kui.RetuN - 1
                    ' Each column takes a single row, so it uses the F layout with /F directly.
                    PrintLine(FileNumber, "$0 " & " PRt一覧H02F.pfm" & " /F")
                    PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                    PrintLine(FileNumber, "10 " & " ------")
                    PrintLine(FileNumber, "01 " & " ---")
                    ' A not-applicable column shows 継手なし when it has no joint, and 極値なし when VKyo
                    ' is still negative. In any other case it writes no 02 text.
                    If Kui結果一覧(i).Mmax1_21(i3).Hnt = 2 Then
                        If TugiteUmu1(i3) = 0 Then
                            PrintLine(FileNumber, "02 " & " " & "継手なし")
                        ElseIf Kui結果一覧(i).Mmax1_21(i3).VKyo < 0 Then
                            PrintLine(FileNumber, "02 " & " " & "極値なし")
                        End If
                        PrintLine(FileNumber, "05 " & " --")
                    Else
                        ' VCal and VKyo are both printed as lengths with "(m)" appended.
                        PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Mmax1_21(i3).VCal, "0.000") & "(m)")
                        PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).Mmax1_21(i3).VKyo, "0.000") & "(m)")
                        If Kui結果一覧(i).Mmax1_21(i3).Hnt = 0 Then
                            PrintLine(FileNumber, "03 " & " " & "＜")
                            PrintLine(FileNumber, "05 " & " OUT")
                        Else
                            PrintLine(FileNumber, "03 " & " " & "≧")
                            PrintLine(FileNumber, "05 " & " OK")
                        End If
                    End If
                Next i3
            End If

            '変位量
            k = 0
            ' The 変位量 block always has a row count of 3 and a single row using the H03 layout.
            k = k + 2
            k = k + 1
            PrintLine(FileNumber, "$R  " & k)
            PrintLine(FileNumber, "$0 " & " L1.pfm")
            PrintLine(FileNumber, "00 " & " ◇変位量")
            PrintLine(FileNumber, "$0 " & " PRt一覧H03.pfm")
            PrintLine(FileNumber, "10 " & " ------")
            PrintLine(FileNumber, "01 " & " ---")
            Dim HenniMax As Double
            HenniMax = 0
            ' For CalPtn 2, 3 or 4, the governing variant is the one with the larger absolute ZDlt
            ' at column 0, point 0. HenniMax starts at 0, so Num2 stays 0 when both values are 0.
            If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2 Then
                PrintLine(FileNumber, "00 " & " 上部工天端")
                '仮想固定点法　上部工天端変位補正時
                Num2 = 0
                For j = 0 To 1
                    If HenniMax < Abs(KuiDanmenCal(i, 0, j).Henni(0).ZDlt) Then
                        HenniMax = Abs(KuiDanmenCal(i, 0, j).Henni(0).ZDlt)
                        Num2 = j
                    End If
                Next j
                ' VCal keeps the sign of ZDlt, since Abs is used only to choose the variant. The
                ' verdict is taken as stored, and VKyo is Kui.Henni for this case's Jou.
                Kui結果一覧(i).HeAll.VCal = KuiDanmenCal(i, 0, Num2).Henni(0).ZDlt
                Kui結果一覧(i).HeAll.Hnt = KuiDanmenCal(i, 0, Num2).Henni(0).Hnt
                Kui結果一覧(i).HeAll.VKyo = Kui.Henni(Kento(i).Jou)
            Else
                PrintLine(FileNumber, "00 " & " 上部工下端")
                ' Otherwise the value is the absolute KHeadItem(0) of variant 1, and the verdict
                ' is computed here: 1 when VCal is at most VKyo, else 0. Example: 1.2 against 1.5
                ' gives 1, printed with "≦" and OK.
                Kui結果一覧(i).HeAll.VCal = Abs(KuiDanmenCal(i, 0, 1).KHeadItem(0))
                Kui結果一覧(i).HeAll.VKyo = Kui.Henni(Kento(i).Jou)
                If Kui結果一覧(i).HeAll.VCal <= Kui結果一覧(i).HeAll.VKyo Then
                    Kui結果一覧(i).HeAll.Hnt = 1
                Else
                    Kui結果一覧(i).HeAll.Hnt = 0
                End If
            End If

            PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).HeAll.VCal, "0.000"))
            ' HeAll.Hnt indexes the symbol table directly, so it must be 0 or 1 at this point.
            ' Field 05 prints OK only for 1.
            PrintLine(FileNumber, "03 " & " " & Hnt(Kui結果一覧(i).HeAll.Hnt))
            PrintLine(FileNumber, "04 " & " " & Format(Kui結果一覧(i).HeAll.VKyo, "0.000(cm)"))
            If Kui結果一覧(i).HeAll.Hnt = 1 Then
                PrintLine(FileNumber, "05 " & " OK")
            Else
                PrintLine(FileNumber, "05 " & " OUT")
            End If

            ' The 支持力 block depends on the flag stored for the current Jo.KisoPtn. Its row count
            ' is 1 + RetuN + 1, with one single-row layout per column.
            If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                k = 0
                k = k + 1 + Kui.RetuN
                k = k + 1
                PrintLine(FileNumber, "$R  " & k)
                PrintLine(FileNumber, "$0 " & " L1.pfm")
                PrintLine(FileNumber, "00 " & " ◇支持力")
                For i3 = 0 To Kui.RetuN - 1
                    PrintLine(FileNumber, "$0 " & " PRt一覧H02F.pfm" & " /F")
                    PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                    PrintLine(FileNumber, "10 " & " ------")
                    ' ZNo 0 prints 押込 and any other value prints 引抜. VCal is ru(11) and VKyo is
                    ' N_W, both read from p_ru_uckm_nkbr for this case and column.
                    Kui結果一覧(i).Si1(i3).ZNo = p_ru_uckm_nkbr(i, i3).sw1
                    Kui結果一覧(i).Si1(i3).VCal = p_ru_uckm_nkbr(i, i3).ru(11)
                    Kui結果一覧(i).Si1(i3).VKyo = p_ru_uckm_nkbr(i, i3).N_W
                    Kui結果一覧(i).Si1(i3).Hnt = p_ru_uckm_nkbr(i, i3).Hnt
                    ' For KisoPtn 1 with Kento方法 2, the pair becomes mS_R against 1, and field 04
                    ' then drops the kN unit.
                    If Jo.KisoPtn = 1 And Jo.Kento方法 = 2 Then
                        Kui結果一覧(i).Si1(i3).VCal = p_ru_uckm_nkbr(i, i3).mS_R
                        Kui結果一覧(i).Si1(i3).VKyo = 1
                    End If

                    If Kui結果一覧(i).Si1(i3).ZNo = 0 Then
                        PrintLine(FileNumber, "01 " & " 押込")
                    Else
                        PrintLine(FileNumber, "01 " & " 引抜")
                    End If
                    PrintLine(FileNumber, "02 " & " " & Format(Kui結果一覧(i).Si1(i3).VCal, "0.000"))
                    ' The allowable is printed through Abs in both branches, while the stored VKyo
                    ' keeps its sign.
                    If Jo.KisoPtn = 1 And Jo.Kento方法 = 2 Then
                        PrintLine(FileNumber, "04 " & " " & Format(Abs(Kui結果一覧(i).Si1(i3).VKyo), "0.000"))
                    Else
                        PrintLine(FileNumber, "04 " & " " & Format(Abs(Kui結果一覧(i).Si1(i3).VKyo), "0.000(kN)"))
                    End If
                    ' A 03 line with ＜ or ≧ is always written. For Kento方法 2, a second 03 line
                    ' with ＞ or ≦ follows it, except when KisoPtn is 2 and Yaita.Keisiki is not 2;
                    ' the empty Then branch is what excludes that case.
                    If Kui結果一覧(i).Si1(i3).Hnt = 0 Then
                        PrintLine(FileNumber, "03 " & " ＜")
                        If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then   '鋼矢板の場合
                        ElseIf Jo.Kento方法 = 2 Then
                            PrintLine(FileNumber, "03 " & " ＞")
                        End If
                        PrintLine(FileNumber, "05 " & " OUT")
                    Else
                        PrintLine(FileNumber, "03 " & " ≧")
                        If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then   '鋼矢板の場合
                        ElseIf Jo.Kento方法 = 2 Then
                            PrintLine(FileNumber, "03 " & " ≦")
                        End If
                        PrintLine(FileNumber, "05 " & " OK")
                    End If
                Next i3
                ' SiAll.Hnt is 1 unless some column has Hnt 0. It is assigned only when this block
                ' runs.
                A = 1
                For i3 = 0 To Kui.RetuN - 1
                    If Kui結果一覧(i).Si1(i3).Hnt = 0 Then
                        A = 0
                        Exit For
                    End If
                Next i3
                Kui結果一覧(i).SiAll.Hnt = A
            End If

            ' The 杭頭部の結合計算 block needs KisoPtn 1 and KT_RootSw 1. Its own row count is 3 + RetuN +
            ' 1, and each enabled sub-check then writes its own "$R" line with 1 + rows + 1.
            If Jo.KisoPtn = 1 And Kui.KT_RootSw = 1 Then
                k = 0
                k = k + 3
                k = k + Kui.RetuN
                k = k + 1
                PrintLine(FileNumber, "$R  " & k)
                PrintLine(FileNumber, "$0 " & " L1.pfm")
                PrintLine(FileNumber, "00 " & " ◇杭頭部の結合計算")
                ' Kento方法 0 uses the KT_KentoSw安全 flags and the HntA verdicts. Kento方法 1 or 2 uses
                ' KT_KentoSw部分 and the RsltK values compared with a fixed 1.0.
                If Jo.Kento方法 = 0 Then
                    '押抜／引抜せん断(上部工コンクリートの押抜支圧応力度)
                    If Kui.KT_KentoSw安全(0) = 1 AndAlso (Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1) Then
                        ' Num counts the columns whose HntA1a is not 2. Columns with 2 are left
                        ' out, and if every column is 2, the sub-block and its "$R" line are
                        ' skipped. Example: HntA1a {2, 1, 0} gives Num 2 and k = 4.
                        Num = 0
                        For i3 = 0 To Kui.RetuN - 1
                            If KT_Cal.HntA1a(i, i3) <> 2 Then Num = Num + 1
                        Next i3
                        If Num > 0 Then
                            k = 0
                            k = k + (1 + Num + 1)
                            PrintLine(FileNumber, "$R  " & k)
                            PrintLine(FileNumber, "$0 " & " L1.pfm")
                            PrintLine(FileNumber, "00 " & " 押抜／引抜せん断(上部工コンクリートの押抜支圧応力度)")
                            For i3 = 0 To Kui.RetuN - 1
                                If KT_Cal.HntA1a(i, i3) <> 2 Then
                                    PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                                    PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                                    PrintLine(FileNumber, "01 " & " ---")
                                    PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.Zcv(i, i3), "0.00"))
                                    PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.Zca(Kento(i).Jou), "0.00(N/mm$U2$Z)"))
                                    ' A verdict other than 0 or 1 writes no 03 or 05 line for that
                                    ' row. The same pattern recurs in every sub-check below.
                                    If KT_Cal.HntA1a(i, i3) = 0 Then
                                        PrintLine(FileNumber, "03 " & " ＞")
                                        PrintLine(FileNumber, "05 " & " OUT")
                                    ElseIf KT_Cal.HntA1a(i, i3) = 1 Then
                                        PrintLine(FileNumber, "03 " & " ≦")
                                        PrintLine(FileNumber, "05 " & " OK")
                                    End If
                                End If
                            Next i3
                        End If
                        ' This second sub-block prints every column without filtering. OHFlg 0
                        ' prints 押抜 and 1 prints 引抜.
                        k = 0
                        k = 1 + Kui.RetuN
                        k = k + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 押抜／引抜せん断(上部工コンクリートの押抜／引抜せん断応力度)")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            If KT_Cal.OHFlg(i, i3) = 0 Then
                                PrintLine(FileNumber, "01 " & " 押抜")
                            ElseIf KT_Cal.OHFlg(i, i3) = 1 Then
                                PrintLine(FileNumber, "01 " & " 引抜")
                            End If
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.Tv(i, i3), "0.00"))
                            PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.Ta(Kento(i).Jou), "0.00(N/mm$U2$Z)"))
                            If KT_Cal.HntA1b(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntA1b(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If
                    ' The 軸方向力 check compares Lcal2f with l(i3). Both are printed to one decimal,
                    ' with l shown in mm.
                    If Kui.KT_KentoSw安全(1) = 1 Then
                        '軸方向力に対する検討
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 軸方向力に対する検討")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            PrintLine(FileNumber, "01 " & " ---")
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.Lcal2f(i, i3), "0.0"))
                            PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.l(i3), "0.0(mm)"))
                            If KT_Cal.HntA2f(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntA2f(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If

                    '杭頭モーメントに対する検討
                    If (Kui.KT_KentoSw安全(2) = 1 And (Kui.CalPtn = 0 Or Kui.CalPtn = 1)) Then
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 杭頭モーメントに対する検討")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            PrintLine(FileNumber, "01 " & " ---")
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.Lcal3(i, i3), "0.0000"))
                            PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.l(i3) / 1000, "0.0000(m)"))
                            If KT_Cal.HntA3(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntA3(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If

                    ' The 水平方向 check has up to four sub-blocks. Zch against Zca covers every
                    ' column, and Th against Ta covers only columns whose HntA4b is not 2. When
                    ' Kui.KT_AB is 1, BZc against Zca covers every column and BZs against Zsa is
                    ' filtered by HntA4c2.
                    If Kui.KT_KentoSw安全(3) = 1 Then
                        '水平方向の押抜せん断に対する検討(上部工コンクリートの水平支圧応力度)
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 水平方向の押抜せん断に対する検討(上部工コンクリートの水平支圧応力度)")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            PrintLine(FileNumber, "01 " & " ---")
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.Zch(i, i3), "0.00"))
                            PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.Zca(Kento(i).Jou), "0.00(N/mm$U2$Z)"))
                            If KT_Cal.HntA4a(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntA4a(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                        '水平方向の押抜せん断に対する検討(上部工端部の杭に対する水平方向の押抜せん断応力度)
                        Num = 0
                        For i3 = 0 To Kui.RetuN - 1
                            If KT_Cal.HntA4b(i, i3) <> 2 Then Num = Num + 1
                        Next i3
                        If Num > 0 Then
                            k = 0
                            k = 1 + Num + 1
                            PrintLine(FileNumber, "$R  " & k)
                            PrintLine(FileNumber, "$0 " & " L1.pfm")
                            PrintLine(FileNumber, "00 " & " 水平方向の押抜せん断に対する検討(上部工端部の杭に対する水平方向の押抜せん断応力度)")
                            For i3 = 0 To Kui.RetuN - 1
                                If KT_Cal.HntA4b(i, i3) <> 2 Then
                                    PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                                    PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                                    PrintLine(FileNumber, "01 " & " ---")
                                    PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.Th(i, i3), "0.00"))
                                    PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.Ta(Kento(i).Jou), "0.00(N/mm$U2$Z)"))
                                    If KT_Cal.HntA4b(i, i3) = 0 Then
                                        PrintLine(FileNumber, "03 " & " ＞")
                                        PrintLine(FileNumber, "05 " & " OUT")
                                    ElseIf KT_Cal.HntA4b(i, i3) = 1 Then
                                        PrintLine(FileNumber, "03 " & " ≦")
                                        PrintLine(FileNumber, "05 " & " OK")
                                    End If
                                End If
                            Next i3
                        End If
                        If Kui.KT_AB = 1 Then
                            '水平方向の押抜せん断に対する検討(方法Bによるコンクリートの応力度)
                            k = 0
                            k = 1 + Kui.RetuN + 1
                            PrintLine(FileNumber, "$R  " & k)
                            PrintLine(FileNumber, "$0 " & " L1.pfm")
                            PrintLine(FileNumber, "00 " & " 水平方向の押抜せん断に対する検討(方法Bによるコンクリートの応力度)")
                            For i3 = 0 To Kui.RetuN - 1
                                PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                                PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                                PrintLine(FileNumber, "01 " & " ---")
                                PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.BZc(i, i3), "0.00"))
                                PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.Zca(Kento(i).Jou), "0.00(N/mm$U2$Z)"))
                                If KT_Cal.HntA4c1(i, i3) = 0 Then
                                    PrintLine(FileNumber, "03 " & " ＞")
                                    PrintLine(FileNumber, "05 " & " OUT")
                                ElseIf KT_Cal.HntA4c1(i, i3) = 1 Then
                                    PrintLine(FileNumber, "03 " & " ≦")
                                    PrintLine(FileNumber, "05 " & " OK")
                                End If
                            Next i3
                            '水平方向の押抜せん断に対する検討(方法Bによる鉄筋の応力度)
                            Num = 0
                            ' Counting works as it does for HntA4b: columns with HntA4c2 = 2 are
                            ' left out of both the count and the rows.
                            For i3 = 0 To Kui.RetuN - 1
                                If KT_Cal.HntA4c2(i, i3) <> 2 Then Num = Num + 1
                            Next i3
                            If Num > 0 Then
                                k = 0
                                k = 1 + Num + 1
                                PrintLine(FileNumber, "$R  " & k)
                                PrintLine(FileNumber, "$0 " & " L1.pfm")
                                PrintLine(FileNumber, "00 " & " 水平方向の押抜せん断に対する検討(方法Bによる鉄筋の応力度)")
                                For i3 = 0 To Kui.RetuN - 1
                                    If KT_Cal.HntA4c2(i, i3) <> 2 Then
                                        PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                                        PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                                        PrintLine(FileNumber, "01 " & " ---")
                                        PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.BZs(i, i3), "0.00"))
                                        PrintLine(FileNumber, "04 " & " " & Format(KT_Cal.Zsa(Kento(i).Jou), "0.00(N/mm$U2$Z)"))
                                        If KT_Cal.HntA4c2(i, i3) = 0 Then
                                            PrintLine(FileNumber, "03 " & " ＞")
                                            PrintLine(FileNumber, "05 " & " OUT")
                                        ElseIf KT_Cal.HntA4c2(i, i3) = 1 Then
                                            PrintLine(FileNumber, "03 " & " ≦")
                                            PrintLine(FileNumber, "05 " & " OK")
                                        End If
                                    End If
                                Next i3
                            End If
                        End If
                    End If
                ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
                    ' Each enabled 部分 sub-check lists every column with its RsltK value to three
                    ' decimals against the literal "1.0". The verdict symbols follow the same 0/1
                    ' rule as the HntA checks.
                    If Kui.KT_KentoSw部分(0) = 1 Then
                        '押抜／引抜せん断の検討
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 押抜／引抜せん断の検討")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            If KT_Cal.OHFlg(i, i3) = 0 Then
                                PrintLine(FileNumber, "01 " & " 押抜")
                            ElseIf KT_Cal.OHFlg(i, i3) = 1 Then
                                PrintLine(FileNumber, "01 " & " 引抜")
                            End If
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.RsltK1(i, i3), "0.000"))
                            PrintLine(FileNumber, "04 " & " " & "1.0")
                            If KT_Cal.HntK1(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntK1(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If

                    If Kui.KT_KentoSw部分(1) = 1 Then
                        '軸方向力に対する検討
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 軸方向力に対する検討")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            PrintLine(FileNumber, "01 " & " ---")
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.RsltK2(i, i3), "0.000"))
                            PrintLine(FileNumber, "04 " & " " & "1.0")
                            If KT_Cal.HntK2(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntK2(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If

                    '杭頭モーメントに対する検討
                    If (Kui.KT_KentoSw部分(2) = 1 And (Kui.CalPtn = 0 Or Kui.CalPtn = 1)) Then
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 杭頭モーメントに対する検討")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            PrintLine(FileNumber, "01 " & " ---")
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.RsltK3(i, i3), "0.000"))
                            PrintLine(FileNumber, "04 " & " " & "1.0")
                            If KT_Cal.HntK3(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntK3(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If

                    If Kui.KT_KentoSw部分(3) = 1 Then
                        '水平方向の押抜せん断の検討
                        k = 0
                        k = 1 + Kui.RetuN + 1
                        PrintLine(FileNumber, "$R  " & k)
                        PrintLine(FileNumber, "$0 " & " L1.pfm")
                        PrintLine(FileNumber, "00 " & " 水平方向の押抜せん断の検討")
                        For i3 = 0 To Kui.RetuN - 1
                            PrintLine(FileNumber, "$0 " & " PRt一覧HKT0.pfm")
                            PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                            PrintLine(FileNumber, "01 " & " ---")
                            PrintLine(FileNumber, "02 " & " " & Format(KT_Cal.RsltK4(i, i3), "0.000"))
                            PrintLine(FileNumber, "04 " & " " & "1.0")
                            If KT_Cal.HntK4(i, i3) = 0 Then
                                PrintLine(FileNumber, "03 " & " ＞")
                                PrintLine(FileNumber, "05 " & " OUT")
                            ElseIf KT_Cal.HntK4(i, i3) = 1 Then
                                PrintLine(FileNumber, "03 " & " ≦")
                                PrintLine(FileNumber, "05 " & " OK")
                            End If
                        Next i3
                    End If
                End If
            End If

            ' This layout line is written for every case, whether or not the 杭頭部 block ran.
            PrintLine(FileNumber, "$0 " & " L1.pfm")
            ' KTAll.Hnt is 2 for KisoPtn 2 or KT_RootSw 0. Otherwise it starts at 1 and becomes 0
            ' at the first column with any failing verdict.
            If Jo.KisoPtn = 2 Or Kui.KT_RootSw = 0 Then
                '鋼矢板または継手計算しない場合
                A = 2
            Else
                A = 1
                For i3 = 0 To Kui.RetuN - 1
                    ' Every HntA flag is tested whether or not its KT_KentoSw安全 sub-check was
                    ' enabled or printed, so a stored 0 in a disabled check still lowers KTAll.
                    If Jo.Kento方法 = 0 Then
                        If KT_Cal.HntA1a(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        If KT_Cal.HntA1b(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        If KT_Cal.HntA2f(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        If KT_Cal.HntA3(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        ' A verdict of 2 never counts as a failure; only 0 does.
                        If KT_Cal.HntA4a(i, i3) = 0 Or KT_Cal.HntA4b(i, i3) = 0 Or KT_Cal.HntA4c1(i, i3) = 0 Or KT_Cal.HntA4c2(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                    Else
                        ' Methods 1 and 2 test HntK1 to HntK4 in the same way.
                        If KT_Cal.HntK1(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        If KT_Cal.HntK2(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        If KT_Cal.HntK3(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                        If KT_Cal.HntK4(i, i3) = 0 Then
                            A = 0
                            Exit For
                        End If
                    End If
                Next i3
            End If
            Kui結果一覧(i).KTAll.Hnt = A
        Next i

        '負の周面摩擦
        If Jo.KisoPtn = 1 And FuKekka.MainSw = 1 Then
            ' Runs once after all cases, only for KisoPtn 1 with FuKekka.MainSw 1. The row count
            ' is 3 when SubSw is 0; otherwise it is 2, plus 1 for each column whose RetuSw is -1
            ' and 3 for each other column. Example: RetuN 2 with RetuSw {-1, 4} gives 2 + 1 + 3 =
            ' 6.
            Num = 0
            If FuKekka.SubSw = 0 Then
                Num = 3
            Else
                Num = 2
                For i3 = 0 To Kui.RetuN - 1
                    If FuKekka.RetuSw(i3) = -1 Then
                        Num = Num + 1
                    Else
                        Num = Num + 3
                    End If
                Next i3
            End If


            PrintLine(FileNumber, "$R  " & Num)
            PrintLine(FileNumber, "$M1 " & "負の周面摩擦")
            PrintLine(FileNumber, "$0 " & " L1.pfm")
            ' With SubSw 0, only an explanatory line is printed, and RetuSw is not read.
            If FuKekka.SubSw = 0 Then
                PrintLine(FileNumber, "$0 " & " L1.pfm")
                PrintLine(FileNumber, "00 " & "   対象となる杭がないため検討を省略します")
            Else
                For i3 = 0 To Kui.RetuN - 1
                    ' A RetuSw(i3) of -1 marks a column printed as 検討なし. Any other value is used
                    ' as the case index into p_ru_uckm_nkbr and Kento.
                    If FuKekka.RetuSw(i3) = -1 Then
                        PrintLine(FileNumber, "$0 " & " PRt一覧HFu0.pfm")
                        PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                        PrintLine(FileNumber, "01 " & " 検討なし")
                    Else
                        ' The FuHnt1 and FuHnt2 results of that case and column are assigned field
                        ' by field into FuKekka.RHnt1 and RHnt2 before printing, so FuKekka still
                        ' holds them after this function returns.
                        FuKekka.RHnt1(i3).Hnt = p_ru_uckm_nkbr(FuKekka.RetuSw(i3), i3).FuHnt1.Hnt
                        FuKekka.RHnt1(i3).VKyo = p_ru_uckm_nkbr(FuKekka.RetuSw(i3), i3).FuHnt1.VKyo
                        FuKekka.RHnt1(i3).VCal = p_ru_uckm_nkbr(FuKekka.RetuSw(i3), i3).FuHnt1.VCal
                        FuKekka.RHnt2(i3).Hnt = p_ru_uckm_nkbr(FuKekka.RetuSw(i3), i3).FuHnt2.Hnt
                        FuKekka.RHnt2(i3).VKyo = p_ru_uckm_nkbr(FuKekka.RetuSw(i3), i3).FuHnt2.VKyo
                        FuKekka.RHnt2(i3).VCal = p_ru_uckm_nkbr(FuKekka.RetuSw(i3), i3).FuHnt2.VCal

                        PrintLine(FileNumber, "$0 " & " PRt一覧HFu1.pfm")
                        PrintLine(FileNumber, "00 " & " " & BangoTati2(i3))
                        ' Field 01 names the governing case, and fields 11 and 21 carry formula
                        ' text chosen by Kento方法. A method other than 0, 1 or 2 writes no formula
                        ' line.
                        PrintLine(FileNumber, "01 " & " " & Kento(FuKekka.RetuSw(i3)).Name)
                        If Jo.Kento方法 = 0 Then
                            PrintLine(FileNumber, "11 " & " R$Sa$Z ≦ 1/1.2R$Sp$Z - R$Snf,max$Z")
                        ElseIf Jo.Kento方法 = 1 Then
                            PrintLine(FileNumber, "11 " & " R$Sad$Z ≦ γ$SRp$ZR$Spk$Z-R$Snf,max$Z")
                        ElseIf Jo.Kento方法 = 2 Then
                            PrintLine(FileNumber, "11 " & " m$S1$Z{m$S0$Z(R$Spk$Z+R$Sfk$Z)+R$Snf,max$Z}/R$Sp$Z≦1.0")
                        End If
                        ' VKyo goes in fields 12 and 22, and VCal with a kN suffix goes in 14 and
                        ' 24. A verdict other than 0 or 1 writes no 13/15 or 23/25 lines.
                        PrintLine(FileNumber, "12 " & " " & Format(FuKekka.RHnt1(i3).VKyo, "0.000"))
                        If FuKekka.RHnt1(i3).Hnt = 0 Then
                            PrintLine(FileNumber, "13 " & " ＞")
                            PrintLine(FileNumber, "15 " & " OUT")
                        ElseIf FuKekka.RHnt1(i3).Hnt = 1 Then
                            PrintLine(FileNumber, "13 " & " ≦")
                            PrintLine(FileNumber, "15 " & " OK")
                        End If
                        PrintLine(FileNumber, "14 " & " " & Format(FuKekka.RHnt1(i3).VCal, "0.000") & "(kN)")

                        If Jo.Kento方法 = 0 Then
                            PrintLine(FileNumber, "21 " & " R$Sa$Z ≦ σ$Sf$ZA$Se$Z - R$Snf,max$Z")
                        ElseIf Jo.Kento方法 = 1 Then
                            PrintLine(FileNumber, "21 " & " R$Sad$Z ≦ γ$Sσf$Zσ$Sf$ZA$Se$Z-R$Snf,max$Z")
                        ElseIf Jo.Kento方法 = 2 Then
                            PrintLine(FileNumber, "21 " & " m$S2$Z{m$S0$Z(R$Spk$Z+R$Sfk$Z)+R$Snf,max$Z}/A$Se$Z/σ$Sf$Z≦1.0")
                        End If
                        PrintLine(FileNumber, "22 " & " " & Format(FuKekka.RHnt2(i3).VKyo, "0.000"))
                        If FuKekka.RHnt2(i3).Hnt = 0 Then
                            PrintLine(FileNumber, "23 " & " ＞")
                            PrintLine(FileNumber, "25 " & " OUT")
                        ElseIf FuKekka.RHnt2(i3).Hnt = 1 Then
                            PrintLine(FileNumber, "23 " & " ≦")
                            PrintLine(FileNumber, "25 " & " OK")
                        End If
                        PrintLine(FileNumber, "24 " & " " & Format(FuKekka.RHnt2(i3).VCal, "0.000") & "(kN)")
                    End If
                Next i3
            End If
        End If
        ' Closes the file number obtained from FreeFile; the function returns 0 whenever it
        ' reaches this point.
        FileClose(FileNumber)
        Return 0
    End Function
End Module
