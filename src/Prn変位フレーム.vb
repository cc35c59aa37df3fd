Module Prn変位フレーム
    ''' <summary>
    ''' Writes one ECaseCN&lt;n&gt;.pdt file to Kyo_PATH for each active design case n from 0 to 9,
    ''' holding the pile report for that case. For CalPtn other than 0 or 1 nothing is written and
    ''' no value is returned. Inactive cases leave any earlier file of the same number untouched.
    ''' </summary>
    Public Function Prn検討ケース毎の算定変位フレーム()
        ' CalPtn does two jobs. The entry test admits only 0 and 1, and inside the body the same
        ' value chooses between displacement-method output (0) and frame-model output (1) wherever
        ' it is tested again. Both methods therefore share one outline and differ only at those
        ' inner branches.
        If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then
            ' RetuStr holds the column labels 1列目 to 6列目, and RetuStr(ICol) labels column ICol +
            ' 1, so index 0 reads 1列目. The array is built once per call, and every case and table
            ' reuses it.
            Dim RetuStr(5) As String
            Dim JyoStr() As String = {"腐食前", "腐食後"}
            ' JoumatuStr supplies the load-condition label in the AtypeCal 2 heading, where the
            ' case's Jou is the index. It has exactly three entries.
            Dim JoumatuStr() As String = {"常時", "地震時", "異常時"}
            ' RetuStr covers columns 1 to 6, so every loop below over Kui.RetuN relies on RetuN
            ' being at most 6.
            For ICol = 0 To 5
                RetuStr(ICol) = CStr(ICol + 1) & "列目"
            Next ICol
            ' Npdt規定 is set to 1 once and passed unchanged to Prn杭の算定New for every case. Nothing
            ' in this function changes it afterwards.
            Dim Npdt規定 As Integer = 1
            Dim PNum As Integer
            Dim FNum, jyo As Integer
            Dim KentoJou As Integer
            Dim DNum As Integer
            Dim INum As Integer
            Dim Kyo_pdt As String
            ' The case range is fixed at 0 to 9 rather than taken from a count, so Kento must hold
            ' at least ten entries. Each file name carries the slot number PNum itself. With only
            ' cases 0 and 3 active, the output is ECaseCN0.pdt and ECaseCN3.pdt, with no
            ' renumbering of the active cases.
            For PNum = 0 To 9
                ' Only a nonzero Sw opens a file. Everything from FreeFile to FileClose sits
                ' inside this test, so the handle of one case is released before the next active
                ' case asks FreeFile for a number.
                If Kento(PNum).Sw <> 0 Then
                    '------------1)杭の算定FILE(Pjn**.pdt)の作成-------
                    FNum = FreeFile()
                    ' KentoJou is read once per case. Only the AtypeCal 2 heading uses it, as the
                    ' index into JoumatuStr and into both AlfaofKh arrays.
                    KentoJou = Kento(PNum).Jou
                    '2)杭の算定FILE(Pjn**.pdt)オープン
                    FileOpen(FNum, Kyo_PATH & "\" & "ECaseCN" & CStr(PNum) & ".pdt", OpenMode.Output)

                    ' The first two lines of every case file are plain text rather than
                    ' directives. The first is the case name in brackets. The second is built by
                    ' DateTimeforPrn2 from the project file name, which
                    ' Path.GetFileNameWithoutExtension has stripped of its folder and extension.
                    PrintLine(FNum, "杭の算定[" & Kento(PNum).Name & "]") '2011-01-25
                    PrintLine(FNum, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE))) '2010-09-08ADD

                    ' The case body starts with the pile calculation output. The model figure and
                    ' node list follow only for the frame model (CalPtn 1).
                    Call Prn杭の算定New(FNum, PNum, Npdt規定)
                    ' The model figure is drawn with 0 as its last argument, the same value that
                    ' the node list call below passes to Prn節点 as its Mode.
                    If Kui.CalPtn = 1 Then
                        PrintLine(FNum, "$N1 解析モデル図")
                        Call prn解析モデル図(FNum, PNum, 0)
                    End If

                    ' Passing Mode 0 makes Prn節点 copy Flame_Nor for this case and open its node
                    ' list with "$1". The sheet-pile report makes the identical call.
                    If Kui.CalPtn = 1 Then Call Prn節点(PNum, FNum, 0)
                    ' The distributed load list is written only for the frame model and only when
                    ' the case's P(22) is 1.
                    If Kui.CalPtn = 1 AndAlso Kento(PNum).P(22) = 1 Then Call Prn他外力杭分布一覧表(PNum, FNum)

                    ' INum 0 writes the embedment length section and INum 1 the pile stress
                    ' section. INum is also passed on as an index into the case's loads.
                    For INum = 0 To 1 '0:根入れ長、1:杭・矢板応力

                        ' The embedment pass writes only its heading here, and its body comes
                        ' later from PrnBeta and Prn根入れ長. The stress pass writes its heading, the
                        ' stress sketch and all axial spring constant tables here, before the
                        ' shared PrnBeta step that both passes go through.
                        If INum = 0 Then
                            ' In frame mode the embedment section opens with an extra "$1" line.
                            If Kui.CalPtn = 1 Then PrintLine(FNum, "$1  L1.pfm")
                            ' Each pass opens with its own "$M1" heading: this one for the
                            ' embedment length and the one in the other branch for pile stresses.
                            PrintLine(FNum, "$M1 根入れ長の算定")
                            PrintLine(FNum, "$0  L1.pfm")
                        Else
                            PrintLine(FNum, "$M1 杭応力の算定")
                            PrintLine(FNum, "$1  L1.pfm")
                            ' Prn杭応力マンガ receives only the file handle, not the case or column. Its
                            ' output comes directly after the stress heading and before any spring
                            ' constant table.
                            Call Prn杭応力マンガ(FNum)

                            ' With AtypeCal 1 the spring-constant block is written only for CalPtn
                            ' 0. For CalPtn 1 this branch prints nothing.
                            If Kui.AtypeCal = 1 Then
                                ' Under CalPtn 0, the AtypeCal 1 output has three parts in order.
                                ' First comes the formula caption chosen by Siji_DasetuPtn, then
                                ' the KparaA2 table of coefficient inputs per column, and then the
                                ' KvHen24 table of spring constants per column.
                                If Kui.CalPtn = 0 Then
                                    PrintLine(FNum, "$1  L1.PFM")
                                    PrintLine(FNum, "00  杭の軸方向バネ定数K$Sv$Zの算定")
                                    PrintLine(FNum, "$0  Kv24式Hen.PFM")

                                    ' Siji_DasetuPtn 0 to 4 each select a formula caption. Any
                                    ' other value prints no formula line.
                                    If Kui.Siji_DasetuPtn = 0 Then
                                        PrintLine(FNum, "00  a = 0.014(l$S1$Z/D) + 0.72  打込工法(打撃工法)")
                                    ElseIf Kui.Siji_DasetuPtn = 1 Then

                                        PrintLine(FNum, "00  a = 0.017(l$S1$Z/D) - 0.014  打込工法(バイブロハンマ)")

                                    ElseIf Kui.Siji_DasetuPtn = 2 Then

                                        ' Patterns 2, 3 and 4 print the same formula text and
                                        ' differ only in the construction-method label that
                                        ' follows it.
                                        PrintLine(FNum, "00  a = 0.010(l$S1$Z/D) + 0.36  中堀工法(H24道路橋示方書)")
                                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                                        PrintLine(FNum, "00  a = 0.010(l$S1$Z/D) + 0.36  埋込杭")
                                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                                        PrintLine(FNum, "00  a = 0.010(l$S1$Z/D) + 0.36  ジャイロプレス工法")
                                    End If
                                    PrintLine(FNum, "$0  L1.PFM")

                                    PrintLine(FNum, "$0  L1.PFM")
                                    Dim SiNo As Integer
                                    PrintLine(FNum, "00  a:杭の軸方向のバネ定数の係数")
                                    ' Every table in this report follows one pattern. The header
                                    ' layout is named with "$0" and again with "$H". Each row then
                                    ' starts with "$0" and the body layout, followed by its
                                    ' numbered fields, and a bare "$H" closes the table.
                                    PrintLine(FNum, "$0  KparaA2H.PFM")
                                    PrintLine(FNum, "$H  KparaA2H.PFM")


                                    For ICol = 0 To Kui.RetuN - 1
                                        ' jyo = 1 fixes the last index of KuiDanmenCal, so each
                                        ' value in these rows comes from the record at index 1 for
                                        ' this case and column. It is set again on every pass
                                        ' because jyo is shared with the PrnBeta call and the
                                        ' origin-displacement read further on.
                                        jyo = 1
                                        Dim Young As Double
                                        Dim A As Double
                                        Dim jyudanKui As Double
                                        Dim nn As Integer
                                        Dim LL As Double
                                        Dim DD As Double
                                        Dim AA As Double
                                        Dim Lmax As Double

                                        ' Scaled by 1,000,000 and printed with format "0", so
                                        ' 200000 appears as 200000000000.
                                        Young = Kui.YoungKui(ICol) * 1000000
                                        ' jyudanKui comes from the column's JyudanKuiHon. It is
                                        ' printed on its own in field 03 and is also folded into
                                        ' field 04, so the row shows the factor next to the
                                        ' product it produced.
                                        jyudanKui = Kui.JyudanKuiHon(ICol)

                                        nn = KuiDanmenCal(PNum, ICol, jyo).SouN
                                        ' DD is paraDD from the same record and is printed at four
                                        ' decimals in field 02. LL and AA below are printed as
                                        ' stored, at three and five decimals.
                                        DD = KuiDanmenCal(PNum, ICol, jyo).paraDD
                                        ' a() is read at its last entry, index SouN - 1, so SouN
                                        ' must be at least 1 for every column or the index is -1.
                                        A = KuiDanmenCal(PNum, ICol, jyo).a(nn - 1)
                                        LL = KuiDanmenCal(PNum, ICol, jyo).paraLL
                                        AA = KuiDanmenCal(PNum, ICol, jyo).paraAA
                                        ' Multiplied by the pile count per longitudinal spacing. a
                                        ' = 0.5 with JyudanKuiHon = 1.5 prints 0.75000000.
                                        A = A * jyudanKui
                                        PrintLine(FNum, "$0  KparaA2B.PFM")
                                        PrintLine(FNum, "00  " & CStr(ICol + 1) & "列目")
                                        ' Field numbers 00 to 06 are the same for every row of
                                        ' KparaA2B, because each row has its own body layout. This
                                        ' differs from the pile-head table, where field numbers
                                        ' grow with the column.
                                        PrintLine(FNum, "01  " & Format(Young, "0"))
                                        PrintLine(FNum, "02  " & Format(DD, "0.0000"))
                                        PrintLine(FNum, "03  " & Format(jyudanKui, "0.000"))
                                        PrintLine(FNum, "04  " & Format(A, "0.00000000"))
                                        PrintLine(FNum, "05  " & Format(LL, "0.000"))
                                        PrintLine(FNum, "06  " & Format(AA, "0.00000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")

                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "00  K$Sv$Z:杭軸方向バネ定数")

                                    PrintLine(FNum, "$0  KvHen24H.PFM")
                                    PrintLine(FNum, "$H  KvHen24H.PFM")

                                    ' The KvHen24 rows again run per column. Nothing in this table
                                    ' is scaled by JyudanKuiHon, unlike the coefficient in the
                                    ' previous table.
                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1
                                        Dim Lmax As Double
                                        Dim K0D As Double
                                        Dim K1D As Double
                                        Dim ProMax As Double
                                        ' Lmax holds the record's sh, the segment length printed
                                        ' in field 01. The dash rule below tests this same value.
                                        Lmax = KuiDanmenCal(PNum, ICol, jyo).sh
                                        K0D = KuiDanmenCal(PNum, ICol, jyo).Kv0
                                        K1D = KuiDanmenCal(PNum, ICol, jyo).Kv1
                                        ' ProMax is the record's Kvfor変位, printed here as field
                                        ' 04. The same member appears again as field 05 of the
                                        ' KKv変位 table in the stress results, so both tables show
                                        ' one stored value.
                                        ProMax = KuiDanmenCal(PNum, ICol, jyo).Kvfor変位
                                        PrintLine(FNum, "$0  KvHen24B.PFM")
                                        PrintLine(FNum, "00  " & CStr(ICol + 1) & "列目")
                                        PrintLine(FNum, "01  " & Format(Lmax, "0.000"))
                                        ' A segment length under 0.001 prints dashes in place of
                                        ' K0D, so a zero-length segment shows no spring value.
                                        If Lmax < 0.001 Then
                                            PrintLine(FNum, "02  " & "---")
                                        Else
                                            PrintLine(FNum, "02  " & Format(K0D, "0.000"))
                                        End If

                                        PrintLine(FNum, "03  " & Format(K1D, "0.000"))
                                        PrintLine(FNum, "04  " & Format(ProMax, "0.000"))
                                    Next ICol
                                        ' This "$H" closes the KvHen24 table and is the last line
                                        ' that the AtypeCal 1 branch writes.
                                        PrintLine(FNum, "$H")
                                End If
                            ElseIf Kui.AtypeCal = 2 Then
                                ' With AtypeCal 2, the heading and the caption are written for
                                ' both CalPtn values. Only the first layout name differs: Kv29式FLM
                                ' for the frame model and Kv29式Hen otherwise.
                                PrintLine(FNum, "$1  L1.PFM")
                                PrintLine(FNum, "00  杭の軸方向バネ定数K$Sv$Zの算定")
                                If Kui.CalPtn = 1 Then
                                    PrintLine(FNum, "$0  Kv29式FLM.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ62.PFM")
                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ63.PFM")

                                    ' KentoJou indexes JoumatuStr and the AlfaofKh arrays, so
                                    ' Kento(PNum).Jou must be 0, 1 or 2.
                                    PrintLine(FNum, "00  " & JoumatuStr(KentoJou))
                                    ' Field 01 takes AlfaofKh5 and field 02 takes AlfaofKh4, in
                                    ' that order, both at one decimal. With Jou 1, the row shows
                                    ' 地震時 and the second entry of each array.
                                    PrintLine(FNum, "01  " & Format(Kui.AlfaofKh5(KentoJou), "0.0"))
                                    PrintLine(FNum, "02  " & Format(Kui.AlfaofKh4(KentoJou), "0.0"))

                                Else
                                    PrintLine(FNum, "$0  Kv29式Hen.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ62.PFM")
                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ63.PFM")

                                    ' The displacement-method branch prints the same three fields
                                    ' from the same sources as the frame branch above. Only the
                                    ' layout name differs.
                                    PrintLine(FNum, "00  " & JoumatuStr(KentoJou))
                                    PrintLine(FNum, "01  " & Format(Kui.AlfaofKh5(KentoJou), "0.0"))
                                    PrintLine(FNum, "02  " & Format(Kui.AlfaofKh4(KentoJou), "0.0"))


                                End If

                            End If

                            ' This test is separate from the caption block above, so AtypeCal 2
                            ' writes that caption first and then four tables in a fixed order. The
                            ' order is pile data, transfer ratio, tip reaction coefficient and
                            ' axial spring constant, followed by a closing footnote.
                            If Kui.AtypeCal = 2 Then

                                PrintLine(FNum, "$1  L1.pfm")
                                PrintLine(FNum, "00  K$Sv$Zの算定")
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  杭諸元")


                                PrintLine(FNum, "$0  KvKui諸H.PFM")
                                PrintLine(FNum, "$H  KvKui諸H.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Young As Double
                                    Dim H29 As Double
                                    Dim nn As Integer
                                    Dim L29 As Double
                                    Dim jyudanKui As Double
                                    Dim a1D As Double
                                    Dim B29 As Double
                                    Dim Ap29 As Double


                                    ' Young is the same scaled modulus as in the AtypeCal 1 table
                                    ' and is read per column from YoungKui.
                                    Young = Kui.YoungKui(ICol) * 1000000
                                    ' H29 is taken from the record's B29 member and printed in
                                    ' field 02 at four decimals.
                                    H29 = KuiDanmenCal(PNum, ICol, jyo).B29
                                    nn = KuiDanmenCal(PNum, ICol, jyo).SouN
                                    jyudanKui = Kui.JyudanKuiHon(ICol)
                                    L29 = KuiDanmenCal(PNum, ICol, jyo).a(nn - 1)
                                    Ap29 = KuiDanmenCal(PNum, ICol, jyo).Ap29
                                    ' Both L29 and Ap29 are multiplied by the column's pile count.
                                    ' With a = 0.4 and JyudanKuiHon = 2.0, field 04 prints
                                    ' 0.80000000. With Ap29 = 0.05 and the same count, field 05
                                    ' prints 0.100000.
                                    L29 = L29 * jyudanKui
                                    Ap29 = Ap29 * jyudanKui


                                    PrintLine(FNum, "$0  KvKui諸B.PFM")
                                    PrintLine(FNum, "00  " & CStr(RetuStr(ICol)))
                                    PrintLine(FNum, "01  " & Format(Young, "0"))
                                    PrintLine(FNum, "02  " & Format(H29, "0.0000"))
                                    PrintLine(FNum, "03  " & Format(jyudanKui, "0.000"))
                                    ' L29 is printed only for CalPtn 0. The frame model shows
                                    ' dashes in this field.
                                    If Kui.CalPtn = 0 Then
                                        PrintLine(FNum, "04  " & Format(L29, "0.00000000"))
                                    Else
                                        PrintLine(FNum, "04  " & "---")
                                    End If

                                    ' Ap29 appears in field 05 for both CalPtn values and is
                                    ' already scaled by the pile count.
                                    PrintLine(FNum, "05  " & Format(Ap29, "0.000000"))
                                Next ICol
                                PrintLine(FNum, "$H")


                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  γ$Sy$Z:杭先端への伝達率の推定値")
                                PrintLine(FNum, "$0  PIR_KSIJ68.PFM")
                                PrintLine(FNum, "$H  PIR_KSIJ68.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    Dim E As Double
                                    Dim E1 As Double
                                    Dim E2 As Double
                                    Dim Ru5 As Double
                                    Dim Ru6 As Double
                                    Dim K_D_E_E1_E2 As Double
                                    Dim K_D_E_E1_E2out As Double

                                    ' Only E2 enters the calculation below. E and E1 are written
                                    ' to the report as fixed values.
                                    E = 0.42
                                    E1 = 0.07
                                    E2 = 0.66

                                    ' Ru5 and Ru6 come from entries 5 and 6 of the ru array for
                                    ' this case and column. p_ru_uckm_nkbr has no state index, so
                                    ' these values do not depend on jyo. Each value is rounded by
                                    ' funMarume at step 0.001 before any other use, and fields 04
                                    ' and 05 print the rounded values.
                                    Ru5 = funMarume(p_ru_uckm_nkbr(PNum, ICol).ru(5), 0.001, 0)
                                    Ru6 = funMarume(p_ru_uckm_nkbr(PNum, ICol).ru(6), 0.001, 0)

                                    ' The sum is rounded again at step 0.001. It serves as the
                                    ' denominator of the ratio and is printed as field 06.
                                    K_D_E_E1_E2 = funMarume(Ru5 + Ru6, 0.001, 0)

                                    ' The transfer ratio is Ru5 / (Ru5 + Ru6) times E2, passed
                                    ' through funMarume at step 0.000001 after each stage. For Ru5
                                    ' = 300 and Ru6 = 700 the ratio is 0.3 and the result 0.3 ×
                                    ' 0.66 = 0.198, before funMarume. A zero sum is a Double
                                    ' division and does not throw; it yields NaN or Infinity.
                                    K_D_E_E1_E2out = funMarume(funMarume(Ru5 / K_D_E_E1_E2, 0.000001, 0) * E2, 0.000001, 0)
                                    ' The clamp keeps the printed value between 0 and 1. A NaN
                                    ' fails both comparisons and passes through unchanged.
                                    If K_D_E_E1_E2out < 0 Then K_D_E_E1_E2out = 0
                                    If K_D_E_E1_E2out > 1 Then K_D_E_E1_E2out = 1
                                    PrintLine(FNum, "$0  PIR_KSIJ69.PFM")

                                    PrintLine(FNum, "00  " & RetuStr(ICol))
                                    PrintLine(FNum, "01  " & Format(E, "0.00"))
                                    PrintLine(FNum, "02  " & Format(E1, "0.00"))
                                    PrintLine(FNum, "03  " & Format(E2, "0.00"))
                                    PrintLine(FNum, "04  " & Format(Ru5, "0.000"))
                                    PrintLine(FNum, "05  " & Format(Ru6, "0.000"))
                                    PrintLine(FNum, "06  " & Format(K_D_E_E1_E2, "0.000"))
                                    ' Field 07 recomputes the ratio straight from Ru5 and the sum,
                                    ' without funMarume. Field 08 is the value that went through
                                    ' funMarume, so the two can differ in the last digits.
                                    PrintLine(FNum, "07  " & Format(Ru5 / K_D_E_E1_E2, "0.000000"))
                                    PrintLine(FNum, "08  " & Format(K_D_E_E1_E2out, "0.000000"))

                                Next ICol
                                PrintLine(FNum, "$H")


                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  k$Sv$Z:杭先端の鉛直方向地盤反力係数")
                                ' Rows of the tip reaction table come from the same KuiDanmenCal
                                ' record at index 1 as the pile data table above.
                                PrintLine(FNum, "$0  PIR_kvH29H.PFM")
                                PrintLine(FNum, "$H  PIR_kvH29H.PFM")

                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Alfa29 As Double
                                    Dim N29 As Double
                                    Dim E029 As Double
                                    Dim skv29 As Double
                                    Dim nn As Integer
                                    Dim ni As Double
                                    Dim KhSw As Integer

                                    ' Alfa29, N29, E029 and skv29 are single members of the
                                    ' record. ni and KhSw below are read from arrays at their last
                                    ' entry.
                                    Alfa29 = KuiDanmenCal(PNum, ICol, jyo).Alfa29
                                    N29 = KuiDanmenCal(PNum, ICol, jyo).N29
                                    E029 = KuiDanmenCal(PNum, ICol, jyo).E029
                                    skv29 = KuiDanmenCal(PNum, ICol, jyo).skv29
                                    nn = KuiDanmenCal(PNum, ICol, jyo).SouN
                                    ' The array member nn is read at the last index given by the
                                    ' local count nn, like a() above.
                                    ni = KuiDanmenCal(PNum, ICol, jyo).nn(nn - 1)

                                    KhSw = KuiDanmenCal(PNum, ICol, jyo).KhSw(nn - 1)
                                    PrintLine(FNum, "$0  PIR_kvH29B.PFM")
                                    PrintLine(FNum, "00  " & RetuStr(ICol))
                                    PrintLine(FNum, "01  " & Format(Alfa29, "0.0"))
                                    ' KhSw 5 means E0 was entered directly. N is then shown as
                                    ' dashes and field 03 reads "入力値".
                                    If KhSw = 5 Then
                                        PrintLine(FNum, "02  " & "---")
                                    ElseIf KhSw = 6 And ni < 0.01 Then
                                        PrintLine(FNum, "02  " & Format(N29, "0.000"))
                                    Else
                                        PrintLine(FNum, "02  " & Format(N29, "0.0"))
                                    End If
                                    ' KhSw 5 is tested twice, once for field 02 and once for
                                    ' fields 03 and 04. Both decisions read the same local, so the
                                    ' dashes in field 02 always come with 入力値 and the stored E029.
                                    If KhSw = 5 Then
                                        PrintLine(FNum, "03  " & "入力値")
                                        PrintLine(FNum, "04  " & Format(E029, "0.0"))
                                    Else
                                        PrintLine(FNum, "03  " & "2800N")
                                        ' E0 here is recomputed as 2800 × N29 rather than read
                                        ' from E029; N29 = 30 prints 84000.0.
                                        PrintLine(FNum, "04  " & Format(2800 * N29, "0.0"))
                                    End If

                                    ' skv29 is printed at three decimals for every KhSw value,
                                    ' including the case where E0 was entered directly.
                                    PrintLine(FNum, "05  " & Format(skv29, "0.000"))
                                Next ICol
                                PrintLine(FNum, "$H")

                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  K$Sv$Z:杭軸方向バネ定数")

                                If Kui.CalPtn = 1 Then
                                    ' The frame table shows a029 and a129 at six decimals, then
                                    ' Kvforフレーム. Kvforフレーム is printed again in the KKvフレーム table
                                    ' of the stress results, which is written under the same
                                    ' CalPtn 1 and AtypeCal 2 conditions.
                                    PrintLine(FNum, "$0  PIR_KvFLMH.PFM")
                                    PrintLine(FNum, "$H  PIR_KvFLMH.PFM")

                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1

                                        Dim a029 As Double
                                        Dim a129 As Double
                                        Dim Kvforフレーム As Double
                                        a029 = KuiDanmenCal(PNum, ICol, jyo).a029
                                        a129 = KuiDanmenCal(PNum, ICol, jyo).a129
                                        Kvforフレーム = KuiDanmenCal(PNum, ICol, jyo).Kvforフレーム
                                        PrintLine(FNum, "$0  PIR_KvFLMB.PFM")
                                        PrintLine(FNum, "00  " & RetuStr(ICol))
                                        PrintLine(FNum, "01  " & Format(a029, "0.000000"))
                                        PrintLine(FNum, "02  " & Format(a129, "0.000000"))
                                        PrintLine(FNum, "03  " & Format(Kvforフレーム, "0.000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")
                                ElseIf Kui.CalPtn = 0 Then
                                    PrintLine(FNum, "$0  KvHen29H.PFM")
                                    PrintLine(FNum, "$H  KvHen29H.PFM")

                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1
                                        Dim Lmax As Double
                                        Dim df As Double
                                        Dim K0D As Double
                                        Dim K1D As Double
                                        Dim K2D As Double
                                        Dim ProMax As Double
                                        Lmax = KuiDanmenCal(PNum, ICol, jyo).sh
                                        ' Length below the segment: fnlKuiChou 20.0 with sh 12.5
                                        ' gives 7.5.
                                        df = Kui.fnlKuiChou(ICol) - KuiDanmenCal(PNum, ICol, jyo).sh
                                        K0D = KuiDanmenCal(PNum, ICol, jyo).Kv0
                                        K1D = KuiDanmenCal(PNum, ICol, jyo).Kv1
                                        ' K2D appears only in this table. The AtypeCal 1 spring
                                        ' table has Kv0 and Kv1 but no Kv2.
                                        K2D = KuiDanmenCal(PNum, ICol, jyo).Kv2
                                        ProMax = KuiDanmenCal(PNum, ICol, jyo).Kvfor変位
                                        PrintLine(FNum, "$0  KvHen29B.PFM")
                                        PrintLine(FNum, "00  " & RetuStr(ICol))
                                        PrintLine(FNum, "01  " & Format(Lmax, "0.000"))
                                        PrintLine(FNum, "02  " & Format(df, "0.000"))
                                        ' Same zero-length rule as in the earlier table: sh under
                                        ' 0.001 prints dashes for K0D.
                                        If Lmax < 0.001 Then
                                            PrintLine(FNum, "03  " & "---")
                                        Else
                                            PrintLine(FNum, "03  " & Format(K0D, "0.000"))
                                        End If

                                        PrintLine(FNum, "04  " & Format(K1D, "0.000"))
                                        PrintLine(FNum, "05  " & Format(K2D, "0.000"))
                                        ' Kvfor変位 closes the row here, as it does in the AtypeCal
                                        ' 1 spring table, in field 06 instead of field 04.
                                        PrintLine(FNum, "06  " & Format(ProMax, "0.000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")
                                End If
                                ' The footnote is written for both CalPtn values and is the last
                                ' output of the AtypeCal 2 block.
                                PrintLine(FNum, "$0  L2.pfm")
                                ' Kento方法 0 and the other methods list different quantities taken
                                ' from the bearing capacity check.
                                If Jo.Kento方法 = 0 Then
                                    PrintLine(FNum, "01    ※A$Sp$Z,R$Sp$Z=q$Sd$ZA$Sp$Z,R$Su$Zは支持力の検討にて算定しています")
                                Else
                                    PrintLine(FNum, "01    ※R$Sp$Z,R$Sf$Z,A$Sp$Zは支持力の検討にて算定しています")
                                End If
                            End If
                        End If

                        ' jyo is reset here because the loops above leave it at whatever value
                        ' they last set. Only PrnBeta uses this value.
                        jyo = 1
                        If INum = 0 Then
                            ' In the embedment pass, PrnBeta always receives jyo = 1 and runs only
                            ' under NeirePtn 1. ZakutuPtn plays no part here.
                            If Kui.NeirePtn = 1 Then Call PrnBeta(jyo, PNum, INum, FNum)
                        Else
                            ' In the stress pass, PrnBeta gets state 0 only when Kento方法 is 0 and
                            ' the embedment pattern is 1. Otherwise it gets state 1.
                            If Jo.Kento方法 = 0 And Kui.NeirePtn = 1 Then
                                jyo = 0
                            End If
                            ' The stress pass is gated by ZakutuPtn, a different switch from the
                            ' one in the embedment pass. PrnBeta output can therefore appear in
                            ' either section, in both, or in neither.
                            If Kui.ZakutuPtn = 1 Then Call PrnBeta(jyo, PNum, INum, FNum)
                        End If

                        If INum = 0 Then
                            ' Prn根入れ長 writes the body of the embedment section. The leading 0 is a
                            ' constant, and INum is 0 on this path.
                            Call Prn根入れ長(0, PNum, INum, FNum)
                        Else
                            PrintLine(FNum, "$1  L1.pfm")
                            ' The stress results proper start here, after any PrnBeta output, with
                            ' the external forces at the pile head.
                            PrintLine(FNum, "00  杭反力及び杭頭作用力")
                            PrintLine(FNum, "$0  L2.pfm")
                            PrintLine(FNum, "01  外力")
                            PrintLine(FNum, "$0  K応力用外力.pfm")

                            ' Field numbers, not line order, tie each value to its slot: V is
                            ' written under 01, H under 00, M under 02. INum is always 1 here, so
                            ' the second entry of KuiV, KuiH and KuiM is printed.
                            PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", Kento(PNum).KuiV(INum)))
                            ' String.Format with "{0,10:0.000}" right-aligns the value in ten
                            ' characters. For example, -12.5 becomes "   -12.500" and 1234.5678
                            ' becomes "  1234.568".
                            PrintLine(FNum, "00" & "  " & String.Format("{0,10:0.000}", Kento(PNum).KuiH(INum)))
                            PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", Kento(PNum).KuiM(INum)))

                            ' The K1 to K4 spring table exists only for the displacement method.
                            ' K1, K2, K3, K4 and Kvfor変位 go to fields 01 to 05 of each row, at
                            ' three decimals.
                            If Kui.CalPtn = 0 Then
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  バネ定数")
                                PrintLine(FNum, "$0  KKv変位H.PFM")
                                PrintLine(FNum, "$H  KKv変位H.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    ' Dim with New inside the loop body runs on every pass, so
                                    ' each column gets its own Kvdfflec and none of the previous
                                    ' column's values remain in it.
                                    Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                    ' ini must size the new record with the source's SouN before
                                    ' Copy fills it.
                                    Kvdfflec.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                    Kvdfflec.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                    PrintLine(FNum, "$0  KKv変位B.PFM")
                                    ' Format(0, "00  ") yields "00  ", so a single mask produces
                                    ' both the field number and its two-space separator. Format(5,
                                    ' "00  ") gives "05  ".
                                    PrintLine(FNum, Format(0, "00  ") & RetuStr(ICol))

                                    PrintLine(FNum, Format(1, "00  ") & Format(Kvdfflec.K1, "0.000"))
                                    PrintLine(FNum, Format(2, "00  ") & Format(Kvdfflec.K2, "0.000"))
                                    PrintLine(FNum, Format(3, "00  ") & Format(Kvdfflec.K3, "0.000"))
                                    PrintLine(FNum, Format(4, "00  ") & Format(Kvdfflec.K4, "0.000"))
                                    PrintLine(FNum, Format(5, "00  ") & Format(Kvdfflec.Kvfor変位, "0.000"))
                                Next ICol
                                PrintLine(FNum, "$H")
                            End If

                            ' The frame spring table is written only for the frame model with
                            ' AtypeCal 2. The displacement method writes the K1 to K4 table above
                            ' instead.
                            If Kui.CalPtn = 1 And Kui.AtypeCal = 2 Then
                                ' With CalPtn 1 and AtypeCal 1, neither this table nor the K1 to
                                ' K4 table is written, so the stress results then carry no spring
                                ' table.
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  バネ定数")
                                PrintLine(FNum, "$0  KKvフレームH.PFM")
                                PrintLine(FNum, "$H  KKvフレームH.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                    Kvdfflec.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                    Kvdfflec.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                    PrintLine(FNum, "$0  KKvフレームB.PFM")

                                    PrintLine(FNum, Format(0, "00  ") & RetuStr(ICol))
                                    PrintLine(FNum, Format(1, "00  ") & Format(Kvdfflec.Kvforフレーム, "0.000"))
                                Next ICol
                                PrintLine(FNum, "$H")


                            End If

                            If Kui.CalPtn = 0 Then

                                jyo = 0
                                Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                ' jyo is passed here as the column index, not the state index, so
                                ' the origin displacement always comes from the first column's
                                ' record at state index 1. The later loops reset jyo to 1 before
                                ' using it as the state index again.
                                Kvdfflec.ini(KuiDanmenCal(PNum, jyo, 1).SouN)
                                Kvdfflec.Copy(KuiDanmenCal(PNum, jyo, 1))
                                PrintLine(FNum, "$0  L2.pfm")
                                ' The first block always prints the members ending in k. Kento方法
                                ' changes only the heading text above them.
                                If Jo.Kento方法 = 0 Then
                                    PrintLine(FNum, "01  原点の変位")
                                Else
                                    PrintLine(FNum, "01  原点の変位(特性値)")
                                End If
                                PrintLine(FNum, "$0  K原点変位.pfm")
                                PrintLine(FNum, "00" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaXk))
                                PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaYk))
                                ' The rotation GAlfak is printed at six decimals, against three
                                ' for the two displacements, within the same ten-character width.
                                PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000000}", Kvdfflec.GAlfak))

                                ' The design value block is printed only for Kento方法 1. Method 0
                                ' prints a single block under the plain heading.
                                If Jo.Kento方法 = 1 Then
                                    PrintLine(FNum, "$0  L2.pfm")
                                    PrintLine(FNum, "01  原点の変位(設計用値)")
                                    PrintLine(FNum, "$0  K原点変位.pfm")
                                    ' The second block reads the members ending in d from the same
                                    ' first-column record as the first block.
                                    PrintLine(FNum, "00" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaXd))
                                    PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaYd))
                                    PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000000}", Kvdfflec.GAlfad))
                                End If
                            End If

                            ' Unlike the other "$R" lines, which add a count to a base value, this
                            ' one is always 11.
                            PrintLine(FNum, "$R" & "  " & CStr(11))
                            ' The "$N2" heading and the "01" line under L2.pfm carry the same
                            ' title text.
                            PrintLine(FNum, "$N2 杭頭変位及び作用力(杭１本当たり)")

                            PrintLine(FNum, "$0  L2.pfm")
                            PrintLine(FNum, "01  " & "杭頭変位及び作用力(杭１本当たり)")

                            ' One variable names both generated layouts: P杭頭項目A.pfm for the first
                            ' four columns and, after reassignment, P杭頭項目B.pfm for the rest.
                            Dim Kyo_PdtFileName As String = "P杭頭項目A.pfm"

                            ' The first pile-head table holds at most four columns. Its template
                            ' is generated at Kyo_PATH for that column count before the .pdt
                            ' refers to it by name.
                            Call Make杭頭変位及び作用力表pfm(Math.Min(Kui.RetuN, 4), Kyo_PATH & "\" & Kyo_PdtFileName)

                            ' The layout is named without a folder. It was written to Kyo_PATH,
                            ' the same folder that receives the .pdt files.
                            PrintLine(FNum, "$0  " & Kyo_PdtFileName)

                            ' First up to four columns are written, matching the template
                            ' generated above.
                            For ICol = 0 To Math.Min(Kui.RetuN, 4) - 1
                                Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                jyo = 1
                                Kvdfflec.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                Kvdfflec.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                ' Each column owns ten field numbers: ICol*10 holds the label, +1
                                ' to +8 hold KHeadItem(0..7), and +9 holds JyudanKuiHon. Column 3
                                ' (ICol = 2) uses fields 20 to 29, so more than eight head items
                                ' would collide with the next column.
                                PrintLine(FNum, Format(ICol * 10, "00  ") & RetuStr(ICol))

                                For INumkhead = 0 To 7
                                    ' For ICol = 1, the head items go to fields 11 to 18 and the
                                    ' pile count to field 19. The ten-character alignment matches
                                    ' the external forces above.
                                    PrintLine(FNum, Format(ICol * 10 + INumkhead + 1, "00  ") & String.Format("{0,10:0.000}", Kvdfflec.KHeadItem(INumkhead)))
                                Next
                                ' Printed width is 6 here, against 10 for the head items.
                                PrintLine(FNum, Format(ICol * 10 + 9, "00  ") & String.Format("{0,6:0.000}", Kui.JyudanKuiHon(ICol)))
                            Next
                            ' Columns 5 and up go to a second generated template, sized for RetuN
                            ' - 4 columns.
                            If Kui.RetuN >= 5 Then
                                ' This "$0  L1.pfm" line comes between the first generated table
                                ' and the second one.
                                PrintLine(FNum, "$0  L1.pfm")

                                Kyo_PdtFileName = "P杭頭項目B.pfm"

                                ' With RetuN at most 6, this second layout has one or two columns.
                                ' RetuN = 5 gives a one-column layout holding column 5.
                                Call Make杭頭変位及び作用力表pfm(Kui.RetuN - 4, Kyo_PATH & "\" & Kyo_PdtFileName)

                                PrintLine(FNum, "$0  " & Kyo_PdtFileName)

                                ' ICol restarts at 0 for the second table so that field numbers
                                ' start again at 00. ColumNo = ICol + 4 selects the data. With
                                ' RetuN = 6, columns 5 and 6 go to fields 00–09 and 10–19 of
                                ' P杭頭項目B.pfm.
                                For ICol = 0 To Kui.RetuN - 4 - 1
                                    Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                    jyo = 1
                                    Dim ColumNo As Integer = ICol + 4
                                    Kvdfflec.ini(KuiDanmenCal(PNum, ColumNo, jyo).SouN)
                                    Kvdfflec.Copy(KuiDanmenCal(PNum, ColumNo, jyo))
                                    PrintLine(FNum, Format(ICol * 10, "00  ") & RetuStr(ColumNo))

                                    For INumkhead = 0 To 7
                                        PrintLine(FNum, Format(ICol * 10 + INumkhead + 1, "00  ") & String.Format("{0,10:0.000}", Kvdfflec.KHeadItem(INumkhead)))
                                    Next
                                    ' The pile count is read at ColumNo, matching the data record,
                                    ' while the field number uses the restarted ICol.
                                    PrintLine(FNum, Format(ICol * 10 + 9, "00  ") & String.Format("{0,6:0.000}", Kui.JyudanKuiHon(ColumNo)))
                                Next
                            End If

                            ' ISet 0 is the rigid head and ISet 1 the hinged head. The hinge pass
                            ' runs only when 杭頭比較Sw is 1, and MoSn_1m(ISet) holds results for each
                            ' pass.
                            For ISet = 0 To If(Kui.杭頭比較Sw = 1, 1, 0)
                                ' The "$N3" heading names the head condition of this pass. The
                                ' single-column wording below changes only the per-column caption,
                                ' not this heading.
                                If ISet = 0 Then
                                    PrintLine(FNum, "$N3 杭頭剛結")
                                Else
                                    PrintLine(FNum, "$N3 杭頭ヒンジ")
                                End If
                                ' Every column is listed under each head condition. With both
                                ' conditions, the report therefore runs through all columns twice,
                                ' rigid first and hinged second.
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1

                                    Dim KuiDan1mPt As New Kyo構造体.KuiDanmenPara

                                    ' KuiDan1mPt is a fresh record for each column and head
                                    ' condition. As elsewhere, it is sized from the stored SouN
                                    ' before the copy.
                                    KuiDan1mPt.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                    KuiDan1mPt.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                    PrintLine(FNum, "$1  L2.pfm")
                                    Dim KouzoStr, SetuzokuStr As String

                                    KouzoStr = ""
                                    ' With a single column the first pass is labelled as a free
                                    ' head rather than a rigid one, matching the note printed in
                                    ' the stress section.
                                    If ISet = 0 Then '剛結
                                        If Kui.RetuN = 1 Then '腐食後杭頭がすくいやすくなるように杭頭自由
                                            SetuzokuStr = "-杭頭自由"
                                        Else
                                            SetuzokuStr = "-杭頭剛結"
                                        End If

                                    Else 'ヒンジ
                                        SetuzokuStr = "-杭頭ヒンジ"

                                    End If
                                    ' The section pitch comes from each column's MHyouPitch, so
                                    ' columns can be tabulated at different intervals.
                                    PrintLine(FNum, "00  最大モーメント及び" & Format(Kui.MHyouPitch(ICol), "0.0") & "mおきのモーメント・せん断力〔" & RetuStr(ICol) & SetuzokuStr & "〕")
                                    Dim N As Integer
                                    ' N is the row count of this head condition's table. With N =
                                    ' 0 the row loop is skipped, and only the header and the
                                    ' closing "$H" are written.
                                    N = KuiDan1mPt.MoSn_1m(ISet).N
                                    PrintLine(FNum, "$0  K1mMSHF.PFM")
                                    PrintLine(FNum, "$H  K1mMSHF.PFM")
                                    For I = 0 To N - 1
                                        PrintLine(FNum, "$0  K1mMSHB.PFM")
                                        ' Every row gets fields 00, 01 and 02 with DL, KL and Mo
                                        ' at three decimals. Fields 05 and 06 can be left out
                                        ' under the rules below.
                                        PrintLine(FNum, "00  " & Format(KuiDan1mPt.MoSn_1m(ISet).DL(I), "0.000"))
                                        PrintLine(FNum, "01  " & Format(KuiDan1mPt.MoSn_1m(ISet).KL(I), "0.000"))
                                        PrintLine(FNum, "02  " & Format(KuiDan1mPt.MoSn_1m(ISet).Mo(I), "0.000"))
                                        ' Values of 999999999.0 or more are left blank instead of
                                        ' printed.
                                        If KuiDan1mPt.MoSn_1m(ISet).HenniH(I) < 999999999.0 Then
                                            ' Displacement along the pile is withheld for the
                                            ' hinge pass when ヒンジ変位Sw is 0. The head displacement
                                            ' and the whole-pile displacement figure follow the
                                            ' same rule.
                                            If ISet = 1 And Kui.ヒンジ変位Sw = 0 Then
                                            Else
                                                PrintLine(FNum, "05  " & Format(KuiDan1mPt.MoSn_1m(ISet).HenniH(I), "0.000"))
                                            End If

                                        End If
                                        ' Shear uses the same 999999999.0 cut-off as displacement
                                        ' but no hinge rule, so hinge rows still show field 06.
                                        If KuiDan1mPt.MoSn_1m(ISet).Sn(I) < 999999999.0 Then
                                            PrintLine(FNum, "06  " & Format(KuiDan1mPt.MoSn_1m(ISet).Sn(I), "0.000"))
                                        End If


                                        ' A row can receive several 03 markers when positions
                                        ' coincide, for example the top row also being the ground
                                        ' surface. They are written in this order.
                                        If KuiDan1mPt.継手位置DL < 999.0 AndAlso I = KuiDan1mPt.MoSn_1m(ISet).TNo Then
                                            ' The joint marker needs a 継手位置DL under 999.0 as well
                                            ' as the row match, so a stored TNo alone does not
                                            ' mark a row.
                                            PrintLine(FNum, "03  " & "継手位置")
                                        End If
                                        If I = 0 Then
                                            PrintLine(FNum, "03  天端高")
                                        End If
                                        ' With N = 1, the single row is both the top and the tip,
                                        ' so it receives both markers.
                                        If I = N - 1 Then
                                            PrintLine(FNum, "03  " & "杭先端")
                                        End If

                                        ' SNo, GNo and the MmaxNo entries are row indexes compared
                                        ' with I. A value outside 0 to N - 1, such as -1, matches
                                        ' no row, so that marker is not printed.
                                        If I = KuiDan1mPt.MoSn_1m(ISet).SNo Then
                                            PrintLine(FNum, "03  設置高")
                                        End If
                                        If I = KuiDan1mPt.MoSn_1m(ISet).GNo Then
                                            PrintLine(FNum, "03  地表面")
                                        End If
                                        If I = KuiDan1mPt.MoSn_1m(ISet).MmaxNo(1) Then
                                            PrintLine(FNum, "03  " & "Mmax地上部")
                                        End If
                                        If I = KuiDan1mPt.MoSn_1m(ISet).MmaxNo(3) Then
                                            PrintLine(FNum, "03  " & "Mmax極値")
                                        End If

                                        If I = KuiDan1mPt.MoSn_1m(ISet).MmaxNo(2) Then
                                            PrintLine(FNum, "03  " & "Mmax地中部")
                                        End If

                                        ' The stored value is printed one higher, the same way
                                        ' node and member numbers are printed in Prn節点.
                                        PrintLine(FNum, "04  " & Format(KuiDan1mPt.MoSn_1m(ISet).FNo(I) + 1, "0"))

                                    Next
                                    ' The table is closed before this column's summary rows are
                                    ' written.
                                    PrintLine(FNum, "$H")

                                    PrintLine(FNum, "$0  KT_1m下前.PFM")
                                    ' KHeadKeisya is printed at six decimals in field 00 of
                                    ' KT_1m下前 for both head conditions. Only the displacement in
                                    ' field 01 follows the hinge rule.
                                    PrintLine(FNum, "00  " & String.Format("{0,10:0.000000}", KuiDan1mPt.MoSn_1m(ISet).KHeadKeisya))
                                    ' Head displacement shows dashes for the hinge pass when hinge
                                    ' displacement is switched off.
                                    If ISet = 1 And Kui.ヒンジ変位Sw = 0 Then
                                        PrintLine(FNum, "01" & "  " & "      ----")
                                    Else
                                        PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).KHeadHenni))
                                    End If

                                    ' With the frame model and the virtual fixed point method both
                                    ' on, the extreme moment block is omitted entirely.
                                    If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                                    Else
                                        ' Field 03 takes entry 3 of MmaxMo, the same index whose
                                        ' row receives the Mmax極値 marker. Field 04 takes
                                        ' Mmax1_2Mo.
                                        PrintLine(FNum, "$0  KT_1m下後.PFM")
                                        ' A negative Mmax1_2KL has no valid position, so only
                                        ' field 02 is left out while the moments are still
                                        ' printed.
                                        If KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL >= 0 Then
                                            PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL))
                                        End If

                                        PrintLine(FNum, "03" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).MmaxMo(3)))
                                        PrintLine(FNum, "04" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Mo))
                                    End If

                                    ' Mmax1_2Hnt starts at 2, meaning "not judged". Only the
                                    ' joint-position check below moves it to 1 (OK) or 0 (OUT), so
                                    ' every skipped branch leaves 2.
                                    KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 2
                                    ' When TugiMmax2Sw is not 1, no KT_1m下後2 block is written and
                                    ' the verdict stays at 2.
                                    If Kui.TugiMmax2Sw = 1 Then '1:支持層径違時の極値

                                        If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                                        Else
                                            ' The chain is checked in order: no joint, then no
                                            ' valid extreme, then the comparison. Tugiteiti 8.0
                                            ' against Mmax1_2KL 6.5 gives 1 (OK), and equality
                                            ' also gives 1. Mmax1_2KL 9.2 gives 0 (OUT).
                                            If TugiteUmu1(ICol) = 0 Then
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 2
                                            ElseIf KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL < 0 Then
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 2
                                            ElseIf Kui.Tugiteiti(ICol) >= KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL Then
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 1
                                            Else
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 0
                                            End If
                                            PrintLine(FNum, "$0  KT_1m下後2.PFM")
                                            If KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 1 Then
                                                PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", Kui.Tugiteiti(ICol)))
                                                PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL))
                                                ' Field 01 carries the comparison sign, ≧ for OK and
                                                ' ＜ for OUT. It sits between the joint position in
                                                ' field 00 and the extreme's position in field 02.
                                                PrintLine(FNum, "01  ≧ ")
                                                PrintLine(FNum, "03  OK ")
                                            ElseIf KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 0 Then
                                                PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", Kui.Tugiteiti(ICol)))
                                                PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL))
                                                PrintLine(FNum, "01  ＜ ")
                                                PrintLine(FNum, "03  OUT")
                                            Else
                                                ' Inside this branch, a verdict of 2 can only come
                                                ' from the two tests at the top of the chain, so
                                                ' field 00 always receives one of the two reasons.
                                                If TugiteUmu1(ICol) = 0 Then
                                                    PrintLine(FNum, "00  継手なし")
                                                ElseIf KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL < 0 Then
                                                    PrintLine(FNum, "00  有効な極値なし")
                                                End If


                                                PrintLine(FNum, "01  ")
                                                PrintLine(FNum, "03  --")

                                            End If
                                        End If

                                    End If
                                    ' This write-back is the only place in the loop that stores
                                    ' into KuiDanmenCal, and it runs even when the check is
                                    ' skipped. Mmax1_2Hnt is then 2, so the stored verdict always
                                    ' matches what was or was not printed for this column and head
                                    ' condition.
                                    KuiDanmenCal(PNum, ICol, jyo).MoSn_1m(ISet).Mmax1_2Hnt = KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt '2016-05-19

                                    ' The arbitrary-point table is written only when this head
                                    ' condition has at least one input point. Its count also sets
                                    ' the "$R" value.
                                    If KuiDan1mPt.MoSn_1m(ISet).InputN > 0 Then

                                        PrintLine(FNum, "$0  L1.PFM")
                                        ' The reserve count is 3 plus the number of arbitrary
                                        ' points, so two points give "$R  5".
                                        PrintLine(FNum, "$R  " & CStr(3 + KuiDan1mPt.MoSn_1m(ISet).InputN))
                                        PrintLine(FNum, "$0  L1.PFM")

                                        PrintLine(FNum, "00   任意点での断面力")
                                        PrintLine(FNum, "$0  K1m任意H.PFM")
                                        For II = 0 To KuiDan1mPt.MoSn_1m(ISet).InputN - 1
                                            PrintLine(FNum, "$0  K1m任意B.PFM")
                                            ' Each point prints its DL and KL in fields 00 and 01,
                                            ' even when its moment and shear are replaced by
                                            ' dashes below.
                                            PrintLine(FNum, "00  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputDL(II), "0.000"))
                                            PrintLine(FNum, "01  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputKL(II), "0.000"))
                                            ' Moment and shear get dashes when KL is negative or
                                            ' the point's DL is lower than 杭先端DL.
                                            If KuiDan1mPt.MoSn_1m(ISet).InputKL(II) < 0 Or KuiDan1mPt.杭先端DL > KuiDan1mPt.MoSn_1m(ISet).InputDL(II) Then
                                                PrintLine(FNum, "02  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputMo(II), "---"))
                                                PrintLine(FNum, "06  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputSn(II), "---"))
                                            Else
                                                PrintLine(FNum, "02  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputMo(II), "0.000"))
                                                PrintLine(FNum, "06  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputSn(II), "0.000"))
                                            End If
                                        Next
                                    End If
                                    ' One moment figure is drawn per column and head condition,
                                    ' after all of that column's tables and notes.
                                    prnモーメント図(FNum, PNum, ICol, ISet)
                                Next
                                ' The moment figure for the whole pile is always drawn. The
                                ' displacement figure follows the hinge displacement rule above.
                                prn杭全体モーメントor変位図(FNum, PNum, 0, ISet)
                                If ISet = 1 And Kui.ヒンジ変位Sw = 0 Then
                                Else
                                    prn杭全体モーメントor変位図(FNum, PNum, 1, ISet)
                                End If
                            Next ISet
                            ' Cal1m表 runs only after every column and head condition has had its
                            ' Mmax1_2Hnt written back above, and before any stress table is
                            ' printed.
                            Call Cal1m表(PNum, INum)
                            ' The "$N2" stress heading comes after every head-condition pass, so
                            ' all moment and displacement figures precede the stress tables.
                            PrintLine(FNum, "$N2 応力の算定")

                            PrintLine(FNum, "$1  L1.pfm")
                            PrintLine(FNum, "00  応力の算定")
                            ' The note on taking the larger moment appears only when both head
                            ' conditions were computed.
                            If Kui.杭頭比較Sw = 1 Then
                                PrintLine(FNum, "$0  L1.pfm")
                                ' The note follows the same single-column rule as the per-column
                                ' captions: one column reads 杭頭自由, and more than one reads 杭頭剛結.
                                If Kui.RetuN = 1 Then '腐食後杭頭がすくいやすくなるように杭頭自由
                                    PrintLine(FNum, "00    曲げモーメントは杭頭自由と杭頭ヒンジを比較し大きい方を採用する")
                                Else
                                    PrintLine(FNum, "00    曲げモーメントは杭頭剛結と杭頭ヒンジを比較し大きい方を採用する")
                                End If

                            End If
                            ' Partial factors are printed only for Kento方法 2, looked up by the
                            ' case's Jou.
                            If Jo.Kento方法 = 2 Then
                                PrintLine(FNum, "$0  L1.pfm")
                                PrintLine(FNum, "$0  L1.pfm")
                                ' BubunH30Ku_Ou is indexed by the case's Jou, so Jou must be a
                                ' valid index into it. GR, GS and MM are printed at two decimals
                                ' on one line.
                                PrintLine(FNum, "00  γ$SR$Z = " & Format(BubunH30Ku_Ou(Kento(PNum).Jou).GR, "0.00") & ", " & "γ$SS$Z = " & Format(BubunH30Ku_Ou(Kento(PNum).Jou).GS, "0.00") & ", " & "m = " & Format(BubunH30Ku_Ou(Kento(PNum).Jou).MM, "0.00"))
                            End If
                            ' OuryokuPtn 0 prints one combined table from ORyokuAll. Any other
                            ' value prints one table per item index J.
                            If Kui.OuryokuPtn = 0 Then

                                ' OryokuPara holds one stress record per column, with the index
                                ' matching ICol, and Prn応力 receives the whole array.
                                Dim OryokuPara(Kui.RetuN - 1) As 応力Para
                                ' JyoN takes the role that jyo has elsewhere and is fixed at 1 for
                                ' every stress read.
                                Dim JyoN As Integer = 1

                                For ICol = 0 To Kui.RetuN - 1
                                    OryokuPara(ICol).ini()
                                    OryokuPara(ICol).Copy(KuiDanmenCal(PNum, ICol, JyoN).ORyokuAll)
                                Next
                                ' The combined table passes 100 where the per-item path passes the
                                ' item index J, and the joint table passes 1000.
                                Call Prn応力(PNum, 100, OryokuPara, FNum)

                            Else
                                Dim OryokuPara(Kui.RetuN - 1) As 応力Para
                                Dim JyoN As Integer = 1

                                ' MAxNum becomes the largest ORyoku1Num over the columns. Counts
                                ' of 3, 5 and 2 give 5, so tables J = 0 to 4 are printed.
                                Dim MAxNum As Integer = 0
                                For ICol = 0 To Kui.RetuN - 1
                                    If MAxNum < KuiDanmenCal(PNum, ICol, JyoN).ORyoku1Num Then
                                        MAxNum = KuiDanmenCal(PNum, ICol, JyoN).ORyoku1Num
                                    End If
                                Next
                                ' Every column is read up to MAxNum - 1, including columns whose
                                ' own ORyoku1Num is smaller. Each column's ORyoku1 array must
                                ' therefore hold at least MAxNum entries. When every count is
                                ' zero, no per-item table is printed.
                                For J = 0 To MAxNum - 1
                                    For ICol = 0 To Kui.RetuN - 1
                                        OryokuPara(ICol).ini()
                                        OryokuPara(ICol).Copy(KuiDanmenCal(PNum, ICol, JyoN).ORyoku1(J))
                                    Next
                                    ' Prn応力 is called once per item index, each time with every
                                    ' column's entry for that index.
                                    Call Prn応力(PNum, J, OryokuPara, FNum)
                                Next


                            End If
                            ' The joint stress table is written only when TugiteUmuA reports a
                            ' joint.
                            If TugiteUmuA() = 1 Then
                                ' TugiteiPara is built the same way as OryokuPara but from each
                                ' column's OryokuTugi record.
                                Dim TugiteiPara(Kui.RetuN - 1) As 応力Para
                                Dim JyoN As Integer = 1
                                For ICol = 0 To Kui.RetuN - 1
                                    ' The virtual fixed point test runs per column, so one
                                    ' column's switch can be cleared while another column keeps
                                    ' its stored value.
                                    If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                                        ' The 0.001 allowance treats a joint at or just below the
                                        ' virtual fixed point length as beyond it. For 仮想固定点L =
                                        ' 5.0005 and Tugiteiti = 5.0, the test is 4.9995 ≤ 5.0 and
                                        ' the display switch is cleared.
                                        If KuiDanmenCal(PNum, ICol, JyoN).仮想固定点L - 0.001 <= Kui.Tugiteiti(ICol) Then
                                            ' The switch is set in the stored record before the
                                            ' copy below, so TugiteiPara carries the cleared
                                            ' switch into Prn応力.
                                            KuiDanmenCal(PNum, ICol, JyoN).OryokuTugi.仮想固定点法DispSw = 0
                                        End If
                                    End If

                                    TugiteiPara(ICol).ini()
                                    TugiteiPara(ICol).Copy(KuiDanmenCal(PNum, ICol, JyoN).OryokuTugi)

                                Next
                                ' The joint table is the last table of the stress section and is
                                ' passed with the code 1000.
                                Call Prn応力(PNum, 1000, TugiteiPara, FNum)

                            End If

                        End If

                    Next INum
                    ' The case file is closed after both passes, so every callee above writes into
                    ' a handle that is still open.
                    FileClose(FNum)
                End If
            Next PNum
            ' Whenever the body runs, the return value is 0, however many cases were active.
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Sheet-pile counterpart of Prn検討ケース毎の算定変位フレーム, writing the same ECaseCN&lt;n&gt;.pdt names.
    ''' It takes Young's modulus from Yaita.YanguK and labels rows with the sheet-pile type. It has
    ''' no stress-sketch call, no joint stress table and no partial factor line, and it prints
    ''' stresses through Prn応力Yaita.
    ''' </summary>
    Public Function Prn検討ケース毎の算定変位フレーム_矢板()
        ' The entry test is the same as in the pile report. For CalPtn 0 and 1, the outline below
        ' matches it step for step except at the sheet-pile changes.
        If Kui.CalPtn = 0 Or Kui.CalPtn = 1 Then
            Dim RetuStr(5) As String
            Dim JyoStr() As String = {"腐食前", "腐食後"}
            Dim JoumatuStr() As String = {"常時", "地震時", "異常時"}
            ' The column labels are still built here. The spring, pile data and head tables use
            ' them, while the moment captions use the sheet-pile type instead.
            For ICol = 0 To 5
                RetuStr(ICol) = CStr(ICol + 1) & "列目"
            Next ICol
            Dim Npdt規定 As Integer = 1
            Dim PNum As Integer
            Dim FNum, jyo As Integer
            Dim KentoJou As Integer
            Dim DNum As Integer
            Dim INum As Integer
            Dim Kyo_pdt As String
            ' Both reports write ECaseCN<n>.pdt under Kyo_PATH, so a case file holds whichever
            ' report last ran for that slot.
            For PNum = 0 To 9
                If Kento(PNum).Sw <> 0 Then
                    '------------1)杭の算定FILE(Pjn**.pdt)の作成-------
                    FNum = FreeFile()
                    KentoJou = Kento(PNum).Jou
                    '2)杭の算定FILE(Pjn**.pdt)オープン
                    FileOpen(FNum, Kyo_PATH & "\" & "ECaseCN" & CStr(PNum) & ".pdt", OpenMode.Output)

                    PrintLine(FNum, "杭の算定[" & Kento(PNum).Name & "]") '2011-01-25
                    PrintLine(FNum, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE))) '2010-09-08ADD

                    ' Prn矢板の算定 takes the place of Prn杭の算定New and receives the same three
                    ' arguments.
                    Call Prn矢板の算定(FNum, PNum, Npdt規定)
                    If Kui.CalPtn = 1 Then
                        PrintLine(FNum, "$N1 解析モデル図")
                        Call prn解析モデル図(FNum, PNum, 0)

                    End If
                    ' As in the pile report, the node list passes Mode 0. With the virtual fixed
                    ' point method on and KisoPtn 2, Prn節点 labels the free length with 矢板.
                    If Kui.CalPtn = 1 Then Call Prn節点(PNum, FNum, 0)
                    If Kui.CalPtn = 1 AndAlso Kento(PNum).P(22) = 1 Then Call Prn他外力杭分布一覧表(PNum, FNum)


                    For INum = 0 To 1 '0:根入れ長、1:杭・矢板応力

                        If INum = 0 Then
                            If Kui.CalPtn = 1 Then PrintLine(FNum, "$1  L1.pfm")
                            PrintLine(FNum, "$M1 根入れ長の算定")
                            PrintLine(FNum, "$0  L1.pfm")
                        Else
                            ' The stress heading reads 矢板応力 in place of 杭応力, and the spring
                            ' constant blocks follow it directly.
                            PrintLine(FNum, "$M1 矢板応力の算定")
                            PrintLine(FNum, "$1  L1.pfm")

                            If Kui.AtypeCal = 1 Then
                                If Kui.CalPtn = 0 Then
                                    PrintLine(FNum, "$1  L1.PFM")
                                    PrintLine(FNum, "00  杭の軸方向バネ定数K$Sv$Zの算定")
                                    PrintLine(FNum, "$0  Kv24式Hen.PFM")

                                    If Kui.Siji_DasetuPtn = 0 Then
                                        PrintLine(FNum, "00  a = 0.014(l$S1$Z/D) + 0.72  打込工法(打撃工法)")
                                    ElseIf Kui.Siji_DasetuPtn = 1 Then

                                        PrintLine(FNum, "00  a = 0.017(l$S1$Z/D) - 0.014  打込工法(バイブロハンマ)")

                                    ElseIf Kui.Siji_DasetuPtn = 2 Then

                                        PrintLine(FNum, "00  a = 0.010(l$S1$Z/D) + 0.36  中堀工法(H24道路橋示方書)")
                                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                                        PrintLine(FNum, "00  a = 0.010(l$S1$Z/D) + 0.36  埋込杭")
                                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                                        PrintLine(FNum, "00  a = 0.010(l$S1$Z/D) + 0.36  ジャイロプレス工法")
                                    End If
                                    PrintLine(FNum, "$0  L1.PFM")

                                    PrintLine(FNum, "$0  L1.PFM")
                                    Dim SiNo As Integer
                                    PrintLine(FNum, "00  a:杭の軸方向のバネ定数の係数")
                                    PrintLine(FNum, "$0  KparaA2H.PFM")
                                    PrintLine(FNum, "$H  KparaA2H.PFM")


                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1
                                        Dim Young As Double
                                        Dim A As Double
                                        Dim jyudanKui As Double
                                        Dim nn As Integer
                                        Dim LL As Double
                                        Dim DD As Double
                                        Dim AA As Double
                                        Dim Lmax As Double

                                        ' The sheet pile's modulus is taken from Yaita.YanguK for
                                        ' every column, scaled by 1,000,000 as in the pile
                                        ' version.
                                        Young = Yaita.YanguK * 1000000
                                        ' The pile count per spacing still comes from
                                        ' Kui.JyudanKuiHon per column, as in the pile report, and
                                        ' it still scales field 04.
                                        jyudanKui = Kui.JyudanKuiHon(ICol)

                                        nn = KuiDanmenCal(PNum, ICol, jyo).SouN
                                        DD = KuiDanmenCal(PNum, ICol, jyo).paraDD
                                        A = KuiDanmenCal(PNum, ICol, jyo).a(nn - 1)
                                        LL = KuiDanmenCal(PNum, ICol, jyo).paraLL
                                        AA = KuiDanmenCal(PNum, ICol, jyo).paraAA
                                        A = A * jyudanKui
                                        PrintLine(FNum, "$0  KparaA2B.PFM")
                                        PrintLine(FNum, "00  " & CStr(ICol + 1) & "列目")
                                        PrintLine(FNum, "01  " & Format(Young, "0"))
                                        PrintLine(FNum, "02  " & Format(DD, "0.0000"))
                                        PrintLine(FNum, "03  " & Format(jyudanKui, "0.000"))
                                        PrintLine(FNum, "04  " & Format(A, "0.00000000"))
                                        PrintLine(FNum, "05  " & Format(LL, "0.000"))
                                        PrintLine(FNum, "06  " & Format(AA, "0.00000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")

                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "00  K$Sv$Z:杭軸方向バネ定数")

                                    PrintLine(FNum, "$0  KvHen24H.PFM")
                                    PrintLine(FNum, "$H  KvHen24H.PFM")

                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1
                                        Dim Lmax As Double
                                        Dim K0D As Double
                                        Dim K1D As Double
                                        Dim ProMax As Double
                                        Lmax = KuiDanmenCal(PNum, ICol, jyo).sh
                                        K0D = KuiDanmenCal(PNum, ICol, jyo).Kv0
                                        K1D = KuiDanmenCal(PNum, ICol, jyo).Kv1
                                        ProMax = KuiDanmenCal(PNum, ICol, jyo).Kvfor変位
                                        PrintLine(FNum, "$0  KvHen24B.PFM")
                                        PrintLine(FNum, "00  " & CStr(ICol + 1) & "列目")
                                        PrintLine(FNum, "01  " & Format(Lmax, "0.000"))
                                        If Lmax < 0.001 Then
                                            PrintLine(FNum, "02  " & "---")
                                        Else
                                            PrintLine(FNum, "02  " & Format(K0D, "0.000"))
                                        End If

                                        PrintLine(FNum, "03  " & Format(K1D, "0.000"))
                                        PrintLine(FNum, "04  " & Format(ProMax, "0.000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")
                                End If
                            ElseIf Kui.AtypeCal = 2 Then
                                PrintLine(FNum, "$1  L1.PFM")
                                PrintLine(FNum, "00  杭の軸方向バネ定数K$Sv$Zの算定")
                                If Kui.CalPtn = 1 Then
                                    PrintLine(FNum, "$0  Kv29式FLM.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ62.PFM")
                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ63.PFM")

                                    PrintLine(FNum, "00  " & JoumatuStr(KentoJou))
                                    PrintLine(FNum, "01  " & Format(Kui.AlfaofKh5(KentoJou), "0.0"))
                                    PrintLine(FNum, "02  " & Format(Kui.AlfaofKh4(KentoJou), "0.0"))

                                Else
                                    PrintLine(FNum, "$0  Kv29式Hen.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ62.PFM")
                                    PrintLine(FNum, "$0  L1.PFM")
                                    PrintLine(FNum, "$0  PIR_KSIJ63.PFM")

                                    PrintLine(FNum, "00  " & JoumatuStr(KentoJou))
                                    PrintLine(FNum, "01  " & Format(Kui.AlfaofKh5(KentoJou), "0.0"))
                                    PrintLine(FNum, "02  " & Format(Kui.AlfaofKh4(KentoJou), "0.0"))


                                End If

                            End If

                            If Kui.AtypeCal = 2 Then

                                PrintLine(FNum, "$1  L1.pfm")
                                PrintLine(FNum, "00  K$Sv$Zの算定")
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  杭諸元")


                                PrintLine(FNum, "$0  KvKui諸H.PFM")
                                PrintLine(FNum, "$H  KvKui諸H.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Young As Double
                                    Dim H29 As Double
                                    Dim nn As Integer
                                    Dim L29 As Double
                                    Dim jyudanKui As Double
                                    Dim a1D As Double
                                    Dim B29 As Double
                                    Dim Ap29 As Double


                                    ' Every row of the sheet-pile data table shows the same
                                    ' modulus, because YanguK has no column index.
                                    Young = Yaita.YanguK * 1000000
                                    H29 = KuiDanmenCal(PNum, ICol, jyo).B29
                                    nn = KuiDanmenCal(PNum, ICol, jyo).SouN
                                    jyudanKui = Kui.JyudanKuiHon(ICol)
                                    L29 = KuiDanmenCal(PNum, ICol, jyo).a(nn - 1)
                                    Ap29 = KuiDanmenCal(PNum, ICol, jyo).Ap29
                                    L29 = L29 * jyudanKui
                                    ' L29 and Ap29 are still multiplied by the column's
                                    ' JyudanKuiHon, as in the pile report.
                                    Ap29 = Ap29 * jyudanKui


                                    PrintLine(FNum, "$0  KvKui諸B.PFM")
                                    PrintLine(FNum, "00  " & CStr(RetuStr(ICol)))
                                    PrintLine(FNum, "01  " & Format(Young, "0"))
                                    PrintLine(FNum, "02  " & Format(H29, "0.0000"))
                                    PrintLine(FNum, "03  " & Format(jyudanKui, "0.000"))
                                    If Kui.CalPtn = 0 Then
                                        PrintLine(FNum, "04  " & Format(L29, "0.00000000"))
                                    Else
                                        PrintLine(FNum, "04  " & "---")
                                    End If

                                    PrintLine(FNum, "05  " & Format(Ap29, "0.000000"))
                                Next ICol
                                PrintLine(FNum, "$H")


                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  γ$Sy$Z:杭先端への伝達率の推定値")
                                PrintLine(FNum, "$0  PIR_KSIJ68.PFM")
                                PrintLine(FNum, "$H  PIR_KSIJ68.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    Dim E As Double
                                    Dim E1 As Double
                                    Dim E2 As Double
                                    Dim Ru5 As Double
                                    Dim Ru6 As Double
                                    Dim K_D_E_E1_E2 As Double
                                    Dim K_D_E_E1_E2out As Double

                                    E = 0.42
                                    E1 = 0.07
                                    E2 = 0.66

                                    Ru5 = funMarume(p_ru_uckm_nkbr(PNum, ICol).ru(5), 0.001, 0)
                                    Ru6 = funMarume(p_ru_uckm_nkbr(PNum, ICol).ru(6), 0.001, 0)

                                    K_D_E_E1_E2 = funMarume(Ru5 + Ru6, 0.001, 0)

                                    ' Ru5 = 250 and Ru6 = 250 give a sum of 500, a ratio of 0.5,
                                    ' and 0.5 × 0.66 = 0.33 before the last rounding.
                                    K_D_E_E1_E2out = funMarume(funMarume(Ru5 / K_D_E_E1_E2, 0.000001, 0) * E2, 0.000001, 0)
                                    If K_D_E_E1_E2out < 0 Then K_D_E_E1_E2out = 0
                                    If K_D_E_E1_E2out > 1 Then K_D_E_E1_E2out = 1
                                    PrintLine(FNum, "$0  PIR_KSIJ69.PFM")

                                    PrintLine(FNum, "00  " & RetuStr(ICol))
                                    PrintLine(FNum, "01  " & Format(E, "0.00"))
                                    PrintLine(FNum, "02  " & Format(E1, "0.00"))
                                    PrintLine(FNum, "03  " & Format(E2, "0.00"))
                                    PrintLine(FNum, "04  " & Format(Ru5, "0.000"))
                                    PrintLine(FNum, "05  " & Format(Ru6, "0.000"))
                                    PrintLine(FNum, "06  " & Format(K_D_E_E1_E2, "0.000"))
                                    PrintLine(FNum, "07  " & Format(Ru5 / K_D_E_E1_E2, "0.000000"))
                                    PrintLine(FNum, "08  " & Format(K_D_E_E1_E2out, "0.000000"))

                                Next ICol
                                PrintLine(FNum, "$H")


                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  k$Sv$Z:杭先端の鉛直方向地盤反力係数")
                                PrintLine(FNum, "$0  PIR_kvH29H.PFM")
                                PrintLine(FNum, "$H  PIR_kvH29H.PFM")

                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Alfa29 As Double
                                    Dim N29 As Double
                                    Dim E029 As Double
                                    Dim skv29 As Double
                                    Dim nn As Integer
                                    Dim ni As Double
                                    Dim KhSw As Integer

                                    Alfa29 = KuiDanmenCal(PNum, ICol, jyo).Alfa29
                                    N29 = KuiDanmenCal(PNum, ICol, jyo).N29
                                    E029 = KuiDanmenCal(PNum, ICol, jyo).E029
                                    skv29 = KuiDanmenCal(PNum, ICol, jyo).skv29
                                    nn = KuiDanmenCal(PNum, ICol, jyo).SouN
                                    ni = KuiDanmenCal(PNum, ICol, jyo).nn(nn - 1)

                                    KhSw = KuiDanmenCal(PNum, ICol, jyo).KhSw(nn - 1)
                                    PrintLine(FNum, "$0  PIR_kvH29B.PFM")
                                    PrintLine(FNum, "00  " & RetuStr(ICol))
                                    PrintLine(FNum, "01  " & Format(Alfa29, "0.0"))
                                    If KhSw = 5 Then
                                        PrintLine(FNum, "02  " & "---")
                                    ElseIf KhSw = 6 And ni < 0.01 Then
                                        PrintLine(FNum, "02  " & Format(N29, "0.000"))
                                    Else
                                        PrintLine(FNum, "02  " & Format(N29, "0.0"))
                                    End If

                                    If KhSw = 5 Then
                                        PrintLine(FNum, "03  " & "入力値")
                                        PrintLine(FNum, "04  " & Format(E029, "0.0"))
                                    Else
                                        PrintLine(FNum, "03  " & "2800N")
                                        ' E0 in field 04 is 2800 × N29 for every KhSw except 5.
                                        ' N29 = 12.5 prints 35000.0.
                                        PrintLine(FNum, "04  " & Format(2800 * N29, "0.0"))
                                    End If

                                    PrintLine(FNum, "05  " & Format(skv29, "0.000"))
                                Next ICol
                                PrintLine(FNum, "$H")

                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  K$Sv$Z:杭軸方向バネ定数")

                                If Kui.CalPtn = 1 Then
                                    PrintLine(FNum, "$0  PIR_KvFLMH.PFM")
                                    PrintLine(FNum, "$H  PIR_KvFLMH.PFM")

                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1

                                        Dim a029 As Double
                                        Dim a129 As Double
                                        Dim Kvforフレーム As Double
                                        a029 = KuiDanmenCal(PNum, ICol, jyo).a029
                                        a129 = KuiDanmenCal(PNum, ICol, jyo).a129
                                        Kvforフレーム = KuiDanmenCal(PNum, ICol, jyo).Kvforフレーム
                                        PrintLine(FNum, "$0  PIR_KvFLMB.PFM")
                                        PrintLine(FNum, "00  " & RetuStr(ICol))
                                        PrintLine(FNum, "01  " & Format(a029, "0.000000"))
                                        PrintLine(FNum, "02  " & Format(a129, "0.000000"))
                                        PrintLine(FNum, "03  " & Format(Kvforフレーム, "0.000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")
                                ElseIf Kui.CalPtn = 0 Then
                                    PrintLine(FNum, "$0  KvHen29H.PFM")
                                    PrintLine(FNum, "$H  KvHen29H.PFM")

                                    For ICol = 0 To Kui.RetuN - 1
                                        jyo = 1
                                        Dim Lmax As Double
                                        Dim df As Double
                                        Dim K0D As Double
                                        Dim K1D As Double
                                        Dim K2D As Double
                                        Dim ProMax As Double
                                        Lmax = KuiDanmenCal(PNum, ICol, jyo).sh
                                        ' With sh = 0, the row shows df equal to the whole
                                        ' fnlKuiChou, and field 03 shows dashes instead of Kv0.
                                        df = Kui.fnlKuiChou(ICol) - KuiDanmenCal(PNum, ICol, jyo).sh
                                        K0D = KuiDanmenCal(PNum, ICol, jyo).Kv0
                                        K1D = KuiDanmenCal(PNum, ICol, jyo).Kv1
                                        K2D = KuiDanmenCal(PNum, ICol, jyo).Kv2
                                        ProMax = KuiDanmenCal(PNum, ICol, jyo).Kvfor変位
                                        PrintLine(FNum, "$0  KvHen29B.PFM")
                                        PrintLine(FNum, "00  " & RetuStr(ICol))
                                        PrintLine(FNum, "01  " & Format(Lmax, "0.000"))
                                        PrintLine(FNum, "02  " & Format(df, "0.000"))
                                        If Lmax < 0.001 Then
                                            PrintLine(FNum, "03  " & "---")
                                        Else
                                            PrintLine(FNum, "03  " & Format(K0D, "0.000"))
                                        End If

                                        PrintLine(FNum, "04  " & Format(K1D, "0.000"))
                                        PrintLine(FNum, "05  " & Format(K2D, "0.000"))
                                        PrintLine(FNum, "06  " & Format(ProMax, "0.000"))
                                    Next ICol
                                    PrintLine(FNum, "$H")
                                End If
                                PrintLine(FNum, "$0  L2.pfm")
                                If Jo.Kento方法 = 0 Then
                                    PrintLine(FNum, "01    ※A$Sp$Z,R$Sp$Z=q$Sd$ZA$Sp$Z,R$Su$Zは支持力の検討にて算定しています")
                                Else
                                    PrintLine(FNum, "01    ※R$Sp$Z,R$Sf$Z,A$Sp$Zは支持力の検討にて算定しています")
                                End If
                            End If
                        End If

                        jyo = 1
                        If INum = 0 Then
                            ' Same PrnBeta state rule as the pile version: state 0 in the stress
                            ' pass only for Kento方法 0 with embedment pattern 1.
                            If Kui.NeirePtn = 1 Then Call PrnBeta(jyo, PNum, INum, FNum)
                        Else
                            If Jo.Kento方法 = 0 And Kui.NeirePtn = 1 Then
                                jyo = 0
                            End If
                            If Kui.ZakutuPtn = 1 Then Call PrnBeta(jyo, PNum, INum, FNum)
                        End If

                        If INum = 0 Then
                            Call Prn根入れ長(0, PNum, INum, FNum)
                        Else
                            PrintLine(FNum, "$0  L1.pfm")
                            ' Unlike the pile version, this heading is opened with "$0" rather
                            ' than "$1".
                            PrintLine(FNum, "00  矢板反力及び杭頭作用力")
                            PrintLine(FNum, "$0  L2.pfm")
                            PrintLine(FNum, "01  外力")
                            PrintLine(FNum, "$0  K応力用外力.pfm")

                            ' The external forces are read at INum 1 from the case, which are the
                            ' same entries the pile report prints.
                            PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", Kento(PNum).KuiV(INum)))
                            PrintLine(FNum, "00" & "  " & String.Format("{0,10:0.000}", Kento(PNum).KuiH(INum)))
                            PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", Kento(PNum).KuiM(INum)))

                            If Kui.CalPtn = 0 Then
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  バネ定数")
                                PrintLine(FNum, "$0  KKv変位H.PFM")
                                PrintLine(FNum, "$H  KKv変位H.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                    Kvdfflec.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                    Kvdfflec.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                    PrintLine(FNum, "$0  KKv変位B.PFM")
                                    ' For sheet piles the first field names the type (2 is 鋼管矢板,
                                    ' anything else 鋼矢板) instead of the column.
                                    If Yaita.Keisiki = 2 Then
                                        PrintLine(FNum, Format(0, "00  ") & "鋼管矢板")
                                    Else
                                        PrintLine(FNum, Format(0, "00  ") & "鋼矢板")
                                    End If

                                    ' The spring values are read per column even though the label
                                    ' shows the sheet-pile type, so rows of different columns
                                    ' carry the same label.
                                    PrintLine(FNum, Format(1, "00  ") & Format(Kvdfflec.K1, "0.000"))
                                    PrintLine(FNum, Format(2, "00  ") & Format(Kvdfflec.K2, "0.000"))
                                    PrintLine(FNum, Format(3, "00  ") & Format(Kvdfflec.K3, "0.000"))
                                    PrintLine(FNum, Format(4, "00  ") & Format(Kvdfflec.K4, "0.000"))
                                    PrintLine(FNum, Format(5, "00  ") & Format(Kvdfflec.Kvfor変位, "0.000"))
                                Next ICol
                                PrintLine(FNum, "$H")
                            End If
                            If Kui.CalPtn = 1 And Kui.AtypeCal = 2 Then
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  バネ定数")
                                PrintLine(FNum, "$0  KKvフレームH.PFM")
                                PrintLine(FNum, "$H  KKvフレームH.PFM")
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1
                                    Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                    Kvdfflec.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                    Kvdfflec.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                    PrintLine(FNum, "$0  KKvフレームB.PFM")

                                    PrintLine(FNum, Format(0, "00  ") & RetuStr(ICol))
                                    PrintLine(FNum, Format(1, "00  ") & Format(Kvdfflec.Kvforフレーム, "0.000"))
                                Next ICol
                                PrintLine(FNum, "$H")


                            End If


                            ' Same first-column read as the pile version: jyo is the column index
                            ' here, with the state index fixed at 1.
                            If Kui.CalPtn = 0 Then
                                jyo = 0
                                Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                Kvdfflec.ini(KuiDanmenCal(PNum, jyo, 1).SouN)
                                Kvdfflec.Copy(KuiDanmenCal(PNum, jyo, 1))
                                PrintLine(FNum, "$0  L2.pfm")
                                If Jo.Kento方法 = 0 Then
                                    PrintLine(FNum, "01  原点の変位")
                                Else
                                    PrintLine(FNum, "01  原点の変位(特性値)")
                                End If
                                PrintLine(FNum, "$0  K原点変位.pfm")
                                PrintLine(FNum, "00" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaXk))
                                PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaYk))
                                PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000000}", Kvdfflec.GAlfak))

                                If Jo.Kento方法 = 1 Then
                                    PrintLine(FNum, "$0  L2.pfm")
                                    PrintLine(FNum, "01  原点の変位(設計用値)")
                                    PrintLine(FNum, "$0  K原点変位.pfm")
                                    PrintLine(FNum, "00" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaXd))
                                    PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", Kvdfflec.GDeltaYd))
                                    PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000000}", Kvdfflec.GAlfad))
                                End If
                            End If

                            ' The fixed "$R  11" matches the pile report.
                            PrintLine(FNum, "$R" & "  " & CStr(11))
                            ' Sheet-pile results are per 1.000 m of width, not per pile.
                            PrintLine(FNum, "$N2 杭頭変位及び作用力(幅1.000m当たり)")


                            PrintLine(FNum, "$0  L2.pfm")
                            PrintLine(FNum, "01  杭頭変位及び作用力(幅1.000m当たり)")


                            Dim Kyo_PdtFileName As String = "P杭頭項目A.pfm"

                            ' First up to four columns, with the template generated at Kyo_PATH
                            ' before the .pdt refers to it.
                            Call Make杭頭変位及び作用力表pfm(Math.Min(Kui.RetuN, 4), Kyo_PATH & "\" & Kyo_PdtFileName)

                            PrintLine(FNum, "$0  " & Kyo_PdtFileName)

                            For ICol = 0 To Math.Min(Kui.RetuN, 4) - 1
                                Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                jyo = 1
                                Kvdfflec.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                Kvdfflec.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                PrintLine(FNum, Format(ICol * 10, "00  ") & RetuStr(ICol))

                                ' Field ICol*10 is written twice for a sheet pile: first the
                                ' column label, then the sheet-pile type name.
                                If Yaita.Keisiki = 2 Then
                                    PrintLine(FNum, Format(ICol * 10, "00  ") & "鋼管矢板")
                                Else
                                    PrintLine(FNum, Format(ICol * 10, "00  ") & "鋼矢板")
                                End If


                                For INumkhead = 0 To 7
                                    PrintLine(FNum, Format(ICol * 10 + INumkhead + 1, "00  ") & String.Format("{0,10:0.000}", Kvdfflec.KHeadItem(INumkhead)))
                                Next
                                ' Field +9 gets dashes for sheet piles instead of the pile count
                                ' per longitudinal spacing printed in the pile version.
                                PrintLine(FNum, Format(ICol * 10 + 9, "00  ") & "----")
                            Next
                            If Kui.RetuN >= 5 Then
                                PrintLine(FNum, "$0  L1.pfm")

                                Kyo_PdtFileName = "P杭頭項目B.pfm"

                                Call Make杭頭変位及び作用力表pfm(Kui.RetuN - 4, Kyo_PATH & "\" & Kyo_PdtFileName)

                                PrintLine(FNum, "$0  " & Kyo_PdtFileName)

                                ' Columns 5 and 6 follow the same rules as the first table: the
                                ' label and the type name under one field number, and dashes in
                                ' field +9.
                                For ICol = 0 To Kui.RetuN - 4 - 1
                                    Dim Kvdfflec As New Kyo構造体.KuiDanmenPara
                                    jyo = 1
                                    Dim ColumNo As Integer = ICol + 4
                                    Kvdfflec.ini(KuiDanmenCal(PNum, ColumNo, jyo).SouN)
                                    Kvdfflec.Copy(KuiDanmenCal(PNum, ColumNo, jyo))
                                    PrintLine(FNum, Format(ICol * 10, "00  ") & RetuStr(ColumNo))
                                    If Yaita.Keisiki = 2 Then
                                        PrintLine(FNum, Format(ICol * 10, "00  ") & "鋼管矢板")
                                    Else
                                        PrintLine(FNum, Format(ICol * 10, "00  ") & "鋼矢板")
                                    End If


                                    For INumkhead = 0 To 7
                                        PrintLine(FNum, Format(ICol * 10 + INumkhead + 1, "00  ") & String.Format("{0,10:0.000}", Kvdfflec.KHeadItem(INumkhead)))
                                    Next
                                    PrintLine(FNum, Format(ICol * 10 + 9, "00  ") & "----")
                                Next
                            End If


                            ' Same head condition passes as the pile version, with sheet-pile
                            ' labels.
                            For ISet = 0 To If(Kui.杭頭比較Sw = 1, 1, 0)
                                If ISet = 0 Then
                                    PrintLine(FNum, "$N3 杭頭剛結")
                                Else
                                    PrintLine(FNum, "$N3 杭頭ヒンジ")
                                End If
                                For ICol = 0 To Kui.RetuN - 1
                                    jyo = 1

                                    Dim KuiDan1mPt As New Kyo構造体.KuiDanmenPara

                                    KuiDan1mPt.ini(KuiDanmenCal(PNum, ICol, jyo).SouN)
                                    KuiDan1mPt.Copy(KuiDanmenCal(PNum, ICol, jyo))
                                    PrintLine(FNum, "$1  L2.pfm")
                                    Dim KouzoStr, SetuzokuStr As String

                                    KouzoStr = ""
                                    If ISet = 0 Then '剛結
                                        If Kui.RetuN = 1 Then '腐食後杭頭がすくいやすくなるように杭頭自由
                                            SetuzokuStr = "-杭頭自由"
                                        Else
                                            SetuzokuStr = "-杭頭剛結"
                                        End If

                                    Else 'ヒンジ
                                        SetuzokuStr = "-杭頭ヒンジ"

                                    End If

                                    ' The sheet-pile type replaces the column label in the
                                    ' heading.
                                    If Yaita.Keisiki = 2 Then
                                        KouzoStr = "鋼管矢板"
                                    Else
                                        KouzoStr = "鋼矢板"
                                    End If

                                    ' The caption reads, for example, 鋼矢板-杭頭ヒンジ. The column number
                                    ' does not appear in it, but the pitch is still taken from the
                                    ' column's MHyouPitch.
                                    PrintLine(FNum, "00  最大モーメント及び" & Format(Kui.MHyouPitch(ICol), "0.0") & "mおきのモーメント・せん断力〔" & KouzoStr & SetuzokuStr & "〕")
                                    Dim N As Integer
                                    N = KuiDan1mPt.MoSn_1m(ISet).N
                                    PrintLine(FNum, "$0  K1mMSHF.PFM")
                                    PrintLine(FNum, "$H  K1mMSHF.PFM")
                                    For I = 0 To N - 1
                                        PrintLine(FNum, "$0  K1mMSHB.PFM")
                                        PrintLine(FNum, "00  " & Format(KuiDan1mPt.MoSn_1m(ISet).DL(I), "0.000"))
                                        PrintLine(FNum, "01  " & Format(KuiDan1mPt.MoSn_1m(ISet).KL(I), "0.000"))
                                        PrintLine(FNum, "02  " & Format(KuiDan1mPt.MoSn_1m(ISet).Mo(I), "0.000"))
                                        If KuiDan1mPt.MoSn_1m(ISet).HenniH(I) < 999999999.0 Then
                                            If ISet = 1 And Kui.ヒンジ変位Sw = 0 Then
                                            Else
                                                PrintLine(FNum, "05  " & Format(KuiDan1mPt.MoSn_1m(ISet).HenniH(I), "0.000"))
                                            End If

                                        End If
                                        If KuiDan1mPt.MoSn_1m(ISet).Sn(I) < 999999999.0 Then
                                            PrintLine(FNum, "06  " & Format(KuiDan1mPt.MoSn_1m(ISet).Sn(I), "0.000"))
                                        End If


                                        If KuiDan1mPt.継手位置DL < 999.0 AndAlso I = KuiDan1mPt.MoSn_1m(ISet).TNo Then
                                            PrintLine(FNum, "03  " & "継手位置")
                                        End If
                                        If I = 0 Then
                                            PrintLine(FNum, "03  天端高")
                                        End If
                                        If I = N - 1 Then
                                            PrintLine(FNum, "03  " & "杭先端")
                                        End If

                                        If I = KuiDan1mPt.MoSn_1m(ISet).SNo Then
                                            PrintLine(FNum, "03  設置高")
                                        End If
                                        If I = KuiDan1mPt.MoSn_1m(ISet).GNo Then
                                            PrintLine(FNum, "03  地表面")
                                        End If
                                        If I = KuiDan1mPt.MoSn_1m(ISet).MmaxNo(1) Then
                                            PrintLine(FNum, "03  " & "Mmax地上部")
                                        End If
                                        If I = KuiDan1mPt.MoSn_1m(ISet).MmaxNo(3) Then
                                            PrintLine(FNum, "03  " & "Mmax極値")
                                        End If

                                        If I = KuiDan1mPt.MoSn_1m(ISet).MmaxNo(2) Then
                                            PrintLine(FNum, "03  " & "Mmax地中部")
                                        End If

                                        PrintLine(FNum, "04  " & Format(KuiDan1mPt.MoSn_1m(ISet).FNo(I) + 1, "0"))

                                    Next
                                    PrintLine(FNum, "$H")

                                    PrintLine(FNum, "$0  KT_1m下前.PFM")
                                    PrintLine(FNum, "00  " & String.Format("{0,10:0.000000}", KuiDan1mPt.MoSn_1m(ISet).KHeadKeisya))
                                    If ISet = 1 And Kui.ヒンジ変位Sw = 0 Then
                                        PrintLine(FNum, "01" & "  " & "      ----")
                                    Else
                                        PrintLine(FNum, "01" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).KHeadHenni))
                                    End If

                                    If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                                    Else
                                        PrintLine(FNum, "$0  KT_1m下後.PFM")
                                        If KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL >= 0 Then
                                            PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL))
                                        End If

                                        PrintLine(FNum, "03" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).MmaxMo(3)))
                                        PrintLine(FNum, "04" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Mo))
                                    End If

                                    ' Same verdict scheme as the pile version: 2 not judged, 1 OK,
                                    ' 0 OUT.
                                    KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 2
                                    If Kui.TugiMmax2Sw = 1 Then '1:支持層径違時の極値

                                        If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                                        Else
                                            If TugiteUmu1(ICol) = 0 Then
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 2
                                            ElseIf KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL < 0 Then
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 2
                                            ElseIf Kui.Tugiteiti(ICol) >= KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL Then
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 1
                                            Else
                                                KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 0
                                            End If
                                            PrintLine(FNum, "$0  KT_1m下後2.PFM")
                                            If KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 1 Then
                                                PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", Kui.Tugiteiti(ICol)))
                                                PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL))
                                                PrintLine(FNum, "01  ≧ ")
                                                PrintLine(FNum, "03  OK ")
                                            ElseIf KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt = 0 Then
                                                PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", Kui.Tugiteiti(ICol)))
                                                PrintLine(FNum, "02" & "  " & String.Format("{0,10:0.000}", KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL))
                                                PrintLine(FNum, "01  ＜ ")
                                                PrintLine(FNum, "03  OUT")
                                            Else
                                                If TugiteUmu1(ICol) = 0 Then
                                                    PrintLine(FNum, "00  継手なし")
                                                ElseIf KuiDan1mPt.MoSn_1m(ISet).Mmax1_2KL < 0 Then
                                                    PrintLine(FNum, "00  有効な極値なし")
                                                End If


                                                PrintLine(FNum, "01  ")
                                                PrintLine(FNum, "03  --")

                                            End If
                                        End If
                                    End If
                                    ' Runs even when the check is skipped, leaving 2 in the stored
                                    ' record. It must stay after the verdict is settled and before
                                    ' Cal1m表 runs.
                                    KuiDanmenCal(PNum, ICol, jyo).MoSn_1m(ISet).Mmax1_2Hnt = KuiDan1mPt.MoSn_1m(ISet).Mmax1_2Hnt '2016-05-19

                                    If KuiDan1mPt.MoSn_1m(ISet).InputN > 0 Then

                                        PrintLine(FNum, "$0  L1.PFM")
                                        PrintLine(FNum, "$R  " & CStr(3 + KuiDan1mPt.MoSn_1m(ISet).InputN))
                                        PrintLine(FNum, "$0  L1.PFM")


                                        PrintLine(FNum, "00   任意点での断面力")
                                        PrintLine(FNum, "$0  K1m任意H.PFM")
                                        For II = 0 To KuiDan1mPt.MoSn_1m(ISet).InputN - 1
                                            PrintLine(FNum, "$0  K1m任意B.PFM")
                                            PrintLine(FNum, "00  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputDL(II), "0.000"))
                                            PrintLine(FNum, "01  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputKL(II), "0.000"))
                                            ' Moment and shear get dashes when KL is negative or
                                            ' DL is lower than 杭先端DL.
                                            If KuiDan1mPt.MoSn_1m(ISet).InputKL(II) < 0 Or KuiDan1mPt.杭先端DL > KuiDan1mPt.MoSn_1m(ISet).InputDL(II) Then
                                                PrintLine(FNum, "02  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputMo(II), "---"))
                                                PrintLine(FNum, "06  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputSn(II), "---"))
                                            Else
                                                PrintLine(FNum, "02  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputMo(II), "0.000"))
                                                PrintLine(FNum, "06  " & Format(KuiDan1mPt.MoSn_1m(ISet).InputSn(II), "0.000"))
                                            End If
                                        Next
                                    End If
                                    ' Moment figures are still drawn per column index, although
                                    ' the caption carries the sheet-pile type.
                                    prnモーメント図(FNum, PNum, ICol, ISet)
                                Next
                                prn杭全体モーメントor変位図(FNum, PNum, 0, ISet)
                                If ISet = 1 And Kui.ヒンジ変位Sw = 0 Then
                                Else
                                    prn杭全体モーメントor変位図(FNum, PNum, 1, ISet)
                                End If
                            Next ISet
                            ' Cal1m表 runs after every column's verdict has been written back, as
                            ' in the pile report.
                            Call Cal1m表(PNum, INum)
                            PrintLine(FNum, "$N2 応力の算定")

                            PrintLine(FNum, "$1  L1.pfm")
                            PrintLine(FNum, "00  応力の算定")
                            If Kui.杭頭比較Sw = 1 Then
                                PrintLine(FNum, "$0  L1.pfm")
                                If Kui.RetuN = 1 Then '腐食後杭頭がすくいやすくなるように杭頭自由
                                    PrintLine(FNum, "00    曲げモーメントは杭頭自由と杭頭ヒンジを比較し大きい方を採用する")
                                Else
                                    PrintLine(FNum, "00    曲げモーメントは杭頭剛結と杭頭ヒンジを比較し大きい方を採用する")
                                End If

                            End If


                            ' Stresses go through Prn応力Yaita. No joint stress table follows for
                            ' sheet piles.
                            If Kui.OuryokuPtn = 0 Then

                                Dim OryokuPara(Kui.RetuN - 1) As 応力Para
                                Dim JyoN As Integer = 1

                                For ICol = 0 To Kui.RetuN - 1
                                    OryokuPara(ICol).ini()
                                    OryokuPara(ICol).Copy(KuiDanmenCal(PNum, ICol, JyoN).ORyokuAll)
                                Next
                                ' Prn応力Yaita receives the same arguments that Prn応力 gets in the
                                ' pile report, including the code 100 for the combined table.
                                Call Prn応力Yaita(PNum, 100, OryokuPara, FNum)

                            Else
                                Dim OryokuPara(Kui.RetuN - 1) As 応力Para
                                Dim JyoN As Integer = 1

                                ' The item count is the largest ORyoku1Num across the columns, as
                                ' for piles, so every column's ORyoku1 array must reach that
                                ' count.
                                Dim MAxNum As Integer = 0
                                For ICol = 0 To Kui.RetuN - 1
                                    If MAxNum < KuiDanmenCal(PNum, ICol, JyoN).ORyoku1Num Then
                                        MAxNum = KuiDanmenCal(PNum, ICol, JyoN).ORyoku1Num
                                    End If
                                Next
                                For J = 0 To MAxNum - 1
                                    For ICol = 0 To Kui.RetuN - 1
                                        OryokuPara(ICol).ini()
                                        OryokuPara(ICol).Copy(KuiDanmenCal(PNum, ICol, JyoN).ORyoku1(J))
                                    Next
                                    Call Prn応力Yaita(PNum, J, OryokuPara, FNum)
                                Next


                            End If
                        End If

                    Next INum
                    ' The sheet-pile file is closed right after the stress tables.
                    FileClose(FNum)
                End If
            Next PNum
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Writes the frame model's node list, support conditions for piles, member properties, and,
    ''' with the virtual fixed point method, the free length per column. Mode 0 reads Flame_Nor and
    ''' opens with "$1"; any other Mode reads Flame_Snd and opens with "$0". KNo is the case index
    ''' into the frame and section arrays.
    ''' </summary>
    Public Function Prn節点(KNo As Integer, FNumPdt As Integer, Mode As Integer)
        ' FlameP is a working record, reset by ini and then filled from one of the two frame
        ' arrays for case KNo. The free-length table at the end reads KuiDanmenCal directly, and
        ' every other frame value comes from FlameP.
        Dim FlameP As New FlamePara
        FlameP.ini()
        If Mode = 0 Then
            FlameP.Copy(Flame_Nor(KNo))
        Else
            FlameP.Copy(Flame_Snd(KNo))
        End If
        ' Jyo is the fixed last index for the KuiDanmenCal reads in the free-length table.
        Dim Jyo As Integer = 1
        Dim Retu, Dan As Integer
        Retu = 0
        ' Nodes are listed two per row. The "/" is a Double division, so 7 nodes give 3.5, rounded
        ' up to 4 rows, with the last row holding only node 7. Integer division would drop the
        ' last odd node.
        Dan = CInt(Math.Ceiling(FlameP.FSettenN / 2))
        ' Only the opening directive depends on Mode. Both report functions in this module pass 0.
        If Mode = 0 Then
            PrintLine(FNumPdt, "$1  L1.pfm")
        Else
            PrintLine(FNumPdt, "$0  L1.pfm")
        End If
        PrintLine(FNumPdt, "00  節点座標リスト")
        PrintLine(FNumPdt, "$0  K節点番号H.PFM")
        PrintLine(FNumPdt, "$H  K節点番号H.PFM")
        ' Each row shows an odd-numbered node in fields 00 to 02 and, when it exists, the
        ' following node in fields 03 to 05.
        For I1 = 0 To Dan - 1
            PrintLine(FNumPdt, "$0  K節点番号B.PFM")
            ' Node numbers print from 1. Row I1 = 2 shows nodes 5 and 6, read from FSetten(4) and
            ' FSetten(5).
            PrintLine(FNumPdt, "00  " & CStr(Retu + 2 * I1 + 1))
            PrintLine(FNumPdt, "01  " & Format(FlameP.FSetten(Retu + 2 * I1).X, "0.000"))
            PrintLine(FNumPdt, "02  " & Format(FlameP.FSetten(Retu + 2 * I1).Y, "0.000"))
            ' The second half of a row is written only when that node exists. The test leaves out
            ' Retu, which holds because Retu stays 0.
            If 1 + 2 * I1 <= FlameP.FSettenN - 1 Then
                PrintLine(FNumPdt, "03  " & CStr(Retu + 1 + 2 * I1 + 1))
                PrintLine(FNumPdt, "04  " & Format(FlameP.FSetten(Retu + 1 + 2 * I1).X, "0.000"))
                PrintLine(FNumPdt, "05  " & Format(FlameP.FSetten(Retu + 1 + 2 * I1).Y, "0.000"))
            End If
        Next
        PrintLine(FNumPdt, "$H  ")
        ' Support conditions are listed only for piles (KisoPtn 1).
        If Jo.KisoPtn = 1 Then '杭のときは結合条件を表示
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  結合条件")
            PrintLine(FNumPdt, "$0  K結合条件H.PFM")
            PrintLine(FNumPdt, "$H  K結合条件H.PFM")
            For I1 = 0 To FlameP.FSettenN - 1
                ' AtypeCal 2 lists nodes by spring value alone and ignores kj. Any other AtypeCal
                ' lists nodes by kj alone and ignores kv29.
                If Kui.AtypeCal = 2 Then
                    ' With AtypeCal 2, any node whose kv29 magnitude is at least 0.0001 is listed
                    ' as a spring. Nodes below that value are not listed.
                    If Math.Abs(FlameP.FSetten(I1).kv29) >= 0.0001 Then
                        PrintLine(FNumPdt, "$0  K結合条件B.PFM")
                        PrintLine(FNumPdt, "00  " & CStr(I1 + 1))
                        PrintLine(FNumPdt, "01  " & "バネ")
                    End If
                Else
                    ' Otherwise kj 0 is listed as fixed and kj 1 as pinned. Other kj values
                    ' produce no row.
                    If FlameP.FSetten(I1).kj = 0 Or FlameP.FSetten(I1).kj = 1 Then
                        PrintLine(FNumPdt, "$0  K結合条件B.PFM")
                        PrintLine(FNumPdt, "00  " & CStr(I1 + 1))
                        If FlameP.FSetten(I1).kj = 0 Then
                            PrintLine(FNumPdt, "01  " & "固定")
                        ElseIf FlameP.FSetten(I1).kj = 1 Then
                            PrintLine(FNumPdt, "01  " & "ピン")
                        End If
                    End If
                End If
            Next
            PrintLine(FNumPdt, "$H  ")
        End If
        Jyo = 1
        Retu = 0
        PrintLine(FNumPdt, "$0  L2.pfm")


        Dim Yj1 As Double
        Dim FlameBanatu As Double
        Dim Youkuihaba As Double
        ' Yj1 is the Y of KP(0).PA and is used only for the default slab thickness.
        Yj1 = KP(0).PA.Y
        ' The default slab thickness is the top level minus the Y of the first point of KP(0).
        ' TenbaLv 3.5 with Y 2.0 gives 1.500 m. Switch 1 uses the entered value instead.
        If Kui.BanatuForFrameSw = 0 Then
            FlameBanatu = TenbaLv - Yj1
        Else
            FlameBanatu = Kui.BanatuForFrameValue
        End If

        ' The per-width basis is SindoSansyutu.BB for KisoPtn 0 and the final longitudinal spacing
        ' otherwise.
        If Jo.KisoPtn = 0 Then
            ' SindoSansyutu.BB sets the width when KisoPtn is 0. FnlJyudanKankaku sets it for any
            ' other KisoPtn, including the sheet-pile value 2.
            Youkuihaba = SindoSansyutu.BB
        Else
            Youkuihaba = Kui.FnlJyudanKankaku
        End If

        ' Thickness and width are both printed at three decimals in the heading, so a width of 2.5
        ' reads 2.500m.
        PrintLine(FNumPdt, "01  部材諸元リスト(版厚 " & Format(FlameBanatu, "0.000") & "m, 幅　" & Format(Youkuihaba, "0.000") & "m当たり)") 'MSV 2016-02-10

        PrintLine(FNumPdt, "$0  K部材諸元H.PFM")
        PrintLine(FNumPdt, "$H  K部材諸元H.PFM")
        ' Member rows run over FBuzaiN, and member numbers print from 1 in field 01.
        For I1 = 0 To FlameP.FBuzaiN - 1
            PrintLine(FNumPdt, "$0  K部材諸元B.PFM")
            PrintLine(FNumPdt, "01  " & CStr(I1 + 1))
            ' Node numbers are stored from 0 and printed from 1.
            PrintLine(FNumPdt, "02  " & CStr(FlameP.FBuzai(I1).i + 1))
            PrintLine(FNumPdt, "03  " & CStr(FlameP.FBuzai(I1).j + 1))
            ' The scale factors are fixed: E 2.0E11 prints 200000.0, A 0.0123 prints 123.0, and I_
            ' 0.00045 prints 45000.
            PrintLine(FNumPdt, "04  " & Format(FlameP.FBuzai(I1).E / 1000000, "0.0"))
            PrintLine(FNumPdt, "05  " & Format(FlameP.FBuzai(I1).A * 10000, "0.0"))
            PrintLine(FNumPdt, "06  " & Format(FlameP.FBuzai(I1).I_ * 100000000, "0"))
        Next
        PrintLine(FNumPdt, "$H  ")


        ' The free-length block is written only when the virtual fixed point method is on, and
        ' then it covers every column of the case.
        If Kui.仮想固定点法Sw = 1 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            ' KisoPtn 1 labels the free length for piles and 2 for sheet piles. Any other value
            ' prints no label line.
            If Jo.KisoPtn = 1 Then
                PrintLine(FNumPdt, "01  仮想固定点法での杭の自由長")
            ElseIf Jo.KisoPtn = 2 Then
                PrintLine(FNumPdt, "01  仮想固定点法での矢板の自由長")
            End If

            Jyo = 1
            ' The template name carries the column count, with a Y suffix for non-pile
            ' foundations, so a template must exist for every RetuN in use.
            If Jo.KisoPtn = 1 Then
                ' RetuN = 3 names K仮想表3.PFM for piles and K仮想表3Y.PFM for any other KisoPtn.
                PrintLine(FNumPdt, "$0  K仮想表" & CStr(Kui.RetuN) & ".PFM")
            Else
                PrintLine(FNumPdt, "$0  K仮想表" & CStr(Kui.RetuN) & "Y.PFM")
            End If
            ' Retu, which stayed 0 through the node list, is reused here as the column loop
            ' variable.
            For Retu = 0 To Kui.RetuN - 1
                ' Each quantity owns a decade of field numbers, column index added. Column 2 uses
                ' fields 01, 11, 21, 31, 41 and 51.
                PrintLine(FNumPdt, Format(Retu, "00") & "  " & CStr(Retu + 1) & "列目")
                ' Hi, Beta1, L and DL print at three decimals and Beta at six. All of them come
                ' from the record at index Jyo = 1 for case KNo.
                PrintLine(FNumPdt, Format(10 + Retu, "00") & "  " & Format(KuiDanmenCal(KNo, Retu, Jyo).仮想固定点Hi, "0.000"))
                PrintLine(FNumPdt, Format(20 + Retu, "00") & "  " & Format(KuiDanmenCal(KNo, Retu, Jyo).仮想固定点Beta, "0.000000"))
                PrintLine(FNumPdt, Format(30 + Retu, "00") & "  " & Format(KuiDanmenCal(KNo, Retu, Jyo).仮想固定点Beta1, "0.000"))
                PrintLine(FNumPdt, Format(40 + Retu, "00") & "  " & Format(KuiDanmenCal(KNo, Retu, Jyo).仮想固定点L, "0.000"))
                PrintLine(FNumPdt, Format(50 + Retu, "00") & "  " & Format(KuiDanmenCal(KNo, Retu, Jyo).仮想固定点DL, "0.000"))
            Next
        End If


        Return 0
    End Function
    ''' <summary>
    ''' Lists the distributed loads of case KNo for each column that has any. Columns are read from
    ''' PZY_for_MSVR, and the heading name comes from the first entry of PEtc杭分布 for that case.
    ''' </summary>
    Public Function Prn他外力杭分布一覧表(KNo As Integer, FNumPdt As Integer)
        PrintLine(FNumPdt, "$0  L2.pfm")
        ' The heading name is read from entry 0 of PEtc杭分布 for the case, whichever columns
        ' actually carry loads.
        PrintLine(FNumPdt, "01  分布荷重[" & PEtc杭分布(KNo, 0).Name & "]") 'D VER4.0  2015-11-05
        Dim Retu As Integer

        For Retu = 0 To Kui.RetuN - 1


            ' KN is a count tested as a Boolean, so columns with no loads are skipped and any
            ' nonzero count prints a table.
            If PZY_for_MSVR(KNo, Retu).KN Then
                Dim Gai, Gain1 As Double
                ' Gai is the width of action shown in the column caption. For foundations other
                ' than piles it stays at 1.
                Gai = 1
                ' The width of action is 1 except for piles. Pipe section types use the outer
                ' diameter; other section types use the width, or the height when H_Houkou is 1.
                If Jo.KisoPtn = 1 Then
                    If Kui.KouzaiPtn = 0 Then
                        Gai = Kui.K_GaikeiValue(Retu)
                    Else
                        Gai = Kui.H_Haba(Retu)
                        If Kui.H_Houkou(Retu) = 1 Then
                            Gai = Kui.H_Takasa(Retu)
                        End If
                    End If
                End If

                Gain1 = 1
                If Jo.KisoPtn = 1 Then
                    ' Among piles, only columns from the second on take JyudanKuiHon. The first
                    ' column always prints a count of 1.
                    If Retu >= 1 Then
                        Gain1 = Kui.JyudanKuiHon(Retu)
                    End If
                End If


                ' The reserve count is 4 plus the number of loads, so three loads give "$R  7".
                PrintLine(FNumPdt, "$R  " & CStr(4 + PZY_for_MSVR(KNo, Retu).KN))
                PrintLine(FNumPdt, "$0  L1.pfm")
                ' For column 2 with Gai 0.8 and Gain1 1.5, the caption reads 2列目, then 作用幅  0.800m
                ' and 縦断間隔杭本数  1.500本.
                PrintLine(FNumPdt, "00  " & CStr(Retu + 1) & "列目" & "                 作用幅  " & Format(Gai, "0.000") & "m、縦断間隔杭本数  " & Format(Gain1, "0.000") & "本")
                PrintLine(FNumPdt, "$0  K杭分布H.PFM")
                PrintLine(FNumPdt, "$H  K杭分布H.PFM")


                ' Load rows run from 0 to KN - 1 and are numbered from 1 in field 00.
                For I1 = 0 To PZY_for_MSVR(KNo, Retu).KN - 1
                    PrintLine(FNumPdt, "$0  K杭分布B.PFM")
                    PrintLine(FNumPdt, "00  " & CStr(I1 + 1))
                    Dim ZU As Double
                    Dim ZS As Double
                    ' ZU and ZS are local Double copies of the stored components, so the sign
                    ' change below affects only the printed values.
                    ZU = PZY_for_MSVR(KNo, Retu).PU(I1)
                    ZS = PZY_for_MSVR(KNo, Retu).PS(I1)

                    ' With Hou 1 both components change sign before printing. Positions LU and LS
                    ' are printed as stored.
                    If Kento(KNo).Hou = 1 Then '反対
                        ZU = -ZU '上向き
                        ZS = -ZS '外向き
                    End If
                    ' Each row carries LU and ZU in fields 01 and 02, then LS and ZS in fields 03
                    ' and 04. With Hou 1, a stored ZU of 5.0 prints as -5.000.
                    PrintLine(FNumPdt, "01" & "  " & Format(PZY_for_MSVR(KNo, Retu).LU(I1), "0.000"))
                    PrintLine(FNumPdt, "02" & "  " & Format(ZU, "0.000"))
                    PrintLine(FNumPdt, "03" & "  " & Format(PZY_for_MSVR(KNo, Retu).LS(I1), "0.000"))
                    PrintLine(FNumPdt, "04" & "  " & Format(ZS, "0.000"))
                Next
                PrintLine(FNumPdt, "$H  ")
            End If
        Next
        Return 0

    End Function

End Module
