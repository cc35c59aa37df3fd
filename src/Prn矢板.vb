' Writes the sheet-pile part of a report to an already open file number as a stream of tagged
' lines. Lines starting with "$" name a template or directive, and lines starting with "00", "01"
' and so on fill that template's numbered fields. The function prints the section properties
' before corrosion for the form chosen by Yaita.Keisiki, then the per-row, per-layer properties
' after corrosion. It then prints either the ground-reaction spring coefficients per layer or, for
' Kui.CalPtn 3 or 4, the lateral resistance constants, and finishes by calling prn検討条件図. All data
' comes from module-level state (Kento, Yaita, KNy, Kui, KuiDanmenCal, KuiDanmenFBf, BubunKui)
' indexed by the case number KNo.
Option Strict Off
Option Explicit On

Module Prn矢板
    ''' <summary>
    ''' No return type is declared, so with Option Strict Off the result is an Object, and the
    ''' function returns 0 at the end. DNFlg is passed ByRef so the caller's flag can be cleared
    ''' after the first heading.
    ''' </summary>
    Public Function Prn矢板の算定(ByVal FNumPdt As Integer, ByVal KNo As Integer, ByRef DNFlg As Integer)
        Dim x As Integer
        Dim moji(3) As String
        Dim DanmenSuu As Integer
        Dim i, j, k As Integer

        ' x is the load case of the selected check. It later indexes the load-case names in moji
        ' and the column of KuiDanmenFBf, so it must lie in 0..2.
        x = Kento(KNo).Jou '選択されている荷重ケース
        '最初の項目番号を編集する
        If DNFlg = 1 Then
            PrintLine(FNumPdt, "$N0 ---矢板の算定---")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$M0 矢板の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, "$0  L1.pfm")
            ' Clearing the caller's flag makes every later call take the Else branch, which prints
            ' only the shorter "$M0" heading.
            DNFlg = 0
        Else
            PrintLine(FNumPdt, "$M0 矢板の算定[" & Kento(KNo).Name & "]")
            PrintLine(FNumPdt, "$1  L1.pfm")
        End If
        '検討条件
        PrintLine(FNumPdt, "$M1 検討条件")
        PrintLine(FNumPdt, "$0  L1.pfm")

        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00    矢板諸元(腐食前)")
        ' For now moji holds shape names indexed by the ysw value. For U sections, the subtype
        ' replaces the entry at index usw, which is the index the properties block prints. For
        ' example, with ysw = 0 and usw = 2, moji(2) becomes "Ｕ形(広幅型)" and moji(2) is printed.
        moji(0) = "Ｕ形"
        moji(1) = "Ｚ形"
        moji(2) = "ハット型"

        Dim str_zai As String = ""
        Dim dblSigma_yaita As Double
        ' The returned stress is printed at field 12 after division by 1000. Its label depends on
        ' Jo.Kento方法: 0 prints allowable stress and anything else prints yield stress.
        dblSigma_yaita = set_sigma_yaita(Kento(KNo).Jou, Jo.Kento方法, Yaita.KyoyouOu(0), Yaita.KyoyouOu(1), Yaita.KyoyouOu(2), Yaita.KouFukuOu)
        If Yaita.Keisiki = 0 Then
            If KNy.ysw(Yaita.SIndex) = 0 Then
                If KNy.usw(Yaita.SIndex) = 0 Then
                    moji(0) = "Ｕ形(L型)   "
                ElseIf KNy.usw(Yaita.SIndex) = 1 Then
                    moji(1) = "Ｕ形(普通型)"
                ElseIf KNy.usw(Yaita.SIndex) = 2 Then
                    moji(2) = "Ｕ形(広幅型)"
                Else
                    moji(3) = "Ｕ形(改良型)"
                End If
            End If


            ' The grade comes from ZaiUUU for ysw 0 or 1 (two grades) and from ZaiHat for ysw 2
            ' (three grades). Any other ysw leaves str_zai as the empty string.
            If KNy.ysw(Yaita.SIndex) = 0 Or KNy.ysw(Yaita.SIndex) = 1 Then
                'U,Z型
                If Yaita.ZaiUUU = 0 Then
                    str_zai = "SYW295"
                Else
                    str_zai = "SYW390"
                End If
            ElseIf KNy.ysw(Yaita.SIndex) = 2 Then
                'ハット
                If Yaita.ZaiHat = 0 Then
                    str_zai = "SYW295"
                ElseIf Yaita.ZaiHat = 1 Then
                    str_zai = "SYW390"
                Else
                    str_zai = "SYW430"
                End If
            End If


            PrintLine(FNumPdt, "$0  Y001.pfm")
            PrintLine(FNumPdt, "00  " + KNy.nm(Yaita.SIndex))
            If KNy.ysw(Yaita.SIndex) = 0 Then
                PrintLine(FNumPdt, "01  " & moji(KNy.usw(Yaita.SIndex)))
            Else
                PrintLine(FNumPdt, "01  " & moji(KNy.ysw(Yaita.SIndex)))
            End If
            PrintLine(FNumPdt, "02  " & str_zai)
            PrintLine(FNumPdt, "03  " & Format(KNy.m_A(Yaita.SIndex), "0.0"))
            PrintLine(FNumPdt, "04  " & Format(KNy.II(Yaita.SIndex), "0"))
            PrintLine(FNumPdt, "05  " & Format(KNy.ZZ(Yaita.SIndex), "0"))
        ElseIf Yaita.Keisiki = 1 Then
            'X型
            If Yaita.Kxx.ysw(0) = 0 Or Yaita.Kxx.ysw(0) = 1 Then
                'U,Z型
                If Yaita.ZaiUUU = 0 Then
                    str_zai = "SYW295"
                Else
                    str_zai = "SYW390"
                End If
            ElseIf Yaita.Kxx.ysw(0) = 2 Then
                'ハット
                If Yaita.ZaiHat = 0 Then
                    str_zai = "SYW295"
                ElseIf Yaita.ZaiHat = 1 Then
                    str_zai = "SYW390"
                Else
                    str_zai = "SYW430"
                End If
            End If
            ' Form 1 reads its name and section values from element 0 of Yaita.Kxx instead of the
            ' KNy table at SIndex. Its shape name is moji indexed by ysw directly, with no U
            ' subtype.
            PrintLine(FNumPdt, "$0  Y001.pfm")
            PrintLine(FNumPdt, "00  " + Yaita.Kxx.nm(0))
            PrintLine(FNumPdt, "01  " & moji(Yaita.Kxx.ysw(0)))
            PrintLine(FNumPdt, "02  " & str_zai)
            PrintLine(FNumPdt, "03  " & Format(Yaita.Kxx.m_A(0), "0.0"))
            PrintLine(FNumPdt, "04  " & Format(Yaita.Kxx.II(0), "0"))
            PrintLine(FNumPdt, "05  " & Format(Yaita.Kxx.ZZ(0), "0"))
        Else
            ' Any Keisiki other than 0 or 1 uses template Y002. It takes dimensions from the
            ' inputs and section values from KuiDanmenFBf(0, x) for the current load case.
            If Yaita.ZaiKou = 0 Then
                str_zai = "SKY400"
            Else
                str_zai = "SKY490"
            End If
            PrintLine(FNumPdt, "$0  Y002.pfm")
            PrintLine(FNumPdt, "02  " & str_zai)
            PrintLine(FNumPdt, "03  " & Format(Yaita.Y_GaikeiInput, "0.0"))
            PrintLine(FNumPdt, "04  " & Format(Yaita.Y_AtusaInput, "0.0"))
            ' The value 5 prints the numeric effective joint spacing. Any other value prints the
            ' combo box item at that index, so it must be a valid item index.
            If Yaita.Y_TugiteInput = 5 Then
                PrintLine(FNumPdt, "05  継手の有効間隔")
                PrintLine(FNumPdt, "06  " & Format(Yaita.Y_TugiteYukoInput, "0.0"))
            Else
                PrintLine(FNumPdt, "05  矢板の継手")
                PrintLine(FNumPdt, "06  " & "" & frmTab矢板条件.CmbY_TugiteInput.Items(Yaita.Y_TugiteInput))
            End If
            ' The stored section values are scaled by 10^4, 10^8 and 10^6 before printing. For
            ' example, a = 0.0123 prints as 123.0.
            PrintLine(FNumPdt, "07  " & Format(KuiDanmenFBf(0, x).a(0) * 10000, "0.0"))
            PrintLine(FNumPdt, "08  " & Format(KuiDanmenFBf(0, x).I_(0) * 10 ^ 8, "0"))
            PrintLine(FNumPdt, "09  " & Format(KuiDanmenFBf(0, x).Zz(0) * 10 ^ 6, "0"))
        End If
        ' Fields 10 to 12 are shared by all three forms.
        PrintLine(FNumPdt, "10  " & Format(Yaita.YanguK, "0.0"))
        If Jo.Kento方法 = 0 Then
            PrintLine(FNumPdt, "11  許容応力度")
        Else
            PrintLine(FNumPdt, "11  降伏応力度")
        End If
        PrintLine(FNumPdt, "12  " & Format(dblSigma_yaita / 1000, "0.0"))
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "$0  L1.pfm")


        PrintLine(FNumPdt, "00    各層での矢板諸元(腐食後)")


        ' From here moji is reused for the load-case names, indexed by x.
        moji(0) = "常時"
        moji(1) = "地震時"
        moji(2) = "異常時"

        ' One header and layer table is printed for each pile row. The third index 1 of
        ' KuiDanmenCal selects the after-corrosion set, as the Kc/Ks block below labels m = 1
        ' "腐食後".
        For i = 0 To Kui.RetuN - 1
            PrintLine(FNumPdt, "$0  Y003HH.PFM")
            PrintLine(FNumPdt, "00  " + moji(x))

            If Yaita.Keisiki = 1 Then
                PrintLine(FNumPdt, "10  低減率")
            Else
                PrintLine(FNumPdt, "10  残存")
                PrintLine(FNumPdt, "11  性能")
            End If

            For j = 0 To KuiDanmenCal(KNo, i, 1).SouN - 1
                PrintLine(FNumPdt, "$0  Y003HB.PFM")
                ' Each layer label shows its number and its upper and lower levels, signed to
                ' three decimals in an 8-wide field, e.g. "1層(  +2.500～  -1.000)".
                PrintLine(FNumPdt, "00  " + CStr(j + 1) + "層" + "(" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, i, 1).Lv上限(j)) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, i, 1).Lv下限(j)) + ")")
                PrintLine(FNumPdt, "01  " + Format(KuiDanmenCal(KNo, i, 1).l(j), "0.000"))

                If Yaita.Keisiki = 1 Then
                    PrintLine(FNumPdt, "02  ---")
                Else
                    ' Every per-layer value is multiplied by the row's JyudanKuiHon before
                    ' printing. For example, a = 0.002 with JyudanKuiHon = 3 prints 0.002*3*10000
                    ' = 60.0.
                    PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, i, 1).FSiro(j) * Kui.JyudanKuiHon(i), "0.000"))
                End If


                PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, i, 1).a(j) * Kui.JyudanKuiHon(i) * 10000, "0.0"))  'a
                PrintLine(FNumPdt, "04  " + Format(KuiDanmenCal(KNo, i, 1).I_(j) * Kui.JyudanKuiHon(i) * 10 ^ 8, "0"))  'I_
                PrintLine(FNumPdt, "05  " + Format(KuiDanmenCal(KNo, i, 1).Zz(j) * Kui.JyudanKuiHon(i) * 10 ^ 6, "0"))  'Zz

                ' Field 06 prints Zd*100 only for form 0 with K_FusyokuSw = 1, and Tgn for form 1.
                ' Every other case prints dashes.
                If Yaita.Keisiki = 0 And Yaita.K_FusyokuSw = 1 Then
                    PrintLine(FNumPdt, "06  " + Format(KuiDanmenCal(KNo, i, 1).Zd(j) * 100, "0"))  'Zd
                ElseIf Yaita.Keisiki = 1 Then
                    PrintLine(FNumPdt, "06  " + Format(KuiDanmenCal(KNo, i, 1).Tgn(j), "0.0"))
                Else
                    PrintLine(FNumPdt, "06  ---")
                End If
            Next j
        Next i

        Dim str_hyo As String
        Dim y_no As Integer
        Dim y_ZZ As Double
        Dim Y_Zr(), Y_Mr(), Y_H(), Keisaku() As Double
        Dim kai, rr As Integer
        ' The table file is built for form 0 only. The arrays are sized from row 0's layer count,
        ' and each row overwrites them, so after the loop they hold the last row's values.
        If Yaita.Keisiki = 0 Then
            y_no = KNy.no(Yaita.SIndex)
            y_ZZ = KNy.ZZ(Yaita.SIndex)
            DanmenSuu = KuiDanmenCal(KNo, 0, 1).SouN
            ReDim Y_Zr(DanmenSuu - 1)
            ReDim Y_Mr(DanmenSuu - 1)
            ReDim Y_H(DanmenSuu - 1)
            For i = 0 To Kui.RetuN - 1
                For kai = 0 To DanmenSuu - 1
                    Y_Zr(kai) = KuiDanmenCal(KNo, i, 1).Zz(kai) * Kui.JyudanKuiHon(i) * 10 ^ 6
                    Y_Mr(kai) = KuiDanmenCal(KNo, i, 1).Mzz(kai) * Kui.JyudanKuiHon(i) * 10 ^ 6
                    Y_H(kai) = KuiDanmenCal(KNo, i, 1).FSiro(kai) * Kui.JyudanKuiHon(i)
                Next
            Next
            ' The five Alfa coefficients of the selected section are copied for the table routine.
            ReDim Keisaku(4)
            For rr = 0 To 4
                Keisaku(rr) = KNy.Alfa(Yaita.SIndex, rr)
            Next rr
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00    ※腐食しろは海側＝陸側となるため、α=1.0を用いる")
            ' The name embeds KNo as two digits, e.g. KNo = 3 gives "FYAITA03.PZK".
            str_hyo = "FYAITA" + Format(KNo, "00") + ".PZK"
            ' The file name is emitted as a report line only when p_yit_hyo returns 0. Otherwise
            ' nothing refers to the table.
            If p_yit_hyo(str_hyo, y_no, y_ZZ, DanmenSuu, Y_Zr, Y_Mr, Y_H, Keisaku, Yaita.CatalogSw) = 0 Then
                PrintLine(FNumPdt, "$0                  " + str_hyo)
            End If
        End If


        '各層での地盤反力バネ係数
        If Not (Kui.CalPtn = 3 Or Kui.CalPtn = 4) Then
            ' Entries 1..7 match the KhSw codes printed per layer. Entry 0 is left unset.
            Dim sTHETKH(7) As String
            Dim p As Integer
            Dim mojiMATA, MATAflg As Integer
            sTHETKH(1) = "Kh直接入力"
            sTHETKH(2) = "Kh=1500N"
            sTHETKH(3) = "横山の図"
            sTHETKH(4) = "N値→Kh(道示)"
            sTHETKH(5) = "E$S0$Z→Kh(道示)"
            sTHETKH(6) = "q$Su$Z→N値→Kh"
            sTHETKH(7) = "Kh=3910N$U0.733$Z"
            For p = 0 To Kui.RetuN - 1 Step 1

                ' MATAflg is 1 only for the first row, which alone gets the section heading.
                MATAflg = 1
                If p = 0 Then
                    MATAflg = 1
                Else
                    MATAflg = 0
                End If

                ' Angles within 0.0001 of zero count as no tilt, both here and for the note
                ' printed after the layers.
                If Math.Abs(Kui.fnlKeisyakaku(p)) > 0.0001 Then '傾斜の補正
                    ' The "$R" count is MATAflg*2 + 2 + SouN, plus 1 when the tilt note follows.
                    ' For example, the first row with 4 layers and a tilt gives 2+2+1+4 = 9.
                    PrintLine(FNumPdt, "$R  " & (MATAflg * 2 + 2 + 1 + KuiDanmenCal(KNo, p, 1).SouN))
                Else
                    PrintLine(FNumPdt, "$R  " & (MATAflg * 2 + 2 + KuiDanmenCal(KNo, p, 1).SouN))
                End If
                If MATAflg = 1 Then
                    '改ページする場合
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00   各層での地盤反力バネ係数(腐食後)")
                End If

                mojiMATA = 0
                ' mojiMATA picks template variant 0 or 1 from the check method, and that variant
                ' is used for both the header and the layer templates.
                If Jo.Kento方法 = 1 Then
                    mojiMATA = 1
                End If
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  KUI_H002EH" & CStr(mojiMATA) & ".PFM")
                PrintLine(FNumPdt, "00  " & moji(x))
                PrintLine(FNumPdt, "01  " & Format(BubunKui(3, Kento(KNo).Jou), "0.00"))

                ' The same header fields are sent again under "$H", and a bare "$H" follows the
                ' layer rows.
                PrintLine(FNumPdt, "$H  KUI_H002EH" & CStr(mojiMATA) & ".PFM")
                PrintLine(FNumPdt, "00  " & moji(x))
                PrintLine(FNumPdt, "01  " & Format(BubunKui(3, Kento(KNo).Jou), "0.00"))

                For k = 0 To KuiDanmenCal(KNo, p, 1).SouN - 1
                    ' Layers whose Khk is below 0.001 get no row.
                    If KuiDanmenCal(KNo, p, 1).Khk(k) >= 0.001 Then
                        PrintLine(FNumPdt, "$0  KUI_H002EB" & mojiMATA & ".PFM")
                        PrintLine(FNumPdt, "00  " + CStr(k + 1) + "層" + "(" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, p, 1).Lv上限(k)) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, p, 1).Lv下限(k)) + ")")
                        PrintLine(FNumPdt, "01  " + sTHETKH(KuiDanmenCal(KNo, p, 1).KhSw(k)))
                        ' For KhSw 6, an nn below 0.01 prints nnS to three decimals. Every other
                        ' case prints one decimal.
                        If KuiDanmenCal(KNo, p, 1).KhSw(k) = 6 And KuiDanmenCal(KNo, p, 1).nn(k) < 0.01 Then
                            PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, p, 1).nnS(k), "0.000"))
                        Else
                            PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, p, 1).nnS(k), "0.0"))
                        End If
                        ' ee is shown only for KhSw 5.
                        If KuiDanmenCal(KNo, p, 1).KhSw(k) = 5 Then
                            PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, p, 1).ee(k), "0.0"))
                        Else
                            PrintLine(FNumPdt, "03  ---")
                        End If

                        PrintLine(FNumPdt, "04  " + Format(KuiDanmenCal(KNo, p, 1).Khk(k), "0.0"))
                        PrintLine(FNumPdt, "05  " + Format(KuiDanmenCal(KNo, p, 1).Khd(k), "0.0"))
                    End If
                Next
                PrintLine(FNumPdt, "$H  ")
                If Math.Abs(Kui.fnlKeisyakaku(p)) > 0.0001 Then '傾斜の補正
                    Dim txt(5) As String
                    Dim sekisaku As Integer
                    Dim rad As Double
                    txt(0) = "Kh' = Kh(-0.051θ + 0.71)"
                    txt(1) = "Kh' = Kh(-0.039θ + 0.95)"
                    txt(2) = "Kh' = Kh(-0.034θ + 1.00)"
                    txt(3) = "Kh' = Kh(-0.026θ + 1.00)"
                    txt(4) = "Kh' = Kh(-0.024θ + 0.98)"
                    txt(5) = "Kh' = Kh(-0.017θ + 0.84)"

                    ' When Hou is 0 the angle's sign is flipped, and the result is banded in steps
                    ' of 10 to pick one of the six correction formulas. For example, fnlKeisyakaku
                    ' = 12 with Hou = 0 gives θ = -12, which falls in (-20,-10] and selects
                    ' txt(1).
                    If Kento(KNo).Hou = 0 Then
                        rad = Kui.fnlKeisyakaku(p) * -1
                    Else
                        rad = Kui.fnlKeisyakaku(p)
                    End If

                    If rad <= -20 Then
                        sekisaku = 0
                    ElseIf rad <= -10 Then
                        sekisaku = 1
                    ElseIf rad <= 0 Then
                        sekisaku = 2
                    ElseIf rad <= 10 Then
                        sekisaku = 3
                    ElseIf rad <= 20 Then
                        sekisaku = 4
                    ElseIf rad <= 30 Then
                        sekisaku = 5
                    End If
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  杭の傾斜によるKhの補正  θ = " & Format(rad, "0.000°") & " " & txt(sekisaku))
                End If
            Next
        End If

        ' k is reset to 0 so that CS(k) below always reads the first entry.
        k = 0
        ' CalPtn 3 reports Kc and CalPtn 4 reports Ks. In each case a selector value of 1 also
        ' prints the formula used.
        If Kui.CalPtn = 3 Or Kui.CalPtn = 4 Then
            Dim ysn As Integer
            ' ysn stays 0, so only the first pile row is reported here.
            ysn = 0

            If Kui.CalPtn = 3 Then
                PrintLine(FNumPdt, "$M1 横抵抗定数の算出(Kc)")
                PrintLine(FNumPdt, "$1  L1.pfm")
                If Kui.KcPtn = 1 Then
                    PrintLine(FNumPdt, "$0  L2.PFM")
                    PrintLine(FNumPdt, "00       横抵抗定数は次式により求める")
                    PrintLine(FNumPdt, "01       K$Sc$Z = 540･N$U0.648$Z")
                End If
            Else
                PrintLine(FNumPdt, "$M1 横抵抗定数の算出(Ks)")
                PrintLine(FNumPdt, "$1  L1.pfm")
                If Kui.KsPtn = 1 Then
                    PrintLine(FNumPdt, "$0  L3.PFM")
                    PrintLine(FNumPdt, "00       横抵抗定数は次式により求める")
                    PrintLine(FNumPdt, "01                _")
                    PrintLine(FNumPdt, "02       K$Ss$Z = 592･N$U0.654$Z")
                End If
            End If

            Dim m As Integer
            ' m is the third index of KuiDanmenCal: 0 gives the before-corrosion set and 1 the
            ' after-corrosion set, each printed as its own block.
            For m = 0 To 1 Step 1
                PrintLine(FNumPdt, "$0  L1.pfm")

                PrintLine(FNumPdt, "$0  KUI_H002FH.PFM")
                If m = 0 Then
                    PrintLine(FNumPdt, "10  腐食前")
                Else
                    PrintLine(FNumPdt, "10  腐食後")
                End If

                If Kui.CalPtn = 3 Then
                    PrintLine(FNumPdt, "00  K$Sc$Z")
                    PrintLine(FNumPdt, "01  K$Sc$Z･D")
                    PrintLine(FNumPdt, "02  kN/m$U2.5$Z")
                    PrintLine(FNumPdt, "03  kN/m$U1.5$Z")
                    PrintLine(FNumPdt, "04  N値")
                Else
                    PrintLine(FNumPdt, "00  K$Ss$Z")
                    PrintLine(FNumPdt, "01  K$Ss$Z･D")
                    PrintLine(FNumPdt, "02  kN/m$U3.5$Z")
                    PrintLine(FNumPdt, "03  kN/m$U2.5$Z")
                    PrintLine(FNumPdt, "04  N値の増加率")
                End If
                PrintLine(FNumPdt, "05  矢板幅D")


                PrintLine(FNumPdt, "$0  KUI_H002FB.PFM")


                PrintLine(FNumPdt, "10  " + moji(x))
                Dim ms As Integer
                Dim topLv As Double
                topLv = 0
                ' topLv is the upper level of the first layer with DosouFlg = 1, and it stays 0 if
                ' no layer has that flag. bottomLv is the lower level of the last layer.
                For j = 0 To KuiDanmenCal(KNo, ysn, m).SouN - 1
                    If KuiDanmenCal(KNo, ysn, m).DosouFlg(j) = 1 Then
                        topLv = KuiDanmenCal(KNo, ysn, m).Lv上限(j)
                        Exit For
                    End If
                Next
                Dim bottomLv As Double
                bottomLv = 0
                bottomLv = KuiDanmenCal(KNo, ysn, m).Lv下限(KuiDanmenCal(KNo, ysn, m).SouN - 1)

                ms = KuiDanmenCal(KNo, ysn, m).SouN - 1

                PrintLine(FNumPdt, "00  " + String.Format("{0,8:+0.000;-0.000;0.000}", topLv) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", bottomLv))

                If Kui.CalPtn = 3 Then
                    If Kui.KcPtn = 0 Then
                        PrintLine(FNumPdt, "01  " + "------")
                    Else
                        ' The input value is shown only when the selector is nonzero, and the
                        ' selector also serves as the index into KcInput or KsInput.
                        PrintLine(FNumPdt, "01  " + Format(Kui.KcInput(Kui.KcPtn), "0.0"))
                    End If
                Else
                    If Kui.KsPtn = 0 Then
                        PrintLine(FNumPdt, "01  " + "------")
                    Else
                        PrintLine(FNumPdt, "01  " + Format(Kui.KsInput(Kui.KsPtn), "0.00"))
                    End If
                End If

                PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, ysn, m).CS(k).mKsc, "0.0"))
                PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, ysn, m).CS(k).d, "0.00000"))
                ' Field 04 is the product of mKsc and d, passed through funMarume with 0.001 and
                ' 0, and then formatted to three decimals.
                PrintLine(FNumPdt, "04  " + Format(funMarume(KuiDanmenCal(KNo, ysn, m).CS(k).mKsc * KuiDanmenCal(KNo, ysn, m).CS(k).d, 0.001, 0), "0.000"))
            Next m
        End If

        ' The function closes by starting a new "$N1" section and letting prn検討条件図 write the
        ' diagram for the same case.
        PrintLine(FNumPdt, "$N1 検討条件図")
        prn検討条件図(FNumPdt, KNo)
        Return 0
    End Function


End Module
