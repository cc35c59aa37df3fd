' Writes the negative skin friction section of the pile report to the open file number FNumPdt as
' a stream of layout records. A record starting "$0" selects a form template. Each following
' record starts with a two-digit field code and the text for that field. The output runs in this
' order: the maximum-value heading, the soft-layer table and its total, the supporting-layer table
' and its total, the perimeter summary, the tip bearing block, and the closing verification block.
' Which templates and captions appear depends on Hensu.Kui.Siji_DasetuPtn, Hensu.Kui.KouzaiPtn and
' Hensu.Jo.Kento方法. The numbers come from Wuckm, and the three strings are prepared by the caller.
Partial Module PrnKui
    '負の周面摩擦の印刷
    Public Function Prn負の周面摩擦Sub(FNumPdt As Integer, Wuckm As Kyo構造体.ru_uckm, RnfmaxStr As String, RpSaStr As String, RpNeStr As String) As Integer
        ' Layer index, shared by the two table loops below; each loop restarts it at 0.
        Dim s As Integer

        ' The "$0  L1.pfm" records select a template and send no fields, so they only separate the
        ' headings and tables.
        PrintLine(FNumPdt, "$0  L1.pfm")


        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00  " & "《負の周面摩擦の最大値》")

        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "$0  L1.pfm")
        ' RnfmaxStr is printed exactly as the caller built it; this routine never formats or
        ' checks it.
        PrintLine(FNumPdt, "00    " & RnfmaxStr)

        PrintLine(FNumPdt, "$0  L1.pfm")

        ' Header row of the soft-layer table. The field codes 01–05 and 10 set here are the same
        ' codes each body row fills below, so header captions and row values must be changed
        ' together.
        PrintLine(FNumPdt, "$0  Fu_表H00.PFM")
        PrintLine(FNumPdt, "00  " & "軟弱層")


        PrintLine(FNumPdt, "01  " & "L$Si$Z")
        PrintLine(FNumPdt, "03  " & "2N$Ssi$ZL$Si$Z")
        ' Patterns 2 and 5 share the adhesion captions, and 0 and 1 share the unconfined-strength
        ' captions. Patterns 3 and 4 differ only in the coefficient, 10 or 8. Any other pattern
        ' value leaves codes 02, 04, 05 and 10 unset in this header.
        If Hensu.Kui.Siji_DasetuPtn = 2 Or Hensu.Kui.Siji_DasetuPtn = 5 Then
            PrintLine(FNumPdt, "02  " & "N$Ssi$Z")
            PrintLine(FNumPdt, "10  " & "付着力")
            PrintLine(FNumPdt, "04  " & "C$Sai$Z")
            PrintLine(FNumPdt, "05  " & "0.8C$Sai$ZL$Si$Z")
        ElseIf Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Then
            PrintLine(FNumPdt, "02  " & "N$Ssi$Z")
            PrintLine(FNumPdt, "10  " & "一軸圧縮強度")
            PrintLine(FNumPdt, "04  " & "q$Sui$Z= 2c$Sai$Z")
            PrintLine(FNumPdt, "05  " & "0.5q$Sui$ZL$Si$Z")
        ElseIf Hensu.Kui.Siji_DasetuPtn = 3 Then
            PrintLine(FNumPdt, "02  " & "N$Ssi$Z(砂)")
            PrintLine(FNumPdt, "10  " & "平均 N値")
            PrintLine(FNumPdt, "04  " & "N$Sci$Z(粘)")
            PrintLine(FNumPdt, "05  " & "10N$Sci$ZL$Si$Z")
        ElseIf Hensu.Kui.Siji_DasetuPtn = 4 Then
            PrintLine(FNumPdt, "02  " & "N$Ssi$Z(砂)")
            PrintLine(FNumPdt, "10  " & "平均 N値")
            PrintLine(FNumPdt, "04  " & "N$Sci$Z(粘)")
            PrintLine(FNumPdt, "05  " & "8N$Sci$ZL$Si$Z")
        End If

        ' This loop prints only layers whose fu_sw is not 2, and the later loop prints only fu_sw
        ' = 2, so each layer lands in exactly one table. If n is 0 neither loop runs and only the
        ' total rows appear. The fu_sw, li, nvi, f_nvili, f_cai and f_caili arrays must hold at
        ' least n entries.
        For s = 0 To Wuckm.n - 1

            If Wuckm.fu_sw(s) <> 2 Then

                PrintLine(FNumPdt, "$0  Fu_表B00.PFM")
                ' The row label is the 1-based index over all layers, not a per-table counter. For
                ' example, if layers 1 and 2 are soft and layer 3 is supporting, the soft table
                ' shows 1, 2 and the supporting table shows 3.
                PrintLine(FNumPdt, "00  " & (s + 1))
                PrintLine(FNumPdt, "01  " & Format(Wuckm.li(s), "0.000") & "")
                ' An N value below 0.0001 counts as absent and both N columns print "---". There
                ' is no Abs here, so a negative nvi also prints "---".
                If Wuckm.nvi(s) < 0.0001 Then
                    PrintLine(FNumPdt, "02  " & "---")
                    PrintLine(FNumPdt, "03  " & "---")
                Else
                    PrintLine(FNumPdt, "02  " & Format(Wuckm.nvi(s), "0.0") & "")
                    PrintLine(FNumPdt, "03  " & Format(Wuckm.f_nvili(s), "0.0") & "")
                End If
                ' The adhesion test uses the absolute value, so only values within ±0.0001 of zero
                ' are blanked.
                If System.Math.Abs(Wuckm.f_cai(s)) < 0.0001 Then
                    PrintLine(FNumPdt, "04  " & "---")
                    PrintLine(FNumPdt, "05  " & "---")
                Else
                    ' For patterns 0 and 1 the header reads q = 2c, so column 04 shows twice the
                    ' stored value: f_cai 12.5 prints "25.000". Column 05 still prints f_caili
                    ' unchanged.
                    If Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Then
                        PrintLine(FNumPdt, "04  " & Format(2 * Wuckm.f_cai(s), "0.000"))
                    Else
                        PrintLine(FNumPdt, "04  " & Format(Wuckm.f_cai(s), "0.000"))
                    End If
                    PrintLine(FNumPdt, "05  " & Format(Wuckm.f_caili(s), "0.0"))
                End If
                ' fu_sw 1 prints ○ and 0 prints ×. Any other value apart from 2 leaves column 06
                ' empty for that row.
                If Wuckm.fu_sw(s) = 1 Then
                    PrintLine(FNumPdt, "06  " & "○")
                ElseIf Wuckm.fu_sw(s) = 0 Then
                    PrintLine(FNumPdt, "06  " & "×")
                End If
            End If
        Next
        ' The total row uses rnfmax(0) and rnfmax(1) as supplied. It does not sum the rows printed
        ' above, so it matches them only if the caller's values do.
        PrintLine(FNumPdt, "$0  Fu_表BK.PFM")
        PrintLine(FNumPdt, "00  " & "合計")
        PrintLine(FNumPdt, "03  " & Format(Wuckm.rnfmax(0), "0.0"))
        PrintLine(FNumPdt, "05  " & Format(Wuckm.rnfmax(1), "0.0"))


        ' Supporting-layer header. Here only pattern 2 and pattern 5 differ in the printed cap on
        ' Ca (125.0 versus 87.5). Patterns 0 and 1 print a cap of 100 and a column 05 caption with
        ' no coefficient.
        PrintLine(FNumPdt, "$0  Fu_表H00.PFM")
        PrintLine(FNumPdt, "00  " & "支持層")
        PrintLine(FNumPdt, "01  " & "L")
        PrintLine(FNumPdt, "03  " & "2N$Ss$ZL")
        If Hensu.Kui.Siji_DasetuPtn = 2 Or Hensu.Kui.Siji_DasetuPtn = 5 Then
            PrintLine(FNumPdt, "02  " & "N$Ss$Z")
            PrintLine(FNumPdt, "10  " & "付着力")
            If Hensu.Kui.Siji_DasetuPtn = 2 Then
                PrintLine(FNumPdt, "04  " & "C$Sa$Z≦125.0")
            Else
                PrintLine(FNumPdt, "04  " & "C$Sa$Z≦87.5")
            End If

            PrintLine(FNumPdt, "05  " & "0.8C$Sa$ZL")
        ElseIf Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Then
            PrintLine(FNumPdt, "02  " & "N$Ss$Z")
            PrintLine(FNumPdt, "10  " & "付着力")
            PrintLine(FNumPdt, "04  " & "C$Sa$Z≦100")
            PrintLine(FNumPdt, "05  " & "C$Sa$ZL")
        ElseIf Hensu.Kui.Siji_DasetuPtn = 3 Then
            PrintLine(FNumPdt, "02  " & "N$Ss$Z(砂)")
            PrintLine(FNumPdt, "10  " & "平均 N値")
            PrintLine(FNumPdt, "04  " & "N$Sc$Z(粘)")
            PrintLine(FNumPdt, "05  " & "10N$Sc$ZL")
        ElseIf Hensu.Kui.Siji_DasetuPtn = 4 Then
            PrintLine(FNumPdt, "02  " & "N$Ss$Z(砂)")
            PrintLine(FNumPdt, "10  " & "平均 N値")
            PrintLine(FNumPdt, "04  " & "N$Sc$Z(粘)")
            PrintLine(FNumPdt, "05  " & "8N$Sc$ZL$S$Z")
        End If

        For s = 0 To Wuckm.n - 1

            ' Rows here follow the same column and blanking rules as the soft-layer loop, except
            ' for columns 04 and 06.
            If Wuckm.fu_sw(s) = 2 Then

                PrintLine(FNumPdt, "$0  Fu_表B00.PFM")
                PrintLine(FNumPdt, "00  " & (s + 1))
                PrintLine(FNumPdt, "01  " & Format(Wuckm.li(s), "0.000") & "")
                If Wuckm.nvi(s) < 0.0001 Then
                    PrintLine(FNumPdt, "02  " & "---")
                    PrintLine(FNumPdt, "03  " & "---")
                Else
                    PrintLine(FNumPdt, "02  " & Format(Wuckm.nvi(s), "0.0") & "")
                    PrintLine(FNumPdt, "03  " & Format(Wuckm.f_nvili(s), "0.0") & "")
                End If

                If System.Math.Abs(Wuckm.f_cai(s)) < 0.0001 Then
                    PrintLine(FNumPdt, "04  " & "---")
                    PrintLine(FNumPdt, "05  " & "---")
                Else
                    ' In this table column 04 prints f_cai as stored for every pattern, so the
                    ' doubling used in the soft-layer table is not applied here.
                    If (Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1) Then
                        PrintLine(FNumPdt, "04  " & Format(Wuckm.f_cai(s), "0.000"))
                    Else
                        PrintLine(FNumPdt, "04  " & Format(Wuckm.f_cai(s), "0.000"))
                    End If

                    PrintLine(FNumPdt, "05  " & Format(Wuckm.f_caili(s), "0.0"))
                End If
                ' Supporting layers always get a fixed "--" in column 06 instead of ○ or ×.
                PrintLine(FNumPdt, "06  " & "--")

            End If
        Next


        ' The supporting-layer total comes from f_rp(0) and f_rp(1), not from rnfmax.
        PrintLine(FNumPdt, "$0  Fu_表BK.PFM")
        PrintLine(FNumPdt, "00  " & "合計")
        PrintLine(FNumPdt, "03  " & Format(Wuckm.f_rp(0), "0.0"))
        PrintLine(FNumPdt, "05  " & Format(Wuckm.f_rp(1), "0.0"))

        ' KouzaiPtn 0 uses the form that takes one width, BB(1). Any other value uses the form
        ' that takes HH(1) and HB(1). Both forms read element 1 of the dimension arrays, so those
        ' arrays need at least two entries.
        If Hensu.Kui.KouzaiPtn = 0 Then
            PrintLine(FNumPdt, "$0  Fu_表外00.PFM")
            PrintLine(FNumPdt, "00  " & Format(Wuckm.BB(1), "0.0000"))
            PrintLine(FNumPdt, "01  " & Format(Wuckm.U(1), "0.000"))
            ' {0,7:0.0} right-aligns to seven characters, so 123.4 becomes "  123.4" and the two
            ' values line up in the form.
            PrintLine(FNumPdt, "02  " & String.Format("{0,7:0.0}", Wuckm.rnfmax(0)))
            PrintLine(FNumPdt, "03  " & String.Format("{0,7:0.0}", Wuckm.rnfmax(1)))
            PrintLine(FNumPdt, "04  " & Format(Wuckm.rnfmax(3), "0.000"))

        Else
            PrintLine(FNumPdt, "$0  Fu_表外01.PFM")
            PrintLine(FNumPdt, "00  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "10  " & Format(Wuckm.HB(1), "0.0000"))
            PrintLine(FNumPdt, "01  " & Format(Wuckm.U(1), "0.000"))
            PrintLine(FNumPdt, "02  " & String.Format("{0,7:0.0}", Wuckm.rnfmax(0)))
            PrintLine(FNumPdt, "03  " & String.Format("{0,7:0.0}", Wuckm.rnfmax(1)))
            PrintLine(FNumPdt, "04  " & Format(Wuckm.rnfmax(3), "0.000"))
        End If

        '杭の先端支持力 Rp*がある場合
        PrintLine(FNumPdt, "$0  L1.pfm")
        ' Patterns 2 and 3 print a heading with no soil type and always use RpSaStr. Otherwise sw2
        ' = 0 selects the sand heading with RpSaStr, and any non-zero sw2 selects the clay heading
        ' with RpNeStr.
        If Hensu.Kui.Siji_DasetuPtn = 2 Or Hensu.Kui.Siji_DasetuPtn = 3 Then
            PrintLine(FNumPdt, "00  " & "《杭の先端支持力》")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00    " & RpSaStr)
        Else
            If Wuckm.sw2 = 0 Then
                PrintLine(FNumPdt, "00  " & "《杭の先端支持力(支持層 : 砂質土)》")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "00    " & RpSaStr)
            Else
                PrintLine(FNumPdt, "00  " & "《杭の先端支持力(支持層 : 粘性土)》")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "00    " & RpNeStr)
            End If
        End If

        ' Patterns 0 and 1 pick one of four templates from two choices: shape (KouzaiPtn 0 or not)
        ' and tip soil (sw2 0 or not).
        If Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Then
            If Hensu.Kui.KouzaiPtn = 0 Then
                If Wuckm.sw2 = 0 Then
                    PrintLine(FNumPdt, "$0  Fu_Rp打込K砂.PFM")
                Else
                    PrintLine(FNumPdt, "$0  Fu_Rp打込K粘.PFM")
                End If
            Else
                If Wuckm.sw2 = 0 Then
                    PrintLine(FNumPdt, "$0  Fu_Rp打込H砂.PFM")
                Else
                    PrintLine(FNumPdt, "$0  Fu_Rp打込H粘.PFM")
                End If
            End If

            ' Kento方法 0 and Kento方法 1 or 2 set different symbol and number captions in codes 60
            ' and 70. Any other value leaves both codes unset.
            If Hensu.Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "60  " & "R$Sp$Z")
                PrintLine(FNumPdt, "70    " & "8")
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                PrintLine(FNumPdt, "60  " & "R$Spk$Z")
                PrintLine(FNumPdt, "70    " & "6")
            End If
            PrintLine(FNumPdt, "00  " & String.Format("{0,7:0.0000}", Wuckm.BB(1)))
            ' Ap(1) is sent twice with opposite alignment in a width of 9: code 01 gets 0.5 as
            ' "0.500    " and code 10 gets it as "    0.500".
            PrintLine(FNumPdt, "01  " & String.Format("{0,-9:0.000}", Wuckm.Ap(1)))
            PrintLine(FNumPdt, "10  " & String.Format("{0,9:0.000}", Wuckm.Ap(1)))
            PrintLine(FNumPdt, "02  " & Format(Wuckm.sntn_N, "0.0"))
            PrintLine(FNumPdt, "03  " & Format(Wuckm.hikn_N, "0.0"))
            PrintLine(FNumPdt, "40  " & Format(Wuckm.Cp, "0.000"))
            PrintLine(FNumPdt, "04  " & String.Format("{0,5:0.00}", Wuckm.sjsn_N))
            PrintLine(FNumPdt, "30  " & Format(Wuckm.Ualph, "0.00"))
            PrintLine(FNumPdt, "05  " & String.Format("{0,7:0.000}", Wuckm.U(1)))

            PrintLine(FNumPdt, "06  " & Format(Wuckm.f_rp(0), "0.0"))
            PrintLine(FNumPdt, "07  " & Format(Wuckm.f_rp(1), "0.0"))
            PrintLine(FNumPdt, "08  " & String.Format("{0,9:0.000}", Wuckm.f_ru(2)))

            PrintLine(FNumPdt, "20  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "21  " & Format(Wuckm.HB(1), "0.0000"))

            ' The L2 note appears only when Siji_N1N2Ptn is 0 and the tip soil flag sw2 is 0.
            If Hensu.Kui.Siji_N1N2Ptn = 0 And Wuckm.sw2 = 0 Then
                PrintLine(FNumPdt, "$0  L2.pfm")
                PrintLine(FNumPdt, "01      " & "※N$S1$Z,N$S2$Zと土層のN値に関連はありません")
            End If
        ElseIf (Hensu.Kui.Siji_DasetuPtn = 2 Or Hensu.Kui.Siji_DasetuPtn = 5) Then
            ' Six captions, indices 0 to 5. Pattern 5 fills only 0 to 3 and leaves 4 and 5 empty.
            ' The index comes from Siji_NakahoriPtnH29 for pattern 5 and from Siji_NakahoriPtnH24
            ' for pattern 2. A value outside 0–5 raises IndexOutOfRangeException.
            Dim skWords(5) As String
            If (Hensu.Kui.Siji_DasetuPtn = 2) Then
                skWords(0) = "最終打撃方式"
                skWords(1) = "セメントミルク噴出攪拌方式(砂層)"
                skWords(2) = "セメントミルク噴出攪拌方式(砂礫層)"
                skWords(3) = "コンクリート打設方式(砂礫層及び砂層)"
                skWords(4) = "コンクリート打設方式(良質な砂礫層)"
                skWords(5) = "コンクリート打設方式(硬質粘性土層)"
            Else
                skWords(0) = "最終打撃方式(先端粘性土層)"
                skWords(1) = "最終打撃方式(先端砂層及び砂礫層)"
                skWords(2) = "セメントミルク噴出攪拌方式(先端砂層)"
                skWords(3) = "セメントミルク噴出攪拌方式(先端砂礫層)"
                skWords(4) = ""
                skWords(5) = ""
            End If
            PrintLine(FNumPdt, "$0  L3.pfm")
            If Hensu.Kui.Siji_DasetuPtn = 5 Then
                PrintLine(FNumPdt, "01      q$Sd$Z : " & skWords(Hensu.Kui.Siji_NakahoriPtnH29))
            Else
                PrintLine(FNumPdt, "01      q$Sd$Z : " & skWords(Hensu.Kui.Siji_NakahoriPtnH24))
            End If


            ' For pattern 2, H24 value 0 uses form A with divA, aveN and ru(0). Values 1 and 2
            ' share the BC form with a constant 150 or 200 in code 10. Values 3 and 4 use the DE
            ' form with ru(0) only, and 5 uses the F form with qu. For pattern 5, H29 values 0 to
            ' 3 all use the BC form with constants 90, 130, 220 and 250. Unlisted values print no
            ' form here.
            If Hensu.Kui.Siji_DasetuPtn = 2 Then
                If Hensu.Kui.Siji_NakahoriPtnH24 = 0 Then
                    PrintLine(FNumPdt, "$0  PS中堀001A.pfm")
                    PrintLine(FNumPdt, "01  " & Format(Wuckm.divA, "0.00"))
                    PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                    PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                Else
                    If Hensu.Kui.Siji_NakahoriPtnH24 = 1 Then
                        PrintLine(FNumPdt, "$0  PS中堀001BC.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                        PrintLine(FNumPdt, "10  " & "150")
                    ElseIf Hensu.Kui.Siji_NakahoriPtnH24 = 2 Then
                        PrintLine(FNumPdt, "$0  PS中堀001BC.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                        PrintLine(FNumPdt, "10  " & "200")
                    ElseIf Hensu.Kui.Siji_NakahoriPtnH24 = 3 Or Hensu.Kui.Siji_NakahoriPtnH24 = 4 Then
                        PrintLine(FNumPdt, "$0  PS中堀001DE.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.ru(0), "0.0"))

                    ElseIf Hensu.Kui.Siji_NakahoriPtnH24 = 5 Then
                        PrintLine(FNumPdt, "$0  PS中堀001F.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.qu, "0.00"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                    End If
                End If
            Else
                If Hensu.Kui.Siji_DasetuPtn = 5 Then
                    If Hensu.Kui.Siji_NakahoriPtnH29 = 0 Then
                        PrintLine(FNumPdt, "$0  PS中堀001BC.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                        PrintLine(FNumPdt, "10  " & "90")
                    ElseIf Hensu.Kui.Siji_NakahoriPtnH29 = 1 Then
                        PrintLine(FNumPdt, "$0  PS中堀001BC.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                        PrintLine(FNumPdt, "10  " & "130")
                    ElseIf Hensu.Kui.Siji_NakahoriPtnH29 = 2 Then
                        PrintLine(FNumPdt, "$0  PS中堀001BC.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                        PrintLine(FNumPdt, "10  " & "220")
                    ElseIf Hensu.Kui.Siji_NakahoriPtnH29 = 3 Then
                        PrintLine(FNumPdt, "$0  PS中堀001BC.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Wuckm.aveN, "0.0"))
                        PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))
                        PrintLine(FNumPdt, "10  " & "250")
                    End If
                End If
            End If


            ' The area block and the perimeter block both take BB(1), HH(1) and HB(1) in the same
            ' codes. Only code 01 changes, carrying Ap(1) in the first block and U(1) in the
            ' second, and the perimeter block also sets the caption "U" in code 20.
            If Hensu.Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  PSAP単K.PFM")
            Else
                PrintLine(FNumPdt, "$0  PSAP単H.PFM")
            End If

            PrintLine(FNumPdt, "00  " & Format(Wuckm.BB(1), "0.0000"))
            PrintLine(FNumPdt, "10  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "11  " & Format(Wuckm.HB(1), "0.0000"))
            PrintLine(FNumPdt, "01  " & Format(Wuckm.Ap(1), "0.000"))

            If Hensu.Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  PS周長単K.PFM")
            Else
                PrintLine(FNumPdt, "$0  PS周長単H.PFM")
            End If

            PrintLine(FNumPdt, "20  " & "U")
            PrintLine(FNumPdt, "00  " & Format(Wuckm.BB(1), "0.0000"))
            PrintLine(FNumPdt, "10  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "11  " & Format(Wuckm.HB(1), "0.0000"))
            PrintLine(FNumPdt, "01  " & Format(Wuckm.U(1), "0.000"))


            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$0  Fu_Rp単.PFM")

            If Hensu.Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "10  " & Format(Wuckm.ru(0), "R$SP$Z"))
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                PrintLine(FNumPdt, "10  " & Format(Wuckm.ru(0), "R$SPk$Z"))
            End If

            ' The tip summary repeats ru(0), Ap(1), U(1) and the two totals, with f_ru(2) in code
            ' 05.
            PrintLine(FNumPdt, "00  " & Format(Wuckm.ru(0), "0.0"))
            PrintLine(FNumPdt, "01  " & Format(Wuckm.Ap(1), "0.000"))
            PrintLine(FNumPdt, "06  " & String.Format("{0,7:0.0}", Wuckm.f_rp(0)))
            PrintLine(FNumPdt, "07  " & String.Format("{0,7:0.0}", Wuckm.f_rp(1)))
            PrintLine(FNumPdt, "04  " & Format(Wuckm.U(1), "0.000"))
            PrintLine(FNumPdt, "05  " & Format(Wuckm.f_ru(2), "0.000"))

        ElseIf Hensu.Kui.Siji_DasetuPtn = 3 Then

            ' Pattern 3 uses the average N value, aveN, in code 04 with width 5 and two decimals,
            ' so 12.3 prints " 12.30". Code 30 carries the η coefficient.
            If Hensu.Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  Fu_Rp埋込K.PFM")
            Else
                PrintLine(FNumPdt, "$0  Fu_Rp埋込H.PFM")
            End If

            If Hensu.Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "60  " & "R$Sp$Z")
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                PrintLine(FNumPdt, "60  " & "R$Spk$Z")
            End If
            PrintLine(FNumPdt, "00  " & String.Format("{0,7:0.0000}", Wuckm.BB(1)))
            PrintLine(FNumPdt, "01  " & String.Format("{0,-9:0.000}", Wuckm.Ap(1)))
            PrintLine(FNumPdt, "10  " & String.Format("{0,9:0.000}", Wuckm.Ap(1)))
            PrintLine(FNumPdt, "04  " & String.Format("{0,5:0.00}", Wuckm.aveN))
            PrintLine(FNumPdt, "30  " & Format(Wuckm.η, "0.00"))
            PrintLine(FNumPdt, "05  " & String.Format("{0,7:0.000}", Wuckm.U(1)))

            PrintLine(FNumPdt, "06  " & Format(Wuckm.f_rp(0), "0.0"))
            PrintLine(FNumPdt, "07  " & Format(Wuckm.f_rp(1), "0.0"))
            PrintLine(FNumPdt, "08  " & String.Format("{0,9:0.000}", Wuckm.f_ru(2)))

            PrintLine(FNumPdt, "20  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "21  " & Format(Wuckm.HB(1), "0.0000"))

        ElseIf Hensu.Kui.Siji_DasetuPtn = 4 Then

            ' Pattern 4 prints aveN with one decimal and ru(0) in code 02. The dimension fields
            ' follow the areas and totals, but the template places them by code, not by record
            ' order.
            If Hensu.Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  Fu_RpジャK.PFM")
            Else
                PrintLine(FNumPdt, "$0  Fu_RpジャH.PFM")
            End If
            If Hensu.Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "60  " & "R$Sp$Z")
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                PrintLine(FNumPdt, "60  " & "R$Spk$Z")
            End If

            PrintLine(FNumPdt, "04  " & Format(Wuckm.aveN, "0.0"))

            PrintLine(FNumPdt, "02  " & Format(Wuckm.ru(0), "0.0"))

            PrintLine(FNumPdt, "10  " & String.Format("{0,9:0.000}", Wuckm.Ap(1)))
            PrintLine(FNumPdt, "05  " & String.Format("{0,7:0.000}", Wuckm.U(1)))
            PrintLine(FNumPdt, "06  " & Format(Wuckm.f_rp(0), "0.0"))
            PrintLine(FNumPdt, "07  " & Format(Wuckm.f_rp(1), "0.0"))
            PrintLine(FNumPdt, "08  " & String.Format("{0,9:0.000}", Wuckm.f_ru(2)))


            PrintLine(FNumPdt, "00  " & Format(Wuckm.BB(1), "0.0000"))
            PrintLine(FNumPdt, "20  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "21  " & Format(Wuckm.HB(1), "0.0000"))
        End If

        ' sNaiyo and sHantei are both indexed by the same Hnt flag, so the relation sign and the
        ' verdict always agree: 0 gives "＞" and "OUT", 1 gives "≦" and "OK". An Hnt outside 0–1
        ' raises IndexOutOfRangeException.
        Dim sNaiyo(1) As String
        sNaiyo(0) = "＞"
        sNaiyo(1) = "≦"

        Dim sHantei(1) As String
        sHantei(0) = "OUT"
        sHantei(1) = "OK"

        ' Kento方法 0 and 1 send the same fields and differ only in the template, 10 or 11. Value 2
        ' uses a different form with its own code layout. Any other value prints no verification
        ' block.
        If Hensu.Jo.Kento方法 = 0 Then
            If Hensu.Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  Fu_値10K.PFM")
            Else
                PrintLine(FNumPdt, "$0  Fu_値10H.PFM")
            End If

            '確かめる応力度
            PrintLine(FNumPdt, "00  " & Format(Wuckm.FuHnt1.VKyo, "0.000"))
            ' The sign placed between the allowable value and the computed value comes from the
            ' same Hnt as the OK/OUT verdict in code 12.
            PrintLine(FNumPdt, "11  " & sNaiyo(Wuckm.FuHnt1.Hnt))

            '長期に対する許容応力度
            PrintLine(FNumPdt, "01  " & Format(Wuckm.f_ru(2), "0.000"))
            '長期に対する周面摩擦力の最大値
            PrintLine(FNumPdt, "02  " & Format(Wuckm.rnfmax(3), "0.000"))

            '検討杭に生じる応力度
            PrintLine(FNumPdt, "03  " & Format(Wuckm.FuHnt1.VCal, "0.000"))
            PrintLine(FNumPdt, "12  " & sHantei(Wuckm.FuHnt1.Hnt))

            '全軸水平剛性Kh
            PrintLine(FNumPdt, "04  " & Format(Wuckm.Zfbf / 1000, "0"))
            PrintLine(FNumPdt, "05  " & Format(Wuckm.ZfAf / 1000, "0.000"))
            PrintLine(FNumPdt, "06  " & Format(Wuckm.ZfAf, "0"))

            '杭頭の幅
            PrintLine(FNumPdt, "07  " & Format(Wuckm.BB(1), "0.0000"))

            '杭体の幅=構造部材H鋼杭の幅
            PrintLine(FNumPdt, "08  " & Format(Wuckm.BN(1), "0.0000"))

            '杭頭に生じる軸方向応力度
            PrintLine(FNumPdt, "30  " & Format(Wuckm.HB(1), "0.0000"))

            '杭に生じる軸方向応力度
            PrintLine(FNumPdt, "31  " & Format(Wuckm.T2(1), "0.0000"))
            ' HB, T2, HH and T1 all read element 1, like the other dimension arrays in this
            ' routine.
            PrintLine(FNumPdt, "32  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "33  " & Format(Wuckm.T1(1), "0.0000"))

            '軸心から杭頭までの距離
            PrintLine(FNumPdt, "09  " & Format(Wuckm.Ae(1), "0.000"))


            '杭が負担する最大曲げモーメント
            PrintLine(FNumPdt, "10  " & Format(Wuckm.FuHnt2.VCal, "0.000"))
            ' The second check prints its computed value VCal. In the Kento方法 2 form the same
            ' check prints VKyo instead.
            PrintLine(FNumPdt, "13  " & sNaiyo(Wuckm.FuHnt2.Hnt))
            PrintLine(FNumPdt, "14  " & sHantei(Wuckm.FuHnt2.Hnt))

        ElseIf Hensu.Jo.Kento方法 = 1 Then
            If Hensu.Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  Fu_値11K.PFM")
            Else
                PrintLine(FNumPdt, "$0  Fu_値11H.PFM")
            End If

            '確かめる応力度
            PrintLine(FNumPdt, "00  " & Format(Wuckm.FuHnt1.VKyo, "0.000"))
            ' The fields from here to the end of this branch match the Kento方法 0 branch code for
            ' code; a change to one branch needs the same change in the other.
            PrintLine(FNumPdt, "11  " & sNaiyo(Wuckm.FuHnt1.Hnt))

            '長期に対する許容応力度
            PrintLine(FNumPdt, "01  " & Format(Wuckm.f_ru(2), "0.000"))
            '長期に対する周面摩擦力の最大値
            PrintLine(FNumPdt, "02  " & Format(Wuckm.rnfmax(3), "0.000"))

            '検討杭に生じる応力度
            PrintLine(FNumPdt, "03  " & Format(Wuckm.FuHnt1.VCal, "0.000"))
            PrintLine(FNumPdt, "12  " & sHantei(Wuckm.FuHnt1.Hnt))

            '全軸水平剛性Kh
            PrintLine(FNumPdt, "04  " & Format(Wuckm.Zfbf / 1000, "0"))
            PrintLine(FNumPdt, "05  " & Format(Wuckm.ZfAf / 1000, "0.000"))
            PrintLine(FNumPdt, "06  " & Format(Wuckm.ZfAf, "0"))

            '杭頭の幅
            PrintLine(FNumPdt, "07  " & Format(Wuckm.BB(1), "0.0000"))

            '杭体の幅=構造部材H鋼杭の幅
            PrintLine(FNumPdt, "08  " & Format(Wuckm.BN(1), "0.0000"))

            '杭頭に生じる軸方向応力度
            PrintLine(FNumPdt, "30  " & Format(Wuckm.HB(1), "0.0000"))

            '杭に生じる軸方向応力度
            PrintLine(FNumPdt, "31  " & Format(Wuckm.T2(1), "0.0000"))
            PrintLine(FNumPdt, "32  " & Format(Wuckm.HH(1), "0.0000"))
            PrintLine(FNumPdt, "33  " & Format(Wuckm.T1(1), "0.0000"))

            '軸心から杭頭までの距離
            PrintLine(FNumPdt, "09  " & Format(Wuckm.Ae(1), "0.000"))


            '杭が負担する最大曲げモーメント
            PrintLine(FNumPdt, "10  " & Format(Wuckm.FuHnt2.VCal, "0.000"))
            PrintLine(FNumPdt, "13  " & sNaiyo(Wuckm.FuHnt2.Hnt))
            PrintLine(FNumPdt, "14  " & sHantei(Wuckm.FuHnt2.Hnt))

        ElseIf Hensu.Jo.Kento方法 = 2 Then
            'REM↓外枠
            PrintLine(FNumPdt, "$0  PIR_KSMN08.PFM")

            'REM↓II種の値
            PrintLine(FNumPdt, "41  " & Format(Hensu.BubunH30Ku_Sj(0, 1).MM, "0.00"))

            'REM↓I種の値
            PrintLine(FNumPdt, "00  " & Format(Hensu.BubunH30Ku_Fu(0).MM, "0.00"))

            'REM↓NII種Hの値
            PrintLine(FNumPdt, "30  " & Format(Hensu.BubunH30Ku_Fu(1).MM, "0.00"))

            'REM↓f_rufnc
            PrintLine(FNumPdt, "01  " & Format(Wuckm.ru(11), "0.000"))
            'REM↓rnfmax[3]
            PrintLine(FNumPdt, "03  " & Format(Wuckm.rnfmax(3), "0.000"))

            'REM↓RU(2)に関する情報
            PrintLine(FNumPdt, "02  " & Format(Wuckm.f_ru(2), "0.000"))

            'REM↓FuHnt1に関する情報
            PrintLine(FNumPdt, "04  " & Format(Wuckm.FuHnt1.VKyo, "0.000"))
            ' In this form the first check prints only its allowable value VKyo, not the computed
            ' VCal, with the sign in code 05 and the verdict in code 20.
            PrintLine(FNumPdt, "05  " & sNaiyo(Wuckm.FuHnt1.Hnt))
            PrintLine(FNumPdt, "20  " & sHantei(Wuckm.FuHnt1.Hnt))

            '全軸水平剛性Kh
            PrintLine(FNumPdt, "08  " & Format(Wuckm.ZfAf / 1000, "0.000"))
            PrintLine(FNumPdt, "09  " & Format(Wuckm.ZfAf, "0"))

            '杭頭の幅
            PrintLine(FNumPdt, "10  " & Format(Wuckm.BB(1), "0.0000"))

            '杭体の幅=構造部材H鋼杭の幅
            PrintLine(FNumPdt, "11  " & Format(Wuckm.BN(1), "0.0000"))

            '軸心から杭頭までの距離
            PrintLine(FNumPdt, "12  " & Format(Wuckm.Ae(1), "0.000"))

            'REM↓FuHnt2に関する情報
            PrintLine(FNumPdt, "13  " & Format(Wuckm.FuHnt2.VKyo, "0.000"))
            PrintLine(FNumPdt, "14  " & sNaiyo(Wuckm.FuHnt2.Hnt))
            PrintLine(FNumPdt, "21  " & sHantei(Wuckm.FuHnt2.Hnt))
        End If
    End Function
End Module
