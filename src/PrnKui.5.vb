' Writes the 支持力の検討 text file GSiji.pdt in the Kyo_PATH folder as a stream of $-directive lines
' and two-digit keyed value lines. The values come from shared state that Prn支持力 only reads: Kui,
' Yaita, Kento, BubunKui, BubunH30Ku_Sj and the result array p_ru_uckm_nkbr. Those must therefore
' be filled before it runs. Sections follow a fixed order: formula pages chosen by the foundation
' and Kento方法 switches, per-state layer tables and capacity details for each pile column,
' pile-weight tables when Kui.Siji_KuiWInputSw is 0, and a check table per active Kento case
' ending in OK or OUT. The file is opened at the start of the one function and closed at its end.
Partial Module PrnKui

    ''' <summary>
    ''' Computes nothing itself; it only chooses form names and formats stored results. The file
    ''' number comes from FreeFile, so it does not clash with other open VB file numbers. The
    ''' function returns 0 when it reaches the end.
    ''' </summary>
    Public Function Prn支持力() As Integer
        '支持力の検討
        Dim JouStr() As String = {"常時", "地震時", "異常時"}
        ' Column labels indexed by pile column. There are six slots, so every loop over Kui.RetuN
        ' below needs RetuN to be at most 6, or the lookup throws IndexOutOfRangeException.
        Dim KuidanNo(5) As String
        Dim FileNo As Integer
        Dim J As Integer
        Dim K As Integer
        Dim M As Integer
        Dim S As String
        Dim I As Integer
        ' First-item flag used in two sections: 0 means nothing has been written yet in that
        ' section, so the first item gets a different separator line from the items after it.
        Dim Nzero As Integer
        ' Labels stay blank when Jo.KisoPtn is 2 or Kui.CalPtn is 2, 3 or 4. A blank label acts as
        ' a switch later on. The detail section skips its L2 label line, the weight section writes
        ' an L1 line instead of the label, and the check table writes only the pile-kind tag in
        ' the column cell.
        If Jo.KisoPtn = 2 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2 Then
            For I = 0 To 5
                KuidanNo(I) = ""
            Next I
        Else
            For I = 0 To 5
                KuidanNo(I) = CStr(I + 1) & "列目"
            Next I
        End If

        ' FileOpen in Output mode creates GSiji.pdt or truncates an existing one, so each call
        ' rewrites the whole file at the fixed path Kyo_PATH\GSiji.pdt.
        FileNo = FreeFile()
        FileOpen(FileNo, Kyo_PATH & "\GSiji.pdt", OpenMode.Output)
        PrintLine(FileNo, "支持力の検討")
        ' The second line is a date-time stamp built by CalTool.DateTimeforPrn2 from the input
        ' file name without its folder and extension.
        PrintLine(FileNo, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
        ' Lines beginning with $ are directives: $M0, $M1 and $M2 headings, $0 or $1 before a form
        ' file name, and $R with a number. Lines beginning with two digits are keyed values
        ' written after the form line they follow.
        PrintLine(FileNo, "$M0 支持力の検討")
        PrintLine(FileNo, "$1  L1.pfm")
        PrintLine(FileNo, "$M1 支持力の照査")



        ' The formula pages come from one chain. The sheet-pile case (KisoPtn 2 with Yaita.Keisiki
        ' not 2) is tested first and wins over Kento方法; otherwise Kento方法 0, 1 or 2 picks the
        ' method. With any other Kento方法 and no sheet-pile case, this section writes only this L1
        ' line.
        PrintLine(FileNo, "$0  L1.pfm")
        ' In the sheet-pile case only the safety-factor forms and Siji_Alfa and Siji_Beta are
        ' written. None of the push, pull, tip or shaft formula pages under the Kento方法 branches
        ' appear.
        If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
            PrintLine(FileNo, "$0  PS式Y01安.PFM")
            PrintLine(FileNo, "$0  PS式002安.PFM")
            ' Ansiji(a, b, c) maps to keys as follows: a=1, c=0 with b 0..2 go to keys 00..02;
            ' a=0, c=0 with b 0..2 go to 03..05; a=0, c=1 with b 1 and 2 go to 07 and 08. No key
            ' 06 is written in this block.
            PrintLine(FileNo, "00  " & Format(Yaita.Ansiji(1, 0, 0), "0.00"))
            PrintLine(FileNo, "01  " & Format(Yaita.Ansiji(1, 1, 0), "0.00"))
            PrintLine(FileNo, "02  " & Format(Yaita.Ansiji(1, 2, 0), "0.00"))
            PrintLine(FileNo, "03  " & Format(Yaita.Ansiji(0, 0, 0), "0.00"))
            PrintLine(FileNo, "04  " & Format(Yaita.Ansiji(0, 1, 0), "0.00"))
            PrintLine(FileNo, "05  " & Format(Yaita.Ansiji(0, 2, 0), "0.00"))
            PrintLine(FileNo, "07  " & Format(Yaita.Ansiji(0, 1, 1), "0.00"))
            PrintLine(FileNo, "08  " & Format(Yaita.Ansiji(0, 2, 1), "0.00"))
            PrintLine(FileNo, "$0  PS式Y02安.PFM")
            ' Siji_Alfa and Siji_Beta are written here with two decimals. The sheet-pile detail
            ' form later writes the same two values with one decimal.
            PrintLine(FileNo, "00  " & Format(Yaita.Siji_Alfa, "0.00"))
            PrintLine(FileNo, "01  " & Format(Yaita.Siji_Beta, "0.00"))
        ElseIf Jo.Kento方法 = 0 Then
            PrintLine(FileNo, "$0  PS式001安.PFM")
            PrintLine(FileNo, "$0  PS式002安.PFM")
            ' Same key layout as the sheet-pile block above, but read from Kui.Ansiji.
            PrintLine(FileNo, "00  " & Format(Kui.Ansiji(1, 0, 0), "0.00"))
            PrintLine(FileNo, "01  " & Format(Kui.Ansiji(1, 1, 0), "0.00"))
            PrintLine(FileNo, "02  " & Format(Kui.Ansiji(1, 2, 0), "0.00"))
            PrintLine(FileNo, "03  " & Format(Kui.Ansiji(0, 0, 0), "0.00"))
            PrintLine(FileNo, "04  " & Format(Kui.Ansiji(0, 1, 0), "0.00"))
            PrintLine(FileNo, "05  " & Format(Kui.Ansiji(0, 2, 0), "0.00"))
            PrintLine(FileNo, "07  " & Format(Kui.Ansiji(0, 1, 1), "0.00"))
            PrintLine(FileNo, "08  " & Format(Kui.Ansiji(0, 2, 1), "0.00"))
            PrintLine(FileNo, "$0  PS式003安.PFM")
            PrintLine(FileNo, "$M2 軸方向押し込み支持力")

            ' The push-in form letter follows Siji_DasetuPtn: 0 or 1 gives A, 2 gives B, 3 gives
            ' C, 4 gives D, 5 gives E and 6 gives F. The K suffix is used when Kui.KouzaiPtn is 0
            ' and H for any other value. Any other pattern gets only the heading.
            If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式004AK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式004AH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 2 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式004BK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式004BH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 5 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式004EK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式004EH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 3 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式004CK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式004CH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 4 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式004DK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式004DH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式004FK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式004FH.PFM")
                End If
            End If

            ' The pull-out letters differ from the push-in ones: 2 and 5 both use B, 6 uses E, and
            ' 3 has the single form 005C with no K or H variant. Only the A forms are named with
            ' $1; all the others use $0.
            PrintLine(FileNo, "$M2 軸方向引き抜き支持力")
            If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$1  PS式005AK.PFM")
                Else
                    PrintLine(FileNo, "$1  PS式005AH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式005BK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式005BH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 3 Then
                ' Pattern 3 ignores Kui.KouzaiPtn for the pull-out page.
                PrintLine(FileNo, "$0  PS式005C.PFM")
            ElseIf Kui.Siji_DasetuPtn = 4 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式005DK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式005DH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then '振動機+鋼管杭
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式005EK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式005EH.PFM")
                End If
            End If
        ElseIf Jo.Kento方法 = 1 Then
            ' Kento方法 1 writes three rows of BubunKui. Row 5, columns 0..2, goes to keys 00..02;
            ' row 6, columns 0..2, goes to 10..12; row 7, columns 1 and 2, goes to 21 and 22.
            ' Column 0 of row 7 is not written.
            PrintLine(FileNo, "$0  PS式001部.PFM")
            PrintLine(FileNo, "$0  PS式002部.PFM")
            PrintLine(FileNo, "00  " & Format(BubunKui(5, 0), "0.00"))
            PrintLine(FileNo, "01  " & Format(BubunKui(5, 1), "0.00"))
            PrintLine(FileNo, "02  " & Format(BubunKui(5, 2), "0.00"))
            PrintLine(FileNo, "10  " & Format(BubunKui(6, 0), "0.00"))
            PrintLine(FileNo, "11  " & Format(BubunKui(6, 1), "0.00"))
            PrintLine(FileNo, "12  " & Format(BubunKui(6, 2), "0.00"))
            PrintLine(FileNo, "21  " & Format(BubunKui(7, 1), "0.00"))
            PrintLine(FileNo, "22  " & Format(BubunKui(7, 2), "0.00"))
            PrintLine(FileNo, "$0  PS式003部.PFM")
            PrintLine(FileNo, "$M2 杭の先端抵抗力")

            ' Tip-resistance pages: pattern 3 matches no branch, so only the heading appears for
            ' it. Patterns 2 and 5 share the 006B form, named with $1, and then add a second form:
            ' qdH24 for 2 and qdH29 for 5.
            If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式006AK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式006AH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$1  PS式006BK.PFM")
                Else
                    PrintLine(FileNo, "$1  PS式006BH.PFM")
                End If
                If Kui.Siji_DasetuPtn = 2 Then
                    PrintLine(FileNo, "$0  PS式qdH24.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式qdH29.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 4 Then '振動機単独
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式006DK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式006DH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then '振動機+鋼管杭
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式006EK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式006EH.PFM")
                End If
            End If
            PrintLine(FileNo, "$M2 杭の周面抵抗力")
            ' Shaft pages use the same pattern grouping as the tip pages. For patterns 2 and 5 the
            ' value under key 00 is a literal written by the code, 100.0 for pattern 2 and 70.0
            ' for pattern 5, not a field.
            If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007AK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007AH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007BK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007BH.PFM")
                End If
                If Kui.Siji_DasetuPtn = 2 Then
                    PrintLine(FileNo, "00  100.0")
                Else
                    PrintLine(FileNo, "00   70.0")
                End If
            ElseIf Kui.Siji_DasetuPtn = 4 Then '振動機単独
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007DK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007DH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then '振動機+鋼管杭
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007EK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007EH.PFM")
                End If
            End If
        ElseIf Jo.Kento方法 = 2 Then
            ' Kento方法 2 writes eight of the nine BubunH30Ku_Sj(i, j) cells and skips (0, 2). Each
            ' cell fills three keys that share a second digit x, which counts the cells in order:
            ' GR goes to 0x, GS to 2x and MM to 4x. For example, cell (1, 2) is the fifth, so x =
            ' 4 and its values land in keys 04, 24 and 44.
            PrintLine(FileNo, "$0  PIR_KSIJ00.PFM")
            PrintLine(FileNo, "$0  PIR_KSIJ01.PFM")
            PrintLine(FileNo, "00  " & Format(BubunH30Ku_Sj(0, 0).GR, "0.00"))
            PrintLine(FileNo, "20  " & Format(BubunH30Ku_Sj(0, 0).GS, "0.00"))
            PrintLine(FileNo, "40  " & Format(BubunH30Ku_Sj(0, 0).MM, "0.00"))
            PrintLine(FileNo, "01  " & Format(BubunH30Ku_Sj(0, 1).GR, "0.00"))
            PrintLine(FileNo, "21  " & Format(BubunH30Ku_Sj(0, 1).GS, "0.00"))
            PrintLine(FileNo, "41  " & Format(BubunH30Ku_Sj(0, 1).MM, "0.00"))
            PrintLine(FileNo, "02  " & Format(BubunH30Ku_Sj(1, 0).GR, "0.00"))
            PrintLine(FileNo, "22  " & Format(BubunH30Ku_Sj(1, 0).GS, "0.00"))
            PrintLine(FileNo, "42  " & Format(BubunH30Ku_Sj(1, 0).MM, "0.00"))
            PrintLine(FileNo, "03  " & Format(BubunH30Ku_Sj(1, 1).GR, "0.00"))
            PrintLine(FileNo, "23  " & Format(BubunH30Ku_Sj(1, 1).GS, "0.00"))
            PrintLine(FileNo, "43  " & Format(BubunH30Ku_Sj(1, 1).MM, "0.00"))
            PrintLine(FileNo, "04  " & Format(BubunH30Ku_Sj(1, 2).GR, "0.00"))
            PrintLine(FileNo, "24  " & Format(BubunH30Ku_Sj(1, 2).GS, "0.00"))
            PrintLine(FileNo, "44  " & Format(BubunH30Ku_Sj(1, 2).MM, "0.00"))
            PrintLine(FileNo, "05  " & Format(BubunH30Ku_Sj(2, 0).GR, "0.00"))
            PrintLine(FileNo, "25  " & Format(BubunH30Ku_Sj(2, 0).GS, "0.00"))
            PrintLine(FileNo, "45  " & Format(BubunH30Ku_Sj(2, 0).MM, "0.00"))
            PrintLine(FileNo, "06  " & Format(BubunH30Ku_Sj(2, 1).GR, "0.00"))
            PrintLine(FileNo, "26  " & Format(BubunH30Ku_Sj(2, 1).GS, "0.00"))
            PrintLine(FileNo, "46  " & Format(BubunH30Ku_Sj(2, 1).MM, "0.00"))
            PrintLine(FileNo, "07  " & Format(BubunH30Ku_Sj(2, 2).GR, "0.00"))
            PrintLine(FileNo, "27  " & Format(BubunH30Ku_Sj(2, 2).GS, "0.00"))
            PrintLine(FileNo, "47  " & Format(BubunH30Ku_Sj(2, 2).MM, "0.00"))

            PrintLine(FileNo, "$0  PIR_KSIJ02.PFM")
            ' From here to the end of this branch, the tip and shaft pages repeat the Kento方法 1
            ' pages line for line. A change to one copy has to be made in the other as well.
            PrintLine(FileNo, "$M2 杭の先端抵抗力")
            If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式006AK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式006AH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$1  PS式006BK.PFM")
                Else
                    PrintLine(FileNo, "$1  PS式006BH.PFM")
                End If
                If Kui.Siji_DasetuPtn = 2 Then
                    PrintLine(FileNo, "$0  PS式qdH24.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式qdH29.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 4 Then '振動機単独
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式006DK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式006DH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then '振動機+鋼管杭
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式006EK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式006EH.PFM")
                End If
            End If

            PrintLine(FileNo, "$M2 杭の周面抵抗力")
            If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007AK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007AH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007BK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007BH.PFM")
                End If
                If Kui.Siji_DasetuPtn = 2 Then
                    PrintLine(FileNo, "00  100.0")
                Else
                    PrintLine(FileNo, "00   70.0")
                End If
            ElseIf Kui.Siji_DasetuPtn = 4 Then '振動機単独
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007DK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007DH.PFM")
                End If
            ElseIf Kui.Siji_DasetuPtn = 6 Then '振動機+鋼管杭
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FileNo, "$0  PS式007EK.PFM")
                Else
                    PrintLine(FileNo, "$0  PS式007EH.PFM")
                End If
            End If
        End If

        ' Start of the per-state detail section. Nzero is reset so the first state written gets $0
        ' L1 and each later state gets $1 L1.
        Nzero = 0
        ' The section title depends only on Kento方法: 0 gives the ultimate-capacity title, and any
        ' other value gives the tip and shaft resistance title, whatever the sheet-pile case.
        If Jo.Kento方法 = 0 Then
            PrintLine(FileNo, "$M1 杭の極限支持力の算定")
        Else
            PrintLine(FileNo, "$M1 杭の先端抵抗力・周面抵抗力の算定")
        End If
        PrintLine(FileNo, "$1  L1.pfm")
        ' S is the placeholder written into layer-table cells that have no value.
        S = "---"
        Dim Ikenti_Kui As Integer = 0
        ' Each pass writes one state block: the state label, then for each pile column a count
        ' line, an optional column label, the layer table and the capacity detail for that
        ' column's construction pattern.
        Do
            ' Get_Jou maps the state index to the first active case of that state. A negative
            ' result means no case has it, and nothing is printed for it. From here on the case I,
            ' not the state index, is the first index of p_ru_uckm_nkbr.
            I = KyoComFunc.Get_Jou(Ikenti_Kui)
            If I >= 0 Then
                If Nzero = 0 Then
                    PrintLine(FileNo, "$0  L1.pfm")
                    Nzero = 1
                Else
                    PrintLine(FileNo, "$1  L1.pfm")
                End If
                ' The label is looked up by state index, so JouStr must keep the 0 to 2 order that
                ' Get_Jou and the loop bound use.
                PrintLine(FileNo, "00  " & JouStr(Ikenti_Kui))
                For K = 0 To Kui.RetuN - 1
                    ' Because + binds tighter than &, the number is summed before it is appended.
                    ' A column with N = 4 layers writes $R  10, which is 5 + 4 + 1.
                    PrintLine(FileNo, "$R  " & 5 + p_ru_uckm_nkbr(I, K).N + 1)
                    ' A blank label, set at the top for KisoPtn 2 or CalPtn 2 to 4, skips the L2
                    ' label line entirely.
                    If KuidanNo(K) <> "" Then
                        PrintLine(FileNo, "$0  L2.pfm")
                        PrintLine(FileNo, "01   " & KuidanNo(K))
                    End If
                    PrintLine(FileNo, "$0  L1.pfm")
                    ' The table caption follows Kento方法 in the same way as the section title.
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FileNo, "00    極限支持力諸元")
                    Else
                        PrintLine(FileNo, "00    周面抵抗力諸元")
                    End If
                    ' Layer-table header: the sheet-pile case is tested before Siji_DasetuPtn, so
                    ' it overrides the pattern. Patterns 3 and 4 use the HD layout, and 6 uses the
                    ' HE layout with a third caption. For patterns 2, 4, 5 and 6 the coefficients
                    ' in these captions match the formula strings written further down, so both
                    ' places need changing together.
                    If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
                        PrintLine(FileNo, "$0  PCL表HABC.PFM")
                        PrintLine(FileNo, "00  2βN$Si$ZL$Si$Z")
                        PrintLine(FileNo, "01  βC$Sai$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                        PrintLine(FileNo, "$0  PCL表HABC.PFM")
                        PrintLine(FileNo, "00  2N$Si$ZL$Si$Z")
                        PrintLine(FileNo, "01  C$Sai$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                        PrintLine(FileNo, "$0  PCL表HABC.PFM")
                        PrintLine(FileNo, "00  2N$Si$ZL$Si$Z")
                        PrintLine(FileNo, "01  0.8C$Sai$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                        PrintLine(FileNo, "$0  PCL表HD.PFM")
                        PrintLine(FileNo, "00  2N$Ssi$ZL$Si$Z")
                        PrintLine(FileNo, "01  10N$Sci$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                        PrintLine(FileNo, "$0  PCL表HD.PFM")
                        PrintLine(FileNo, "00  2N$Ssi$ZL$Si$Z")
                        PrintLine(FileNo, "01  8N$Sci$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 6 Then
                        PrintLine(FileNo, "$0  PCL表HE.PFM")
                        PrintLine(FileNo, "00  5N$Ssi$ZL$Si$Z")
                        PrintLine(FileNo, "01  6N$Sci$ZL$Si$Z")
                        PrintLine(FileNo, "02  C$Sai$ZL$Si$Z")
                    End If

                    ' One row per soil layer J, numbered from 1. F_sw = 1 marks the layer with ○
                    ' and writes its values. Any other F_sw writes × and puts the placeholder in
                    ' all four value cells.
                    For J = 0 To p_ru_uckm_nkbr(I, K).N - 1
                        PrintLine(FileNo, "$0  PCL表B.PFM")
                        PrintLine(FileNo, "00  " & CStr(J + 1))
                        PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Li(J), "0.000"))
                        If p_ru_uckm_nkbr(I, K).F_sw(J) = 1 Then
                            PrintLine(FileNo, "06  ○")
                            ' An nvi below 0.1 counts as no N value, so both the value cell and
                            ' its product cell get ---. For example, nvi 0.05 writes --- even when
                            ' nvili is not zero.
                            If p_ru_uckm_nkbr(I, K).nvi(J) < 0.1 Then
                                PrintLine(FileNo, "02  " & S)
                                PrintLine(FileNo, "03  " & S)
                            Else
                                PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).nvi(J), "0.0"))
                                PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).nvili(J), "0.0"))
                            End If
                            ' Likewise, a cai below 0.001 blanks both cohesion cells. Pattern 4
                            ' writes cai with one decimal and every other pattern with three;
                            ' caili uses one decimal in both cases.
                            If p_ru_uckm_nkbr(I, K).cai(J) < 0.001 Then
                                PrintLine(FileNo, "04  " & S)
                                PrintLine(FileNo, "05  " & S)
                            Else
                                If Kui.Siji_DasetuPtn = 4 Then
                                    PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).cai(J), "0.0"))
                                    PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).caili(J), "0.0"))
                                Else
                                    PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).cai(J), "0.000"))
                                    PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).caili(J), "0.0"))
                                End If
                            End If
                        Else
                            PrintLine(FileNo, "06  ×")
                            PrintLine(FileNo, "02  " & S)
                            PrintLine(FileNo, "03  " & S)
                            PrintLine(FileNo, "04  " & S)
                            PrintLine(FileNo, "05  " & S)
                        End If
                    Next J
                    ' The total row puts Ru(2) and Ru(3) under keys 03 and 05, the same keys that
                    ' hold nvili and caili in each layer row.
                    PrintLine(FileNo, "$0  PCL表B.PFM")
                    PrintLine(FileNo, "00  計")
                    PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                    PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))

                    ' Capacity detail per column. The branch order repeats the header order:
                    ' sheet-pile case first, then Siji_DasetuPtn groups 0/1, 2/5, 3, 4 and 6. A
                    ' pattern outside these gets no detail after the total row.
                    If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
                        ' Sheet-pile detail is written only when simaSw is 0. For any other simaSw
                        ' nothing follows the total row in this branch, whereas the pile branches
                        ' write a friction-pile note.
                        If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                            PrintLine(FileNo, "$0  PS鋼矢板Ru+.PFM")
                            PrintLine(FileNo, "30  " & Format(Yaita.Siji_Alfa, "0.0"))
                            PrintLine(FileNo, "40  " & Format(Yaita.Siji_Beta, "0.0"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Sntn_N, "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Hikn_N, "0.0"))
                            ' String.Format with {0,w:fmt} right-aligns the value in a field w
                            ' characters wide. For example, Sjsn_N 3.5 becomes " 3.50" in width 5.
                            PrintLine(FileNo, "04  " & String.Format("{0,5:0.00}", p_ru_uckm_nkbr(I, K).Sjsn_N))
                            PrintLine(FileNo, "60  " & String.Format("{0,7:0.00000}", p_ru_uckm_nkbr(I, K).Ap1m(1)))
                            PrintLine(FileNo, "50  " & String.Format("{0,7:0.000}", p_ru_uckm_nkbr(I, K).Ap(1)))
                            ' Siji_Yaita1Kankaku is written again in the sheet-pile weight form of
                            ' the weight section.
                            PrintLine(FileNo, "00  " & Format(Yaita.Siji_Yaita1Kankaku, "0.000"))
                            PrintLine(FileNo, "05  " & String.Format("{0,7:0.000}", p_ru_uckm_nkbr(I, K).U(1)))
                            PrintLine(FileNo, "06  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "07  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            ' Key 08 here is Ru(7). The driven-pile push-in form below uses Ru(5)
                            ' + Ru(6) under the same key.
                            PrintLine(FileNo, "08  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(I, K).Ru(7)))
                            ' The N1/N2 note is added only when Kui.Siji_N1N2Ptn is 0 and sw2 is
                            ' 0. The same test and text recur in both driven-pile branches below.
                            If Kui.Siji_N1N2Ptn = 0 And p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                PrintLine(FileNo, "$0  L2.pfm")
                                PrintLine(FileNo, "01      ※N$S1$Z,N$S2$Zと土層のN値に関連はありません")
                            End If
                        End If
                    ElseIf Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                        ' For driven patterns 0 and 1 with Kento方法 0, the push-in form (only when
                        ' simaSw is 0) and then the pull-out form are written. Any other Kento方法
                        ' goes to the Else branch, which uses separate tip and shaft forms.
                        If Jo.Kento方法 = 0 Then
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                ' The form name has two switches: K or H from KouzaiPtn, and 砂
                                ' when sw2 is 0 or 粘 otherwise. That gives four push-in forms.
                                If Kui.KouzaiPtn = 0 Then
                                    If p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                        PrintLine(FileNo, "$0  PS打込RuK+砂.PFM")
                                    Else
                                        PrintLine(FileNo, "$0  PS打込RuK+粘.PFM")
                                    End If
                                Else
                                    If p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                        PrintLine(FileNo, "$0  PS打込RuH+砂.PFM")
                                    Else
                                        PrintLine(FileNo, "$0  PS打込RuH+粘.PFM")
                                    End If
                                End If
                                PrintLine(FileNo, "99  )U")
                                ' BB(1) is written with five decimals in width 7. Ap(1) is written
                                ' twice: left-aligned in width 9 under key 01 and right-aligned in
                                ' width 9 under key 10.
                                PrintLine(FileNo, "00  " & String.Format("{0,7:0.00000}", p_ru_uckm_nkbr(I, K).BB(1)))
                                PrintLine(FileNo, "01  " & String.Format("{0,-9:0.000}", p_ru_uckm_nkbr(I, K).Ap(1)))
                                PrintLine(FileNo, "10  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(I, K).Ap(1)))
                                PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Sntn_N, "0.0"))
                                PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Hikn_N, "0.0"))
                                PrintLine(FileNo, "40  " & Format(p_ru_uckm_nkbr(I, K).Cp, "0.000"))
                                PrintLine(FileNo, "04  " & String.Format("{0,5:0.00}", p_ru_uckm_nkbr(I, K).Sjsn_N))
                                PrintLine(FileNo, "30  " & Format(p_ru_uckm_nkbr(I, K).Ualph, "0.00"))
                                PrintLine(FileNo, "05  " & String.Format("{0,7:0.000}", p_ru_uckm_nkbr(I, K).U(1)))
                                PrintLine(FileNo, "06  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                                PrintLine(FileNo, "07  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                                ' Key 08 is the sum Ru(5) + Ru(6). For example, 1200.5 and 300.25
                                ' give "1500.750", which gets one leading space in width 9.
                                PrintLine(FileNo, "08  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(I, K).Ru(5) + p_ru_uckm_nkbr(I, K).Ru(6)))
                                PrintLine(FileNo, "20  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                                PrintLine(FileNo, "21  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                                If Kui.Siji_N1N2Ptn = 0 And p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                    PrintLine(FileNo, "$0  L2.pfm")
                                    PrintLine(FileNo, "01      ※N$S1$Z,N$S2$Zと土層のN値に関連はありません")
                                End If
                            Else
                                '１の場合　摩擦杭　先端支持力はなし
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      極限支持力(押込)")
                                PrintLine(FileNo, "02      摩擦杭のため、極限支持力(引抜)と同じとなる")
                            End If

                            ' The pull-out form is written whether or not simaSw is 0. Friction
                            ' piles therefore still get the value that their note above refers to.
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PS打込RuK-.PFM")
                            Else
                                PrintLine(FileNo, "$0  PS打込RuH-.PFM")
                            End If
                            PrintLine(FileNo, "99  )U")

                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))

                            PrintLine(FileNo, "01  " & String.Format("{0,7:0.000}", p_ru_uckm_nkbr(I, K).U(1)))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            ' Pull-out writes Ru(6) alone where the push-in form wrote Ru(5) +
                            ' Ru(6). BB(1) above it has no field width, unlike in the push-in
                            ' form.
                            PrintLine(FileNo, "04  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(I, K).Ru(6)))
                            PrintLine(FileNo, "20  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "21  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))

                        Else
                            ' For Kento方法 other than 0, the tip (Rp) forms are written only when
                            ' simaSw is 0, and the shaft (Rf) form at the end is written for every
                            ' column.
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                If p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                    PrintLine(FileNo, "$0  PS打込Rp砂.PFM")
                                Else
                                    PrintLine(FileNo, "$0  PS打込Rp粘.PFM")
                                End If

                                ' Ualph gets its own form here and is written again under key 03
                                ' of the Rp form below.
                                PrintLine(FileNo, "$0  PS閉塞率単.pfm")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ualph, "0.00"))
                                If Kui.KouzaiPtn = 0 Then
                                    PrintLine(FileNo, "$0  PSAP単K.PFM")
                                Else
                                    PrintLine(FileNo, "$0  PSAP単H.PFM")
                                End If
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                                PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                                PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))


                                ' The PSN単 form with Sntn_N, Hikn_N and Sjsn_N is written only
                                ' when sw2 is 0. When sw2 is not 0, these N values do not appear
                                ' anywhere in this branch.
                                If p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                    PrintLine(FileNo, "$0  PSN単.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Sntn_N, "0.0"))
                                    PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Hikn_N, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Sjsn_N, "0.00"))
                                End If


                                If Kui.KouzaiPtn = 0 Then
                                    PrintLine(FileNo, "$0  PS周長単K.PFM")
                                Else
                                    PrintLine(FileNo, "$0  PS周長単H.PFM")
                                End If
                                ' Key 20 gives the symbol used on the perimeter form: U here and
                                ' in the other patterns, ψ in the pattern 3 branch.
                                PrintLine(FileNo, "20  U")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                                PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                                PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                                ' The Rp form starts with a literal chosen by sw2: 300 followed by
                                ' Sjsn_N when sw2 is 0, otherwise 6 followed by Cp. Keys 02 to 04
                                ' hold the same fields in both cases and end with Ru(5).
                                PrintLine(FileNo, "$0  PSRp単.PFM")
                                If p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                    PrintLine(FileNo, "00  300")
                                    PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Sjsn_N, "0.00"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                    PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ualph, "0.00"))
                                    PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(5), "0.000"))
                                Else
                                    PrintLine(FileNo, "00  6")
                                    PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Cp, "0.000"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                    PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ualph, "0.00"))
                                    PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(5), "0.000"))
                                End If
                                If Kui.Siji_N1N2Ptn = 0 And p_ru_uckm_nkbr(I, K).sw2 = 0 Then
                                    PrintLine(FileNo, "$0  L2.pfm")
                                    PrintLine(FileNo, "01      ※N$S1$Z,N$S2$Zと土層のN値に関連はありません")
                                End If
                            Else
                                ' When simaSw is not 0, the tip resistance is fixed text reading
                                ' 0.000 (kN), not a value taken from Ru(5).
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      先端抵抗力(摩擦杭のため0とする)")
                                PrintLine(FileNo, "02      R$Sp$Z =                                                         = 0.000     (kN)")
                            End If
                            ' The shaft form is written for every column in this branch and ends
                            ' with Ru(6).
                            PrintLine(FileNo, "$0  PSRf単.PFM")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))

                        End If
                    ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
                        '中堀り
                        'H29
                        '・最終打撃方式　砂層
                        '・セメントミルク噴出攪拌方式　砂層、砂礫層
                        '・コンクリート打設方式　良質な砂礫層、硬質粘性土層、砂層

                        If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                            ' CQd holds the labels for the current pattern. The index
                            ' Siji_NakahoriPtnH24 or Siji_NakahoriPtnH29 must lie between 0 and 5,
                            ' or the lookup throws. For pattern 5 only indices 0 to 3 carry text,
                            ' so 4 and 5 write an empty label after the colon.
                            Dim CQd(5) As String
                            If Kui.Siji_DasetuPtn = 2 Then
                                CQd(0) = "最終打撃方式"
                                CQd(1) = "セメントミルク噴出攪拌方式(砂層)"
                                CQd(2) = "セメントミルク噴出攪拌方式(砂礫層)"
                                CQd(3) = "コンクリート打設方式(砂礫層及び砂層)"
                                CQd(4) = "コンクリート打設方式(良質な砂礫層)"
                                CQd(5) = "コンクリート打設方式(硬質粘性土層)"
                                PrintLine(FileNo, "$0  L3.pfm")
                                PrintLine(FileNo, "01      q$Sd$Z : " & CQd(Kui.Siji_NakahoriPtnH24))

                            ElseIf Kui.Siji_DasetuPtn = 5 Then
                                CQd(0) = "最終打撃方式(先端粘性土層)"
                                CQd(1) = "最終打撃方式(先端砂層及び砂礫層)"
                                CQd(2) = "セメントミルク噴出攪拌方式(先端砂層)"
                                CQd(3) = "セメントミルク噴出攪拌方式(先端砂礫層)"
                                CQd(4) = ""
                                CQd(5) = ""
                                PrintLine(FileNo, "$0  L3.pfm")
                                PrintLine(FileNo, "01      q$Sd$Z : " & CQd(Kui.Siji_NakahoriPtnH29))
                            End If

                            ' The pattern 2 tip form depends on the H24 index. Index 0 uses 001A
                            ' with DivA. Indices 1 and 2 use 001BC with literals 150 and 200 under
                            ' key 10. Indices 3 and 4 use 001DE with only Ru(0), and 5 uses 001F
                            ' with Qu. An index outside 0 to 5 has already failed at the CQd
                            ' lookup.
                            If Kui.Siji_DasetuPtn = 2 Then
                                If Kui.Siji_NakahoriPtnH24 = 0 Then
                                    PrintLine(FileNo, "$0  PS中堀001A.pfm")
                                    PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).DivA, "0.00"))
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                ElseIf Kui.Siji_NakahoriPtnH24 = 1 Then
                                    PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                    PrintLine(FileNo, "10  150")
                                ElseIf Kui.Siji_NakahoriPtnH24 = 2 Then
                                    PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                    PrintLine(FileNo, "10  200")
                                ElseIf Kui.Siji_NakahoriPtnH24 = 3 Or Kui.Siji_NakahoriPtnH24 = 4 Then
                                    'コンクリート　砂礫層及び砂層,良質な砂礫層
                                    PrintLine(FileNo, "$0  PS中堀001DE.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                ElseIf Kui.Siji_NakahoriPtnH24 = 5 Then
                                    'コンクリート　硬質粘性土層
                                    PrintLine(FileNo, "$0  PS中堀001F.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Qu, "0.00"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                End If
                            ElseIf Kui.Siji_DasetuPtn = 5 Then
                                ' Pattern 5 uses the 001BC form for every H29 index from 0 to 3.
                                ' The cases differ only in the literal under key 10: 90, 130, 220
                                ' and 250. Any other index writes no tip form.
                                If Kui.Siji_NakahoriPtnH29 = 0 Then
                                    '最終打撃方式(先端粘性土層)
                                    PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                    PrintLine(FileNo, "10  90")
                                ElseIf Kui.Siji_NakahoriPtnH29 = 1 Then
                                    '最終打撃方式(先端砂層及び砂礫層)
                                    PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                    PrintLine(FileNo, "10  130")
                                ElseIf Kui.Siji_NakahoriPtnH29 = 2 Then
                                    PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                    'H29のセメントミルクの路盤の式
                                    PrintLine(FileNo, "10  220")
                                ElseIf Kui.Siji_NakahoriPtnH29 = 3 Then
                                    PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                                    PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                    PrintLine(FileNo, "10  250")
                                End If
                            End If

                            ' Area and perimeter forms follow for both patterns, still only when
                            ' simaSw is 0. Both take BB(1), HH(1) and HB(1) and differ only in
                            ' their result under key 01: Ap(1) or U(1).
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PSAP単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PSAP単H.PFM")
                            End If
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))

                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PS周長単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PS周長単H.PFM")
                            End If
                            PrintLine(FileNo, "20  U")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                        End If

                        ' The push-in formula text for patterns 2 and 5 is a literal with the 0.8
                        ' factor. It does not change with the H24 or H29 choice; only the values
                        ' written under it do.
                        If Jo.Kento方法 = 0 Then
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                PrintLine(FileNo, "$0  PS中堀Ru+.PFM")
                                PrintLine(FileNo, "10  R$Su$Z = q$Sd$ZA$Sp$Z + U(Σ2N$Si$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                                PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                                PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                                ' Key 05 is Ru(5) + Ru(6), the same sum as key 08 of the
                                ' driven-pile form, but written as plain 0.000 with no field
                                ' width.
                                PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(5) + p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                            Else
                                '１の場合　摩擦杭　先端支持力はなし
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      極限支持力(押込)")
                                PrintLine(FileNo, "02      摩擦杭のため、極限支持力(引抜)と同じとなる")
                            End If
                            ' When Kento方法 is 0, the pull-out form is written for every column,
                            ' friction piles included.
                            PrintLine(FileNo, "$0  PS中堀Ru-.PFM")
                            PrintLine(FileNo, "10  R$Su$Z =  U(Σ2N$Si$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)")
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        Else
                            ' For Kento方法 other than 0, the Rp and Rf forms replace the push and
                            ' pull forms, with the same friction-pile text as the driven branch.
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                PrintLine(FileNo, "$0  PS中堀Rp.PFM")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(5), "0.000"))
                            Else
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      先端抵抗力(摩擦杭のため0とする)")
                                PrintLine(FileNo, "02      R$Sp$Z =                                                         = 0.000     (kN)")
                            End If
                            PrintLine(FileNo, "$0  PS中堀Rf.PFM")
                            PrintLine(FileNo, "10  R$Sf$Z =  U(Σ2N$Si$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)")
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        End If

                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                        'プレボーリング
                        If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                            ' Pattern 3 writes the same forms whatever Kento方法 is. For simaSw 0 it
                            ' writes the area form, the perimeter form with symbol ψ, the η-N form
                            ' and the push-in form with the literal 200. The pull-out form after
                            ' the If is written for every column.
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PSAP単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PSAP単H.PFM")
                            End If
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PS周長単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PS周長単H.PFM")
                            End If
                            PrintLine(FileNo, "20  ψ")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            'プレボーリング杭周面
                            PrintLine(FileNo, "$0  PS埋込ηN.PFM")
                            ' η and AveN are written twice: in the η-N form and again under keys
                            ' 01 and 02 of the push-in form.
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).η, "0.00"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                            PrintLine(FileNo, "$0  PS埋込Ru+.PFM")
                            PrintLine(FileNo, "00  200")
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).η, "0.00"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "06  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            ' Key 07 holds the push-in total Ru(5) + Ru(6), and key 08 holds Ru(6)
                            ' alone.
                            PrintLine(FileNo, "07  " & Format(p_ru_uckm_nkbr(I, K).Ru(5) + p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                            PrintLine(FileNo, "08  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        Else
                            '１の場合　摩擦杭　先端支持力はなし
                            PrintLine(FileNo, "$0  L3.PFM")
                            PrintLine(FileNo, "01      極限支持力(押込)")
                            PrintLine(FileNo, "02      摩擦杭のため、極限支持力(引抜)と同じとなる")
                        End If

                        ' The pattern 3 pull-out form reuses Ru(2), Ru(3), U(1) and Ru(6) under
                        ' the same keys as the push-in form.
                        PrintLine(FileNo, "$0  PS埋込Ru-.PFM")
                        PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                        PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                        PrintLine(FileNo, "06  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                        PrintLine(FileNo, "08  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))

                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                        ' Pattern 4 follows the layout of patterns 2 and 5 but writes its own L1
                        ' line first. It uses the 001BC form with the literal 60 under key 10 and
                        ' has no H24 or H29 label line.
                        If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                            PrintLine(FileNo, "$0  L1.pfm")
                            PrintLine(FileNo, "$0  PS中堀001BC.pfm")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).AveN, "0.0"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                            PrintLine(FileNo, "10  60")
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PSAP単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PSAP単H.PFM")
                            End If
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PS周長単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PS周長単H.PFM")
                            End If
                            PrintLine(FileNo, "20  U")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                        End If

                        ' These formula strings use the factors 2N and 8N, matching the caption
                        ' written for pattern 4 in the layer-table header.
                        If Jo.Kento方法 = 0 Then
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                PrintLine(FileNo, "$0  PS中堀Ru+.PFM")
                                PrintLine(FileNo, "10  R$Su$Z = q$Sd$ZA$Sp$Z + U(Σ2N$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)")

                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                                PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                                PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                                PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(5) + p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                            Else
                                '１の場合　摩擦杭　先端支持力はなし
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      極限支持力(押込)")
                                PrintLine(FileNo, "02      摩擦杭のため、極限支持力(引抜)と同じとなる")
                            End If
                            PrintLine(FileNo, "$0  PS中堀Ru-.PFM")
                            PrintLine(FileNo, "10  R$Su$Z =  U(Σ2N$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)")

                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        Else
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                PrintLine(FileNo, "$0  PS中堀Rp.PFM")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(5), "0.000"))
                            Else
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      先端抵抗力(摩擦杭のため0とする)")
                                PrintLine(FileNo, "02      R$Sp$Z =                                                         = 0.000     (kN)")
                            End If
                            PrintLine(FileNo, "$0  PS中堀Rf.PFM")
                            PrintLine(FileNo, "10  R$Sf$Z =  U(Σ2N$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)")
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        End If

                    ElseIf Kui.Siji_DasetuPtn = 6 Then
                        ' Pattern 6 writes the PSqd4500 form with no keyed values, then the area
                        ' and perimeter forms like the other patterns.
                        If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                            PrintLine(FileNo, "$0  L1.pfm")
                            PrintLine(FileNo, "$0  PSqd4500.PFM")
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PSAP単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PSAP単H.PFM")
                            End If
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FileNo, "$0  PS周長単K.PFM")
                            Else
                                PrintLine(FileNo, "$0  PS周長単H.PFM")
                            End If
                            PrintLine(FileNo, "20  U")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).BB(1), "0.00000"))
                            PrintLine(FileNo, "10  " & Format(p_ru_uckm_nkbr(I, K).HH(1), "0.00000"))
                            PrintLine(FileNo, "11  " & Format(p_ru_uckm_nkbr(I, K).HB(1), "0.00000"))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                        End If

                        If Jo.Kento方法 = 0 Then
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                PrintLine(FileNo, "$0  PS中堀Ru+.PFM")
                                ' The formula text offers 6N or C for the second sum, matching the
                                ' three captions of the HE header written for pattern 6.
                                PrintLine(FileNo, "10  R$Su$Z=q$Sd$ZA$Sp$Z+U(Σ5N$Ssi$ZL$Si$Z+Σ6N$Sci$ZL$Si$ZまたはΣC$Sai$ZL$Si$Z)")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                                PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                                PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                                PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(5) + p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                            Else
                                '１の場合　摩擦杭　先端支持力はなし
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      極限支持力(押込)")
                                PrintLine(FileNo, "02      摩擦杭のため、極限支持力(引抜)と同じとなる")
                            End If

                            PrintLine(FileNo, "$0  PS中堀Ru-.PFM")
                            PrintLine(FileNo, "10  R$Su$Z = U(Σ5N$Ssi$ZL$Si$Z + Σ6N$Sci$ZL$Si$ZまたはΣC$Sai$ZL$Si$Z)")

                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        Else
                            If p_ru_uckm_nkbr(I, K).simaSw = 0 Then
                                PrintLine(FileNo, "$0  PS中堀Rp.PFM")
                                PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(I, K).Ru(0), "0.0"))
                                PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).Ap(1), "0.000"))
                                PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(I, K).Ru(5), "0.000"))
                            Else
                                PrintLine(FileNo, "$0  L3.PFM")
                                PrintLine(FileNo, "01      先端抵抗力(摩擦杭のため0とする)")
                                PrintLine(FileNo, "02      R$Sp$Z =                                                         = 0.000     (kN)")
                            End If
                            PrintLine(FileNo, "$0  PS中堀Rf.PFM")
                            PrintLine(FileNo, "10  R$Sf$Z = U(Σ5N$Ssi$ZL$Si$Z + Σ6N$Sci$ZL$Si$ZまたはΣC$Sai$ZL$Si$Z)")
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(I, K).U(1), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(I, K).Ru(2), "0.0"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(I, K).Ru(3), "0.0"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(I, K).Ru(6), "0.000"))
                        End If
                    End If
                Next K
            End If
            ' The loop covers state indices 0, 1 and 2, the three entries of JouStr.
            Ikenti_Kui += 1
        Loop Until Ikenti_Kui > 2
        ' The weight section is written only when Kui.Siji_KuiWInputSw is 0. Its heading follows
        ' Siji_KuiWAutoSW: 0 means before corrosion and 1 after corrosion, both without buoyancy.
        ' 2 means with buoyancy before corrosion, and any other value with buoyancy after
        ' corrosion.
        If Kui.Siji_KuiWInputSw = 0 Then
            If Kui.Siji_KuiWAutoSW = 0 Then
                PrintLine(FileNo, "$M1 杭重量の算定(腐食前)")
            ElseIf Kui.Siji_KuiWAutoSW = 1 Then
                PrintLine(FileNo, "$M1 杭重量の算定(腐食後)")
            ElseIf Kui.Siji_KuiWAutoSW = 2 Then
                PrintLine(FileNo, "$M1 浮力を考慮した杭重量の算定(腐食前)")
            Else
                PrintLine(FileNo, "$M1 浮力を考慮した杭重量の算定(腐食後)")
            End If
            PrintLine(FileNo, "$1  L1.pfm")
            ' Nzero is reused as the first-item flag. The first active case gets no L1 line before
            ' its heading, and each later one gets $0 L1.
            Nzero = 0
            ' K runs over the ten Kento entries, and a non-zero Sw marks an active case. K is used
            ' directly as the first index of p_ru_uckm_nkbr, just as in the check section, whereas
            ' the detail section used the case returned by Get_Jou.
            For K = 0 To 9
                If Kento(K).Sw <> 0 Then
                    If Nzero = 0 Then
                        Nzero = 1
                    Else
                        PrintLine(FileNo, "$0  L1.pfm")
                    End If
                    PrintLine(FileNo, "$M2 " & Kento(K).Name)
                    For J = 0 To Kui.RetuN - 1

                        ' The number is KuiWSouN + 4, summed before it is appended. For example, 3
                        ' weight segments write $R  7.
                        PrintLine(FileNo, "$R  " & 2 + p_ru_uckm_nkbr(K, J).KuiWSouN + 1 + 1)

                        If KuidanNo(J) <> "" Then
                            PrintLine(FileNo, "$0  L2.pfm")
                            ' When Siji_KuiWAutoSW is neither 0 nor 1, the label line adds the
                            ' water level from KyoComFunc.GetFDL(K, 7 + J), with three decimals
                            ' and m. Column J reads slot 7 + J. A blank label writes L1 instead,
                            ' so the water level is not shown in that case.
                            If Kui.Siji_KuiWAutoSW = 0 Or Kui.Siji_KuiWAutoSW = 1 Then
                                PrintLine(FileNo, "01   " & KuidanNo(J))
                            Else
                                PrintLine(FileNo, "01   " & KuidanNo(J) & "  浮力水位 = " & Format(KyoComFunc.GetFDL(K, 7 + J), "0.000") & "m")

                            End If
                        Else
                            PrintLine(FileNo, "$0  L1.pfm")
                        End If
                        PrintLine(FileNo, "$0  PS杭WH.PFM")
                        ' One row per weight segment M, numbered from 1, with KuiWG, KuiWA, KuiWL
                        ' and KuiWGAL under keys 01 to 04. KuiWA uses five decimals and the others
                        ' three.
                        For M = 0 To p_ru_uckm_nkbr(K, J).KuiWSouN - 1
                            PrintLine(FileNo, "$0  PS杭WB.PFM")
                            PrintLine(FileNo, "00  " & CStr(M + 1))
                            PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(K, J).KuiWG(M), "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(K, J).KuiWA(M), "0.00000"))
                            PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(K, J).KuiWL(M), "0.000"))
                            PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(K, J).KuiWGAL(M), "0.000"))
                        Next M
                        ' The total row writes KuiWSumLCheck under key 03 and KuiWSumW1m under key
                        ' 04, leaving keys 01 and 02 empty.
                        PrintLine(FileNo, "$0  PS杭WB.PFM")
                        PrintLine(FileNo, "00  計")
                        PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(K, J).KuiWSumLCheck, "0.000"))
                        PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(K, J).KuiWSumW1m, "0.000"))
                        '矢板式横杭の場合追加
                        If Jo.KisoPtn = 2 Then
                            ' This test checks only Jo.KisoPtn, not Yaita.Keisiki, so the
                            ' sheet-pile weight form is written for every KisoPtn 2 run, including
                            ' Keisiki 2. It takes KuiWSumW1m and Siji_Yaita1Kankaku and writes
                            ' KuiWSumW.
                            PrintLine(FileNo, "$0  PS鋼矢板W.PFM")
                            PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(K, J).KuiWSumW1m, "0.000"))
                            PrintLine(FileNo, "01  " & Format(Yaita.Siji_Yaita1Kankaku, "0.000"))
                            PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(K, J).KuiWSumW, "0.000"))
                        End If
                    Next J
                End If
            Next K
        End If


        '支持力の照査
        PrintLine(FileNo, "$M1 支持力の照査")
        ' $1 L0 opens the check section. Each active case below then starts with its own count
        ' line, an L1 line and a heading.
        PrintLine(FileNo, "$1  L0.pfm")

        ' One check table per active Kento entry, with K again as the first index of
        ' p_ru_uckm_nkbr.
        For K = 0 To 9
            If Kento(K).Sw <> 0 Then
                Dim Sw_uketori As Integer = 0
                '２ー２：打込式閉塞機能付鋼管杭の場合の受取値
                If Jo.Kento方法 = 1 And Kento(K).Jou = 1 And C型S型計算from鋼管式C__.KuiChk() = 1 Then
                    Sw_uketori = 1
                End If

                ' Flg_Sigma2 is set to 1 before it is read, so the tagging branch below always
                ' runs. Every column gets 支持杭 when simaSw is 0 and 摩擦杭 otherwise.
                Dim Flg_Sigma2 As Integer = 0
                Flg_Sigma2 = 1

                ' The number is 5 + 2·RetuN + 2, summed before it is appended. For example, two
                ' columns give $R  11.
                PrintLine(FileNo, "$R  " & 5 + Kui.RetuN * 2 + 1 + 1)
                PrintLine(FileNo, "$0  L1.pfm")
                PrintLine(FileNo, "$M2 " & Kento(K).Name)

                PrintLine(FileNo, "$0  L1.pfm")
                ' KuiKind has six slots, the same limit on Kui.RetuN as KuidanNo.
                Dim KuiKind(5) As String
                For M = 0 To Kui.RetuN - 1
                    KuiKind(M) = ""
                    If Flg_Sigma2 = 1 Then
                        If p_ru_uckm_nkbr(K, M).simaSw = 0 Then
                            KuiKind(M) = "(支持杭)"
                        Else
                            KuiKind(M) = "(摩擦杭)"
                        End If
                    End If
                Next M
                For M = 0 To Kui.RetuN - 1
                    If Sw_uketori = 0 Then
                        ' The cell under key 10 joins the column label and the tag. With a blank
                        ' label it holds only the tag, for example (支持杭).
                        PrintLine(FileNo, "$0  PSijiW1.PFM")
                        PrintLine(FileNo, "10  " & KuidanNo(M) & KuiKind(M))
                        PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(K, M).KuiWSumW, "0.000"))
                    Else
                        PrintLine(FileNo, "$0  PSijiWG.PFM")
                        PrintLine(FileNo, "10  " & KuidanNo(M) & KuiKind(M))
                        PrintLine(FileNo, "00  " & Format(p_ru_uckm_nkbr(K, M).KuiWSumW, "0.000"))
                        PrintLine(FileNo, "01  " & Format(p_ru_uckm_nkbr(K, M).Nd1, "0.000"))
                        PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(K, M).gsec, "0.00"))
                        PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(K, M).Nd2, "0.000"))
                    End If
                Next M
                PrintLine(FileNo, "$0  L1.pfm")
                ' The table header uses the same priority as the formula pages. The sheet-pile
                ' case comes first, then Kento方法 0 (HD for pattern 3, HA otherwise), 1 or 2. A
                ' Kento方法 outside 0 to 2, without the sheet-pile case, writes no header.
                If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
                    PrintLine(FileNo, "$0  PSHnt表安HA.PFM")
                ElseIf Jo.Kento方法 = 0 Then
                    If Kui.Siji_DasetuPtn = 3 Then
                        PrintLine(FileNo, "$0  PSHnt表安HD.PFM")
                    Else
                        PrintLine(FileNo, "$0  PSHnt表安HA.PFM")
                    End If
                ElseIf Jo.Kento方法 = 1 Then
                    PrintLine(FileNo, "$0  PSHnt表部19H.PFM")
                ElseIf Jo.Kento方法 = 2 Then
                    PrintLine(FileNo, "$0  PSHnt表部30H.PFM")
                End If
                ' Row form: Kento方法 2 uses the 30B row unless the sheet-pile case applies. A
                ' Kento方法 outside 0 to 2, without the sheet-pile case, names no row form but still
                ' writes the keyed values.
                For M = 0 To Kui.RetuN - 1
                    If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
                        PrintLine(FileNo, "$0  PSHnt表安B.PFM")
                    ElseIf Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                        PrintLine(FileNo, "$0  PSHnt表安B.PFM")
                    ElseIf Jo.Kento方法 = 2 Then
                        PrintLine(FileNo, "$0  PSHnt表部30B.PFM")
                    End If
                    PrintLine(FileNo, "00  " & KuidanNo(M))
                    ' An sw1 of 0 labels the row 押込, and any other value labels it 引抜.
                    If p_ru_uckm_nkbr(K, M).sw1 = 0 Then
                        PrintLine(FileNo, "01  押込")
                    Else
                        PrintLine(FileNo, "01  引抜")
                    End If
                    ' Keys 02 to 07 hold, in order, Ru(7), F, Ru(8), Nd2, Ru(11) and the absolute
                    ' value of N_W.
                    PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(K, M).Ru(7), "0.000"))
                    PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(K, M).F, "0.00"))
                    PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(K, M).Ru(8), "0.000"))
                    PrintLine(FileNo, "05  " & Format(p_ru_uckm_nkbr(K, M).Nd2, "0.000"))
                    PrintLine(FileNo, "06  " & Format(p_ru_uckm_nkbr(K, M).Ru(11), "0.000"))
                    PrintLine(FileNo, "07  " & Format(Math.Abs(p_ru_uckm_nkbr(K, M).N_W), "0.000"))
                    ' The empty first branch keeps the sheet-pile case out of the Kento方法 2 lines,
                    ' even when Kento方法 is 2.
                    If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
                    ElseIf Jo.Kento方法 = 2 Then
                        ' For Kento方法 2, keys 02, 03, 07 and 04 are written a second time in the
                        ' same row, with Rd, MM, the absolute value of Sd and mS_R. The earlier
                        ' lines for those keys stay in the file before them.
                        PrintLine(FileNo, "02  " & Format(p_ru_uckm_nkbr(K, M).Rd, "0.000"))
                        PrintLine(FileNo, "03  " & Format(p_ru_uckm_nkbr(K, M).MM, "0.00"))
                        PrintLine(FileNo, "07  " & Format(Math.Abs(p_ru_uckm_nkbr(K, M).Sd), "0.000"))
                        PrintLine(FileNo, "04  " & Format(p_ru_uckm_nkbr(K, M).mS_R, "0.000"))
                    End If
                    ' An Hnt of 0 marks the row OUT, and any other value gives OK.
                    If p_ru_uckm_nkbr(K, M).Hnt = 0 Then
                        PrintLine(FileNo, "08  OUT")
                    Else
                        PrintLine(FileNo, "08  OK")
                    End If
                Next M
            End If
        Next K
        ' The file is closed only here, after all sections have been written, and the return value
        ' 0 is set after closing.
        FileClose(FileNo)
        Prn支持力 = 0
    End Function

End Module
