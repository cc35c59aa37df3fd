Partial Module PrnKui
    ''' <summary>
    ''' 杭の算定の検討条件(杭諸元・各層の杭諸元・地盤反力バネ係数・Kc/Ks・検討条件図)。Prn矢板の算定と同じ形：
    ''' DNFlg = 1 のとき最初の見出しを書いて 0 に戻す。戻り値は 0。
    ''' </summary>
    Public Function Prn杭の算定New(ByVal FNumPdt As Integer, ByVal KNo As Integer, ByRef DNFlg As Integer) As Integer
        ' Kento(KNo).Jou indexes both the three-entry moji label array and the second index of
        ' BubunKui, so it must be 0, 1 or 2.
        Dim x As Integer = Kento(KNo).Jou
        Dim i, j, k, c As Integer
        Dim moji() As String = {"常時", "地震時", "異常時"}
        Dim RetuNam(5) As String
        For i = 0 To 5
            ' Layer and spring tables label a column by RetuNam(i), which holds six entries, so
            ' these tables support at most six columns. CalPtn 2, 3 and 4 leave every label blank.
            If Kui.CalPtn = 2 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then RetuNam(i) = "" Else RetuNam(i) = CStr(i + 1) & "列目"
        Next
        Dim ZaiNam() As String = {"SKK400", "SKK490", "SM490Y相当", "SM570相当"}
        ' ZaiNam is indexed by Kui.KuiPtn1 and Kui.KuiPtn2, so those values must stay in the range
        ' 0 to 3.
        If Kui.KouzaiPtn <> 0 Then ZaiNam = New String() {"SHK400M", "SHK490M", "SM490Y相当", "SM570相当"}

        ' Only the first call, with DNFlg = 1, writes the section heading. The call then resets
        ' DNFlg, so later calls with the same variable start with the $1 prefix instead.
        If DNFlg = 1 Then
            PrintLine(FNumPdt, "$N0 ---杭の算定---")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$M0 杭の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, "$0  L1.pfm")
            DNFlg = 0
        Else
            PrintLine(FNumPdt, "$M0 杭の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, "$1  L1.pfm")
        End If
        '検討条件
        PrintLine(FNumPdt, "$M1 検討条件")
        PrintLine(FNumPdt, "$0  L1.pfm")

        '杭諸元(腐食前)：1表5列まで、項目 n の欄番号は n + 20×列
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00    杭諸元(腐食前)")
        Dim TugiFlg As Integer = TugiteUmuA()
        Dim PfmName() As String = {"K諸元表A.pfm", "K諸元表B.pfm"}
        ' Each table holds at most five columns, and PfmName has only two templates, so RetuN
        ' above 10 would index past it. RetuN = 7 gives t = 0 with five columns and t = 1 with
        ' RNum = 2.
        For t As Integer = 0 To (Kui.RetuN - 1) \ 5
            Dim RNum As Integer = Math.Min(Kui.RetuN - 5 * t, 5)
            If t > 0 Then PrintLine(FNumPdt, "$0  L1.pfm")
            ' The template is generated for this exact column count before the $0 line refers to
            ' it.
            Call Make杭諸元表pfm(Kui.KouzaiPtn, TugiFlg, RNum, Kyo_PATH & "\" & PfmName(t))
            PrintLine(FNumPdt, "$0  " & PfmName(t))
            For c = 0 To RNum - 1
                i = 5 * t + c
                ' The third argument is 0 here, for the table before corrosion, and 1 in the
                ' tables after corrosion.
                Dim Dan As Kyo構造体.KuiDanmenPara = KuiDanmenCal(KNo, i, 0)
                Dim v As New List(Of String)
                v.Add(CStr(i + 1) & "列目")
                If Kui.KouzaiPtn = 0 Then
                    ' Sizes held in m are printed in mm. An outer diameter of 0.6 prints as 600.0.
                    v.Add(Format(Kui.K_GaikeiValue(i) * 1000, "0.0"))
                    v.Add(Format(Kui.K_Atusa1Value(i) * 1000, "0.0"))
                Else
                    v.Add(Format(Kui.H_Takasa(i) * 1000, "0.0"))
                    v.Add(Format(Kui.H_Haba(i) * 1000, "0.0"))
                    v.Add(Format(Kui.H_Web(i) * 1000, "0.0"))
                    v.Add(Format(Kui.H_Flange(i) * 1000, "0.0"))
                End If
                v.Add(ZaiNam(Kui.KuiPtn1(i)))
                v.Add(Format(Kui.fnlKuiChou(i), "0.000"))
                v.Add(Format(Kui.fnlKeisyakaku(i), "0.000"))
                If KuiSyogen_InputSw = 0 Then
                    v.Add(Format(Dan.a(0) * 10000, "0.0"))
                    v.Add(Format(Dan.I_(0) * 10 ^ 8, "0"))
                    v.Add(Format(Dan.Zz(0) * 10 ^ 6, "0"))
                End If
                v.Add(Format(Kui.YoungKui(i), "0.0"))
                If KuiSyogen_InputSw <> 0 Then
                    v.Add(CStr(KuiSyogen_Input(i).NN))
                ElseIf TugiFlg = 1 Then
                    '継手以深：継手位置、材質(鋼管は厚さ・A・I・Zも)
                    Dim m As Integer = Array.IndexOf(Dan.TugiTeFlg, 1)
                    ' The values below the joint come from the first section flagged in
                    ' Dan.TugiTeFlg. A column without a joint gets "---" in place of each of those
                    ' values: six for pipes and two for H-sections. This keeps the field numbers
                    ' lined up across columns.
                    If TugiteUmu1(i) = 1 And m >= 0 Then
                        v.Add(Format(Kui.Tugiteiti(i), "0.000"))
                        v.Add(ZaiNam(Kui.KuiPtn2(i)))
                        If Kui.KouzaiPtn = 0 Then
                            v.Add(Format(Kui.K_Atusa2Value(i) * 1000, "0.0"))
                            v.Add(Format(Dan.a(m) * 10000, "0.0"))
                            v.Add(Format(Dan.I_(m) * 10 ^ 8, "0"))
                            v.Add(Format(Dan.Zz(m) * 10 ^ 6, "0"))
                        End If
                    Else
                        For k = 1 To If(Kui.KouzaiPtn = 0, 6, 2)
                            v.Add("---")
                        Next
                    End If
                End If
                For k = 0 To v.Count - 1
                    ' Each column gets a block of 20 field numbers. Column c = 1, item 3 becomes
                    ' field 23.
                    PrintLine(FNumPdt, Format(k + 20 * c, "00  ") & v(k))
                Next
            Next
        Next

        '各層での杭諸元(腐食後)
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00    各層での杭諸元(腐食後)")
        For i = 0 To Kui.RetuN - 1
            Dim Dan As Kyo構造体.KuiDanmenPara = KuiDanmenCal(KNo, i, 1)
            ' The $R row count equals SouN + 2, for the header, the title and one row per layer.
            ' It must change whenever those rows change.
            PrintLine(FNumPdt, "$R  " & (Dan.SouN + 2))
            PrintLine(FNumPdt, "$0  KUI_H002DH.PFM")
            PrintLine(FNumPdt, "00  " & RetuNam(i) & "[" & moji(x) & "]")
            For j = 0 To Dan.SouN - 1
                PrintLine(FNumPdt, "$0  KUI_H002DB.PFM")
                ' The width-8 format prints a leading + or −, and zero prints with no sign.
                PrintLine(FNumPdt, "00  " + CStr(j + 1) + "層" + "(" + String.Format("{0,8:+0.000;-0.000;0.000}", Dan.Lv上限(j)) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", Dan.Lv下限(j)) + ")")
                PrintLine(FNumPdt, "01  " + Format(Dan.l(j), "0.000"))
                PrintLine(FNumPdt, "02  " + Format(Dan.FSiro(j), "0.0"))
                PrintLine(FNumPdt, "03  " + Format(Dan.a(j) * 10000, "0.0"))
                PrintLine(FNumPdt, "04  " + Format(Dan.I_(j) * 10 ^ 8, "0"))
                PrintLine(FNumPdt, "05  " + Format(Dan.Zz(j) * 10 ^ 6, "0"))
                If Kui.KouzaiPtn = 0 Then
                    PrintLine(FNumPdt, "06  " + Format(Dan.d(j) * 1000, "0.0"))
                Else
                    PrintLine(FNumPdt, "06  ---")
                End If
            Next
        Next

        '各層での地盤反力バネ係数
        If Not (Kui.CalPtn = 3 Or Kui.CalPtn = 4) Then
            ' Dan.KhSw selects the method label. Index 0 is blank, and values above 7 would
            ' overflow the array.
            Dim sTHETKH() As String = {"", "Kh直接入力", "Kh=1500N", "横山の図", "N値→Kh(道示)", "E$S0$Z→Kh(道示)", "q$Su$Z→N値→Kh", "Kh=3910N$U0.733$Z"}
            Dim mojiMATA As Integer = If(Jo.Kento方法 = 1, 1, 0)
            For i = 0 To Kui.RetuN - 1
                Dim Dan As Kyo構造体.KuiDanmenPara = KuiDanmenCal(KNo, i, 1)
                Dim Keisya As Integer = If(Math.Abs(Kui.fnlKeisyakaku(i)) > 0.0001, 1, 0)
                ' The row count adds 2 for the first column's title lines and 1 when the
                ' inclination note follows. Layers skipped below still count.
                PrintLine(FNumPdt, "$R  " & (If(i = 0, 2, 0) + 2 + Keisya + Dan.SouN))
                If i = 0 Then
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00   各層での地盤反力バネ係数(腐食後)")
                End If
                PrintLine(FNumPdt, "$0  L1.pfm")
                ' The header template and its three fields are written once under the $0 prefix
                ' and again under $H.
                For Each hd As String In {"$0", "$H"}
                    PrintLine(FNumPdt, hd & "  KUI_H002EH" & CStr(mojiMATA) & ".PFM")
                    PrintLine(FNumPdt, "00  " & RetuNam(i) & moji(x))
                    PrintLine(FNumPdt, "01  " & Format(BubunKui(3, x), "0.00"))
                Next
                For k = 0 To Dan.SouN - 1
                    ' Layers whose Khk is below 0.001 are left out of the table.
                    If Dan.Khk(k) >= 0.001 Then
                        PrintLine(FNumPdt, "$0  KUI_H002EB" & mojiMATA & ".PFM")
                        PrintLine(FNumPdt, "00  " + CStr(k + 1) + "層" + "(" + String.Format("{0,8:+0.000;-0.000;0.000}", Dan.Lv上限(k)) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", Dan.Lv下限(k)) + ")")
                        PrintLine(FNumPdt, "01  " + sTHETKH(Dan.KhSw(k)))
                        ' Method 6 with an N value below 0.01 prints three decimals, so small
                        ' values do not print as 0.0.
                        PrintLine(FNumPdt, "02  " + Format(Dan.nnS(k), If(Dan.KhSw(k) = 6 And Dan.nn(k) < 0.01, "0.000", "0.0")))
                        PrintLine(FNumPdt, "03  " + If(Dan.KhSw(k) = 5, Format(Dan.ee(k), "0.0"), "---"))
                        PrintLine(FNumPdt, "04  " + Format(Dan.Khk(k), "0.0"))
                        PrintLine(FNumPdt, "05  " + Format(Dan.Khd(k), "0.0"))
                    End If
                Next
                PrintLine(FNumPdt, "$H  ")
                If Keisya = 1 Then '傾斜の補正
                    Dim txt() As String = {"Kh' = Kh(-0.051θ + 0.71)", "Kh' = Kh(-0.039θ + 0.95)", "Kh' = Kh(-0.034θ + 1.00)", "Kh' = Kh(-0.026θ + 1.00)", "Kh' = Kh(-0.024θ + 0.98)", "Kh' = Kh(-0.017θ + 0.84)"}
                    ' The inclination sign is reversed when Hou = 0.
                    Dim rad As Double = If(Kento(KNo).Hou = 0, -Kui.fnlKeisyakaku(i), Kui.fnlKeisyakaku(i))
                    Dim sekisaku As Integer = 5
                    ' sekisaku is the first k where θ ≤ −20 + 10k, and 5 when θ is above 20. θ = 5
                    ' fails at −20, −10 and 0, passes at 10, and picks txt(3).
                    For k = 0 To 4
                        If rad <= -20 + 10 * k Then sekisaku = k : Exit For
                    Next
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  杭の傾斜によるKhの補正  θ = " & Format(rad, "0.000°") & " " & txt(sekisaku))
                End If
            Next
        Else
            '横抵抗定数(Kc/Ks)：1列目、CS(0)
            PrintLine(FNumPdt, "$M1 横抵抗定数の算出(" & If(Kui.CalPtn = 3, "Kc", "Ks") & ")")
            PrintLine(FNumPdt, "$1  L1.pfm")
            If Kui.CalPtn = 3 And Kui.KcPtn = 1 Then
                PrintLine(FNumPdt, "$0  L2.PFM")
                PrintLine(FNumPdt, "00       横抵抗定数は次式により求める")
                PrintLine(FNumPdt, "01       K$Sc$Z = 540･N$U0.648$Z")
            ElseIf Kui.CalPtn = 4 And Kui.KsPtn = 1 Then
                PrintLine(FNumPdt, "$0  L3.PFM")
                PrintLine(FNumPdt, "00       横抵抗定数は次式により求める")
                PrintLine(FNumPdt, "01                _")
                PrintLine(FNumPdt, "02       K$Ss$Z = 592･N$U0.654$Z")
            End If
            ' Only column 0 is reported: c = 0 before corrosion and c = 1 after, each read from
            ' CS(0).
            For c = 0 To 1
                Dim Dan As Kyo構造体.KuiDanmenPara = KuiDanmenCal(KNo, 0, c)
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  KUI_H002FH.PFM")
                PrintLine(FNumPdt, "10  " & If(c = 0, "腐食前", "腐食後"))
                If Kui.CalPtn = 3 Then
                    For Each s As String In {"00  K$Sc$Z", "01  K$Sc$Z･D", "02  kN/m$U2.5$Z", "03  kN/m$U1.5$Z", "04  N値"}
                        PrintLine(FNumPdt, s)
                    Next
                Else
                    For Each s As String In {"00  K$Ss$Z", "01  K$Ss$Z･D", "02  kN/m$U3.5$Z", "03  kN/m$U2.5$Z", "04  N値の増加率"}
                        PrintLine(FNumPdt, s)
                    Next
                End If
                PrintLine(FNumPdt, "05  杭径D")
                PrintLine(FNumPdt, "$0  KUI_H002FB.PFM")
                PrintLine(FNumPdt, "10  " + moji(x))
                Dim topLv As Double = 0
                ' The range starts at the upper level of the first layer flagged in DosouFlg, or
                ' at 0 when no layer is flagged. It ends at the lower level of the last layer.
                k = Array.IndexOf(Dan.DosouFlg, 1)
                If k >= 0 Then topLv = Dan.Lv上限(k)
                PrintLine(FNumPdt, "00  " + String.Format("{0,8:+0.000;-0.000;0.000}", topLv) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", Dan.Lv下限(Dan.SouN - 1)))
                If Kui.CalPtn = 3 Then
                    ' KcPtn 0 prints dashes. Any other value prints the input at that index, and
                    ' the same rule applies to KsPtn and KsInput.
                    PrintLine(FNumPdt, "01  " + If(Kui.KcPtn = 0, "------", Format(Kui.KcInput(Kui.KcPtn), "0.0")))
                Else
                    PrintLine(FNumPdt, "01  " + If(Kui.KsPtn = 0, "------", Format(Kui.KsInput(Kui.KsPtn), "0.00")))
                End If
                PrintLine(FNumPdt, "02  " + Format(Dan.CS(0).mKsc, "0.0"))
                PrintLine(FNumPdt, "03  " + Format(Dan.CS(0).d, "0.00000"))
                ' The product of the constant and D is rounded to 0.001. For example, 150.0 ×
                ' 0.60000 prints as 90.000.
                PrintLine(FNumPdt, "04  " + Format(funMarume(Dan.CS(0).mKsc * Dan.CS(0).d, 0.001, 0), "0.000"))
            Next
        End If

        PrintLine(FNumPdt, "$N1 検討条件図")
        prn検討条件図(FNumPdt, KNo)
        ' The function ends after the condition diagram and always returns 0.
        Return 0
    End Function
End Module
