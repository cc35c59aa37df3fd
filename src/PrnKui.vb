' Writes form-template commands for the pile stress report to an open file number. One function
' emits the allowable or yield stress tables chosen by Jo.Kento方法. The other builds a
' layer-by-layer horizontal subgrade reaction table for each pile row and corrosion state, derives
' the ground characteristic value β and writes it back into KuiDanmenCal. Each output line is a
' "$0" template reference, a "$R" row count, or a two-digit field number followed by its text.
' PrnBeta with CalFlg = 0 prints nothing and only copies the stored β from Beta(0) to Beta(1).
Partial Module PrnKui

    ''' <summary>
    ''' Emits the stress table templates. The branches for Kento方法 0, 1 and any other value pick
    ''' different template sets, and the method number is appended into several template names. The
    ''' function always returns 0.
    ''' </summary>
    Public Function Prn杭応力マンガ(ByVal FNumPdt As Integer)

        If Jo.Kento方法 = 0 Then
            PrintLine(FNumPdt, "$0  L1.PFM")
            PrintLine(FNumPdt, "00   鋼材の許容応力度 (N/mm$U2$Z)")
            PrintLine(FNumPdt, "$0  PIR_ORK0" & Jo.Kento方法 & ".PFM")
            PrintLine(FNumPdt, "$0  CW_KSHO8" & Jo.Kento方法 & ".PFM")
        ElseIf Jo.Kento方法 = 1 Then
            PrintLine(FNumPdt, "$0  L1.PFM")
            PrintLine(FNumPdt, "00       鋼材の降伏応力度 (N/mm$U2$Z)")
            PrintLine(FNumPdt, "$0  P杭応力表B.PFM")
            ' KouzaiPtn 0 selects the SKK grade labels and any other value selects the SHK…M
            ' labels; the third row is the same in both.
            If Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "00  SKK400")
                PrintLine(FNumPdt, "01  SKK490")
                PrintLine(FNumPdt, "02  SM570相当")
            Else
                PrintLine(FNumPdt, "00  SHK400M")
                PrintLine(FNumPdt, "01  SHK490M")
                PrintLine(FNumPdt, "02  SM570相当")
            End If
            If Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "03  " & Format(Kui.Z400(0), "0"))
                PrintLine(FNumPdt, "04  " & Format(Kui.Z490(0), "0"))
                PrintLine(FNumPdt, "05  " & Format(Kui.Z570(0), "0"))
            Else
                PrintLine(FNumPdt, "03  " & Format(Kui.Z400(1), "0"))
                PrintLine(FNumPdt, "04  " & Format(Kui.Z490(1), "0"))
                PrintLine(FNumPdt, "05  " & Format(Kui.Z570(1), "0"))
            End If
            PrintLine(FNumPdt, "$0  CW_KSHO8" & Jo.Kento方法 & ".PFM")
        Else
            PrintLine(FNumPdt, "$0  PIR_ORK0" & Jo.Kento方法 & ".PFM")
            PrintLine(FNumPdt, "$0  PIR_ORK1" & Jo.Kento方法 & ".PFM")
            PrintLine(FNumPdt, "$0  PIR_ORK2" & Jo.Kento方法 & ".PFM")
            PrintLine(FNumPdt, "$0  PIR_ORKH3.PFM")
        End If

        Return 0
    End Function
    Public Function PrnBeta(ByVal CalFlg As Integer, ByVal KNo As Integer, ByVal WTSw As Integer, ByVal FNumPdt As Integer)

        ' With CalFlg = 0 nothing is printed: each row's Beta(0).AveBetakCal is copied over
        ' Beta(1) for both sections j, and the function returns 0.
        If CalFlg = 0 Then
            For i = 0 To Kui.RetuN - 1 Step 1
                For j = 0 To 1
                    For k = 0 To 1
                        KuiDanmenCal(KNo, i, j).Beta(1).AveBetakCal = KuiDanmenCal(KNo, i, j).Beta(0).AveBetakCal
                    Next
                Next
            Next

            Return 0
        End If

        Dim RetuNo As Integer
        Dim RetuNam(5) As String

        Dim DanNam(1) As String
        Dim KuiDanCal As Kyo構造体.KuiDanmenPara

        Dim DL(), KihonK(), DK(), Kx() As Double
        Dim JISNx, Dnx As Integer

        Dim SL, SKi, SKd, SKx, KKi, SKe, SAveI As Double

        KuiDanCal = New Kyo構造体.KuiDanmenPara
        RetuNo = Kento(KNo).Jou

        ' Calculation patterns 2, 3 and 4 print no row label; the others label rows "1列目" to
        ' "6列目", so only six rows can have labels.
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2 Then
            For N = 0 To 5
                RetuNam(N) = ""
            Next
        Else
            For N = 0 To 5
                RetuNam(N) = CStr(N + 1) & "列目"
            Next
        End If

        ' j = 0 and j = 1 index the section before and after corrosion in KuiDanmenCal.
        DanNam(0) = "腐食前"
        DanNam(1) = "腐食後"

        PrintLine(FNumPdt, "$R  16")
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00  地盤の特性値(β)")

        If Jo.KisoPtn = 1 Then
            PrintLine(FNumPdt, "$0  Kβ公式.PFM      Kβ公式.PZK")
        Else
            PrintLine(FNumPdt, "$0  Kβ公式Y.PFM     Kβ公式.PZK")
        End If
        For i = 0 To Kui.RetuN - 1 Step 1
            For j = 0 To 1
                ' Works on a copy so its arrays can be rebuilt; the result is copied back at the
                ' end of the loop body.
                KuiDanCal.ini(KuiDanmenCal(KNo, i, j).SouN)
                KuiDanCal.Copy(KuiDanmenCal(KNo, i, j))
                ReDim DL(KuiDanCal.SouN - 1)
                ReDim KihonK(KuiDanCal.SouN - 1)
                ReDim DK(KuiDanCal.SouN - 1)
                ReDim Kx(KuiDanCal.SouN - 1)
                ' SL is the depth range for averaging, taken from Beta(WTSw).Beta1 after funMarume
                ' with step 0.001. ShaiL counts down what remains of it.
                SL = funMarume(KuiDanCal.Beta(WTSw).Beta1, 0.001, 0)
                Dim ShaiL As Double
                ShaiL = SL
                JISNx = 0
                ' Only layers with a nonzero DosouFlg enter the table. Each layer adds its full
                ' thickness until one reaches the remaining length, with a 0.0001 tolerance; that
                ' layer is cut to the remainder and the scan stops. Example: SL = 3.0 and flagged
                ' layers 1.2, 1.0 and 2.5 give rows 1.2, 1.0 and 0.8, which sum to 3.0.
                For ix = 0 To KuiDanCal.SouN - 1
                    If KuiDanCal.DosouFlg(ix) <> 0 Then
                        DL(JISNx) = KuiDanCal.l(ix)
                        KihonK(JISNx) = KuiDanCal.Khk(ix)
                        DK(JISNx) = KuiDanCal.Khd(ix)

                        ' Kx is the layer thickness times the basic Khk when WTSw = 0, and times
                        ' the design Khd otherwise.
                        If WTSw = 0 Then
                            Kx(JISNx) = funMarume(DL(JISNx) * KihonK(JISNx), 0.001, 0)
                        Else
                            Kx(JISNx) = funMarume(DL(JISNx) * DK(JISNx), 0.001, 0)
                        End If

                        If KuiDanCal.l(ix) + 0.0001 >= ShaiL Then
                            DL(JISNx) = ShaiL
                            KihonK(JISNx) = KuiDanCal.Khk(ix)
                            DK(JISNx) = KuiDanCal.Khd(ix)

                            If WTSw = 0 Then
                                Kx(JISNx) = funMarume(DL(JISNx) * KihonK(JISNx), 0.001, 0)
                            Else
                                Kx(JISNx) = funMarume(DL(JISNx) * DK(JISNx), 0.001, 0)
                            End If
                            JISNx += 1
                            Exit For
                        Else
                            ShaiL = ShaiL - DL(JISNx)
                            JISNx += 1
                        End If
                    End If
                Next
                ' If no layer was flagged, the table is empty and SKx stays 0.
                If JISNx = 0 Then MsgBox("KniTi表が作成できませんでした")
                ' The row count passed with $R grows with the number of table rows (JISNx + 11).
                PrintLine(FNumPdt, "$R  " & CStr(JISNx + 11))
                PrintLine(FNumPdt, "$0  L2.pfm")
                PrintLine(FNumPdt, "01  " & RetuNam(i) & "[" & DanNam(j) & "]")
                If WTSw = 0 Or Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "$0  KhkiTiHF.pfm")
                Else
                    PrintLine(FNumPdt, "$0  KhdiTiHF.pfm")
                End If
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "00  Kh$Si$Z")
                Else
                    PrintLine(FNumPdt, "00  Kh$Si$Z特性値")
                    PrintLine(FNumPdt, "01  Kh$Si$Z設計用値")
                End If

                SKx = 0
                For Idk = 0 To JISNx - 1
                    If WTSw = 0 Or Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, "$0  KhkiTiHB.pfm")
                    Else
                        PrintLine(FNumPdt, "$0  KhdiTiHB.pfm")
                    End If

                    PrintLine(FNumPdt, "00  " & CStr(Idk + 1))
                    PrintLine(FNumPdt, "01  " & Format(DL(Idk), "0.000"))
                    PrintLine(FNumPdt, "02  " & Format(KihonK(Idk), "0.0"))
                    ' Column 04 depends on Kento方法: 1 prints BubunKui(3, RetuNo) for the row set
                    ' by Kento(KNo).Jou, 2 prints dashes, and 0 prints nothing.
                    If Jo.Kento方法 = 1 Then
                        PrintLine(FNumPdt, "04  " & Format(BubunKui(3, RetuNo), "0.00"))
                    ElseIf Jo.Kento方法 = 2 Then
                        PrintLine(FNumPdt, "04    ---")
                    End If
                    PrintLine(FNumPdt, "05  " & Format(DK(Idk), "0.0"))
                    PrintLine(FNumPdt, "03  " & Format(Kx(Idk), "0.000"))

                    SKx += Kx(Idk)
                Next

                If WTSw = 0 Or Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "$0  KhkiTiHB.pfm")
                Else
                    PrintLine(FNumPdt, "$0  KhdiTiHB.pfm")
                End If

                PrintLine(FNumPdt, "00  合計")
                PrintLine(FNumPdt, "01  " & Format(SL, "0.000"))
                PrintLine(FNumPdt, "03  " & Format(SKx, "0.000"))
                PrintLine(FNumPdt, "$0  KKhβ式.PFM      KKhβ式.PZK")
                PrintLine(FNumPdt, "10  " & Format(SKx, "0.000"))
                PrintLine(FNumPdt, "11  " & Format(SL, "0.000"))

                ' SKi is the thickness-weighted average Kh. For example, SKx = 90.0 over SL = 3.0
                ' gives 30.0.
                SKi = funMarume(SKx / SL, 0.1, 0)

                ' The recomputed average is checked against the stored AveKh. A relative
                ' difference above 3% only shows a message, and printing continues with SKi.
                KKi = KuiDanCal.Beta(WTSw).AveKh
                If Math.Abs(SKi - KKi) / KKi > 0.03 Then
                    MsgBox("Kh誤差発生" & Math.Abs(SKi - KKi) / KKi * 100 & "%")
                End If

                PrintLine(FNumPdt, "00  " & Format(SKi, "0.0"))
                SKd = KuiDanCal.Beta(WTSw).AveD
                PrintLine(FNumPdt, "01  " & Format(SKd, "0.0000"))
                ' E is the row's Young's modulus scaled by 10^6, or the sheet pile value when
                ' KisoPtn = 2.
                SKe = Kui.YoungKui(i) * 1000000
                If Jo.KisoPtn = 2 Then
                    SKe = Yaita.YanguK * 1000000
                End If
                SAveI = KuiDanCal.Beta(WTSw).AveI
                Dim MSKe, MSKi As Double
                Dim KSKi, KSKe As Integer
                ' The Keta10 outputs are printed as mantissa ×10^exponent for E and I.
                Keta10(SKe, MSKe, KSKe)
                Keta10(SAveI, MSKi, KSKi)
                PrintLine(FNumPdt, "02  " & Format(MSKe, "0.000") & "x10$U" & CStr(KSKe) & "$Z x " & Format(MSKi, "0.00000") & "x10$U" & CStr(KSKi) & "$Z")
                Dim Bkx As Double
                ' β = (Kh·D / (4·E·I))^(1/4), rounded with step 0.000001 and stored in
                ' Beta(WTSw).AveBetakCal, so the stored value equals the printed one.
                Bkx = (SKi * SKd / (4 * SKe * SAveI)) ^ (1 / 4)
                Bkx = funMarume(Bkx, 0.000001, 0)
                PrintLine(FNumPdt, "03  " & Format(Bkx, "0.000000"))
                KuiDanCal.Beta(WTSw).AveBetakCal = Bkx

                ' This runs only for WTSw = 0. NeireBeta is β times each of the two NeireL
                ' lengths. With NeirePtn = 1, Xbetak = NeireX/β, and NeireHnt is 1 when NeireL
                ' reaches Xbetak and 0 otherwise.
                If WTSw = 0 Then
                    For Inx = 0 To 1
                        KuiDanCal.NeireBeta(Inx) = funMarume(KuiDanCal.Beta(WTSw).AveBetakCal * KuiDanCal.NeireL(Inx), 0.01, 0)
                        If Kui.NeirePtn = 1 Then
                            KuiDanCal.Xbetak(Inx) = funMarume(Kui.NeireX(Inx) / KuiDanCal.Beta(WTSw).AveBetakCal, 0.001, 0)
                            KuiDanCal.NeireHnt(Inx) = 0
                            If KuiDanCal.NeireL(Inx) >= KuiDanCal.Xbetak(Inx) Then
                                KuiDanCal.NeireHnt(Inx) = 1
                            End If
                        End If
                    Next
                End If

                ' Writes the working copy, including the new β and embedment values, back into the
                ' shared array.
                KuiDanmenCal(KNo, i, j).Copy(KuiDanCal)
            Next
        Next

        Return 0
    End Function

End Module
