' Writes one pile or seismic-coefficient case to a Shift-JIS text file that is rebuilt from
' scratch on each call. The file is a series of "##...##" headed sections, each holding value
' lines that end in a comma followed by a label. The sections are written in a fixed order:
' version, conditions, pile data, output positions, spectrum, embankment springs, H29 data and
' other-load distributions. Whether each section is present depends on KisoPtn, SPSw and the
' per-case settings read from Hensu, so a reader must follow the same conditions to parse the
' file.
Option Strict Off
Option Explicit On

Partial Module IO

    ''' <summary>
    ''' KNo1 indexes the per-case tables Hensu.Kento, p_ru_uckm_nkbr and PZY_for_MSVR. KNo2 is the
    ''' number that is written out and indexes the SindoSansyutu arrays. Jou picks the state column
    ''' of BubunKui and the pile section tables. KSw=1 takes the partial factors from BubunKui. The
    ''' Kui* arguments are the characteristic loads (…0) and the design loads (…1). The function
    ''' returns 0 once the file is closed.
    ''' </summary>
    Function Write_MSVFile_Stream(ByVal KNo1 As Integer, ByVal Jou As Integer, ByVal KSw As Integer, ByVal DataFileName As String, ByVal KuiV0 As Double, ByVal KuiH0 As Double, ByVal KuiM0 As Double, ByVal KuiV1 As Double, ByVal KuiH1 As Double, ByVal KuiM1 As Double, Optional ByVal SPSw As Integer = -1, Optional ByVal KNo2 As Integer = -1)
        ' The Y of Hensu.KP(0).PA is read once here. It is reused for the upper-works thickness
        ' and as the Y coordinate of every pile row, so all rows share one elevation.
        Dim KentoY As Double = Hensu.KP(0).PA.Y
        Dim kanmaStr As String = ","

        ' Passing False overwrites any existing file instead of appending to it. The Using block
        ' closes the file even if a write throws partway through, which leaves a truncated file on
        ' disk.
        Using sw As New System.IO.StreamWriter(DataFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            ' When no spectrum mode is given, the written case number falls back to KNo1. In that
            ' default case both indices refer to the same case.
            If SPSw = -1 Then
                KNo2 = KNo1
            End If

            ' The version line comes first so that a reader can choose a layout before it parses
            ' the rest of the file.
            Dim VersionNo As Integer = 2
            sw.WriteLine("##Version情報##")
            sw.Write(Format(VersionNo, "0") & kanmaStr)
            sw.WriteLine("Version情報")

            sw.WriteLine("##計算条件##")
            ' SPSw is mapped to the file kind: -1 gives 0, 0 gives 1 and 1 gives 2. Any other
            ' non-negative SPSw still writes 0 here, but it also triggers the spectrum sections
            ' further down.
            Dim FileSyubetu As Integer = 0
            If SPSw = 0 Then
                FileSyubetu = 1
            ElseIf SPSw = 1 Then
                FileSyubetu = 2
            End If
            sw.Write(Format(FileSyubetu, "0") & kanmaStr)
            sw.WriteLine("ファイル種別(0:通常、1:設計震度算出海→、2: 1:設計震度算出←陸)")
            sw.Write(Format(Hensu.Jo.KisoPtn, "0") & kanmaStr)
            sw.WriteLine("支持形式(0:重力式、1:杭式、2:矢板式)")
            sw.Write(Format(KNo2, "0") & kanmaStr)
            sw.WriteLine("検討番号(0～9)")
            ' Method 1 is encoded together with its switch, so a switch of 1 gives 1 + 1·4 = 5,
            ' matching option 5 in the label. A switch of 0 leaves the value at 1. Every other
            ' CalPtn value is written unchanged.
            If Hensu.Kui.CalPtn <> 1 Then
                sw.Write(Format(Hensu.Kui.CalPtn, "0") & kanmaStr)
            Else
                sw.Write(Format(Hensu.Kui.CalPtn + Hensu.Kui.仮想固定点法Sw * 4, "0") & kanmaStr)
            End If
            sw.WriteLine("検討方法(0:変位法、1:フレーム、2:チャンの方法、3:C型、4:S型、5:フレーム[仮想固定点])")
            sw.Write(Format(Jou, "0") & kanmaStr)
            sw.WriteLine("検討状態(0:常時、1:地震時、2:異常時)")
            sw.Write(Format(Hensu.Kui.杭頭比較Sw, "0") & kanmaStr)
            sw.WriteLine("杭頭結合条件比較Sw(0:比較しない、1:剛結とヒンジを比較する)")

            ' With the switch at 0, the thickness is TenbaLv minus KentoY. For example, 3.5 − 1.0
            ' gives 2.500. Otherwise the stored override value is written as it is.
            Dim JyoubuKouAtsu As Double
            If Hensu.Kui.BanatuForFrameSw = 0 Then
                JyoubuKouAtsu = Hensu.TenbaLv - KentoY
            Else
                JyoubuKouAtsu = Hensu.Kui.BanatuForFrameValue
            End If
            sw.Write(Format(JyoubuKouAtsu, "0.000") & kanmaStr)
            sw.WriteLine("上部工厚(m)")
            sw.Write(Format(Hensu.Kui.FnlJyudanKankaku, "0.000") & kanmaStr)
            sw.WriteLine("杭縦断方向間隔(m)")
            ' This writes the same value as KentoY, only read again from the source.
            sw.Write(Format(Hensu.KP(0).PA.Y, "0.000") & kanmaStr)
            sw.WriteLine("検討点高さ標高(m)")
            sw.Write(Format(Hensu.Kui.KuiLg, "0.000") & kanmaStr)
            sw.WriteLine("海側検討点(X)から杭の重心位置(X)までの距離(m)")
            sw.Write(Format(Hensu.Kui.Ec, "0.000") & kanmaStr)
            sw.WriteLine("コンクリートのヤング係数(kN/mm2)")
            sw.Write(Format(KuiH0, "0.000") & kanmaStr)
            sw.Write(Format(KuiV0, "0.000") & kanmaStr)
            sw.Write(Format(KuiM0, "0.000") & kanmaStr)
            sw.WriteLine("Hk(kN),Vk(kN),Mk=Vk･e(kN・m)(特性値)")
            sw.Write(Format(KuiH1, "0.000") & kanmaStr)
            sw.Write(Format(KuiV1, "0.000") & kanmaStr)
            sw.Write(Format(KuiM1, "0.000") & kanmaStr)
            sw.WriteLine("Hd(kN),Vd(kN),Md=Vd･e(kN・m)(設計用値)")
            sw.Write(Format(Hensu.Kui.AlfaofKh4(0), "0.000") & kanmaStr)
            sw.Write(Format(Hensu.Kui.AlfaofKh4(1), "0.000") & kanmaStr)
            sw.Write(Format(Hensu.Kui.AlfaofKh4(2), "0.000") & kanmaStr)
            sw.WriteLine("α(Kh道示4)常時、地震時、異常時")
            sw.Write(Format(Hensu.Kui.AlfaofKh5(0), "0.000") & kanmaStr)
            sw.Write(Format(Hensu.Kui.AlfaofKh5(1), "0.000") & kanmaStr)
            sw.Write(Format(Hensu.Kui.AlfaofKh5(2), "0.000") & kanmaStr)
            sw.WriteLine("α(Kh道示5)常時、地震時、異常時")
            sw.Write(Format(Hensu.Kui.XofKh6, "0.000") & kanmaStr)
            sw.WriteLine("分母の値X")
            sw.Write(Format(Hensu.Kui.AtypeCal, "0") & kanmaStr)
            sw.WriteLine("杭の軸方向バネ定数Kvの係数aの設定方法")
            sw.Write(Format(Hensu.Kui.Siji_DasetuPtn, "0") & kanmaStr)
            sw.WriteLine("打設工法")

            ' With KSw=1, the same BubunKui row 3 value fills all four ground-reaction factor
            ' columns, and rows 8, 9 and 11 fill the section-force factors for state Jou.
            ' Otherwise every factor is written as 1.00, and the line layouts stay identical in
            ' both branches.
            If KSw = 1 Then
                sw.Write(Format(Hensu.BubunKui(3, Jou), "0.00") & kanmaStr)
                sw.Write(Format(Hensu.BubunKui(3, Jou), "0.00") & kanmaStr)
                sw.Write(Format(Hensu.BubunKui(3, Jou), "0.00") & kanmaStr)
                sw.Write(Format(Hensu.BubunKui(3, Jou), "0.00") & kanmaStr)
                sw.WriteLine("地盤反力係数の部分係数")
                sw.Write(Format(Hensu.BubunKui(8, Jou), "0.00") & kanmaStr)
                sw.Write(Format(Hensu.BubunKui(9, Jou), "0.00") & kanmaStr)
                sw.Write(Format(Hensu.BubunKui(11, Jou), "0.00") & kanmaStr)
                sw.WriteLine("断面力に関する部分係数")
            Else
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.WriteLine("地盤反力係数の部分係数")
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.Write(Format(1, "0.00") & kanmaStr)
                sw.WriteLine("断面力に関する部分係数")
            End If

            ' The pile block is written only for non-zero KisoPtn. Each row i emits a fixed
            ' sequence of lines, ending in its segment table.
            If Hensu.Jo.KisoPtn <> 0 Then
                sw.WriteLine("##杭条件##")
                sw.Write(Format(Hensu.Kui.RetuN, "0") & kanmaStr)
                sw.WriteLine("杭列数")
                ' For KisoPtn 1, X accumulates row spacings: spacings of 1.5 and 2.0 give 1.500,
                ' then 3.500. For any other KisoPtn, every row gets the same Umitankyori value.
                ' KuiX therefore has to be declared outside the row loop.
                Dim KuiX As Double = 0.0
                For i As Integer = 0 To Hensu.Kui.RetuN - 1
                    ' For KisoPtn 1 the modulus comes from each pile row. Any other non-zero
                    ' KisoPtn writes the single Yaita modulus on every row.
                    If Hensu.Jo.KisoPtn = 1 Then
                        sw.Write(Format(Hensu.Kui.YoungKui(i), "0.0") & kanmaStr)
                    Else
                        sw.Write(Format(Hensu.Yaita.YanguK, "0.0") & kanmaStr)
                    End If
                    sw.WriteLine("杭のヤング係数(kN/mm2)")
                    sw.Write(Format(Hensu.Kui.JyudanKuiHon(i), "0.000") & kanmaStr)
                    sw.WriteLine("縦断方向の杭本数")
                    sw.Write(Format(Hensu.Kui.MHyouPitch(i), "0.000") & kanmaStr)
                    sw.WriteLine("モーメント一覧表のピッチ(m)")
                    If Hensu.Jo.KisoPtn = 1 Then
                        KuiX += Hensu.Kui.KuiKankaku(i)
                    Else
                        KuiX = Hensu.Yaita.Umitankyori
                    End If
                    sw.Write(Format(KuiX, "0.000") & kanmaStr)
                    sw.Write(Format(KentoY, "0.000") & kanmaStr)
                    ' The tip condition depends only on CalPtn: SentanPtn_H is used when it is 0,
                    ' and SentanPtn_F for every other method. The same value is repeated on each
                    ' row.
                    If Hensu.Kui.CalPtn = 0 Then
                        sw.Write(Format(Hensu.Kui.SentanPtn_H, "0") & kanmaStr)
                    Else
                        sw.Write(Format(Hensu.Kui.SentanPtn_F, "0") & kanmaStr)
                    End If
                    sw.WriteLine("杭配置X座標(累計m)、杭配置Y座標(DLm)、杭先端条件(0:固定、1:ヒンジ(ピン)、2:自由)")
                    sw.Write(Format(Hensu.Kui.fnlKuiChou(i), "0.000") & kanmaStr)
                    sw.WriteLine("杭長(m)")
                    sw.Write(Format(Hensu.Kui.fnlKeisyakaku(i), "0.000") & kanmaStr)
                    sw.WriteLine("傾斜角(度)")

                    Dim KuiSyu1, KuiSyu2 As Integer
                    ' Any non-zero KisoPtn other than 1 always writes kinds 0 and 3 instead of the
                    ' per-row kinds.
                    If Hensu.Jo.KisoPtn = 1 Then
                        KuiSyu1 = Hensu.Kui.KuiPtn1(i)
                        KuiSyu2 = Hensu.Kui.KuiPtn2(i)
                    Else
                        KuiSyu1 = 0
                        KuiSyu2 = 3
                    End If
                    sw.Write(Format(KuiSyu1, "0") & kanmaStr)
                    sw.Write(Format(KuiSyu2, "0") & kanmaStr)
                    sw.WriteLine("本体杭種１、継手杭種２(0：400系、1：490系、2:570系、3:なし[継手杭種２のみ])")

                    Dim KuiTouY As Double
                    If Hensu.Kento(KNo1).Hou = 0 Then
                        KuiTouY = Hensu.KP(1).PA.Y
                    Else
                        KuiTouY = Hensu.KP(0).PA.Y
                    End If
                    ' This value is indexed by the row and by the state stored on case KNo1, not
                    ' by the Jou argument that the surrounding tables use.
                    sw.Write(Format(Hensu.Dositu_Input(i, Hensu.Kento(KNo1).Jou).Co基準高, "0.000") & kanmaStr)
                    sw.WriteLine("粘着力基準高(m)")
                    ' The segment count written here also bounds the loop below. A count of 0
                    ' writes neither the header row nor any data rows.
                    sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).SouN, "0") & kanmaStr)
                    sw.WriteLine("杭分割数")

                    For m As Integer = 0 To Hensu.KuiDanmenFBf(i, Jou).SouN - 1
                        ' The 16-column header is written once, just before the first segment, so
                        ' it only appears when at least one segment exists.
                        If m = 0 Then
                            sw.Write("距離" & kanmaStr)
                            sw.Write("層厚" & kanmaStr)
                            sw.Write("d前" & kanmaStr)
                            sw.Write("d後" & kanmaStr)
                            sw.Write("A前" & kanmaStr)
                            sw.Write("A後" & kanmaStr)
                            sw.Write("Ix前" & kanmaStr)
                            sw.Write("Ix後" & kanmaStr)
                            sw.Write("継手Sw" & kanmaStr)
                            sw.Write("土層Sw" & kanmaStr)
                            sw.Write("C0" & kanmaStr)
                            sw.Write("粘着力勾配" & kanmaStr)
                            sw.Write("KhSw" & kanmaStr)
                            sw.Write("N値" & kanmaStr)
                            sw.Write("Kh" & kanmaStr)
                            sw.WriteLine("変形係数")
                        End If
                        ' Each column pairs a value from KuiDanmenFBf with one from KuiDanmenFAf:
                        ' d, a and I_ are written from both tables. N, Kh and ee come only from
                        ' FAf, and the flags and cohesion values come only from FBf. The CStr
                        ' columns are written at full precision with no fixed format.
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).SouUe(m), "0.000") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).lz(m), "0.000") & kanmaStr)
                        sw.Write(CStr(Hensu.KuiDanmenFBf(i, Jou).d(m)) & kanmaStr)
                        sw.Write(CStr(Hensu.KuiDanmenFAf(i, Jou).d(m)) & kanmaStr)
                        sw.Write(CStr(Hensu.KuiDanmenFBf(i, Jou).a(m)) & kanmaStr)
                        sw.Write(CStr(Hensu.KuiDanmenFAf(i, Jou).a(m)) & kanmaStr)
                        sw.Write(CStr(Hensu.KuiDanmenFBf(i, Jou).I_(m)) & kanmaStr)
                        sw.Write(CStr(Hensu.KuiDanmenFAf(i, Jou).I_(m)) & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).TugiTeFlg(m), "0") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).DosouFlg(m), "0") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).c0(m), "0.000") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).Ckoubai(m), "0.000") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFBf(i, Jou).KhSw(m), "0") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFAf(i, Jou).nn(m), "0.0") & kanmaStr)
                        sw.Write(Format(Hensu.KuiDanmenFAf(i, Jou).Kh(m), "0.0") & kanmaStr)
                        ' The last column ends the line with no trailing comma or label, unlike
                        ' the value lines above.
                        sw.WriteLine(Format(Hensu.KuiDanmenFAf(i, Jou).ee(m), "0.0"))
                    Next
                Next
            End If

            ' Each row writes its count line followed by one comma-separated line of positions. A
            ' count of 0 produces only the count line.
            If Hensu.Jo.KisoPtn <> 0 Then
                sw.WriteLine("##断面力算出位置##")
                For Retu As Integer = 0 To Hensu.Kui.RetuN - 1
                    sw.Write(CStr(Hensu.Kui.DanmenInputN(Retu)) & kanmaStr)
                    sw.WriteLine(CStr(Retu + 1) & "列目No数")
                    For No As Integer = 0 To Hensu.Kui.DanmenInputN(Retu) - 1
                        ' The last position ends the line, so the line carries no trailing comma.
                        If No = Hensu.Kui.DanmenInputN(Retu) - 1 Then
                            sw.WriteLine(Format(Hensu.Kui.DanmenInput(Retu, No), "0.000"))
                        Else
                            sw.Write(Format(Hensu.Kui.DanmenInput(Retu, No), "0.000") & kanmaStr)
                        End If
                    Next
                Next
            End If

            ' The spectrum data is written only for the seismic-coefficient file kinds (SPSw 0 or
            ' above). Its per-case arrays are indexed by KNo2 rather than KNo1.
            If SPSw >= 0 Then
                sw.WriteLine("##加速度応答スペクトル諸元##")
                sw.Write(Format(Hensu.SindoSansyutu.Cal_Sp, "0") & kanmaStr)
                sw.WriteLine("応答スペクトルの状態(0:新規、1:既計算)")
                sw.Write(Format(Hensu.SindoSansyutu.Gensui, "0.00") & kanmaStr)
                sw.WriteLine("減衰定数")
                sw.Write(Format(Hensu.SindoSansyutu.Time_I, "0.00") & kanmaStr)
                sw.WriteLine("時間間隔(s)")
                sw.Write(Format(Hensu.SindoSansyutu.Cal_Fp, "0") & kanmaStr)
                sw.WriteLine("固有周期の状態(0:新規、1:既計算)")
                sw.Write(Format(Hensu.SindoCal.GX, "0.000") & kanmaStr)
                sw.Write(Format(Hensu.SindoCal.GY, "0.000") & kanmaStr)
                sw.WriteLine("ブロック全体の重心座標(x(m)、y(m))")
                sw.Write(Format(Hensu.SindoSansyutu.mdWr(KNo2), "0.000") & kanmaStr)
                sw.WriteLine("自重及び載荷重(kN)")
                sw.Write(Format(Hensu.SindoSansyutu.mdKr(KNo2), "0.000") & kanmaStr)
                sw.WriteLine("バネ定数(kN/m)")
                sw.Write(Format(Hensu.SindoSansyutu.mdTs(KNo2), "0.00") & kanmaStr)
                sw.WriteLine("固有周期(s)")
                sw.Write(Format(Hensu.SindoSansyutu.SndData(KNo2), "0.000") & kanmaStr)
                sw.WriteLine("震度の特性値")
            End If

            ' This block is also gated on SPSw, so a spectrum file always carries both of these
            ' sections.
            If SPSw >= 0 Then
                sw.WriteLine("##堤体部バネ諸元##")
                sw.Write(Format(Hensu.SindoSansyutu.DoujiSw, "0") & kanmaStr)
                sw.WriteLine("Kv、Ksの算定式(0:道示H24、1: 道示H29)")
                sw.Write(Format(Hensu.SindoSansyutu.Ramuda24, "0.000") & kanmaStr)
                sw.WriteLine("ks=λkvのλ(1/3～1/4)")
                sw.Write(Format(Hensu.SindoSansyutu.KhNbai, "0") & kanmaStr)
                sw.WriteLine("地盤反力係数の算出値をn倍する(1:1倍、2: 2倍)")
                sw.Write(Format(Hensu.SindoSansyutu.SBaneSw, "0") & kanmaStr)
                sw.WriteLine("側面のバネを考慮する(0:しない、1:する)")
                sw.Write(Format(Hensu.SindoSansyutu.DD, "0.000") & kanmaStr)
                sw.WriteLine("堤体幅D(m)")
                sw.Write(Format(Hensu.SindoSansyutu.BB, "0.000") & kanmaStr)
                sw.WriteLine("奥行き幅B(m)")
                sw.Write(Format(Hensu.SindoSansyutu.nn, "0.000") & kanmaStr)
                sw.WriteLine("ユニットの奥行き幅Be=nBのn")
                sw.Write(Format(Hensu.SindoSansyutu.LL, "0.000") & kanmaStr)
                sw.WriteLine("堤体土被り厚L(m)")
                ' The loop writes two lines: s=0 is the bottom spring and s=1 is the side spring,
                ' each with the same four columns.
                For s As Integer = 0 To 1
                    sw.Write(Format(Hensu.SindoSansyutu.KhSw(s), "0") & kanmaStr)
                    sw.Write(Format(Hensu.SindoSansyutu.NValue(s), "0.0") & kanmaStr)
                    sw.Write(Format(Hensu.SindoSansyutu.KhValue(s), "0.0") & kanmaStr)
                    sw.Write(Format(Hensu.SindoSansyutu.E0Value(s), "0.0") & kanmaStr)
                    If s = 0 Then
                        sw.WriteLine("底面のバネ諸元(Khの計算方法(１、４、５)、N、Kh、E0)")
                    Else
                        sw.WriteLine("側面のバネ諸元(同上)")
                    End If
                Next
            End If

            ' The H29 section needs KisoPtn 1, element 1 of SijiSw equal to 1, and Siji_DasetuPtn
            ' 5. Because the condition uses And, all three parts are evaluated every time.
            If Hensu.Jo.KisoPtn = 1 And Hensu.Jo.SijiSw(1) = 1 And Hensu.Kui.Siji_DasetuPtn = 5 Then
                sw.WriteLine("##H29道路橋示方書諸元##")
                sw.WriteLine("列番号,ξe,ξd,λyu,先端Rp(kN),周面Ru(kN),γu,γy")
                For Retu As Integer = 0 To Hensu.Kui.RetuN - 1
                    Dim Kusai_e As Double = 0.42
                    Dim Kusai_d As Double = 0.07
                    Dim Ramuda_yu As Double = 0.66
                    ' Rp and Rf come from entries 5 and 6 of ru for case KNo1 and the current row.
                    ' The totals are passed through Marume.funMarume at 0.001 and the ratios at
                    ' 0.000001 before use.
                    Dim SentanRp As Double = Marume.funMarume(Hensu.p_ru_uckm_nkbr(KNo1, Retu).ru(5), 0.001, 0)
                    Dim SyumenRf As Double = Marume.funMarume(Hensu.p_ru_uckm_nkbr(KNo1, Retu).ru(6), 0.001, 0)
                    Dim GoukeiRu As Double = Marume.funMarume(SentanRp + SyumenRf, 0.001, 0)
                    ' GammaU is the tip share of the total, Rp/(Rp+Rf). For example, Rp 300 and Rf
                    ' 700 give 0.3. GammaY scales that by 0.66, giving 0.198.
                    Dim GammaU As Double = Marume.funMarume(SentanRp / GoukeiRu, 0.000001, 0)
                    Dim GammaY As Double = Marume.funMarume(GammaU * Ramuda_yu, 0.000001, 0)
                    ' GammaY is clamped to the range 0 to 1, so a negative or oversized share
                    ' cannot be written.
                    If GammaY < 0.0 Then
                        GammaY = 0.0
                    End If
                    If GammaY > 1.0 Then
                        GammaY = 1.0
                    End If
                    sw.Write(Format(Retu + 1, "0") & kanmaStr)
                    sw.Write(Format(Kusai_e, "0.00") & kanmaStr)
                    sw.Write(Format(Kusai_d, "0.00") & kanmaStr)
                    sw.Write(Format(Ramuda_yu, "0.00") & kanmaStr)
                    sw.Write(Format(SentanRp, "0.000") & kanmaStr)
                    sw.Write(Format(SyumenRf, "0.000") & kanmaStr)
                    sw.Write(Format(GammaU, "0.000000") & kanmaStr)
                    sw.WriteLine(Format(GammaY, "0.000000"))
                Next
            End If

            ' Other-load distributions are written only for non-zero KisoPtn when element 22 of
            ' Hensu.Kento(KNo1).P is 1.
            If Hensu.Jo.KisoPtn <> 0 AndAlso Hensu.Kento(KNo1).P(22) = 1 Then
                sw.WriteLine("##他外力杭分布HMSV##")
                sw.Write(Format(Hensu.Kui.RetuN, "0") & kanmaStr)
                sw.WriteLine("杭列数(1～6)")
                For Retu As Integer = 0 To Hensu.Kui.RetuN - 1
                    sw.Write(Format(Kyo構造体.PZY_for_MSVR(KNo1, Retu).KN, "0") & kanmaStr)
                    sw.WriteLine(CStr(Retu + 1) & "列目分布荷重数※0:なし、1以上:あり")
                    For No As Integer = 0 To Kyo構造体.PZY_for_MSVR(KNo1, Retu).KN - 1
                        Dim PUe As Double = Kyo構造体.PZY_for_MSVR(KNo1, Retu).PU(No)
                        Dim PSita As Double = Kyo構造体.PZY_for_MSVR(KNo1, Retu).PS(No)
                        ' When Hou is 1, both pressures change sign while the elevations keep
                        ' theirs. For example, an upper pressure of 12.0 is written as -12.000.
                        If Hensu.Kento(KNo1).Hou = 1 Then
                            PUe = -PUe
                            PSita = -PSita
                        End If
                        sw.Write(Format(Kyo構造体.PZY_for_MSVR(KNo1, Retu).LU(No), "0.000") & kanmaStr)
                        sw.Write(Format(PUe, "0.000") & kanmaStr)
                        sw.Write(Format(Kyo構造体.PZY_for_MSVR(KNo1, Retu).LS(No), "0.000") & kanmaStr)
                        sw.Write(Format(PSita, "0.000") & kanmaStr)
                        sw.WriteLine("Y上(標高m)、P上(kN/m2)、Y下、P下")
                    Next
                Next
            End If
        End Using

        ' The function returns 0 only after the file has been closed. A failure while writing
        ' propagates as an exception instead of returning a different value.
        Return 0
    End Function

End Module
