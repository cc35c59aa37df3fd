' GetValue copies the current state of the main form's controls and of the tab forms frmTab杭条件,
' frmTab矢板条件, frmTab検討ケース, frmTab水位, frmTab外力諸元 and frmTab支持力 into shared structures such as Jo,
' Anzen, Kui, Yaita, Ha, Siji and the Hanni* records. Radio groups become small integer codes
' through nested If chains. Check boxes become [ON]/OFF or ONE/ZERO. Numeric text passes through
' Val and then funMarume, with a per-field second argument. Rows of same-role controls are
' gathered into local control arrays so one loop reads them by index, and grids go to Get_Grid_*
' helpers. The last block derives Kui's fnl* values, so it must stay after the reads of
' Jo.KisoPtn, Kui.RetuN and Yaita.YaitaChou.
Imports AECLicense2
Imports OpenTK

Partial Public Class frmMain
    Inherits Form

#Region "変換　　変換Value"

    ''' <summary>
    ''' Everything read is written into shared fields in one top-to-bottom pass rather than
    ''' returned. Some radio chains have no final Else: Kui.CalPtn, Kui.RetuN, Kui.KT_AB,
    ''' Yo.TeigenSw, Kui.Siji_DasetuPtn and both Siji_NakahoriPtn fields. Each of these keeps its
    ''' previous value when no button in its group is checked.
    ''' </summary>
    Public Function GetValue() As Integer

        ' i, j and L are loop counters. k is a counter in the Ansiji loops, and in the BubunGanmaR
        ' loop it is the flat index into DammyTxt.
        Dim i, j, k, L As Integer
        ' The control arrays hold references to existing controls so that a row of same-role boxes
        ' can be read in one loop. CmbDammy, txtDammy, txtDammy2 and uChange数値Dammy have bounds 0
        ' to 5, which gives the six slots the per-column rows need.
        Dim CmbDammy(5) As ComboBox
        Dim txtDammy(5) As TextBox, txtDammy2(5) As TextBox
        Dim uChange数値Dammy(5) As AEC_GRID
        ' ChkDammy has five slots. The pile-head check rows fill four of them, and the
        ' concentrated-load flags use all five.
        Dim ChkDammy(4) As CheckBox
        ' DammyTxt2 is declared without bounds and gets its shape from the ReDim before the first
        ' Ansiji block.
        Dim DammyTxt2(,,) As TextBox
        Dim GridDammy() As AEC_GRID

        ''【諸条件】　　　　　　

        Jo.GName = TxtGName.Text
        ' RadioAnzen gives ZERO and RadioBubunH19 gives ONE. Any other state gives TWO, including
        ' no button checked, so the third choice doubles as the fallback.
        If (RadioAnzen.Checked = True) Then
            Jo.Kento方法 = ZERO
        Else
            If (RadioBubunH19.Checked = True) Then
                Jo.Kento方法 = ONE
            Else
                Jo.Kento方法 = TWO
            End If
        End If
        ' Jo.KisoPtn falls to TWO whenever neither 重力式 nor 杭式 is checked. That value later makes
        ' the final block take column length from Yaita and zero the angle.
        If (Radio重力式.Checked = True) Then
            Jo.KisoPtn = ZERO
        Else
            If (Radio杭式.Checked = True) Then
                Jo.KisoPtn = ONE
            Else
                Jo.KisoPtn = TWO
            End If
        End If

        ' Each of the three check boxes maps to its own slot of Jo.SijiSw, in the order ZERO, ONE,
        ' TWO.
        If (ChkSijiSw0.Checked = True) Then
            Jo.SijiSw(ZERO) = [ON]
        Else
            Jo.SijiSw(ZERO) = OFF
        End If

        If (ChkSijiSw1.Checked = True) Then
            Jo.SijiSw(ONE) = [ON]
        Else
            Jo.SijiSw(ONE) = OFF
        End If

        If (ChkSijiSw2.Checked = True) Then
            Jo.SijiSw(TWO) = [ON]
        Else
            Jo.SijiSw(TWO) = OFF
        End If

        If (RadioMaruSw0.Checked = True) Then
            Jo.MaruSw = ZERO
        Else
            Jo.MaruSw = ONE
        End If
        If (RadioBlockEnchoSw0.Checked = True) Then
            Jo.BlockEnchoSw = ZERO
        Else
            Jo.BlockEnchoSw = ONE
        End If


        ' Val reads only the leading numeric part of the text, so "1.5m" yields 1.5 and text with
        ' no leading number yields 0. Every numeric box in this method goes through Val before
        ' funMarume.
        Anzen.Katu(ZERO) = funMarume(Val(TxtAnK0.Text), 0.01, 0)
        Anzen.Katu(ONE) = funMarume(Val(TxtAnK1.Text), 0.01, 0)
        Anzen.Katu(TWO) = funMarume(Val(TxtAnK2.Text), 0.01, 0)

        Anzen.Ten(ZERO) = funMarume(Val(TxtAnT0.Text), 0.01, 0)
        Anzen.Ten(ONE) = funMarume(Val(TxtAnT1.Text), 0.01, 0)
        Anzen.Ten(TWO) = funMarume(Val(TxtAnT2.Text), 0.01, 0)

        Anzen.SijiSuna(ZERO) = funMarume(Val(TxtAnSS0.Text), 0.01, 0)
        Anzen.SijiSuna(ONE) = funMarume(Val(TxtAnSS1.Text), 0.01, 0)
        Anzen.SijiSuna(TWO) = funMarume(Val(TxtAnSS2.Text), 0.01, 0)

        Anzen.SijiNendo(ZERO) = funMarume(Val(TxtAnSN0.Text), 0.01, 0)
        Anzen.SijiNendo(ONE) = funMarume(Val(TxtAnSN1.Text), 0.01, 0)
        Anzen.SijiNendo(TWO) = funMarume(Val(TxtAnSN2.Text), 0.01, 0)

        ' Tansi uses 0.001 as funMarume's second argument, while the other Anzen rows above use
        ' 0.01.
        Anzen.Tansi(ZERO) = funMarume(Val(TxtTansi0.Text), 0.001, 0)
        Anzen.Tansi(ONE) = funMarume(Val(TxtTansi1.Text), 0.001, 0)
        Anzen.Tansi(TWO) = funMarume(Val(TxtTansi2.Text), 0.001, 0)

        ' The raw SelectedIndex is stored, so a combo box with no selection stores -1.
        Anzen.TenHsin(ZERO) = cmbTen0.SelectedIndex
        Anzen.TenHsin(ONE) = cmbTen1.SelectedIndex
        Anzen.TenHsin(TWO) = cmbTen2.SelectedIndex

        ' DammyTxt is not declared in this method, so it is a field. The ReDim gives it six slots
        ' and drops any references it held. Slots 0 to 2 are reused later for txt変位 and
        ' TxtSijiBeta.
        ReDim DammyTxt(6 - 1)
        DammyTxt(0) = TxtGanmaR00
        DammyTxt(1) = TxtGanmaR01
        DammyTxt(2) = TxtGanmaR02
        DammyTxt(3) = TxtGanmaR10
        DammyTxt(4) = TxtGanmaR11
        DammyTxt(5) = TxtGanmaR12
        ' The flat index k = i*3 + j assumes the second dimension of BubunGanmaR is 3 and that the
        ' array has at most six cells. For example, i=1, j=0 gives k=3, which is TxtGanmaR10, and
        ' i=1, j=2 gives k=5, which is TxtGanmaR12. A larger array would index past DammyTxt's six
        ' slots.
        For i = ZERO To BubunGanmaR.GetLength(0) - 1
            For j = ZERO To BubunGanmaR.GetLength(1) - 1
                k = i * 3 + j
                BubunGanmaR(i, j) = funMarume(Val(DammyTxt(k).Text), 0.01, 0)
            Next j
        Next i

        If (chkTenH.Checked = True) Then
            TenHensinSw = [ON]
        Else
            TenHensinSw = OFF
        End If

        ' Myu uses 0.001 as funMarume's second argument.
        Myu = funMarume(Val(txtMyu.Text), 0.001, 0)

        If (RadioKatuSw0.Checked = True) Then
            KatuSw = ZERO
        Else
            KatuSw = ONE
        End If

        ' TenSw has three states. RadioTenSw0 gives ZERO, RadioTenSw1 gives ONE, and anything else
        ' gives TWO.
        If (RadioTenSw0.Checked = True) Then
            TenSw = ZERO
        Else
            If (RadioTenSw1.Checked = True) Then
                TenSw = ONE
            Else
                TenSw = TWO
            End If
        End If
        If (Chke0Sw.Checked = True) Then
            ' e0Sw is set with the literals 1 and 0 rather than the ZERO/ONE constants used for
            ' the neighbouring switches.
            e0Sw = 1
        Else
            e0Sw = 0
        End If
        If (RadioSasituDo.Checked = True) Then
            Siji.Suna_NendoSw = ZERO
        Else
            Siji.Suna_NendoSw = ONE
        End If
        ' RadioButton9 alone decides Siji.SijiDHSw. Any other state of its group gives ONE.
        If (RadioButton9.Checked = True) Then
            Siji.SijiDHSw = ZERO
        Else
            Siji.SijiDHSw = ONE
        End If

        If (RadioBishopOutSw0.Checked = True) Then
            BishopOutSw = ZERO
        Else
            BishopOutSw = ONE
        End If
        '----
        '<-------  杭/切梁 (START) 定義 2019.08vb.net

        If (Radio鋼管杭.Checked = True) Then
            ' Kui.KouzaiPtn is ZERO only when Radio鋼管杭 is checked. Every other state gives ONE.
            Kui.KouzaiPtn = ZERO
        Else
            Kui.KouzaiPtn = ONE
        End If

        ' Kui.CalPtn has five codes: ZERO, ONE, TWO, THREE and the literal 4. With no button
        ' checked, no branch assigns it and the previous value stays.
        If (Radio変位法.Checked = True) Then
            Kui.CalPtn = ZERO
        Else
            If (Radioフレーム計算.Checked = True) Then
                Kui.CalPtn = ONE
            Else
                If (Radioチャンの方法.Checked = True) Then
                    Kui.CalPtn = TWO
                Else
                    If (RadioC型地盤.Checked = True) Then
                        Kui.CalPtn = THREE
                    Else
                        If (RadioS型地盤.Checked = True) Then
                            Kui.CalPtn = 4
                        End If
                    End If
                End If
            End If
        End If

        If (Radio1列.Checked = True) Then
            ' Kui.RetuN takes the literal counts 1 to 6 from the column radios. It later bounds
            ' the final loop over columns, so columns at or beyond RetuN keep their old fnl
            ' values. With no button checked, RetuN is unchanged.
            Kui.RetuN = 1
        Else
            If (Radio2列.Checked = True) Then
                Kui.RetuN = 2
            Else
                If (Radio3列.Checked = True) Then
                    Kui.RetuN = 3
                Else
                    If (Radio4列.Checked = True) Then
                        Kui.RetuN = 4
                    Else
                        If (Radio5列.Checked = True) Then
                            Kui.RetuN = 5
                        Else
                            If (Radio6列.Checked = True) Then
                                Kui.RetuN = 6
                            End If
                        End If
                    End If
                End If
            End If
        End If

        '>-------  杭/切梁 (END) 定義 2019.08vb.net——

        DammyTxt(0) = txt変位0
        DammyTxt(1) = txt変位1
        DammyTxt(2) = txt変位2

        ' Only DammyTxt slots 0 to 2 are re-pointed to the displacement boxes and read here. Slots
        ' 3 to 5 still reference the TxtGanmaR boxes but are not used.
        For i = ZERO To TWO
            Kui.Henni(i) = funMarume(Val(DammyTxt(i).Text), 0.1, 0)
        Next i

        ' 2019杭切梁（No3:安定解析時標準設計震度）----
        '   2019追加（No31:杭切梁.Radio標準設計震度出力方法=ANZEN）
        ReDim DammyTxt2(ONE, TWO, ONE)    '2019
        ' Only eight of the twelve slots of DammyTxt2 are filled. Slot (0,0,1) and the slots
        ' (1,k,1) stay Nothing.
        DammyTxt2(0, 0, 0) = TxtKuiAnsiji000
        DammyTxt2(0, 1, 0) = TxtKuiAnsiji010
        DammyTxt2(0, 2, 0) = TxtKuiAnsiji020
        DammyTxt2(1, 0, 0) = TxtKuiAnsiji100
        DammyTxt2(1, 1, 0) = TxtKuiAnsiji110
        DammyTxt2(1, 2, 0) = TxtKuiAnsiji120
        DammyTxt2(0, 1, 1) = TxtKuiAnsiji011    '2019中・大台風
        DammyTxt2(0, 2, 1) = TxtKuiAnsiji021    '2019中・大地震

        ' The loop visits all twelve (j,k,L) triples. The two Not tests let through exactly the
        ' eight slots filled above, so the Nothing slots are never dereferenced. For j=1 and L=0,
        ' the value is also copied into (1,k,1); for example, TxtKuiAnsiji110 feeds both
        ' Kui.Ansiji(1,1,0) and Kui.Ansiji(1,1,1). Kui.Ansiji(0,0,1) is neither read nor written
        ' here and keeps its previous value.
        For j = ZERO To ONE
            For k = ZERO To TWO
                For L = ZERO To ONE     '2019
                    If Not (j = 0 And k = 0 And L = 1) Then         '中・大台風（杭の耐力照査  2019）
                        If Not (j = 1 And L = 1) Then               '中・大地震（杭の耐力照査　2019）
                            Kui.Ansiji(j, k, L) = funMarume(Val(DammyTxt2(j, k, L).Text), 0.01, 0)
                            If (j = 0 And k = 0 And L = 1) Then     '中・大台風（杭の耐力照査  2019）
                                Kui.Ansiji(j, k, 1) = Kui.Ansiji(j, k, L)
                            End If
                            If (j = 1 And L = 0) Then               '中・大地震と同じ（杭の耐力照査    2019）
                                Kui.Ansiji(j, k, 1) = Kui.Ansiji(j, k, L)
                            End If
                        End If
                    End If
                Next L
            Next k
        Next j

        '2019杭切梁（No4：杭頭部応力度の検討）----
        If (chk杭頭部RootSw.Checked = True) Then
            ' Kui.KT_RootSw follows the check box as [ON]/OFF, the same convention as Jo.SijiSw.
            Kui.KT_RootSw = [ON]
        Else
            Kui.KT_RootSw = OFF
        End If

        ' These four material values use 0.1 as funMarume's second argument.
        Kui.Fyk = funMarume(Val(Txtfyk.Text), 0.1, 0)
        Kui.Fuk = funMarume(Val(Txtfuk.Text), 0.1, 0)
        Kui.Zsa = funMarume(Val(TxtZsa.Text), 0.1, 0)
        Kui.Fck = funMarume(Val(Txtfck.Text), 0.1, 0)

        If (RadioZcaLimitSw0.Checked = True) Then
            Kui.ZcaLimitSw = ZERO
        Else
            Kui.ZcaLimitSw = ONE
        End If

        ' ZcaLimit is read whatever Kui.ZcaLimitSw says, so both the switch and the value are
        ' always stored.
        Kui.ZcaLimit = funMarume(Val(TxtZcaLimit.Text), 0.1, 0)

        If (Radio先端変位0.Checked = True) Then
            ' Kui.SentanPtn_H has three codes. Radio先端変位0 gives ZERO, Radio先端変位1 gives ONE, and
            ' anything else gives TWO.
            Kui.SentanPtn_H = ZERO
        Else
            If (Radio先端変位1.Checked = True) Then
                Kui.SentanPtn_H = ONE
            Else
                Kui.SentanPtn_H = TWO
            End If
        End If

        If (Radio先端フレーム0.Checked = True) Then
            Kui.SentanPtn_F = ZERO
        Else
            Kui.SentanPtn_F = ONE
        End If

        Kui.Ec = funMarume(Val(TxtEc.Text), 0.1, 0)

        If (RadioBanatuForFrameSw0.Checked = True) Then
            Kui.BanatuForFrameSw = ZERO
        Else
            Kui.BanatuForFrameSw = ONE
        End If

        ' BanatuForFrameValue is read regardless of BanatuForFrameSw and uses 0.001 as funMarume's
        ' second argument.
        Kui.BanatuForFrameValue = funMarume(Val(txtBanatuForFrameValue.Text), 0.001, 0)

        ' The test is on Checked = False, so an unchecked box gives ZERO and a checked box gives
        ' ONE, the same mapping as the other check boxes.
        If (Check仮想固定点法Sw.Checked = False) Then
            Kui.仮想固定点法Sw = ZERO
        Else
            Kui.仮想固定点法Sw = ONE
        End If

        If (Radio杭頭比較Sw0.Checked = True) Then
            Kui.杭頭比較Sw = ZERO
        Else
            ' The second case writes the literal 1 rather than ONE.
            Kui.杭頭比較Sw = 1
        End If

        If (RadioKPPtn0.Checked = True) Then
            Kui.KPPtn = ZERO
        Else
            Kui.KPPtn = ONE
        End If

        If (RadioKExportSw0.Checked = True) Then
            Kui.KExportSw = ZERO
        Else
            Kui.KExportSw = ONE
        End If

        If (RadioButton2D.Checked = True) Then
            ' modelData.形状設定方法 is 0 when RadioButton2D is checked and 1 otherwise.
            modelData.形状設定方法 = 0
        Else
            modelData.形状設定方法 = 1
        End If

        '<-------矢板(START) vb.net化 2019.07

        If (RadioEltKoYaCtlg.Checked = True) Then
            ' Yaita.Keisiki has three codes: catalogue radio ZERO, input radio ONE, anything else
            ' TWO.
            Yaita.Keisiki = ZERO
        Else
            If (RadioEltKoYaInpt.Checked = True) Then
                Yaita.Keisiki = ONE
            Else
                Yaita.Keisiki = TWO
            End If
        End If

        '標準設計震度（安定解析時）
        DammyTxt2(0, 0, 0) = TxtYaitaAnsiji000
        ' This block reuses DammyTxt2 without a new ReDim. It overwrites the same eight slots, so
        ' the Kui references are replaced before the Yaita loop reads them.
        DammyTxt2(0, 1, 0) = TxtYaitaAnsiji010
        DammyTxt2(0, 2, 0) = TxtYaitaAnsiji020
        DammyTxt2(1, 0, 0) = TxtYaitaAnsiji100
        DammyTxt2(1, 1, 0) = TxtYaitaAnsiji110
        DammyTxt2(1, 2, 0) = TxtYaitaAnsiji120
        DammyTxt2(0, 1, 1) = TxtYaitaAnsiji011
        DammyTxt2(0, 2, 1) = TxtYaitaAnsiji021
        ' This loop uses the same filter as the Kui.Ansiji loop. It reads the eight filled slots,
        ' mirrors each j=1 value from L=0 into L=1, and leaves Yaita.Ansiji(0,0,1) untouched.
        For j = ZERO To ONE
            For k = ZERO To TWO
                For L = ZERO To ONE     '2019
                    If Not (j = 0 And k = 0 And L = 1) Then           '中・大台風（杭の耐力照査  2019）
                        If Not (j = 1 And L = 1) Then               '中・大地震（杭の耐力照査　2019）
                            Yaita.Ansiji(j, k, L) = funMarume(Val(DammyTxt2(j, k, L).Text), 0.01, 0)
                            If (j = 0 And k = 0 And L = 1) Then     '中・大台風（杭の耐力照査   2019）
                                Yaita.Ansiji(j, k, 1) = Yaita.Ansiji(j, k, L)
                            End If
                            If (j = 1 And L = 0) Then               '中・大地震と同じ（杭の耐力照査　2019）
                                Yaita.Ansiji(j, k, 1) = Yaita.Ansiji(j, k, L)
                            End If
                        End If
                    End If
                Next L
            Next k
        Next j

        If (RadioZaiUUU0.Checked = True) Then
            Yaita.ZaiUUU = ZERO
        Else
            Yaita.ZaiUUU = ONE
        End If

        ' Yaita.ZaiHat has three codes, with TWO as the fallback when neither RadioZaiHat0 nor
        ' RadioZaiHat1 is checked.
        If (RadioZaiHat0.Checked = True) Then
            Yaita.ZaiHat = ZERO
        Else
            If (RadioZaiHat1.Checked = True) Then
                Yaita.ZaiHat = ONE
            Else
                Yaita.ZaiHat = TWO
            End If
        End If

        If (RadioZaiKou0.Checked = True) Then
            Yaita.ZaiKou = ZERO
        Else
            Yaita.ZaiKou = ONE
        End If

        ' Only txtDammy slots 0 to 2 are set here and read by the loop below.
        txtDammy(0) = TxtKyoyouOu0
        txtDammy(1) = TxtKyoyouOu1
        txtDammy(2) = TxtKyoyouOu2

        For i = ZERO To TWO
            Yaita.KyoyouOu(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        ' KouFukuOu and YanguK use 0.1 as funMarume's second argument, like KyoyouOu.
        Yaita.KouFukuOu = funMarume(Val(TxtKouFukuOu.Text), 0.1, 0)
        Yaita.YanguK = funMarume(Val(TxtYanguK.Text), 0.1, 0)

        '震度直入力・震度算定
        If (Radio設計震度入力値.Checked = True) Then
            ' Jo.SindoSw chooses between direct input and calculation, but the three direct values
            ' below are stored in either case.
            Jo.SindoSw = ZERO
        Else
            Jo.SindoSw = ONE
        End If

        '震度直入力
        Jo.Sindo(0) = funMarume(Val(Txt震度土圧.Text), 0.01, 0)
        ' Jo.Sindo slots 0, 1 and 2 come from the earth-pressure, inertia and hydrodynamic boxes
        ' respectively.
        Jo.Sindo(1) = funMarume(Val(Txt震度慣性力.Text), 0.01, 0)
        Jo.Sindo(2) = funMarume(Val(Txt震度動水圧.Text), 0.01, 0)

        '震度算定
        If (RadioSindoPtn0.Checked = True) Then
            Jo.SindoPtn = ZERO
        Else
            Jo.SindoPtn = ONE
        End If

        '水位条件の設定;(通常＞常時;地震時）
        If (RadioButtonSindoTsSw0.Checked = True) Then
            ' Jo.SindoTsSw is ZERO only for RadioButtonSindoTsSw0.
            Jo.SindoTsSw = ZERO
        Else
            Jo.SindoTsSw = ONE
        End If

        '「杭条件画面」
        '  杭条件タブページ
        Kui.JyudanKankaku = funMarume(Val(frmTab杭条件.TxtJyudanKankaku.Text), 0.001, 0)

        '-----------
        '● 中堀工法H29杭種の設定(２列目以降)
        txtDammy(1) = frmTab杭条件.TxtJyudanKuiHon2
        txtDammy(2) = frmTab杭条件.TxtJyudanKuiHon3
        txtDammy(3) = frmTab杭条件.TxtJyudanKuiHon4
        txtDammy(4) = frmTab杭条件.TxtJyudanKuiHon5
        txtDammy(5) = frmTab杭条件.TxtJyudanKuiHon6
        ' The loop starts at 1, so Kui.JyudanKuiHon(0) is not written here. txtDammy(0), still
        ' pointing at TxtKyoyouOu0, is skipped.
        For i = 1 To 6 - 1
            Kui.JyudanKuiHon(i) = funMarume(Val(txtDammy(i).Text), 0.001, 0)
        Next i

        ' The two kind-selection rows store only SelectedIndex values into KuiPtn1 and KuiPtn2,
        ' one per column 0 to 5.
        CmbDammy(0) = frmTab杭条件.Cmb杭種本1				'中掘工法（本）
        CmbDammy(1) = frmTab杭条件.Cmb杭種本2
        CmbDammy(2) = frmTab杭条件.Cmb杭種本3
        CmbDammy(3) = frmTab杭条件.Cmb杭種本4
        CmbDammy(4) = frmTab杭条件.Cmb杭種本5
        CmbDammy(5) = frmTab杭条件.Cmb杭種本6
        For i = ZERO To 6 - 1
            Kui.KuiPtn1(i) = CmbDammy(i).SelectedIndex
        Next i

        CmbDammy(0) = frmTab杭条件.Cmb杭種継1              '中掘工法（継：一段目）
        CmbDammy(1) = frmTab杭条件.Cmb杭種継2
        CmbDammy(2) = frmTab杭条件.Cmb杭種継3
        CmbDammy(3) = frmTab杭条件.Cmb杭種継4
        CmbDammy(4) = frmTab杭条件.Cmb杭種継5
        CmbDammy(5) = frmTab杭条件.Cmb杭種継6
        For i = ZERO To 6 - 1
            Kui.KuiPtn2(i) = CmbDammy(i).SelectedIndex
        Next i

        ' Each six-box row below re-points all six txtDammy slots before its loop, so no reference
        ' from an earlier row is read by mistake.
        txtDammy(0) = frmTab杭条件.Txt杭間隔1            '--- 杭諸元 ------- 杭間隔
        txtDammy(1) = frmTab杭条件.Txt杭間隔2
        txtDammy(2) = frmTab杭条件.Txt杭間隔3
        txtDammy(3) = frmTab杭条件.Txt杭間隔4
        txtDammy(4) = frmTab杭条件.Txt杭間隔5
        txtDammy(5) = frmTab杭条件.Txt杭間隔6
        For i = ZERO To 6 - 1
            Kui.KuiKankaku(i) = funMarume(Val(txtDammy(i).Text), 0.001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt杭長1              '杭長
        txtDammy(1) = frmTab杭条件.Txt杭長2
        txtDammy(2) = frmTab杭条件.Txt杭長3
        txtDammy(3) = frmTab杭条件.Txt杭長4
        txtDammy(4) = frmTab杭条件.Txt杭長5
        txtDammy(5) = frmTab杭条件.Txt杭長6
        For i = ZERO To 6 - 1
            Kui.KuiChou(i) = funMarume(Val(txtDammy(i).Text), 0.001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt傾斜角1             '傾斜角
        txtDammy(1) = frmTab杭条件.Txt傾斜角2
        txtDammy(2) = frmTab杭条件.Txt傾斜角3
        txtDammy(3) = frmTab杭条件.Txt傾斜角4
        txtDammy(4) = frmTab杭条件.Txt傾斜角5
        txtDammy(5) = frmTab杭条件.Txt傾斜角6
        For i = ZERO To 6 - 1
            Kui.Keisyakaku(i) = funMarume(Val(txtDammy(i).Text), 0.001, 0)
        Next i

        CmbDammy(0) = frmTab杭条件.Cmb外径1              ' ---- 鋼管杭 ----- 外径
        CmbDammy(1) = frmTab杭条件.Cmb外径2
        CmbDammy(2) = frmTab杭条件.Cmb外径3
        CmbDammy(3) = frmTab杭条件.Cmb外径4
        CmbDammy(4) = frmTab杭条件.Cmb外径5
        CmbDammy(5) = frmTab杭条件.Cmb外径6
        For i = ZERO To 6 - 1
            ' Each column stores both the catalogue index and the number in the combo text. The
            ' text is scaled by 0.001 before funMarume with 0.0001; for example, an entry "508"
            ' becomes 0.508. Combo text with no leading number yields 0.
            Kui.K_CatalogIndex(i) = CmbDammy(i).SelectedIndex
            Kui.K_GaikeiValue(i) = funMarume(Val(CmbDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        CmbDammy(0) = frmTab杭条件.Cmb杭厚本1                ' ---- 鋼管杭 ----- 杭厚（本）
        CmbDammy(1) = frmTab杭条件.Cmb杭厚本2
        CmbDammy(2) = frmTab杭条件.Cmb杭厚本3
        CmbDammy(3) = frmTab杭条件.Cmb杭厚本4
        CmbDammy(4) = frmTab杭条件.Cmb杭厚本5
        CmbDammy(5) = frmTab杭条件.Cmb杭厚本6
        For i = ZERO To 6 - 1
            ' This row uses the same index/value pairing and the same 0.001 scaling as the
            ' diameter row, for the first thickness.
            Kui.K_Atusa1Index(i) = CmbDammy(i).SelectedIndex
            Kui.K_Atusa1Value(i) = funMarume(Val(CmbDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        CmbDammy(0) = frmTab杭条件.Cmb杭厚継1                ' ---- 鋼管杭 ----- 杭厚（継：一段目）
        CmbDammy(1) = frmTab杭条件.Cmb杭厚継2
        CmbDammy(2) = frmTab杭条件.Cmb杭厚継3
        CmbDammy(3) = frmTab杭条件.Cmb杭厚継4
        CmbDammy(4) = frmTab杭条件.Cmb杭厚継5
        CmbDammy(5) = frmTab杭条件.Cmb杭厚継6
        For i = ZERO To 6 - 1
            ' This row uses the same index/value pairing and the same 0.001 scaling as the
            ' diameter row, for the second thickness.
            Kui.K_Atusa2Index(i) = CmbDammy(i).SelectedIndex
            Kui.K_Atusa2Value(i) = funMarume(Val(CmbDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt外径直接1                ' ---- 鋼管杭 ----- 外径 入力値
        txtDammy(1) = frmTab杭条件.Txt外径直接2
        txtDammy(2) = frmTab杭条件.Txt外径直接3
        txtDammy(3) = frmTab杭条件.Txt外径直接4
        txtDammy(4) = frmTab杭条件.Txt外径直接5
        txtDammy(5) = frmTab杭条件.Txt外径直接6
        For i = ZERO To 6 - 1
            ' The typed diameter and thicknesses use the same 0.001 scale and 0.0001 second
            ' argument as the catalogue values, so either source can replace the other below.
            Kui.K_GaikeiInput(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt杭厚直接本1                  ' ---- 鋼管杭 ----- 杭厚 入力値（本）
        txtDammy(1) = frmTab杭条件.Txt杭厚直接本2
        txtDammy(2) = frmTab杭条件.Txt杭厚直接本3
        txtDammy(3) = frmTab杭条件.Txt杭厚直接本4
        txtDammy(4) = frmTab杭条件.Txt杭厚直接本5
        txtDammy(5) = frmTab杭条件.Txt杭厚直接本6
        For i = ZERO To 6 - 1
            Kui.K_Atusa1Input(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt杭厚直接継1                  ' ---- 鋼管杭 ----- 杭厚 入力値（継：一段目）
        txtDammy(1) = frmTab杭条件.Txt杭厚直接継2
        txtDammy(2) = frmTab杭条件.Txt杭厚直接継3
        txtDammy(3) = frmTab杭条件.Txt杭厚直接継4
        txtDammy(4) = frmTab杭条件.Txt杭厚直接継5
        txtDammy(5) = frmTab杭条件.Txt杭厚直接継6
        For i = ZERO To 6 - 1
            Kui.K_Atusa2Input(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        ' This override must run after both the catalogue and the input rows. When a column's
        ' catalogue index is ZERO or below, its three values are replaced by the typed inputs;
        ' that covers -1 for no selection and ZERO for the first entry. For example, index -1 in
        ' column 2 uses the typed numbers, while index 3 keeps the catalogue text values.
        For i = ZERO To 6 - 1
            If (Kui.K_CatalogIndex(i) <= ZERO) Then
                Kui.K_GaikeiValue(i) = Kui.K_GaikeiInput(i)
                Kui.K_Atusa1Value(i) = Kui.K_Atusa1Input(i)
                Kui.K_Atusa2Value(i) = Kui.K_Atusa2Input(i)
            End If
        Next i

        CmbDammy(0) = frmTab杭条件.Cmb系列1                     'H-鋼杭種 系列
        CmbDammy(1) = frmTab杭条件.Cmb系列2
        CmbDammy(2) = frmTab杭条件.Cmb系列3
        CmbDammy(3) = frmTab杭条件.Cmb系列4
        CmbDammy(4) = frmTab杭条件.Cmb系列5
        CmbDammy(5) = frmTab杭条件.Cmb系列6
        For i = ZERO To 6 - 1
            ' Only the series index is stored for the H-section. The height, width, web and flange
            ' below always come from the text boxes, with no catalogue override.
            Kui.H_CatalogIndex(i) = CmbDammy(i).SelectedIndex
        Next i

        txtDammy(0) = frmTab杭条件.TxtH鋼高さ1                   'H-鋼杭種 高さ
        txtDammy(1) = frmTab杭条件.TxtH鋼高さ2
        txtDammy(2) = frmTab杭条件.TxtH鋼高さ3
        txtDammy(3) = frmTab杭条件.TxtH鋼高さ4
        txtDammy(4) = frmTab杭条件.TxtH鋼高さ5
        txtDammy(5) = frmTab杭条件.TxtH鋼高さ6
        For i = ZERO To 6 - 1
            ' The H-section dimensions use the same 0.001 scale and 0.0001 second argument as the
            ' steel-pipe dimensions.
            Kui.H_Takasa(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.TxtH鋼幅1                   'H-鋼杭種 幅
        txtDammy(1) = frmTab杭条件.TxtH鋼幅2
        txtDammy(2) = frmTab杭条件.TxtH鋼幅3
        txtDammy(3) = frmTab杭条件.TxtH鋼幅4
        txtDammy(4) = frmTab杭条件.TxtH鋼幅5
        txtDammy(5) = frmTab杭条件.TxtH鋼幅6
        For i = ZERO To 6 - 1
            Kui.H_Haba(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i
        txtDammy(0) = frmTab杭条件.TxtH鋼ウェブ1                        'H-鋼杭種 ウェブ
        txtDammy(1) = frmTab杭条件.TxtH鋼ウェブ2
        txtDammy(2) = frmTab杭条件.TxtH鋼ウェブ3
        txtDammy(3) = frmTab杭条件.TxtH鋼ウェブ4
        txtDammy(4) = frmTab杭条件.TxtH鋼ウェブ5
        txtDammy(5) = frmTab杭条件.TxtH鋼ウェブ6
        For i = ZERO To 6 - 1
            Kui.H_Web(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.TxtH鋼フランジ1                  'H-鋼杭種 フランジ
        txtDammy(1) = frmTab杭条件.TxtH鋼フランジ2
        txtDammy(2) = frmTab杭条件.TxtH鋼フランジ3
        txtDammy(3) = frmTab杭条件.TxtH鋼フランジ4
        txtDammy(4) = frmTab杭条件.TxtH鋼フランジ5
        txtDammy(5) = frmTab杭条件.TxtH鋼フランジ6
        For i = ZERO To 6 - 1
            Kui.H_Flange(i) = funMarume(Val(txtDammy(i).Text) * 0.001, 0.0001, 0)
        Next i

        CmbDammy(0) = frmTab杭条件.CmbH鋼設置方向1                     'H-鋼杭種 設置方向
        CmbDammy(1) = frmTab杭条件.CmbH鋼設置方向2
        CmbDammy(2) = frmTab杭条件.CmbH鋼設置方向3
        CmbDammy(3) = frmTab杭条件.CmbH鋼設置方向4
        CmbDammy(4) = frmTab杭条件.CmbH鋼設置方向5
        CmbDammy(5) = frmTab杭条件.CmbH鋼設置方向6
        For i = ZERO To 6 - 1
            ' The orientation is stored as the combo box SelectedIndex per column.
            Kui.H_Houkou(i) = CmbDammy(i).SelectedIndex
        Next i

        txtDammy(0) = frmTab杭条件.Txt継手位置1                    '杭種継の諸条件 継手位置		
        txtDammy(1) = frmTab杭条件.Txt継手位置2
        txtDammy(2) = frmTab杭条件.Txt継手位置3
        txtDammy(3) = frmTab杭条件.Txt継手位置4
        txtDammy(4) = frmTab杭条件.Txt継手位置5
        txtDammy(5) = frmTab杭条件.Txt継手位置6
        For i = ZERO To 6 - 1
            ' The joint position uses 0.001 as funMarume's second argument, while the reduction
            ' rate on the next row uses 0.1.
            Kui.Tugiteiti(i) = funMarume(Val(txtDammy(i).Text), 0.001, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt継手位置応力低減率1                  ' 杭種継の諸条件 継手位置 ＋-0.5Dにおける応力低減率（％）
        txtDammy(1) = frmTab杭条件.Txt継手位置応力低減率2
        txtDammy(2) = frmTab杭条件.Txt継手位置応力低減率3
        txtDammy(3) = frmTab杭条件.Txt継手位置応力低減率4
        txtDammy(4) = frmTab杭条件.Txt継手位置応力低減率5
        txtDammy(5) = frmTab杭条件.Txt継手位置応力低減率6
        For i = ZERO To 6 - 1
            Kui.TugiteTeigen(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt杭のヤング係数1                       ' 杭のヤング係数
        txtDammy(1) = frmTab杭条件.Txt杭のヤング係数2
        txtDammy(2) = frmTab杭条件.Txt杭のヤング係数3
        txtDammy(3) = frmTab杭条件.Txt杭のヤング係数4
        txtDammy(4) = frmTab杭条件.Txt杭のヤング係数5
        txtDammy(5) = frmTab杭条件.Txt杭のヤング係数6
        For i = ZERO To 6 - 1
            ' Young's modulus uses 0.1 as funMarume's second argument, and the unit weight below
            ' uses 0.001.
            Kui.YoungKui(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt杭の単重1                            '杭の単重
        txtDammy(1) = frmTab杭条件.Txt杭の単重2
        txtDammy(2) = frmTab杭条件.Txt杭の単重3
        txtDammy(3) = frmTab杭条件.Txt杭の単重4
        txtDammy(4) = frmTab杭条件.Txt杭の単重5
        txtDammy(5) = frmTab杭条件.Txt杭の単重6
        For i = ZERO To 6 - 1
            Kui.TanjuKui(i) = funMarume(Val(txtDammy(i).Text), 0.001, 0)
        Next i

        If (frmTab杭条件.ChkKuiSyogen_InputSw.Checked = True) Then 'フラグの設定
            ' KuiSyogen_InputSw is a separate shared flag, not a member of Kui.
            KuiSyogen_InputSw = [ON]
        Else
            KuiSyogen_InputSw = OFF
        End If

        '杭のヤング係数を●算出の場合
        Kui.TaiyoNen = CInt(Val(frmTab杭条件.txtTaiyoNen.Text))
        ' TaiyoNen and DenboNen go through CInt rather than funMarume. CInt rounds halves to even,
        ' so 2.5 becomes 2 and 3.5 becomes 4, and it throws OverflowException outside the Integer
        ' range.
        Kui.DenboNen = CInt(Val(frmTab杭条件.txtDenboNen.Text))
        Kui.DenboRitu = funMarume(Val(frmTab杭条件.txtDenboRitu.Text), 0.01, 0)

        '「腐食速度」()

        ReDim GridDammy(6 - 1)
        GridDammy(0) = frmTab杭条件.AeC_GRID腐食1
        GridDammy(1) = frmTab杭条件.AeC_GRID腐食2
        GridDammy(2) = frmTab杭条件.AeC_GRID腐食3
        GridDammy(3) = frmTab杭条件.AeC_GRID腐食4
        GridDammy(4) = frmTab杭条件.AeC_GRID腐食5
        GridDammy(5) = frmTab杭条件.AeC_GRID腐食6
        ' Each corrosion grid is passed with its column index 0 to 5, so the helper knows which
        ' column it is reading.
        For i = 0 To 6 - 1
            Get_Grid_腐食(GridDammy(i), i)
        Next i

        ' The soil grid is read together with OldRadio土質杭列数No and OldRadio土質状態No, using their
        ' values at the time GetValue runs.
        Call Get_Grid_土質(frmTab杭条件.AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No)


        ' ---- 杭体しん度 ------------------------
        ''定数
        If (frmTab杭条件.RadioKcPtn0.Checked = True) Then
            Kui.KcPtn = ZERO
        Else
            Kui.KcPtn = ONE          '直接入力
        End If

        txtDammy(0) = frmTab杭条件.txtKcInput0
        txtDammy(1) = frmTab杭条件.txtKcInput1
        For i = ZERO To 2 - 1
            ' Kui.KcInput holds two values, both using 0.1 as funMarume's second argument.
            Kui.KcInput(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        '----- 杭体ばね係数 --------------------
        If (frmTab杭条件.RadioKsPtn0.Checked = True) Then
            Kui.KsPtn = ZERO
        Else
            Kui.KsPtn = ONE          '直接入力
        End If
        txtDammy(0) = frmTab杭条件.txtKsInput0
        txtDammy(1) = frmTab杭条件.txtKsInput1
        ' The two spring inputs use different second arguments: 0.1 for index 0 and 0.01 for index
        ' 1.
        For i = ZERO To 2 - 1
            If (i = 0) Then
                Kui.KsInput(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
            Else
                Kui.KsInput(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
            End If
        Next i


        ' --- α ---------------
        txtDammy(0) = frmTab杭条件.txtAlfa40
        txtDammy(1) = frmTab杭条件.txtAlfa41
        txtDammy(2) = frmTab杭条件.txtAlfa42
        For i = ZERO To 2
            ' Kui.AlfaofKh4 and, below, Kui.AlfaofKh5 each take three boxes with 0.1 as
            ' funMarume's second argument.
            Kui.AlfaofKh4(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        ' --- α ---------------
        txtDammy(0) = frmTab杭条件.txtAlfa50
        txtDammy(1) = frmTab杭条件.txtAlfa51
        txtDammy(2) = frmTab杭条件.txtAlfa52
        For i = ZERO To 2
            Kui.AlfaofKh5(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        ' XofKh6 uses 0.1 as funMarume's second argument.
        Kui.XofKh6 = funMarume(Val(frmTab杭条件.TxtX.Text), 0.1, 0)

        ' -----「位置」座標の定義-----
        If (frmTab杭条件.RadioZakutuPtn0.Checked = True) Then
            Kui.ZakutuPtn = ZERO  '左だけ座屈する
        Else
            Kui.ZakutuPtn = ONE '杭1列目、2列目・・・それぞれ垂れる
        End If

        txtDammy(0) = frmTab杭条件.TxtNeireX_Neire
        txtDammy(1) = frmTab杭条件.TxtNeireX_Tugite
        For i = ZERO To 2 - 1
            ' NeireX slot 0 is the embedment box and slot 1 is the joint box, both with 0.01 as
            ' funMarume's second argument.
            Kui.NeireX(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
        Next i

        '----------杭頭にかかる『軸力』強制変位法-----------------

        ' -----連続杭の計算の方法-----
        If (frmTab杭条件.RadioOuryokuPtn0.Checked = True) Then
            Kui.OuryokuPtn = ZERO
            '計算しない
        Else
            Kui.OuryokuPtn = ONE
            '計算する。
        End If

        ' -----内ばねの設定-----
        If (frmTab杭条件.RadioNeirePtn0.Checked = True) Then
            Kui.NeirePtn = ZERO
            '常に左に位置するもの
        Else
            Kui.NeirePtn = ONE
            ' 偶数列}、奇数列｛
        End If

        ' ---- A型
        If (frmTab杭条件.RadioAType0.Checked = True) Then
            ' Kui.ATypeInput has three codes, with TWO as the fallback when neither RadioAType0
            ' nor RadioAType1 is checked.
            Kui.ATypeInput = ZERO
        Else
            If (frmTab杭条件.RadioAType1.Checked = True) Then
                Kui.ATypeInput = ONE
            Else
                Kui.ATypeInput = TWO
            End If
        End If

        '----PITCH---
        Kui.QPitch = funMarume(Val(frmTab杭条件.TxtQPitch.Text), 0.1, 0)

        ' "断面力の算出位置"
        If (frmTab杭条件.RadioTugiMmax2Sw0.Checked = True) Then
            ' Kui.TugiMmax2Sw is ZERO only for RadioTugiMmax2Sw0.
            Kui.TugiMmax2Sw = ZERO
        Else
            Kui.TugiMmax2Sw = ONE
        End If

        ' The six position grids are passed with column indexes ZERO, ONE, TWO, THREE, 4 and 5,
        ' one call per column.
        Call Get_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置1, ZERO)
        Call Get_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置2, ONE)
        Call Get_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置3, TWO)
        Call Get_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置4, THREE)
        Call Get_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置5, 4)
        Call Get_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置6, 5)

        '-----杭頭部用チェック----------
        '応力度に対する検討
        ChkDammy(0) = frmTab杭条件.Chk杭頭部検討内容安全0
        ChkDammy(1) = frmTab杭条件.Chk杭頭部検討内容安全1
        ChkDammy(2) = frmTab杭条件.Chk杭頭部検討内容安全2
        ChkDammy(3) = frmTab杭条件.Chk杭頭部検討内容安全3
        ' Four check boxes set Kui.KT_KentoSw安全 slots 0 to 3 to ONE or ZERO. ChkDammy(4) is not
        ' read here.
        For i = ZERO To 4 - 1
            If (ChkDammy(i).Checked = True) Then
                Kui.KT_KentoSw安全(i) = ONE
            Else
                Kui.KT_KentoSw安全(i) = ZERO
            End If
        Next i

        ChkDammy(0) = frmTab杭条件.Chk杭頭部検討内容部分0
        ChkDammy(1) = frmTab杭条件.Chk杭頭部検討内容部分1
        ChkDammy(2) = frmTab杭条件.Chk杭頭部検討内容部分2
        ChkDammy(3) = frmTab杭条件.Chk杭頭部検討内容部分3
        ' This second row of four check boxes fills Kui.KT_KentoSw部分 in the same way.
        For i = ZERO To 4 - 1
            If (ChkDammy(i).Checked = True) Then
                Kui.KT_KentoSw部分(i) = ONE
            Else
                Kui.KT_KentoSw部分(i) = ZERO
            End If
        Next i

        '部材係数法
        If (frmTab杭条件.Radio杭頭部方法A.Checked = True) Then
            ' Kui.KT_AB has no Else, so it keeps its previous value when neither method radio is
            ' checked.
            Kui.KT_AB = ZERO
        ElseIf (frmTab杭条件.Radio杭頭部方法B.Checked = True) Then
            Kui.KT_AB = ONE
        End If

        '-----杭頭部 部材係数-----
        txtDammy(0) = frmTab杭条件.Txt杭頭部部材係数0
        txtDammy(1) = frmTab杭条件.Txt杭頭部部材係数1
        txtDammy(2) = frmTab杭条件.Txt杭頭部部材係数2
        txtDammy(3) = frmTab杭条件.Txt杭頭部部材係数3
        For i = ZERO To 4 - 1
            ' KT_Gb takes four boxes. The KT_Gi loop below reads only three, leaving txtDammy(3)
            ' unread there.
            Kui.KT_Gb(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
        Next i

        txtDammy(0) = frmTab杭条件.Txt杭頭部構造物係数0
        txtDammy(1) = frmTab杭条件.Txt杭頭部構造物係数1
        txtDammy(2) = frmTab杭条件.Txt杭頭部構造物係数2
        For i = ZERO To 3 - 1
            Kui.KT_Gi(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
        Next i

        ' KT_Gm is a single value with 0.01 as funMarume's second argument.
        Kui.KT_Gm = funMarume(Val(frmTab杭条件.Txt杭頭部材料系数コンクリート.Text), 0.01, 0)

        Call Get_Grid_杭頭部(frmTab杭条件.AeC_GRID杭頭部)

        '「矢板条件タブページ」
        Yaita.YaitaChou = funMarume(Val(frmTab矢板条件.TxtYaitaChou.Text), 0.001, 0)
        ' YaitaChou and Umitankyori use 0.001 as funMarume's second argument. YaitaChou is needed
        ' by the final block when Jo.KisoPtn is TWO.
        Yaita.Umitankyori = funMarume(Val(frmTab矢板条件.Txt杭間隔Y.Text), 0.001, 0)

        ' --- 矢板 grid ------------
        Yaita.SIndex = frmTab矢板条件.Cmb鋼矢板.SelectedIndex

        ' Only slot 0 of Yaita.Kxx is filled, from single controls. nm takes the raw text and ysw
        ' the combo index. W, II and ZZ use 1.0 as funMarume's second argument, m_A uses 0.1, and
        ' no(0) is always set to ONE.
        Yaita.Kxx.nm(0) = frmTab矢板条件.TxtKxx_nm.Text
        Yaita.Kxx.ysw(0) = frmTab矢板条件.CmbKxx_dsw.SelectedIndex
        Yaita.Kxx.W(0) = funMarume(Val(frmTab矢板条件.TxtKxx_W.Text), 1.0#, 0)
        Yaita.Kxx.m_A(0) = funMarume(Val(frmTab矢板条件.TxtKxx_m_A.Text), 0.1, 0)
        Yaita.Kxx.II(0) = funMarume(Val(frmTab矢板条件.TxtKxx_II.Text), 1.0#, 0)
        Yaita.Kxx.ZZ(0) = funMarume(Val(frmTab矢板条件.TxtKxx_ZZ.Text), 1.0#, 0)
        Yaita.Kxx.no(0) = ONE

        '＜ー－ 任意設定　--> 入力値（グリッド無し）　（change 2021.11.27   t0002）
        Yaita.Y_GaikeiInput = funMarume(Val(frmTab矢板条件.TxtY_GaikeiInput.Text), 0.1, 0)
        ' The typed section values are read whatever the catalogue selection is. II and ZZ use 1.0
        ' as funMarume's second argument; the others use 0.1.
        Yaita.Y_AtusaInput = funMarume(Val(frmTab矢板条件.TxtY_AtusaInput.Text), 0.1, 0)
        ' The joint choice is stored as a combo SelectedIndex, so it is -1 when nothing is
        ' selected.
        Yaita.Y_TugiteInput = frmTab矢板条件.CmbY_TugiteInput.SelectedIndex
        Yaita.Y_TugiteYukoInput = funMarume(Val(frmTab矢板条件.TxtY_TugiteYukoInput.Text), 0.1, 0)     '   ・継手の有効断面積  --> 入力値（グリッド無し）　（change 2021.11.27   t0002）
        Yaita.Y_AA_Input = funMarume(Val(frmTab矢板条件.TxtY_AA_Input.Text), 0.1, 0)          '　・断面積[cm2] --> 入力値（グリッド無し）　（change 2021.11.27   t0002）
        Yaita.Y_II_Input = funMarume(Val(frmTab矢板条件.TxtY_II_Input.Text), 1.0#, 0)         '　・断面2次モーメント[cm4] --> 入力値（グリッド無し）　（change 2021.11.27   t0002）
        Yaita.Y_ZZ_Input = funMarume(Val(frmTab矢板条件.TxtY_ZZ_Input.Text), 1.0#, 0)         '　・断面係数[cm3] --> 入力値（グリッド無し）　（change 2021.11.27   t0002）

        If (frmTab矢板条件.RadioK_FusyokuSw0.Checked = True) Then
            Yaita.K_FusyokuSw = ZERO
        Else
            Yaita.K_FusyokuSw = ONE
        End If
        ' K_YukoKetaN takes Val's result directly, without funMarume, unlike its neighbours.
        Yaita.K_YukoKetaN = Val(frmTab矢板条件.TextK_YukoKetaN.Text)
        If (frmTab矢板条件.RadioK_MaruSw0.Checked = True) Then
            Yaita.K_MaruSw = ZERO
        Else
            Yaita.K_MaruSw = ONE
        End If

        '「検討ケース画面」
        ' ---- 検討ケース組合せ
        'マルチメニュー「検討ケース」設定
        Call frmTab検討ケース.Get_Grid_検討ケース(frmTab検討ケース.AeC_GRD検討ケース組合せ)

        ' The scan runs after the combination grid has been read. CaseNoG becomes the first of the
        ' ten Kento entries whose Sw is [ON], and Exit For stops at that first match. If none is
        ' [ON], CaseNoG keeps its previous value.
        For i = ZERO To 10 - 1
            If (Kento(i).Sw = [ON]) Then
                CaseNoG = i
                Exit For
            End If
        Next i

        ' NowKentoDisp receives the CaseNoG value chosen by the scan just above.
        frmTab壁体構成.NowKentoDisp(CaseNoG)                      '現在の計算ケースの組み合わせデータを表示（change 2021.12.14  t0005）  


        ' --- 水位
        Call Get_Grid_水位(frmTab水位.AeC_GRID水位)
        '-----------検討点設定変更・追加------
        If frmTab壁体構成.Chk検討点手動編集.Checked = False Then
            ' KPSw is 0 when manual editing is unchecked and 1 when it is checked, written as
            ' literals.
            KPSw = 0
        Else
            KPSw = 1
        End If

        '「外力諸元」
        If (frmTab外力諸元.Radio波圧重複波.Checked = True) Then
            ' Every Ha field below goes into the slot selected by OldRadio共通検討No, and other slots
            ' are left as they were. Siki takes codes ZERO to 10 in the order of the radio
            ' buttons, with 10 as the Else.
            Ha(OldRadio共通検討No).Siki = ZERO
        ElseIf (frmTab外力諸元.Radio波圧砕波.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = ONE
        ElseIf (frmTab外力諸元.Radio波圧合田式港湾.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = TWO
        ElseIf (frmTab外力諸元.Radio津波谷本式.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = THREE
        ElseIf (frmTab外力諸元.Radio津波修正谷本式.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = 4
        ElseIf (frmTab外力諸元.Radio津波静水圧差による算定式.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = 5
        ElseIf (frmTab外力諸元.Radio水工研提案式.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = 6
        ElseIf (frmTab外力諸元.Radio谷本式消波ブロック被覆堤.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = 7
        ElseIf (frmTab外力諸元.Radio波圧合田式漁港.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = 8
        ElseIf (frmTab外力諸元.Radioフルード数による算定法.Checked = True) Then
            Ha(OldRadio共通検討No).Siki = 9
        Else
            Ha(OldRadio共通検討No).Siki = 10
        End If

        '   --- ・砕波水深換算波高　　HD
        Ha(OldRadio共通検討No).H = funMarume(Val(frmTab外力諸元.TxtHD.Text), 0.001, 0)
        '   --- 砕波水位が設計波高において、

        If (frmTab外力諸元.RadioHanniHa_JogenSw0.Checked = True) Then
            ' Each Hanni* record pairs a Jogen and a Kagen switch with a value. Both values are
            ' read whatever the switches say.
            HanniHa.JogenSw = ZERO
        Else
            HanniHa.JogenSw = ONE
        End If
        HanniHa.JogenHM = funMarume(Val(frmTab外力諸元.TextBox89.Text), 0.001, 0)

        If (frmTab外力諸元.RadioHanniDo_KagenSw0.Checked = True) Then
            HanniHa.KagenSw = ZERO
        Else
            HanniHa.KagenSw = ONE
        End If
        HanniHa.KagenHM = funMarume(Val(frmTab外力諸元.TextBox4.Text), 0.001, 0)

        ' SH and the Ha values after it use 0.001 as funMarume's second argument.
        Ha(OldRadio共通検討No).SH = funMarume(Val(frmTab外力諸元.TextBox69.Text), 0.001, 0)

        '--- 換算波長 L 1/3(m)
        Ha(OldRadio共通検討No).L = funMarume(Val(frmTab外力諸元.TxtL.Text), 0.001, 0)
        ' β1 is stored alongside L in the same Ha slot, using 0.001 as funMarume's second
        ' argument.
        Ha(OldRadio共通検討No).β1 = funMarume(Val(frmTab外力諸元.txtβ1.Text), 0.001, 0)

        '--- 換算波圧 Rmd0
        Ha(OldRadio共通検討No).Rmd0 = funMarume(Val(frmTab外力諸元.txtRmd0.Text), 0.001, 0)

        '--- 換算波圧 HDash
        Ha(OldRadio共通検討No).HDash = funMarume(Val(frmTab外力諸元.TextBox15.Text), 0.001, 0)
        '--- 換算波圧 β2
        Ha(OldRadio共通検討No).β2 = funMarume(Val(frmTab外力諸元.Txtβ2.Text), 0.001, 0)
        '--- 換算波圧 D
        Ha(OldRadio共通検討No).D = funMarume(Val(frmTab外力諸元.TextBox84.Text), 0.001, 0)
        '--- 換算波圧 Hb
        Ha(OldRadio共通検討No).Hb = funMarume(Val(frmTab外力諸元.TextBox83.Text), 0.001, 0)

        ' RmdSw has three codes: RadioRmdSw0 gives ZERO, RadioRmdSw1 gives ONE, and anything else
        ' gives TWO.
        If (frmTab外力諸元.RadioRmdSw0.Checked = True) Then
            Ha(OldRadio共通検討No).RmdSw = ZERO
        Else
            If (frmTab外力諸元.RadioRmdSw1.Checked = True) Then
                Ha(OldRadio共通検討No).RmdSw = ONE
            Else    '----- NEWドルフィン　-------------	    '2012/09 vb2019 change
                Ha(OldRadio共通検討No).RmdSw = TWO
            End If
        End If

        '--- No.25 Drの近似計算式の	
        Ha(OldRadio共通検討No).Rmd1 = funMarume(Val(frmTab外力諸元.txtRmd1.Text), 0.001, 0)
        ' The approximation values Rmd1 to Rmd3, H0D and Hmax are stored regardless of RmdSw.
        Ha(OldRadio共通検討No).Rmd2 = funMarume(Val(frmTab外力諸元.txtRmd2.Text), 0.001, 0)
        Ha(OldRadio共通検討No).Rmd3 = funMarume(Val(frmTab外力諸元.txtRmd3.Text), 0.001, 0)
        Ha(OldRadio共通検討No).H0D = funMarume(Val(frmTab外力諸元.txtH0D.Text), 0.001, 0)
        Ha(OldRadio共通検討No).Hmax = funMarume(Val(frmTab外力諸元.txtHmax.Text), 0.001, 0) '// 中嶋式追加2019.10

        ' The test is on Checked = False, so a checked box gives [ON] and an unchecked box gives
        ' OFF.
        If (frmTab外力諸元.chk衝撃砕波.Checked = False) Then
            Ha(OldRadio共通検討No).SSaihaSw = OFF
        Else
            Ha(OldRadio共通検討No).SSaihaSw = [ON]
        End If

        '--- No.13-B	
        Ha(OldRadio共通検討No).BM = funMarume(Val(frmTab外力諸元.TextBox87.Text), 0.001, 0)
        '--- No.13-h	
        Ha(OldRadio共通検討No).S_Sh = funMarume(Val(frmTab外力諸元.TextBox85.Text), 0.001, 0)
        '--- No.13-L	
        Ha(OldRadio共通検討No).S_L = funMarume(Val(frmTab外力諸元.TxtL衝撃砕波.Text), 0.001, 0)

        '-- イタバ--------------
        '--- α	
        Ha(OldRadio共通検討No).Ai = funMarume(Val(frmTab外力諸元.Txtai.Text), 0.001, 0)
        '--- イタバ	
        Ha(OldRadio共通検討No).IitaB = funMarume(Val(frmTab外力諸元.TxtIitaB.Text), 0.001, 0)
        '--- αF、αR（航路増深　深浅2種選択）
        Ha(OldRadio共通検討No).AlfaF = funMarume(Val(frmTab外力諸元.TxtAlfaF.Text), 0.01, 0)
        ' AlfaF, AlfaR, AlfaI, AlfaIB and Alfa波圧 use 0.01 as funMarume's second argument, unlike
        ' the 0.001 used for most Ha values.
        Ha(OldRadio共通検討No).AlfaR = funMarume(Val(frmTab外力諸元.TxtAlfaR.Text), 0.01, 0)

        Ha(OldRadio共通検討No).AlfaI = funMarume(Val(frmTab外力諸元.TxtAlfaI.Text), 0.01, 0)    '2019.10
        Ha(OldRadio共通検討No).AlfaIB = funMarume(Val(frmTab外力諸元.TxtAlfaIB.Text), 0.01, 0)  '2019.10

        Ha(OldRadio共通検討No).Alfa波圧 = funMarume(Val(frmTab外力諸元.TxtAlfa波圧.Text), 0.01, 0) '（//中嶋式追加2019.10）

        '---	波圧係数
        Ha(OldRadio共通検討No).λ消波工 = funMarume(Val(frmTab外力諸元.Txtλ消波工.Text), 0.01, 0)  'シンボル変更2018.06

        '--- Frを底面水圧と考える、剛性壁の検討    '2021版　追加
        If (frmTab外力諸元.RadioFrSw0.Checked = True) Then
            Ha(OldRadio共通検討No).FrSw = ZERO     '入力せず
        ElseIf (frmTab外力諸元.RadioFrSw1.Checked = True) Then
            Ha(OldRadio共通検討No).FrSw = ONE         '地盤反力入力
        Else
            Ha(OldRadio共通検討No).FrSw = TWO         '河川の連続版入力
        End If
        ' UUU, FrInp and Fr地盤高 are stored whatever FrSw selects.
        Ha(OldRadio共通検討No).UUU = funMarume(Val(frmTab外力諸元.TxtUUU.Text), 0.001, 0)
        Ha(OldRadio共通検討No).FrInp = funMarume(Val(frmTab外力諸元.TxtFrInp.Text), 0.001, 0)
        Ha(OldRadio共通検討No).Fr地盤高 = funMarume(Val(frmTab外力諸元.TxtFr地盤高.Text), 0.001, 0)

        Ha(OldRadio共通検討No).津波式GAlFa = funMarume(Val(frmTab外力諸元.Txt津波式GAlfa.Text), 0.001, 0)    '2021版 当初分
        Ha(OldRadio共通検討No).津波式G地盤高 = funMarume(Val(frmTab外力諸元.Txt津波式G地盤高.Text), 0.001, 0) '2021版 当初分

        '----波圧の低減------
        If (frmTab外力諸元.RadioYoTeigenOff.Checked = True) Then
            ' Yo.TeigenSw has no Else, so it keeps its value when neither radio is checked.
            Yo.TeigenSw = ZERO             '入力しない
        ElseIf (frmTab外力諸元.RadioYoTeigenOn.Checked = True) Then
            Yo.TeigenSw = ONE               '入力する
        End If

        If (frmTab外力諸元.Radio連動0.Checked = True) Then
            Yo.Rendo = ZERO
        Else
            Yo.Rendo = ONE
        End If
        ' Yo.TeigenN is read before the uplift grid call, so all three Yo fields hold the current
        ' form state by the time Get_Grid_揚圧力 runs.
        Yo.TeigenN = funMarume(Val(frmTab外力諸元.TxtYoTeigenN.Text), 0.01, 0)
        frmTab外力諸元.Get_Grid_揚圧力()


        '----未定radio-------------
        If (frmTab外力諸元.RadioHanniSes_JogenSw0.Checked = True) Then
            ' HanniSei follows the same Jogen/Kagen pattern as HanniHa.
            HanniSei.JogenSw = ZERO
        Else
            HanniSei.JogenSw = ONE
        End If
        HanniSei.JogenHM = funMarume(Val(frmTab外力諸元.TxtHanniSes_JogenHM.Text), 0.001, 0)
        If (frmTab外力諸元.RadioHanniSes_KagenSw0.Checked = True) Then
            HanniSei.KagenSw = ZERO
        Else
            HanniSei.KagenSw = ONE
        End If
        HanniSei.KagenHM = funMarume(Val(frmTab外力諸元.TxtHanniSes_KagenHM.Text), 0.001, 0)

        If (frmTab外力諸元.RadioSeiKeisuSw0.Checked = True) Then
            Sei.KeisuSw = ZERO
        Else
            Sei.KeisuSw = ONE
        End If

        If (frmTab外力諸元.RadioJibanHSw0.Checked = True) Then                   '地盤反力の係数の設定(2019.08vb.net)
            ' Dos.JibanHValue below is stored whatever JibanHSw selects.
            Dos.JibanHSw = ZERO                                             '2012/09 vb2019 change
        Else
            Dos.JibanHSw = ONE
        End If
        Dos.JibanHValue = funMarume(Val(frmTab外力諸元.TxtJibanHValue.Text), 0.001, 0)


        'H27追加（防波堤傾斜堤用反力度FvofDos(2019.08vb.net)
        '---------------------------------------------------【2014版】
        If (frmTab外力諸元.RadioDosSayouMenSw1.Checked = True) Then
            ' Dos.SayouMenSw is ONE or TWO here and is never set to ZERO.
            Dos.SayouMenSw = ONE
        Else
            Dos.SayouMenSw = TWO
        End If
        '--------------------------------------------------

        '●参考追加（東電火力・道路橋示方書）
        '－－道路橋示方書による場合－－２）水位条件	のための定数

        If (frmTab外力諸元.RadioHanniDos_JogenSw0.Checked = True) Then
            ' HanniDos follows the same Jogen/Kagen pattern as HanniHa.
            HanniDos.JogenSw = ZERO
        Else
            HanniDos.JogenSw = ONE
        End If
        HanniDos.JogenHM = funMarume(Val(frmTab外力諸元.TxtHanniDos_JogenHM.Text), 0.001, 0)

        If (frmTab外力諸元.RadioHanniDos_KagenSw0.Checked = True) Then
            HanniDos.KagenSw = ZERO
        Else
            HanniDos.KagenSw = ONE
        End If
        HanniDos.KagenHM = funMarume(Val(frmTab外力諸元.TxtHanniDos_KagenHM.Text), 0.001, 0)
        '-------------------------------------------------------------------------------------------------------------------------

        '---- 他外力表示 -------
        Call Get_Grid_他外力集中(frmTab外力諸元.AeC_GRID他外力集中, OldRadio共通検討No)

        ' The five JsiFlg check boxes are applied after the concentrated-load grid call. Whatever
        ' that call leaves in JsiFlg for slots 0 to 4 of PEtc集中(OldRadio共通検討No, …) is replaced by
        ' the check boxes.
        ChkDammy(0) = frmTab外力諸元.chk他外力集中JsiFlg1
        ChkDammy(1) = frmTab外力諸元.chk他外力集中JsiFlg2
        ChkDammy(2) = frmTab外力諸元.chk他外力集中JsiFlg3
        ChkDammy(3) = frmTab外力諸元.chk他外力集中JsiFlg4
        ChkDammy(4) = frmTab外力諸元.chk他外力集中JsiFlg5
        For i = ZERO To 5 - 1
            If (ChkDammy(i).Checked = True) Then
                PEtc集中(OldRadio共通検討No, i).JsiFlg = ONE
            Else
                PEtc集中(OldRadio共通検討No, i).JsiFlg = ZERO
            End If
        Next i

        ' Name box i is paired with distribution grid i, and each pair is passed to the helper
        ' with slot i of PEtc分布H for the current case.
        txtDammy2(0) = frmTab外力諸元.Txt他外力分布H名称1
        txtDammy2(1) = frmTab外力諸元.Txt他外力分布H名称2
        txtDammy2(2) = frmTab外力諸元.Txt他外力分布H名称3

        uChange数値Dammy(0) = frmTab外力諸元.AeC_GRID他外力分布1
        uChange数値Dammy(1) = frmTab外力諸元.AeC_GRID他外力分布2
        uChange数値Dammy(2) = frmTab外力諸元.AeC_GRID他外力分布3
        For i = ZERO To 3 - 1

            ' The current cell is moved to cell (0,0) and its selection cleared before the grid is
            ' read. This requires each grid to have at least one row and one column.
            uChange数値Dammy(i).CurrentCell = uChange数値Dammy(i).Item(0, 0)
            uChange数値Dammy(i).CurrentCell.Selected = False

            mdlTab移動関連.Get_Grid_他外力分布Hor杭分布(txtDammy2(i), uChange数値Dammy(i), PEtc分布H(OldRadio共通検討No, i))
        Next i

        ' '--------------------------------
        ' ' ・他外力集中・分布V　（Htは現状kara)
        ' '------1-------------------------
        ' ' --- ・他外力集中・分布V　波力・浮力 検討No 1の範囲指定チェック

        If (frmTab外力諸元.RadioHanniEtcB_JogenSw0.Checked = True) Then '指定しない
            ' HanniEtcB follows the same Jogen/Kagen pattern as the other Hanni* records.
            HanniEtcB.JogenSw = ZERO
        Else
            HanniEtcB.JogenSw = ONE
        End If
        HanniEtcB.JogenHM = funMarume(Val(frmTab外力諸元.TxtHanniEtcB_JogenHM.Text), 0.001, 0)
        If (frmTab外力諸元.RadioHanniEtcB_KagenSw0.Checked = True) Then
            HanniEtcB.KagenSw = ZERO
        Else
            HanniEtcB.KagenSw = ONE
        End If
        HanniEtcB.KagenHM = funMarume(Val(frmTab外力諸元.TxtHanniEtcB_KagenHM.Text), 0.001, 0)

        '-↓--2-TEXT↓-----------------------------------------------
        ' ' --- ・他外力集中・分布V　波力・浮力 検討No 2の入力値を代入
        Call Get_Text_他外力V()
        '-↑--2-TEXT↑（ここまで）----------------------------------
        ' '-↓--3-------------------------------
        ' ' --- ・他外力集中・分布V　鉛直外力　検討No 3の入力値を代入
        txtDammy2(0) = frmTab外力諸元.Txt他外力杭分布名称

        ' All six pile-distribution grids are read with the single name box in txtDammy2(0), so
        ' every PEtc杭分布(OldRadio共通検討No, i) gets the same name text.
        uChange数値Dammy(0) = frmTab外力諸元.AeC_GRID他外力杭部分1
        uChange数値Dammy(1) = frmTab外力諸元.AeC_GRID他外力杭部分2
        uChange数値Dammy(2) = frmTab外力諸元.AeC_GRID他外力杭部分3
        uChange数値Dammy(3) = frmTab外力諸元.AeC_GRID他外力杭部分4
        uChange数値Dammy(4) = frmTab外力諸元.AeC_GRID他外力杭部分5
        uChange数値Dammy(5) = frmTab外力諸元.AeC_GRID他外力杭部分6

        For i = ZERO To 6 - 1
            uChange数値Dammy(i).CurrentCell = uChange数値Dammy(i).Item(0, 0)
            uChange数値Dammy(i).CurrentCell.Selected = False
            mdlTab移動関連.Get_Grid_他外力分布Hor杭分布(txtDammy2(0), uChange数値Dammy(i), PEtc杭分布(OldRadio共通検討No, i))
        Next i


        '「支持力条件画面」
        '----根入れ長さD1　D2
        '	中・大　越流水深
        Siji.D1Nai = funMarume(Val(frmTab支持力.txtD1Nai.Text), 0.001, 0)  '中・大　越流水深
        ' The D1/D2 pairs are read as four separate values, each with 0.001 as funMarume's second
        ' argument.
        Siji.D2Nai = funMarume(Val(frmTab支持力.txtD2Nai.Text), 0.001, 0)
        Siji.D1Gai = funMarume(Val(frmTab支持力.txtD1Gai.Text), 0.001, 0)  '応急　越流水深
        Siji.D2Gai = funMarume(Val(frmTab支持力.txtD2Gai.Text), 0.001, 0)

        If (frmTab支持力.RadioButton10.Checked = True) Then
            Siji.D1NGFlg = ZERO    '根入れ深さ<掘れ深さの時　０＝Ｄ１	１＝無しへとする	
        Else
            Siji.D1NGFlg = ONE    '根入れ深さ<掘れ深さの時　０＝Ｄ１	１＝無しへとする	
        End If

        '-----残留被り-----------------
        If (frmTab支持力.RadioButton29.Checked = True) Then '残留積土　0＝自動計算　1=直接入力とする
            ' Siji.LebelSw is ZERO only for RadioButton29.
            Siji.LebelSw = ZERO
        Else
            Siji.LebelSw = ONE
        End If

        '---- 支持力諸元 --------------------
        '▼15.016-------------------
        '	支持力計算式　0＝道路橋示方書　1＝港湾・空港技術研究所　2＝港湾の施設の技術上の基準	
        If (frmTab支持力.RadioSijiSiki0.Checked = True) Then
            ' Siji.Siki has three codes, with TWO as the fallback when neither of the first two
            ' radios is checked.
            Siji.Siki = ZERO
        ElseIf (frmTab支持力.RadioSijiSiki1.Checked = True) Then
            Siji.Siki = ONE
        Else
            Siji.Siki = TWO
        End If
        '▲---------------------------
        '	φの計算上限値
        Siji.Φ = funMarume(Val(frmTab支持力.TextBox7.Text), 0.1, 0)

        '　Nγ、Nq 　係数　（東電火力・道路橋示方書) 算出 "または" 任意導入
        If (frmTab支持力.RadioButton27.Checked = True) Then
            Siji.KeisuuSw = ZERO      '算出
        Else
            Siji.KeisuuSw = ONE      '任意導入
        End If
        ' Nγ and Nq are stored whatever KeisuuSw selects.
        Siji.Nγ = funMarume(Val(frmTab支持力.TextBox9.Text), 0.001, 0)
        Siji.Nq = funMarume(Val(frmTab支持力.TextBox10.Text), 0.001, 0)

        '  ▼主働側土圧係数
        If (frmTab支持力.chkG2DDirect.Checked = True) Then
            ' Here a checked box gives ONE rather than [ON].
            Siji.DirectG2DSw = ONE
        Else
            Siji.DirectG2DSw = ZERO
        End If
        Siji.G2DNai = funMarume(Val(frmTab支持力.TxtG2DNai.Text), 0.001, 0)
        Siji.G2DGai = funMarume(Val(frmTab支持力.TxtG2DGai.Text), 0.001, 0)

        '----- nendoKa nendoC の　残留被り自動計算の場合 
        Siji.Nendok = funMarume(Val(frmTab支持力.txtNendok.Text), 0.001, 0)
        Siji.Nendoc = funMarume(Val(frmTab支持力.TxtNendoc.Text), 0.001, 0)
        Siji.nendoDL = funMarume(Val(frmTab支持力.TxtNendoDL.Text), 0.001, 0)

        ' DammyTxt slots 0 to 2 are re-pointed again, now to the three Beta boxes. Slots 3 to 5
        ' are not read.
        DammyTxt(0) = frmTab支持力.TxtSijiBeta0
        DammyTxt(1) = frmTab支持力.TxtSijiBeta1
        DammyTxt(2) = frmTab支持力.TxtSijiBeta2
        For i = ZERO To TWO
            Siji.Beta(i) = funMarume(Val(DammyTxt(i).Text), 0.01, 0)
        Next i

        '
        '<-------  杭6 (START) 定義 ----------vb.net2019
        '
        '■支持力度計算方法
        If (frmTab杭条件.Radio打込工法打撃工法.Checked = True) Then
            ' The codes are not in button order. The H29 radio gives 5, H24 gives 2, and the last
            ' radio gives 6. With no button checked, Kui.Siji_DasetuPtn keeps its previous value.
            Kui.Siji_DasetuPtn = ZERO
        ElseIf (frmTab杭条件.Radio打込工法バイブロハンマ.Checked = True) Then
            Kui.Siji_DasetuPtn = ONE
        ElseIf (frmTab杭条件.Radio中堀工法H29.Checked = True) Then
            Kui.Siji_DasetuPtn = 5
        ElseIf (frmTab杭条件.Radio中堀工法H24.Checked = True) Then
            Kui.Siji_DasetuPtn = 2
        ElseIf (frmTab杭条件.Radio埋込杭.Checked = True) Then
            Kui.Siji_DasetuPtn = 3
        ElseIf (frmTab杭条件.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Checked = True) Then
            Kui.Siji_DasetuPtn = 4
        ElseIf (frmTab杭条件.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Checked = True) Then
            Kui.Siji_DasetuPtn = 6
        End If

        '■指示対象の杭
        If (frmTab支持力.RadioSiji_KuiWAutoSW0.Checked = True) Then
            ' Kui.Siji_KuiWAutoSW has four codes, with THREE as the fallback.
            Kui.Siji_KuiWAutoSW = ZERO
        ElseIf (frmTab支持力.RadioSiji_KuiWAutoSW1.Checked = True) Then
            Kui.Siji_KuiWAutoSW = ONE
        ElseIf (frmTab支持力.RadioSiji_KuiWAutoSW2.Checked = True) Then
            Kui.Siji_KuiWAutoSW = TWO
        Else
            Kui.Siji_KuiWAutoSW = THREE
        End If

        '■数値設定方法
        If (frmTab支持力.RadioN1N2Ptn0.Checked = True) Then      'if条件の順変更（2021.9.15）
            Kui.Siji_N1N2Ptn = ZERO
        Else
            Kui.Siji_N1N2Ptn = ONE
        End If

        '■外径・厚さ設定方法
        If (frmTab支持力.RadioSiji_KuiWInputSw0.Checked = True) Then
            Kui.Siji_KuiWInputSw = ZERO
        Else
            Kui.Siji_KuiWInputSw = ONE
        End If

        '■地層区分分けパターン（中掘工法）
        'スクリーン仕様　中掘根固め工法等 掘削孔の先端は 
        If (frmTab支持力.Radio中堀工法H24_0.Checked = True) Then
            ' NakahoriPtnH24 has six codes and NakahoriPtnH29 below has four. Neither chain has an
            ' Else, so each keeps its value when no button in its group is checked.
            Kui.Siji_NakahoriPtnH24 = ZERO
        ElseIf (frmTab支持力.Radio中堀工法H24_1.Checked = True) Then
            Kui.Siji_NakahoriPtnH24 = ONE
        ElseIf (frmTab支持力.Radio中堀工法H24_2.Checked = True) Then
            Kui.Siji_NakahoriPtnH24 = TWO
        ElseIf (frmTab支持力.Radio中堀工法H24_3.Checked = True) Then
            Kui.Siji_NakahoriPtnH24 = THREE
        ElseIf (frmTab支持力.Radio中堀工法H24_4.Checked = True) Then
            Kui.Siji_NakahoriPtnH24 = 4
        ElseIf (frmTab支持力.Radio中堀工法H24_5.Checked = True) Then
            Kui.Siji_NakahoriPtnH24 = 5
        End If

        '■地層区分分けパターン（中掘工法）
        If (frmTab支持力.Radio中堀工法H29_0.Checked = True) Then
            Kui.Siji_NakahoriPtnH29 = ZERO
        ElseIf (frmTab支持力.Radio中堀工法H29_1.Checked = True) Then
            Kui.Siji_NakahoriPtnH29 = ONE
        ElseIf (frmTab支持力.Radio中堀工法H29_2.Checked = True) Then
            Kui.Siji_NakahoriPtnH29 = TWO
        ElseIf (frmTab支持力.Radio中堀工法H29_3.Checked = True) Then
            Kui.Siji_NakahoriPtnH29 = THREE
        End If

        '■周面摩擦力度算出法
        If (frmTab支持力.RadioSiji_SyumenPtn0.Checked = True) Then
            Kui.Siji_SyumenPtn = ZERO
        Else
            Kui.Siji_SyumenPtn = ONE
        End If


        '【2019.4.5】-->
        '地層の土の分類　（表層混合処理工法時）
        txtDammy(0) = frmTab支持力.TxtN1_0
        txtDammy(1) = frmTab支持力.TxtN1_1
        txtDammy(2) = frmTab支持力.TxtN1_2
        txtDammy(3) = frmTab支持力.TxtN1_3
        txtDammy(4) = frmTab支持力.TxtN1_4
        txtDammy(5) = frmTab支持力.TxtN1_5
        ' The six-column rows N1 and N2 use 0.1 as funMarume's second argument. Hei, a and qu use
        ' 0.01.
        For i = ZERO To 6 - 1
            Kui.Siji_N1(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        txtDammy(0) = frmTab支持力.TxtN2_0
        txtDammy(1) = frmTab支持力.TxtN2_1
        txtDammy(2) = frmTab支持力.TxtN2_2
        txtDammy(3) = frmTab支持力.TxtN2_3
        txtDammy(4) = frmTab支持力.TxtN2_4
        txtDammy(5) = frmTab支持力.TxtN2_5
        For i = ZERO To 6 - 1
            Kui.Siji_N2(i) = funMarume(Val(txtDammy(i).Text), 0.1, 0)
        Next i

        txtDammy(0) = frmTab支持力.TxtHei_0
        txtDammy(1) = frmTab支持力.TxtHei_1
        txtDammy(2) = frmTab支持力.TxtHei_2
        txtDammy(3) = frmTab支持力.TxtHei_3
        txtDammy(4) = frmTab支持力.TxtHei_4
        txtDammy(5) = frmTab支持力.TxtHei_5
        For i = ZERO To 6 - 1
            Kui.Siji_Hei(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
        Next i

        txtDammy(0) = frmTab支持力.Txta_0
        txtDammy(1) = frmTab支持力.Txta_1
        txtDammy(2) = frmTab支持力.Txta_2
        txtDammy(3) = frmTab支持力.Txta_3
        txtDammy(4) = frmTab支持力.Txta_4
        txtDammy(5) = frmTab支持力.Txta_5
        For i = ZERO To 6 - 1
            Kui.Siji_a(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
        Next i

        txtDammy(0) = frmTab支持力.Txtqu_0
        txtDammy(1) = frmTab支持力.Txtqu_1
        txtDammy(2) = frmTab支持力.Txtqu_2
        txtDammy(3) = frmTab支持力.Txtqu_3
        txtDammy(4) = frmTab支持力.Txtqu_4
        txtDammy(5) = frmTab支持力.Txtqu_5
        For i = ZERO To 6 - 1
            Kui.Siji_qu(i) = funMarume(Val(txtDammy(i).Text), 0.01, 0)
        Next i
        '矢板式の設定
        Yaita.Siji_Alfa = funMarume(Val(frmTab支持力.TxtYaitaSijiAlfa.Text), 0.001, 0)  '2021 t0002矢板resize
        ' Yaita.Siji_Alfa and Siji_Beta use 0.001 as funMarume's second argument.
        Yaita.Siji_Beta = funMarume(Val(frmTab支持力.TxtYaitaSijiBeta.Text), 0.001, 0)

        Kui.FnlJyudanKankaku = Convert.ToDouble(Kui.JyudanKankaku)

        ' When Jo.KisoPtn is TWO, the derived value is replaced by the fixed 1.0.
        If (Jo.KisoPtn = TWO) Then
            Kui.FnlJyudanKankaku = 1.0#
        End If

        ' The loop covers only the first RetuN columns. Each gets the typed length and angle, or,
        ' when Jo.KisoPtn is TWO, Yaita.YaitaChou and a zero angle. For example, with RetuN = 2
        ' and KisoPtn = TWO, columns 0 and 1 both take YaitaChou, and columns 2 to 5 keep their
        ' old values.
        For i = ZERO To Kui.RetuN - 1
            Kui.fnlKuiChou(i) = Kui.KuiChou(i)
            Kui.fnlKeisyakaku(i) = Kui.Keisyakaku(i)
            If (Jo.KisoPtn = TWO) Then
                Kui.fnlKuiChou(i) = Yaita.YaitaChou
                Kui.fnlKeisyakaku(i) = 0.0#
            End If
        Next i
    End Function
#End Region
End Class
