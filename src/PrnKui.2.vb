' Writes the stress-check section of a pile report as tagged text lines to an open file number,
' using the per-column results in WORyoku and the shared settings in Kui, Jo and Kento. It first
' decides which pile columns to show, then writes a row-count line and a heading. It then has
' Make応力の算定表pfm prepare one or two table templates and fills their numbered fields, three columns
' per template. It ends with one detail block per shown column that spells out the
' allowable-stress formula. The caller opens FNumPdt beforehand and reads the result: 0 when done,
' -1 when a joint report has no column to show, -2 when a section lies above the set level.
Option Strict Off
Option Explicit On

Partial Module PrnKui

    '----------------------------------------------------------------------
    '・Ｐ応力の検討
    '      Call Prn応力(K_No, OutPtn, 応力Para, FNumPdt)
    '----------------------------------------------------------------------
    Public Function Prn応力(ByVal KNo As Integer, _
        ByVal OutPtn As Integer, ByVal WORyoku() As Kyo構造体.応力Para, ByVal FNumPdt As Integer)

        ' Column labels and the point_no flags hold indices 0 to 5, so every loop bounded by
        ' Kui.RetuN assumes at most six columns. The counters i, j and k are reused section by
        ' section, and k is reassigned by several loops, so its value is never carried from one
        ' section to the next.
        Dim i As Integer, j As Integer, k As Integer, icnt As Integer
        Dim hitu_name(5) As String, point_no() As Integer
        Dim NameAdd As String
        Dim R2 As Integer, Zikoma As Integer
        Dim PfmName As String, goudati As Integer

        '{**2014.05.27 変更箇所 杭頭条件が剛結の場合例１
        Dim Sigba_Totnennashi As Integer
        '}

        'リストをクリア
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2 Then
            ' Under calculation patterns 2, 3 and 4 the column label is blank, so every later line
            ' that prints hitu_name shows no column name, only the surrounding text.
            For i = 0 To 5
                hitu_name(i) = ""
            Next i
        Else
            ' Otherwise the labels run from "1列目" to "6列目", one per column index.
            For i = 0 To 5
                hitu_name(i) = CStr(i + 1) & "列目"
            Next i
        End If

        '帳表作成用
        ReDim point_no(5)
        ' A zero flag keeps a column out of the heading ranges, the row count, the table values
        ' and the detail blocks; a flag of 1 shows it.
        For k = 0 To 5
            point_no(k) = 0
        Next k

        ' OutPtn 100 selects the whole-section report and 1000 the joint report; any other value
        ' is taken as a zero-based section number.
        If OutPtn = 100 Then
            '全断面照査

            For j = 0 To Kui.RetuN - 1
                ' Patterns 3 and 4 show every column. Otherwise a column is shown only when its
                ' upper level LvUp is below 999, so a value of 999 or more keeps it hidden.
                If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
                    point_no(j) = 1
                ElseIf WORyoku(j).LvUp < 999.0# Then
                    point_no(j) = 1
                End If
            Next j
        Else
            If OutPtn = 1000 Then
                '継手部
                For j = 0 To Kui.RetuN - 1
                    ' Only columns whose TugiteUmu1 entry is 1 get a joint row.
                    If TugiteUmu1(j) = 1 Then
                        point_no(j) = 1
                        ' With pattern 1 and 仮想固定点法Sw on, the column's own 仮想固定点法DispSw replaces
                        ' the flag, so a joint column can be switched back off.
                        If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                            point_no(j) = WORyoku(j).仮想固定点法DispSw
                        End If
                    End If
                Next j

                ' DispFlg records whether any column survived the joint filter. With none left
                ' nothing has been written yet, so the caller gets -1 and the file is not touched.
                Dim DispFlg = 0
                For j = 0 To Kui.RetuN - 1
                    If point_no(j) = 1 Then DispFlg = 1
                Next j

                If DispFlg = 0 Then
                    Prn応力 = -1
                    Exit Function
                End If
            Else
                'OutPtn (0=最大値)
                For j = 0 To Kui.RetuN - 1
                    ' For a numbered section the same LvUp < 999 rule as the whole-section report
                    ' decides each column.
                    If WORyoku(j).LvUp < 999.0# Then
                        point_no(j) = 1
                    End If
                Next j
            End If
        End If

        'P応力帳表判定
        icnt = 0
        ' icnt counts the shown columns for the row-count line.
        For i = 0 To Kui.RetuN - 1
            If point_no(i) = 1 Then
                icnt = icnt + 1
            End If
        Next i

        ' The $R value grows by 5 per shown column on a base of 25; for example, two shown columns
        ' give "$R  35".
        PrintLine(FNumPdt, "$R  " & CStr(25 + 5 * icnt))

        ' The heading is an L2.pfm line with the title in field 01. Each shown column may then add
        ' an L1.pfm line with its level range.
        If OutPtn = 100 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  全断面")
            For j = 0 To Kui.RetuN - 1
                ' Patterns 3 and 4 print no range lines here, even though all their columns are
                ' flagged.
                If point_no(j) <> 0 AndAlso Not (Kui.CalPtn = 3 Or Kui.CalPtn = 4) Then
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    Dim UpperLv As Double = WORyoku(j).LvUp
                    ' An upper level at or within 0.0001 of TeimenLv is printed as TeimenLv
                    ' itself, so a top above the set level is clipped to it.
                    If WORyoku(j).LvUp >= TeimenLv - 0.0001 Then
                        UpperLv = TeimenLv
                    End If
                    ' Each custom format has three sections that pick the text for positive,
                    ' negative and zero values. For example, LvUp 1.5 and LvDn -2.25 print
                    ' "[+1.500m ～ -2.250m]". The width of 8 only pads shorter text, and these
                    ' strings already reach or exceed it.
                    PrintLine(FNumPdt, "00    " & hitu_name(j) & String.Format("{0,8:[+0.000m ～ ;[-0.000m ～ ;[0.000m ～ }", UpperLv) & String.Format("{0,8:+0.000m];-0.000m];0.000m]}", WORyoku(j).LvDn))
                End If
            Next j
        ElseIf OutPtn = 1000 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            ' The joint report heading has no per-column range lines.
            PrintLine(FNumPdt, "01  継手位置")
        Else
            PrintLine(FNumPdt, "$0  L2.pfm")
            ' Section numbers are printed one-based, so OutPtn 0 shows 断面番号1.
            PrintLine(FNumPdt, "01  断面番号" & CStr(OutPtn + 1))
            For j = 0 To Kui.RetuN - 1
                If point_no(j) <> 0 Then
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    ' Unlike the whole-section heading, the upper level is printed here without
                    ' clipping to TeimenLv.
                    PrintLine(FNumPdt, "00    " & hitu_name(j) & String.Format("{0,8:[+0.000m ～ ;[-0.000m ～ ;[0.000m ～ }", WORyoku(j).LvUp) & String.Format("{0,8:+0.000m];-0.000m];0.000m]}", WORyoku(j).LvDn))
                    ' Under pattern 2, a column whose lower level is at or above TeimenLv (within
                    ' 0.0001) is out of scope. The code writes a note line and returns -2 at once,
                    ' so no tables follow and any later columns get no heading line.
                    If Kui.CalPtn = 2 AndAlso WORyoku(j).LvDn >= TeimenLv - 0.0001 Then
                        PrintLine(FNumPdt, "$0  L1.pfm")
                        PrintLine(FNumPdt, "00    設置高より上部のため、杭の応力度照査対象外です")
                        Prn応力 = -2
                        Exit Function
                    End If
                End If
            Next j
        End If

        '継手有無判定
        Zikoma = 0
        ' VB's And evaluates every operand, so KuiChk runs on each call whatever Jo.Kento方法 and
        ' Jou hold. Zikoma becomes 1 only when all three tests hold, and it adds fields 23 to 25
        ' to the method-1 tables.
        If Jo.Kento方法 = 1 And Kento(KNo).Jou = 1 And C型S型計算from鋼管式C__.KuiChk() = 1 Then
            Zikoma = 1
        End If

        ' goudati picks the template variant from the check method: 0 for method 0, 1 or 2 for
        ' method 1 depending on Zikoma, and 3 for method 2. Any other method value leaves it at
        ' its initial 0.
        If Jo.Kento方法 = 0 Then
            goudati = 0
        ElseIf Jo.Kento方法 = 1 Then
            If Zikoma = 0 Then
                goudati = 1
            Else
                goudati = 2
            End If
        ElseIf Jo.Kento方法 = 2 Then
            goudati = 3
        End If

        '{**2014.05.27 変更箇所 杭頭条件が剛結の場合例１
        Sigba_Totnennashi = 0
        ' Sigba_Totnennashi is set only for patterns 0 and 1 with 杭頭比較Sw on; it is passed on to
        ' the template builder and is not used elsewhere here.
        If (Kui.CalPtn = 1 Or Kui.CalPtn = 0) AndAlso Kui.杭頭比較Sw = 1 Then
            Sigba_Totnennashi = 1
        End If
        ' For example, method 1 with Zikoma 1 gives the name "P応力表A2.pfm".
        PfmName = "P応力表A" & goudati & ".pfm"
        ' Make応力の算定表pfm receives goudati, the flag, a column count capped at 3 and the full path
        ' under Kyo_PATH. It is called before the $0 line that names the same file.
        Call Make応力の算定表pfm(goudati, Sigba_Totnennashi, Math.Min(Kui.RetuN, 3), Kyo_PATH & "\" & PfmName)
        '}

        PrintLine(FNumPdt, "$0  " & PfmName)

        ' Field 99 names the pile material: pipe for KouzaiPtn 0 and H-section otherwise. Field 98
        ' labels the buckling length, with spacing that differs between method 0 and the other
        ' methods.
        If Kui.KouzaiPtn = 0 Then
            PrintLine(FNumPdt, "99  鋼管杭")
        Else
            PrintLine(FNumPdt, "99  H形鋼杭")
        End If

        If Kui.ZakutuPtn = 0 Then
            If Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "98  座屈長(突出長)         L     (cm)")
            Else
                PrintLine(FNumPdt, "98  座屈長(突出長) L    (cm)")
            End If
        Else
            If Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "98  座屈長(突出長+1/β)    L     (cm)")
            Else
                PrintLine(FNumPdt, "98  座屈長(突出長+1/β)L(cm)")
            End If
        End If

        'Pfmファイル出力
        For j = 0 To Math.Min(Kui.RetuN, 3) - 1
            ' In this first table the template slot and the data index are the same column. Each
            ' column owns a block of 30 field numbers: column 0 uses 01 to 25, column 1 uses 31 to
            ' 55 and column 2 uses 61 to 85. The "00  " format turns 1 into "01  ".
            k = j

            ' NameAdd is the dash placeholder written into fields that have no value to show.
            NameAdd = "---"     '2005.04.22

            '値の設定
            PrintLine(FNumPdt, Format(21 + 30 * k, "00  ") & hitu_name(k))

            ' A hidden column still fills its slot with dashes. The dashed fields mirror those the
            ' shown branch writes for the same method, apart from field 18 and, for methods 0 and
            ' 1, the comparison fields 12 to 17, which stay unset.
            If point_no(k) = 0 Then
                PrintLine(FNumPdt, Format(22 + 30 * k, "00  ") & NameAdd)  '杭頭条件
                PrintLine(FNumPdt, Format(1 + 30 * k, "00  ") & NameAdd)
                PrintLine(FNumPdt, Format(2 + 30 * k, "00  ") & NameAdd)
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, Format(3 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(4 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(5 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(6 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(7 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(8 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(9 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(11 + 30 * k, "00  ") & NameAdd)
                ElseIf Jo.Kento方法 = 1 Then
                    PrintLine(FNumPdt, Format(3 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(5 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(4 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(6 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(7 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(8 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(9 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(11 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(19 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(20 + 30 * k, "00  ") & NameAdd)
                    If Zikoma = 1 Then
                        PrintLine(FNumPdt, Format(23 + 30 * k, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(24 + 30 * k, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(25 + 30 * k, "00  ") & NameAdd)
                    End If
                ElseIf Jo.Kento方法 = 2 Then
                    PrintLine(FNumPdt, Format(5 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(6 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(7 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(3 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(4 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(8 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(9 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(11 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(12 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(13 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(14 + 30 * k, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(15 + 30 * k, "00  ") & NameAdd)
                End If

            Else
                ' MmaxFlg 0 reads as a free head for a single column and as a rigid head
                ' otherwise; any other flag value reads as a hinged head.
                If WORyoku(k).MmaxFlg = 0 Then
                    If Kui.RetuN = 1 Then
                        PrintLine(FNumPdt, Format(22 + 30 * k, "00  ") & "杭頭自由") '杭頭条件
                    Else
                        PrintLine(FNumPdt, Format(22 + 30 * k, "00  ") & "杭頭剛結") '杭頭条件
                    End If
                Else
                    PrintLine(FNumPdt, Format(22 + 30 * k, "00  ") & "杭頭ヒンジ") '杭頭条件
                End If

                ' Values are scaled before formatting: zktl and r by 100, a by 10000, zzz by
                ' 1000000, and most stresses divided by 1000. For example, a = 0.0125 prints
                ' "125.0" and sigca = 140000 prints "140.000".
                PrintLine(FNumPdt, Format(1 + 30 * k, "00  ") & Format(WORyoku(k).jik1, "0.000"))
                PrintLine(FNumPdt, Format(2 + 30 * k, "00  ") & Format(WORyoku(k).MmaxAL1, "0.000"))
                ' Under method 0, fields 3 to 11 hold zktl, r, lbr, sigba, sigca, a, zzz, sigjik
                ' and sigmag in that order.
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, Format(3 + 30 * k, "00  ") & Format(WORyoku(k).zktl * 100, "0.000"))
                    PrintLine(FNumPdt, Format(4 + 30 * k, "00  ") & Format(WORyoku(k).r * 100, "0.000"))
                    PrintLine(FNumPdt, Format(5 + 30 * k, "00  ") & Format(WORyoku(k).lbr, "0.000"))
                    PrintLine(FNumPdt, Format(6 + 30 * k, "00  ") & Format(WORyoku(k).sigba / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(7 + 30 * k, "00  ") & Format(WORyoku(k).sigca / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(8 + 30 * k, "00  ") & Format(WORyoku(k).a * 10000, "0.0"))
                    PrintLine(FNumPdt, Format(9 + 30 * k, "00  ") & Format(WORyoku(k).zzz * 1000000.0, "0"))
                    PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & Format(WORyoku(k).sigjik / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(11 + 30 * k, "00  ") & Format(WORyoku(k).sigmag / 1000, "0.000"))
                ElseIf Jo.Kento方法 = 1 Then
                    PrintLine(FNumPdt, Format(3 + 30 * k, "00  ") & Format(WORyoku(k).a * 10000, "0.0"))
                    PrintLine(FNumPdt, Format(5 + 30 * k, "00  ") & Format(WORyoku(k).zktl * 100, "0.000"))
                    PrintLine(FNumPdt, Format(4 + 30 * k, "00  ") & Format(WORyoku(k).zzz * 1000000.0, "0"))
                    PrintLine(FNumPdt, Format(6 + 30 * k, "00  ") & Format(WORyoku(k).r * 100, "0.000"))
                    PrintLine(FNumPdt, Format(7 + 30 * k, "00  ") & Format(WORyoku(k).lbr, "0.000"))
                    PrintLine(FNumPdt, Format(8 + 30 * k, "00  ") & Format(WORyoku(k).sigjik / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(9 + 30 * k, "00  ") & Format(WORyoku(k).sigmag / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & Format(WORyoku(k).sigca / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(11 + 30 * k, "00  ") & Format(WORyoku(k).sigba / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(19 + 30 * k, "00  ") & Format(WORyoku(k).gk(1), "0.00"))
                    PrintLine(FNumPdt, Format(20 + 30 * k, "00  ") & Format(WORyoku(k).gk(0), "0.00"))
                    ' Fields 23 to 25 are written only for the Zikoma variant of the method-1
                    ' template.
                    If Zikoma = 1 Then
                        PrintLine(FNumPdt, Format(23 + 30 * k, "00  ") & Format(WORyoku(k).gsec, "0.00"))
                        PrintLine(FNumPdt, Format(24 + 30 * k, "00  ") & Format(WORyoku(k).jik2, "0.000"))
                        PrintLine(FNumPdt, Format(25 + 30 * k, "00  ") & Format(WORyoku(k).MmaxAL2, "0.000"))
                    End If
                ElseIf Jo.Kento方法 = 2 Then
                    ' Method 2 shows red in field 10 only when jik1 is not below -0.00000001, so a
                    ' jik1 that is zero up to rounding still counts as non-negative.
                    PrintLine(FNumPdt, Format(5 + 30 * k, "00  ") & Format(WORyoku(k).zktl * 100, "0.000"))
                    PrintLine(FNumPdt, Format(6 + 30 * k, "00  ") & Format(WORyoku(k).r * 100, "0.000"))
                    PrintLine(FNumPdt, Format(7 + 30 * k, "00  ") & Format(WORyoku(k).lbr, "0.000"))
                    If WORyoku(k).jik1 > -0.00000001 Then
                        PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & Format(WORyoku(k).red, "0.000")) 'red
                    Else
                        PrintLine(FNumPdt, Format(10 + 30 * k, "00  ") & NameAdd)
                    End If
                    PrintLine(FNumPdt, Format(3 + 30 * k, "00  ") & Format(WORyoku(k).a * 10000, "0.0"))
                    PrintLine(FNumPdt, Format(4 + 30 * k, "00  ") & Format(WORyoku(k).zzz * 1000000.0, "0"))
                    PrintLine(FNumPdt, Format(8 + 30 * k, "00  ") & Format(WORyoku(k).sigjik / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(9 + 30 * k, "00  ") & Format(WORyoku(k).sigmag / 1000, "0.000"))
                    ' Fields 11 to 14 hold Sk, Rk, Sd and Rd divided by 1000; field 15 holds mS_R
                    ' unscaled.
                    PrintLine(FNumPdt, Format(11 + 30 * k, "00  ") & Format(WORyoku(k).Sk / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(12 + 30 * k, "00  ") & Format(WORyoku(k).Rk / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(13 + 30 * k, "00  ") & Format(WORyoku(k).Sd / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(14 + 30 * k, "00  ") & Format(WORyoku(k).Rd / 1000, "0.000"))
                    PrintLine(FNumPdt, Format(15 + 30 * k, "00  ") & Format(WORyoku(k).mS_R, "0.000"))

                End If

                ' Field 18 carries the verdict from Hnt: 1 gives "OK" and any other value gives
                ' "OUT".
                If WORyoku(k).Hnt = 1 Then
                    PrintLine(FNumPdt, Format(18 + 30 * k, "00  ") & "OK")
                Else
                    PrintLine(FNumPdt, Format(18 + 30 * k, "00  ") & "OUT")
                End If

                ' Methods 0 and 1 add one comparison row. The sign of jik1, with the same
                ' -0.00000001 tolerance, picks which row is filled.
                If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                    If WORyoku(k).jik1 > -0.00000001 Then
                        ' For non-negative jik1, the ratio f_jik goes in field 12 against a fixed
                        ' 1.000 in field 14, with the sign from Hnt in field 13. Field 15 is
                        ' dashed so the other row stays blank.
                        PrintLine(FNumPdt, Format(12 + 30 * k, "00  ") & Format(WORyoku(k).f_jik, "0.000"))
                        If WORyoku(k).Hnt = 1 Then
                            PrintLine(FNumPdt, Format(13 + 30 * k, "00  ") & "≦")
                        Else
                            PrintLine(FNumPdt, Format(13 + 30 * k, "00  ") & "＞")
                        End If
                        PrintLine(FNumPdt, Format(14 + 30 * k, "00  ") & "1.000")
                        PrintLine(FNumPdt, Format(15 + 30 * k, "00  ") & NameAdd)

                    Else
                        If Jo.Kento方法 = 0 Then
                            ' For negative jik1, sigt goes in field 17 against field 16, with the
                            ' sign in field 15 and field 13 dashed. Method 0 compares sigt/1000
                            ' with sigba/1000, while method 1 prints sigt unscaled against a fixed
                            ' 1.000.
                            PrintLine(FNumPdt, Format(17 + 30 * k, "00  ") & Format(WORyoku(k).sigt / 1000, "0.000"))
                        Else
                            PrintLine(FNumPdt, Format(17 + 30 * k, "00  ") & Format(WORyoku(k).sigt, "0.000"))
                        End If
                        If WORyoku(k).Hnt = 1 Then
                            PrintLine(FNumPdt, Format(15 + 30 * k, "00  ") & "≦")
                        Else
                            PrintLine(FNumPdt, Format(15 + 30 * k, "00  ") & "＞")
                        End If

                        If Jo.Kento方法 = 0 Then
                            PrintLine(FNumPdt, Format(16 + 30 * k, "00  ") & Format(WORyoku(k).sigba / 1000, "0.000"))
                        Else
                            PrintLine(FNumPdt, Format(16 + 30 * k, "00  ") & "1.000")
                        End If
                        PrintLine(FNumPdt, Format(13 + 30 * k, "00  ") & NameAdd)
                    End If
                End If
            End If
        Next j

        ' Columns beyond the third go into a second table built the same way, preceded by a spacer
        ' L1.pfm line. Its template is sized for RetuN - 3 columns, which within the six-column
        ' limit is at most three.
        If Kui.RetuN >= 4 Then
            PrintLine(FNumPdt, "$0  L1.pfm")

            '{**2014.05.27 変更箇所 杭頭条件が剛結の場合例1
            PfmName = "P応力表B" & goudati & ".pfm"
            ' The second template name uses the same goudati, for example "P応力表B1.pfm", and the
            ' builder is called before the line that names it.
            Call Make応力の算定表pfm(goudati, Sigba_Totnennashi, Kui.RetuN - 3, Kyo_PATH & "\" & PfmName)
            '}

            PrintLine(FNumPdt, "$0  " & PfmName)

            If Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "99  鋼管杭")
            Else
                PrintLine(FNumPdt, "99  H形鋼杭")
            End If

            If Kui.ZakutuPtn = 0 Then
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "98  座屈長(突出長)         L     (cm)")
                Else
                    PrintLine(FNumPdt, "98  座屈長(突出長) L    (cm)")
                End If
            Else
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "98  座屈長(突出長+1/β)    L     (cm)")
                Else
                    PrintLine(FNumPdt, "98  座屈長(突出長+1/β)L(cm)")
                End If
            End If

            ' Here the field block follows the slot j inside the second table, while the data
            ' comes from column k = j + 3. For example, with RetuN 5, column index 4 fills fields
            ' 31 to 55.
            For j = 0 To Kui.RetuN - 3 - 1
                k = j + 3

                NameAdd = "---" '2005.04.22

                '値の設定
                PrintLine(FNumPdt, Format(21 + 30 * j, "00  ") & hitu_name(k))

                ' The same dash-filling rule as in the first table applies to hidden columns here.
                If point_no(k) = 0 Then
                    PrintLine(FNumPdt, Format(22 + 30 * j, "00  ") & NameAdd) '杭頭条件
                    PrintLine(FNumPdt, Format(1 + 30 * j, "00  ") & NameAdd)
                    PrintLine(FNumPdt, Format(2 + 30 * j, "00  ") & NameAdd)
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, Format(3 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(4 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(5 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(6 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(7 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(8 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(9 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(11 + 30 * j, "00  ") & NameAdd)
                    ElseIf Jo.Kento方法 = 1 Then
                        PrintLine(FNumPdt, Format(3 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(5 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(4 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(6 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(7 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(8 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(9 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(11 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(19 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(20 + 30 * j, "00  ") & NameAdd)
                        If Zikoma = 1 Then
                            PrintLine(FNumPdt, Format(23 + 30 * j, "00  ") & NameAdd)
                            PrintLine(FNumPdt, Format(24 + 30 * j, "00  ") & NameAdd)
                            PrintLine(FNumPdt, Format(25 + 30 * j, "00  ") & NameAdd)
                        End If
                    ElseIf Jo.Kento方法 = 2 Then
                        PrintLine(FNumPdt, Format(5 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(6 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(7 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(3 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(4 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(8 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(9 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(11 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(12 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(13 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(14 + 30 * j, "00  ") & NameAdd)
                        PrintLine(FNumPdt, Format(15 + 30 * j, "00  ") & NameAdd)
                    End If

                Else

                    ' From here the filling repeats the first table field for field, so any change
                    ' to the field layout must be made in both tables.
                    If WORyoku(k).MmaxFlg = 0 Then
                        If Kui.RetuN = 1 Then
                            PrintLine(FNumPdt, Format(22 + 30 * j, "00  ") & "杭頭自由") '杭頭条件
                        Else
                            PrintLine(FNumPdt, Format(22 + 30 * j, "00  ") & "杭頭剛結") '杭頭条件
                        End If
                    Else
                        PrintLine(FNumPdt, Format(22 + 30 * j, "00  ") & "杭頭ヒンジ") '杭頭条件
                    End If

                    PrintLine(FNumPdt, Format(1 + 30 * j, "00  ") & Format(WORyoku(k).jik1, "0.000"))
                    PrintLine(FNumPdt, Format(2 + 30 * j, "00  ") & Format(WORyoku(k).MmaxAL1, "0.000"))
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, Format(3 + 30 * j, "00  ") & Format(WORyoku(k).zktl * 100, "0.000"))
                        PrintLine(FNumPdt, Format(4 + 30 * j, "00  ") & Format(WORyoku(k).r * 100, "0.000"))
                        PrintLine(FNumPdt, Format(5 + 30 * j, "00  ") & Format(WORyoku(k).lbr, "0.000"))
                        PrintLine(FNumPdt, Format(6 + 30 * j, "00  ") & Format(WORyoku(k).sigba / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(7 + 30 * j, "00  ") & Format(WORyoku(k).sigca / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(8 + 30 * j, "00  ") & Format(WORyoku(k).a * 10000, "0.0"))
                        PrintLine(FNumPdt, Format(9 + 30 * j, "00  ") & Format(WORyoku(k).zzz * 1000000.0, "0"))
                        PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & Format(WORyoku(k).sigjik / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(11 + 30 * j, "00  ") & Format(WORyoku(k).sigmag / 1000, "0.000"))

                    ElseIf Jo.Kento方法 = 1 Then
                        PrintLine(FNumPdt, Format(3 + 30 * j, "00  ") & Format(WORyoku(k).a * 10000, "0.0"))
                        PrintLine(FNumPdt, Format(5 + 30 * j, "00  ") & Format(WORyoku(k).zktl * 100, "0.000"))
                        PrintLine(FNumPdt, Format(4 + 30 * j, "00  ") & Format(WORyoku(k).zzz * 1000000.0, "0"))
                        PrintLine(FNumPdt, Format(6 + 30 * j, "00  ") & Format(WORyoku(k).r * 100, "0.000"))
                        PrintLine(FNumPdt, Format(7 + 30 * j, "00  ") & Format(WORyoku(k).lbr, "0.000"))
                        PrintLine(FNumPdt, Format(8 + 30 * j, "00  ") & Format(WORyoku(k).sigjik / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(9 + 30 * j, "00  ") & Format(WORyoku(k).sigmag / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & Format(WORyoku(k).sigca / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(11 + 30 * j, "00  ") & Format(WORyoku(k).sigba / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(19 + 30 * j, "00  ") & Format(WORyoku(k).gk(1), "0.00"))
                        PrintLine(FNumPdt, Format(20 + 30 * j, "00  ") & Format(WORyoku(k).gk(0), "0.00"))
                        If Zikoma = 1 Then
                            PrintLine(FNumPdt, Format(23 + 30 * j, "00  ") & Format(WORyoku(k).gsec, "0.00"))
                            PrintLine(FNumPdt, Format(24 + 30 * j, "00  ") & Format(WORyoku(k).jik2, "0.000"))
                            PrintLine(FNumPdt, Format(25 + 30 * j, "00  ") & Format(WORyoku(k).MmaxAL2, "0.000"))
                        End If

                    ElseIf Jo.Kento方法 = 2 Then
                        PrintLine(FNumPdt, Format(5 + 30 * j, "00  ") & Format(WORyoku(k).zktl * 100, "0.000"))
                        PrintLine(FNumPdt, Format(6 + 30 * j, "00  ") & Format(WORyoku(k).r * 100, "0.000"))
                        PrintLine(FNumPdt, Format(7 + 30 * j, "00  ") & Format(WORyoku(k).lbr, "0.000"))
                        If WORyoku(k).jik1 > -0.00000001 Then
                            PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & Format(WORyoku(k).red, "0.000")) 'red
                        Else
                            PrintLine(FNumPdt, Format(10 + 30 * j, "00  ") & NameAdd)
                        End If
                        PrintLine(FNumPdt, Format(3 + 30 * j, "00  ") & Format(WORyoku(k).a * 10000, "0.0"))
                        PrintLine(FNumPdt, Format(4 + 30 * j, "00  ") & Format(WORyoku(k).zzz * 1000000.0, "0"))
                        PrintLine(FNumPdt, Format(8 + 30 * j, "00  ") & Format(WORyoku(k).sigjik / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(9 + 30 * j, "00  ") & Format(WORyoku(k).sigmag / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(11 + 30 * j, "00  ") & Format(WORyoku(k).Sk / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(12 + 30 * j, "00  ") & Format(WORyoku(k).Rk / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(13 + 30 * j, "00  ") & Format(WORyoku(k).Sd / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(14 + 30 * j, "00  ") & Format(WORyoku(k).Rd / 1000, "0.000"))
                        PrintLine(FNumPdt, Format(15 + 30 * j, "00  ") & Format(WORyoku(k).mS_R, "0.000"))

                    End If
                    If WORyoku(k).Hnt = 1 Then
                        PrintLine(FNumPdt, Format(18 + 30 * j, "00  ") & "OK")
                    Else
                        PrintLine(FNumPdt, Format(18 + 30 * j, "00  ") & "OUT")
                    End If

                    If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                        If WORyoku(k).jik1 > -0.00000001 Then
                            PrintLine(FNumPdt, Format(12 + 30 * j, "00  ") & Format(WORyoku(k).f_jik, "0.000"))
                            If WORyoku(k).Hnt = 1 Then
                                PrintLine(FNumPdt, Format(13 + 30 * j, "00  ") & "≦")
                            Else
                                PrintLine(FNumPdt, Format(13 + 30 * j, "00  ") & "＞")
                            End If
                            PrintLine(FNumPdt, Format(14 + 30 * j, "00  ") & "1.000")
                            PrintLine(FNumPdt, Format(15 + 30 * j, "00  ") & NameAdd)
                        Else
                            If Jo.Kento方法 = 0 Then
                                PrintLine(FNumPdt, Format(17 + 30 * j, "00  ") & Format(WORyoku(k).sigt / 1000, "0.000"))
                            Else
                                PrintLine(FNumPdt, Format(17 + 30 * j, "00  ") & Format(WORyoku(k).sigt, "0.000"))
                            End If
                            If WORyoku(k).Hnt = 1 Then
                                PrintLine(FNumPdt, Format(15 + 30 * j, "00  ") & "≦")
                            Else
                                PrintLine(FNumPdt, Format(15 + 30 * j, "00  ") & "＞")
                            End If

                            If Jo.Kento方法 = 0 Then
                                PrintLine(FNumPdt, Format(16 + 30 * j, "00  ") & Format(WORyoku(k).sigba / 1000, "0.000"))
                            Else
                                PrintLine(FNumPdt, Format(16 + 30 * j, "00  ") & "1.000")
                            End If
                            PrintLine(FNumPdt, Format(13 + 30 * j, "00  ") & NameAdd)
                        End If
                    End If
                End If
            Next j
        End If

        '地震時の表
        R2 = 0
        ' R2 decides whether the note heading before the detail blocks is printed. Methods 0 and 1
        ' always print it. Method 2 prints it only if some shown column has jik2 not below
        ' -0.00000001, the same test that admits a column to the detail blocks below.
        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
            R2 = 1
        ElseIf Jo.Kento方法 = 2 Then
            For k = 0 To Kui.RetuN - 1
                ' Hidden columns jump to the label just before Next, and Exit For stops at the
                ' first column that qualifies.
                If point_no(k) = 0 Then GoTo valNextj810R2
                If WORyoku(k).jik2 > -0.00000001 Then R2 = 1 : Exit For
valNextj810R2:
            Next k
        End If

        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  ※許容軸方向圧縮応力度詳細")
        ElseIf Jo.Kento方法 = 2 Then
            If R2 = 1 Then
                PrintLine(FNumPdt, "$0  L2.pfm")
                PrintLine(FNumPdt, "01  ※red:軸方向圧縮応力度を降伏応力度で除した値で定義される係数詳細")
            End If
        End If

        '制定応力度照査表
        For j = 0 To Kui.RetuN - 1
            ' Hidden columns get no detail block.
            If point_no(j) = 0 Then GoTo valNextj800

            If Jo.Kento方法 = 2 Then
                ' Under method 2, a column with negative jik2 also gets no block, matching the R2
                ' test above.
                If WORyoku(j).jik2 <= -0.00000001 Then GoTo valNextj800
            End If

            ' Each block is a KZca詳細.PFM form with three fields: 00 for the column name with steel
            ' grade, 01 for the L/r range condition and 02 for the formula.
            PrintLine(FNumPdt, "$0  KZca詳細.PFM")
            Dim Tukaburi As String
            Dim Sanshou As String = ""
            ' Methods 0 and 1 append the resulting sigca/1000 to the formula line. The unit text
            ' sits inside the number format, so it follows the three-decimal value.
            If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                Sanshou = "= " & Format(WORyoku(j).sigca / 1000, "0.000(N/mm$U2$Z)")
            End If

            ' The steel grade comes from KuiPtn1 for section reports and from KuiPtn2 for the
            ' joint report. Codes 0 and 1 give a grade that depends on KouzaiPtn; code 2 and every
            ' other value give the same text in both material families.
            If OutPtn <> 1000 Then
                If Kui.KouzaiPtn = 0 Then
                    If Kui.KuiPtn1(j) = 0 Then
                        Tukaburi = "(SKK400)"
                    ElseIf Kui.KuiPtn1(j) = 1 Then
                        Tukaburi = "(SKK490)"
                    ElseIf Kui.KuiPtn1(j) = 2 Then
                        Tukaburi = "(SM490Y相当)"
                    Else
                        Tukaburi = "(SM570相当)"
                    End If
                Else
                    If Kui.KuiPtn1(j) = 0 Then
                        Tukaburi = "(SHK400M)"
                    ElseIf Kui.KuiPtn1(j) = 1 Then
                        Tukaburi = "(SHK490M)"
                    ElseIf Kui.KuiPtn1(j) = 2 Then
                        Tukaburi = "(SM490Y相当)"
                    Else
                        Tukaburi = "(SM570相当)"
                    End If
                End If
            Else
                If Kui.KouzaiPtn = 0 Then
                    If Kui.KuiPtn2(j) = 0 Then
                        Tukaburi = "(SKK400)"
                    ElseIf Kui.KuiPtn2(j) = 1 Then
                        Tukaburi = "(SKK490)"
                    ElseIf Kui.KuiPtn2(j) = 2 Then
                        Tukaburi = "(SM490Y相当)"
                    Else
                        Tukaburi = "(SM570相当)"
                    End If
                Else
                    If Kui.KuiPtn2(j) = 0 Then
                        Tukaburi = "(SHK400M)"
                    ElseIf Kui.KuiPtn2(j) = 1 Then
                        Tukaburi = "(SHK490M)"
                    ElseIf Kui.KuiPtn2(j) = 2 Then
                        Tukaburi = "(SM490Y相当)"
                    Else
                        Tukaburi = "(SM570相当)"
                    End If
                End If
            End If

            ' The label comes before the grade, as in "○1列目(SKK400)"; when labels are blank only
            ' the mark and the grade remain.
            Tukaburi = "○" & hitu_name(j) & Tukaburi & ""

            '{**2015.07.13
            Dim 低減率 As Double, 応力度 As String, ss As String
            低減率 = 1
            ' ss stays empty outside the joint report, so those formulas carry no reduction term.
            ss = ""
            ' For the joint report TugiteTeigen is read as a percentage: 85 gives a factor of
            ' 0.850 and appends " x 0.850" to the formula.
            If OutPtn = 1000 Then
                低減率 = Kui.TugiteTeigen(j) / 100
                ss = " x " & Format(低減率, "0.000")
            End If
            '}

            Dim IfJou As String
            ' lbrPtn picks one of three slenderness ranges: L/r up to b(0), between b(0) and b(3),
            ' or above b(3). The b, c and d values are joined with default string conversion, so
            ' they print with whatever digits they hold.
            If WORyoku(j).lbrPtn = 0 Then
                IfJou = "L/r  = " & Format(WORyoku(j).lbr, "0.000") & " ≦ " & WORyoku(j).b(0)
                If Jo.Kento方法 = 0 Then
                    ' With Jou 0, the first range shows only the symbol, plus the factor for
                    ' joints. Otherwise sigca/1000 is divided back by 1.5 and the factor so the
                    ' printed product matches sigca. For example, sigca 178500 with factor 0.85
                    ' shows "140 x 1.5" followed by " x 0.850".
                    If Kento(KNo).Jou = 0 Then
                        If OutPtn <> 1000 Then
                            応力度 = "σ$Sca$Z "
                        Else
                            応力度 = "σ$Sca$Z" & "(低減率" & Format(低減率, "0.000") & ")"
                        End If
                    Else
                        応力度 = "σ$Sca$Z = " & Format(WORyoku(j).sigca / 1000 / 1.5 / 低減率, "0") & " x 1.5 " & ss
                    End If
                ElseIf Jo.Kento方法 = 1 Then
                    応力度 = "σ$Scyd$Z= " & Format(WORyoku(j).gk(0), "0.00") & " x " & Format(WORyoku(j).b(1), "0.000") & ss
                ElseIf Jo.Kento方法 = 2 Then
                    応力度 = "red  = " & Format(WORyoku(j).red, "0.000")
                End If
            ElseIf WORyoku(j).lbrPtn = 1 Then
                ' Middle range: the formula is b(1) - c(L/r - b(0)). Under method 0 it is
                ' multiplied by 1.5 when Jou is not 0, under method 1 it is multiplied by gk(0),
                ' and under method 2 it is divided by b(1) to give red.
                IfJou = WORyoku(j).b(0) & " ＜ L/r = " & Format(WORyoku(j).lbr, "0.000") & " ≦ " & WORyoku(j).b(3)
                If Jo.Kento方法 = 0 Then
                    If Kento(KNo).Jou = 0 Then
                        応力度 = "σ$Sca$Z = " & WORyoku(j).b(1) & " - " & WORyoku(j).c & "(L/r - " & WORyoku(j).b(0) & ")" & ss
                    Else
                        応力度 = "σ$Sca$Z = (" & WORyoku(j).b(1) & " - " & WORyoku(j).c & "(L/r - " & WORyoku(j).b(0) & ")) x 1.5 " & ss
                    End If
                ElseIf Jo.Kento方法 = 1 Then
                    応力度 = "σ$Scyd$Z= " & Format(WORyoku(j).gk(0), "0.00") & " x (" & WORyoku(j).b(1) & " - " & _
                             WORyoku(j).c & "(L/r - " & WORyoku(j).b(0) & "))" & ss
                ElseIf Jo.Kento方法 = 2 Then
                    応力度 = "red  = {" & WORyoku(j).b(1) & "-" & Format(WORyoku(j).c, "0.00") & "(L/r-" & WORyoku(j).b(0) & ")}/" & WORyoku(j).b(1) & _
                            " = " & Format(WORyoku(j).red, "0.000")
                End If
            Else
                ' Upper range: the formula is d/(b(8) + (L/r)²) with the same per-method wrapping,
                ' and under method 2 the denominator also includes b(1).
                IfJou = "L/r  = " & Format(WORyoku(j).lbr, "0.000") & " ＞ " & WORyoku(j).b(3)
                If Jo.Kento方法 = 0 Then
                    If Kento(KNo).Jou = 0 Then
                        応力度 = "σ$Sca$Z = " & WORyoku(j).d & "/(" & WORyoku(j).b(8) & " + (L/r)$U2$Z)" & ss
                    Else
                        応力度 = "σ$Sca$Z = (" & WORyoku(j).d & "/(" & WORyoku(j).b(8) & " + (L/r)$U2$Z)) x 1.5 " & ss
                    End If
                ElseIf Jo.Kento方法 = 1 Then
                    応力度 = "σ$Scyd$Z= " & Format(WORyoku(j).gk(0), "0.00") & " x " & WORyoku(j).d & "/(" & WORyoku(j).b(8) & " + (L/r)$U2$Z)" & ss
                ElseIf Jo.Kento方法 = 2 Then
                    応力度 = "red  = " & WORyoku(j).d & " / [" & WORyoku(j).b(1) & " x {" & _
                             WORyoku(j).b(8) & " + (L/r)$U2$Z}] = " & Format(WORyoku(j).red, "0.000")

                End If
            End If

            ' Tukaburi, IfJou and the formula text fill fields 00 to 02 of the block; under method
            ' 2 Sanshou is empty, so field 02 ends with the red value.
            PrintLine(FNumPdt, "00  " & Tukaburi)
            PrintLine(FNumPdt, "01  " & IfJou)
            PrintLine(FNumPdt, "02  " & 応力度 & Sanshou)
' Skipped columns jump to this label, so the loop advances without writing a block.
valNextj800:
        Next j

        ' Reaching this point means every table and detail block was written; 0 tells the caller
        ' the section is complete.
        Prn応力 = 0
        Exit Function

    End Function

End Module
